' Forwards the save-diagram menu click to SaveFile and marks nodes in AddFlow1 by setting
' ImageIndex to -5 on those that have a parent.
Partial Public Class frmDiagram
    Inherits System.Windows.Forms.Form

    Private Sub SaveDiagramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveDiagramToolStripMenuItem.Click

        SaveFile()

    End Sub


    Private Sub MarkLinkLabels()
        Dim flowItem As Lassalle.Flow.Item
        For Each flowItem In AddFlow1.Items
            If TypeOf (flowItem) Is Lassalle.Flow.Node Then
                Dim node As Lassalle.Flow.Node
                node = CType(flowItem, Lassalle.Flow.Node)

                ' Nodes with no parent are left as they are, so only child nodes get the -5 image
                ' index.
                If node.Parent Is Nothing Then

                Else

                    node.ImageIndex = -5
                End If

            End If

        Next

    End Sub




End Class
