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

        ' Drops the extension but keeps its dot, so "C:\docs\report.txt" becomes
        ' "C:\docs\report." and then "C:\docs\report.BAK".
        Destination = System.IO.Path.ChangeExtension(Source, ".") ' Destinatino = Source file path up to the dot of its extension
        Destination += "BAK" ' Destination ends with BAK extantion

        ' Without an overwrite flag, File.Copy throws if the backup file already exists, and it
        ' throws if the source file does not; the message then says why, and no backup is made.
        Try
            System.IO.File.Copy(txtSource.Text, Destination) ' copy the original file and save as Backup with BAK extension
        Catch ex As System.IO.IOException
            MessageBox.Show("The back-up of the file could not be made. " & ex.Message)
            Exit Sub
        End Try

        MessageBox.Show("The back-up of the file has been made.")
    End Sub

End Class
