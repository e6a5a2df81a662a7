<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HDTV_AdScreen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HDTV_AdScreen))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.HDTV_Frame = New System.Windows.Forms.Panel()
        Me.HDTV_WMP = New AxWMPLib.AxWindowsMediaPlayer()
        Me.Panel1.SuspendLayout()
        Me.HDTV_Frame.SuspendLayout()
        CType(Me.HDTV_WMP, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel1.TabIndex = 2
        '
        'HDTV_Frame
        '
        Me.HDTV_Frame.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HDTV_Frame.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HDTV_Frame.Controls.Add(Me.HDTV_WMP)
        Me.HDTV_Frame.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HDTV_Frame.Location = New System.Drawing.Point(10, 10)
        Me.HDTV_Frame.Name = "HDTV_Frame"
        Me.HDTV_Frame.Size = New System.Drawing.Size(1880, 1180)
        Me.HDTV_Frame.TabIndex = 0
        '
        'HDTV_WMP
        '
        Me.HDTV_WMP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HDTV_WMP.Enabled = True
        Me.HDTV_WMP.Location = New System.Drawing.Point(0, 0)
        Me.HDTV_WMP.Name = "HDTV_WMP"
        Me.HDTV_WMP.OcxState = CType(resources.GetObject("HDTV_WMP.OcxState"), System.Windows.Forms.AxHost.State)
        Me.HDTV_WMP.Size = New System.Drawing.Size(1880, 1180)
        Me.HDTV_WMP.TabIndex = 2
        '
        'HDTV_AdScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1900, 1200)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "HDTV_AdScreen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "HDTV_AdScreen"
        Me.Panel1.ResumeLayout(False)
        Me.HDTV_Frame.ResumeLayout(False)
        CType(Me.HDTV_WMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents HDTV_Frame As System.Windows.Forms.Panel
    Friend WithEvents HDTV_WMP As AxWMPLib.AxWindowsMediaPlayer
End Class
