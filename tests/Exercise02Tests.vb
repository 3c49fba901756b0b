''' <summary>
''' Checks that each button on the first form shows its matching form with the right caption. The
''' default form instances are shared across both tests, so each test closes both of the forms it
''' opened.
''' </summary>
Public Class Exercise02Tests

    ' The default instances, as My.MyApplication makes frmFirstForm the main form.
    Private ReadOnly forms As Exercise_02.My.MyProject.MyForms = Exercise_02.My.MyProject.Forms

    <Fact>
    Public Sub ShowForm2ShowsTheSecondForm()
        forms.frmFirstForm.Show()
        forms.frmFirstForm.btnShowSecondForm.PerformClick()
        Assert.True(forms.frmSecondForm.Visible)
        Assert.Equal("Second Form", forms.frmSecondForm.Text)
        ' Closing a shown default instance disposes it, so the next test's access through forms
        ' gets a fresh form rather than this one.
        forms.frmSecondForm.Close()
        forms.frmFirstForm.Close()
    End Sub

    <Fact>
    Public Sub ShowForm3ShowsTheThirdForm()
        forms.frmFirstForm.Show()
        forms.frmFirstForm.btnShowThirdForm.PerformClick()
        Assert.True(forms.frmThirdForm.Visible)
        Assert.Equal("Third Form", forms.frmThirdForm.Text)
        forms.frmThirdForm.Close()
        forms.frmFirstForm.Close()
    End Sub

End Class
