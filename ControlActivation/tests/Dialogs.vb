' Test helper: runs a step that opens modal dialogs (MessageBox, ShowDialog) and answers each
' one with the given result, so the step runs through without a person. Returns what each
' dialog showed (its caption, then the message of a message box or the texts of its controls).
Public Module Dialogs

    Public Function Answering(ByVal answer As DialogResult, ByVal stepToRun As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If before.Contains(f) OrElse Not f.Visible OrElse Not f.Modal Then Continue For
                                       seen.Add(f.Text & " " & Shown(f))
                                       f.DialogResult = answer
                                       f.Close()
                                   Next
                               End Sub
        timer.Start()
        Try
            stepToRun()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return seen
    End Function

    ' Mono draws a message box's text itself and keeps it in the field msgbox_text.
    Private Function Shown(ByVal f As Form) As String
        Dim message = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        If message IsNot Nothing Then Return CStr(message.GetValue(f))
        Return String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text))
    End Function

End Module
