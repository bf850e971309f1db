' Menu handlers switch the AddFlow1 diagram control between drawing links and drawing nodes, and
' add a fixed text box. The BeforeAddNode handler takes over every node the user draws. Depending
' on which draw menu item is checked, it cancels the control's own node and adds a styled one in
' its place. Entity, process and state nodes first get the lowest unused label from a scan of the
' existing items, which the user confirms or edits in a dialog. Split/merge and op-CF/op-CT
' connectors are small fixed-size nodes centred on the click point. DiaType and the font fields
' are state shared across the form.
Imports Lassalle.Flow

Partial Public Class frmDiagram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the control into link-drawing mode. Node drawing is turned off, so a drag between nodes
    ''' makes a link with a filled arrowhead at its destination, and several links may join the same
    ''' pair of nodes.
    ''' </summary>
    Private Sub mnuDrawTransition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDrawTransition.Click
        Call transition()
        ' Allow is read after transition() runs. When it is False the handler returns and leaves
        ' the control's drawing settings unchanged.
        If Allow = False Then Return
        ' The two flags are set as a pair, so only one gesture is active at a time: here dragging
        ' draws links rather than nodes.
        AddFlow1.CanDrawNode = False
        AddFlow1.CanDrawLink = True
        AddFlow1.DefLinkProp.ArrowDst.Filled = True
        AddFlow1.DefNodeProp.Shape.Style = ShapeStyle.HalfEllipse
        AddFlow1.DefNodeProp.LabelEdit = False
        AddFlow1.CanSizeNode = True
        AddFlow1.CanMultiLink = True
    End Sub

    ''' <summary>
    ''' The reverse of the transition handler: after opct() and the same Allow check, dragging draws
    ''' nodes, and BeforeAddNode turns them into op-CT connectors.
    ''' </summary>
    Private Sub mnuDrawopCT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDrawopCT.Click
        Call opct()
        If Allow = False Then Return

        AddFlow1.CanDrawNode = True
        AddFlow1.CanDrawLink = False
        AddFlow1.DefNodeProp.Shape.Style = ShapeStyle.HalfEllipse
        AddFlow1.DefNodeProp.LabelEdit = False
        AddFlow1.CanSizeNode = True
        AddFlow1.CanMultiLink = True
    End Sub

    ''' <summary>
    ''' Adds an editable annotation box at a fixed position near the top-left corner, with no
    ''' hit-point check and no dialog.
    ''' </summary>
    Private Sub mnuTextBox_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTextBox.Click
        With AddFlow1.Nodes.Add(16, 16, 160, 32)
            .Shape.Style = ShapeStyle.TextBox
            .FillColor = Color.LightYellow
            ' Both link flags are off, so links can never attach to the text box and it stays a
            ' free label.
            .InLinkable = False
            .OutLinkable = False
            .LabelEdit = True
            .Font = New Font("Tahoma", 11, FontStyle.Bold)
        End With
    End Sub

    ''' <summary>
    ''' Runs before the control commits a node the user drew. Each draw-mode branch that applies
    ''' sets e.Cancel.Cancel and creates its own node with Nodes.Add at e.Location instead.
    ''' </summary>
    Private Sub AddFlow1_BeforeAddNode(ByVal sender As Object, ByVal e As Lassalle.Flow.BeforeAddNodeEventArgs) Handles AddFlow1.BeforeAddNode
        ' The outline of the op-CF and op-CT connectors: black, like the other node kinds.
        Dim DrawColor As Color = Color.FromArgb(-16777216)

        ' Entity branch: labels are single letters, taken from the first character of the node
        ' text.
        If mnuDrawEntity.Checked = True Then
            e.Cancel.Cancel = True
            Dim CharNumber As Integer
            Dim Libre As Boolean
            ' The search starts at Chr(97), the letter a. Each failed pass moves to the next
            ' character.
            CharNumber = 97
            Libre = True
            Dim itm As Item
            ' Every time a clash is found, all items are scanned again with the next candidate.
            ' The loop ends on the first pass that finds no clash. Example: if entities a, b and d
            ' exist, passes for a and b clash, and c is chosen.
            While Libre
                For Each itm In AddFlow1.Items
                    If TypeOf (itm) Is Node Then
                        Dim n As Node = CType(itm, Node)
                        ' Only nodes that match the entity's shape and the cd/fd diagram type
                        ' count. XSizeable = True skips the 17x17 connectors made below, which are
                        ' set unsizeable.
                        If n.Shape.Style = ShapeStyle.HalfEllipse And (DiaType = "cd" Or DiaType = "fd") And n.XSizeable = True And n.ImageIndex > -5 Then
                            If n.Text(0) = Chr(CharNumber) Then
                                Libre = False
                                Exit For
                            End If
                        End If
                    End If
                Next itm
                If Libre = False Then
                    CharNumber = CharNumber + 1
                    Libre = True
                Else
                    Exit While
                End If
            End While
            ' The dialog is prefilled with the free letter. The user may overwrite it, and the
            ' text entered is used as is, without another uniqueness check.
            Dim Dlg As New dlgSpecificationEntity
            Dlg.txtField1.Text = Chr(CharNumber)
            Dlg.ShowDialog(Me)
            If Dlg.DialogResult = Windows.Forms.DialogResult.OK Then
                ' A node is created only on OK. Cancelling the dialog still leaves the drawn node
                ' cancelled, so nothing is added.
                Dim Nodo As Node = AddFlow1.Nodes.Add(e.Location.X, e.Location.Y, 81, 81)
                Nodo.InteriorIndex = 0
                ' The label is kept as the first line, followed by a blank line and then the
                ' description. The letter scan above relies on this layout, since it reads
                ' Text(0).
                Nodo.Text = Dlg.txtField1.Text & vbCrLf & vbCrLf & Dlg.txtField2.Text
                ' The shared font fields are reset before the style cascade. With every flag
                ' False, only the first of the sixteen checks matches, so the node gets Arial 9
                ' Regular.
                fontname = "Arial"
                fontsize = 9
                bold = False
                italic = False
                strikeout = False
                underline = False
                Nodo.DashStyle = Drawing2D.DashStyle.Solid
                Nodo.DrawWidth = 1
                Nodo.Shadow.Style = Lassalle.Flow.ShadowStyle.RightBottom
                Nodo.FillColor = Color.FromArgb(-2894893)
                Nodo.DrawColor = Color.FromArgb(-16777216)
                Nodo.TextColor = Color.FromArgb(-16777216)
                Nodo.Shadow.Color = Color.FromArgb(-8355712)
                ' The sixteen checks cover every combination of the four flags and are mutually
                ' exclusive, so exactly one Font assignment runs.
                If bold = False And italic = False And strikeout = False And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Regular)
                If bold = True And italic = False And strikeout = False And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold)
                If bold = False And italic = True And strikeout = False And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Italic)
                If bold = False And italic = False And strikeout = True And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Strikeout)
                If bold = False And italic = False And strikeout = False And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Underline)
                If bold = True And italic = True And strikeout = False And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic)
                If bold = True And italic = False And strikeout = True And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Strikeout)
                If bold = True And italic = False And strikeout = False And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Underline)
                If bold = False And italic = True And strikeout = True And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Strikeout)
                If bold = False And italic = True And strikeout = False And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Underline)
                If bold = False And italic = False And strikeout = True And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Underline Or FontStyle.Strikeout)
                If bold = True And italic = True And strikeout = True And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)
                If bold = True And italic = True And strikeout = False And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                If bold = True And italic = False And strikeout = True And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)
                If bold = False And italic = True And strikeout = True And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                If bold = True And italic = True And strikeout = True And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                ' The new node is selected, so it is the current selection as soon as it is added.
                Nodo.Selected = True
            End If
            ' The dialog is disposed on both OK and Cancel.
            Dlg.Dispose()
        End If

        ' Process branch: the label is a number, held in the first two characters of the text of a
        ' Rectangle node.
        If mnuDrawProcess.Checked = True Then
            e.Cancel.Cancel = True

            Dim Item As Item
            ' In a context diagram any Rectangle node counts as the one allowed process. The click is
            ' refused before a number is chosen or a dialog opens.
            If DiaType = "cd" Then
                For Each Item In AddFlow1.Items
                    If Not Item Is Nothing And TypeOf (Item) Is Node Then
                        Dim Node As Node = CType(Item, Node)
                        If Node.Shape.Style = ShapeStyle.Rectangle Then
                            Dim resp As New dlgNotValid
                            resp.Label1.Text = "There is already a process in the context diagram!"
                            resp.ShowDialog(Me)
                            ' Exit Sub also skips every later branch of this handler, so the drawn
                            ' node is simply cancelled.
                            Exit Sub
                        End If
                    End If
                Next
            End If
            Dim ProcessNumber As Integer
            Dim Libre As Boolean
            ProcessNumber = 1
            ' In a context diagram the single process is always numbered 0, and the number field
            ' is disabled below so the user cannot change it.
            If DiaType = "cd" Then
                ProcessNumber = 0
            Else
                Libre = True
                While Libre
                    For Each Item In AddFlow1.Items
                        If TypeOf (Item) Is Node Then
                            Dim Node As Node = CType(Item, Node)
                            If Node.Shape.Style = ShapeStyle.Rectangle Then
                                ' Val reads the first two characters as a number. Example: text
                                ' "12…" yields 12, and "3" followed by a line break yields 3.
                                If Val(Node.Text(0) & Node.Text(1)) = ProcessNumber Then
                                    Libre = False
                                    Exit For
                                End If
                            End If
                        End If
                    Next Item
                    ' A clash bumps the candidate and rescans from scratch. With processes 1 and 2
                    ' present, the result is 3.
                    If Libre = False Then
                        ProcessNumber = ProcessNumber + 1
                        Libre = True
                    Else
                        Exit While
                    End If
                End While
            End If

            Dim Dlg As New dlgChangeNodeProp
            If DiaType = "cd" Then Dlg.txtField1.Enabled = False
            Dlg.txtField1.Text = ProcessNumber
            Dlg.ShowDialog(Me)
            ' The node is sized by diagram type: 113x113 for the lone context-diagram process,
            ' 81x97 otherwise.
            If Dlg.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim Nodo As Node
                If DiaType = "cd" Then
                    Nodo = AddFlow1.Nodes.Add(e.Location.X, e.Location.Y, 113, 113)
                Else
                    Nodo = AddFlow1.Nodes.Add(e.Location.X, e.Location.Y, 81, 97)
                End If
                ' InteriorIndex records whether the third dialog field was filled: 1 when it is
                ' empty, 2 when it has text.
                If Dlg.txtField3.Text = "" Then
                    Nodo.InteriorIndex = 1
                Else
                    Nodo.InteriorIndex = 2
                End If
                ' The three fields are joined with blank lines, and the number comes first so the
                ' Val scan above can find it.
                Nodo.Text = Dlg.txtField1.Text & vbCrLf & vbCrLf & Dlg.txtField2.Text & vbCrLf & vbCrLf & Dlg.txtField3.Text
                fontname = "Arial"
                fontsize = 9
                bold = False
                italic = False
                strikeout = False
                underline = False
                Nodo.DashStyle = Drawing2D.DashStyle.Solid
                Nodo.DrawWidth = 1
                ' Unlike entities, processes and states get no shadow. The remaining styling,
                ' including the font reset, matches the entity branch.
                Nodo.Shadow.Style = Lassalle.Flow.ShadowStyle.None
                Nodo.FillColor = Color.FromArgb(-5570646)
                Nodo.DrawColor = Color.FromArgb(-16777216)
                Nodo.TextColor = Color.FromArgb(-16777216)
                Nodo.Shadow.Color = Color.FromArgb(-8355712)
                If bold = False And italic = False And strikeout = False And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Regular)
                If bold = True And italic = False And strikeout = False And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold)
                If bold = False And italic = True And strikeout = False And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Italic)
                If bold = False And italic = False And strikeout = True And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Strikeout)
                If bold = False And italic = False And strikeout = False And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Underline)
                If bold = True And italic = True And strikeout = False And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic)
                If bold = True And italic = False And strikeout = True And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Strikeout)
                If bold = True And italic = False And strikeout = False And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Underline)
                If bold = False And italic = True And strikeout = True And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Strikeout)
                If bold = False And italic = True And strikeout = False And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Underline)
                If bold = False And italic = False And strikeout = True And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Underline Or FontStyle.Strikeout)
                If bold = True And italic = True And strikeout = True And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)
                If bold = True And italic = True And strikeout = False And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                If bold = True And italic = False And strikeout = True And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)
                If bold = False And italic = True And strikeout = True And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                If bold = True And italic = True And strikeout = True And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                Nodo.Selected = True
            End If
            Dlg.Dispose()
        End If

        ' State branch: numbering works like processes but starts at 1 in every case.
        If mnuDrawState.Checked = True Then
            e.Cancel.Cancel = True
            Dim StateNumber As Integer
            Dim Libre As Boolean
            StateNumber = 1
            Libre = True
            Dim itm As Item
            While Libre
                For Each itm In AddFlow1.Items
                    If TypeOf (itm) Is Node Then
                        Dim n As Node = CType(itm, Node)
                        ' It counts only half-ellipse, sizeable nodes in an "sc" diagram. The
                        ' XSizeable test excludes the fixed 17x17 connectors, which can share the
                        ' default half-ellipse shape set by the draw handlers.
                        If n.Shape.Style = ShapeStyle.HalfEllipse And DiaType = "sc" And n.XSizeable = True And n.ImageIndex > -5 Then
                            ' As with processes, only the first two characters are compared.
                            ' Example: states 1, 2 and 4 give StateNumber 3.
                            If Val(n.Text(0) & n.Text(1)) = StateNumber Then
                                Libre = False
                                Exit For
                            End If
                        End If
                    End If
                Next itm
                If Libre = False Then
                    StateNumber = StateNumber + 1
                    Libre = True
                Else
                    Exit While
                End If
            End While
            Dim Dlg As New dlgSpecificationState
            Dlg.txtField1.Text = StateNumber
            Dlg.ShowDialog(Me)
            If Dlg.DialogResult = Windows.Forms.DialogResult.OK Then
                ' States are 129x65 with InteriorIndex 3, which sets them apart from entities (0)
                ' and processes (1 or 2).
                Dim Nodo As Node = AddFlow1.Nodes.Add(e.Location.X, e.Location.Y, 129, 65)
                Nodo.InteriorIndex = 3
                Nodo.Text = Dlg.txtField1.Text & vbCrLf & vbCrLf & Dlg.txtField2.Text
                fontname = "Arial"
                fontsize = 9
                bold = False
                italic = False
                strikeout = False
                underline = False
                Nodo.DashStyle = Drawing2D.DashStyle.Solid
                Nodo.DrawWidth = 1
                Nodo.Shadow.Style = Lassalle.Flow.ShadowStyle.None
                Nodo.FillColor = Color.FromArgb(-5581313)
                Nodo.DrawColor = Color.FromArgb(-16777216)
                Nodo.TextColor = Color.FromArgb(-16777216)
                Nodo.Shadow.Color = Color.FromArgb(-8355712)
                If bold = False And italic = False And strikeout = False And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Regular)
                If bold = True And italic = False And strikeout = False And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold)
                If bold = False And italic = True And strikeout = False And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Italic)
                If bold = False And italic = False And strikeout = True And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Strikeout)
                If bold = False And italic = False And strikeout = False And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Underline)
                If bold = True And italic = True And strikeout = False And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic)
                If bold = True And italic = False And strikeout = True And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Strikeout)
                If bold = True And italic = False And strikeout = False And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Underline)
                If bold = False And italic = True And strikeout = True And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Strikeout)
                If bold = False And italic = True And strikeout = False And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Underline)
                If bold = False And italic = False And strikeout = True And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Underline Or FontStyle.Strikeout)
                If bold = True And italic = True And strikeout = True And underline = False Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)
                If bold = True And italic = True And strikeout = False And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                If bold = True And italic = False And strikeout = True And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)
                If bold = False And italic = True And strikeout = True And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                If bold = True And italic = True And strikeout = True And underline = True Then Nodo.Font = New Font(fontname, fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                Nodo.Selected = True
            End If
            Dlg.Dispose()
        End If

        ' The split/merge node is not opened in a dialog. It is a 17x17 node centred on the click,
        ' offset 8 in each direction.
        If mnuDrawSplitMerge.Checked = True Then
            PosCreaX = e.Location.X
            PosCreaY = e.Location.Y
            e.Cancel.Cancel = True
            ' The point is clamped so the node's top-left corner never goes negative. Example: a
            ' click at (3, 20) becomes (8, 20), giving a node at (0, 12).
            If PosCreaX - 8 < 0 Then PosCreaX = 8
            If PosCreaY - 8 < 0 Then PosCreaY = 8
            Dim Nodo As Node = AddFlow1.Nodes.Add(PosCreaX - 8, PosCreaY - 8, 17, 17)
            Nodo.Selected = True
            ' Turning off both size flags keeps the node at 17x17. It also keeps it out of the
            ' entity and state label scans, which require XSizeable = True.
            Nodo.XSizeable = False
            Nodo.YSizeable = False
        End If

        ' The op-CF connector uses the same centring and clamping as split/merge, and adds the
        ' shared DrawColor outline and a light gray fill.
        If mnuDrawopCF.Checked = True Then
            PosCreaX = e.Location.X
            PosCreaY = e.Location.Y
            e.Cancel.Cancel = True
            If PosCreaX - 8 < 0 Then PosCreaX = 8
            If PosCreaY - 8 < 0 Then PosCreaY = 8
            Dim Nodo As Node = AddFlow1.Nodes.Add(PosCreaX - 8, PosCreaY - 8, 17, 17)
            Nodo.DrawColor = DrawColor
            Nodo.FillColor = Color.LightGray
            Nodo.Selected = True
            Nodo.XSizeable = False
            Nodo.YSizeable = False
        End If

        ' The op-CT connector is built the same way as op-CF. The two differ only in which menu
        ' item is checked.
        If mnuDrawopCT.Checked = True Then
            PosCreaX = e.Location.X
            PosCreaY = e.Location.Y
            e.Cancel.Cancel = True
            If PosCreaX - 8 < 0 Then PosCreaX = 8
            If PosCreaY - 8 < 0 Then PosCreaY = 8
            Dim Nodo As Node = AddFlow1.Nodes.Add(PosCreaX - 8, PosCreaY - 8, 17, 17)
            Nodo.DrawColor = DrawColor
            Nodo.FillColor = Color.LightGray
            Nodo.Selected = True
            Nodo.XSizeable = False
            Nodo.YSizeable = False
        End If

    End Sub
End Class
