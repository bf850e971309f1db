' Stand-in for the diagram library's printing class (namespace Lassalle.PrnFlow) that no registry
' serves: page setup, print and preview through the standard dialogs. One PrintDocument keeps the
' page settings; each print and preview runs on a new document that shares them, because Mono's
' preview leaves its own print controller on the document it shows.
Imports System.Drawing.Printing
Imports Lassalle.Flow

Namespace Lassalle.PrnFlow

    Public Class PrnFlow
        Private ReadOnly m_Document As New PrintDocument
        Private m_Flow As AddFlow

        ''' <summary>The page settings chosen here are the ones the next print and preview use.</summary>
        Public Sub PageSetup()
            Using dlg As New PageSetupDialog With {.Document = m_Document}
                dlg.ShowDialog()
            End Using
        End Sub

        Public Sub Print(ByVal flow As AddFlow)
            m_Flow = flow
            Using doc As PrintDocument = NewDocument(), dlg As New PrintDialog With {.Document = doc}
                If dlg.ShowDialog() = DialogResult.OK Then doc.Print()
            End Using
        End Sub

        Public Sub Preview(ByVal flow As AddFlow)
            m_Flow = flow
            Using doc As PrintDocument = NewDocument(), dlg As New PrintPreviewDialog With {.Document = doc}
                dlg.ShowDialog()
            End Using
        End Sub

        Private Function NewDocument() As PrintDocument
            Dim doc As New PrintDocument With {.PrinterSettings = m_Document.PrinterSettings, .DefaultPageSettings = m_Document.DefaultPageSettings}
            AddHandler doc.PrintPage, AddressOf PrintPage
            Return doc
        End Function

        ''' <summary>
        ''' Draws the diagram, each node's border and shadow included, inside the margins, shrunk to fit when it is larger. It is drawn on a bitmap
        ''' at three times the page's resolution first: Mono's printer graphics misplace and clip text.
        ''' </summary>
        Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Dim extent As New SizeF(1, 1)
            For Each nd As Node In m_Flow.Nodes
                If nd.Hidden Then Continue For
                extent = New SizeF(Math.Max(extent.Width, nd.Rect.Right + nd.DrawWidth + 4), Math.Max(extent.Height, nd.Rect.Bottom + nd.DrawWidth + 4))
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
