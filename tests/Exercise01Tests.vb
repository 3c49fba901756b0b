''' <summary>
''' Checks that Move puts the first box's text into the second, replacing what was there, and leaves
''' the first box empty, for both non-empty and empty text.
''' </summary>
Public Class Exercise01Tests

    <Theory>
    <InlineData("some text")>
    <InlineData("")>
    Public Sub MoveMovesTheTextAndEmptiesTheFirstBox(text As String)
        Using form As New Exercise_01.frmExercise01
            form.Show()
            form.TextBox1.Text = text
            form.TextBox2.Text = "old"
            form.btnMove.PerformClick()
            Assert.Equal(text, form.TextBox2.Text)
            Assert.Equal("", form.TextBox1.Text)
        End Using
    End Sub

End Class
