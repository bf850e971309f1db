Imports Lassalle.Flow

''' <summary>The draw tools of the diagram window's toolbar and Draw menu (JOBS 11 to 16).</summary>
Public Class DrawingTests
    Implements IDisposable

    Private ReadOnly main As frmPOA = MainWindow()

    Public Sub Dispose() Implements IDisposable.Dispose
        Shut(main)
    End Sub

    ''' <summary>Entity tool click, answered with a name; gives the letter the dialog proposed.</summary>
    Private Function AddEntity(ByVal child As frmDiagram, ByVal at As Point, ByVal name As String, Optional ByVal ok As Boolean = True) As String
        ' The proposal is read inside the callback, before field 2 is overwritten, and is returned
        ' after the click.
        Dim proposal As String = Nothing
        ' The answer is set up before the click, because the dialog appears during it.
        Answer(Of dlgSpecificationEntity)(Sub(d)
                                              proposal = d.txtField1.Text
                                              d.txtField2.Text = name
                                              ' When ok is False, Cancel is pressed; the test at
                                              ' the end of
                                              ' Entity_ProposesTheLowestFreeLetterAndAddsAStyledEntity
                                              ' shows that this adds no item.
                                              If ok Then d.btnChNodePropOk.PerformClick() Else d.btnChNodePropCancel.PerformClick()
                                          End Sub)
        ClickAt(child.AddFlow1, at)
        Return proposal
    End Function

    <Fact>
    Public Sub Entity_ProposesTheLowestFreeLetterAndAddsAStyledEntity()
        Dim child As frmDiagram = NewDiagram(main, "cd", "Context")
        ' Toolbar item 11 is the entity tool.
        Click(child.tbrMain.Items(11))
        Assert.Equal("a", AddEntity(child, New Point(40, 40), "Customer"))
        Dim entity As Node = CType(child.AddFlow1.SelectedItem, Node)
        Assert.Equal("a" & vbCrLf & vbCrLf & "Customer", entity.Text)
        Assert.Equal(New RectangleF(40, 40, 81, 81), entity.Rect)
        Assert.Equal(ShadowStyle.RightBottom, entity.Shadow.Style)
        Assert.Equal(Color.FromArgb(-2894893), entity.FillColor)
        Assert.Equal("b", AddEntity(child, New Point(240, 40), "Bank"))
        Dim count As Integer = child.AddFlow1.Items.Count
        ' With "a" and "b" taken, the lowest free letter is "c"; cancelling this entity leaves the
        ' item count unchanged.
        Assert.Equal("c", AddEntity(child, New Point(440, 40), "Nobody", ok:=False))
        Assert.Equal(count, child.AddFlow1.Items.Count)
    End Sub

    <Fact>
    Public Sub Process_InAContextDiagramIsNumber0AndASecondIsRefused()
        Dim child As frmDiagram = NewDiagram(main, "cd", "Context")
        Dim fixedNumber As Boolean
        Answer(Of dlgChangeNodeProp)(Sub(d)
                                          ' In a context diagram the number field must show 0 and
                                          ' be disabled.
                                          fixedNumber = d.txtField1.Text = "0" AndAlso Not d.txtField1.Enabled
                                          d.txtField2.Text = "System"
                                          d.txtField3.Text = "more"
                                          d.btnChNodePropOk.PerformClick()
                                      End Sub)
        child.mnuDrawProcess.PerformClick()
        ClickAt(child.AddFlow1, New Point(200, 40))
        Assert.True(fixedNumber)
        Dim process As Node = CType(child.AddFlow1.SelectedItem, Node)
        ' A context-diagram process is 113 by 113, unlike the 81 by 97 flow-diagram process;
        ' interior 2 goes with the filled description field, as in the second half of
        ' ProcessAndState_AreNumberedOnFromTheHighestFreeNumber.
        Assert.Equal(New SizeF(113, 113), process.Size)
        Assert.Equal(2, process.InteriorIndex)

        Dim refusal As String = Nothing
        Answer(Of dlgNotValid)(Sub(d)
                                   refusal = d.Label1.Text
                                   d.btnNotValidOk.PerformClick()
                               End Sub)
        Dim count As Integer = child.AddFlow1.Items.Count
        ' The second click on the process tool is refused through the dlgNotValid dialog, and the
        ' item count stays the same.
        ClickAt(child.AddFlow1, New Point(400, 200))
        Assert.Equal("There is already a process in the context diagram!", refusal)
        Assert.Equal(count, child.AddFlow1.Items.Count)
    End Sub

    <Fact>
    Public Sub ProcessAndState_AreNumberedOnFromTheHighestFreeNumber()
        Dim flowDiagram As frmDiagram = NewDiagram(main, "fd", "Flows")
        AddProcess(flowDiagram, New Point(40, 40), "One")
        AddProcess(flowDiagram, New Point(240, 40), "Two")
        ' With 1 and 2 taken, the third process gets 3.
        Assert.StartsWith("3" & vbCrLf, AddProcess(flowDiagram, New Point(440, 40), "Three").Text)
        ' A process added without a description gets interior 1.
        Assert.Equal(1, CType(flowDiagram.AddFlow1.SelectedItem, Node).InteriorIndex)
        Answer(Of dlgChangeNodeProp)(Sub(d)
                                         d.txtField2.Text = "Receive order"
                                         d.txtField3.Text = "by mail"
                                         d.btnChNodePropOk.PerformClick()
                                     End Sub)
        ClickAt(flowDiagram.AddFlow1, New Point(640, 40))
        Dim described As Node = CType(flowDiagram.AddFlow1.SelectedItem, Node)
        ' This process's description field 3 is filled, and it gets interior 2.
        Assert.Equal(2, described.InteriorIndex)
        Dim bands As List(Of Integer) = LinesDown(flowDiagram.AddFlow1, described)
        ' bands(0) is the top border, and bands(1) and bands(2) are the lines above and below the
        ' description band, which must be at least two text lines apart; the message lists every
        ' band found, to help when the assertion fails.
        Assert.True(bands(2) - bands(1) >= 2 * described.Font.Height, String.Join(",", bands))

        Dim chart As frmDiagram = NewDiagram(main, "sc", "States")
        Dim proposals As New List(Of String)
        For Each at As Point In {New Point(40, 40), New Point(240, 40)}
            Answer(Of dlgSpecificationState)(Sub(d)
                                                 proposals.Add(d.txtField1.Text)
                                                 d.txtField2.Text = "Waiting"
                                                 d.btnChNodePropOk.PerformClick()
                                             End Sub)
            ' The state tool is clicked only on the first pass, because clicking a checked tool
            ' leaves draw mode (see the last test).
            If Not chart.mnuDrawState.Checked Then Click(chart.tbrMain.Items(13))
            ClickAt(chart.AddFlow1, at)
        Next
        ' Each new state proposes the next number, 1 and then 2.
        Assert.Equal({"1", "2"}, proposals)
        Dim state As Node = CType(chart.AddFlow1.SelectedItem, Node)
        ' A state is 129 by 65, with its top-left corner on the click.
        Assert.Equal(New RectangleF(240, 40, 129, 65), state.Rect)
        ' States get interior 3.
        Assert.Equal(3, state.InteriorIndex)
    End Sub

    ''' <summary>Where the canvas draws the node's border and band lines, going down inside its left edge.</summary>
    Private Shared Function LinesDown(ByVal canvas As AddFlow, ByVal nd As Node) As List(Of Integer)
        Dim lines As New List(Of Integer)
        ' The bitmap reaches 8 pixels past the node's right and bottom edges, so the whole node
        ' and its surroundings are drawn.
        Using picture As New Bitmap(CInt(nd.Rect.Right) + 8, CInt(nd.Rect.Bottom) + 8)
            canvas.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size))
            ' The scan runs from 2 rows above the node to 2 rows below it, so the top and bottom
            ' borders are caught.
            For y As Integer = CInt(nd.Rect.Y) - 2 To CInt(nd.Rect.Bottom) + 2
                ' A pixel counts as dark when its green value is below 150.
                Dim dark As Boolean = picture.GetPixel(CInt(nd.Rect.X) + 8, y).G < 150
                ' A run of dark rows is recorded once, at its first row: dark rows 40, 41 and 70
                ' give 40 and 70.
                If dark AndAlso (lines.Count = 0 OrElse lines(lines.Count - 1) < y - 1) Then lines.Add(y)
            Next
        End Using
        Return lines
    End Function

    ''' <summary>A 17 by 17 node centred on the click from a toolbar tool.</summary>
    Private Shared Function Connector(ByVal child As frmDiagram, ByVal tool As Integer, ByVal at As Point) As Node
        Dim item As ToolStripButton = CType(child.tbrMain.Items(tool), ToolStripButton)
        ' The tool is clicked only when it is unchecked, because clicking a checked tool turns
        ' draw mode off.
        If Not item.Checked Then Click(item)
        ClickAt(child.AddFlow1, at)
        Return CType(child.AddFlow1.SelectedItem, Node)
    End Function

    <Fact>
    Public Sub SplitMergeAndConnectors_AreSmallNodesCentredOnTheClickAndKeptInside()
        Dim child As frmDiagram = NewDiagram(main, "fd", "Flows")
        ' The node is placed 8 pixels up and left of the click: (100, 100) gives (92, 92). Here x
        ' would be 5 − 8 = −3, so it is held at 0, and y is 30 − 8 = 22.
        Dim split As Node = Connector(child, 16, New Point(5, 30))
        Assert.Equal(New RectangleF(0, 22, 17, 17), split.Rect)
        Assert.Equal(ShapeStyle.TriangleTop, split.Shape.Style)
        Assert.False(split.XSizeable Or split.YSizeable)
        Dim opcf As Node = Connector(child, 17, New Point(100, 100))
        Assert.Equal(New RectangleF(92, 92, 17, 17), opcf.Rect)
        Assert.Equal(Color.LightGray, opcf.FillColor)

        Dim chart As frmDiagram = NewDiagram(main, "sc", "States")
        ' Toolbar item 18 gives the same 17 by 17 centred node in a state chart.
        Assert.Equal(New RectangleF(92, 92, 17, 17), Connector(chart, 18, New Point(100, 100)).Rect)
    End Sub

    <Fact>
    Public Sub Flow_RulesRefuseLinksBetweenEntitiesAndToUsedOrPairedConnectors()
        Dim context As frmDiagram = NewDiagram(main, "cd", "Context")
        Click(context.tbrMain.Items(11))
        AddEntity(context, New Point(40, 40), "Customer")
        AddEntity(context, New Point(240, 40), "Bank")
        Dim asked As Boolean
        ' The flow dialog must never appear here; the timer is kept so that it can be disposed, or
        ' the armed answer would stay pending.
        Dim pending As Timer = Answer(Of dlgSpecificationFlow)(Sub(d)
                                                                    asked = True
                                                                    d.btnChNodePropCancel.PerformClick()
                                                                End Sub)
        Click(context.tbrMain.Items(14))
        ' The drag runs from one entity's centre to the other's.
        DragFromTo(context.AddFlow1, New Point(80, 80), New Point(280, 80))
        pending.Dispose()
        Assert.False(asked)
        Assert.DoesNotContain(context.AddFlow1.Items, Function(i) TypeOf i Is Link)

        Dim flows As frmDiagram = NewDiagram(main, "fd", "Flows")
        AddProcess(flows, New Point(40, 40), "One")
        Connector(flows, 17, New Point(300, 100))
        Connector(flows, 17, New Point(400, 100))
        ' The first flow from the process to a connector is accepted.
        Assert.NotNull(AddFlow(flows, New Point(80, 88), New Point(300, 100), "in"))
        ' A second flow into the same connector gives Nothing.
        Assert.Null(AddFlow(flows, New Point(80, 88), New Point(300, 100), "again"))
        ' A flow from the other connector into the used one also gives Nothing, so only one link
        ' remains.
        Assert.Null(AddFlow(flows, New Point(400, 100), New Point(300, 100), "paired"))
        Assert.Single(flows.AddFlow1.Items, Function(i) TypeOf i Is Link)
    End Sub

    <Fact>
    Public Sub Transition_GetsConditionAndActionLabelsInThatOrder()
        Dim transition As Link = Nothing
        StateChart(main, transition)
        ' The condition label comes before the action label, in the order the children were
        ' attached.
        Assert.Equal({"c: x", "a: y"}, transition.Children.ConvertAll(Function(n) n.Text))
    End Sub

    <Fact>
    Public Sub Tools_ChoosingAnotherMovesTheCheckAndChoosingAgainLeavesDrawMode()
        Dim child As frmDiagram = NewDiagram(main, "fd", "Flows")
        Click(child.tbrMain.Items(12))
        ' Toolbar item 12 checks both the menu entry and the toolbar button for the process tool
        ' and turns on node drawing.
        Assert.True(child.mnuDrawProcess.Checked And child.tbbProcess.Checked And child.AddFlow1.CanDrawNode)
        Click(child.tbrMain.Items(16))
        Assert.False(child.mnuDrawProcess.Checked Or child.tbbProcess.Checked)
        Assert.True(child.mnuDrawSplitMerge.Checked And child.tbbSplitMerge.Checked)
        ' Clicking the checked split/merge tool again clears both checks and ends node drawing.
        Click(child.tbrMain.Items(16))
        Assert.False(child.mnuDrawSplitMerge.Checked Or child.tbbSplitMerge.Checked Or child.AddFlow1.CanDrawNode)
    End Sub
End Class
