Imports System.IO
Imports Tests.PictureViewerTests

''' <summary>
''' Printing goes to the cups-pdf printer that stubs/printer.sh sets up as the default: each job
''' becomes a PDF in the PDF folder of the user's home.
''' </summary>
Public Class PictureViewerPrintTests

    Private Shared ReadOnly PdfFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    ''' <summary>
    ''' Runs a program and returns all of its standard output. Reading to the end before WaitForExit
    ''' keeps a full output pipe from blocking the program.
    ''' </summary>
    Private Shared Function Run(command As String, arguments As String) As String
        Using p = Process.Start(New ProcessStartInfo(command, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function

    Private Shared Function Pdfs() As String()
        ' Gives an empty list when the folder does not exist yet, so Except in PrintedPages still
        ' works before the first job.
        Return If(Directory.Exists(PdfFolder), Directory.GetFiles(PdfFolder, "*.pdf"), {})
    End Function

    ''' <summary>Waits for the PDF of the one new print job and renders its pages at 72 dpi.</summary>
    Private Shared Function PrintedPages(before As String()) As Bitmap()
        ' Polls every half second for up to 60 seconds, until a new PDF has appeared and lpstat -o
        ' lists no pending job, so the file is complete before it is read.
        Dim deadline = Date.Now.AddSeconds(60)
        Dim made As String()
        Do
            Threading.Thread.Sleep(500)
            made = Pdfs().Except(before).ToArray()
        Loop Until (made.Length > 0 AndAlso Run("lpstat", "-o").Trim() = "") OrElse Date.Now > deadline
        ' Exactly one new PDF is expected; on timeout with none, this fails instead of rendering
        ' nothing.
        Assert.Single(made)
        ' pdftoppm names its page images by adding page numbers to this prefix, so the prefix,
        ' built from the PDF's own name inside Folder, picks out this job's pages.
        Dim prefix = Path.Combine(Folder, Path.GetFileNameWithoutExtension(made(0)))
        ' At 72 dpi one pixel is one point. The paths are quoted because they may contain spaces.
        Run("pdftoppm", "-r 72 -png """ & made(0) & """ """ & prefix & """")
        Return Directory.GetFiles(Folder, Path.GetFileName(prefix) & "*.png").Select(Function(f) New Bitmap(f)).ToArray()
    End Function

    Private Shared Sub AssertRed(pixel As Color)
        ' Uses loose bounds for red, since printing and rendering may blend the colour; the
        ' pixel's value goes into the failure message.
        Assert.True(pixel.R > 200 AndAlso pixel.G < 60 AndAlso pixel.B < 60, pixel.ToString())
    End Sub

    <Fact>
    Public Sub PrintOutWithOkPrintsOnePageWithThePictureAPastedOneToo()
        ' The PDFs already there are recorded so that only this test's job is picked out.
        Dim before = Pdfs()
        Using form = Start(Picture("printed.png", Color.Red))
            ' Copy, clear and paste come first, so the page printed shows the pasted picture.
            form.Copybutton.PerformClick()
            form.ClearButton.PerformClick()
            form.PasteButton.PerformClick()
            Answering(Sub(dialog) Press(dialog, "OK"), Sub() form.PrintButton.PerformClick())
        End Using
        Dim page = Assert.Single(PrintedPages(before))
        ' The default page is portrait, so it is taller than it is wide.
        Assert.True(page.Height > page.Width)
        ' The picture is expected at the page's top-left corner, so (15,15) lies on it. The 40 by
        ' 30 picture is far smaller than the page, so the centre stays white.
        AssertRed(page.GetPixel(15, 15))
        Assert.Equal(Color.White.ToArgb(), page.GetPixel(page.Width \ 2, page.Height \ 2).ToArgb())
    End Sub

    <Fact>
    Public Sub PrintOutCancelPrintsNothing()
        Using form = Start(Picture("not printed.png", Color.Red))
            Dim printed = False
            ' BeginPrint is raised when printing starts, so printed staying False shows that
            ' Cancel stopped the job.
            AddHandler form.PrintDocument1.BeginPrint, Sub() printed = True
            Answering(Sub(dialog) Press(dialog, "Cancel"), Sub() form.PrintButton.PerformClick())
            Assert.False(printed)
        End Using
    End Sub

    <Fact>
    Public Sub PreviewShowsThePageWithThePicture()
        Dim shown As Bitmap = Nothing
        Using form = Start(Picture("previewed.png", Color.Red))
            Answering(Sub(dialog)
                          ' The first PrintPreviewControl in the dialog is drawn into a bitmap
                          ' before Close, so the preview can be checked after the dialog is gone.
                          Dim preview = Find(Of PrintPreviewControl)(dialog, Function(c) True)
                          shown = New Bitmap(preview.Width, preview.Height)
                          preview.DrawToBitmap(shown, New Rectangle(Point.Empty, shown.Size))
                          Press(dialog, "Close")
                      End Sub, Sub() form.PreviewButton.PerformClick())
        End Using
        ' The preview's background colour is read from its top-left pixel.
        Dim background = shown.GetPixel(0, 0)
        ' The first pixel in row order that differs from the background is taken as the page's
        ' top-left corner; two pixels further in should lie on the picture.
        Dim corner = (From y In Enumerable.Range(0, shown.Height) From x In Enumerable.Range(0, shown.Width)
                      Where shown.GetPixel(x, y) <> background Select New Point(x, y)).First()
        AssertRed(shown.GetPixel(corner.X + 2, corner.Y + 2))
    End Sub

    <Fact>
    Public Sub PageSetupLandscapePrintsALandscapePage()
        Dim before = Pdfs()
        Using form = Start(Picture("landscape.png", Color.Red))
            Answering(Sub(dialog)
                          ' The radio button's text carries the & of its access key, so it is
                          ' matched as L&andscape.
                          Find(Of RadioButton)(dialog, Function(r) r.Text = "L&andscape").PerformClick()
                          Press(dialog, "OK")
                      End Sub, Sub() form.PageSetupButton.PerformClick())
            Answering(Sub(dialog) Press(dialog, "OK"), Sub() form.PrintButton.PerformClick())
        End Using
        Dim page = Assert.Single(PrintedPages(before))
        ' After Landscape is chosen in page setup, the rendered page should be wider than it is
        ' tall.
        Assert.True(page.Width > page.Height)
        AssertRed(page.GetPixel(15, 15))
    End Sub

End Class
