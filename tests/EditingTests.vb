Imports Lassalle.Flow

''' <summary>Specification, style, grid, zoom, modes and the canvas rules (JOBS 18 to 22 and 24).</summary>
Public Class EditingTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test gets its own main
    ''' window, and Dispose shuts that window afterwards.
    ''' </summary>
    Private ReadOnly main As frmPOA = MainWindow()

    Public Sub Dispose() Implements IDisposable.Dispose
        Shut(main)
    End Sub

    ''' <summary>A flow diagram with processes 1 and 2 and the flow "order data" between them.</summary>
    Private Function FlowDiagram(ByRef flow As Link) As frmDiagram
        Dim child As frmDiagram = NewDiagram(main, "fd", "Edit")
        flow = OrderFlow(child)
        ' Switches the diagram to default mode so that later clicks select and drag items instead
        ' of drawing new ones; the other tests do the same after using a drawing tool.
        child.mnuDefaultMode.PerformClick()
        Return child
    End Function

    <Fact>
    Public Sub Specification_ReopensEachElementsDialogWithItsPartsAndWritesTheAnswerBack()
        Dim context As frmDiagram = NewDiagram(main, "cd", "Context")
        ' Toolbar item 11 is the entity tool, the same index MainWindowTests pairs with
        ' mnuDrawEntity. The entity's dialog is answered next and opens when the canvas is clicked
        ' at (40,40).
        Click(context.tbrMain.Items(11))
        Answer(Of dlgSpecificationEntity)(Sub(d)
                                              d.txtField2.Text = "Customer"
                                              d.btnChNodePropOk.PerformClick()
                                          End Sub)
        ClickAt(context.AddFlow1, New Point(40, 40))
        context.mnuDefaultMode.PerformClick()
        ' The entity just drawn is still the selected item, so it is captured here before later
        ' clicks change the selection.
        Dim entity As Node = CType(context.AddFlow1.SelectedItem, Node)
        ' A click inside the entity at (60,60) selects it, so the specification menu item acts on
        ' it.
        ClickAt(context.AddFlow1, New Point(60, 60))
        Dim shown As String = Nothing
        ' The answer is queued before the menu click that opens the dialog, and shown is read only
        ' after that click returns.
        Answer(Of dlgSpecificationEntity)(Sub(d)
                                              shown = d.txtField1.Text & "/" & d.txtField2.Text
                                              ' Clearing the first field checks that an emptied
                                              ' field keeps its old value: the expected text below
                                              ' still starts with a.
                                              d.txtField1.Text = ""
                                              d.txtField2.Text = "Client"
                                              d.btnChNodePropOk.PerformClick()
                                          End Sub)
        context.mnuSpecEntity.PerformClick()
        Assert.Equal("a/Customer", shown)
        ' Fields are joined with a blank line between them, so the entity text is a, CR LF, CR LF,
        ' Client.
        Assert.Equal("a" & vbCrLf & vbCrLf & "Client", entity.Text)

        Dim flow As Link = Nothing
        Dim child As frmDiagram = FlowDiagram(flow)
        ' The flow's origin is process 1, the node at (60,100) that is clicked below.
        Dim process As Node = flow.Org
        Answer(Of dlgChangeNodeProp)(Sub(d)
                                          shown = d.txtField1.Text & "/" & d.txtField2.Text & "/" & d.txtField3.Text
                                          d.txtField3.Text = "more"
                                          d.btnChNodePropOk.PerformClick()
                                      End Sub)
        ClickAt(child.AddFlow1, New Point(60, 100))
        ' OnDoubleClick is protected on the control, so reflection raises it; double-clicking the
        ' selected process opens dlgChangeNodeProp.
        child.AddFlow1.GetType().GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(child.AddFlow1, {EventArgs.Empty})
        ' The third field starts empty. After the answer writes more, the process text holds all
        ' three fields, and the test expects InteriorIndex 2.
        Assert.Equal("1/Check/", shown)
        Assert.Equal("1" & vbCrLf & vbCrLf & "Check" & vbCrLf & vbCrLf & "more", process.Text)
        Assert.Equal(2, process.InteriorIndex)

        Answer(Of dlgSpecificationFlow)(Sub(d)
                                             shown = d.txtField1.Text
                                             d.txtField1.Text = "goods"
                                             d.btnChNodePropOk.PerformClick()
                                         End Sub)
        ' The label's top-left corner plus 4 pixels lands inside the flow's name label. The right
        ' click opens the flow context menu, which is closed before its Specification item is
        ' clicked directly.
        ClickAt(child.AddFlow1, Point.Round(flow.Children(0).Rect.Location) + New Size(4, 4), MouseButtons.Right)
        child.cmnuMouseRightF.Close()
        child.mnuSpecificationF.PerformClick()
        Assert.Equal("order data", shown)
        ' The new name replaces the text of the flow's first child, its label.
        Assert.Equal("goods", flow.Children(0).Text)

        Dim transition As Link = Nothing
        Dim chart As frmDiagram = StateChart(main, transition)
        ' (60,50) lies on state 1 of the chart, whose dialog shows 1/Waiting.
        ClickAt(chart.AddFlow1, New Point(60, 50))
        Answer(Of dlgSpecificationState)(Sub(d)
                                             shown = d.txtField1.Text & "/" & d.txtField2.Text
                                             d.btnChNodePropOk.PerformClick()
                                         End Sub)
        chart.mnuSpecState.PerformClick()
        Assert.Equal("1/Waiting", shown)
        ' A point 40 pixels right of the transition's first point hits the link itself rather than
        ' the state it leaves.
        ClickAt(chart.AddFlow1, Point.Round(transition.Points(0)) + New Size(40, 0))
        Answer(Of dlgSpecificationTransition)(Sub(d)
                                                  shown = d.txtField2.Text & "/" & d.txtField3.Text
                                                  d.txtField3.Text = "z"
                                                  d.btnChNodePropOk.PerformClick()
                                              End Sub)
        chart.mnuSpecTransition.PerformClick()
        Assert.Equal("x/y", shown)
        ' The transition carries two label children: first the condition from the second field,
        ' prefixed c:, then the action from the third field, prefixed a:.
        Assert.Equal({"c: x", "a: z"}, transition.Children.ConvertAll(Function(n) n.Text))
    End Sub

    <Fact>
    Public Sub Style_OkAppliesCancelLeavesAndResetRestoresTheDefaults()
        Dim flow As Link = Nothing
        Dim child As frmDiagram = FlowDiagram(flow)
        Dim process As Node = flow.Org
        ClickAt(child.AddFlow1, New Point(60, 100))
        Dim shadow As String = Nothing
        ' Cancel must discard the colour put on the dialog's label. The shadow combo reads None
        ' for an unstyled process.
        Answer(Of dlgStyleNode)(Sub(d)
                                    shadow = CStr(d.cboShadow.SelectedItem)
                                    d.lblFillColor.BackColor = Color.Red
                                    d.btnSNCancel.PerformClick()
                                End Sub)
        child.mnuProcessStyle.PerformClick()
        Assert.Equal("None", shadow)
        ' This is the process fill the test expects by default, both before any style is applied
        ' and after Reset.
        Assert.Equal(Color.FromArgb(-5570646), process.FillColor)
        Answer(Of dlgStyleNode)(Sub(d)
                                    d.lblFillColor.BackColor = Color.Red
                                    ' Ok applies both the fill taken from the label's BackColor
                                    ' and the shadow chosen by its name.
                                    d.cboShadow.SelectedItem = "RightBottom"
                                    d.btnSNOk.PerformClick()
                                End Sub)
        child.mnuProcessStyle.PerformClick()
        Assert.Equal(Color.Red, process.FillColor)
        Assert.Equal(ShadowStyle.RightBottom, process.Shadow.Style)
        ' Reset puts back the default fill and removes the shadow.
        child.mnuFormatResetP.PerformClick()
        Assert.Equal(Color.FromArgb(-5570646), process.FillColor)
        Assert.Equal(ShadowStyle.None, process.Shadow.Style)
        ' A width set directly on the node must survive an Ok that changed no field.
        process.DrawWidth = 5
        Answer(Of dlgStyleNode)(Sub(d) d.btnSNOk.PerformClick())
        child.mnuProcessStyle.PerformClick()
        Assert.Equal(5, process.DrawWidth)

        ClickAt(child.AddFlow1, Point.Round(flow.Points(0)) + New Size(40, 0))
        Answer(Of dlgStyleLink)(Sub(d)
                                    ' Dash-style index 1 maps to DashStyle.Dash.
                                    d.cboDashStyle.SelectedIndex = 1
                                    d.lblDrawColor.BackColor = Color.Blue
                                    d.btnSLOk.PerformClick()
                                End Sub)
        child.mnuFlowStyle.PerformClick()
        Assert.Equal(Drawing2D.DashStyle.Dash, flow.DashStyle)
        Assert.Equal(Color.Blue, flow.DrawColor)
        Answer(Of dlgStyleLink)(Sub(d)
                                    ' A key typed into the combo's own edit box, where it has one.
                                    Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                                    Dim typed As Object = GetType(ComboBox).GetField("textbox_ctrl", flags).GetValue(d.cboDashStyle)
                                    If typed IsNot Nothing Then GetType(Control).GetMethod("OnKeyPress", flags).Invoke(typed, {New KeyPressEventArgs("x"c)})
                                    d.btnSLOk.PerformClick()
                                End Sub)
        child.mnuFlowStyle.PerformClick()
        ' The typed key must not change the dash style chosen before.
        Assert.Equal(Drawing2D.DashStyle.Dash, flow.DashStyle)
        child.mnuFormatResetF.PerformClick()
        ' Reset on the flow restores a solid line.
        Assert.Equal(Drawing2D.DashStyle.Solid, flow.DashStyle)

        Dim transition As Link = Nothing
        Dim chart As frmDiagram = StateChart(main, transition)
        ClickAt(chart.AddFlow1, Point.Round(transition.Points(0)) + New Size(40, 0))
        Answer(Of dlgStyleLink)(Sub(d)
                                    d.lblTextColor.BackColor = Color.Green
                                    d.btnSLOk.PerformClick()
                                End Sub)
        chart.mnuTransitionStyle.PerformClick()
        ' The text colour goes to both label children of the transition, the condition and the
        ' action.
        Assert.Equal({Color.Green, Color.Green}, transition.Children.ConvertAll(Function(n) n.TextColor))
        ' A connector or split/merge clicked after a link has no link of its own: no dialog opens.
        For Each c In {(diagram:=chart, tool:=chart.mnuDrawopCT, link:=transition, style:=chart.mnuTransitionStyle),
                       (diagram:=child, tool:=child.mnuDrawSplitMerge, link:=flow, style:=child.mnuFlowStyle)}
            c.tool.PerformClick()
            ' The tool places a new connector or split/merge at (400,200), which is clicked again
            ' after the link.
            ClickAt(c.diagram.AddFlow1, New Point(400, 200))
            c.diagram.mnuDefaultMode.PerformClick()
            ' Clicking the link first enables the style item. The next click moves the selection
            ' to the new node, which has no links.
            ClickAt(c.diagram.AddFlow1, Point.Round(c.link.Points(0)) + New Size(40, 0))
            ClickAt(c.diagram.AddFlow1, New Point(400, 200))
            c.style.PerformClick()
            Assert.True(c.style.Enabled)
        Next
    End Sub

    <Fact>
    Public Sub GridProperties_OkChangesTheGridAndCancelLeavesIt()
        Dim flow As Link = Nothing
        Dim child As frmDiagram = FlowDiagram(flow)
        Dim closing, stayed As Boolean
        Answer(Of dlgGridProperties)(Sub(d)
                                         d.chkGridShow.Checked = False
                                         ' 2o contains a letter, so it is not a number, and Ok
                                         ' must refuse it without closing; the FormClosing handler
                                         ' records whether closing began.
                                         d.txtGridSizeX.Text = "2o"
                                         AddHandler d.FormClosing, Sub() closing = True
                                         d.btnGridOk.PerformClick()
                                         stayed = Not closing
                                         d.txtGridSizeX.Text = "20"
                                         ' Cancel after the refused Ok must leave every grid
                                         ' setting as it was, so the grid is still drawn and its
                                         ' size stays the 16 by 16 the test expects on a new
                                         ' diagram.
                                         d.btnGridCancel.PerformClick()
                                     End Sub)
        child.mnuGridProperties.PerformClick()
        Assert.True(stayed)
        Assert.True(child.AddFlow1.Grid.Draw)
        Assert.Equal(New Size(16, 16), child.AddFlow1.Grid.Size)
        Answer(Of dlgGridProperties)(Sub(d)
                                         d.chkGridShow.Checked = False
                                         d.chkGridSnap.Checked = False
                                         d.cboGridStyle.SelectedItem = "Lines"
                                         d.txtGridSizeX.Text = "20"
                                         ' The X and Y sizes come from separate boxes, so the
                                         ' non-square 20 by 24 shows whether they get swapped.
                                         d.txtGridSizey.Text = "24"
                                         d.btnGridOk.PerformClick()
                                     End Sub)
        child.mnuGridProperties.PerformClick()
        Dim grid As Grid = child.AddFlow1.Grid
        ' Or on Booleans evaluates both sides; the assertion holds only when show and snap are
        ' both off.
        Assert.False(grid.Draw Or grid.Snap)
        Assert.Equal(GridStyle.Lines, grid.Style)
        Assert.Equal(New Size(20, 24), grid.Size)
    End Sub

    <Fact>
    Public Sub ZoomAndModes_SetTheCanvasAndTheirCheckMarks()
        Dim flow As Link = Nothing
        Dim child As frmDiagram = FlowDiagram(flow)
        ' Each zoom item sets the canvas zoom: 150 gives X 1.5, 75 gives Y 0.75, and 100 gives X 1
        ' again.
        child.mnuZoom150.PerformClick()
        Assert.Equal(1.5F, child.AddFlow1.Zoom.X)
        child.mnuZoom75.PerformClick()
        Assert.Equal(0.75F, child.AddFlow1.Zoom.Y)
        child.mnuZoom100.PerformClick()
        Assert.Equal(1.0F, child.AddFlow1.Zoom.X)
        ' Rectangle zoom is a mouse mode: it checks its own item, unchecks default mode and sets
        ' MouseAction.ZoomCrop.
        child.mnuZoomRectangle.PerformClick()
        Assert.True(child.mnuZoomRectangle.Checked And Not child.mnuDefaultMode.Checked)
        Assert.Equal(MouseAction.ZoomCrop, child.AddFlow1.MouseAction)
        child.mnuSelectMode.PerformClick()
        Assert.True(child.mnuSelectMode.Checked And Not child.mnuZoomRectangle.Checked)
        ' Clicking select mode a second time turns it off and falls back to default mode.
        child.mnuSelectMode.PerformClick()
        Assert.True(child.mnuDefaultMode.Checked And Not child.mnuSelectMode.Checked)
        Assert.Equal(MouseAction.Default, child.AddFlow1.MouseAction)
    End Sub

    <Fact>
    Public Sub Selection_SelectAllReverseHideAndSendToBackground()
        Dim flow As Link = Nothing
        Dim child As frmDiagram = FlowDiagram(flow)
        Dim org As Node = flow.Org
        child.mnuSelectAll.PerformClick()
        ' Select all must select exactly one item fewer than the canvas holds.
        Assert.Equal(child.AddFlow1.Items.Count - 1, child.AddFlow1.SelectedItems.Count)
        ' Reverse swaps the ends of the selected flow, so the old origin becomes its destination.
        child.mnuReverseFlow.PerformClick()
        Assert.Same(org, flow.Dst)

        child.mnuDrawSplitMerge.PerformClick()
        ClickAt(child.AddFlow1, New Point(400, 200))
        Dim split As Node = CType(child.AddFlow1.SelectedItem, Node)
        child.mnuDefaultMode.PerformClick()
        ' A right click on the split/merge at (400,200) opens the visibility context menu. The
        ' menu is closed again so that its item can be clicked directly.
        ClickAt(child.AddFlow1, New Point(400, 200), MouseButtons.Right)
        Assert.True(child.cmnuMouseRightVisible.Visible)
        child.cmnuMouseRightVisible.Close()
        child.mnuVisible.PerformClick()
        Assert.True(split.Hidden)
        ClickAt(child.AddFlow1, New Point(400, 200), MouseButtons.Right)
        ' Once the node is hidden, the same right click still finds it, and the Visible item shows
        ' unchecked.
        Assert.True(child.cmnuMouseRightVisible.Visible And Not child.mnuVisible.Checked)
        child.cmnuMouseRightVisible.Close()
        child.mnuVisible.PerformClick()
        Assert.False(split.Hidden)
        child.mnuToBackground.PerformClick()
        ' Send to background gives the node ZOrder 0.
        Assert.Equal(0, split.ZOrder)
    End Sub

    <Fact>
    Public Sub CanvasRules_StatusBarMenusAndContextMenusFollowTheClickedElement()
        Dim flow As Link = Nothing
        Dim child As frmDiagram = FlowDiagram(flow)
        ' Right-clicking process 1 writes its type into status panel 0 and enables the process
        ' menu items but not the flow ones.
        ClickAt(child.AddFlow1, New Point(60, 100), MouseButtons.Right)
        Assert.Equal("Type of Element: Process", child.stbDiagram.Panels(0).Text)
        Assert.True(child.mnuSpecProcess.Enabled And child.mnuProcessStyle.Enabled And Not child.mnuFlowStyle.Enabled)
        Assert.True(child.cmnuMouseRightP.Visible)
        child.cmnuMouseRightP.Close()

        Dim label As Node = flow.Children(0)
        ' A click inside the flow's label selects the flow itself. Panel 1 then shows its name,
        ' and the flow items take over from the process items.
        ClickAt(child.AddFlow1, Point.Round(label.Rect.Location) + New Size(4, 4))
        Assert.True(flow.Selected)
        Assert.Equal("Name: order data", child.stbDiagram.Panels(1).Text)
        Assert.True(child.mnuSpecFlow.Enabled And Not child.mnuSpecProcess.Enabled)

        ' (600,250) is empty canvas: the diagram context menu opens and the type panel is cleared.
        ClickAt(child.AddFlow1, New Point(600, 250), MouseButtons.Right)
        Assert.True(child.cmnuMouseRightDia.Visible)
        child.cmnuMouseRightDia.Close()
        Assert.Equal("", child.stbDiagram.Panels(0).Text)
    End Sub

    <Fact>
    Public Sub LinkEnds_MoveOntoAFreeNodeButNotOntoAConnectorThatHasALink()
        Dim flow As Link = Nothing
        Dim child As frmDiagram = FlowDiagram(flow)
        ' A third, free process named Bill is placed at (40,200); the later drop point (80,240)
        ' lies on it.
        Dim third As Node = AddProcess(child, New Point(40, 200), "Bill")
        child.mnuDrawopCF.PerformClick()
        ClickAt(child.AddFlow1, New Point(400, 250))
        Dim connector As Node = CType(child.AddFlow1.SelectedItem, Node)
        ' The flow named out ties the connector to Bill, so the connector already has a link.
        AddFlow(child, New Point(80, 240), New Point(400, 250), "out")
        child.mnuDefaultMode.PerformClick()

        ' Selecting the flow first lets its end be dragged; Points(1) is the end whose node the
        ' assertions check through Dst.
        ClickAt(child.AddFlow1, Point.Round(flow.Points(0)) + New Size(40, 0))
        DragFromTo(child.AddFlow1, Point.Round(flow.Points(1)), New Point(400, 250))
        ' The drop on the connector must be refused, so the flow's destination is still some node
        ' other than the connector.
        Assert.NotSame(connector, flow.Dst)
        ClickAt(child.AddFlow1, Point.Round(flow.Points(0)) + New Size(40, 0))
        DragFromTo(child.AddFlow1, Point.Round(flow.Points(1)), New Point(80, 240))
        ' The drop on the free process Bill reattaches the flow's destination there.
        Assert.Same(third, flow.Dst)
    End Sub

    <Fact>
    Public Sub Resize_KeepsAnEntitysMinimumSizeOnTheGrid()
        Dim context As frmDiagram = NewDiagram(main, "cd", "Context")
        Click(context.tbrMain.Items(11))
        ' The entity dialog is accepted with its default fields.
        Answer(Of dlgSpecificationEntity)(Sub(d) d.btnChNodePropOk.PerformClick())
        ClickAt(context.AddFlow1, New Point(40, 40))
        Dim entity As Node = CType(context.AddFlow1.SelectedItem, Node)
        context.mnuDefaultMode.PerformClick()
        ClickAt(context.AddFlow1, New Point(60, 60))
        ' Dragging from (121,121) inward to (50,50) asks for a size below the entity's minimum.
        ' The test expects the size to stop at 33 by 33.
        DragFromTo(context.AddFlow1, New Point(121, 121), New Point(50, 50))
        Assert.Equal(New SizeF(33, 33), entity.Size)
    End Sub
End Class
