''' <summary>
''' Clicking OK sets DialogResult to OK, closing the dialog when shown modally.
''' </summary>
Public Class dlgSpecificationFlow

    Private Sub btnChNodePropOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChNodePropOk.Click

        DialogResult = DialogResult.OK

    End Sub
End Class
