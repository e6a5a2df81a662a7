<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HDTV_Screen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HDTV_Screen))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.HDTV_Frame = New System.Windows.Forms.Panel()
        Me.TV = New AxWMPLib.AxWindowsMediaPlayer()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.HDTV_Frame.SuspendLayout()
        CType(Me.TV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.HDTV_Frame)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel1.Size = New System.Drawing.Size(1900, 1200)
        Me.Panel1.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Panel1, "")
        '
        'HDTV_Frame
        '
        Me.HDTV_Frame.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HDTV_Frame.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HDTV_Frame.Controls.Add(Me.TV)
        Me.HDTV_Frame.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HDTV_Frame.Location = New System.Drawing.Point(10, 10)
        Me.HDTV_Frame.Name = "HDTV_Frame"
        Me.HDTV_Frame.Size = New System.Drawing.Size(1880, 1180)
        Me.HDTV_Frame.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.HDTV_Frame, "")
        '
        'TV
        '
        Me.TV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TV.Enabled = True
        Me.TV.Location = New System.Drawing.Point(0, 0)
        Me.TV.Name = "TV"
        Me.TV.OcxState = CType(resources.GetObject("TV.OcxState"), System.Windows.Forms.AxHost.State)
        Me.TV.Size = New System.Drawing.Size(1880, 1180)
        Me.TV.TabIndex = 0
        '
        'ToolTip1
        '
        Me.ToolTip1.ShowAlways = True
        '
        'HDTV_Screen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1900, 1200)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "HDTV_Screen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "HDTV_Screen"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip1"))
        Me.Panel1.ResumeLayout(False)
        Me.HDTV_Frame.ResumeLayout(False)
        CType(Me.TV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents HDTV_Frame As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TV As AxWMPLib.AxWindowsMediaPlayer
End Class
