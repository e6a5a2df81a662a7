<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeviceNotAuthorized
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DeviceNotAuthorized))
        Me.UNAX = New System.Windows.Forms.Label()
        Me.txt_UNAX = New System.Windows.Forms.RichTextBox()
        Me.WarningBackground = New System.Windows.Forms.Panel()
        Me.WarningBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'UNAX
        '
        Me.UNAX.AutoSize = True
        Me.UNAX.BackColor = System.Drawing.Color.Yellow
        Me.UNAX.Dock = System.Windows.Forms.DockStyle.Top
        Me.UNAX.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UNAX.ForeColor = System.Drawing.Color.Black
        Me.UNAX.Location = New System.Drawing.Point(10, 10)
        Me.UNAX.Name = "UNAX"
        Me.UNAX.Padding = New System.Windows.Forms.Padding(10)
        Me.UNAX.Size = New System.Drawing.Size(519, 51)
        Me.UNAX.TabIndex = 0
        Me.UNAX.Text = ""
        '
        'txt_UNAX
        '
        Me.txt_UNAX.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_UNAX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_UNAX.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_UNAX.Location = New System.Drawing.Point(10, 61)
        Me.txt_UNAX.Margin = New System.Windows.Forms.Padding(10)
        Me.txt_UNAX.Name = "txt_UNAX"
        Me.txt_UNAX.Size = New System.Drawing.Size(823, 462)
        Me.txt_UNAX.TabIndex = 2
        Me.txt_UNAX.Text = resources.GetString("txt_UNAX.Text")
        '
        'WarningBackground
        '
        Me.WarningBackground.BackColor = System.Drawing.Color.Yellow
        Me.WarningBackground.Controls.Add(Me.txt_UNAX)
        Me.WarningBackground.Controls.Add(Me.UNAX)
        Me.WarningBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WarningBackground.Location = New System.Drawing.Point(20, 100)
        Me.WarningBackground.Name = "WarningBackground"
        Me.WarningBackground.Padding = New System.Windows.Forms.Padding(10)
        Me.WarningBackground.Size = New System.Drawing.Size(843, 533)
        Me.WarningBackground.TabIndex = 3
        '
        'DeviceNotAuthorized
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Red
        Me.BackgroundImage = My.Resources.Resources.WarningScreenBackground
        Me.ClientSize = New System.Drawing.Size(883, 653)
        Me.Controls.Add(Me.WarningBackground)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "DeviceNotAuthorized"
        Me.Padding = New System.Windows.Forms.Padding(20, 100, 20, 20)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "WarningScreen"
        Me.WarningBackground.ResumeLayout(False)
        Me.WarningBackground.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UNAX As System.Windows.Forms.Label
    Friend WithEvents txt_UNAX As System.Windows.Forms.RichTextBox
    Friend WithEvents WarningBackground As System.Windows.Forms.Panel
End Class
