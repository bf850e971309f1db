' Handles three events of the AddFlow1 diagram control on this form: adding a link, changing the
' selection and resizing. When the user drags a link in flow or transition drawing mode, the
' control's own link is cancelled. After the connector rules pass and the user confirms a dialog,
' the link is built by hand with one or two text label nodes attached to it as children. Those
' labels carry ImageIndex -5 as a marker: AfterSelect uses it to select the owning link together
' with the label, and AfterResize uses it to keep labels out of the grid-snapping rules. Style
' defaults are written into form fields such as jump1, roundedcorner and fontname and then read
' back to style the new link, so those fields hold the defaults after each link is created.
Imports Lassalle.Flow, Lassalle.PrnFlow, System.IO, System.Drawing.Printing, System.Text, System.Windows.Forms.PrintDialog, System.Environment

Partial Public Class frmDiagram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs before the control adds a link the user has dragged. Each drawing-mode block sets
    ''' Cancel first, so the control never adds the dragged link itself. Any later Exit Sub
    ''' therefore just refuses the link, and the only way a link appears is CreateLink after the
    ''' dialog returns OK.
    ''' </summary>
    Private Sub AddFlow1_BeforeAddLink(ByVal sender As Object, ByVal e As Lassalle.Flow.BeforeAddLinkEventArgs) Handles AddFlow1.BeforeAddLink
        If mnuDrawFlowDefault.Checked Then
            ' Cancelling before the checks is what turns every following Exit Sub into a refusal;
            ' if this moved below them, refused drags would still produce the control's default
            ' link.
            e.Cancel.Cancel = True
            ' If a 17x17 connector origin already has exactly one link, the drag ends with no link and
            ' no dialog. Zero links, or two or more, fall through to the next check.
            If (e.Org.Size.Height = 17 And e.Org.Size.Width = 17 And e.Org.Shape.Style = ShapeStyle.HalfEllipse) Then
                'sin confirmacion si el nodo ya tiene una conexión con algun otro nodo
                If e.Org.InLinks.Count + e.Org.OutLinks.Count = 1 Then Exit Sub
            End If

            ' Same rule for the destination end: a 17x17 HalfEllipse that already holds exactly
            ' one link ends the drag silently, with no dialog.
            If (e.Dst.Size.Height = 17 And e.Dst.Size.Width = 17 And e.Dst.Shape.Style = ShapeStyle.HalfEllipse) Then
                'sin confirmacion si el nodo ya tiene una conexión con algun otro nodo
                If e.Dst.InLinks.Count + e.Dst.OutLinks.Count = 1 Then Exit Sub
            End If

            ' Refuses a link whose two ends are both 17x17 connectors.
            If (e.Org.Size.Height = 17 And e.Org.Size.Width = 17 And e.Org.Shape.Style = ShapeStyle.HalfEllipse) And
               (e.Dst.Size.Height = 17 And e.Dst.Size.Width = 17 And e.Dst.Shape.Style = ShapeStyle.HalfEllipse) Then ' Solo se permite la linea si los dos extremos estan conectados a una caja
                Exit Sub
            End If

            ' In "cd" any two HalfEllipse nodes are refused, not only the 17x17 ones tested above.
            If DiaType = "cd" And e.Org.Shape.Style = ShapeStyle.HalfEllipse And e.Dst.Shape.Style = ShapeStyle.HalfEllipse Then ' En el area de clases no permite unir clases directamente
                Exit Sub
            End If

            ' The dialog supplies the label text through txtField1; before it is shown, lbl012 is
            ' preset to a green "(open)" and txtValue is disabled.
            Dim dlgSpecificationFlow1 As dlgSpecificationFlow = New dlgSpecificationFlow
            dlgSpecificationFlow1.lbl012.Text = "(open)"
            dlgSpecificationFlow1.lbl012.ForeColor = Color.Green

            dlgSpecificationFlow1.txtValue.Enabled = False

            ' ShowDialog blocks until the dialog closes; only an OK result builds anything, and
            ' any other result leaves the drag with no effect apart from disposing the dialog.
            dlgSpecificationFlow1.ShowDialog(Me)
            If dlgSpecificationFlow1.DialogResult = Windows.Forms.DialogResult.OK Then
                ' CreateLink builds the link between the dragged ends explicitly, because the
                ' control's own add was cancelled above.
                Dim vLink As Lassalle.Flow.Link = AddFlow1.CreateLink(e.Org, e.Dst)
                vLink.TextColor = Color.Empty
                ' The label's top-left corner sits at the midpoint of the link's first two points,
                ' moved left by half the 96-pixel label width and up by its 16-pixel height.
                ' Example: points (100,200) and (300,200) give X = 200 - 48 = 152 and Y = 200 - 16
                ' = 184, so the label spans x 152..248 with its bottom edge on y 200.
                Me.PosCreaX = CInt((vLink.Points(0).X + vLink.Points(1).X) / 2 - 48)
                Me.PosCreaY = CInt((vLink.Points(0).Y + vLink.Points(1).Y) / 2 - 16)
                ' Clamping keeps a label for a link near the left or top edge at non-negative
                ' coordinates; a midpoint x of 30 gives -18, which is stored as 0.
                If Me.PosCreaX < 0 Then Me.PosCreaX = 0
                If Me.PosCreaY < 0 Then Me.PosCreaY = 0
                ' The label is a 96x16 transparent HalfEllipse with no fill; InLinkable and
                ' OutLinkable are False, so no link can start or end on it.
                Dim thisNode As Node = AddFlow1.Nodes.Add(Me.PosCreaX, Me.PosCreaY, 96, 16)
                thisNode.Shape.Style = Lassalle.Flow.ShapeStyle.HalfEllipse
                thisNode.DrawColor = Color.Transparent
                thisNode.Text = dlgSpecificationFlow1.txtField1.Text
                thisNode.Alignment = Alignment.Middle
                thisNode.InLinkable = False
                thisNode.OutLinkable = False
                thisNode.FillColor = Color.Empty
                ' ImageIndex -5 marks the node as a link label. AfterSelect looks for exactly this
                ' value and AfterResize excludes it from its snapping rules, so all three places
                ' must agree on it.
                thisNode.ImageIndex = -5
                ' With the link as parent, the styling below reaches this label as
                ' vLink.Children.Item(0), and AfterSelect casts Parent back to a Link.
                thisNode.Parent = vLink
                thisNode.AttachmentStyle = Lassalle.Flow.AttachmentStyle.Center

                ' Defaults are written to form fields and then read back below. They give jump 2,
                ' rounded corners on, a solid line of width 1, opaque black line and text
                ' (&HFF000000 is ARGB alpha 255 with RGB all zero), and Arial 9 with no bold,
                ' italic, strikeout or underline.
                Me.jump1 = 2
                Me.roundedcorner = 1
                Me.dashstyle = Drawing2D.DashStyle.Solid
                Me.drawwidth = 1
                Me.drawcolor = &HFF000000
                Me.textcolor = &HFF000000
                Me.fontname = "Arial"
                Me.fontsize = 9
                Me.bold = False
                Me.italic = False
                Me.strikeout = False
                Me.underline = False

                vLink.Jump = Me.jump1
                ' Val reads roundedcorner as a number: any nonzero value turns rounded corners on,
                ' so the 1 set above enables them.
                If Val(Me.roundedcorner) <> 0 Then vLink.Line.RoundedCorner = True Else vLink.Line.RoundedCorner = False
                vLink.DashStyle = Me.dashstyle
                vLink.DrawWidth = Me.drawwidth
                vLink.DrawColor = Color.FromArgb(Me.drawcolor)
                vLink.Children.Item(0).TextColor = Color.FromArgb(Me.textcolor)

                ' The sixteen If blocks that follow give each combination of the four flags its
                ' own FontStyle, so exactly one of them matches. With all four flags just set to
                ' False, the Regular block is the one that runs.
                If Me.bold = False And
                Me.italic = False And
                Me.strikeout = False And
                Me.underline = False Then vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Regular)
                If Me.bold = True And
                Me.italic = False And
                Me.strikeout = False And
                Me.underline = False Then vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold)
                If Me.bold = False And
                Me.italic = True And
                Me.strikeout = False And
                Me.underline = False Then vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Italic)
                If Me.bold = False And
                Me.italic = False And
                Me.strikeout = True And
                Me.underline = False Then vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Strikeout)
                If Me.bold = False And
                Me.italic = False And
                Me.strikeout = False And
                Me.underline = True Then vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Underline)

                If Me.bold = True And
                Me.italic = True And
                Me.strikeout = False And
                Me.underline = False Then vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Italic)
                If Me.bold = True And
                Me.italic = False And
                Me.strikeout = True And
                Me.underline = False Then vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Strikeout)
                If Me.bold = True And
                Me.italic = False And
                Me.strikeout = False And
                Me.underline = True Then vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Underline)
                If Me.bold = False And
                Me.italic = True And
                Me.strikeout = True And
                Me.underline = False Then vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Italic Or FontStyle.Strikeout)
                If Me.bold = False And
                Me.italic = True And
                Me.strikeout = False And
                Me.underline = True Then vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Italic Or FontStyle.Underline)
                If Me.bold = False And
                Me.italic = False And
                Me.strikeout = True And
                Me.underline = True Then vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Underline Or FontStyle.Strikeout)

                If Me.bold = True And
                Me.italic = True And
                Me.strikeout = True And
                Me.underline = False Then vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)
                If Me.bold = True And
                Me.italic = True And
                Me.strikeout = False And
                Me.underline = True Then vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                If Me.bold = True And
                Me.italic = False And
                Me.strikeout = True And
                Me.underline = True Then vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)
                If Me.bold = False And
                Me.italic = True And
                Me.strikeout = True And
                Me.underline = True Then vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)

                If Me.bold = True And
                Me.italic = True And
                Me.strikeout = True And
                Me.underline = True Then vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)

                ' Selection moves from the origin node to the new link and its label, and the
                ' label is given ZOrder 0.
                vLink.Org.Selected = False
                vLink.Selected = True
                vLink.Children.Item(0).Selected = True
                vLink.Children.Item(0).ZOrder = 0
            End If
            ' Runs whether or not OK was pressed, because a form shown with ShowDialog is not
            ' disposed automatically when it closes.
            dlgSpecificationFlow1.Dispose()
        End If
        ' Transition mode follows the same steps as the flow block, but its dialog produces two
        ' labels instead of one. Their texts are txtField2 prefixed "c: " and txtField3 prefixed
        ' "a: ".
        If mnuDrawTransition.Checked Then
            e.Cancel.Cancel = True

            ' These are the same connector checks as in flow mode; this block has no DiaType "cd"
            ' check, so two HalfEllipse nodes of other sizes may be linked here.
            If (e.Org.Size.Height = 17 And e.Org.Size.Width = 17 And e.Org.Shape.Style = ShapeStyle.HalfEllipse) Then
                'sin confirmacion si el nodo ya tiene una conexión con algun otro nodo
                If e.Org.InLinks.Count + e.Org.OutLinks.Count = 1 Then Exit Sub
            End If

            If (e.Dst.Size.Height = 17 And e.Dst.Size.Width = 17 And e.Dst.Shape.Style = ShapeStyle.HalfEllipse) Then
                'sin confirmacion si el nodo ya tiene una conexión con algun otro nodo
                If e.Dst.InLinks.Count + e.Dst.OutLinks.Count = 1 Then Exit Sub
            End If

            If (e.Org.Size.Height = 17 And e.Org.Size.Width = 17 And e.Org.Shape.Style = ShapeStyle.HalfEllipse) And
               (e.Dst.Size.Height = 17 And e.Dst.Size.Width = 17 And e.Dst.Shape.Style = ShapeStyle.HalfEllipse) Then ' Solo se permite la linea si los dos extremos estan conectados a una caja
                Exit Sub
            End If
            ' Unlike the flow dialog, this one is shown without any fields preset.
            Dim dlgEspecificacion As New dlgSpecificationTransition
            dlgEspecificacion.ShowDialog(Me)
            If dlgEspecificacion.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim vLink As Lassalle.Flow.Link = AddFlow1.CreateLink(e.Org, e.Dst)
                vLink.TextColor = Color.Empty
                Me.PosCreaX = CInt((vLink.Points(0).X + vLink.Points(1).X) / 2 - 48)
                ' The offset upward is 32 instead of 16 because two 16-high labels are stacked.
                ' With midpoint (200,200), label A spans y 168..184 and label B, placed 16 lower,
                ' spans 184..200, so the pair ends exactly at the midpoint.
                Me.PosCreaY = CInt((vLink.Points(0).Y + vLink.Points(1).Y) / 2 - 32)
                If Me.PosCreaX < 0 Then Me.PosCreaX = 0
                If Me.PosCreaY < 0 Then Me.PosCreaY = 0
                Dim thisNodeA As Node = AddFlow1.Nodes.Add(Me.PosCreaX, Me.PosCreaY, 96, 16)
                thisNodeA.Shape.Style = Lassalle.Flow.ShapeStyle.HalfEllipse
                thisNodeA.DrawColor = Color.Transparent
                thisNodeA.Text = "c: " + dlgEspecificacion.txtField2.Text
                thisNodeA.Alignment = Alignment.Middle
                thisNodeA.InLinkable = False
                thisNodeA.OutLinkable = False
                thisNodeA.FillColor = Color.Empty
                thisNodeA.ImageIndex = -5

                ' Label B sits directly under A at the same X, with the same 96x16 size,
                ' transparent style and -5 marker.
                Dim thisNodeB As Node = AddFlow1.Nodes.Add(Me.PosCreaX, Me.PosCreaY + 16, 96, 16)
                thisNodeB.Shape.Style = Lassalle.Flow.ShapeStyle.HalfEllipse
                thisNodeB.DrawColor = Color.Transparent
                thisNodeB.Text = "a: " + dlgEspecificacion.txtField3.Text
                thisNodeB.Hidden = False
                thisNodeB.Selectable = True
                thisNodeB.Alignment = Alignment.Middle
                thisNodeB.InLinkable = False
                thisNodeB.OutLinkable = False
                thisNodeB.FillColor = Color.Empty
                thisNodeB.ImageIndex = -5

                ' Both labels get the link as parent; the code below reaches them as
                ' Children.Item(0) and Children.Item(1) and styles both.
                thisNodeA.Parent = vLink
                thisNodeA.AttachmentStyle = Lassalle.Flow.AttachmentStyle.Center
                thisNodeB.Parent = vLink
                thisNodeB.AttachmentStyle = Lassalle.Flow.AttachmentStyle.Center

                Me.jump1 = 2
                Me.roundedcorner = 1
                Me.dashstyle = Drawing2D.DashStyle.Solid
                Me.drawwidth = 1
                Me.drawcolor = &HFF000000
                Me.textcolor = &HFF000000
                Me.fontname = "Arial"
                Me.fontsize = 9
                Me.bold = False
                Me.italic = False
                Me.strikeout = False
                Me.underline = False

                ' The same field defaults as in flow mode are applied to the link and to the text
                ' colour of both labels.
                vLink.Jump = Me.jump1
                If Val(Me.roundedcorner) <> 0 Then vLink.Line.RoundedCorner = True Else vLink.Line.RoundedCorner = False
                vLink.DashStyle = Me.dashstyle
                vLink.DrawWidth = Me.drawwidth
                vLink.DrawColor = Color.FromArgb(Me.drawcolor)
                vLink.Children.Item(0).TextColor = Color.FromArgb(Me.textcolor)
                vLink.Children.Item(1).TextColor = Color.FromArgb(Me.textcolor)

                ' As in flow mode there is one block for each of the sixteen flag combinations,
                ' here setting the font of both labels. With the defaults just assigned, only the
                ' Regular block applies.
                If Me.bold = False And
                Me.italic = False And
                Me.strikeout = False And
                Me.underline = False Then

                    vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Regular)
                    vLink.Children.Item(1).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Regular)
                End If
                If Me.bold = True And
                Me.italic = False And
                Me.strikeout = False And
                Me.underline = False Then

                    vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold)
                    vLink.Children.Item(1).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold)
                End If
                If Me.bold = False And
                Me.italic = True And
                Me.strikeout = False And
                Me.underline = False Then

                    vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Italic)
                    vLink.Children.Item(1).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Italic)
                End If
                If Me.bold = False And
                Me.italic = False And
                Me.strikeout = True And
                Me.underline = False Then

                    vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Strikeout)
                    vLink.Children.Item(1).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Strikeout)
                End If
                If Me.bold = False And
                Me.italic = False And
                Me.strikeout = False And
                Me.underline = True Then

                    vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Strikeout)
                    vLink.Children.Item(1).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Underline)
                End If

                If Me.bold = True And
                Me.italic = True And
                Me.strikeout = False And
                Me.underline = False Then
                    vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Italic)
                    vLink.Children.Item(1).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Italic)
                End If
                If Me.bold = True And
                Me.italic = False And
                Me.strikeout = True And
                Me.underline = False Then

                    vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Strikeout)
                    vLink.Children.Item(1).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Strikeout)
                End If
                If Me.bold = True And
                Me.italic = False And
                Me.strikeout = False And
                Me.underline = True Then

                    vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Underline)
                    vLink.Children.Item(1).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Underline)
                End If
                If Me.bold = False And
                Me.italic = True And
                Me.strikeout = True And
                Me.underline = False Then

                    vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Italic Or FontStyle.Strikeout)
                    vLink.Children.Item(1).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Italic Or FontStyle.Strikeout)
                End If
                If Me.bold = False And
                Me.italic = True And
                Me.strikeout = False And
                Me.underline = True Then

                    vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Italic Or FontStyle.Underline)
                    vLink.Children.Item(1).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Italic Or FontStyle.Underline)
                End If
                If Me.bold = False And
                Me.italic = False And
                Me.strikeout = True And
                Me.underline = True Then

                    vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Underline Or FontStyle.Strikeout)
                    vLink.Children.Item(1).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Underline Or FontStyle.Strikeout)
                End If

                If Me.bold = True And
                Me.italic = True And
                Me.strikeout = True And
                Me.underline = False Then

                    vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)
                    vLink.Children.Item(1).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)
                End If
                If Me.bold = True And
                Me.italic = True And
                Me.strikeout = False And
                Me.underline = True Then

                    vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                    vLink.Children.Item(1).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                End If
                If Me.bold = True And
                Me.italic = False And
                Me.strikeout = True And
                Me.underline = True Then

                    vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)
                    vLink.Children.Item(1).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)
                End If
                If Me.bold = False And
                Me.italic = True And
                Me.strikeout = True And
                Me.underline = True Then

                    vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                    vLink.Children.Item(1).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                End If

                If Me.bold = True And
                Me.italic = True And
                Me.strikeout = True And
                Me.underline = True Then

                    vLink.Children.Item(0).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                    vLink.Children.Item(1).Font = New Font(Me.fontname, Me.fontsize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
                End If

                ' The link and both labels end up selected in place of the origin node, and both
                ' labels get ZOrder 0, item 1 before item 0.
                vLink.Org.Selected = False
                vLink.Selected = True
                vLink.Children.Item(0).Selected = True
                vLink.Children.Item(1).Selected = True
                vLink.Children.Item(1).ZOrder = 0
                vLink.Children.Item(0).ZOrder = 0
            End If
            ' Disposed on every path through this block, OK or not, for the same reason as the
            ' flow dialog.
            dlgEspecificacion.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' When a marked label (ImageIndex -5) is selected, its parent link is selected as well. If the
    ''' label is the link's first child, the second child is deselected only when DiaType is "sc".
    ''' If it is any other child, the first child is deselected in every diagram type. Anything else
    ''' that gets selected is left alone.
    ''' </summary>
    Public Sub AddFlow1_AfterSelect(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddFlow1.AfterSelect
        Dim myitem As Lassalle.Flow.Item = AddFlow1.SelectedItem
        If TypeOf (myitem) Is Node Then
            Dim myNode As Lassalle.Flow.Node = CType(myitem, Node)
            If myNode.ImageIndex = -5 Then
                ' The cast relies on every -5 node having a Link as its parent, as the labels
                ' built in BeforeAddLink do.
                Dim ThisLink = CType(myNode.Parent, Link)
                ThisLink.Selected = True
                ' Is compares object identity, so this tests whether the selected label is that
                ' exact first child.
                If ThisLink.Children.Item(0) Is AddFlow1.SelectedItem Then
                    If DiaType = "sc" Then ThisLink.Children.Item(1).Selected = False
                Else
                    ThisLink.Children.Item(0).Selected = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a resize, the selected node's rectangle is corrected. Its shape and DiaType decide a
    ''' minimum size, and then width and height are rounded down to a grid multiple plus one. The
    ''' blocks run in order and each one reads myNode.Rect again, so a later block sees what an
    ''' earlier one wrote.
    ''' </summary>
    Private Sub AddFlow1_AfterResize(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddFlow1.AfterResize
        Dim myitem As Lassalle.Flow.Item = AddFlow1.SelectedItem
        ' TypeOf applied to Nothing yields False, so even though And does not short-circuit, a
        ' null selection never reaches the cast.
        If Not myitem Is Nothing And TypeOf myitem Is Node Then
            Dim myNode As Node = CType(myitem, Lassalle.Flow.Node)
            ' Only resizable HalfEllipse nodes in "cd" or "fd" that are not labels (ImageIndex above -5)
            ' get the 32x32 minimum and the grid snap.
            If myNode.Shape.Style = Lassalle.Flow.ShapeStyle.HalfEllipse And
            (DiaType = "cd" Or DiaType = "fd") And
             myNode.XSizeable And myNode.ImageIndex > -5 Then
                ' Applies only to resizable, unmarked HalfEllipse nodes in "cd" or "fd" diagrams;
                ' working on a copy lets both sides be fixed before the single assignment back to
                ' Rect.
                Dim r As New RectangleF(myNode.Rect.Location, myNode.Rect.Size)
                If myNode.Rect.Height < 32 Or myNode.Rect.Width < 32 Then
                    If myNode.Rect.Height < 32 Then r.Height = 32
                    If myNode.Rect.Width < 32 Then r.Width = 32
                End If
                ' Rounds down to a grid multiple and adds one. With an 8-pixel grid, a height of
                ' 45 becomes Int(5.625)*8+1 = 41, and a height raised to 32 above becomes 33.
                r.Height = Int(r.Height / AddFlow1.Grid.Size.Height) * AddFlow1.Grid.Size.Height + 1
                r.Width = Int(r.Width / AddFlow1.Grid.Size.Width) * AddFlow1.Grid.Size.Width + 1
                myNode.Rect = r
            End If
            ' Calculos para el registro para el caso de cambio de tamaño
            If myNode.Shape.Style = Lassalle.Flow.ShapeStyle.Rectangle Then
                Dim r As New RectangleF(myNode.Rect.Location, myNode.Rect.Size)
                If myNode.Rect.Height < 48 Or myNode.Rect.Width < 32 Then
                    If myNode.Rect.Height < 48 Then r.Height = 48
                    If myNode.Rect.Width < 32 Then r.Width = 32
                End If
                r.Height = Int(r.Height / AddFlow1.Grid.Size.Height) * AddFlow1.Grid.Size.Height + 1
                r.Width = Int(r.Width / AddFlow1.Grid.Size.Width) * AddFlow1.Grid.Size.Width + 1
                myNode.Rect = r
            End If

            If myNode.Shape.Style = Lassalle.Flow.ShapeStyle.HalfEllipse And
                DiaType = "sc" And
                 myNode.XSizeable And myNode.ImageIndex > -5 Then
                ' Same rule for "sc" HalfEllipse nodes, with a minimum of 48 wide by 32 high.
                Dim r As New RectangleF(myNode.Rect.Location, myNode.Rect.Size)
                ' Same rounding after the floor; for example, with an 8-pixel grid a width raised
                ' to 48 ends as 49.
                If myNode.Rect.Height < 32 Or myNode.Rect.Width < 48 Then
                    If myNode.Rect.Height < 32 Then r.Height = 32
                    If myNode.Rect.Width < 48 Then r.Width = 48
                End If
                r.Height = Int(r.Height / AddFlow1.Grid.Size.Height) * AddFlow1.Grid.Size.Height + 1
                r.Width = Int(r.Width / AddFlow1.Grid.Size.Width) * AddFlow1.Grid.Size.Width + 1
                myNode.Rect = r
            End If

            ' The test is ImageIndex below 5, which includes the -5 labels that the earlier blocks
            ' skip. For such nodes this is the only floor: 32 wide by 16 high, with no grid
            ' rounding, and Rect is only replaced when one side is too small.
            If myNode.ImageIndex < 5 Then
                If myNode.Rect.Height < 16 Or myNode.Rect.Width < 32 Then
                    Dim r As New RectangleF(myNode.Rect.Location, myNode.Rect.Size)
                    If myNode.Rect.Height < 16 Then r.Height = 16
                    If myNode.Rect.Width < 32 Then r.Width = 32
                    myNode.Rect = r
                End If
            End If
        End If
    End Sub

End Class
