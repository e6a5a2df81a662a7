<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OnDemandProgressBarTitle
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
        Me._title = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        '_title
        '
        Me._title.AutoSize = True
        Me._title.BackColor = System.Drawing.Color.SteelBlue
        Me._title.Dock = System.Windows.Forms.DockStyle.Fill
        Me._title.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._title.ForeColor = System.Drawing.Color.Yellow
        Me._title.Location = New System.Drawing.Point(0, 0)
        Me._title.Name = "_title"
        Me._title.Padding = New System.Windows.Forms.Padding(4)
        Me._title.Size = New System.Drawing.Size(51, 28)
        Me._title.TabIndex = 9
        Me._title.Text = "title"
        '
        'OnDemandProgressBarTitle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(52, 29)
        Me.Controls.Add(Me._title)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "OnDemandProgressBarTitle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "OnDemandProgressBarTitle"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents _title As System.Windows.Forms.Label
End Class
