Imports System.IO
Imports System.Reflection
Imports System.Text

''' <summary>
''' The menu jobs, each clicked on the Form1 that the program's start creates, shown as a user sees it,
''' in the program's folder as the current folder.
''' </summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' The tests compare saved files byte for byte with this encoding, so the jobs must write
    ''' Shift-JIS and not UTF-8.
    ''' </summary>
    Private Shared ReadOnly ShiftJis As Encoding = Encoding.GetEncoding("Shift-JIS")
    ''' <summary>
    ''' xUnit builds a new JobTests for each test, and the test's Dispose closes this default
    ''' instance, so each test begins with a Form1 whose editor is still hidden.
    ''' </summary>
    Private ReadOnly Form As Form1 = My.Forms.Form1
    ''' <summary>
    ''' A fresh random folder under the temp path holds the files that one test writes; Dispose
    ''' deletes it with its contents.
    ''' </summary>
    Private ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath, Path.GetRandomFileName)).FullName

    Public Sub New()
        ' Relative names resolve against this folder, such as debug.html in the debug test; the
        ' source-view test later moves it to make the job fail.
        Environment.CurrentDirectory = My.Application.Info.DirectoryPath
        ' A control reports Visible as True only while its form is shown, so the editor assertions
        ' need the form on screen.
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        Directory.Delete(Folder, True)
    End Sub

    <Fact>
    Public Sub NewShowsAnEmptyEditor()
        Form.TextBox1.Text = "前の文"
        ' This click is not wrapped in Answer, so a first New must not open any modal window, or
        ' the test would wait forever.
        Form.新規作成NToolStripMenuItem.PerformClick()
        Assert.True(Form.TextBox1.Visible)
        Assert.Equal("", Form.TextBox1.Text)
        Assert.Equal("新規作成", Form.Text)
    End Sub

    <Fact>
    Public Sub NewAgainAsksToSaveAndNoKeepsTheText()
        Dim file As String = Path.Combine(Folder, "new.txt")
        Form.新規作成NToolStripMenuItem.PerformClick()
        Form.TextBox1.Text = "下書き"
        ' A second New while the editor is open asks first; answering No leaves both the text and
        ' the title as they were.
        Assert.Equal({"新規作成が重複しました。内容を保存しますか?"}, Answer(AddressOf Form.新規作成NToolStripMenuItem.PerformClick, Press("No")))
        Assert.Equal("下書き", Form.TextBox1.Text)
        Assert.Equal("新規作成", Form.Text)
        ' Answer hands out the actions in the order the modal windows open: first Yes on the
        ' message box, then the path in the save dialog.
        Answer(AddressOf Form.新規作成NToolStripMenuItem.PerformClick, Press("Yes"), Choose(file))
        Assert.Equal(ShiftJis.GetBytes("下書き"), IO.File.ReadAllBytes(file))
        Assert.Equal(file, Form.Text)
    End Sub

    <Fact>
    Public Sub SaveAsAndOpenCarryJapaneseLinesInShiftJis()
        Dim file As String = Path.Combine(Folder, "page.txt")
        ' The CRLF break checks that a line ending survives the save and the reopen unchanged.
        Dim text As String = "<p>日本語</p>" & vbCrLf & "二行目"
        Form.新規作成NToolStripMenuItem.PerformClick()
        Form.TextBox1.Text = text
        Answer(AddressOf Form.名前を付けて保存AToolStripMenuItem.PerformClick, Choose(file))
        Assert.Equal(ShiftJis.GetBytes(text), IO.File.ReadAllBytes(file))
        ' Open refuses while the editor is hidden, so the code view shows the editor again after
        ' Close, without a New.
        Form.閉じるCToolStripMenuItem.PerformClick()
        Form.コード入力画面IToolStripMenuItem.PerformClick()
        ' Clearing the editor first proves that the asserted text comes from the file.
        Form.TextBox1.Text = ""
        Answer(AddressOf Form.ファイルを開くOToolStripMenuItem.PerformClick, Choose(file))
        Assert.Equal(text, Form.TextBox1.Text)
        Assert.Equal(file, Form.Text)
    End Sub

    <Fact>
    Public Sub CloseHidesTheEditor()
        Form.新規作成NToolStripMenuItem.PerformClick()
        Form.閉じるCToolStripMenuItem.PerformClick()
        Assert.False(Form.TextBox1.Visible)
        ' Close also puts back the program's own title.
        Assert.Equal("HP作成君", Form.Text)
    End Sub

    <Fact>
    Public Sub OverwriteWritesToTheTitlesPathAndANewDocumentGoesToSaveAs()
        Dim file As String = Path.Combine(Folder, "page.txt")
        Form.新規作成NToolStripMenuItem.PerformClick()
        ' The title of a new document is not a file path, so Overwrite falls back to the save
        ' dialog.
        Answer(AddressOf Form.上書き保存LToolStripMenuItem.PerformClick, Choose(file))
        ' This checks that no file named after the title was written in the current folder.
        Assert.False(IO.File.Exists("新規作成"))
        Form.TextBox1.Text = "ホーム"
        ' The title now holds the chosen path, so Overwrite writes there with no dialog; a dialog
        ' would hang this direct click.
        Form.上書き保存LToolStripMenuItem.PerformClick()
        Assert.Equal(ShiftJis.GetBytes("ホーム"), IO.File.ReadAllBytes(file))
    End Sub

    <Fact>
    Public Sub PrintPutsTheTextOnAPage()
        Dim pdfs As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Only PDFs written at or after this moment count, so older prints in the folder are
        ' ignored.
        Dim before As DateTime = DateTime.Now
        Form.新規作成NToolStripMenuItem.PerformClick()
        Form.TextBox1.Text = "Printed by HP"
        Form.印刷PToolStripMenuItem.PerformClick()
        ' cups-pdf writes the page a moment after the job is handed over.
        Dim pdf As String = Nothing
        ' 60 polls of 500 ms give the printer up to 30 seconds.
        For i As Integer = 1 To 60
            Threading.Thread.Sleep(500)
            ' The PDF folder may not exist before the first job is printed.
            If Directory.Exists(pdfs) Then pdf = Directory.GetFiles(pdfs, "*.pdf").FirstOrDefault(Function(p) IO.File.GetLastWriteTime(p) >= before)
            If pdf IsNot Nothing Then Exit For
        Next
        Assert.NotNull(pdf)
        ' The file can appear before it is fully written, so the test waits once more before
        ' reading it.
        Threading.Thread.Sleep(500)
        ' The output name "-" makes pdftotext write its text to standard output, and the quotes
        ' keep a path with spaces as one argument.
        Dim pdftotext As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Assert.Contains("Printed by HP", pdftotext.StandardOutput.ReadToEnd)
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgram()
        Form.終了XToolStripMenuItem.PerformClick()
        ' Exit disposes the form, and Dispose then calls Close on it once more.
        Assert.True(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub CopyAndPasteGoThroughTheClipboard()
        Form.新規作成NToolStripMenuItem.PerformClick()
        Form.TextBox1.Text = "<HR>"
        Form.TextBox1.SelectAll()
        Form.コピーCToolStripMenuItem.PerformClick()
        Assert.Equal("<HR>", Clipboard.GetText)
        ' "<HR>" has 4 characters, so this puts an empty selection at the end, and Paste inserts
        ' the text instead of replacing the copied selection.
        Form.TextBox1.Select(4, 0)
        Form.貼り付けPToolStripMenuItem.PerformClick()
        Assert.Equal("<HR><HR>", Form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub CutTakesOnlyASelection()
        Form.新規作成NToolStripMenuItem.PerformClick()
        Form.TextBox1.Text = "見出し"
        ' With an empty selection at index 1, Cut must leave both the text and the clipboard
        ' alone.
        Form.TextBox1.Select(1, 0)
        Form.切り取りTToolStripMenuItem.PerformClick()
        Assert.Equal("見出し", Form.TextBox1.Text)
        ' This selects the first two characters, so Cut leaves "し" and puts "見出" on the clipboard.
        Form.TextBox1.Select(0, 2)
        Form.切り取りTToolStripMenuItem.PerformClick()
        Assert.Equal("し", Form.TextBox1.Text)
        Assert.Equal("見出", Clipboard.GetText)
    End Sub

    <Fact>
    Public Sub CodeViewShowsTheEditorOnce()
        Form.コード入力画面IToolStripMenuItem.PerformClick()
        Assert.True(Form.TextBox1.Visible)
        ' A second click only shows the message; the editor stays as it is.
        Assert.Equal({"It has already been displayed !!"}, Answer(AddressOf Form.コード入力画面IToolStripMenuItem.PerformClick))
    End Sub

    <Fact>
    Public Sub SampleReplacesTheText()
        Dim file As String = Path.Combine(Folder, "sample.html")
        ' The sample is stored in Shift-JIS, so the job must decode it with that encoding.
        IO.File.WriteAllText(file, "<b>見本</b>", ShiftJis)
        Form.新規作成NToolStripMenuItem.PerformClick()
        Form.TextBox1.Text = "前の文"
        Answer(AddressOf Form.サンプルの追加SToolStripMenuItem.PerformClick, Choose(file))
        Assert.Equal("<b>見本</b>", Form.TextBox1.Text)
        Assert.Equal(file, Form.Text)
    End Sub

    <Fact>
    Public Sub BuildEndsDoneInTheStatusBar()
        Form.新規作成NToolStripMenuItem.PerformClick()
        Form.ビルドBToolStripMenuItem1.PerformClick()
        ' Single also requires the status strip to hold exactly one status label.
        Assert.Equal("ビルド完了...", Form.StatusStrip1.Items.OfType(Of ToolStripStatusLabel).Single.Text)
    End Sub

    <Fact>
    Public Sub DebugWritesDebugHtmlAndStopDeletesIt()
        ' The stale line shows that the job replaces debug.html instead of appending to it.
        IO.File.WriteAllText("debug.html", "<p>前</p>" & vbCrLf)
        Form.新規作成NToolStripMenuItem.PerformClick()
        Form.TextBox1.Text = "<p>デバック</p>"
        Try
            Form.デバック開始SToolStripMenuItem.PerformClick()
        Catch ex As ComponentModel.Win32Exception
            ' Mono can't hand a document to the browser (JOBS.md); debug.html is what the job makes here.
        End Try
        ' The job writes the editor text followed by a line break.
        Assert.Equal("<p>デバック</p>" & Environment.NewLine, IO.File.ReadAllText("debug.html", Encoding.UTF8))
        Form.デバック停止SToolStripMenuItem.PerformClick()
        Assert.False(IO.File.Exists("debug.html"))
    End Sub

    <Fact>
    Public Sub SourceViewShowsSourceSceAndRefusesKeys()
        Form.新規作成NToolStripMenuItem.PerformClick()
        Form.ソースの表示PToolStripMenuItem.PerformClick()
        Assert.Equal("source", Form.Text)
        Assert.Contains("<title>ホームページ</title>", Form.TextBox1.Text)
        Dim source As String = Form.TextBox1.Text
        ' A key as the window system hands it to the editor: key down, then its character.
        Dim wndProc As MethodInfo = GetType(TextBox).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim typeX As Action = Sub()
                                  ' &H100 is WM_KEYDOWN and &H102 is WM_CHAR, sent in that order
                                  ' as a real key press would be.
                                  wndProc.Invoke(Form.TextBox1, {Message.Create(Form.TextBox1.Handle, &H100, New IntPtr(Keys.X), IntPtr.Zero)})
                                  wndProc.Invoke(Form.TextBox1, {Message.Create(Form.TextBox1.Handle, &H102, New IntPtr(AscW("x"c)), IntPtr.Zero)})
                              End Sub
        Assert.Equal({"It is not rewritten because of the source !!"}, Answer(typeX))
        ' The text is unchanged, so the refused key inserted nothing.
        Assert.Equal(source, Form.TextBox1.Text)
        Environment.CurrentDirectory = Folder
        ' The temp folder has no source file, so the same job now reports that it found none.
        Assert.Equal({"Not Found File !!"}, Answer(AddressOf Form.ソースの表示PToolStripMenuItem.PerformClick))
    End Sub

    <Fact>
    Public Sub FormatSetsFontAndColourAndCancelKeepsThem()
        ' Picks a size and a colour in the font dialog, then presses OK or, with ok False, closes it (Cancel).
        Dim pick As Func(Of String, Boolean, Action(Of Form)) = Function(size, ok) Sub(f)
                                                                                     ' Field searches the type and its base types for a
                                                                                     ' private field; the modal form's owner field leads
                                                                                     ' to the dialog object whose private controls are
                                                                                     ' set here.
                                                                                     Dim dialog As Object = Field(f, "owner")
                                                                                     Dim sizes As ListBox = Field(dialog, "fontsizeListBox")
                                                                                     ' FindStringExact returns the index of the size
                                                                                     ' listed exactly as given, here "20" or "36".
                                                                                     sizes.SelectedIndex = sizes.FindStringExact(size)
                                                                                     ' Colour index 1 is picked on OK and index 2 on
                                                                                     ' Cancel, so a cancelled change that still got
                                                                                     ' through would alter the asserted colour.
                                                                                     Field(dialog, "colorComboBox").SelectedIndex = If(ok, 1, 2)
                                                                                     ' With ok False no button is pressed, and Answer's
                                                                                     ' Finally closes the window, which counts as Cancel.
                                                                                     If ok Then Field(dialog, "okButton").PerformClick()
                                                                                 End Sub
        Answer(AddressOf Form.書式変更AToolStripMenuItem.PerformClick, pick("20", True))
        Assert.Equal(20, Form.TextBox1.Font.Size)
        Dim colour As Drawing.Color = Form.TextBox1.ForeColor
        Assert.NotEqual(Drawing.SystemColors.WindowText, colour)
        Answer(AddressOf Form.書式変更AToolStripMenuItem.PerformClick, pick("36", False))
        Assert.Equal(20, Form.TextBox1.Font.Size)
        Assert.Equal(colour, Form.TextBox1.ForeColor)
    End Sub

    <Fact>
    Public Sub ToolsAppendSnippetsAtTheEnd()
        Form.新規作成NToolStripMenuItem.PerformClick()
        Form.TextBox1.Text = "本文"
        ' The caret sits at the start, yet each snippet is still added at the end of the text.
        Form.TextBox1.Select(0, 0)
        Form.改行ToolStripMenuItem.PerformClick()
        Form.右から左へToolStripMenuItem.PerformClick()
        Form.リンク文字ToolStripMenuItem.PerformClick()
        ' The snippets appear in the order of the clicks.
        Assert.Equal("本文<BR><Marquee direction=""left"">ここに文字列を入力する。</Marquee><a href=""ページのアドレス"">リンクする文字</a>", Form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub WithTheEditorHiddenJobsRefuse()
        Dim refusals As New Dictionary(Of String, ToolStripItem) From {
            {"Not Open File", Form.ファイルを開くOToolStripMenuItem},
            {"It is not possible to preserve it !!", Form.名前を付けて保存AToolStripMenuItem},
            {"It is not possible to print !!", Form.印刷PToolStripMenuItem},
            {"Bild cannot be done !!", Form.ビルドBToolStripMenuItem1},
            {"Debug cannot be done !!", Form.デバック開始SToolStripMenuItem},
            {"It is not possible to input it !!", Form.画像を表示ToolStripMenuItem}}
        For Each refusal As KeyValuePair(Of String, ToolStripItem) In refusals
            ' Each refused job shows exactly one message box, with its own text.
            Assert.Equal({refusal.Key}, Answer(AddressOf refusal.Value.PerformClick))
        Next
        ' None of the refused jobs wrote anything into the hidden editor.
        Assert.Equal("", Form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub HelpTextStandsBesideTheProgram()
        Assert.True(IO.File.Exists(Path.Combine(My.Application.Info.DirectoryPath, "ReadMe.txt")))
    End Sub
End Class
