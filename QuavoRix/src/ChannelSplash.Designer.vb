<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChannelSplash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChannelSplash))
        Me.NPR = New System.Windows.Forms.Panel()
        Me.Logo = New System.Windows.Forms.PictureBox()
        Me.Description = New System.Windows.Forms.Label()
        Me.NPR.SuspendLayout()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NPR
        '
        Me.NPR.BackColor = System.Drawing.Color.White
        Me.NPR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.NPR.Controls.Add(Me.Logo)
        Me.NPR.Controls.Add(Me.Description)
        Me.NPR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NPR.Location = New System.Drawing.Point(0, 0)
        Me.NPR.Name = "NPR"
        Me.NPR.Padding = New System.Windows.Forms.Padding(0, 100, 0, 0)
        Me.NPR.Size = New System.Drawing.Size(950, 687)
        Me.NPR.TabIndex = 0
        Me.NPR.Visible = False
        '
        'Logo
        '
        Me.Logo.BackgroundImage = My.Resources.Resources.npr
        Me.Logo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Logo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Logo.Location = New System.Drawing.Point(0, 100)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(950, 421)
        Me.Logo.TabIndex = 0
        Me.Logo.TabStop = False
        '
        'Description
        '
        Me.Description.BackColor = System.Drawing.Color.Transparent
        Me.Description.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Description.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Description.ForeColor = System.Drawing.Color.Black
        Me.Description.Location = New System.Drawing.Point(0, 521)
        Me.Description.Name = "Description"
        Me.Description.Padding = New System.Windows.Forms.Padding(140, 0, 140, 40)
        Me.Description.Size = New System.Drawing.Size(950, 166)
        Me.Description.TabIndex = 2
        Me.Description.Text = "npr"
        Me.Description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChannelSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(950, 687)
        Me.Controls.Add(Me.NPR)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ChannelSplash"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "npr"
        Me.NPR.ResumeLayout(False)
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NPR As System.Windows.Forms.Panel
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents Description As System.Windows.Forms.Label
End Class
