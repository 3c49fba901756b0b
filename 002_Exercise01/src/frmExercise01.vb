''' <summary>
''' Clicking the button moves TextBox1's text into TextBox2, then empties TextBox1.
''' </summary>
Public Class frmExercise01

    Private Sub btnMove_Click(sender As Object, e As EventArgs) Handles btnMove.Click
        TextBox2.Text = TextBox1.Text

        ' Clearing must follow the copy, or TextBox2 receives empty text.
        TextBox1.Text = ""

    End Sub
End Class
