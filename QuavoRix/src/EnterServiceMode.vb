''' <summary>
''' Sets the saved LockLocals setting from a typed code: Enter unlocks on an exact match with a
''' fixed code and locks on anything else, then saves, shows a message and closes. Escape in the
''' text box closes the form, while Escape handled by the form clears the text and only hides it.
''' </summary>
Public Class EnterServiceMode


    Private Sub AccessCode_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AccessCode.KeyUp
        If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Enter Then
            Try
                If AccessCode.Text = "<service-code>" Then
                    'UnLock Settings
                    My.Settings.LockLocals = False
                    My.Settings.Save()
                    MsgBox("Settings Unlocked", MsgBoxStyle.OkOnly, Nothing)
                Else
                    'Lock Settings
                    My.Settings.LockLocals = True
                    My.Settings.Save()
                    MsgBox("Settings Locked", MsgBoxStyle.OkOnly, Nothing)

                End If
                Me.Close()
            Catch ex As Exception

            End Try

        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub AccessCode_TextChanged(sender As Object, e As System.EventArgs) Handles AccessCode.TextChanged

    End Sub


    Private Sub EnterServiceMode_CursorChanged(sender As Object, e As System.EventArgs) Handles Me.CursorChanged
        Me.AccessCode.Focus()
    End Sub


    Private Sub EnterServiceMode_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            ' Cleared before hiding so the typed code is gone if this instance is shown again.
            Me.AccessCode.Text = Nothing
            Me.Hide()
        End If
    End Sub
End Class
