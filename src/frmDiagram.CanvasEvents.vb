Option Strict Off
Option Explicit On

Imports Lassalle.Flow

Partial Public Class frmDiagram
    Inherits System.Windows.Forms.Form

#Region " AddFlow1 events "

    ''' <summary>
    ''' Runs after the user drags items; when grid snapping is on, each selected node is moved again
    ''' so it lines up with the grid. Which rule applies is chosen from the node's shape, the
    ''' current DiaType and a few node properties, the same tests the MouseDown and DoubleClick
    ''' handlers use to tell element kinds apart.
    ''' </summary>
    Private Sub AddFlow1_AfterMove(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddFlow1.AfterMove
        If AddFlow1.Grid.Snap Then
            Dim itm As Item
            Dim nd As Node
            Dim x, y, wdt, hgt As Integer

            For Each itm In AddFlow1.SelectedItems
                If TypeOf itm Is Node Then
                    nd = itm
                    ' Location is a PointF, and assigning it to an Integer rounds to the nearest
                    ' whole pixel. Every test below works from these original values, not from a
                    ' location a previous test has already written. So when more than one test
                    ' matches a node, the last matching one decides where the node ends up.
                    x = nd.Location.X
                    y = nd.Location.Y
                    wdt = AddFlow1.Grid.Size.Width
                    hgt = AddFlow1.Grid.Size.Height
                    ' External entity in a context or flow diagram: Int(x / wdt) * wdt rounds down
                    ' to the grid line at or left of the node. With a 16-pixel grid, x = 37 gives
                    ' Int(2.31) = 2, so the node moves to x = 32. The y coordinate is snapped the
                    ' same way.
                    If (nd.Shape.Style = ShapeStyle.HalfEllipse And (DiaType = "cd" Or DiaType = "fd") And nd.XSizeable And nd.ImageIndex > -5) Then
                        nd.Location = New PointF(Int(x / wdt) * wdt, Int(y / hgt) * hgt)
                    End If
                    ' Processes snap their top-left corner down to the grid, the same way as
                    ' external entities.
                    If (nd.Shape.Style = ShapeStyle.Rectangle) Then
                        nd.Location = New PointF(Int(x / wdt) * wdt, Int(y / hgt) * hgt)
                    End If
                    ' States in an "sc" diagram snap the same way; the XSizeable and ImageIndex >
                    ' -5 tests keep out the label nodes that sit on links.
                    If (nd.Shape.Style = ShapeStyle.HalfEllipse And DiaType = "sc" And nd.XSizeable And nd.ImageIndex > -5) Then
                        nd.Location = New PointF(Int(x / wdt) * wdt, Int(y / hgt) * hgt)
                    End If
                    ' An ImageIndex of -5 marks a half-ellipse node that belongs to a link as its
                    ' label; it snaps in every diagram type.
                    If (nd.Shape.Style = ShapeStyle.HalfEllipse And nd.ImageIndex = -5) Then
                        nd.Location = New PointF(Int(x / wdt) * wdt, Int(y / hgt) * hgt)
                    End If
                    If (nd.Shape.Style = ShapeStyle.TriangleTop) Then
                        ' Split/merge triangles are placed 8 pixels before the next grid line
                        ' instead. With a 16-pixel grid, x = 37 gives (2 + 1) * 16 - 8 = 40. A
                        ' node about 17 pixels wide then has its middle near the grid line at 48.
                        nd.Location = New PointF((Int(x / wdt) + 1) * wdt - 8, (Int(y / hgt) + 1) * hgt - 8)
                    End If
                    ' The 17 x 17 off-page connectors use the same offset as the triangles. This
                    ' test comes last, so it overrides any earlier snap of a connector that also
                    ' matched a half-ellipse test.
                    If nd.Size.Height = 17 And nd.Size.Width = 17 Then
                        nd.Location = New PointF((Int(x / wdt) + 1) * wdt - 8, (Int(y / hgt) + 1) * hgt - 8)
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Vetoes moving a link's origin onto a node when the new connection breaks the connector or
    ''' context-diagram rules. Setting e.Cancel.Cancel keeps the link where it was, and Exit Sub
    ''' stops any further checks once one rule has fired.
    ''' </summary>
    Private Sub AddFlow1_BeforeChangeOrg(ByVal sender As Object, ByVal e As Lassalle.Flow.BeforeChangeOrgEventArgs) Handles AddFlow1.BeforeChangeOrg
        If e.Org.Size.Height = 17 And e.Org.Size.Width = 17 And e.Org.Shape.Style = ShapeStyle.HalfEllipse Then
            ' A 17 x 17 half-ellipse connector that already has exactly one link attached, in or
            ' out, refuses another one. For example, 0 + 1 = 1 cancels the change.
            If e.Org.InLinks.Count + e.Org.OutLinks.Count = 1 Then
                e.Cancel.Cancel = True
                Exit Sub
            End If
        End If
        ' A link may not run from one connector straight to another connector.
        If e.Org.Size.Height = 17 And e.Org.Size.Width = 17 And e.Org.Shape.Style = ShapeStyle.HalfEllipse And e.Link.Dst.Size.Height = 17 And e.Link.Dst.Size.Width = 17 And e.Link.Dst.Shape.Style = ShapeStyle.HalfEllipse Then
            e.Cancel.Cancel = True
            Exit Sub
        End If
        ' In a context diagram, a link may not join two half-ellipse nodes at both ends, such as
        ' two external entities.
        If (DiaType = "cd") Then
            If e.Org.Shape.Style = ShapeStyle.HalfEllipse And e.Link.Dst.Shape.Style = ShapeStyle.HalfEllipse Then
                e.Cancel.Cancel = True
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of BeforeChangeOrg for the link's destination end. It checks the proposed destination
    ''' e.Dst against the link's current origin, using the same three rules in the same order.
    ''' </summary>
    Private Sub AddFlow1_BeforeChangeDst(ByVal sender As Object, ByVal e As Lassalle.Flow.BeforeChangeDstEventArgs) Handles AddFlow1.BeforeChangeDst
        If e.Dst.Size.Height = 17 And e.Dst.Size.Width = 17 And e.Dst.Shape.Style = ShapeStyle.HalfEllipse Then
            If e.Dst.InLinks.Count + e.Dst.OutLinks.Count = 1 Then
                e.Cancel.Cancel = True
                Exit Sub
            End If
        End If
        If e.Link.Org.Size.Height = 17 And e.Link.Org.Size.Width = 17 And e.Link.Org.Shape.Style = ShapeStyle.HalfEllipse And e.Dst.Size.Height = 17 And e.Dst.Size.Width = 17 And e.Dst.Shape.Style = ShapeStyle.HalfEllipse Then
            e.Cancel.Cancel = True
            Exit Sub
        End If
        If (DiaType = "cd") Then
            If e.Link.Org.Shape.Style = ShapeStyle.HalfEllipse And e.Dst.Shape.Style = ShapeStyle.HalfEllipse Then
                e.Cancel.Cancel = True
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Right-clicking empty canvas, with nothing selected, opens the diagram-wide context menu at
    ''' the click position.
    ''' </summary>
    Private Sub AddFlow1_Diagrams_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AddFlow1.MouseDown
        With AddFlow1
            If .SelectedItem Is Nothing Then
                If e.Button = MouseButtons.Right Then
                    cmnuMouseRightDia.Show(Me, New Point(e.X, e.Y))
                    Exit Sub
                End If
            End If
        End With
    End Sub


    ''' <summary>
    ''' This second handler for the same MouseDown event keeps the status bar and the
    ''' Style/Specification menus in step with whatever is selected. It also opens the matching
    ''' context menu on a right-click. The If blocks below are not exclusive: a later block that
    ''' matches overwrites the status text set by an earlier one.
    ''' </summary>
    Private Sub AddFlow1_Elements_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AddFlow1.MouseDown
        Dim nd As Node
        Dim li As Link

        ' The reset entries are switched on for every click, whether or not anything is selected.
        mnuFormatResetE.Enabled = True
        mnuFormatResetP.Enabled = True
        mnuFormatResetS.Enabled = True
        mnuFormatResetF.Enabled = True
        mnuFormatResetT.Enabled = True

        With AddFlow1
            ' With no selection, the status panels are cleared and every style and specification
            ' menu is switched off, because nothing is there for them to act on.
            If .SelectedItem Is Nothing Then
                stbDiagram.Panels(0).Text = ""
                stbDiagram.Panels(1).Text = ""
                mnuEntityStyle.Enabled = False
                mnuProcessStyle.Enabled = False
                mnuFlowStyle.Enabled = False
                mnuStateStyle.Enabled = False
                mnuTransitionStyle.Enabled = False
                mnuSpecEntity.Enabled = False
                mnuSpecProcess.Enabled = False
                mnuSpecFlow.Enabled = False
                mnuSpecState.Enabled = False
                mnuSpecTransition.Enabled = False

            ElseIf TypeOf (.SelectedItem) Is Node Then
                nd = AddFlow1.SelectedItem
                ' Uses the same external-entity test as AfterMove. Only the entity menus stay
                ' enabled, so the other editors cannot open on the wrong kind of element.
                If (nd.Shape.Style = ShapeStyle.HalfEllipse And (DiaType = "cd" Or DiaType = "fd") And nd.XSizeable And nd.ImageIndex > -5) Then
                    stbDiagram.Panels(0).Text = "Type of Element: External Entity"
                    mnuEntityStyle.Enabled = True
                    mnuProcessStyle.Enabled = False
                    mnuFlowStyle.Enabled = False
                    mnuStateStyle.Enabled = False
                    mnuTransitionStyle.Enabled = False
                    mnuSpecEntity.Enabled = True
                    mnuSpecProcess.Enabled = False
                    mnuSpecFlow.Enabled = False
                    mnuSpecState.Enabled = False
                    mnuSpecTransition.Enabled = False

                    If e.Button = MouseButtons.Right Then
                        cmnuMouseRightE.Show(Me, New Point(e.X, e.Y))
                    End If
                End If
                ' Every rectangle counts as a process, whatever the diagram type.
                If nd.Shape.Style = ShapeStyle.Rectangle Then
                    stbDiagram.Panels(0).Text = "Type of Element: Process"
                    mnuEntityStyle.Enabled = False
                    mnuProcessStyle.Enabled = True
                    mnuFlowStyle.Enabled = False
                    mnuStateStyle.Enabled = False
                    mnuTransitionStyle.Enabled = False
                    mnuSpecEntity.Enabled = False
                    mnuSpecProcess.Enabled = True
                    mnuSpecFlow.Enabled = False
                    mnuSpecState.Enabled = False
                    mnuSpecTransition.Enabled = False

                    If e.Button = MouseButtons.Right Then
                        cmnuMouseRightP.Show(Me, New Point(e.X, e.Y))
                    End If

                End If
                If (nd.Shape.Style = ShapeStyle.HalfEllipse And DiaType = "sc" And nd.XSizeable And nd.ImageIndex > -5) Then
                    stbDiagram.Panels(0).Text = "Type of Element: State"
                    mnuEntityStyle.Enabled = False
                    mnuProcessStyle.Enabled = False
                    mnuFlowStyle.Enabled = False
                    mnuStateStyle.Enabled = True
                    mnuTransitionStyle.Enabled = False
                    mnuSpecEntity.Enabled = False
                    mnuSpecProcess.Enabled = False
                    mnuSpecFlow.Enabled = False
                    mnuSpecState.Enabled = True
                    mnuSpecTransition.Enabled = False

                    If e.Button = MouseButtons.Right Then
                        cmnuMouseRightS.Show(Me, New Point(e.X, e.Y))
                    End If

                End If
                ' Split/merge nodes have no name or specification, and this block leaves the menu
                ' states as they were. Their context menu only toggles visibility, so the check
                ' mark is set to match the current Hidden flag before the menu is shown.
                If (nd.Shape.Style = ShapeStyle.TriangleTop) Then
                    stbDiagram.Panels(0).Text = "Type of Element: Split/Merge"
                    stbDiagram.Panels(1).Text = "Name: (none)"

                    If e.Button = MouseButtons.Right Then
                        If nd.Hidden = True Then
                            mnuVisible.Checked = False
                        Else
                            mnuVisible.Checked = True
                        End If
                        cmnuMouseRightVisible.Show(Me, New Point(e.X, e.Y))
                    End If

                End If

                ' Off-page connectors are recognised by size alone, 17 x 17, and get the same
                ' visibility-only menu as split/merge nodes.
                If nd.Size.Height = 17 And nd.Size.Width = 17 Then
                    stbDiagram.Panels(0).Text = "Type of Element: off-page Connector (FD)"
                    stbDiagram.Panels(1).Text = "Name: (none)"

                    If e.Button = MouseButtons.Right Then
                        If nd.Hidden = True Then
                            mnuVisible.Checked = False
                        Else
                            mnuVisible.Checked = True
                        End If
                        cmnuMouseRightVisible.Show(Me, New Point(e.X, e.Y))
                    End If

                End If

                ' A flow label node: the name shown comes from the first child of its parent link.
                ' The parent link is also marked selected, so flow formatting and specification
                ' act on the link together with its label.
                If (nd.Shape.Style = ShapeStyle.HalfEllipse And nd.ImageIndex = -5 And (DiaType = "fd" Or DiaType = "cd")) Then
                    stbDiagram.Panels(0).Text = "Type of Element: Flow"
                    stbDiagram.Panels(1).Text = "Name: " & nd.Parent.Children(0).Text

                    If e.Button = MouseButtons.Right Then
                        cmnuMouseRightF.Show(Me, New Point(e.X, e.Y))
                    End If

                    mnuEntityStyle.Enabled = False
                    mnuProcessStyle.Enabled = False
                    mnuFlowStyle.Enabled = True
                    mnuStateStyle.Enabled = False
                    mnuTransitionStyle.Enabled = False
                    mnuSpecEntity.Enabled = False
                    mnuSpecProcess.Enabled = False
                    mnuSpecFlow.Enabled = True
                    mnuSpecState.Enabled = False
                    mnuSpecTransition.Enabled = False
                    nd.Parent.Selected = True
                End If

                ' In a statechart, the same kind of label node stands for a transition instead of
                ' a flow.
                If (nd.Shape.Style = ShapeStyle.HalfEllipse And nd.ImageIndex = -5 And DiaType = "sc") Then
                    stbDiagram.Panels(0).Text = "Type of Element: Transition"

                    If e.Button = MouseButtons.Right Then
                        cmnuMouseRightT.Show(Me, New Point(e.X, e.Y))
                    End If

                    mnuEntityStyle.Enabled = False
                    mnuProcessStyle.Enabled = False
                    mnuFlowStyle.Enabled = False
                    mnuStateStyle.Enabled = False
                    mnuTransitionStyle.Enabled = True

                    mnuSpecEntity.Enabled = False
                    mnuSpecProcess.Enabled = False
                    mnuSpecFlow.Enabled = False
                    mnuSpecState.Enabled = False
                    mnuSpecTransition.Enabled = True

                    nd.Parent.Selected = True
                End If

            ElseIf TypeOf (.SelectedItem) Is Link Then
                ' A link that is clicked directly is described from its own children. This assumes
                ' every flow link carries at least one child node, and two in a statechart, or the
                ' Children index fails.
                li = AddFlow1.SelectedItem
                If (DiaType = "fd" Or DiaType = "cd") Then
                    stbDiagram.Panels(0).Text = "Type of Element: Flow"
                    stbDiagram.Panels(1).Text = "Name: " & li.Children(0).Text

                    If e.Button = MouseButtons.Right Then
                        cmnuMouseRightF.Show(Me, New Point(e.X, e.Y))
                    End If

                    mnuEntityStyle.Enabled = False
                    mnuProcessStyle.Enabled = False
                    mnuFlowStyle.Enabled = True
                    mnuStateStyle.Enabled = False
                    mnuTransitionStyle.Enabled = False
                    mnuSpecEntity.Enabled = False
                    mnuSpecProcess.Enabled = False
                    mnuSpecFlow.Enabled = True
                    mnuSpecState.Enabled = False
                    mnuSpecTransition.Enabled = False

                    ' The label child is selected along with the link, so both move and format
                    ' together.
                    li.Children(0).Selected = True
                End If

                If (DiaType = "sc") Then
                    stbDiagram.Panels(0).Text = "Type of Element: Transition"
                    If e.Button = MouseButtons.Right Then
                        cmnuMouseRightT.Show(Me, New Point(e.X, e.Y))
                    End If

                    mnuEntityStyle.Enabled = False
                    mnuProcessStyle.Enabled = False
                    mnuFlowStyle.Enabled = False
                    mnuStateStyle.Enabled = False
                    mnuTransitionStyle.Enabled = True

                    mnuSpecEntity.Enabled = False
                    mnuSpecProcess.Enabled = False
                    mnuSpecFlow.Enabled = False
                    mnuSpecState.Enabled = False
                    mnuSpecTransition.Enabled = True

                    ' Transitions have two child nodes, and both are selected with the link.
                    li.Children(0).Selected = True
                    li.Children(1).Selected = True
                End If

            End If
        End With
    End Sub

    ''' <summary>
    ''' Double-clicking opens the specification editor for the selected element. It uses the same
    ''' kind tests as MouseDown and calls the matching menu handler directly, with Nothing for both
    ''' arguments.
    ''' </summary>
    Private Sub AddFlow1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddFlow1.DoubleClick
        Dim nd As Node
        Dim li As Link

        With AddFlow1
            If TypeOf (.SelectedItem) Is Node Then
                nd = AddFlow1.SelectedItem
                If (nd.Shape.Style = ShapeStyle.HalfEllipse And (DiaType = "cd" Or DiaType = "fd") And nd.XSizeable And nd.ImageIndex > -5) Then
                    mnuSpecificationE_Click(Nothing, Nothing)
                End If

                If nd.Shape.Style = ShapeStyle.Rectangle Then
                    mnuSpecificationP_Click(Nothing, Nothing)
                End If

                If (nd.Shape.Style = ShapeStyle.HalfEllipse And DiaType = "sc" And nd.XSizeable And nd.ImageIndex > -5) Then
                    mnuSpecificationS_Click(Nothing, Nothing)
                End If

                If (nd.Shape.Style = ShapeStyle.HalfEllipse And nd.ImageIndex = -5 And (DiaType = "fd" Or DiaType = "cd")) Then
                    ' Moves the selection from the label to its owning link first, so whatever
                    ' reads AddFlow1.SelectedItem next sees the link and not the label.
                    AddFlow1.SelectedItem = nd.Parent
                    mnuSpecificationF_Click(Nothing, Nothing)
                End If

                If (nd.Shape.Style = ShapeStyle.HalfEllipse And nd.ImageIndex = -5 And DiaType = "sc") Then
                    AddFlow1.SelectedItem = nd.Parent
                    mnuSpecificationT_Click(Nothing, Nothing)
                End If
            ElseIf TypeOf (.SelectedItem) Is Link Then
                li = AddFlow1.SelectedItem
                If (DiaType = "fd" Or DiaType = "cd") Then
                    mnuSpecificationF_Click(Nothing, Nothing)
                End If

                If (DiaType = "sc") Then
                    mnuSpecificationT_Click(Nothing, Nothing)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Edits the look of the selected external entity in a dlgStyleNode dialog. The selected item
    ''' must be a Node; with Option Strict Off, assigning a Link here fails at run time.
    ''' </summary>
    Private Sub mnuFormatE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormatE.Click
        Dim od As dlgStyleNode
        Dim nd As Node

        nd = AddFlow1.SelectedItem

        od = New dlgStyleNode
        od.Text = "External Entity Style"
        ' Works on a copy of the canvas defaults, so changes in the dialog never alter
        ' AddFlow1.DefNodeProp itself. The node's current values are then written over the copy,
        ' so the dialog opens showing the node as it is now.
        od.DefNodeProp = AddFlow1.DefNodeProp.Clone
        od.DefNodeProp.DashStyle = nd.DashStyle
        od.DefNodeProp.DrawWidth = nd.DrawWidth
        od.DefNodeProp.Shadow.Style = nd.Shadow.Style
        od.DefNodeProp.FillColor = nd.FillColor
        od.DefNodeProp.DrawColor = nd.DrawColor
        od.DefNodeProp.TextColor = nd.TextColor
        od.DefNodeProp.Shadow.Color = nd.Shadow.Color
        od.DefNodeProp.Font = nd.Font
        ' The text-colour button is disabled, yet TextColor is still copied in and back out below,
        ' so it round-trips unchanged.
        od.btnTextColor.Enabled = False

        ' Values go back to the node only on OK; Cancel leaves the node untouched.
        If od.ShowDialog = DialogResult.OK Then
            nd.DashStyle = od.DefNodeProp.DashStyle
            nd.DrawWidth = od.DefNodeProp.DrawWidth
            nd.Shadow.Style = od.DefNodeProp.Shadow.Style
            nd.FillColor = od.DefNodeProp.FillColor
            nd.DrawColor = od.DefNodeProp.DrawColor
            nd.TextColor = od.DefNodeProp.TextColor
            nd.Shadow.Color = od.DefNodeProp.Shadow.Color
            nd.Font = od.DefNodeProp.Font
        End If
        ' ShowDialog does not dispose a modal form, so the dialog is released here once its values
        ' have been read.
        od.Dispose()
    End Sub

    ''' <summary>
    ''' Same copy, edit and write-back steps as the external-entity handler, applied to a process
    ''' node.
    ''' </summary>
    Private Sub mnuFormatP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormatP.Click
        Dim od As dlgStyleNode
        Dim nd As Node

        nd = AddFlow1.SelectedItem

        od = New dlgStyleNode
        od.Text = "Process Style"
        od.DefNodeProp = AddFlow1.DefNodeProp.Clone
        od.DefNodeProp.DashStyle = nd.DashStyle
        od.DefNodeProp.DrawWidth = nd.DrawWidth
        od.DefNodeProp.Shadow.Style = nd.Shadow.Style
        od.DefNodeProp.FillColor = nd.FillColor
        od.DefNodeProp.DrawColor = nd.DrawColor
        od.DefNodeProp.TextColor = nd.TextColor
        od.DefNodeProp.Shadow.Color = nd.Shadow.Color
        od.DefNodeProp.Font = nd.Font
        od.btnTextColor.Enabled = False

        If od.ShowDialog = DialogResult.OK Then
            nd.DashStyle = od.DefNodeProp.DashStyle
            nd.DrawWidth = od.DefNodeProp.DrawWidth
            nd.Shadow.Style = od.DefNodeProp.Shadow.Style
            nd.FillColor = od.DefNodeProp.FillColor
            nd.DrawColor = od.DefNodeProp.DrawColor
            nd.TextColor = od.DefNodeProp.TextColor
            nd.Shadow.Color = od.DefNodeProp.Shadow.Color
            nd.Font = od.DefNodeProp.Font
        End If
        od.Dispose()
    End Sub

    ''' <summary>
    ''' Same pattern again, applied to a state node.
    ''' </summary>
    Private Sub mnuFormatS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormatS.Click
        Dim od As dlgStyleNode
        Dim nd As Node

        nd = AddFlow1.SelectedItem

        od = New dlgStyleNode
        od.Text = "State Style"
        od.DefNodeProp = AddFlow1.DefNodeProp.Clone
        od.DefNodeProp.DashStyle = nd.DashStyle
        od.DefNodeProp.DrawWidth = nd.DrawWidth
        od.DefNodeProp.Shadow.Style = nd.Shadow.Style
        od.DefNodeProp.FillColor = nd.FillColor
        od.DefNodeProp.DrawColor = nd.DrawColor
        od.DefNodeProp.TextColor = nd.TextColor
        od.DefNodeProp.Shadow.Color = nd.Shadow.Color
        od.DefNodeProp.Font = nd.Font
        od.btnTextColor.Enabled = False

        If od.ShowDialog = DialogResult.OK Then
            nd.DashStyle = od.DefNodeProp.DashStyle
            nd.DrawWidth = od.DefNodeProp.DrawWidth
            nd.Shadow.Style = od.DefNodeProp.Shadow.Style
            nd.FillColor = od.DefNodeProp.FillColor
            nd.DrawColor = od.DefNodeProp.DrawColor
            nd.TextColor = od.DefNodeProp.TextColor
            nd.Shadow.Color = od.DefNodeProp.Shadow.Color
            nd.Font = od.DefNodeProp.Font
        End If
        od.Dispose()
    End Sub

    ''' <summary>
    ''' Edits the style of a flow, which is split across two objects: line properties on the link,
    ''' and text colour and font on its label node.
    ''' </summary>
    Private Sub mnuFormatF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormatF.Click
        Dim li As Link
        Dim nd As Node
        Dim od As dlgStyleLink
        Dim itm As Item

        itm = AddFlow1.SelectedItem
        ' Only the first selected item that fits is used. A label node with a parent leads to its
        ' link, and the selection moves to that link. A link leads to its first child as the
        ' label.
        For Each itm In AddFlow1.SelectedItems
            If TypeOf itm Is Node AndAlso DirectCast(itm, Node).Parent IsNot Nothing Then
                nd = itm
                li = nd.Parent
                AddFlow1.SelectedItem = li
                Exit For
            ElseIf TypeOf itm Is Link Then
                li = itm
                nd = li.Children(0)
                Exit For
            End If
        Next
        ' If the selection held neither a label node nor a link, there is nothing to format.
        If li Is Nothing Then Exit Sub

        od = New dlgStyleLink
        od.Text = "Flow Style"
        od.DefLinkProp = AddFlow1.DefLinkProp.Clone
        od.DefLinkProp.Jump = li.Jump
        od.DefLinkProp.Line.RoundedCorner = li.Line.RoundedCorner
        od.DefLinkProp.DashStyle = li.DashStyle
        od.DefLinkProp.DrawWidth = li.DrawWidth
        od.DefLinkProp.DrawColor = li.DrawColor
        ' Text colour and font are taken from the label node, not from the link, because the label
        ' node draws the flow's name.
        od.DefLinkProp.TextColor = nd.TextColor
        od.DefLinkProp.Font = nd.Font

        ' On OK, line settings go back to the link and text settings go back to the label node;
        ' Cancel changes neither.
        If od.ShowDialog = DialogResult.OK Then
            li.Jump = od.DefLinkProp.Jump
            li.Line.RoundedCorner = od.DefLinkProp.Line.RoundedCorner
            li.DashStyle = od.DefLinkProp.DashStyle
            li.DrawWidth = od.DefLinkProp.DrawWidth
            li.DrawColor = od.DefLinkProp.DrawColor
            nd.TextColor = od.DefLinkProp.TextColor
            nd.Font = od.DefLinkProp.Font
        End If
        od.Dispose()
    End Sub

#End Region

End Class
