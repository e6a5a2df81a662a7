Public Class ParentalChannelLock

    ''' <summary>
    ''' The highlighted choice, btn_yes or btn_no, stays Nothing until Nav first moves it.
    ''' </summary>
    Public PLockCTL As Label

    ''' <summary>
    ''' Matching is case-sensitive, and any string other than "Right" or "Left" is ignored.
    ''' </summary>
    Public Sub Nav(ByVal _direction As String)
        Try
            Select Case _direction
                Case "Right"
                    If PLockCTL Is btn_no Then Exit Sub

                    PLockCTL = btn_no
                    btn_no.BackColor = Color.Red
                    btn_no.ForeColor = Color.White
                    btn_yes.BackColor = Color.Transparent
                    btn_yes.ForeColor = Color.Black

                Case "Left"
                    If PLockCTL Is btn_yes Then Exit Sub
                    PLockCTL = btn_yes
                    btn_yes.BackColor = Color.PaleGreen
                    btn_no.BackColor = Color.Transparent
                    btn_no.ForeColor = Color.Black
            End Select

        Catch ex As Exception

        End Try

    End Sub
End Class
