' Stand-in for the image calls of My.Computer.Clipboard, compiled into PictureViewer only.
' Under Mono, after SetImage the system clipboard answers ContainsImage True but GetImage gives
' Nothing, so Paste lost the copied picture. This keeps the copied image, gives a new copy of it
' on each GetImage as the system clipboard does, and still hands it on to the system clipboard.
Namespace My

    Partial Friend Class MyComputer

        Private ReadOnly clipboardStandIn As New ImageClipboard

        Public Shadows ReadOnly Property Clipboard As ImageClipboard
            Get
                Return clipboardStandIn
            End Get
        End Property

        Public Class ImageClipboard

            Private copied As Image

            Public Sub SetImage(image As Image)
                copied = New Bitmap(image)
                System.Windows.Forms.Clipboard.SetImage(image)
            End Sub

            Public Function ContainsImage() As Boolean
                Return System.Windows.Forms.Clipboard.ContainsImage()
            End Function

            Public Function GetImage() As Image
                Return If(System.Windows.Forms.Clipboard.GetImage(), CType(copied?.Clone(), Image))
            End Function

        End Class

    End Class

End Namespace
