<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReminderBox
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
        Me._reminder = New System.Windows.Forms.Label
        Me._cancel = New System.Windows.Forms.Label
        Me._sleep = New System.Windows.Forms.Label
        Me._tune = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        '_reminder
        '
        Me._reminder.BackColor = System.Drawing.Color.Transparent
        Me._reminder.Dock = System.Windows.Forms.DockStyle.Fill
        Me._reminder.Font = New System.Drawing.Font("TextBox10_fntFamilyFT2", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._reminder.ForeColor = System.Drawing.Color.White
        Me._reminder.Location = New System.Drawing.Point(20, 20)
        Me._reminder.Name = "_reminder_nameFT2"
        Me._reminder.Size = New System.Drawing.Size(230, 54)
        Me._reminder.TabIndex = 0
        '
        '_cancel
        '
        Me._cancel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._cancel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._cancel.Font = New System.Drawing.Font("Label19_fntFamilyFT2", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cancel.ForeColor = System.Drawing.Color.Black
        Me._cancel.Location = New System.Drawing.Point(20, 162)
        Me._cancel.Name = "_cancel_nameFT2"
        Me._cancel.Padding = New System.Windows.Forms.Padding(10)
        Me._cancel.Size = New System.Drawing.Size(230, 44)
        Me._cancel.TabIndex = 3
        Me._cancel.Tag = "_sleep_tagFT2"
        Me._cancel.Text = "_cancel_textFT2"
        '
        '_sleep
        '
        Me._sleep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._sleep.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._sleep.Font = New System.Drawing.Font("Back_fntFamilyFT2", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._sleep.ForeColor = System.Drawing.Color.Black
        Me._sleep.Location = New System.Drawing.Point(20, 118)
        Me._sleep.Name = "_sleep_nameFT2"
        Me._sleep.Padding = New System.Windows.Forms.Padding(10)
        Me._sleep.Size = New System.Drawing.Size(230, 44)
        Me._sleep.TabIndex = 2
        Me._sleep.Tag = "online_title_fntSizeFT2"
        Me._sleep.Text = "_cancel_textFT2"
        '
        '_tune
        '
        Me._tune.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._tune.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._tune.Font = New System.Drawing.Font("Button22_fntFamilyFT2", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._tune.ForeColor = System.Drawing.Color.Black
        Me._tune.Location = New System.Drawing.Point(20, 74)
        Me._tune.Name = "_tune_nameFT2"
        Me._tune.Padding = New System.Windows.Forms.Padding(10)
        Me._tune.Size = New System.Drawing.Size(230, 44)
        Me._tune.TabIndex = 1
        Me._tune.Tag = "form_bye_title_fntSizeFT2"
        Me._tune.Text = "_tune_textFT2"
        '
        'ReminderBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.background_form_dark
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(270, 226)
        Me.Controls.Add(Me._reminder)
        Me.Controls.Add(Me._tune)
        Me.Controls.Add(Me._sleep)
        Me.Controls.Add(Me._cancel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form49_nameFT2"
        Me.Padding = New System.Windows.Forms.Padding(20)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Form49_nameFT2"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents _reminder As System.Windows.Forms.Label
    Friend WithEvents _cancel As System.Windows.Forms.Label
    Friend WithEvents _sleep As System.Windows.Forms.Label
    Friend WithEvents _tune As System.Windows.Forms.Label
End Class
