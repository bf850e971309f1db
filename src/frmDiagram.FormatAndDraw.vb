' Handles the Format commands and the drawing-tool switches of the diagram form. A transition's
' style is edited by loading the link and its two labels into a dlgStyleLink dialog and writing
' the values back on OK; the reset and style menu items forward to other handlers. Toolbar clicks
' are sent by item position to the draw-menu handlers. Eight tool methods share one toggle over
' the DrawMode and Allow flags and the AddFlow1 CanDrawNode/CanDrawLink switches: the first tool
' chosen turns draw mode on through ToggleDrawMode, choosing it again turns it off, and choosing
' another moves the check marks through NoDrawElementsMNU and NoDrawElementsTBB.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports Lassalle
Imports System.Globalization.CultureInfo
Imports Lassalle.Flow
Imports Lassalle.PrnFlow
Partial Public Class frmDiagram
    Inherits System.Windows.Forms.Form

#Region "Format"
    '----------------------------------------------------------------
    'Menu
    '----------------------------------------------------------------
    '
    Private Sub mnuFormatT_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuFormatT.Click

        ' Depending on Item Clicked, it displays the DialogBox

        Dim li As Link
        ' Both labels are assigned only in the same branches that assign li, so the Nothing check
        ' on li below also guards them.
        Dim ConditionLabel, ActionLabel As Node
        Dim itm As Item
        ' Only the first qualifying item is used, because the loop exits on it; with several links
        ' selected, the one earliest in SelectedItems is edited.
        For Each itm In AddFlow1.SelectedItems
            ' A node without a parent link (a state or a connector) is passed over.
            If TypeOf itm Is Node AndAlso DirectCast(itm, Node).Parent IsNot Nothing Then
                li = DirectCast(DirectCast(itm, Node).Parent, Link)
                ' A clicked label is replaced in the selection by its parent link, so editing from
                ' a label and editing from the link itself end on the same selected item.
                AddFlow1.SelectedItem = li
                ' The link's first child is its condition label and the second its action label.
                ' The link must have at least two children.
                ConditionLabel = li.Children(0)
                ActionLabel = li.Children(1)
                Exit For
            ElseIf TypeOf itm Is Link Then
                ' A directly selected link is used as it is, and the selection is not changed.
                li = DirectCast(itm, Link)
                ConditionLabel = li.Children(0)
                ActionLabel = li.Children(1)
                Exit For
            End If
        Next

        ' Reached when nothing is selected, or when no selected item is a Link or a node on one.
        ' No dialog is shown in that case.
        If li Is Nothing Then
            Exit Sub
        End If

        Dim dlgStyle As New dlgStyleLink
        dlgStyle.Text = "Transition Style"
        ' The dialog starts from DefLinkProp.Clone rather than DefLinkProp itself; the lines that
        ' follow overwrite the edited fields with this link's own values, so the dialog opens
        ' showing the link's current style.
        dlgStyle.DefLinkProp = AddFlow1.DefLinkProp.Clone
        dlgStyle.DefLinkProp.Jump = li.Jump
        dlgStyle.DefLinkProp.Line.RoundedCorner = li.Line.RoundedCorner
        dlgStyle.DefLinkProp.DashStyle = li.DashStyle
        dlgStyle.DefLinkProp.DrawWidth = li.DrawWidth
        dlgStyle.DefLinkProp.DrawColor = li.DrawColor
        ' TextColor and Font are each set twice. ActionLabel's values are assigned last, so they are
        ' what the dialog opens with.
        dlgStyle.DefLinkProp.TextColor = ConditionLabel.TextColor
        dlgStyle.DefLinkProp.Font = ConditionLabel.Font
        dlgStyle.DefLinkProp.TextColor = ActionLabel.TextColor
        dlgStyle.DefLinkProp.Font = ActionLabel.Font

        ' Changes are applied only on OK. Any other result leaves the link and its labels
        ' untouched.
        If dlgStyle.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The same five link fields that were loaded above are the ones written back.
            li.Jump = dlgStyle.DefLinkProp.Jump
            li.Line.RoundedCorner = dlgStyle.DefLinkProp.Line.RoundedCorner
            li.DashStyle = dlgStyle.DefLinkProp.DashStyle
            li.DrawWidth = dlgStyle.DefLinkProp.DrawWidth
            li.DrawColor = dlgStyle.DefLinkProp.DrawColor
            ' Both labels receive the same text color and font from the dialog.
            ConditionLabel.TextColor = dlgStyle.DefLinkProp.TextColor
            ConditionLabel.Font = dlgStyle.DefLinkProp.Font
            ActionLabel.TextColor = dlgStyle.DefLinkProp.TextColor
            ActionLabel.Font = dlgStyle.DefLinkProp.Font

        End If
        ' Dispose sits outside the If, so it runs whether or not the dialog returned OK.
        dlgStyle.Dispose()

    End Sub
    '
    Private Sub mnuFormatResetE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuFormatResetE.Click
        ' Every reset item, whatever its letter, calls the same ResetDefaultStyle.
        Me.ResetDefaultStyle()
    End Sub
    '
    Private Sub mnuFormatResetP_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuFormatResetP.Click
        Me.ResetDefaultStyle()

    End Sub
    '
    Private Sub mnuFormatResetS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuFormatResetS.Click
        Me.ResetDefaultStyle()
    End Sub
    '
    Private Sub mnuFormatResetF_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuFormatResetF.Click
        Me.ResetDefaultStyle()
    End Sub
    '
    Private Sub mnuFormatResetT_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuFormatResetT.Click
        Me.ResetDefaultStyle()
    End Sub

    ''' <summary>
    ''' Forwards to the entity Format handler with Nothing for both arguments.
    ''' </summary>
    Private Sub mnuEntityStyle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEntityStyle.Click
        mnuFormatE_Click(Nothing, Nothing)
    End Sub

    Private Sub mnuProcessStyle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuProcessStyle.Click
        mnuFormatP_Click(Nothing, Nothing)
    End Sub

    Private Sub mnuFlowStyle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuFlowStyle.Click
        mnuFormatF_Click(Nothing, Nothing)
    End Sub

    Private Sub mnuStateStyle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuStateStyle.Click
        mnuFormatS_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' mnuFormatT_Click reads neither sender nor e, so passing Nothing behaves like a direct click
    ''' on it.
    ''' </summary>
    Private Sub mnuTransitionStyle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTransitionStyle.Click
        mnuFormatT_Click(Nothing, Nothing)
    End Sub

#End Region

#Region "Draw options"

    Private Sub tbrMain_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tbrMain.ItemClicked
        '----------------------------------------------------------------
        'ToolBar
        '----------------------------------------------------------------
        Select Case tbrMain.Items.IndexOf(e.ClickedItem)
            ' Cases key on the clicked item's position in tbrMain.Items, so adding, removing or
            ' reordering toolbar items shifts every mapping. Positions 2, 6, 9 and 19 have no
            ' case, and cases 0 to 8 and 20 to 23 are empty, so those clicks do nothing here.
            Case 0 'new
            Case 1 'open
            Case 3 'save
            Case 4 'cut
            Case 5 'copy
            Case 7 'paste
            Case 8 'delete
            Case 10 'pointer
                ' Drawing tools go to the draw-menu click handlers with Nothing arguments, not to
                ' the tool methods below.
                Me.mnuDefaultMode_Click(Nothing, Nothing)
            Case 11 'entity
                Me.mnuDrawEntity_Click(Nothing, Nothing)
            Case 12 'process
                Me.mnuDrawProcess_Click(Nothing, Nothing)
            Case 13 'state
                Me.mnuDrawState_Click(Nothing, Nothing)
            Case 14 'flow
                Me.mnuDrawFlowDefault_Click(Nothing, Nothing)
            Case 15 'transition
                Me.mnuDrawTransition_Click(Nothing, Nothing)
            Case 16 'split/merge
                Me.mnuDrawSplitMerge_Click(Nothing, Nothing)
            Case 17 'opcf
                Me.mnuDrawopCF_Click(Nothing, Nothing)
            Case 18 'opct
                Me.mnuDrawopCT_Click(Nothing, Nothing)
            Case 20 'Zoomrectangle
            Case 21 'ZoomIn
            Case 22 'ZoomOut
            Case 23 'Zoom100
        End Select
    End Sub

    ''' <summary>
    ''' Three outcomes keyed on DrawMode and this tool's toolbar button: with draw mode off it is
    ''' switched on and this tool checked; with this tool already checked, the tool and draw mode
    ''' are switched off; with another tool checked, every tool check is cleared and only this one
    ''' checked. Allow ends True when a tool stays checked and False when it is turned off.
    ''' </summary>
    Private Sub entity()
        If Not DrawMode Then
            Me.ToggleDrawMode()
            Me.mnuDrawEntity.Checked = True
            tbbEntity.Checked = True
            Me.Allow = True
        Else
            ' The toolbar button's check, not the menu item's, decides whether this tool is the
            ' active one, so the two must be kept in step.
            If tbbEntity.Checked = True Then
                Me.mnuDrawEntity.Checked = False
                tbbEntity.Checked = False
                Me.Allow = False
                ' DrawMode is cleared directly rather than through ToggleDrawMode, so only node
                ' drawing is disabled; CanDrawLink and MouseAction keep their current values.
                Me.AddFlow1.CanDrawNode = False
                mnuDefaultMode.Checked = True
                Me.DrawMode = False
            Else
                ' Clearing all eight menu and toolbar checks before checking this tool leaves
                ' exactly one tool checked; DrawMode and the AddFlow1 draw switches are left as
                ' they are.
                Me.NoDrawElementsMNU()
                mnuDrawEntity.Checked = True
                NoDrawElementsTBB()
                tbbEntity.Checked = True
                Me.Allow = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as entity, keyed on tbbProcess and mnuDrawProcess.
    ''' </summary>
    Private Sub process()
        If Not DrawMode Then
            Me.ToggleDrawMode()
            Me.mnuDrawProcess.Checked = True
            tbbProcess.Checked = True
            Me.Allow = True
        Else
            If tbbProcess.Checked = True Then
                Me.mnuDrawProcess.Checked = False
                tbbProcess.Checked = False
                Me.Allow = False
                Me.AddFlow1.CanDrawNode = False
                mnuDefaultMode.Checked = True
                Me.DrawMode = False
            Else
                Me.NoDrawElementsMNU()
                mnuDrawProcess.Checked = True
                Me.NoDrawElementsTBB()
                tbbProcess.Checked = True
                Me.Allow = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same toggle as entity, keyed on tbbState and mnuDrawState.
    ''' </summary>
    Private Sub state()
        If Not DrawMode Then
            Me.ToggleDrawMode()
            Me.mnuDrawState.Checked = True
            tbbState.Checked = True
            Me.Allow = True
        Else
            If tbbState.Checked = True Then
                Me.mnuDrawState.Checked = False
                tbbState.Checked = False
                Me.Allow = False
                Me.AddFlow1.CanDrawNode = False
                mnuDefaultMode.Checked = True
                Me.DrawMode = False
            Else
                Me.NoDrawElementsMNU()
                mnuDrawState.Checked = True
                NoDrawElementsTBB()
                tbbState.Checked = True
                Me.Allow = True
            End If
        End If
    End Sub

    Private Sub flow()
        If Not DrawMode Then
            Me.ToggleDrawMode()
            Me.mnuDrawFlowDefault.Checked = True
            tbbFlow.Checked = True
            Me.Allow = True
        Else
            If tbbFlow.Checked = True Then
                Me.mnuDrawFlowDefault.Checked = False
                tbbFlow.Checked = False
                Me.Allow = False
                ' Flow and transition turn off link drawing here where the node tools turn off
                ' node drawing; CanDrawNode is left as it was.
                Me.AddFlow1.CanDrawLink = False
                mnuDefaultMode.Checked = True
                Me.DrawMode = False
            Else
                Me.NoDrawElementsMNU()
                mnuDrawFlowDefault.Checked = True
                NoDrawElementsTBB()
                tbbFlow.Checked = True
                Me.Allow = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same toggle as flow, keyed on tbbTransition and mnuDrawTransition, and it likewise disables
    ''' only link drawing when turned off.
    ''' </summary>
    Private Sub transition()
        If Not DrawMode Then
            Me.ToggleDrawMode()
            Me.mnuDrawTransition.Checked = True
            tbbTransition.Checked = True
            Me.Allow = True
        Else
            If tbbTransition.Checked = True Then
                Me.mnuDrawTransition.Checked = False
                tbbTransition.Checked = False
                Me.Allow = False
                Me.AddFlow1.CanDrawLink = False
                mnuDefaultMode.Checked = True
                Me.DrawMode = False
            Else
                Me.NoDrawElementsMNU()
                mnuDrawTransition.Checked = True
                NoDrawElementsTBB()
                tbbTransition.Checked = True
                Me.Allow = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same node-tool toggle as entity, keyed on tbbSplitMerge and mnuDrawSplitMerge.
    ''' </summary>
    Private Sub splitmerge()
        If Not DrawMode Then
            Me.ToggleDrawMode()
            Me.mnuDrawSplitMerge.Checked = True
            tbbSplitMerge.Checked = True
            Me.Allow = True
        Else
            If tbbSplitMerge.Checked = True Then
                Me.mnuDrawSplitMerge.Checked = False
                tbbSplitMerge.Checked = False
                Me.Allow = False
                Me.AddFlow1.CanDrawNode = False
                mnuDefaultMode.Checked = True
                Me.DrawMode = False
            Else
                Me.NoDrawElementsMNU()
                mnuDrawSplitMerge.Checked = True
                NoDrawElementsTBB()
                tbbSplitMerge.Checked = True
                Me.Allow = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same node-tool toggle as entity, keyed on tbbopCF and mnuDrawopCF.
    ''' </summary>
    Private Sub opcf()
        If Not DrawMode Then
            Me.ToggleDrawMode()
            Me.mnuDrawopCF.Checked = True
            tbbopCF.Checked = True
            Me.Allow = True
        Else
            If tbbopCF.Checked = True Then
                Me.mnuDrawopCF.Checked = False
                tbbopCF.Checked = False
                Me.Allow = False
                Me.AddFlow1.CanDrawNode = False
                mnuDefaultMode.Checked = True
                Me.DrawMode = False
            Else
                Me.NoDrawElementsMNU()
                mnuDrawopCF.Checked = True
                NoDrawElementsTBB()
                tbbopCF.Checked = True
                Me.Allow = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same node-tool toggle as entity, keyed on tbbopCT and mnuDrawopCT.
    ''' </summary>
    Private Sub opct()
        If Not DrawMode Then
            Me.ToggleDrawMode()
            Me.mnuDrawopCT.Checked = True
            tbbopCT.Checked = True
            Me.Allow = True
        Else
            If tbbopCT.Checked = True Then
                Me.mnuDrawopCT.Checked = False
                tbbopCT.Checked = False
                Me.Allow = False
                Me.AddFlow1.CanDrawNode = False
                mnuDefaultMode.Checked = True
                Me.DrawMode = False
            Else
                Me.NoDrawElementsMNU()
                mnuDrawopCT.Checked = True
                NoDrawElementsTBB()
                tbbopCT.Checked = True
                Me.Allow = True
            End If
        End If
    End Sub

    Private Sub mnuDrawFlowDefault2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuDrawFlowDefault2.Click
        If mnuDrawFlowDefault2.Checked Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The two menu items work as a pair: each click flips Product2 and sets Default2 to the
    ''' opposite, so exactly one is checked afterwards. Example: Product2 checked becomes Product2
    ''' unchecked and Default2 checked, whatever Default2 held before.
    ''' </summary>
    Private Sub mnuDrawFlowProduct2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuDrawFlowProduct2.Click
        If mnuDrawFlowProduct2.Checked Then
            mnuDrawFlowProduct2.Checked = False
            mnuDrawFlowDefault2.Checked = True

        Else
            mnuDrawFlowProduct2.Checked = True
            mnuDrawFlowDefault2.Checked = False

        End If
    End Sub


#End Region ' Draw options


#Region "Class Parts"


    ''' <summary>
    ''' Flips DrawMode and sets the AddFlow1 draw switches to match: turning off clears every tool
    ''' check and disables node and link drawing, turning on sets MouseAction from the integer 1 and
    ''' enables both. The tool methods in this file call it only while DrawMode is False, so from
    ''' them only the turning-on branch runs.
    ''' </summary>
    Private Sub ToggleDrawMode()
        If DrawMode Then
            DrawMode = False
            Me.NoDrawElementsMNU()
            Me.NoDrawElementsTBB()
            Me.AddFlow1.CanDrawNode = False
            Me.AddFlow1.CanDrawLink = False
        Else
            DrawMode = True
            Me.AddFlow1.MouseAction = CType(1, Lassalle.Flow.MouseAction)
            Me.AddFlow1.CanDrawNode = True
            Me.AddFlow1.CanDrawLink = True
            ' mnuDefaultMode is unchecked when drawing starts; the turning-off branch here does
            ' not re-check it, whereas the tool methods' own turn-off path does.
            mnuDefaultMode.Checked = False
        End If
        ' Runs after either branch so the Select and Zoom rectangle menu checks follow the current
        ' MouseAction; the turning-off branch does not change MouseAction, so these checks reflect
        ' whatever it held before.
        mnuSelectMode.Checked = (AddFlow1.MouseAction = MouseAction.Select)
        mnuZoomRectangle.Checked = (AddFlow1.MouseAction = MouseAction.ZoomCrop)
    End Sub

    ''' <summary>
    ''' Clears the eight draw-tool menu checks; mnuDefaultMode and the Default2/Product2 pair are
    ''' not touched.
    ''' </summary>
    Private Sub NoDrawElementsMNU()

        mnuDrawEntity.Checked = False
        mnuDrawProcess.Checked = False
        mnuDrawState.Checked = False
        mnuDrawFlowDefault.Checked = False
        mnuDrawTransition.Checked = False
        mnuDrawSplitMerge.Checked = False
        mnuDrawopCF.Checked = False
        mnuDrawopCT.Checked = False

    End Sub

    ''' <summary>
    ''' Toolbar counterpart of NoDrawElementsMNU over the same eight tools; the callers run both so
    ''' that menu and toolbar checks agree.
    ''' </summary>
    Private Sub NoDrawElementsTBB()
        tbbEntity.Checked = False
        tbbProcess.Checked = False
        tbbState.Checked = False
        tbbFlow.Checked = False
        tbbTransition.Checked = False
        tbbSplitMerge.Checked = False
        tbbopCF.Checked = False
        tbbopCT.Checked = False
    End Sub


#End Region ' Class Parts

End Class
