Imports Lassalle.Flow
Imports Microsoft.VisualBasic
Public Class dlgSpecificationTransition
    Inherits System.Windows.Forms.Form

#Region " Windows Form-Designer generierter Code "

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        '(The sub InitializeComponent is somewhere in the Designer.vb-module)

    End Sub

#End Region
#Region "Designer Code"
 
#End Region



#Region "Event Procedures"

    Private Sub btnChNodePropOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChNodePropOk.Click
        ' The OK button has no DialogResult of its own, so setting it here is what closes the
        ' dialog.
        Me.DialogResult = DialogResult.OK
    End Sub

#End Region

End Class
