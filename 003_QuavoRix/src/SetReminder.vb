Public Class SetReminder

    Public Sub New()
        InitializeComponent()
        AddHandler Me.MouseDown, AddressOf SetReminder_MouseDown
        AddHandler Me.VisibleChanged, AddressOf SetReminder_VisibleChanged
    End Sub

    Private Sub SetReminder_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        SizeReminder()
    End Sub

    'Highlights the label for the chosen selection
    Sub Highlight()
        Try


            ' Tag is the string "True" or "False". Comparing it with True converts it to Boolean,
            ' so a True tag highlights SET and any other value highlights CANCEL.
            If _set.Tag = True Then
                _set.BackColor = Color.Yellow
                _cancel.BackColor = Color.Gainsboro
            Else
                _set.BackColor = Color.Gainsboro
                _cancel.BackColor = Color.Yellow
            End If
        Catch ex As Exception
            ' A Tag that cannot convert to Boolean ends up here and is logged, and both colours
            ' stay as they were.
            Dim el As New ErrorLogger
            el.WriteToErrorLog(ex.ToString(), ex.StackTrace.ToString(), Application.ProductName & " " & Application.ProductVersion)
        End Try
    End Sub
End Class
