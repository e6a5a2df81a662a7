<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DisplayTuner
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
        Me.Channel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Channel
        '
        Me.Channel.AutoSize = True
        Me.Channel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Channel.Font = New System.Drawing.Font(My.Resources.Resources.FontSetupMain, 90.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Channel.ForeColor = System.Drawing.Color.Lime
        Me.Channel.Location = New System.Drawing.Point(0, 0)
        Me.Channel.Name = "Channel"
        Me.Channel.Size = New System.Drawing.Size(250, 164)
        Me.Channel.TabIndex = 3
        Me.Channel.Text = My.Resources.Resources.DisplayTuner
        Me.Channel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DisplayTuner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(235, 139)
        Me.Controls.Add(Me.Channel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "DisplayTuner"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "DisplayTuner"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Black
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Channel As System.Windows.Forms.Label
End Class
