Public Class Form1

    ' 機能名: Picture Viewer
    ' 機能説明: GUIを用いて画像を表示する


    '   表示するファイル名
    Public FileName As String
    ' プリントデータ
    Public printData As Image

    ''' <summary>
    ''' These hide the inherited drag events by name; the handlers below bind through MyBase, so
    ''' they still receive the form's own drag events.
    ''' </summary>
    Public Shadows Event DragEnter As System.Windows.Forms.DragEventHandler
    Public Shadows Event DragDrop As System.Windows.Forms.DragEventHandler

    'フォームの読み込み時にコマンドラインが存在するの場合画像を表示する
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '  右クリックメニューを有効にする
        PictureBox1.ContextMenuStrip = Me.ContextMenuStrip1
        '  ひとまず、ファイル名を表示しておく
        TextBox1.Text = Command.Trim(ControlChars.Quote)
        '  ひとまず、画像を表示しておく
        PictureBox1.ImageLocation = TextBox1.Text
    End Sub


    '  クリックすると画像を表示する
    Private Sub ShowButton_click(sender As Object, e As EventArgs) Handles ShowButton.Click

        '  ダイアログボックスの中でOKボタン(Choice開始)を押すか、押さないかで分岐
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            '  OKボタンが押された場合
            Try
                PictureBox1.Load(OpenFileDialog1.FileName)
                TextBox1.Text = OpenFileDialog1.FileName
            Catch ex As OutOfMemoryException
                ' GDI+ reports a file that holds no picture as out of memory; the picture shown stays.
                MessageBox.Show(OpenFileDialog1.FileName & " is not a picture.")
            End Try
        End If
    End Sub

    '  クリックすると画像を消去する
    Private Sub ClearButton_Click(sender As Object, e As EventArgs) Handles ClearButton.Click
        '  （現在の）画像を取り除く
        PictureBox1.Image = Nothing
    End Sub
    ' クリックすると背景色を選べる
    Private Sub BackgroundColourButton_Click(sender As Object, e As EventArgs) Handles BackgroundColourButton.Click
        '  カラーダイアログボックス(Choice開始)を出して、選択された色を確認
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            '  OKが押された色を確認した場合は、色を現在ピクチャーボックスに代入する
            PictureBox1.BackColor = ColorDialog1.Color
        End If
    End Sub


    ' クリックで終了する
    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        '  フォームを閉じる
        Me.Close()

    End Sub
    ' クリックでページ設定画面を表示
    Private Sub PageSetupButton_Click(sender As Object, e As EventArgs) Handles PageSetupButton.Click
        'ページ設定ダイアログにドキュメントを設定
        PageSetupDialog1.Document = PrintDocument1
        'ページ設定ダイアログを表示
        PageSetupDialog1.ShowDialog()
    End Sub


    ' クリック印刷プレビュー
    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        '  印刷プレビューダイアログに印刷する[ドキュメント]を設定
        PrintPreviewDialog1.Document = PrintDocument1

        '  印刷プレビューを表示
        PrintPreviewDialog1.ShowDialog()
    End Sub

    ' クリックで印刷
    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles PrintButton.Click, PrintDialog1.HelpRequest
        'ドキュメントを設定
        Dim pd As New PrintDialog
        ' The dialog and Print share PrintDocument1, so the printer chosen here is the one used.
        pd.Document = PrintDocument1

        'PrintDialogを表示するメソッド
        Dim rs As DialogResult = pd.ShowDialog()

        'プリントボタンが押された時。この時点では印刷されない。
        If rs = DialogResult.OK Then
            '印刷実行
            PrintDocument1.Print()
        End If
    End Sub


    'イベントハンドラを作成していく
    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        '画像を読み込む
        Dim data As Image = PictureBox1.Image

        ' The picture shown in PictureBox1, a pasted one too, is drawn at the top-left of the
        ' page at its own size. With no picture shown the page stays blank.
        If data IsNot Nothing Then
            e.Graphics.DrawImage(data, 0, 0)
        End If

        '印刷するものが無くなったよっていう手続き処理
        e.HasMorePages = False  'もう印刷物は無いよ！
    End Sub

    '  ファイルのドラッグに対してイベントの発生前の発生処理
    Private Sub PictureBox1_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles PictureBox1.DragEnter, MyBase.DragEnter
        ' Only file drops are accepted. A None effect refuses the drop, so DragDrop never fires
        ' for other data.
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    '  ファイルのドラッグ後の発生処理
    Private Sub PictureBox1_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles PictureBox1.DragDrop, MyBase.DragDrop
        Dim dropFiles As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())
        Dim shownPath As String = Me.TextBox1.Text
        ' A drop carries an array of paths; when several files are dropped, only the first is
        ' used.
        Me.TextBox1.Text = dropFiles(0)
        ' Image.FromFile keeps the file open for as long as the image is alive, so the picture
        ' shown before is disposed once the new one replaces it.
        Dim shown As Image = PictureBox1.Image
        Try
            PictureBox1.Image = Image.FromFile(TextBox1.Text)
        Catch ex As OutOfMemoryException
            ' GDI+ reports a file that holds no picture as out of memory; the picture shown stays.
            MessageBox.Show(TextBox1.Text & " is not a picture.")
            Me.TextBox1.Text = shownPath
            Exit Sub
        End Try
        If shown IsNot Nothing Then
            shown.Dispose()
        End If
    End Sub

    '  ダブルクリックに対してクリップボードへ画像をコピーする
    Private Sub PictureBox1_DoubleClick(sender As Object, e As EventArgs) Handles PictureBox1.DoubleClick
        If PictureBox1.Image IsNot Nothing Then
            ' The guard skips copying when no image is shown; the button and menu copies use the
            ' same check.
            My.Computer.Clipboard.SetImage(PictureBox1.Image)
        End If
    End Sub
    '  コピーボタンに対してクリップボードへ画像をコピーする
    Private Sub Copybutton_Click(sender As Object, e As EventArgs) Handles Copybutton.Click
        If PictureBox1.Image IsNot Nothing Then
            My.Computer.Clipboard.SetImage(PictureBox1.Image)
        End If
    End Sub

    '  右クリックメニュー内のコピー機能をクリップボードへ画像をコピーする
    Private Sub 画像をクリップボードにコピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 画像をクリップボードにコピーToolStripMenuItem.Click
        If PictureBox1.Image IsNot Nothing Then
            My.Computer.Clipboard.SetImage(PictureBox1.Image)
        End If
    End Sub

    '  PasteButtonをクリックした場合
    Private Sub PasteButton_Click(sender As Object, e As EventArgs) Handles PasteButton.Click
        '  クリップボードに画像があるかを確認し、あったらPictureBox1へ貼り付け
        If My.Computer.Clipboard.ContainsImage Then
            ' A pasted image has no path, so the box shows a label instead of a file name.
            TextBox1.Text = "Copied Image"
            PictureBox1.Image = My.Computer.Clipboard.GetImage
        End If
    End Sub

    '  右クリックメニューから画像をクリップボードから貼り付け
    Private Sub PictureViewerに画像を貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PictureViewerに画像を貼り付けToolStripMenuItem.Click
        If My.Computer.Clipboard.ContainsImage Then
            TextBox1.Text = "Copied Image"
            PictureBox1.Image = My.Computer.Clipboard.GetImage
        End If
    End Sub

    '    Saveボタンをクリックした場合
    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        ' With no picture shown there is nothing to save, as with the copies.
        If PictureBox1.Image Is Nothing Then
            Exit Sub
        End If

        Dim stream As IO.Stream
        Dim save As New SaveFileDialog()
        ' FilterIndex counts from 1 in this order: 1 PNG, 2 JPEG, 3 BMP, 4 GIF. If the filter is
        ' reordered, the Select Case below must change with it.
        save.Filter = "Png Image|*.png|Jpeg Image|*.jpg|Bitmap Image|*.bmp|Gif Image|*.gif"
        ' With the dialog's default extension handling, this becomes "PictureBox1.png" when the
        ' first filter is chosen.
        save.FileName = "PictureBox1"
        '  save/openダイアログ表示
        If save.ShowDialog() <> DialogResult.OK Then
            ' Leaving here on cancel means OpenFile is never called and no file is created.
            Exit Sub
        End If
        '   ダイアログで選択されたファイルをストリームに関連づける
        stream = save.OpenFile()

        '　ファイル指定がされているか判定
        If (save.FileName <> "") Then

            ' どの形式を判定
            Select Case save.FilterIndex
                'png ---------------------------------------------------------------------
                Case 1
                    'streamに保存
                    PictureBox1.Image.Save(stream, Imaging.ImageFormat.Png)



                    'jpeg ---------------------------------------------------------------------
                Case 2
                    'streamに保存
                    PictureBox1.Image.Save(stream, Imaging.ImageFormat.Jpeg)


                    'bmp ---------------------------------------------------------------------
                Case 3
                    'streamに保存
                    PictureBox1.Image.Save(stream, Imaging.ImageFormat.Bmp)

                    'Gif ---------------------------------------------------------------------
                Case 4
                    'streamに保存
                    PictureBox1.Image.Save(stream, Imaging.ImageFormat.Gif)


            End Select

            'ファイルに書き込み
            stream.Close()

        End If
    End Sub


End Class
