''' <summary>
''' Rating badge that paints its own Text in bold 16-point sans-serif, centred both ways across the
''' client area. It hides itself on a mouse press or on the first RatingsTimer tick. That tick stops
''' and disables the timer before hiding, so it does not fire again. Any exception there is written
''' to the error log with the product name and version.
''' </summary>
Public Class TVRatings

    Public Sub New()
        InitializeComponent()
        AddHandler Me.MouseDown, AddressOf TVRatings_MouseDown
    End Sub

    Private Sub RatingsTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RatingsTimer.Tick
        Try
            RatingsTimer.Stop()
            RatingsTimer.Enabled = False
            Me.Hide()
        Catch ex As Exception
            Dim el As New ErrorLogger
            el.WriteToErrorLog(ex.ToString(), ex.StackTrace.ToString(), Application.ProductName & " " & Application.ProductVersion)
        End Try
    End Sub
    Private Sub TVRatings_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The rating (the form's Text) is written across the badge.
    ''' </summary>
    Private Sub TVRatings_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        TextRenderer.DrawText(e.Graphics, Me.Text, New Font(FontFamily.GenericSansSerif, 16, FontStyle.Bold), Me.ClientRectangle, Color.Black, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
    End Sub
End Class
