Public Class MainForm


    Private Sub btnOpenFile_Click(sender As Object, e As EventArgs) Handles btnOpenFile.Click
        OpenFileDialog1.Title = "Select a Flie"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "All Files (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1

        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then ' When Open Button Click, Will Open File Dialog Window
            txtSource.Text = OpenFileDialog1.FileName  ' Source = open File Path And Name
        Else
            ' Clearing the path on Cancel makes Create Backup report that no file was specified.
            txtSource.Text = ""
        End If

    End Sub

    Private Sub btnCreateBackup_Click(sender As Object, e As EventArgs) Handles btnCreateBackup.Click
        Dim Source, Destination As String ' Declare variables
        Source = txtSource.Text ' Source to open file path

        If Source.Length = 0 Then ' if dont have source file path
            MessageBox.Show("No file was specified.")
            Exit Sub
        End If

        ' Keeps all but the last three characters, so "C:\docs\report.txt" becomes
        ' "C:\docs\report." and then "C:\docs\report.BAK".
        Destination = Strings.Left(Source, Source.Length - 3) ' Destinatino = Remove last 3 letter from Source file path
        Destination += "BAK" ' Destination ends with BAK extantion

        ' Without an overwrite flag, File.Copy throws if the backup file already exists.
        System.IO.File.Copy(txtSource.Text, Destination) ' copy the original file and save as Backup with last 3 string with BAK

        MessageBox.Show("The back-up of the file has been made.")
    End Sub

End Class
