Imports System.IO
Imports System.Runtime.InteropServices
Imports PictureViewer

Public Class PictureViewerTests

    ' Mono's own entry for the process's command line, which it sets as it starts a program.
    <DllImport("__Internal")>
    Private Shared Function mono_runtime_set_main_args(argc As Integer, argv As String()) As Integer
    End Function

    ''' <summary>Starts Form1 as "mono PictureViewer.exe arguments" does.</summary>
    Friend Shared Function Start(ParamArray arguments As String()) As Form1
        ' The program's own path comes first, as on a real command line, so the picture paths
        ' follow it as they would when started from the shell.
        Dim commandLine = {GetType(Form1).Assembly.Location}.Concat(arguments).ToArray()
        mono_runtime_set_main_args(commandLine.Length, commandLine)
        Dim form As New Form1
        ' A path from the command line loads asynchronously, through the form's message loop.
        Dim loaded = arguments.Length = 0
        ' With no arguments nothing loads, so loaded starts True and the wait below ends at once.
        AddHandler form.PictureBox1.LoadCompleted, Sub() loaded = True
        form.Show()
        ' Pumps messages for up to 10 seconds so the asynchronous load can finish. On timeout the
        ' form is still returned, and the test's own checks then fail.
        Dim deadline = Date.Now.AddSeconds(10)
        Do Until loaded OrElse Date.Now > deadline
            Application.DoEvents()
        Loop
        Return form
    End Function

    ''' <summary>Writes a PNG of one colour with a white top-left pixel.</summary>
    Friend Shared Function Picture(name As String, colour As Color) As String
        ' The picture is 40 by 30. AssertShows samples (20,15) for the colour and (0,0) for the
        ' white pixel, so a shifted or flipped image fails.
        Dim file = Path.Combine(Folder, name)
        Using image As New Bitmap(40, 30)
            Using g = Graphics.FromImage(image)
                g.Clear(colour)
            End Using
            image.SetPixel(0, 0, Color.White)
            image.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    Private Shared Function NotAPicture() As String
        ' A plain text file, used to check that the form refuses a file it cannot read as a
        ' picture.
        Dim file = Path.Combine(Folder, "not a picture.txt")
        IO.File.WriteAllText(file, "text")
        Return file
    End Function

    Friend Shared Sub AssertShows(form As Form1, colour As Color, path As String)
        ' If no picture is shown, the cast gives Nothing and GetPixel fails.
        Dim image = CType(form.PictureBox1.Image, Bitmap)
        Assert.Equal(colour.ToArgb(), image.GetPixel(20, 15).ToArgb())
        Assert.Equal(Color.White.ToArgb(), image.GetPixel(0, 0).ToArgb())
        ' TextBox1 holds the shown picture's path, or Copied Image after a paste.
        Assert.Equal(path, form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub StartWithAnImagePathShowsThePictureAndItsPath()
        Dim file = Picture("from command line.png", Color.Red)
        Using form = Start(file)
            AssertShows(form, Color.Red, file)
        End Using
    End Sub

    <Fact>
    Public Sub ShowAPictureLoadsTheChosenFile()
        Dim file = Picture("shown.png", Color.Blue)
        Using form = Start()
            Answering(Sub(dialog) ChooseFile(dialog, file, "Open"), Sub() form.ShowButton.PerformClick())
            AssertShows(form, Color.Blue, file)
            ' A file that is no picture must give a message naming it, while the earlier picture
            ' and its path stay.
            Dim text = NotAPicture()
            ' The outer MessageOf waits only for a MessageBoxForm, so the file dialog is left to
            ' the inner Answering. The message box can only appear after that dialog closes.
            Assert.Equal(text & " is not a picture.", MessageOf(Sub() Answering(Sub(dialog) ChooseFile(dialog, text, "Open"), Sub() form.ShowButton.PerformClick())))
            AssertShows(form, Color.Blue, file)
        End Using
    End Sub

    <Fact>
    Public Sub ClearAPictureRemovesIt()
        Using form = Start(Picture("cleared.png", Color.Green))
            Assert.NotNull(form.PictureBox1.Image)
            form.ClearButton.PerformClick()
            Assert.Null(form.PictureBox1.Image)
        End Using
    End Sub

    <Fact>
    Public Sub BackgroundColourTakesThePickedColourAndCancelKeepsIt()
        Using form = Start()
            Dim before = form.PictureBox1.BackColor
            Dim pick = Sub(button As String) Answering(
                Sub(dialog)
                    ' A click at (2,2) on the first small colour swatch picks a colour. The test
                    ' relies on that colour differing from the starting background.
                    Raise(Find(Of Control)(dialog, Function(c) c.GetType().Name = "SmallColorControl"), "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
                    Press(dialog, button)
                End Sub, Sub() form.BackgroundColourButton.PerformClick())
            pick("OK")
            Assert.NotEqual(before, form.PictureBox1.BackColor)
            Assert.Equal(form.ColorDialog1.Color, form.PictureBox1.BackColor)
            ' The background is reset first, so Cancel is checked against a known colour rather
            ' than the one just picked.
            form.PictureBox1.BackColor = before
            pick("Cancel")
            Assert.Equal(before, form.PictureBox1.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub CloseClosesTheForm()
        ' Close is expected to dispose the form, so no Using block wraps it.
        Dim form = Start()
        form.CloseButton.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Theory>
    <InlineData(1, "saved.png", "89504E47")>
    <InlineData(2, "saved.jpg", "FFD8FF")>
    <InlineData(3, "saved.bmp", "424D")>
    <InlineData(4, "saved.gif", "474946")>
    Public Sub SaveAsWritesTheFormatOfTheChosenFilter(filter As Integer, name As String, header As String)
        Dim file = Path.Combine(Folder, name)
        Using form = Start(Picture("to save.png", Color.Red))
            Answering(Sub(dialog)
                          ' The first DropDownList combo box is taken as the file-type list.
                          ' filter is 1-based and SelectedIndex is 0-based, so filter 2 selects
                          ' the second entry.
                          Find(Of ComboBox)(dialog, Function(c) c.DropDownStyle = ComboBoxStyle.DropDownList).SelectedIndex = filter - 1
                          ChooseFile(dialog, file, "Save")
                      End Sub, Sub() form.SaveButton.PerformClick())
        End Using
        ' BitConverter.ToString writes the bytes as hex pairs joined by dashes. Removing the
        ' dashes lets StartsWith compare against the header column, for example 424D for filter 3.
        Assert.StartsWith(header, BitConverter.ToString(IO.File.ReadAllBytes(file)).Replace("-", ""))
    End Sub

    <Fact>
    Public Sub SaveAsCancelOrWithNoPictureWritesNoFile()
        ' Neither a cancelled save nor a save after the picture is cleared may create the file.
        Dim file = Path.Combine(Folder, "cancelled.png")
        Using form = Start(Picture("not saved.png", Color.Red))
            Answering(Sub(dialog) ChooseFile(dialog, file, "Cancel"), Sub() form.SaveButton.PerformClick())
            form.ClearButton.PerformClick()
            Answering(Sub(dialog) ChooseFile(dialog, file, "Save"), Sub() form.SaveButton.PerformClick())
        End Using
        Assert.False(IO.File.Exists(file))
    End Sub

    <Fact>
    Public Sub DroppingAFileOnThePictureBoxOrTheFormShowsIt()
        Using form = Start()
            ' A drop is raised through OnDragDrop with FileDrop data holding one path, the way
            ' Windows Forms delivers a file let go on the control.
            Dim drop = Sub(target As Control, file As String) Raise(target, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, {file}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.None))
            ' Both the picture box and the form itself should accept a dropped file.
            For Each target As Control In {form.PictureBox1, form}
                Dim file = Picture("dropped on " & target.Name & ".png", Color.Orange)
                drop(target, file)
                AssertShows(form, Color.Orange, file)
            Next
            ' The dropped picture and its path stay when Show a Picture is cancelled or a file that is no picture is dropped.
            Dim shown = form.TextBox1.Text
            ' A cancelled Show a Picture dialog must leave the dropped picture and its path as
            ' they were.
            Answering(Sub(dialog) Press(dialog, "Cancel"), Sub() form.ShowButton.PerformClick())
            AssertShows(form, Color.Orange, shown)
            Dim text = NotAPicture()
            Assert.Equal(text & " is not a picture.", MessageOf(Sub() drop(form, text)))
            AssertShows(form, Color.Orange, shown)
        End Using
    End Sub

    <Fact>
    Public Sub DragEnterTakesFileDropsAndRefusesOtherData()
        Using form = Start()
            ' Raises DragEnter with every effect allowed and returns the effect the handler chose.
            Dim enter = Function(data As DataObject)
                            Dim e As New DragEventArgs(data, 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
                            Raise(form.PictureBox1, "OnDragEnter", e)
                            Return e.Effect
                        End Function
            Assert.Equal(DragDropEffects.Copy, enter(New DataObject(DataFormats.FileDrop, {"a.png"})))
            ' Text that looks like a file name is still refused; only FileDrop data gives Copy.
            Assert.Equal(DragDropEffects.None, enter(New DataObject(DataFormats.Text, "a.png")))
        End Using
    End Sub

End Class
