Imports Lassalle.Flow
Imports Lassalle.PrnFlow
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D

Partial Public Class frmDiagram
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
