<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DisplayVolume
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
        Me.VolumeMeter = New System.Windows.Forms.Label()
        Me.HideTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'VolumeMeter
        '
        Me.VolumeMeter.AutoSize = True
        Me.VolumeMeter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VolumeMeter.Font = New System.Drawing.Font(My.Resources.FontSetupMain, 90.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VolumeMeter.ForeColor = System.Drawing.Color.Lime
        Me.VolumeMeter.Location = New System.Drawing.Point(0, 0)
        Me.VolumeMeter.Name = "VolumeMeter"
        Me.VolumeMeter.Size = New System.Drawing.Size(444, 164)
        Me.VolumeMeter.TabIndex = 0
        Me.VolumeMeter.Text = "|||||||||||||||||||"
        '
        'HideTimer
        '
        Me.HideTimer.Interval = 3000
        '
        'DisplayVolume
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(537, 148)
        Me.Controls.Add(Me.VolumeMeter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "DisplayVolume"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "DisplayVolume"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Black
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents VolumeMeter As System.Windows.Forms.Label
    Friend WithEvents HideTimer As System.Windows.Forms.Timer
End Class
