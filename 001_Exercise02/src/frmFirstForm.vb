''' <summary>
''' Opens the second or third form when its matching button is clicked.
''' </summary>
Public Class frmFirstForm

    Private Sub btnShowSecondForm_Click(sender As Object, e As EventArgs) Handles btnShowSecondForm.Click
        ' Show opens the default instance without blocking, so this form stays usable meanwhile.
        frmSecondForm.Show() 'show second form

    End Sub

    Private Sub btnShowThirdForm_Click(sender As Object, e As EventArgs) Handles btnShowThirdForm.Click
        frmThirdForm.Show() 'show third form 
    End Sub
End Class
