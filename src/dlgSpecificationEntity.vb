' Dialog form whose only handled event, the OK click, reports DialogResult.OK to the code that
' opened it.
Option Strict Off
Option Explicit On

Public Class dlgSpecificationEntity
	Inherits System.Windows.Forms.Form
	
	
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
	
#End Region
	
	Private Sub btnChNodePropOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChNodePropOk.Click
		' Setting DialogResult on a form opened with ShowDialog also closes it.
		Me.DialogResult = System.Windows.Forms.DialogResult.OK
	End Sub
	
End Class
