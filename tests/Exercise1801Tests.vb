Imports System.IO

''' <summary>
''' Every test works on the one shared default MainForm and closes it at the end.
''' </summary>
Public Class Exercise1801Tests

    ' The default instance, as My.MyApplication makes MainForm the main form.
    Private ReadOnly form As Exercise_18_01.MainForm = Exercise_18_01.My.MyProject.Forms.MainForm

    ''' <summary>
    ''' xUnit builds this class anew for each test, so this shows the form again after the previous
    ''' test closed it.
    ''' </summary>
    Public Sub New()
        form.Show()
    End Sub

    <Fact>
    Public Sub SourceFillsThePathOnOkAndEmptiesItOnCancel()
        Dim source = Path.Combine(Folder, "chosen.txt")
        File.WriteAllText(source, "x")
        ' The answer types the file's full path and presses Open, so the text box should hold
        ' exactly that path.
        Answering(Sub(dialog) ChooseFile(dialog, source, "Open"), Sub() form.btnOpenFile.PerformClick())
        Assert.Equal(source, form.txtSource.Text)
        ' A cancelled choice must clear the path left by the previous one, not keep it.
        Answering(Sub(dialog) Press(dialog, "Cancel"), Sub() form.btnOpenFile.PerformClick())
        Assert.Equal("", form.txtSource.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub CreateBackupCopiesTheFileToBakAndSaysSo()
        Dim source = Path.Combine(Folder, "report.txt")
        File.WriteAllText(source, "the report")
        form.txtSource.Text = source
        Assert.Equal("The back-up of the file has been made.", MessageOf(Sub() form.btnCreateBackup.PerformClick()))
        Assert.Equal("the report", File.ReadAllText(Path.Combine(Folder, "report.BAK")))
        ' The source changes, but a second back-up with report.BAK already present is expected to
        ' fail and leave the first copy's text in place.
        File.WriteAllText(source, "changed")
        Assert.StartsWith("The back-up of the file could not be made. ", MessageOf(Sub() form.btnCreateBackup.PerformClick()))
        Assert.Equal("the report", File.ReadAllText(Path.Combine(Folder, "report.BAK")))
        form.Close()
    End Sub

    <Fact>
    Public Sub CreateBackupWithNoSourceSaysSoAndCopiesNothing()
        ' Folder is shared with other tests, so the check compares file counts before and after
        ' rather than expecting a fixed number.
        Dim before = Directory.GetFiles(Folder).Length
        form.txtSource.Text = ""
        Assert.Equal("No file was specified.", MessageOf(Sub() form.btnCreateBackup.PerformClick()))
        Assert.Equal(before, Directory.GetFiles(Folder).Length)
        form.Close()
    End Sub

End Class
