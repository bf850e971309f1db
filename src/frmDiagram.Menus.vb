' Runs the diagram form's lifecycle and its menu commands over the AddFlow1 control. On load, a
' new diagram gets a hidden marker node that carries its type, while an existing one is read from
' XML and its type is taken back from that marker. The form then sets up the grid, link defaults
' and interiors, and hides tools that do not belong to that type. SaveFile and LoadFile move the
' whole control to and from a file named by DiaID in the startup directory, and both clear the
' changed flag so that OkToTrash prompts only after real edits. The specification menus split a
' node's text on blank-line separators into dialog fields and rejoin it the same way, and the mode
' and draw menus switch MouseAction and the draw flags.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Xml
Imports Lassalle.Flow
Imports Lassalle.PrnFlow
Imports Lassalle.XMLFlow

Partial Public Class frmDiagram
    Inherits System.Windows.Forms.Form


    Private Sub frmDiagram_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' prnflow is created here so that the page setup, print and preview menus always have an
        ' object to work with.
        prnflow = New PrnFlow
        myParent = Me.MdiParent
        ' For an existing diagram DiaID stays exactly DName, and that same string names the file
        ' LoadFile opens and SaveFile later overwrites.
        DiaID = myParent.DName

        ' A caption of "new" starts an empty diagram. Any other caption is taken as the name of a
        ' file to load.
        If Me.Text = "new" Then

            Dim nod As Node
            ' The marker sits at the origin with the 16x16 grid size. It is hidden, unselectable
            ' and unlinkable, and its Text keeps DType so the type survives a save and is found
            ' again by the loop after LoadFile.
            nod = AddFlow1.Nodes.Add(0, 0, 16, 16)
            With nod
                .Shape.Style = ShapeStyle.NoShape
                .FillColor = Color.Empty
                .DrawColor = Color.Empty
                .TextColor = Color.Empty
                .InLinkable = False
                .OutLinkable = False
                .LabelEdit = False
                .Hidden = True
                .Selectable = False
                .Text = myParent.DType
            End With

            ' Only "cd", "fd" and "sc" set DiaType. Any other DType leaves it empty, so the
            ' Select Case below hides no toolbar items and disables no menus.
            If myParent.DType = "cd" Then DiaType = "cd"
            If myParent.DType = "fd" Then DiaType = "fd"
            If myParent.DType = "sc" Then DiaType = "sc"

            ' Example: DName "orders" gives the caption "orders" and the file name "orders.xml".
            DiaName = myParent.DName
            Me.Text = DiaName
            DiaID = myParent.DName & ".xml"

        Else

            DiaName = myParent.DName
            Me.Text = DiaName

            ' LoadFile changes the working directory to the startup path and clears the nodes
            ' before reading the file.
            LoadFile(myParent.DName)

            Dim itm As Item
            ' The first NoShape node found supplies DiaType. A drawn node with NoShape style
            ' placed before the marker would be read as the type instead.
            For Each itm In AddFlow1.Items
                If TypeOf itm Is Node Then
                    Dim nodoaux As Node
                    nodoaux = itm
                    If nodoaux.Shape.Style = ShapeStyle.NoShape Then
                        DiaType = nodoaux.Text
                        Exit For
                    End If
                End If
            Next

        End If

        ' Snapping to a 16 px grid keeps drawn nodes aligned with the marker node's 16x16 size.
        With AddFlow1
            .Grid.Draw = True
            .Grid.Snap = True
            .Grid.Color = Color.LightGray
            .Grid.Size = New Size(16, 16)

            'Enable interactive link with enlace borders

            .DefLinkProp.AdjustDst = True
            .DefLinkProp.AdjustOrg = True
            .DefLinkProp.Jump = Jump.Quadrant

            'Disable reflexive links

            .CanReflexLink = False

            'Enable the ability to directly select the link with the mouse, no requirement that the mouse pointer is within the link area

            .LinkSelectionAreaWidth = LinkSelectionAreaWidth.Enabled


            'Pagegrid settings

            .PageGrid.Size = New System.Drawing.Size(pagesize.Width, pagesize.Height)
            ' PageGrid draws page boundaries sized from pagesize, and PageUnit Pixel makes those
            ' sizes pixels.
            .PageGrid.Color = Color.Gray
            .PageGrid.Style = GridStyle.Lines
            .PageGrid.Draw = True
            .PageUnit = System.Drawing.GraphicsUnit.Pixel

            ' New links get orthogonal segments that are rerouted as the nodes they join move.
            .DefLinkProp.Line.OrthogonalDynamic = True

        End With

        ' Each interior is an ordered list of areas. mnuSpecificationP_Click picks one by
        ' InteriorIndex (1 or 2), so the order of these Add calls decides which layout a process
        ' node shows.
        Dim interior1 As Interior
        interior1 = New Interior
        interior1.Add(New [Area](True, Color.Black, Alignment.Middle))
        interior1.Add(New [Area](False, Color.Black, Alignment.SoftlyInside))
        AddFlow1.Interiors.Add(interior1)

        Dim interior2 As Interior
        interior2 = New Interior
        interior2.Add(New [Area](True, Color.Black, Alignment.SoftlyInside))
        interior2.Add(New [Area](True, Color.Black, Alignment.SoftlyInside))
        AddFlow1.Interiors.Add(interior2)

        Dim interior3 As Interior
        interior3 = New Interior
        interior3.Add(New [Area](True, Color.Black, Alignment.SoftlyInside))
        interior3.Add(New [Area](True, Color.Black, Alignment.SoftlyInside))
        interior3.Add(New [Area](True, Color.Black, Alignment.SoftlyInside))
        AddFlow1.Interiors.Add(interior3)

        Dim interior4 As Interior
        interior4 = New Interior
        interior4.Add(New [Area](True, Color.Black, Alignment.SoftlyInside))
        interior4.Add(New [Area](True, Color.Black, Alignment.SoftlyInside))
        AddFlow1.Interiors.Add(interior4)

        ' Each type hides the toolbar buttons and disables the menu items for the elements it does
        ' not use. For example, "sc" keeps state, transition and opCT, and "fd" keeps process,
        ' flow, split/merge and opCF.
        Select Case DiaType
            Case "cd"
                tbbState.Visible = False
                tbbTransition.Visible = False
                tbbSplitMerge.Visible = False
                tbbopCF.Visible = False
                tbbopCT.Visible = False
                mnuDrawState.Enabled = False
                mnuDrawTransition.Enabled = False
                mnuDrawSplitMerge.Enabled = False
                mnuDrawopCF.Enabled = False
                mnuDrawopCT.Enabled = False
            Case "fd"
                tbbEntity.Visible = False
                tbbState.Visible = False
                tbbTransition.Visible = False
                tbbopCT.Visible = False
                mnuDrawEntity.Enabled = False
                mnuDrawState.Enabled = False
                mnuDrawTransition.Enabled = False
                mnuDrawopCT.Enabled = False
            Case "sc"
                tbbEntity.Visible = False
                tbbProcess.Visible = False
                tbbFlow.Visible = False
                tbbSplitMerge.Visible = False
                tbbopCF.Visible = False
                mnuDrawEntity.Enabled = False
                mnuDrawProcess.Enabled = False
                mnuDrawFlow.Enabled = False
                mnuDrawSplitMerge.Enabled = False
                mnuDrawopCF.Enabled = False
        End Select

        ' This runs after the file is loaded or the marker is added, so it sees the final set of
        ' items.
        MarkLinkLabels()

        tbrMain.BackColor = SystemColors.ControlLight

        Me.Icon = Nothing

        Me.WindowState = FormWindowState.Maximized

    End Sub


    ''' <summary>
    ''' CloseModel is set only by MenuDiaClose_Click after OkToTrash has already been asked. Any
    ''' other close, such as the window's close box, asks here, and a Cancel answer keeps the form
    ''' open.
    ''' </summary>
    Private Sub frmDiagram_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If CloseModel = False Then
            If Not OkToTrash() Then
                e.Cancel = True
            End If
        End If
    End Sub


    Private Sub SaveFile()
        ' DiaID is a relative name, so the working directory must be the startup path for the file
        ' to land beside the application.
        ChDir(Application.StartupPath)
        ' FileMode.Create replaces any existing file of that name.
        Dim fileStream As New FileStream(DiaID, FileMode.Create)
        Dim textWriter As New XmlTextWriter(fileStream, Nothing)

        Serial.FlowToXML(textWriter, AddFlow1)

        fileStream.Close()

        ' Clearing the flag means the next OkToTrash lets the form close without asking until the
        ' diagram is edited again.
        AddFlow1.SetChangedFlag(False)
    End Sub


    ''' <summary>
    ''' The parameter shadows the DiaID field, so the file opened is the argument and the field is
    ''' left unchanged.
    ''' </summary>
    Public Sub LoadFile(ByVal DiaID As String)
        ChDir(Application.StartupPath)
        ' FileMode.Open throws when the file is missing. That happens before undo is switched off
        ' and before any nodes are cleared, so the diagram is left as it was.
        Dim fileStream As New FileStream(DiaID, FileMode.Open)
        Dim textReader As New XmlTextReader(fileStream)
        ' With no resolver, external entities or DTDs named in the file are not fetched while it
        ' is read.
        textReader.XmlResolver = Nothing

        'Don't undo the change of clearing AddFlow1

        AddFlow1.CanUndoRedo = False
        AddFlow1.Nodes.Clear()

        ' A file that does not read as a diagram throws here; undo and the stream are restored
        ' and closed all the same.
        Try
            Serial.XMLToFlow(textReader, AddFlow1)
        Finally
            AddFlow1.CanUndoRedo = True
            fileStream.Close()
        End Try

        'Clear the change flag

        AddFlow1.SetChangedFlag(False)
    End Sub


    ''' <summary>
    ''' SaveFile clears the changed flag, so the Close that follows passes OkToTrash in the Closing
    ''' handler without a prompt. The file is then removed from the startup directory.
    ''' </summary>
    Private Sub mnuDiaDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDiaDelete.Click
        SaveFile()
        Me.Close()
        ChDir(Application.StartupPath)
        System.IO.File.Delete(DiaID)
    End Sub

    Private Sub cmnuDiaDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuDiaDelete.Click
        ' The context menu entry reuses the main menu handler, which ignores its arguments.
        mnuDiaDelete_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Closing only happens after OkToTrash returns True. Setting CloseModel stops
    ''' frmDiagram_Closing from asking the same question a second time.
    ''' </summary>
    Private Sub MenuDiaClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuDiaClose.Click
        If OkToTrash() = False Then
            'lean, do not close form
        Else
            CloseModel = True
            Me.Close()
        End If
    End Sub

    Private Sub cMenuDiaClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMenuDiaClose.Click
        MenuDiaClose_Click(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Returns True when the form may close. Unchanged diagrams pass at once. Yes saves and passes,
    ''' No passes without saving, and Cancel (also returned when the box is dismissed) blocks the
    ''' close.
    ''' </summary>
    Private Function OkToTrash() As Boolean

        If Not AddFlow1.IsChanged Then
            OkToTrash = True
        Else

            Dim MButton As DialogResult

            MButton = MessageBox.Show("The diagram has changed." & vbCrLf & vbCrLf & "Do you want to save the changes?", "Save the changes", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)

            Select Case MButton

                Case DialogResult.Cancel

                    OkToTrash = False

                Case DialogResult.No

                    OkToTrash = True

                Case DialogResult.Yes

                    SaveFile()

                    OkToTrash = True

            End Select

        End If
    End Function


    Private Sub mnuPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPageSetup.Click
        prnflow.PageSetup()
        Me.AddFlow1.Refresh()
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        prnflow.Print(AddFlow1)
    End Sub

    Private Sub mnuPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintPreview.Click
        prnflow.Preview(AddFlow1)
    End Sub

    Private Sub DeleteMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMenu.Click
        AddFlow1.DeleteSel()
    End Sub

    Private Sub mnuSelectMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectMode.Click

        ' The menu toggles between Select and Default. Entering Select also leaves any draw mode,
        ' by the same reset sequence used in mnuZoomRectangle_Click and mnuDefaultMode_Click.
        If AddFlow1.MouseAction = MouseAction.Select Then
            'Revert to default mode
            AddFlow1.MouseAction = MouseAction.Default
        Else
            AddFlow1.MouseAction = MouseAction.Select
            DrawMode = False
            Call NoDrawElementsMNU()
            Call NoDrawElementsTBB()
            AddFlow1.CanDrawNode = False
            AddFlow1.CanDrawLink = False
        End If

        ' All three check marks are derived from MouseAction, so at most one is checked, and none
        ' is checked when some other mouse action is active.
        mnuDefaultMode.Checked = (AddFlow1.MouseAction = MouseAction.Default)
        mnuSelectMode.Checked = (AddFlow1.MouseAction = MouseAction.Select)
        mnuZoomRectangle.Checked = (AddFlow1.MouseAction = MouseAction.ZoomCrop)

    End Sub

    Private Sub mnuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click

        Dim itm As Item

        ' Items holds nodes and links alike, so both are selected.
        For Each itm In AddFlow1.Items
            itm.Selected = True
        Next

    End Sub

    Private Sub mnuReverseFlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReverseFlow.Click


        Dim itm As Item
        ' Only links are reversed. Selected nodes are skipped.
        For Each itm In AddFlow1.SelectedItems
            If TypeOf itm Is Link Then
                Dim co As Link
                co = itm
                co.Reverse()
            End If
        Next

    End Sub
    Private Sub mnuReverseFlowRM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReverseFlowRM.Click
        mnuReverseFlow_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' These five handlers forward to the matching specification handlers with empty arguments,
    ''' which those handlers never read.
    ''' </summary>
    Private Sub mnuSpecEntity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpecEntity.Click
        mnuSpecificationE_Click(Nothing, Nothing)
    End Sub
    Private Sub mnuSpecProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpecProcess.Click
        mnuSpecificationP_Click(Nothing, Nothing)
    End Sub
    Private Sub mnuSpecFlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpecFlow.Click
        mnuSpecificationF_Click(Nothing, Nothing)
    End Sub
    Private Sub mnuSpecState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpecState.Click
        mnuSpecificationS_Click(Nothing, Nothing)
    End Sub
    Private Sub mnuSpecTransition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpecTransition.Click
        mnuSpecificationT_Click(Nothing, Nothing)
    End Sub
    Private Sub mnuSpecificationE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpecificationE.Click


        Dim nodoprincipal As Node
        ' Needs a selected Node. With Option Strict Off this assignment is a late-bound
        ' conversion, and it fails at run time when a link or nothing is selected.
        nodoprincipal = AddFlow1.SelectedItem

        Dim dialogue As New dlgSpecificationEntity


        Dim cont As Integer = 1
        Dim texto As String = ""
        Dim texto2 As String = ""
        Dim posini As Integer = nodoprincipal.Text.Length
        ' The loop slides a four-character window looking for CRLF CRLF. When it finds one, i += 3
        ' together with Next moves past the separator, so overlapping matches are not counted.
        ' cont counts separators, and only the first position is kept.
        For i As Integer = 0 To nodoprincipal.Text.Length - 1 - 3
            If nodoprincipal.Text(i) & nodoprincipal.Text(i + 1) & nodoprincipal.Text(i + 2) & nodoprincipal.Text(i + 3) = vbCrLf & vbCrLf Then
                Select Case cont
                    Case 1
                        posini = i
                End Select
                If cont = 2 Then Exit For
                cont += 1
                i += 3
            End If
        Next

        ' Example: "Customer" CRLF CRLF "id, name" gives posini 8, texto "Customer", and texto2
        ' from index 12, "id, name". Text without a separator leaves posini at the text's
        ' length, so it all goes to the name field.
        For i As Integer = 0 To posini - 1
            texto += nodoprincipal.Text(i)
        Next

        ' Everything after the first separator goes to the second field, including any further
        ' blank-line separators.
        For i As Integer = posini + 4 To nodoprincipal.Text.Length - 1
            texto2 += nodoprincipal.Text(i)
        Next

        dialogue.txtField1.Text = texto
        dialogue.txtField2.Text = texto2
        dialogue.ShowDialog(Me)
        If dialogue.DialogResult = Windows.Forms.DialogResult.OK Then
            ' An emptied first field falls back to the old name, so the node never loses its name
            ' part. The text is then rebuilt with one separator.
            If dialogue.txtField1.Text = "" Then dialogue.txtField1.Text = texto
            nodoprincipal.Text = dialogue.txtField1.Text & vbCrLf & vbCrLf & dialogue.txtField2.Text
        End If

    End Sub
    Private Sub mnuSpecificationP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpecificationP.Click

        Dim nodoprincipal As Node
        nodoprincipal = AddFlow1.SelectedItem

        Dim dialogue As New dlgChangeNodeProp

        Dim cont As Integer = 1
        Dim texto As String = ""
        Dim texto2 As String = ""
        Dim texto3 As String = ""
        ' Both positions default to the text's length, so missing separators give empty trailing
        ' fields. Example: "P1" CRLF CRLF "calc" CRLF CRLF "x" gives posini 2 and posini2 10, so
        ' the fields are "P1", "calc" (indexes 6 to 9) and "x" (from 14).
        Dim posini As Integer = nodoprincipal.Text.Length
        Dim posini2 As Integer = nodoprincipal.Text.Length
        For i As Integer = 0 To nodoprincipal.Text.Length - 1 - 3
            If nodoprincipal.Text(i) & nodoprincipal.Text(i + 1) & nodoprincipal.Text(i + 2) & nodoprincipal.Text(i + 3) = vbCrLf & vbCrLf Then
                Select Case cont
                    Case 1
                        posini = i
                    Case 2
                        posini2 = i
                End Select
                If cont = 3 Then Exit For
                cont += 1
                i += 3
            End If
        Next

        For i As Integer = 0 To posini - 1
            texto += nodoprincipal.Text(i)
        Next

        For i As Integer = posini + 4 To posini2 - 1
            texto2 += nodoprincipal.Text(i)
        Next

        For i As Integer = posini2 + 4 To nodoprincipal.Text.Length - 1
            texto3 += nodoprincipal.Text(i)
        Next

        dialogue.txtField1.Text = texto
        dialogue.txtField2.Text = texto2
        dialogue.txtField3.Text = texto3

        ' In "cd" diagrams the first field is shown but cannot be edited.
        If DiaType = "cd" Then
            dialogue.txtField1.Enabled = False
        End If

        dialogue.ShowDialog(Me)

        ' The interior is chosen from the third field whichever button closed the dialog. Empty
        ' picks interior 1, and anything else picks 2.
        If dialogue.txtField3.Text = "" Then
            nodoprincipal.InteriorIndex = 1
        Else
            nodoprincipal.InteriorIndex = 2
        End If


        If dialogue.DialogResult = Windows.Forms.DialogResult.OK Then
            If dialogue.txtField1.Text = "" Then dialogue.txtField1.Text = texto
            ' Fields are rejoined with blank-line separators, so a separator typed inside a field
            ' moves the boundaries the next time the text is split.
            nodoprincipal.Text = dialogue.txtField1.Text & vbCrLf & vbCrLf & dialogue.txtField2.Text & vbCrLf & vbCrLf & dialogue.txtField3.Text
        End If

    End Sub
    Private Sub mnuSpecificationS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpecificationS.Click


        Dim nodoprincipal As Node
        nodoprincipal = AddFlow1.SelectedItem

        Dim dialogue As New dlgSpecificationState


        ' Same two-field split as mnuSpecificationE_Click: the name runs up to the first blank
        ' line and the rest goes to the second field.
        Dim cont As Integer = 1
        Dim texto As String = ""
        Dim texto2 As String = ""
        Dim posini As Integer = nodoprincipal.Text.Length
        For i As Integer = 0 To nodoprincipal.Text.Length - 1 - 3
            If nodoprincipal.Text(i) & nodoprincipal.Text(i + 1) & nodoprincipal.Text(i + 2) & nodoprincipal.Text(i + 3) = vbCrLf & vbCrLf Then
                Select Case cont
                    Case 1
                        posini = i
                End Select
                If cont = 2 Then Exit For
                cont += 1
                i += 3
            End If
        Next

        For i As Integer = 0 To posini - 1
            texto += nodoprincipal.Text(i)
        Next

        For i As Integer = posini + 4 To nodoprincipal.Text.Length - 1
            texto2 += nodoprincipal.Text(i)
        Next

        dialogue.txtField1.Text = texto
        dialogue.txtField2.Text = texto2
        dialogue.ShowDialog(Me)
        If dialogue.DialogResult = Windows.Forms.DialogResult.OK Then
            If dialogue.txtField1.Text = "" Then dialogue.txtField1.Text = texto
            nodoprincipal.Text = dialogue.txtField1.Text & vbCrLf & vbCrLf & dialogue.txtField2.Text
        End If

    End Sub

    ''' <summary>
    ''' Public, unlike the other specification handlers.
    ''' </summary>
    Public Sub mnuSpecificationF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpecificationF.Click


        Dim node1 As Node
        Dim itm As Item
        ' When a node is selected, its Parent becomes the selected item, so picking a link's label
        ' node edits that link. GoTo leaves the loop at the first node found. Without a selected
        ' node, the current selection must already be a link.
        For Each itm In AddFlow1.SelectedItems
            If TypeOf itm Is Node Then
                node1 = itm
                AddFlow1.SelectedItem = node1.Parent
                GoTo x1
            End If
        Next

x1:
        Dim ligadura As Link
        ligadura = AddFlow1.SelectedItem


        Dim dialogue As New dlgSpecificationFlow

        ' The link's first child holds the flow text, read and written here.
        dialogue.txtField1.Text = ligadura.Children(0).Text
        dialogue.ShowDialog(Me)
        If dialogue.DialogResult = Windows.Forms.DialogResult.OK Then
            ligadura.Children(0).Text = dialogue.txtField1.Text
        End If

    End Sub
    Private Sub mnuSpecificationT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpecificationT.Click


        Dim node1 As Node
        Dim itm As Item
        For Each itm In AddFlow1.SelectedItems
            If TypeOf itm Is Node Then
                node1 = itm
                AddFlow1.SelectedItem = node1.Parent
                GoTo x1
            End If
        Next

x1:
        Dim ligadura As Link
        ligadura = AddFlow1.SelectedItem


        Dim dialogue As New dlgSpecificationTransition

        ' Child 0 holds "c: " plus the condition and child 1 holds "a: " plus the action, as
        ' written below. Substring(3) removes those prefixes and throws if a child's text is
        ' shorter than three characters.
        dialogue.txtField2.Text = ligadura.Children(0).Text.Substring(3)
        dialogue.txtField3.Text = ligadura.Children(1).Text.Substring(3)
        dialogue.ShowDialog(Me)
        If dialogue.DialogResult = Windows.Forms.DialogResult.OK Then
            ligadura.Children(0).Text = "c: " & dialogue.txtField2.Text
            ligadura.Children(1).Text = "a: " & dialogue.txtField3.Text
        End If

    End Sub

    Private Sub mnuVisible_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVisible.Click

        ' The check mark alone drives the toggle, so it follows the last use of this menu rather
        ' than reading the selected item's Hidden value.
        If mnuVisible.Checked = True Then
            mnuVisible.Checked = False
            AddFlow1.SelectedItem.Hidden = True
        Else
            mnuVisible.Checked = True
            AddFlow1.SelectedItem.Hidden = False
        End If

    End Sub

    Private Sub mnuToBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToBackground.Click
        ' ZOrder 0 puts the selected item behind all others.
        AddFlow1.SelectedItem.ZOrder = 0
    End Sub
    Private Sub mnuGridProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGridProperties.Click

        ' Displays the dialog with the style and color of the Grid

        Dim dialog As New dlgGridProperties
        ' The dialog edits a clone, so Cancel leaves the control's grid untouched, and OK replaces
        ' it whole.
        dialog.Grid = CType(AddFlow1.Grid.Clone, Grid)
        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            AddFlow1.Grid = dialog.Grid
        End If

    End Sub

    '--- Menu zoom ---
    Private Sub mnuZoom100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZoom100.Click
        'Zoom 1:1 is obtained by setting Zoom.Xfactor=Zoom.Yfactor=1
        AddFlow1.Zoom = New Zoom(1, 1)
    End Sub

    Private Sub mnuZoom150_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZoom150.Click
        'Zoom 1:1.5 is obtained by setting Zoom.Xfactor=Zoom.Yfactor=1.5
        AddFlow1.Zoom = New Zoom(1.5F, 1.5F)
    End Sub

    ''' <summary>
    ''' With Option Strict Off, the Double literals are narrowed to Single for the Zoom constructor.
    ''' </summary>
    Private Sub mnuZoom75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZoom75.Click
        'Zoom 1:0.75 is obtained by setting Zoom.Xfactor=Zoom.Yfactor=0.75
        AddFlow1.Zoom = New Zoom(0.75, 0.75)
    End Sub

    ''' <summary>
    ''' Checked means ZoomCrop is active, so a click turns it off. Otherwise ZoomCrop is entered and
    ''' draw mode is reset first.
    ''' </summary>
    Private Sub mnuZoomRectangle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZoomRectangle.Click

        ' The cursor is set to cross by clicking, choosing the cross menu or toolbar

        If mnuZoomRectangle.Checked = True Then 'Revert to default mode
            AddFlow1.MouseAction = MouseAction.Default
        Else
            If mnuZoomRectangle.Checked = False Then
                AddFlow1.MouseAction = MouseAction.ZoomCrop
                DrawMode = False
                NoDrawElementsMNU()
                NoDrawElementsTBB()
                AddFlow1.CanDrawNode = False
                AddFlow1.CanDrawLink = False
            End If
        End If

        mnuDefaultMode.Checked = (AddFlow1.MouseAction = MouseAction.Default)
        mnuSelectMode.Checked = (AddFlow1.MouseAction = MouseAction.Select)
        mnuZoomRectangle.Checked = (AddFlow1.MouseAction = MouseAction.ZoomCrop)

    End Sub

    Private Sub mnuDefaultMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDefaultMode.Click

        ' The reset runs only when the form is not already in plain default mode. The check marks
        ' are refreshed either way.
        If Not ((AddFlow1.MouseAction = MouseAction.Default) And (DrawMode = False)) Then
            AddFlow1.MouseAction = MouseAction.Default
            DrawMode = False

            Call NoDrawElementsMNU()
            Call NoDrawElementsTBB()

            AddFlow1.CanDrawNode = False
            AddFlow1.CanDrawLink = False
        End If

        mnuDefaultMode.Checked = (AddFlow1.MouseAction = MouseAction.Default)
        mnuSelectMode.Checked = (AddFlow1.MouseAction = MouseAction.Select)
        mnuZoomRectangle.Checked = (AddFlow1.MouseAction = MouseAction.ZoomCrop)

    End Sub
    '-----------------------------------------------------------------------------------

    '----- Draw node menu -----
    Private Sub mnuDrawEntity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDrawEntity.Click

        ' Allow is read right after entity() returns, and when it is False the draw settings stay
        ' as they were.
        entity()
        If (Allow = False) Then Exit Sub

        AddFlow1.CanDrawNode = True
        AddFlow1.CanDrawLink = False
        AddFlow1.DefNodeProp.Shape.Style = ShapeStyle.HalfEllipse
        ' Sets the new node label read--only mode
        AddFlow1.DefNodeProp.LabelEdit = False
        ' Allows Resizing
        AddFlow1.CanSizeNode = True
        ' Allows multilink
        Me.AddFlow1.CanMultiLink = True

    End Sub
    Private Sub mnuDrawProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDrawProcess.Click

        process()
        If (Allow = False) Then Exit Sub

        AddFlow1.CanDrawNode = True
        AddFlow1.CanDrawLink = False
        ' Sets the new nodes as a rectangle
        AddFlow1.DefNodeProp.Shape.Style = ShapeStyle.Rectangle
        ' Sets the new node label read--only mode
        AddFlow1.DefNodeProp.LabelEdit = False
        ' Allows Resizing
        AddFlow1.CanSizeNode = True
        ' Allows multilink
        Me.AddFlow1.CanMultiLink = True

    End Sub
    '--------  Draw link menu ------- 
    Private Sub mnuDrawFlowDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDrawFlowDefault.Click

        ' Flow is the one tool that draws links rather than nodes. New links get a filled
        ' destination arrow, and the node defaults are also set to HalfEllipse.
        flow()
        If (Allow = False) Then Exit Sub

        AddFlow1.CanDrawNode = False
        AddFlow1.CanDrawLink = True
        AddFlow1.DefLinkProp.ArrowDst.Filled() = True
        AddFlow1.DefNodeProp.Shape.Style = ShapeStyle.HalfEllipse
        ' Sets the new node label read--only mode
        AddFlow1.DefNodeProp.LabelEdit = False
        ' Allows Resizing
        AddFlow1.CanSizeNode = True
        ' Allows multilink
        Me.AddFlow1.CanMultiLink = True
    End Sub
    Private Sub mnuDrawSplitMerge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDrawSplitMerge.Click

        splitmerge()
        If (Allow = False) Then Exit Sub

        AddFlow1.CanDrawNode = True
        AddFlow1.CanDrawLink = False
        ' Split/merge nodes are drawn as top-pointing triangles.
        AddFlow1.DefNodeProp.Shape.Style = ShapeStyle.TriangleTop
        ' Sets the new node label read--only mode
        AddFlow1.DefNodeProp.LabelEdit = False
        ' Allows Resizing
        AddFlow1.CanSizeNode = True
        ' Allows multilink
        Me.AddFlow1.CanMultiLink = True

    End Sub
    Private Sub mnuDrawopCF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDrawopCF.Click

        ' opCF nodes share the HalfEllipse default used by entity and state.
        opcf()
        If (Allow = False) Then Exit Sub

        AddFlow1.CanDrawNode = True
        AddFlow1.CanDrawLink = False
        AddFlow1.DefNodeProp.Shape.Style = ShapeStyle.HalfEllipse
        ' Sets the new node label read--only mode
        AddFlow1.DefNodeProp.LabelEdit = False

        ' Allows Resizing
        AddFlow1.CanSizeNode = True

        ' Allows multilink
        Me.AddFlow1.CanMultiLink = True

    End Sub
    Private Sub mnuDrawState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDrawState.Click

        state()
        If (Allow = False) Then Exit Sub

        AddFlow1.CanDrawNode = True
        AddFlow1.CanDrawLink = False
        ' State nodes use HalfEllipse, the same as entity, so a node's shape alone does not tell
        ' the two apart.
        AddFlow1.DefNodeProp.Shape.Style = ShapeStyle.HalfEllipse
        ' Sets the new node label read--only mode
        AddFlow1.DefNodeProp.LabelEdit = False
        ' Allows Resizing
        AddFlow1.CanSizeNode = True
        ' Allows multilink
        Me.AddFlow1.CanMultiLink = True

    End Sub

End Class
