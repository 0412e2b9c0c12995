' A single-window editor for writing HTML pages, where TextBox1 holds the document and its Visible
' flag and the window title act as shared state that many menu handlers check. Open, Save As and
' the sample loader move Shift-JIS text through file dialogs and put the chosen path in the title,
' which Overwrite Save later reuses as its target. The insert-menu handlers append fixed HTML
' snippets to the end of the text. The debug menu writes the text as UTF-8 to debug.html in the
' current directory and opens it with the shell. At load the start time goes into Login.ini, and
' platform declarations wrap the profile-file and token-privilege calls.
Imports System.Runtime.InteropServices

Public Class Form1
    Dim ProgressBar As New ToolStripProgressBar
    Dim label As New ToolStripStatusLabel

    Dim myLeft As Integer
    Dim myTop As Integer
    Dim myWidth As Integer
    Dim myHeight As Integer
    Dim myTxt As String
    ''' <summary>
    ''' Set once in Form1_Load to the full path of Login.ini in the program folder, so it does not
    ''' depend on the current directory.
    ''' </summary>
    Dim iniFileName As String


    Dim _bScreenMode As Boolean

    Dim prevFormState As FormWindowState
    Dim prevFormStyle As FormBorderStyle
    Dim prevFormSize As Size

    ''' <summary>
    ''' Flag values for the uFlags argument of ExitWindowsEx; the modifiers EWX_FORCE and
    ''' EWX_FORCEIFHUNG are ORed with one of the action values.
    ''' </summary>
    Enum ExitWindows As Integer
        EWX_LOGOFF = 0
        EWX_SHUTDOWN = 1
        EWX_REBOOT = 2
        EWX_POWEROFF = 8
        EWX_RESTARTAPPS = 64
        EWX_FORCE = 4
        EWX_FORCEIFHUNG = 16
    End Enum

    ''' <summary>
    ''' Mirrors a TOKEN_PRIVILEGES with exactly one LUID-and-attributes entry: count, 64-bit LUID,
    ''' attributes. Pack 1 places the Long straight after the count, giving 16 bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential,Pack:=1)> _
    Private Structure TOKEN_PRIVILEGES
        Public PrivilegeCount As Integer
        Public Luid As Long
        Public Attributes As Integer
    End Structure


    ''' <summary>
    ''' Auto lets the marshaler pick the Unicode or ANSI entry point; the value is copied into the
    ''' StringBuilder, whose capacity must be passed as nSize.
    ''' </summary>
    Declare Auto Function GetPrivateProfileString _
        Lib "KERNEL32.DLL" ( _
            ByVal lpAppName As String, _
            ByVal lpKeyName As String, _
            ByVal lpDefault As String, _
            ByVal lpReturnedString As System.Text.StringBuilder, _
            ByVal nSize As Integer, _
            ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Declared without Auto, so strings are marshaled as ANSI; the call creates the file, section
    ''' and key when they do not exist and replaces an existing value.
    ''' </summary>
    Declare Function WritePrivateProfileString _
        Lib "KERNEL32.DLL" ( _
            ByVal lpAppName As String, _
            ByVal lpKeyName As String, _
            ByVal lpString As String, _
            ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Returns nDefault when the section or key is missing or when the value is not a number.
    ''' </summary>
    Declare Auto Function GetPrivateProfileInt _
        Lib "KERNEL32.DLL" ( _
            ByVal lpAppName As String, _
            ByVal lpKeyName As String, _
            ByVal nDefault As Integer, _
            ByVal lpFileName As String) As Integer

    Private Declare Function GetCurrentProcess Lib "kernel32.dll" () As IntPtr 

    Public Declare Function OpenProcessToken Lib "advapi32.dll" ( _
              ByVal ProcessHandle As IntPtr, _
              ByVal DesiredAccess As Int32, _
              ByRef TokenHandle As IntPtr) As Boolean 

    Public Declare Auto Function LookupPrivilegeValue Lib "advapi32.dll" ( _
            ByVal lpSystemName As String, _
            ByVal lpName As String, _
            ByRef lpLuid As Long) As Boolean 

    ''' <summary>
    ''' BufferLength 0 with a zero PreviousState pointer means the previous privilege state is not
    ''' returned.
    ''' </summary>
    Private Declare Function AdjustTokenPrivileges Lib "advapi32.dll" (ByVal TokenHandle As IntPtr,ByVal DisableAllPrivileges As Boolean, ByRef NewState As TOKEN_PRIVILEGES, ByVal BufferLength As Int32, ByVal PreviousState As IntPtr, ByVal ReturnLength As IntPtr) As Boolean

    Public Declare Function ExitWindowsEx Lib "user32.dll" ( _
            ByVal uFlags As ExitWindows, _
            ByVal dwReason As Integer) As Boolean

    ''' <summary>
    ''' Form1_Load has no Handles clause, so it is attached to Load here, after InitializeComponent
    ''' has built the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf Form1_Load
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Login.ini beside the program keeps the time of the latest start, which Form2 shows.
        iniFileName = IO.Path.Combine(My.Application.Info.DirectoryPath, "Login.ini")
        ' Each start overwrites the single Time key. ToString uses the current culture's format,
        ' so any reader of the value has to parse it with the same culture.
        WritePrivateProfileString("Login", "Time", DateTime.Now.ToString, iniFileName)
    End Sub

    ''' <summary>
    ''' Enables SeShutdownPrivilege in the current process token, the privilege ExitWindowsEx needs
    ''' for shutdown, reboot or power-off. On non-NT platforms it returns at once. The Boolean
    ''' results of the token calls are not checked, and no message is shown.
    ''' </summary>
    Public Sub AdjustToken()
        Dim ProcessHandle As IntPtr
        Dim TokenHandle As IntPtr
        If System.Environment.OSVersion.Platform <> PlatformID.Win32NT Then Exit Sub
        ' The token is then opened with 32 Or 8, the TOKEN_ADJUST_PRIVILEGES and TOKEN_QUERY
        ' rights that AdjustTokenPrivileges works with.
        ProcessHandle = GetCurrentProcess()

        ' プロセスのアクセストークンを開く。 
        OpenProcessToken(ProcessHandle, 32 Or 8, TokenHandle)

        Dim priv As New TOKEN_PRIVILEGES
        ' 2 is SE_PRIVILEGE_ENABLED, and a count of 1 matches the single entry the structure
        ' holds.
        priv.Attributes = 2
        priv.PrivilegeCount = 1 
        ' A Nothing system name looks the privilege up on the local machine; the LUID is written
        ' straight into priv.Luid through the ByRef parameter.
        LookupPrivilegeValue(Nothing, "SeShutdownPrivilege", priv.Luid)

        ' アクセストークンを修正し、シャットダウン特権を有効にする。 
        AdjustTokenPrivileges( _
              TokenHandle, _
              False, _
              priv, _
              0, _
              IntPtr.Zero, _
              IntPtr.Zero)
    End Sub

    ''' <summary>
    ''' A title of "新規作成" marks an unsaved new document. A second New then offers to save it, and
    ''' only Yes opens the save dialog. With Yes, No or Cancel the text stays in the box. Any other
    ''' title shows the editor with empty text.
    ''' </summary>
    Private Sub 新規作成NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新規作成NToolStripMenuItem.Click

        If Me.Text = "新規作成" Then
            If MessageBox.Show("新規作成が重複しました。内容を保存しますか?", "Attention...", MessageBoxButtons.YesNoCancel) = DialogResult.Yes Then
                Dim mySFD As New SaveFileDialog
                mySFD.FileName = "*.txt"
                mySFD.Filter = "txtファイル(*.txt)|*.txt|htmlファイル(*.html)|*.html|datファイル(*.dat)|*.dat|すべてのファイル(*.*)|*.*"
                If mySFD.ShowDialog() = DialogResult.OK Then
                    Dim myStream As System.IO.Stream = mySFD.OpenFile
                    If myStream IsNot Nothing Then
                        ' Shift-JIS matches the encoding used when opening, so Japanese text
                        ' round-trips. Characters Shift-JIS cannot hold are written as replacement
                        ' characters.
                        Dim myWriter As New System.IO.StreamWriter(myStream, System.Text.Encoding.GetEncoding("Shift-JIS"))
                        myWriter.Write(TextBox1.Text)
                        ' The title now holds a rooted path, which is what Overwrite Save checks
                        ' before writing straight to it.
                        Me.Text = mySFD.FileName
                        ' Closing the writer flushes its buffered text and also closes myStream.
                        myWriter.Close()
                        myStream.Close()
                    End If
                End If
            End If
        Else
            TextBox1.Visible = True
            Me.Text = "新規作成"
            TextBox1.Text = ""
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Both scrollbars are switched on at the first text change and stay on from then on.
        TextBox1.ScrollBars = ScrollBars.Both
    End Sub

    Private Sub ファイルを開くOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ファイルを開くOToolStripMenuItem.Click
        ' A hidden editor counts as "no document open", so the open dialog is refused until New or
        ' the code input screen shows TextBox1.
        If TextBox1.Visible = False Then
            MsgBox("Not Open File", MsgBoxStyle.Critical, "Not Open")

        Else
            Dim myOFD As New OpenFileDialog
            myOFD.FileName = "*.txt"
            myOFD.Filter = "txtファイル(*.txt)|*.txt|htmlファイル(*.html)|*.html|datファイル(*.dat)|*.dat|すべてのファイル(*.*)|*.*"
            If myOFD.ShowDialog() = DialogResult.OK Then
                Dim myStream As System.IO.Stream = myOFD.OpenFile
                If myStream IsNot Nothing Then
                    ' The whole file is decoded as Shift-JIS, so non-ASCII text saved in another
                    ' encoding such as UTF-8 shows up garbled.
                    Dim myReader As New System.IO.StreamReader(myStream, System.Text.Encoding.GetEncoding("Shift-JIS"))
                    TextBox1.Text = myReader.ReadToEnd  ' ファイルの内容を表示
                    ' ReadToEnd has already reached the end of the stream, so ReadLine returns
                    ' Nothing here and an empty line is written to the console.
                    Console.WriteLine(myReader.ReadLine())
                    Me.Text = myOFD.FileName
                    myReader.Close()
                    myStream.Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only hides the editor; the text is kept, and the code input screen shows it again. The title
    ''' is reset to a value that is not a path, so Overwrite Save falls back to Save As.
    ''' </summary>
    Private Sub 閉じるCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閉じるCToolStripMenuItem.Click
        TextBox1.Visible = False
        Me.Text = "HP作成君"
    End Sub

    ''' <summary>
    ''' Save As uses the same filter list and Shift-JIS encoding as New and Open, and afterwards the
    ''' title holds the saved path.
    ''' </summary>
    Private Sub 名前を付けて保存AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 名前を付けて保存AToolStripMenuItem.Click
        If TextBox1.Visible = False Then
            MsgBox("It is not possible to preserve it !!", MsgBoxStyle.Critical, "ERROR...")
        Else
            Dim mySFD As New SaveFileDialog
            mySFD.FileName = "*.txt"
            mySFD.Filter = "txtファイル(*.txt)|*.txt|htmlファイル(*.html)|*.html|datファイル(*.dat)|*.dat|すべてのファイル(*.*)|*.*"
            If mySFD.ShowDialog() = DialogResult.OK Then
                Dim myStream As System.IO.Stream = mySFD.OpenFile
                If myStream IsNot Nothing Then
                    Dim myWriter As New System.IO.StreamWriter(myStream, System.Text.Encoding.GetEncoding("Shift-JIS"))
                    myWriter.Write(TextBox1.Text)
                    Me.Text = mySFD.FileName
                    myWriter.Close()
                    myStream.Close()
                End If
            End If
        End If

    End Sub

    Private Sub 終了XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了XToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Print goes straight to the default printer with no print dialog, raising PrintPage below.
    ''' </summary>
    Private Sub 印刷PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 印刷PToolStripMenuItem.Click

        If TextBox1.Visible = False Then
            MsgBox("It is not possible to print !!", MsgBoxStyle.Critical, "ERROR...")
        Else
            PrintDocument1.Print()

        End If
    End Sub

    ''' <summary>
    ''' The selection is copied even when it is empty. The second call replaces the first, and its
    ''' True argument keeps the text on the clipboard after the program exits.
    ''' </summary>
    Private Sub コピーCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles コピーCToolStripMenuItem.Click
        Dim myText As String
        myText = TextBox1.SelectedText
        Clipboard.SetDataObject(myText)
        Clipboard.SetDataObject(myText, True)

    End Sub

    Private Sub 切り取りTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 切り取りTToolStripMenuItem.Click
        ' Cut runs only when something is selected, so an empty selection leaves the clipboard as
        ' it was.
        If TextBox1.SelectionLength > 0 Then
            TextBox1.Cut()
        End If
    End Sub

    Private Sub 貼り付けPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 貼り付けPToolStripMenuItem.Click
        ' Paste runs only when the clipboard holds text; other formats such as images are ignored.
        If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
            TextBox1.Paste()
        End If
    End Sub

    ''' <summary>
    ''' Shows the editor without changing its text or the title.
    ''' </summary>
    Private Sub コード入力画面IToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles コード入力画面IToolStripMenuItem.Click
        If TextBox1.Visible = True Then
            MsgBox("It has already been displayed !!", MsgBoxStyle.Information, "Displayed...")

        Else
            TextBox1.Visible = True
        End If
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim myFont As New Font("ＭＳ ゴシック", 12, FontStyle.Bold)
        ' The whole text is drawn in one call from point (10,10). HasMorePages is never set, so
        ' only one page prints and lines past its bottom edge are cut off.
        e.Graphics.DrawString(TextBox1.Text, myFont, Brushes.Black, 10, 10)
        ' The printing font is fixed and separate from TextBox1.Font, so the Format dialog does
        ' not affect printed output.
        myFont.Dispose()
    End Sub

    ''' <summary>
    ''' Loads a sample HTML file into the editor, replacing the whole current text rather than
    ''' inserting at the caret, and puts its path in the title.
    ''' </summary>
    Private Sub サンプルの追加SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles サンプルの追加SToolStripMenuItem.Click
        If TextBox1.Visible = False Then
            MsgBox("Not Open File", MsgBoxStyle.Critical, "Not Open")

        Else
            Dim myOFD As New OpenFileDialog
            myOFD.FileName = "*.html"
            myOFD.Filter = "htmlファイル(*.html)|*.html"
            If myOFD.ShowDialog() = DialogResult.OK Then
                Dim myStream As System.IO.Stream = myOFD.OpenFile
                If myStream IsNot Nothing Then
                    Dim myReader As New System.IO.StreamReader(myStream, System.Text.Encoding.GetEncoding("Shift-JIS"))
                    TextBox1.Text = myReader.ReadToEnd  ' ファイルの内容を表示
                    Console.WriteLine(myReader.ReadLine())
                    Me.Text = myOFD.FileName
                    myReader.Close()
                    myStream.Close()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows a simulated build in the status strip; nothing is compiled. The local bar and label
    ''' are new on each click.
    ''' </summary>
    Private Sub ビルドBToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ビルドBToolStripMenuItem1.Click
        Dim ProgressBar As New ToolStripProgressBar
        Dim label As New ToolStripStatusLabel
        If TextBox1.Visible = False Then
            MsgBox("Bild cannot be done !!", MsgBoxStyle.Exclamation, "ERROR...")

        Else
            ' The previous run's bar and label are removed first.
            StatusStrip1.Items.Clear()
            label.Text = "ビルド実行中..."
            ProgressBar.Minimum = 0
            ProgressBar.Maximum = 100
            ProgressBar.Value = 0
            ProgressBar.Style = ProgressBarStyle.Blocks

            ' The loop runs 71 times. With the default Step of 10, PerformStep raises Value from 0
            ' to 100 after 10 calls and is clamped there for the rest. DoEvents lets the strip
            ' repaint between steps.
            For i As Integer = 0 To 70
                ProgressBar.PerformStep()
                Application.DoEvents()

                StatusStrip1.Items.Add(ProgressBar)
                StatusStrip1.Items.Add(label)

            Next i
            ' Maximum was set to 100 above, so this branch runs on every build.
            If ProgressBar.Maximum = 100 Then
                System.Media.SystemSounds.Asterisk.Play()

                label.Text = "ビルド完了..."
                ' The bar is hidden and the label keeps the completion text until the next build
                ' or debug run clears the strip.
                ProgressBar.Visible = False

            End If
        End If

    End Sub

    ''' <summary>
    ''' Deleting a file that does not exist raises no error. The writer is created before the
    ''' visibility check, so even a refused debug run leaves an empty debug.html. The file is in the
    ''' current directory, which need not be the program folder.
    ''' </summary>
    Private Sub デバック開始SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles デバック開始SToolStripMenuItem.Click
        ' The previous preview is deleted first, so debug.html holds only this text. Creating the
        ' writer here also creates the file that SetAttributes needs below.
        IO.File.Delete("debug.html")
        Dim sw As New IO.StreamWriter("debug.html", True, System.Text.Encoding.UTF8)
        Dim ProgressBar As New ToolStripProgressBar
        Dim label As New ToolStripStatusLabel
        If TextBox1.Visible = False Then
            MsgBox("Debug cannot be done !!", MsgBoxStyle.Exclamation, "ERROR...")
            sw.Close()

        Else
            ' The previous run's bar and label are removed first.
            StatusStrip1.Items.Clear()
            label.Text = "デバック実行中..."

            ProgressBar.Minimum = 0
            ProgressBar.Maximum = 100
            ' Starting at 50 with a Step of 10, the bar fills after 5 calls.
            ProgressBar.Value = 50
            ProgressBar.Style = ProgressBarStyle.Blocks

            For i As Integer = 0 To 70
                ProgressBar.PerformStep()
                Application.DoEvents()

                StatusStrip1.Items.Add(ProgressBar)
                StatusStrip1.Items.Add(label)


            Next i
            If ProgressBar.Maximum = 100 Then
                System.Media.SystemSounds.Asterisk.Play()

                label.Text = "デバック完了..."
                ProgressBar.Visible = False

                ' The file exists because the writer created it above, so its attributes can be
                ' read and the Hidden bit can be added while it is still open.
                System.IO.File.SetAttributes("debug.html",
               System.IO.File.GetAttributes("debug.html") Or
               System.IO.FileAttributes.Hidden
                    )
                ' Unlike the saves, WriteLine adds a trailing line break. Encoding.UTF8 writes a
                ' byte order mark, which lets the browser detect the encoding.
                sw.WriteLine(TextBox1.Text)

                sw.Close()
                ' The writer is closed first so the file is complete before the shell opens it
                ' with the program associated with .html; the stop item is then shown.
                System.Diagnostics.Process.Start("debug.html")
                デバック停止SToolStripMenuItem.Visible = True

            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the hidden preview from the current directory; the file may fail to delete while
    ''' another program still holds it open.
    ''' </summary>
    Private Sub デバック停止SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles デバック停止SToolStripMenuItem.Click
        ' Deletes the preview file from the current directory.
        IO.File.Delete("debug.html")

    End Sub

    ''' <summary>
    ''' Changes only how the editor displays text. The saved files contain no font information, and
    ''' printing uses its own font.
    ''' </summary>
    Private Sub 書式変更AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 書式変更AToolStripMenuItem.Click
        Dim FontDialog1 As New FontDialog

        FontDialog1.Font = TextBox1.Font
        FontDialog1.Color = TextBox1.ForeColor
        ' フォントサイズの範囲
        FontDialog1.MaxSize = 48
        ' The dialog accepts sizes only from 10 to 48 points.
        FontDialog1.MinSize = 10
        ' 存在しないフォント名が与えられた時にエラーメッセージを表示する
        FontDialog1.FontMustExist = True
        ' 縦書きフォントを表示しない
        FontDialog1.AllowVerticalFonts = False
        ' 色の選択を設ける
        FontDialog1.ShowColor = True
        ' 取り消し線や下線などの書式を付けるオプションボタンを設ける
        FontDialog1.ShowEffects = True
        ' 固定ピッチフォントだけに制限しない
        FontDialog1.FixedPitchOnly = False
        ' 幅と高さが調整可能なフォント（字形 TrueType など）を表示する
        FontDialog1.AllowVectorFonts = True
        ' フォントダイアログを表示する
        If FontDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            ' 選択されたフォントを設定する
            TextBox1.Font = FontDialog1.Font
            TextBox1.ForeColor = FontDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Loads source.sce from the current directory as Shift-JIS even when the editor is hidden. The
    ''' title "source" is what TextBox1_KeyDown checks to block typing.
    ''' </summary>
    Private Sub ソースの表示PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ソースの表示PToolStripMenuItem.Click
        If IO.File.Exists("source.sce") = True Then
            Dim Reader As New System.IO.StreamReader("source.sce", System.Text.Encoding.GetEncoding("Shift-JIS"))

            Me.Text = "source"
            TextBox1.Text = Reader.ReadToEnd

            Reader.Close()
        Else
            MsgBox("Not Found File !!", MsgBoxStyle.Critical, "Error...")
        End If


    End Sub

    ''' <summary>
    ''' Every insert handler appends at the end of the text, not at the caret, and leaves
    ''' placeholder text for the user to replace.
    ''' </summary>
    Private Sub 文字色変更ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 文字色変更ToolStripMenuItem.Click
        If TextBox1.Visible = False Then
            MsgBox("It is not possible to input it !!", MsgBoxStyle.Critical, "ERROR...")
        Else
            ' Only the opening font tag is inserted; the closing tag is left to the user.
            TextBox1.AppendText("<font color=""色"">")
        End If
    End Sub

    Private Sub 背景色変更ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 背景色変更ToolStripMenuItem.Click
        If TextBox1.Visible = False Then
            MsgBox("It is not possible to input it !!", MsgBoxStyle.Critical, "ERROR...")
        Else

            ' Inserts a complete BODY element with a background-colour placeholder and a single
            ' dash as content.
            TextBox1.AppendText(" <BODY BGCOLOR=""背景色"">-</BODY>")

        End If
    End Sub

    ''' <summary>
    ''' While the title is "source", every key press is suppressed, and Delete raises a second
    ''' warning. Menu commands such as Cut, Paste and the inserts change the text without a key
    ''' event, so they are not blocked here.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If Me.Text = "source" Then
            MsgBox("It is not rewritten because of the source !!", MsgBoxStyle.Critical, "Prohibition...")
            e.SuppressKeyPress = True

        End If


        If Me.Text = "source" Then
            If e.KeyData = Keys.Delete Then MsgBox("It is not rewritten because of the source !!", MsgBoxStyle.Critical, "Prohibition...")
        End If

    End Sub


    Private Sub Logininiを参照SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Logininiを参照SToolStripMenuItem.Click
        ' Shows the default Form2 instance, the form that displays the start time written to
        ' Login.ini; repeated clicks reuse the same window.
        My.Forms.Form2.Visible = True
    End Sub

    Private Sub 背景画変更ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 背景画変更ToolStripMenuItem.Click
        If TextBox1.Visible = False Then
            MsgBox("It is not possible to input it !!", MsgBoxStyle.Critical, "ERROR...")
        Else

            ' The image path is relative, so back.gif must sit beside the HTML page that uses it.
            TextBox1.AppendText("<body background=""back.gif"">")

        End If
    End Sub

    Private Sub 文字列を真ん中にするToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 文字列を真ん中にするToolStripMenuItem.Click
        If TextBox1.Visible = False Then
            MsgBox("It is not possible to input it !!", MsgBoxStyle.Critical, "ERROR...")
        Else

            ' The placeholder sits between the tags so the user only has to overwrite it.
            TextBox1.AppendText("<center>ここに文字列を入力する。</center>")

        End If
    End Sub

    Private Sub 分割線を引くToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 分割線を引くToolStripMenuItem.Click
        If TextBox1.Visible = False Then
            MsgBox("It is not possible to input it !!", MsgBoxStyle.Critical, "ERROR...")
        Else

            ' An HR tag inserts a horizontal rule and needs no closing tag.
            TextBox1.AppendText("<HR>")

        End If
    End Sub

    Private Sub 改行ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 改行ToolStripMenuItem.Click
        If TextBox1.Visible = False Then
            MsgBox("It is not possible to input it !!", MsgBoxStyle.Critical, "ERROR...")
        Else

            ' A BR tag inserts a line break in the rendered page; the editor text itself gets no
            ' new line.
            TextBox1.AppendText("<BR>")

        End If
    End Sub


    Private Sub ノーマルToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ノーマルToolStripMenuItem.Click
        If TextBox1.Visible = False Then
            MsgBox("It is not possible to input it !!", MsgBoxStyle.Critical, "ERROR...")
        Else

            ' A marquee with no attributes uses the browser's default direction and behaviour.
            TextBox1.AppendText("<Marquee>ここに文字列を入力する。</Marquee>")

        End If
    End Sub

    Private Sub 右から左へToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 右から左へToolStripMenuItem.Click
        If TextBox1.Visible = False Then
            MsgBox("It is not possible to input it !!", MsgBoxStyle.Critical, "ERROR...")
        Else

            ' The direction attribute is the only difference from the plain marquee; "left" and
            ' "right" pick the way the text scrolls.
            TextBox1.AppendText("<Marquee direction=""left"">ここに文字列を入力する。</Marquee>")

        End If
    End Sub

    Private Sub 左から右へToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 左から右へToolStripMenuItem.Click
        If TextBox1.Visible = False Then
            MsgBox("It is not possible to input it !!", MsgBoxStyle.Critical, "ERROR...")
        Else

            TextBox1.AppendText("<Marquee direction=""right"">ここに文字列を入力する。</Marquee>")

        End If
    End Sub

    Private Sub 左右へToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 左右へToolStripMenuItem.Click
        If TextBox1.Visible = False Then
            MsgBox("It is not possible to input it !!", MsgBoxStyle.Critical, "ERROR...")
        Else

            ' behavior="alternate" makes the text bounce back and forth instead of wrapping
            ' around.
            TextBox1.AppendText("<Marquee behavior=""alternate"">ここに文字列を入力する。</Marquee>")

        End If
    End Sub

    Private Sub リンク文字ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles リンク文字ToolStripMenuItem.Click
        If TextBox1.Visible = False Then
            MsgBox("It is not possible to input it !!", MsgBoxStyle.Critical, "ERROR...")
        Else

            TextBox1.AppendText("<a href=""ページのアドレス"">リンクする文字</a>")

        End If
    End Sub

    Private Sub リンク文字下線無しToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles リンク文字下線無しToolStripMenuItem.Click
        If TextBox1.Visible = False Then
            MsgBox("It is not possible to input it !!", MsgBoxStyle.Critical, "ERROR...")
        Else

            ' Same link as above, with an inline style that removes the underline.
            TextBox1.AppendText("<a href=""ページのアドレス"" style=""text-decoration:none"">リンクする文字</a>")

        End If
    End Sub

    Private Sub フォント変更ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles フォント変更ToolStripMenuItem.Click
        If TextBox1.Visible = False Then
            MsgBox("It is not possible to input it !!", MsgBoxStyle.Critical, "ERROR...")
        Else

            ' Inserts a span with a fixed width, line height, size, font, colour and shadow
            ' filter. The font name and the filter take effect only where the viewing system and
            ' browser support them.
            TextBox1.AppendText("<span style=""width:250;line-height:2;font-size:20pt;font-family:HGP創英角ﾎﾟｯﾌﾟ体;color:violet;filter:shadow(color=magenta,direction=100);"">ここに文字列を入力する。</span>")
        End If
    End Sub

    Private Sub リンク画像ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles リンク画像ToolStripMenuItem.Click
        If TextBox1.Visible = False Then
            MsgBox("It is not possible to input it !!", MsgBoxStyle.Critical, "ERROR...")
        Else

            ' The quoted placeholders for the page and image addresses must be replaced. There is
            ' no space before border, so the tag is written exactly as it stands.
            TextBox1.AppendText("<a href=""ページＵＲＬ""><img src=""画像ＵＲＬ""border=""0""></a>")
        End If
    End Sub

    Private Sub 画像を表示ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 画像を表示ToolStripMenuItem.Click
        If TextBox1.Visible = False Then
            MsgBox("It is not possible to input it !!", MsgBoxStyle.Critical, "ERROR...")
        Else

            TextBox1.AppendText("<img src=""画像ＵＲＬ"">")
        End If
    End Sub

    Private Sub 上書き保存LToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 上書き保存LToolStripMenuItem.Click
        ' The window title is used as the file path. A title that is no path ("新規作成", "HP作成君" or
        ' "source") goes to Save As instead.
        If Not IO.Path.IsPathRooted(Me.Text) Then
            名前を付けて保存AToolStripMenuItem_Click(sender, e)
            Exit Sub
        End If
        ' The False argument truncates and rewrites the whole file, in the same Shift-JIS encoding
        ' that Save As uses.
        Dim w As New IO.StreamWriter(Me.Text, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
        ' Like Save As, the text is written as it is, with no line break added.
        w.Write(TextBox1.Text)
        w.Close()

    End Sub

    Private Sub テキスト形式TToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles テキスト形式TToolStripMenuItem.Click
        ' The file name is relative to the current directory and is opened with the program
        ' associated with .txt; a missing file raises an exception.
        System.Diagnostics.Process.Start("ReadMe.txt")

   End Sub

    Private Sub ヘルプサイトへGToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ヘルプサイトへGToolStripMenuItem.Click
        ' Opens the help page in the default browser through the shell.
        System.Diagnostics.Process.Start("http://help-site.example/help_sakusei.html")

    End Sub
End Class
