''' <summary>
''' Dialog whose OK button closes it and reports OK to its caller.
''' </summary>
Public Class dlgChangeNodeProp

    Private Sub btnChNodePropOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChNodePropOk.Click
        ' On a form shown with ShowDialog, setting this value closes it.
        Me.DialogResult = DialogResult.OK
    End Sub


End Class
