''' <summary>
''' Checks the diagram name before closing: OK returns DialogResult.OK only if the selected tab's
''' name box is non-empty, otherwise a modal dlgNotValid warning appears and this dialog stays open.
''' </summary>
Public Class dlgNewDiagram : Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

#End Region

    Private Sub btnDiaNewOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiaNewOk.Click
        If TabControl1.SelectedIndex = 0 Then
            If txtDiaNewNameFD.Text <> "" Then
                DialogResult = DialogResult.OK
            Else
                ShowDialogNotValid()
            End If
        End If
        ' Tab index 1 checks its own name box; any other tab index makes the click do nothing.
        If TabControl1.SelectedIndex = 1 Then
            If txtDiaNewNameSC.Text <> "" Then
                DialogResult = DialogResult.OK
            Else
                ShowDialogNotValid()
            End If
        End If
    End Sub

    Public Sub ShowDialogNotValid()
        Dim dlg As New dlgNotValid
        dlg.Label1.Text = "No valid diagram name!"
        dlg.ShowDialog(Me)
        dlg.Dispose()
    End Sub
End Class
