<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OnDemandProgressBar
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
        Me._bar = New System.Windows.Forms.Panel()
        Me._played = New System.Windows.Forms.Panel()
        Me._end = New System.Windows.Forms.Label()
        Me._start = New System.Windows.Forms.Label()
        Me._bar.SuspendLayout()
        Me.SuspendLayout()
        '
        '_bar
        '
        Me._bar.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me._bar.BackgroundImage = Global.QuavoRix.My.Resources.Resources.MyTimeLineBack
        Me._bar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me._bar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._bar.Controls.Add(Me._played)
        Me._bar.Controls.Add(Me._end)
        Me._bar.Controls.Add(Me._start)
        Me._bar.Dock = System.Windows.Forms.DockStyle.Fill
        Me._bar.Location = New System.Drawing.Point(0, 0)
        Me._bar.Name = "_bar"
        Me._bar.Padding = New System.Windows.Forms.Padding(20, 10, 20, 10)
        Me._bar.Size = New System.Drawing.Size(849, 58)
        Me._bar.TabIndex = 7
        '
        '_played
        '
        Me._played.BackColor = System.Drawing.Color.Lime
        Me._played.BackgroundImage = Global.QuavoRix.My.Resources.Resources.timeline_red
        Me._played.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me._played.Dock = System.Windows.Forms.DockStyle.Fill
        Me._played.Location = New System.Drawing.Point(84, 10)
        Me._played.Name = "_played"
        Me._played.Size = New System.Drawing.Size(679, 36)
        Me._played.TabIndex = 1
        '
        '_end
        '
        Me._end.AutoSize = True
        Me._end.BackColor = System.Drawing.Color.Transparent
        Me._end.Dock = System.Windows.Forms.DockStyle.Right
        Me._end.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._end.ForeColor = System.Drawing.Color.White
        Me._end.Location = New System.Drawing.Point(763, 10)
        Me._end.Name = "_end"
        Me._end.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me._end.Size = New System.Drawing.Size(64, 20)
        Me._end.TabIndex = 3
        Me._end.Text = "Label3"
        Me._end.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_start
        '
        Me._start.AutoSize = True
        Me._start.BackColor = System.Drawing.Color.Transparent
        Me._start.Dock = System.Windows.Forms.DockStyle.Left
        Me._start.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._start.ForeColor = System.Drawing.Color.White
        Me._start.Location = New System.Drawing.Point(20, 10)
        Me._start.Name = "_start"
        Me._start.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me._start.Size = New System.Drawing.Size(64, 20)
        Me._start.TabIndex = 2
        Me._start.Text = "Label3"
        Me._start.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OnDemandProgressBar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(849, 58)
        Me.Controls.Add(Me._bar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "OnDemandProgressBar"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "OnDemandProgressBar"
        Me.TransparencyKey = System.Drawing.Color.Black
        Me._bar.ResumeLayout(False)
        Me._bar.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents _played As System.Windows.Forms.Panel
    Friend WithEvents _bar As System.Windows.Forms.Panel
    Friend WithEvents _end As System.Windows.Forms.Label
    Friend WithEvents _start As System.Windows.Forms.Label
End Class
