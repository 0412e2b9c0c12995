Imports System.Reflection

''' <summary>
''' Mono's MessageBox and common dialogs are managed forms. Answer runs a click while a timer waits
''' for each modal window it opens and answers them in turn; by default a window is closed.
''' </summary>
Public Module Modal

    ''' <summary>Returns the texts of the message boxes that the click showed.</summary>
    Public Function Answer(ByVal click As Action, ByVal ParamArray answers As Action(Of Form)()) As List(Of String)
        Dim said As New List(Of String)
        Dim answered As New List(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim f As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(o) o.Modal AndAlso Not answered.Contains(o))
                                   If f Is Nothing Then Return
                                   answered.Add(f)
                                   If Field(f, "msgbox_text") IsNot Nothing Then said.Add(Field(f, "msgbox_text"))
                                   Try
                                       If answered.Count <= answers.Length Then answers(answered.Count - 1)(f)
                                   Finally
                                       If f.Visible Then f.Close()
                                   End Try
                               End Sub
        timer.Start()
        click()
        timer.Dispose()
        Return said
    End Function

    ''' <summary>Presses a message box's button.</summary>
    Public Function Press(ByVal button As String) As Action(Of Form)
        Return Sub(f) f.Controls.OfType(Of Button).First(Function(b) b.Text = button).PerformClick()
    End Function

    ''' <summary>Types a path into an open or save dialog and presses its button.</summary>
    Public Function Choose(ByVal path As String) As Action(Of Form)
        Return Sub(f)
                   Dim dialog As Object = Field(f, "owner")
                   Field(dialog, "fileNameComboBox").Text = path
                   Field(dialog, "openSaveButton").PerformClick()
               End Sub
    End Function

    Public Function Field(ByVal o As Object, ByVal name As String) As Object
        Dim t As Type = o.GetType
        Do While t IsNot Nothing
            Dim f As FieldInfo = t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
            If f IsNot Nothing Then Return f.GetValue(o)
            t = t.BaseType
        Loop
        Return Nothing
    End Function
End Module
