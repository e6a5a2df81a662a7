<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PPVUNAX
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.NoticeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'NoticeTimer
        '
        Me.NoticeTimer.Interval = 10000
        '
        'PPVUNAX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.PPVUNAX
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(943, 484)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PPVUNAX"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "PPVUNAX"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NoticeTimer As System.Windows.Forms.Timer
End Class
