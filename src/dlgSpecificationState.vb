Option Strict Off
Option Explicit On
Public Class dlgSpecificationState
    Inherits System.Windows.Forms.Form

#Region "Constructor"

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

    Private Sub btnChNodePropOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChNodePropOk.Click
        ' OK has no DialogResult in the designer; setting it here closes the modal dialog.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
