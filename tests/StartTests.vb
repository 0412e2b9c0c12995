Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's own start (My.Application and its main form) and the start time it keeps in Login.ini.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Form2 reads this same file from the program's folder.
    ''' </summary>
    Private ReadOnly LoginIni As String = Path.Combine(My.Application.Info.DirectoryPath, "Login.ini")

    <Fact>
    Public Sub StartOpensForm1AndRecordsTheTime()
        Dim title As String = Nothing
        Dim menus As Integer
        ' It starts as True, so the False asserted later holds only if look really ran and saw the
        ' editor hidden.
        Dim editorShown As Boolean = True
        Dim look As EventHandler = Sub()
                                       Dim f As Form1 = My.Application.OpenForms.OfType(Of Form1).FirstOrDefault
                                       ' Idle can fire before the main form is shown.
                                       If f Is Nothing OrElse Not f.Visible Then Return
                                       title = f.Text
                                       menus = f.MenuStrip1.Items.Count
                                       editorShown = f.TextBox1.Visible
                                       ' Closing the main form ends the message loop, so Run
                                       ' returns.
                                       f.Close()
                                   End Sub
        ' Deleting the file first makes sure the checked line was written by this start.
        File.Delete(LoginIni)
        AddHandler Application.Idle, look
        My.Application.Run(New String() {})
        ' The handler is removed so that later message loops do not close their Form1.
        RemoveHandler Application.Idle, look
        Assert.Equal("HP作成君", title)
        Assert.Equal(10, menus)
        Assert.False(editorShown)
        Dim recorded As String = File.ReadAllLines(LoginIni).Single(Function(l) l.Contains("="))
        ' The value after the first "=" must parse as a time within the last minute.
        Assert.InRange(DateTime.Parse(recorded.Substring(recorded.IndexOf("=") + 1)), DateTime.Now.AddMinutes(-1), DateTime.Now)
    End Sub

    <Fact>
    Public Sub Form2ShowsTheTimeInLoginIni()
        My.Forms.Form1.Show()
        ' This relies on Login.ini already holding a time; test parallelization is turned off, so
        ' the tests run one at a time.
        My.Forms.Form1.Logininiを参照SToolStripMenuItem.PerformClick()
        Dim recorded As String = File.ReadAllLines(LoginIni).Single(Function(l) l.Contains("="))
        Assert.Equal(recorded.Substring(recorded.IndexOf("=") + 1), My.Forms.Form2.Label1.Text)
        My.Forms.Form2.Close()
        My.Forms.Form1.Close()
    End Sub
End Class
