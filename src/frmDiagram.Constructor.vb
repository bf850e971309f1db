' Builds the diagram form from its designer layout and, on disposal, releases the designer's
' component container before the base form's own cleanup.
Imports Lassalle.Flow
Imports Lassalle.PrnFlow

Partial Public Class frmDiagram
    Inherits System.Windows.Forms.Form

    Private DrawMode As Boolean = False
    Private activeChild As frmDiagram = ActiveMdiChild
    Dim myParent As frmPOA = MdiParent
    Private CloseModel As Boolean = False

    Private m_sendStepEvent As Boolean = False

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only when disposing is True, so nothing is released
        ' here on the finalizer path.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
