<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoadingScreen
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
        Me.SignalTimer = New System.Windows.Forms.Timer(Me.components)
        Me._signal = New System.Windows.Forms.Label()
        Me._progress = New System.Windows.Forms.Label()
        Me._title = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'SignalTimer
        '
        Me.SignalTimer.Interval = 1
        '
        '_signal
        '
        Me._signal.BackColor = System.Drawing.Color.Transparent
        Me._signal.Dock = System.Windows.Forms.DockStyle.Left
        Me._signal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._signal.Location = New System.Drawing.Point(10, 41)
        Me._signal.Name = "_signal"
        Me._signal.Size = New System.Drawing.Size(390, 1159)
        Me._signal.TabIndex = 5
        Me._signal.Text = "Signal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        '_progress
        '
        Me._progress.BackColor = System.Drawing.Color.Transparent
        Me._progress.Font = New System.Drawing.Font("LcdNova", 120.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._progress.ForeColor = System.Drawing.Color.DarkRed
        Me._progress.Location = New System.Drawing.Point(388, 141)
        Me._progress.Name = "_progress"
        Me._progress.Size = New System.Drawing.Size(731, 417)
        Me._progress.TabIndex = 6
        Me._progress.Text = "000"
        Me._progress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_title
        '
        Me._title.BackColor = System.Drawing.Color.Transparent
        Me._title.Dock = System.Windows.Forms.DockStyle.Top
        Me._title.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._title.ForeColor = System.Drawing.Color.White
        Me._title.Location = New System.Drawing.Point(10, 10)
        Me._title.Name = "_title"
        Me._title.Size = New System.Drawing.Size(1890, 31)
        Me._title.TabIndex = 7
        Me._title.Text = "QuavoRix PC Edition - 2.0"
        '
        'LoadingScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackgroundImage = Global.QuavoRix.My.Resources.Resources.UI
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1900, 1200)
        Me.ControlBox = False
        Me.Controls.Add(Me._progress)
        Me.Controls.Add(Me._signal)
        Me.Controls.Add(Me._title)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "LoadingScreen"
        Me.Padding = New System.Windows.Forms.Padding(10, 10, 0, 0)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "LoadingScreen"
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents SignalTimer As System.Windows.Forms.Timer
    Friend WithEvents _signal As System.Windows.Forms.Label
    Friend WithEvents _progress As System.Windows.Forms.Label
    Friend WithEvents _title As System.Windows.Forms.Label
End Class
