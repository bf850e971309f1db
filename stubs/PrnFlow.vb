' Stand-in for the diagram library's printing class (namespace Lassalle.PrnFlow) that no registry
' serves: page setup, print and preview through the standard dialogs and one PrintDocument.
Imports System.Drawing.Printing
Imports Lassalle.Flow

Namespace Lassalle.PrnFlow

    Public Class PrnFlow
        Private ReadOnly m_Document As New PrintDocument
        Private m_Flow As AddFlow

        Public Sub New()
            AddHandler m_Document.PrintPage, AddressOf PrintPage
        End Sub

        ''' <summary>The page settings chosen here are the ones the next print and preview use.</summary>
        Public Sub PageSetup()
            Using dlg As New PageSetupDialog With {.Document = m_Document}
                dlg.ShowDialog()
            End Using
        End Sub

        Public Sub Print(ByVal flow As AddFlow)
            m_Flow = flow
            Using dlg As New PrintDialog With {.Document = m_Document}
                If dlg.ShowDialog() = DialogResult.OK Then m_Document.Print()
            End Using
        End Sub

        Public Sub Preview(ByVal flow As AddFlow)
            m_Flow = flow
            Using dlg As New PrintPreviewDialog With {.Document = m_Document}
                dlg.ShowDialog()
            End Using
        End Sub

        ''' <summary>
        ''' Draws the diagram inside the margins, shrunk to fit when it is larger. It is drawn on a bitmap
        ''' at three times the page's resolution first: Mono's printer graphics misplace and clip text.
        ''' </summary>
        Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Dim extent As New SizeF(1, 1)
            For Each nd As Node In m_Flow.Nodes
                If nd.Hidden Then Continue For
                extent = New SizeF(Math.Max(extent.Width, nd.Rect.Right), Math.Max(extent.Height, nd.Rect.Bottom))
            Next
            Dim bounds As Rectangle = e.MarginBounds
            Dim scale As Single = Math.Min(1, Math.Min(bounds.Width / extent.Width, bounds.Height / extent.Height))
            Using picture As New Bitmap(CInt(extent.Width * 3), CInt(extent.Height * 3)), g As Graphics = Graphics.FromImage(picture)
                g.Clear(Color.White)
                g.ScaleTransform(3, 3)
                g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                m_Flow.DrawItems(g)
                e.Graphics.DrawImage(picture, New RectangleF(bounds.X, bounds.Y, extent.Width * scale, extent.Height * scale))
            End Using
            e.HasMorePages = False
        End Sub
    End Class

End Namespace
