Imports System.Linq
Imports System.IO
Imports Lassalle.Flow

''' <summary>Save, open, close and delete, through the diagram window's File menu.</summary>
Public Class FileTests
    Implements IDisposable

    Private ReadOnly main As frmPOA = MainWindow()

    Public Sub Dispose() Implements IDisposable.Dispose
        Shut(main)
        ' Every file that any test may write is removed, whether or not that test got as far as
        ' saving. Chart is the file the state chart saves to.
        For Each name As String In {"SaveTest", "CloseTest", "AskTest", "DeleteTest", "Chart"}
            File.Delete(PathOf(name))
        Next
    End Sub

    Private Shared Function PathOf(ByVal name As String) As String
        ' Diagrams are saved beside the program and named after the diagram: SaveTest becomes
        ' SaveTest.xml in Application.StartupPath.
        Return Path.Combine(Application.StartupPath, name & ".xml")
    End Function

    Private Function Drawn(ByVal name As String) As frmDiagram
        ' A file left by an earlier run is removed first, so the File.Exists checks see only what
        ' this test saved.
        File.Delete(PathOf(name))
        Dim child As frmDiagram = NewDiagram(main, "fd", name)
        OrderFlow(child)
        Return child
    End Function

    Private Shared Function Describe(ByVal flow As AddFlow) As List(Of String)
        Dim items As List(Of Item) = flow.Items
        ' Each item becomes one comma-joined line. Links name their ends and their label by index
        ' in Items, so two diagrams compare equal only when their items come in the same order.
        ' Every link must have a label in Children(0).
        Return items.ConvertAll(
            Function(itm)
                Dim nd As Node = TryCast(itm, Node)
                If nd Is Nothing Then
                    Dim lnk As Link = CType(itm, Link)
                    Return String.Join(",", "link", items.IndexOf(lnk.Org), items.IndexOf(lnk.Dst), items.IndexOf(lnk.Children(0)), lnk.Jump, lnk.DrawColor.ToArgb(), lnk.ArrowDst.Filled, lnk.ZOrder)
                End If
                ' A node without a parent gives index -1 from IndexOf.
                Return String.Join(",", "node", nd.Text, nd.Rect, nd.Shape.Style, nd.FillColor.ToArgb(), nd.Font, nd.Hidden, nd.ImageIndex, nd.InteriorIndex, nd.XSizeable, items.IndexOf(nd.Parent), nd.ZOrder)
            End Function)
    End Function

    <Fact>
    Public Sub Save_WritesNameXml_AndOpeningItFromToolbarButton1GivesTheSameDiagram()
        Dim child As frmDiagram = Drawn("SaveTest")
        child.SaveDiagramToolStripMenuItem.PerformClick()
        Assert.True(File.Exists(PathOf("SaveTest")))
        ' Saving clears the changed flag.
        Assert.False(child.AddFlow1.IsChanged)

        Dim opened As frmDiagram = OpenDiagram(main, PathOf("SaveTest"))
        Assert.NotSame(child, opened)
        Assert.Equal("fd", opened.DiaType)
        Assert.False(opened.AddFlow1.IsChanged)
        ' Item 11, the entity tool, stays unavailable on a reopened flow diagram.
        Assert.False(opened.tbrMain.Items(11).Available)
        Assert.Equal(Describe(child.AddFlow1), Describe(opened.AddFlow1))
        Dim first As String = File.ReadAllText(PathOf("SaveTest"))
        opened.SaveDiagramToolStripMenuItem.PerformClick()
        ' Saving the reopened diagram writes the same text again, so a save and open round trip
        ' loses nothing.
        Assert.Equal(first, File.ReadAllText(PathOf("SaveTest")))
    End Sub

    <Fact>
    Public Sub Open_AStateChart_PickingTheConditionLabelLeavesOutTheActionLabel()
        Dim transition As Link = Nothing
        StateChart(main, transition).SaveDiagramToolStripMenuItem.PerformClick()
        Dim opened As frmDiagram = OpenDiagram(main, PathOf("Chart"))
        Dim labels As List(Of Node) = opened.AddFlow1.Items.OfType(Of Link)().Single().Children
        opened.mnuSelectAll.PerformClick()
        ' This point, 48 right and 8 down from the condition label's corner, hits that label.
        ' After Select All, the click must narrow the selection to the label and its transition.
        ClickAt(opened.AddFlow1, Point.Round(labels(0).Rect.Location) + New Size(48, 8))
        Assert.True(labels(0).Selected And labels(0).Parent.Selected)
        Assert.False(labels(1).Selected)
    End Sub

    <Fact>
    Public Sub Close_AnUnchangedDiagramClosesAtOnce()
        Dim child As frmDiagram = Drawn("CloseTest")
        child.SaveDiagramToolStripMenuItem.PerformClick()
        child.MenuDiaClose.PerformClick()
        Assert.True(child.IsDisposed)
    End Sub

    <Theory>
    <InlineData("Yes", True, True)>
    <InlineData("No", True, False)>
    <InlineData("Cancel", False, False)>
    Public Sub Close_AChangedDiagramAsks(ByVal answer As String, ByVal closed As Boolean, ByVal saved As Boolean)
        Dim child As frmDiagram = Drawn("AskTest")
        AnswerMessageBox(answer)
        child.Close()
        ' DoEvents lets the close finish before IsDisposed is read. Yes saves and closes, No
        ' closes without saving, and Cancel keeps the window and writes nothing.
        Application.DoEvents()
        Assert.Equal(closed, child.IsDisposed)
        Assert.Equal(saved, File.Exists(PathOf("AskTest")))
    End Sub

    <Fact>
    Public Sub Delete_SavesClosesAndDeletesTheFile()
        Dim child As frmDiagram = Drawn("DeleteTest")
        ' The diagram is saved first so that there is a file for Delete to remove.
        child.SaveDiagramToolStripMenuItem.PerformClick()
        child.mnuDiaDelete.PerformClick()
        Assert.True(child.IsDisposed)
        Assert.False(File.Exists(PathOf("DeleteTest")))
    End Sub
End Class
