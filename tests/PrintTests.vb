Imports System.Diagnostics
Imports System.Drawing.Printing
Imports System.IO
Imports System.Linq
Imports Lassalle.Flow

''' <summary>Page setup, print and print preview from the diagram window's File menu (JOBS 23); the printer is cups-pdf.</summary>
Public Class PrintTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own main window. This field
    ''' is declared before the diagram field, so it is set first and `NewDiagram` receives a shown
    ''' window.
    ''' </summary>
    Private ReadOnly main As frmPOA = MainWindow()
    Private ReadOnly child As frmDiagram = NewDiagram(main, "fd", "Print")

    Public Sub New()
        ' The constructor runs after both field initializers, so every test starts from the two
        ' processes joined by one flow.
        OrderFlow(child)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' `Shut` clears each diagram's changed flag before disposing, so no save question blocks
        ' teardown.
        Shut(main)
    End Sub

    ''' <summary>
    ''' The folder is polled for new PDF files. It may not exist until the first print, which is why
    ''' both readers check `Directory.Exists`.
    ''' </summary>
    Private Shared ReadOnly PdfFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    ''' <summary>Waits for a PDF that was not there before and gives its page as a picture, from pdftoppm.</summary>
    Private Shared Function NewPdf(ByVal before As String(), ByRef pageSize As String) As Bitmap
        ' 120 tries at 250 ms each gives roughly 30 seconds before the timeout is thrown.
        For attempt As Integer = 1 To 120
            Dim found As String = If(Directory.Exists(PdfFolder), Directory.GetFiles(PdfFolder, "*.pdf").Except(before).FirstOrDefault(), Nothing)
            ' A file of zero length may still be being written. Once it has content, the further
            ' half-second sleep gives the writer time to finish before it is read.
            If found IsNot Nothing AndAlso New FileInfo(found).Length > 0 Then
                Threading.Thread.Sleep(500)
                ' `pageSize` receives the whole "Page size:" line of the pdfinfo output. `First`
                ' throws if no such line exists.
                pageSize = Run("pdfinfo", found).Split({vbLf}, StringSplitOptions.None).First(Function(l) l.StartsWith("Page size:"))
                Dim png As String = Path.Combine(Path.GetTempPath(), "tallerex-print")
                ' With -singlefile, pdftoppm writes the image to `png & ".png"` with no page
                ' suffix, so the next line can open it. Each call overwrites the same temp file.
                Run("pdftoppm", "-r 50 -singlefile -png """ & found & """ """ & png & """")
                Return New Bitmap(png & ".png")
            End If
            Threading.Thread.Sleep(250)
        Next
        Throw New TimeoutException("no PDF in " & PdfFolder)
    End Function

    Private Shared Function Run(ByVal program As String, ByVal arguments As String) As String
        Dim info As New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(info)
            ' Standard output is read to the end before waiting. Otherwise a child that filled the
            ' pipe could never exit.
            Dim text As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return text
        End Using
    End Function

    ''' <summary>
    ''' The snapshot is taken before printing, so `NewPdf` can find the new file as the set
    ''' difference.
    ''' </summary>
    Private Shared Function Existing() As String()
        Return If(Directory.Exists(PdfFolder), Directory.GetFiles(PdfFolder, "*.pdf"), New String() {})
    End Function

    Private Sub PrintOk()
        ' The timer ticks inside the print dialog's modal loop and presses OK on the first visible
        ' modal form.
        AnswerWhen(Function(f) f.Modal, Sub(f)
                                            ButtonWithText(f, "OK").PerformClick()
                                        End Sub)
        child.mnuPrint.PerformClick()
    End Sub

    <Fact>
    Public Sub Print_AfterAPreview_YieldsAPdfPageShowingTheDiagram()
        Preview()
        Dim before As String() = Existing()
        PrintOk()
        Dim size As String = Nothing
        ' More than 100 pixels near the process fill colour means the diagram was drawn on the
        ' printed page.
        Assert.True(Inked(NewPdf(before, size), Color.FromArgb(-5570646)).Count > 100)
    End Sub

    <Fact>
    Public Sub PageSetup_LandscapeIsWhatTheNextPrintUses()
        AnswerWhen(Function(f) f.Modal, Sub(f)
                            Dim landscape As RadioButton = AllControls(f).OfType(Of RadioButton)().First(Function(r) r.Text.Replace("&", "") = "Landscape")
                            landscape.Checked = True
                            ButtonWithText(f, "OK").PerformClick()
                        End Sub)
        child.mnuPageSetup.PerformClick()
        Dim before As String() = Existing()
        PrintOk()
        Dim size As String = Nothing
        NewPdf(before, size)
        ' For a line such as "Page size: 842 x 595 pts", every word that is not a number maps to
        ' -1 and is dropped. That leaves {842, 595}, and width greater than height means
        ' landscape.
        Dim numbers As Double() = size.Split(" "c).Select(Function(w) If(Double.TryParse(w, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, Nothing), Double.Parse(w, Globalization.CultureInfo.InvariantCulture), -1)).Where(Function(n) n >= 0).ToArray()
        Assert.True(numbers(0) > numbers(1), size)
    End Sub

    ''' <summary>File > Print Preview; gives the pages the preview dialog's document prints.</summary>
    Private Function Preview() As PreviewPageInfo()
        ' `pages` stays Nothing if the preview dialog is never answered.
        Dim pages As PreviewPageInfo() = Nothing
        Answer(Of PrintPreviewDialog)(Sub(d)
                                          ' `PreviewPrintController` renders each page to an image
                                          ' instead of a printer, so the dialog's own document can
                                          ' be inspected.
                                          Dim controller As New PreviewPrintController
                                          d.Document.PrintController = controller
                                          d.Document.Print()
                                          pages = controller.GetPreviewPageInfo()
                                          ' Closing the dialog ends its modal loop, so the menu
                                          ' click below can return.
                                          d.Close()
                                      End Sub)
        child.mnuPrintPreview.PerformClick()
        Return pages
    End Function

    <Fact>
    Public Sub PrintPreview_ShowsThePageWithTheWholeDiagramBordersIncluded()
        ' `Assert.Single` also checks that the whole diagram fits on exactly one page.
        Dim page As Bitmap = CType(Assert.Single(Preview()).Image, Bitmap)
        Dim ink As List(Of Point) = Inked(page, Color.FromArgb(-5570646))
        Assert.True(ink.Count > 100)
        ' The walk starts from the rightmost fill pixel and goes right, and in the next line from
        ' the lowest fill pixel going down.
        Assert.True(EndsInBorder(page, ink.OrderByDescending(Function(p) p.X).First(), New Size(1, 0)))
        Assert.True(EndsInBorder(page, ink.OrderByDescending(Function(p) p.Y).First(), New Size(0, 1)))
    End Sub

    ''' <summary>Whether the last pixel that is not white, going on from a fill pixel, is the grey of a border rather than cut-off fill.</summary>
    Private Shared Function EndsInBorder(ByVal page As Bitmap, ByVal at As Point, ByVal [step] As Size) As Boolean
        Dim last As Color = page.GetPixel(at.X, at.Y)
        Do
            at += [step]
            Dim c As Color = page.GetPixel(at.X, at.Y)
            If c.ToArgb() = Color.White.ToArgb() Then Exit Do
            last = c
        Loop
        ' A border is recognised by equal red, green and blue channels, i.e. some shade of grey.
        Return last.R = last.G AndAlso last.G = last.B
    End Function

    ''' <summary>The pixels of the page that have about the process fill colour, column by column from the left.</summary>
    Private Shared Function Inked(ByVal page As Bitmap, ByVal fill As Color) As List(Of Point)
        Dim found As New List(Of Point)
        ' The scan goes column by column, so points are ordered by x and then by y.
        For x As Integer = 0 To page.Width - 1
            For y As Integer = 0 To page.Height - 1
                Dim c As Color = page.GetPixel(x, y)
                ' A summed channel difference under 30 tolerates small shifts from rendering. For
                ' example, differences of 10, 10 and 9 total 29, which passes.
                If Math.Abs(CInt(c.R) - fill.R) + Math.Abs(CInt(c.G) - fill.G) + Math.Abs(CInt(c.B) - fill.B) < 30 Then found.Add(New Point(x, y))
            Next
        Next
        Return found
    End Function
End Class
