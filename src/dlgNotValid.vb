''' <summary>
''' Modal message form whose caller fills Label1; its OK button sets DialogResult.OK, closing it.
''' </summary>
Public Class dlgNotValid : Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

#End Region

    Private Sub btnNotValidOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotValidOk.Click
        DialogResult = DialogResult.OK
    End Sub
End Class
