<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetReminder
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
        Me._set = New System.Windows.Forms.Label()
        Me._cancel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        '_set
        '
        Me._set.BackColor = System.Drawing.Color.Yellow
        Me._set.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._set.Dock = System.Windows.Forms.DockStyle.Top
        Me._set.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._set.Location = New System.Drawing.Point(40, 40)
        Me._set.Name = "Set_"
        Me._set.Size = New System.Drawing.Size(435, 89)
        Me._set.TabIndex = 10
        Me._set.Tag = "True"
        Me._set.Text = "SET REMINDER"
        Me._set.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_cancel
        '
        Me._cancel.BackColor = System.Drawing.Color.Gainsboro
        Me._cancel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._cancel.Dock = System.Windows.Forms.DockStyle.Top
        Me._cancel.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._cancel.Location = New System.Drawing.Point(40, 129)
        Me._cancel.Name = "Cancel_"
        Me._cancel.Size = New System.Drawing.Size(435, 49)
        Me._cancel.TabIndex = 11
        Me._cancel.Tag = "False"
        Me._cancel.Text = "CANCEL"
        Me._cancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SetReminder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BackgroundImage = Global.QuavoRix.My.Resources.Resources.HD_Deals2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(515, 222)
        Me.ControlBox = False
        Me.Controls.Add(Me._cancel)
        Me.Controls.Add(Me._set)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "SetReminder"
        Me.Padding = New System.Windows.Forms.Padding(40)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents _set As System.Windows.Forms.Label
    Friend WithEvents _cancel As System.Windows.Forms.Label

End Class
