''' <summary>
''' Shows the start time that Form1_Load recorded in Login.ini.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myTime As New System.Text.StringBuilder(256)
        Form1.GetPrivateProfileString("Login", "Time", "", myTime, myTime.Capacity, IO.Path.Combine(My.Application.Info.DirectoryPath, "Login.ini"))
        Label1.Text = myTime.ToString
    End Sub
End Class
