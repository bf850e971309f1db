Imports System.IO
Imports System.Reflection

Public Class MainWindowTests

    <Fact>
    Public Sub Start_CreatesTheMdiMainWindowWithMenusToolbarAndStatusStrip()
        ' The main form is built the way the application builds it, not through the shared helper.
        ' OnCreateMainForm is protected, so reflection calls it and then reads the protected
        ' MainForm property.
        Dim app As New Tallerex.My.MyApplication
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim main As frmPOA = Assert.IsType(Of frmPOA)(app.GetType().GetProperty("MainForm", flags).GetValue(app))
        main.Show()
        ' DoEvents after Show lets the menus, toolbar and status strip become visible before they
        ' are checked.
        Application.DoEvents()
        Assert.Equal("POAdesigner", main.Text)
        Assert.True(main.IsMdiContainer)
        Assert.True(main.MenuStrip1.Visible And main.tbCalculations.Visible And main.ssModel.Visible)
        Shut(main)
    End Sub

    <Theory>
    <InlineData("cd", New Integer() {11, 12, 14})>
    <InlineData("fd", New Integer() {12, 14, 16, 17})>
    <InlineData("sc", New Integer() {13, 15, 18})>
    Public Sub NewDiagram_OpensAChildWindowWithOnlyItsTypesTools(ByVal type As String, ByVal tools As Integer())
        Dim main As frmPOA = MainWindow()
        Dim child As frmDiagram = NewDiagram(main, type, "Orders")
        Assert.Equal("Orders", child.Text)
        Assert.Same(main, child.MdiParent)
        Assert.Equal(type, child.DiaType)
        ' Toolbar items 11 to 18 are the draw tools, and each must be available exactly when its
        ' index is in tools. For fd, {12,14,16,17} makes those four items available and the other
        ' four unavailable.
        For i As Integer = 11 To 18
            Assert.Equal(Array.IndexOf(tools, i) >= 0, child.tbrMain.Items(i).Available)
        Next
        ' The eight draw menu items are listed in the same order as toolbar items 11 to 18. For
        ' fd, expected becomes {0,1,0,1,0,1,1,0}: process, flow, split/merge and the CF connector
        ' are enabled.
        Dim drawItems As ToolStripMenuItem() = {child.mnuDrawEntity, child.mnuDrawProcess, child.mnuDrawState, child.mnuDrawFlow, child.mnuDrawTransition, child.mnuDrawSplitMerge, child.mnuDrawopCF, child.mnuDrawopCT}
        Dim enabled As Integer() = Array.ConvertAll(drawItems, Function(m) If(m.Enabled, 1, 0))
        Dim expected As Integer() = Array.ConvertAll({11, 12, 13, 14, 15, 16, 17, 18}, Function(i) If(Array.IndexOf(tools, i) >= 0, 1, 0))
        Assert.Equal(expected, enabled)
        Shut(main)
    End Sub

    <Fact>
    Public Sub NewDiagram_FromToolbarButton0_RefusesAnEmptyNameAndKeepsTheDialogOpen()
        Dim main As frmPOA = MainWindow()
        Dim notice As String = Nothing
        Dim stillOpen As Boolean
        Answer(Of dlgNewDiagram)(
            Sub(d)
                ' Tab 1 is chosen and no name is typed, so Ok must raise the not-valid notice.
                ' That notice is answered inside the outer answer because it opens while the
                ' new-diagram dialog is still up.
                d.TabControl1.SelectedIndex = 1
                Answer(Of dlgNotValid)(Sub(n)
                                           notice = n.Label1.Text
                                           n.btnNotValidOk.PerformClick()
                                       End Sub)
                d.btnDiaNewOk.PerformClick()
                Application.DoEvents()
                ' The dialog counts as still open when it is visible and Ok left DialogResult at
                ' None; Cancel then closes it.
                stillOpen = d.Visible AndAlso d.DialogResult = DialogResult.None
                d.btnDiaNewCancel.PerformClick()
            End Sub)
        Click(main.tbCalculations.Items(0))
        Assert.Equal("No valid diagram name!", notice)
        Assert.True(stillOpen)
        ' The refused name must not create any child window.
        Assert.Empty(main.MdiChildren)
        Shut(main)
    End Sub

    <Fact>
    Public Sub WindowsMenu_ArrangesAndListsTheOpenDiagrams()
        Dim main As frmPOA = MainWindow()
        Dim first As frmDiagram = NewDiagram(main, "fd", "First")
        Dim second As frmDiagram = NewDiagram(main, "sc", "Second")
        ' Each arrange item is followed by DoEvents so the layout is applied before positions are
        ' compared. The first arrangement gives equal tops, the second equal lefts, and the
        ' diagonal one distinct locations with equal sizes.
        main.mnuWindowsNeben.PerformClick()
        Application.DoEvents()
        Assert.Equal(first.Top, second.Top)
        Assert.NotEqual(first.Left, second.Left)
        main.mnuWindowsUnter.PerformClick()
        Application.DoEvents()
        Assert.Equal(first.Left, second.Left)
        Assert.NotEqual(first.Top, second.Top)
        main.mnuWindowsDiagonal.PerformClick()
        Application.DoEvents()
        Assert.NotEqual(first.Location, second.Location)
        Assert.Equal(first.Size, second.Size)
        ' The drop-down is opened and DoEvents runs before the items are read; both diagram names
        ' must appear among them.
        main.mnuWindows.ShowDropDown()
        Application.DoEvents()
        Dim listed As New List(Of String)
        For Each item As ToolStripItem In main.mnuWindows.DropDownItems
            listed.Add(item.Text)
        Next
        Assert.Contains(listed, Function(t) t.Contains("First"))
        Assert.Contains(listed, Function(t) t.Contains("Second"))
        main.mnuWindows.HideDropDown()
        Shut(main)
    End Sub

    <Fact>
    Public Sub About_ShowsTitleAndVersionOwnedByTheMainWindow()
        Dim main As frmPOA = MainWindow()
        Dim owner As Form = Nothing
        Dim version As String = Nothing
        Answer(Of dlgAbout)(Sub(d)
                                ' Owner and version are read from inside the answer, while the
                                ' About dialog is open.
                                owner = d.Owner
                                version = d.lblVersion.Text
                                d.btnAboutOk.PerformClick()
                            End Sub)
        main.mnuHelpAbout.PerformClick()
        Assert.Same(main, owner)
        Assert.StartsWith("Version ", version)
        Shut(main)
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheMainWindow()
        Dim main As frmPOA = MainWindow()
        main.mnuExit.PerformClick()
        Application.DoEvents()
        Assert.False(main.Visible)
        Shut(main)
    End Sub

    <Fact>
    Public Sub FolderBrowserDialog_ReturnsTheChosenFolderAfterOkAndEmptyAfterCancel()
        Dim browser As New Tallerex.FolderBrowserDialog With {.Description = "Where to?"}
        Dim shown As String = Nothing
        ' The folder dialog is recognised by the TreeView it contains. All of its texts are
        ' gathered to check that the description is shown.
        AnswerWhen(Function(f) FindControl(Of TreeView)(f) IsNot Nothing,
                   Sub(f)
                       Dim tree As TreeView = FindControl(Of TreeView)(f)
                       shown = String.Join("|", AllTexts(f))
                       tree.Nodes(0).Expand()
                       ' The first child of the first root is selected, so a real folder is chosen
                       ' and ReturnPath must name an existing directory.
                       tree.SelectedNode = tree.Nodes(0).Nodes(0)
                       ButtonWithText(f, "OK").PerformClick()
                   End Sub)
        Assert.Equal(DialogResult.OK, browser.showDialog())
        Assert.Contains("Where to?", shown)
        Assert.True(Directory.Exists(browser.ReturnPath), browser.ReturnPath)

        AnswerWhen(Function(f) FindControl(Of TreeView)(f) IsNot Nothing, Sub(f) ButtonWithText(f, "Cancel").PerformClick())
        ' The same browser instance is reused, so after Cancel ReturnPath must be empty rather
        ' than still holding the folder from the first run.
        Assert.Equal(DialogResult.Cancel, browser.showDialog())
        Assert.Equal("", browser.ReturnPath)
    End Sub

End Class
