' A single-window memo editor built on one multiline text box: menu handlers open and save plain
' text files through the Visual Basic file-number functions, recolour the text, and show modal
' input prompts. Printing and print preview share one flow. A handler copies the box text into
' strprint and hands PrintDocument1 to a dialog, and the PrintPage handler then takes text from
' the front of strprint one page at a time. Page settings live in the single Pagesetting object,
' which the page setup dialog edits and every print path assigns to the document before printing.
Imports System.Drawing.Printing

Public Class Form1
    Const ApplicationName = "MyMemo"
    ''' <summary>
    ''' Holds the text not yet printed. PrintPage shortens it after each page, so it must be loaded
    ''' from the box before any print or preview starts.
    ''' </summary>
    Dim strprint As String
    ''' <summary>
    ''' This one instance is shared by reference with PageSetupDialog1 and PrintDocument1, so
    ''' margins and paper chosen in page setup reach every later print or preview.
    ''' </summary>
    Dim Pagesetting As New System.Drawing.Printing.PageSettings

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        '初期化設定
        Me.Text = ApplicationName
        TextBox1.Multiline = True
        TextBox1.ScrollBars = ScrollBars.Vertical 'スクロールバー
        ' Docking to Fill makes the box grow and shrink with the form.
        TextBox1.Dock = DockStyle.Fill 'TextBLOXをフォーム全体にした　（可変にする）
    End Sub

    
    Private Sub 保存ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim sFileName As String = SaveFileDialog1.FileName
            Dim hFile As Integer = FreeFile()
            ' OpenMode.Output creates the file or truncates an existing one, and Print writes the
            ' text as it is, without adding a line ending.
            FileOpen(hFile, sFileName, OpenMode.Output)
            Print(hFile, TextBox1.Text)
            ' Called with no argument, FileClose closes every file opened through FileOpen, not
            ' only hFile.
            FileClose()
        End If
    End Sub

    Private Sub 開くToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        '既存のテキストファイルを開く
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The read loop below appends with &=, so the box has to be emptied first or the file
            ' would be added after the old text.
            TextBox1.Text = ""  '最初に内容をクリア
            Dim sFileName As String = OpenFileDialog1.FileName
            Dim hFile As Integer = FreeFile()
            Dim stline As String

            '既存テキストファイルオープン
            FileOpen(hFile, sFileName, OpenMode.Input)

            'ファイルの内容を最後まで読み込む
            Do While Not EOF(hFile)
                stline = LineInput(hFile)
                ' LineInput drops the line ending, and vbCrLf puts one back. A file whose last
                ' line had no ending therefore gains one.
                TextBox1.Text &= stline & vbCrLf
            Loop
            FileClose(hFile)
        End If

    End Sub

    Private Sub 印刷ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs)
        ' Assigning the shared object rather than a copy keeps the page setup choices in force.
        PrintDocument1.DefaultPageSettings = Pagesetting
        strprint = TextBox1.Text

        ' The document is attached before ShowDialog so the printer the user picks is stored in
        ' that document's settings.
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog = DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

    ''' <summary>
    ''' Runs once per page until HasMorePages is False. For example, with 5000 characters of which
    ''' 1800 fit, page one draws characters 0–1799 and leaves 3200 in strprint. The next call starts
    ''' from that remainder. Empty text gives PrintChars 0 and a single blank page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim font As New Font("Ms UI Gothic", 11)    'プリンタで使用するフォント
        Dim PrintChars As Integer   '印刷した文字数
        Dim Lines As Integer    '印刷した行数
        Dim format As New StringFormat    '文字列の描画フォーマット
        Dim PrintableText As String    '印刷する文字列
        '描画する矩形
        Dim RectPrintableArea = New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, _
                                               e.MarginBounds.Width, e.MarginBounds.Height)
        '描画する大きさ
        Dim sizePrintableArea = New SizeF(e.MarginBounds.Width, e.MarginBounds.Height _
                                          - font.GetHeight(e.Graphics))
        '印刷可能な行数、文字数の取得
        e.Graphics.MeasureString(strprint, font, sizePrintableArea, format, _
                                 PrintChars, Lines)
        ' MeasureString is given a height one font line shorter than the margin box, so the
        ' characters it counts in PrintChars stop at least a line above the bottom. The same count
        ' then cuts the page's text, and the drawn text stays inside RectPrintableArea.
        PrintableText = strprint.Substring(0, PrintChars)   'ページに収まる文字列

        '文字列の印刷
        e.Graphics.DrawString(PrintableText, font, Brushes.Black, RectPrintableArea, format)

        '次の印刷すべき文字列があるかどうか
        If PrintChars < strprint.Length Then
            'まだ印刷する文字列がある
            strprint = strprint.Substring(PrintChars)
            ' Reporting another page makes the print system call this handler again with the
            ' shortened strprint.
            e.HasMorePages = True
        Else
            '文字列が終わった
            e.HasMorePages = False
            ' Putting the full text back lets a print follow a preview without a fresh copy. A
            ' preview renders its pages through this same handler and ends here.
            strprint = TextBox1.Text    '最初に戻す
        End If
        ' Font and StringFormat are created on every page, so they are released at the end of each
        ' call.
        font.Dispose()
        format.Dispose()
    End Sub


    Private Sub 印刷プレビューToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        PrintDocument1.DefaultPageSettings = Pagesetting
        strprint = TextBox1.Text
        ' The preview dialog draws its pages by calling the PrintPage handler, which uses up
        ' strprint as a real print would.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub ページ設定ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ページ設定ToolStripMenuItem.Click
        ' The dialog edits Pagesetting in place, so no result check is needed to keep the changes.
        PageSetupDialog1.PageSettings = Pagesetting
        PageSetupDialog1.ShowDialog()
    End Sub



    Private Sub 印刷ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub 終了ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ' Application.Exit closes all forms and ends the message loop, with no prompt about
        ' unsaved text.
        Application.Exit()
    End Sub


    Private Sub 印刷PToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 印刷PToolStripMenuItem.Click
        PrintDocument1.DefaultPageSettings = Pagesetting
        strprint = TextBox1.Text

        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog = DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub 印刷プレビューVToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 印刷プレビューVToolStripMenuItem.Click
        PrintDocument1.DefaultPageSettings = Pagesetting
        strprint = TextBox1.Text
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' The box is cleared only once a file is chosen, so cancelling keeps its text.
    ''' </summary>
    Private Sub 開くOToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 開くOToolStripMenuItem.Click
        ' 既存のテキストファイルを開く
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' 最初に内容をクリア
            TextBox1.Text = ""
            Dim sFileName As String = OpenFileDialog1.FileName
            Dim hFile As Integer = FreeFile()
            Dim stline As String

            ' 既存テキストファイルオープン
            FileOpen(hFile, sFileName, OpenMode.Input)

            ' ファイルの内容を最後まで読み込む
            Do While Not EOF(hFile)
                stline = LineInput(hFile)
                TextBox1.Text &= stline & vbCrLf
            Loop
            FileClose(hFile)
        End If

    End Sub

    Private Sub 編集EToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub 上書き保存SToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 上書き保存SToolStripMenuItem.Click
        ' A file name is asked for on every save, because the form keeps no record of the file
        ' last opened or saved.
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim sFileName As String = SaveFileDialog1.FileName
            Dim hFile As Integer = FreeFile()
            FileOpen(hFile, sFileName, OpenMode.Output)
            Print(hFile, TextBox1.Text)
            FileClose()
        End If
    End Sub

    Private Sub 新規作成NToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 新規作成NToolStripMenuItem.Click
        ' Only the box is cleared. Colour and page settings stay as they were.
        TextBox1.Text = ""
    End Sub

    Private Sub 終了XToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 終了XToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub 内容CToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 内容CToolStripMenuItem.Click
        ' ShowDialog is modal and blocks this form until the new Form2 instance closes.
        Dim myDialog As New Form2()
        myDialog.ShowDialog()
    End Sub


    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub 印刷ToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub そのまま印刷ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles そのまま印刷ToolStripMenuItem.Click
        PrintDocument1.DefaultPageSettings = Pagesetting
        strprint = TextBox1.Text

        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog = DialogResult.OK Then
            PrintDocument1.Print()
        End If

    End Sub

    Private Sub ヘルプHToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ヘルプHToolStripMenuItem.Click

    End Sub

    Private Sub ファイルFToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ファイルFToolStripMenuItem.Click

    End Sub

    Private Sub 算数プリントHToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub 算数プリントHToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub 青ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 青ToolStripMenuItem.Click
        ' ForeColor colours all the text in the box, not only the selection.
        TextBox1.ForeColor = Color.Blue
    End Sub

    Private Sub 赤ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 赤ToolStripMenuItem.Click
        TextBox1.ForeColor = Color.Red
    End Sub

    Private Sub 黄色ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 黄色ToolStripMenuItem.Click
        TextBox1.ForeColor = Color.Yellow
    End Sub

    Private Sub 緑ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 緑ToolStripMenuItem.Click
        TextBox1.ForeColor = Color.LimeGreen
    End Sub

    Private Sub 紫ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 紫ToolStripMenuItem.Click
        TextBox1.ForeColor = Color.Purple
    End Sub

    Private Sub 黒ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 黒ToolStripMenuItem.Click
        TextBox1.ForeColor = Color.Black
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub 入力テストToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 入力テストToolStripMenuItem.Click

    End Sub

    Private Sub アルファベットToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles アルファベットToolStripMenuItem.Click
        Dim Message As String = ""
        ' The prompt repeats until the entry matches the string exactly, including case. Cancel or
        ' closing the box returns an empty string, which never matches, so the prompt shows again.
        Do While Message <> "peldalio"
            Message = InputBox("「peldalio」と入力すればテストは終了します", "入力テスト")
        Loop
    End Sub

    Private Sub ひらがなToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ひらがなToolStripMenuItem.Click
        Dim Message As String = ""
        ' The match is an exact string comparison, so the hiragana has to be entered exactly as
        ' written here.
        Do While Message <> "だんごはおいしい"
            Message = InputBox("「だんごはおいしい」と入力すればテストは終了します", "入力テスト")
        Loop
    End Sub

    Private Sub 漢字ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles 漢字ToolStripMenuItem.Click
        Dim Message As String = ""
        ' The kanji are matched exactly. Text that still has the reading in kana does not end the
        ' loop.
        Do While Message <> "亜意卯絵尾"
            Message = InputBox("「亜意卯絵尾」と入力すればテストは終了します※亜意卯絵尾の読みはあいうえおです", "入力テスト")
        Loop
    End Sub

    Private Sub インターネットアクセスToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

    End Sub
End Class
