Public Class ReminderBox

#Region " Declaration "

    Public ActiveButton As System.Windows.Forms.Label

#End Region

    Public Sub New()
        InitializeComponent()
        AddHandler Me.VisibleChanged, AddressOf ReminderBox_VisibleChanged
    End Sub

#Region " Functions "
#Region " Navigasi "

    Public Sub NavDown()

        Try

            If ActiveButton Is Me._cancel Then Exit Sub

            ' Steps in TabIndex order: _reminder 0, _tune 1, _sleep 2, _cancel 3.
            ActiveButton = GetNextControl(ActiveButton, True)
            SetActiveButton()

        Catch ex As Exception

        End Try


    End Sub

    Public Sub NavUp()

        Try
            ' Stopping at _tune keeps the highlight off _reminder, which comes first in tab order.
            If ActiveButton Is Me._tune Then Exit Sub
            ActiveButton = GetNextControl(ActiveButton, False)
            SetActiveButton()
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region " Set Active Button "

    Public Sub SetActiveButton()

        Try
            Dim ctrl As System.Windows.Forms.Label

            ' Every child is cast to Label; any other control type would throw, and the catch
            ' would end the recolouring.
            For Each ctrl In Me.Controls

                If ctrl IsNot ActiveButton Then
                    ctrl.BackColor = Color.Transparent
                    Continue For
                End If

                ctrl.BackColor = Color.Yellow
            Next

        Catch ex As Exception
        End Try

    End Sub

#End Region

#End Region

End Class
