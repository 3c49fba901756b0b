Imports Tests.PictureViewerTests

Public Class PictureViewerClipboardTests

    Public Sub New()
        ' Clearing the system clipboard before each test keeps an image copied by an earlier test
        ' from making a paste or ContainsImage pass.
        Clipboard.Clear()
    End Sub

    <Fact>
    Public Sub CopyClearPasteShowsTheCopiedPictureAgain()
        Using form = Start(Picture("copied.png", Color.Purple))
            form.Copybutton.PerformClick()
            form.ClearButton.PerformClick()
            form.PasteButton.PerformClick()
            ' The pasted picture keeps its colour and white corner, and the path box shows Copied
            ' Image instead of a file path.
            AssertShows(form, Color.Purple, "Copied Image")
        End Using
    End Sub

    <Fact>
    Public Sub CopyWithNoPicturePutsNothingOnTheClipboard()
        Using form = Start()
            form.Copybutton.PerformClick()
            Assert.False(Clipboard.ContainsImage())
            form.PasteButton.PerformClick()
            Assert.Null(form.PictureBox1.Image)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickAndTheContextMenuCopyAndPaste()
        Using form = Start(Picture("double-clicked.png", Color.Teal))
            ' Double-clicking the picture box is expected to copy the picture, as the Copy button
            ' does.
            Raise(form.PictureBox1, "OnDoubleClick", EventArgs.Empty)
            form.ClearButton.PerformClick()
            form.PictureViewerに画像を貼り付けToolStripMenuItem.PerformClick()
            AssertShows(form, Color.Teal, "Copied Image")
        End Using
        ' The second form checks the context menu's own copy item, with a different colour so the
        ' first picture cannot pass for it.
        Using form = Start(Picture("menu-copied.png", Color.Navy))
            form.画像をクリップボードにコピーToolStripMenuItem.PerformClick()
            form.ClearButton.PerformClick()
            form.PictureViewerに画像を貼り付けToolStripMenuItem.PerformClick()
            AssertShows(form, Color.Navy, "Copied Image")
        End Using
    End Sub

End Class
