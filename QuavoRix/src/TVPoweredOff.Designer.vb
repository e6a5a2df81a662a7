<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TVPoweredOff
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
        Me.TipTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ScreenPanel = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'TipTimer
        '
        Me.TipTimer.Interval = 5000
        '
        'ScreenPanel
        '
        Me.ScreenPanel.BackColor = System.Drawing.Color.Transparent
        Me.ScreenPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ScreenPanel.Location = New System.Drawing.Point(0, 0)
        Me.ScreenPanel.Name = "ScreenPanel"
        Me.ScreenPanel.Size = New System.Drawing.Size(901, 601)
        Me.ScreenPanel.TabIndex = 0
        '
        'TVPoweredOff
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.QuavoRix.My.Resources.Resources.TVLowLockBattery2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(901, 601)
        Me.ControlBox = False
        Me.Controls.Add(Me.ScreenPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TVPoweredOff"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TVPoweredOff"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TipTimer As System.Windows.Forms.Timer
    Friend WithEvents ScreenPanel As System.Windows.Forms.Panel
End Class
