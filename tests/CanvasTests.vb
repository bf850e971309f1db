Imports Lassalle.Flow

''' <summary>The canvas's mouse and model rules, reached through the diagram window's own handlers.</summary>
Public Class CanvasTests
    Implements IDisposable

    Private ReadOnly main As frmPOA = MainWindow()
    Private ReadOnly child As frmDiagram = NewDiagram(main, "fd", "Canvas")
    Private ReadOnly canvas As AddFlow = child.AddFlow1

    Public Sub Dispose() Implements IDisposable.Dispose
        Shut(main)
    End Sub

    <Fact>
    Public Sub ProcessTool_AClickReachesBeforeAddNodeWhichAddsTheNodeThere()
        ' The flag is cleared first so that the IsChanged assertion at the end can only pass if
        ' adding the node set it again.
        canvas.SetChangedFlag(False)
        Dim process As Node = AddProcess(child, New Point(40, 40), "Check")
        ' The node's top-left corner lands on the click point, and a flow-diagram process is 81 by
        ' 97; the first process gets number 1 and its text is that number, a blank line, the name
        ' and another blank line.
        Assert.Equal(New RectangleF(40, 40, 81, 97), process.Rect)
        Assert.Equal("1" & vbCrLf & vbCrLf & "Check" & vbCrLf & vbCrLf, process.Text)
        Assert.True(process.Selected)
        Assert.True(canvas.IsChanged)
    End Sub

    <Fact>
    Public Sub FlowTool_ADragFromNodeToNodeAddsTheLinkWithItsLabel()
        Dim first As Node = AddProcess(child, New Point(40, 40), "Check")
        Dim second As Node = AddProcess(child, New Point(240, 40), "Ship")
        ' The drag starts at the first node's centre and ends inside the second node.
        Dim flow As Link = AddFlow(child, New Point(80, 88), New Point(280, 88), "order data")
        Assert.Same(first, flow.Org)
        Assert.Same(second, flow.Dst)
        ' The link leaves the first node on its right edge at its vertical centre: x = 40 + 81 =
        ' 121 and y = 40 + 97 / 2 = 88.5.
        Assert.Equal(New PointF(121, 88.5F), flow.Points(0))
        Dim label As Node = Assert.Single(flow.Children)
        Assert.Equal("order data", label.Text)
        Assert.Equal(-5, label.ImageIndex)
        Assert.Same(flow, label.Parent)
    End Sub

    <Fact>
    Public Sub DraggingANode_MovesItTheFormSnapsItToTheGridAndItsFlowLabelFollows()
        Dim flow As Link = OrderFlow(child)
        Dim second As Node = flow.Dst
        Dim label As Node = flow.Children(0)
        child.mnuDefaultMode.PerformClick()
        Dim before As PointF = label.Location
        ' The drag offset is (53, 33), which would put the node at (293, 73); the asserted (288,
        ' 64) is each coordinate brought down to a multiple of 16.
        DragFromTo(canvas, New Point(280, 88), New Point(333, 121))
        Assert.Equal(New PointF(288, 64), second.Location)
        Assert.NotEqual(before, label.Location)
    End Sub

    <Fact>
    Public Sub DraggingACornerHandle_ResizesTheNodeAndTheFormKeepsAProcessMinimumSize()
        Dim process As Node = AddProcess(child, New Point(40, 40), "Check")
        child.mnuDefaultMode.PerformClick()
        ' The click on the node's centre selects it, so its handles exist before the drag.
        ClickAt(canvas, New Point(80, 88))
        ' The drag takes the bottom-right handle (121, 137) to (60, 60), which would leave a 20 by
        ' 20 node; the asserted 33 by 49 is the smallest size the form lets a process have.
        DragFromTo(canvas, New Point(121, 137), New Point(60, 60))
        Assert.Equal(New RectangleF(40, 40, 33, 49), process.Rect)
    End Sub

    <Fact>
    Public Sub Zoom150_ScalesWhereAClickLands()
        child.mnuZoom150.PerformClick()
        Dim process As Node = AddProcess(child, New Point(150, 150), "Check")
        ' At 150 percent the click at (150, 150) becomes 150 / 1.5 = 100 in diagram units.
        Assert.Equal(New PointF(100, 100), process.Location)
    End Sub

    <Fact>
    Public Sub DeleteSelection_RemovesTheNodeWithItsLinksAndTheirLabels()
        Dim flow As Link = OrderFlow(child)
        Dim first As Node = flow.Org, second As Node = flow.Dst
        Dim label As Node = flow.Children(0)
        child.mnuDefaultMode.PerformClick()
        ' The click selects the first node, so the delete removes that node, its link and the
        ' link's label, and leaves the second node.
        ClickAt(canvas, New Point(80, 88))
        child.DeleteMenu.PerformClick()
        Dim left As List(Of Item) = canvas.Items
        Assert.DoesNotContain(first, left)
        Assert.DoesNotContain(flow, left)
        Assert.DoesNotContain(label, left)
        Assert.Contains(second, left)
    End Sub

    <Fact>
    Public Sub SelectMode_AFrameSelectsWhatItCovers_ZoomRectangleZoomsToIt()
        Dim first As Node = AddProcess(child, New Point(40, 40), "Check")
        AddProcess(child, New Point(240, 40), "Ship")
        child.mnuSelectMode.PerformClick()
        ' The frame spans 20 to 200 on both axes, so it covers the first node (40 to 121 across)
        ' and misses the second, which starts at x 240.
        DragFromTo(canvas, New Point(20, 20), New Point(200, 200))
        Assert.Equal(New Item() {first}, canvas.SelectedItems)

        child.mnuZoomRectangle.PerformClick()
        Dim size As Size = canvas.ClientSize
        DragFromTo(canvas, New Point(0, 0), New Point(200, 100))
        ' The zoom is the smaller of the two ratios, so the whole 200 by 100 frame fits; a 800 by
        ' 300 client area gives min(4, 3) = 3.
        Assert.Equal(Math.Min(size.Width / 200.0F, size.Height / 100.0F), canvas.Zoom.X)
    End Sub

    <Fact>
    Public Sub TextBox_IsAddedNearTheCornerAndItsTextIsEditedInPlace()
        child.mnuTextBox.PerformClick()
        Dim box As Node = CType(canvas.Items(canvas.Items.Count - 1), Node)
        ' The box is 160 by 32, and its top-left corner sits at (16, 16).
        Assert.Equal(New RectangleF(16, 16, 160, 32), box.Rect)
        Assert.Equal(Color.LightYellow, box.FillColor)
        ClickAt(canvas, New Point(30, 30))
        ' The first click selects the box, a second mouse-down with a click count of 2 follows,
        ' and the protected OnDoubleClick is then called through reflection, so the canvas gets
        ' the events of a real double click.
        Mouse(canvas, "OnMouseDown", MouseButtons.Left, New Point(30, 30), 2)
        canvas.GetType().GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(canvas, {EventArgs.Empty})
        ' The in-place editor must be the canvas's only child control.
        Dim editor As TextBox = Assert.IsType(Of TextBox)(Assert.Single(canvas.Controls.Cast(Of Control)))
        editor.Text = "Note"
        ' Clicking away from the box commits the edited text and removes the editor.
        ClickAt(canvas, New Point(400, 200))
        Assert.Equal("Note", box.Text)
        Assert.Empty(canvas.Controls)
    End Sub
End Class
