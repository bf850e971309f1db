Imports Lassalle.Flow

Partial Public Class frmDiagram
	Inherits System.Windows.Forms.Form

#Region "Enumerations"
	
#End Region
	
#Region "Variables"
	
#End Region

#Region "Windows Form Designer generated code "
	
#End Region 
End Class
