Imports System.IO
Imports System.Linq
Imports 印刷プログラミング２

''' <summary>Each menu job of the main window, run through Form1's own menu items.</summary>
Public Class MenuTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new MenuTests for each test, so every test gets its own Form1, temporary
    ''' folder and page count, and Dispose removes them.
    ''' </summary>
    Private ReadOnly form As New Form1()
    ''' <summary>
    ''' A randomly named folder under the system temp path holds the files the open and save tests
    ''' write; it exists from construction on.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    ''' <summary>
    ''' This counts every PrintPage raised on PrintDocument1 during one test, whether the pages go
    ''' to a printer or a preview.
    ''' </summary>
    Private pages As Integer

    Sub New()
        form.Show()
        ' Added before any test body runs, so PrintCancelPrintsNothing can expect zero and the
        ' preview test can read how many pages were drawn.
        AddHandler form.PrintDocument1.PrintPage, Sub() pages += 1
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' The recursive delete also removes whatever files the test wrote into the folder.
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>Runs print, then waits for the PDF that the CUPS PDF queue writes and returns its text.</summary>
    Private Function PrintedText(print As Action) As String
        Dim pdfs = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        ' Files already in the PDF folder are recorded first, so only a file that appears after
        ' print counts as its output.
        Dim before = If(Directory.Exists(pdfs), Directory.GetFiles(pdfs), New String() {})
        print()
        ' This polls up to 300 times, 200 ms apart, which is about a minute.
        For i = 1 To 300
            Threading.Thread.Sleep(200)
            Dim added = If(Directory.Exists(pdfs), Directory.GetFiles(pdfs).Except(before).ToArray(), New String() {})
            ' The loop stops only when a new PDF exists and lpstat -o prints nothing, meaning no
            ' print job is still queued. The path is quoted for pdftotext, and its "-" output
            ' argument sends the text to stdout, which Run returns.
            If added.Length > 0 AndAlso Run("lpstat", "-o") = "" Then Return Run("pdftotext", """" & added(0) & """ -")
        Next
        ' Nothing is returned after the timeout, so the caller's Assert.Contains fails instead of
        ' the test hanging.
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs print with PrintDocument1 drawing into page images, and returns the number of text
    ''' lines drawn on each page: runs of pixel rows that hold a dark pixel.
    ''' </summary>
    Private Function PrintedLinesPerPage(print As Action) As Integer()
        ' The controller is set before print, so whatever print calls renders into page images
        ' rather than to a printer.
        Dim controller As New Printing.PreviewPrintController()
        form.PrintDocument1.PrintController = controller
        print()
        Return controller.GetPreviewPageInfo().Select(
            Function(page)
                Dim image = CType(page.Image, Bitmap)
                Dim lines = 0, previousDark = False
                For y = 0 To image.Height - 1
                    ' The row copy gives the lambda its own variable rather than the For iteration
                    ' variable, which VB warns about capturing.
                    Dim row = y
                    ' Only the left third of each row is scanned. A pixel counts as dark when its
                    ' alpha is over 128 and its brightness is under 0.5.
                    Dim dark = Enumerable.Range(0, image.Width \ 3).Select(Function(x) image.GetPixel(x, row)).Any(Function(pixel) pixel.A > 128 AndAlso pixel.GetBrightness() < 0.5)
                    ' Each block of dark rows counts once. For example, dark rows 10–20, blank
                    ' rows 21–25 and dark rows 26–36 count as 2 lines.
                    If dark AndAlso Not previousDark Then lines += 1
                    previousDark = dark
                Next
                Return lines
            End Function).ToArray()
    End Function

    Private Function MenuItem(name As String) As ToolStripItem
        ' The item is found as a non-public instance property of Form1. A misspelt name makes
        ' GetProperty return Nothing, and GetValue then throws.
        Return CType(form.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form), ToolStripItem)
    End Function

    Private Shared Function Run(program As String, arguments As String) As String
        ' Output can only be redirected when UseShellExecute is False.
        Dim info As New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using started = Process.Start(info)
            ' Stdout is read to its end before waiting, so a full pipe can't leave the child
            ' blocked while the test waits on it.
            Dim output = started.StandardOutput.ReadToEnd()
            started.WaitForExit()
            Return output
        End Using
    End Function

    <Fact>
    Sub NewEmptiesTheBox()
        form.TextBox1.Text = "memo"
        form.新規作成NToolStripMenuItem.PerformClick()
        Assert.Equal("", form.TextBox1.Text)
    End Sub

    <Fact>
    Sub OpenShowsTheFileLineByLineAndCancelKeepsTheText()
        form.TextBox1.Text = "unsaved"
        ' Cancel sets DialogResult, which closes the file dialog without a file being chosen.
        Answer(AddressOf Cancel)
        form.開くOToolStripMenuItem.PerformClick()
        Assert.Equal("unsaved", form.TextBox1.Text)

        Dim file = Path.Combine(folder, "memo.txt")
        IO.File.WriteAllText(file, "日本語の行" & vbLf & "second line")
        Answer(Enter(Of ComboBox)(file))
        form.開くOToolStripMenuItem.PerformClick()
        ' The LF in the file comes back as CRLF, and a CRLF follows the last line as well, so "a"
        ' & vbLf & "b" reads as "a" & vbCrLf & "b" & vbCrLf.
        Assert.Equal("日本語の行" & vbCrLf & "second line" & vbCrLf, form.TextBox1.Text)
    End Sub

    <Fact>
    Sub SaveWritesTheTextAsItIsOverAnExistingFile()
        Dim file = Path.Combine(folder, "memo.txt")
        IO.File.WriteAllText(file, "an older and longer text")
        form.TextBox1.Text = "新しい" & vbCrLf & "text"
        ' The first reply names the existing file. The second presses the default button of the
        ' next modal dialog that opens.
        Answer(Enter(Of ComboBox)(file), AddressOf Accept)
        form.上書き保存SToolStripMenuItem.PerformClick()
        ' An exact match proves the longer old content left no tail behind.
        Assert.Equal("新しい" & vbCrLf & "text", IO.File.ReadAllText(file))
    End Sub

    <Theory>
    <InlineData("印刷PToolStripMenuItem")>
    <InlineData("そのまま印刷ToolStripMenuItem")>
    Sub PrintAfterOkPrintsTheTextToTheDefaultPrinter(item As String)
        form.TextBox1.Text = "MyMemo 印刷テスト"
        Answer(AddressOf Accept)
        ' AddressOf binds to the item that MenuItem returns now, and PrintedText runs its
        ' PerformClick later.
        Assert.Contains("MyMemo 印刷テスト", PrintedText(AddressOf MenuItem(item).PerformClick))
    End Sub

    <Fact>
    Sub PrintCancelPrintsNothing()
        form.TextBox1.Text = "not printed"
        Answer(AddressOf Cancel)
        form.印刷PToolStripMenuItem.PerformClick()
        Assert.Equal(0, pages)
    End Sub

    <Fact>
    Sub PreviewIsGivenPrintDocument1AndRendersItsPages()
        form.TextBox1.Text = String.Join(vbCrLf, Enumerable.Range(1, 150))
        Dim shown As Printing.PrintDocument = Nothing
        Dim rendered = 0
        ' This reply runs while the preview is open, so reading pages here shows what the preview
        ' has already rendered.
        Answer(Sub(dialog)
                   shown = CType(dialog, PrintPreviewDialog).Document
                   rendered = pages
                   dialog.Close()
               End Sub)
        form.印刷プレビューVToolStripMenuItem.PerformClick()
        Assert.Same(form.PrintDocument1, shown)
        Assert.True(rendered > 1)
    End Sub

    <Fact>
    Sub PageSetupChangeIsUsedByTheNextPrintJob()
        Dim landscape = False
        ' The flag keeps the Landscape setting of the last page that was printed.
        AddHandler form.PrintDocument1.PrintPage, Sub(sender, e) landscape = e.PageSettings.Landscape
        Answer(Sub(dialog)
                   CType(dialog.Controls.Find("radio_landscape", True).Single(), RadioButton).Checked = True
                   Accept(dialog)
               End Sub)
        form.ページ設定ToolStripMenuItem.PerformClick()
        Answer(Sub(dialog) dialog.Close())
        form.印刷プレビューVToolStripMenuItem.PerformClick()
        Assert.True(landscape)
    End Sub

    <Fact>
    Sub PagingDrawsEveryLineOnceOverSeveralPagesAndAgainOnTheNextPass()
        form.TextBox1.Text = String.Join(vbCrLf, Enumerable.Range(1, 150).Select(Function(i) "line " & i))
        Answer(AddressOf Accept)
        Dim firstPass = PrintedLinesPerPage(AddressOf form.印刷PToolStripMenuItem.PerformClick)
        Assert.True(firstPass.Length > 1)
        ' A sum of 150 means each of the 150 lines was drawn exactly once across all the pages.
        Assert.Equal(150, firstPass.Sum())
        ' The preview window's own print button prints PrintDocument1 again, past the menu handlers.
        Assert.Equal(firstPass, PrintedLinesPerPage(AddressOf form.PrintDocument1.Print))

        form.TextBox1.Text = ""
        Answer(AddressOf Accept)
        ' Empty text still produces a single page, which holds no lines.
        Assert.Equal({0}, PrintedLinesPerPage(AddressOf form.印刷PToolStripMenuItem.PerformClick))
    End Sub

    <Fact>
    Sub HelpShowsForm2ModallyAndItsButtonClosesIt()
        Dim help As Form = Nothing
        Dim closedByButton = False
        Answer(Sub(dialog)
                   help = dialog
                   CType(dialog, Form2).Button1.PerformClick()
                   ' The flag is true only when the button itself hid the form. The fallback
                   ' Cancel still closes the form so the modal call returns.
                   closedByButton = Not dialog.Visible
                   If dialog.Visible Then dialog.DialogResult = DialogResult.Cancel
               End Sub)
        form.内容CToolStripMenuItem.PerformClick()
        Assert.Contains("入力して印刷するアプリケーションです。", Assert.IsType(Of Form2)(help).Label1.Text)
        Assert.True(closedByButton)
    End Sub

    <Theory>
    <InlineData("青ToolStripMenuItem", "Blue")>
    <InlineData("赤ToolStripMenuItem", "Red")>
    <InlineData("黄色ToolStripMenuItem", "Yellow")>
    <InlineData("緑ToolStripMenuItem", "LimeGreen")>
    <InlineData("紫ToolStripMenuItem", "Purple")>
    <InlineData("黒ToolStripMenuItem", "Black")>
    Sub ColourMenuSetsTheTextColour(item As String, colour As String)
        MenuItem(item).PerformClick()
        Assert.Equal(Color.FromName(colour), form.TextBox1.ForeColor)
    End Sub

    <Theory>
    <InlineData("アルファベットToolStripMenuItem", "peldalio")>
    <InlineData("ひらがなToolStripMenuItem", "だんごはおいしい")>
    <InlineData("漢字ToolStripMenuItem", "亜意卯絵尾")>
    Sub InputTestPromptsAgainUntilExactlyItsPhraseIsTyped(item As String, phrase As String)
        Dim prompts = 0
        Dim reply = Function(typed As String) New Action(Of Form)(
            Sub(dialog)
                prompts += 1
                ' Nothing cancels the InputBox. Any other text is typed into its TextBox and then
                ' OK is pressed.
                If typed Is Nothing Then Cancel(dialog) Else Enter(Of TextBox)(typed)(dialog)
            End Sub)
        ' The replies are a cancel, the phrase with one extra character, and then the exact
        ' phrase. Three prompts mean that both the cancel and the near miss asked again, and only
        ' the exact phrase ended the test.
        Answer(reply(Nothing), reply(phrase & "x"), reply(phrase))
        MenuItem(item).PerformClick()
        Assert.Equal(3, prompts)
    End Sub
End Class
