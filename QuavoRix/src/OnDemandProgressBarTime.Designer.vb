Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OnDemandProgressBarTime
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
        Me.PositionTimer = New System.Windows.Forms.Timer(Me.components)
        Me.HideTimer = New System.Windows.Forms.Timer(Me.components)
        Me._mytime = New System.Windows.Forms.Label()
        Me._ff = New System.Windows.Forms.Button()
        Me._rew = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'HideTimer
        '
        Me.HideTimer.Interval = 4000
        '
        '_mytime
        '
        Me._mytime.BackColor = System.Drawing.Color.White
        Me._mytime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._mytime.Dock = System.Windows.Forms.DockStyle.Fill
        Me._mytime.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._mytime.ForeColor = System.Drawing.Color.MidnightBlue
        Me._mytime.Location = New System.Drawing.Point(69, 4)
        Me._mytime.Name = "_mytime"
        Me._mytime.Padding = New System.Windows.Forms.Padding(2)
        Me._mytime.Size = New System.Drawing.Size(157, 48)
        Me._mytime.TabIndex = 14
        Me._mytime.Text = "Label3"
        Me._mytime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_ff
        '
        Me._ff.BackColor = System.Drawing.Color.Transparent
        Me._ff.BackgroundImage = Global.QuavoRix.My.Resources.Resources.fastforward
        Me._ff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me._ff.Dock = System.Windows.Forms.DockStyle.Right
        Me._ff.Enabled = False
        Me._ff.FlatAppearance.BorderSize = 0
        Me._ff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._ff.Location = New System.Drawing.Point(226, 4)
        Me._ff.Name = "_ff"
        Me._ff.Size = New System.Drawing.Size(70, 48)
        Me._ff.TabIndex = 15
        Me._ff.UseVisualStyleBackColor = False
        '
        '_rew
        '
        Me._rew.BackColor = System.Drawing.Color.Transparent
        Me._rew.BackgroundImage = Global.QuavoRix.My.Resources.Resources.rewind
        Me._rew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me._rew.Dock = System.Windows.Forms.DockStyle.Left
        Me._rew.Enabled = False
        Me._rew.FlatAppearance.BorderSize = 0
        Me._rew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._rew.Location = New System.Drawing.Point(4, 4)
        Me._rew.Name = "_rew"
        Me._rew.Size = New System.Drawing.Size(65, 48)
        Me._rew.TabIndex = 16
        Me._rew.UseVisualStyleBackColor = False
        '
        'OnDemandProgressBarTime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = Global.QuavoRix.My.Resources.Resources.timelinewindowbackground
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(300, 56)
        Me.Controls.Add(Me._mytime)
        Me.Controls.Add(Me._rew)
        Me.Controls.Add(Me._ff)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "OnDemandProgressBarTime"
        Me.Padding = New System.Windows.Forms.Padding(4)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "StatusBarTime"
        Me.TransparencyKey = System.Drawing.Color.Black
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PositionTimer As System.Windows.Forms.Timer
    Friend WithEvents HideTimer As System.Windows.Forms.Timer
    Friend WithEvents _mytime As System.Windows.Forms.Label
    Friend WithEvents _ff As System.Windows.Forms.Button
    Friend WithEvents _rew As System.Windows.Forms.Button
End Class
