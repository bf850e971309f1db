Imports System.Linq
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program as a user would: its modal dialogs are answered from a timer that ticks
''' inside their modal loop, and toolbar buttons are clicked through the tool strip's own click path.
''' </summary>
Friend Module Ui

    ''' <summary>Answers the next shown dialog of type T; the timer is returned so an answer that is not needed can be stopped.</summary>
    Public Function Answer(Of T As Form)(ByVal action As Action(Of T)) As Timer
        Return AnswerWhen(Function(f) TypeOf f Is T, Sub(f) action(CType(f, T)))
    End Function

    Public Function AnswerWhen(ByVal match As Func(Of Form, Boolean), ByVal action As Action(Of Form)) As Timer
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.Visible AndAlso match(f) Then
                        timer.Stop()
                        timer.Dispose()
                        action(f)
                        Return
                    End If
                Next
            End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>Moves the mouse onto the tool strip button, presses and releases it there.</summary>
    Public Sub Click(ByVal item As ToolStripItem)
        Dim center As New Point(item.Bounds.X + item.Bounds.Width \ 2, item.Bounds.Y + item.Bounds.Height \ 2)
        Mouse(item.Owner, "OnMouseMove", MouseButtons.None, center)
        Mouse(item.Owner, "OnMouseDown", MouseButtons.Left, center)
        Mouse(item.Owner, "OnMouseUp", MouseButtons.Left, center)
        Application.DoEvents()
    End Sub

    ''' <summary>Raises one mouse event on a control at a point of its client area.</summary>
    Public Sub Mouse(ByVal target As Control, ByVal handler As String, ByVal button As MouseButtons, ByVal at As Point, Optional ByVal clicks As Integer = 1)
        Dim method As MethodInfo = GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(MouseEventArgs)}, Nothing)
        method.Invoke(target, New Object() {New MouseEventArgs(button, clicks, at.X, at.Y, 0)})
    End Sub

    Public Sub ClickAt(ByVal target As Control, ByVal at As Point, Optional ByVal button As MouseButtons = MouseButtons.Left)
        Mouse(target, "OnMouseDown", button, at)
        Mouse(target, "OnMouseUp", button, at)
        Application.DoEvents()
    End Sub

    Public Sub DragFromTo(ByVal target As Control, ByVal from As Point, ByVal [to] As Point)
        Mouse(target, "OnMouseDown", MouseButtons.Left, from)
        Mouse(target, "OnMouseMove", MouseButtons.Left, [to])
        Mouse(target, "OnMouseUp", MouseButtons.Left, [to])
        Application.DoEvents()
    End Sub

    ''' <summary>With the process tool chosen, a click on the canvas answered with a name.</summary>
    Public Function AddProcess(ByVal child As frmDiagram, ByVal at As Point, ByVal name As String) As Lassalle.Flow.Node
        If Not child.mnuDrawProcess.Checked Then child.mnuDrawProcess.PerformClick()
        Dim pending As Timer = Answer(Of dlgChangeNodeProp)(Sub(d)
                                                                 d.txtField2.Text = name
                                                                 d.btnChNodePropOk.PerformClick()
                                                             End Sub)
        ClickAt(child.AddFlow1, at)
        pending.Dispose()
        Return CType(child.AddFlow1.SelectedItem, Lassalle.Flow.Node)
    End Function

    ''' <summary>Processes "Check" and "Ship" joined by the flow "order data".</summary>
    Public Function OrderFlow(ByVal child As frmDiagram) As Lassalle.Flow.Link
        AddProcess(child, New Point(40, 40), "Check")
        AddProcess(child, New Point(240, 40), "Ship")
        Return AddFlow(child, New Point(80, 88), New Point(280, 88), "order data")
    End Function

    ''' <summary>With the flow tool chosen, a drag from one node to another answered with a name.</summary>
    Public Function AddFlow(ByVal child As frmDiagram, ByVal from As Point, ByVal [to] As Point, ByVal name As String) As Lassalle.Flow.Link
        If Not child.mnuDrawFlowDefault.Checked Then child.mnuDrawFlowDefault.PerformClick()
        Dim pending As Timer = Answer(Of dlgSpecificationFlow)(Sub(d)
                                                                    d.txtField1.Text = name
                                                                    d.btnChNodePropOk.PerformClick()
                                                                End Sub)
        DragFromTo(child.AddFlow1, from, [to])
        pending.Dispose()
        Return TryCast(child.AddFlow1.SelectedItem, Lassalle.Flow.Link)
    End Function

    Public Function MainWindow() As frmPOA
        Dim main As New frmPOA
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>File > New diagram, answering its dialog with a type ("cd", "fd" or "sc") and a name.</summary>
    Public Function NewDiagram(ByVal main As frmPOA, ByVal type As String, ByVal name As String) As frmDiagram
        Answer(Of dlgNewDiagram)(
            Sub(d)
                If type = "sc" Then
                    d.TabControl1.SelectedIndex = 1
                    d.txtDiaNewNameSC.Text = name
                Else
                    d.txtDiaNewNameFD.Text = name
                    d.chkContextDiagram.Checked = (type = "cd")
                End If
                d.btnDiaNewOk.PerformClick()
            End Sub)
        main.mnuDiaNewMdi.PerformClick()
        Application.DoEvents()
        Return CType(main.ActiveMdiChild, frmDiagram)
    End Function

    ''' <summary>A state chart with states 1 and 2 and the transition "c: x", "a: y" between them.</summary>
    Public Function StateChart(ByVal main As frmPOA, ByRef transition As Lassalle.Flow.Link) As frmDiagram
        Dim chart As frmDiagram = NewDiagram(main, "sc", "Chart")
        For Each at As Point In {New Point(40, 40), New Point(240, 40)}
            Answer(Of dlgSpecificationState)(Sub(d)
                                                 d.txtField2.Text = "Waiting"
                                                 d.btnChNodePropOk.PerformClick()
                                             End Sub)
            If Not chart.mnuDrawState.Checked Then chart.mnuDrawState.PerformClick()
            ClickAt(chart.AddFlow1, at)
        Next
        Answer(Of dlgSpecificationTransition)(Sub(d)
                                                  d.txtField2.Text = "x"
                                                  d.txtField3.Text = "y"
                                                  d.btnChNodePropOk.PerformClick()
                                              End Sub)
        chart.mnuDrawTransition.PerformClick()
        DragFromTo(chart.AddFlow1, New Point(100, 70), New Point(300, 70))
        transition = CType(chart.AddFlow1.SelectedItem, Lassalle.Flow.Link)
        chart.mnuDefaultMode.PerformClick()
        Return chart
    End Function

    ''' <summary>Closes the main window and its diagrams without the save question.</summary>
    Public Sub Shut(ByVal main As frmPOA)
        For Each child As Form In main.MdiChildren
            CType(child, frmDiagram).AddFlow1.SetChangedFlag(False)
        Next
        main.Dispose()
        Application.DoEvents()
    End Sub

    ''' <summary>Answers the next message box with the button of that text.</summary>
    Public Sub AnswerMessageBox(ByVal button As String)
        AnswerWhen(Function(f) ButtonWithText(f, button) IsNot Nothing AndAlso f.Text = "Save the changes", Sub(f) ButtonWithText(f, button).PerformClick())
    End Sub

    ''' <summary>File > Open (or the main toolbar's button 1), answering the file dialog with a path.</summary>
    Public Function OpenDiagram(ByVal main As frmPOA, ByVal path As String) As frmDiagram
        AnswerWhen(Function(f) ButtonWithText(f, "Open") IsNot Nothing,
                   Sub(f)
                       For Each box As ComboBox In AllControls(f).OfType(Of ComboBox)()
                           If box.DropDownStyle = ComboBoxStyle.DropDown Then box.Text = path
                       Next
                       ButtonWithText(f, "Open").PerformClick()
                   End Sub)
        Click(main.tbCalculations.Items(1))
        Return CType(main.ActiveMdiChild, frmDiagram)
    End Function

    Public Function AllControls(ByVal parent As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each c As Control In parent.Controls
            all.Add(c)
            all.AddRange(AllControls(c))
        Next
        Return all
    End Function

    Public Function FindControl(Of T As Control)(ByVal parent As Control) As T
        Return AllControls(parent).OfType(Of T)().FirstOrDefault()
    End Function

    Public Function AllTexts(ByVal parent As Control) As List(Of String)
        Return AllControls(parent).ConvertAll(Function(c) c.Text)
    End Function

    Public Function ButtonWithText(ByVal parent As Control, ByVal text As String) As Button
        Return AllControls(parent).OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = text)
    End Function
End Module
