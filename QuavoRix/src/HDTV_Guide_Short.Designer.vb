<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HDTV_Guide_Short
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
        Me.components = New System.ComponentModel.Container
        Me.TitlePanel = New System.Windows.Forms.Panel
        Me._title = New System.Windows.Forms.Label
        Me._channel = New System.Windows.Forms.Label
        Me.GuideTimer = New System.Windows.Forms.Timer(Me.components)
        Me._Description = New System.Windows.Forms.Label
        Me.TitlePanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TitlePanel
        '
        Me.TitlePanel.BackColor = System.Drawing.Color.Transparent
        Me.TitlePanel.BackgroundImage = My.Resources.Resources.UpperHeader
        Me.TitlePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TitlePanel.Controls.Add(Me._title)
        Me.TitlePanel.Controls.Add(Me._channel)
        Me.TitlePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitlePanel.Location = New System.Drawing.Point(0, 0)
        Me.TitlePanel.Name = "TitlePanel"
        Me.TitlePanel.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.TitlePanel.Size = New System.Drawing.Size(677, 51)
        Me.TitlePanel.TabIndex = 0
        '
        '_title
        '
        Me._title.Dock = System.Windows.Forms.DockStyle.Fill
        Me._title.Font = New System.Drawing.Font(My.Resources.Strings.ControlFont, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._title.ForeColor = System.Drawing.Color.Yellow
        Me._title.Location = New System.Drawing.Point(0, 0)
        Me._title.Name = "_title"
        Me._title.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me._title.Size = New System.Drawing.Size(402, 51)
        Me._title.TabIndex = 0
        Me._title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._title.UseMnemonic = False
        '
        '_channel
        '
        Me._channel.Dock = System.Windows.Forms.DockStyle.Right
        Me._channel.Font = New System.Drawing.Font(My.Resources.Strings.ControlFont, 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._channel.ForeColor = System.Drawing.Color.White
        Me._channel.Location = New System.Drawing.Point(402, 0)
        Me._channel.Name = "_channel"
        Me._channel.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me._channel.Size = New System.Drawing.Size(255, 51)
        Me._channel.TabIndex = 1
        Me._channel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._channel.UseMnemonic = False
        '
        'GuideTimer
        '
        Me.GuideTimer.Interval = 6000
        '
        '_Description
        '
        Me._Description.BackColor = System.Drawing.Color.Transparent
        Me._Description.Dock = System.Windows.Forms.DockStyle.Fill
        Me._Description.Font = New System.Drawing.Font(My.Resources.Strings.ControlFont, 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Description.ForeColor = System.Drawing.Color.White
        Me._Description.Location = New System.Drawing.Point(0, 51)
        Me._Description.Name = "_Description"
        Me._Description.Padding = New System.Windows.Forms.Padding(20, 10, 200, 0)
        Me._Description.Size = New System.Drawing.Size(677, 159)
        Me._Description.TabIndex = 2
        Me._Description.UseMnemonic = False
        '
        'HDTV_Guide_Short
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(677, 210)
        Me.Controls.Add(Me._Description)
        Me.Controls.Add(Me.TitlePanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "HDTV_Guide_Short"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "HDTV_Guide_Short"
        Me.TitlePanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TitlePanel As System.Windows.Forms.Panel
    Friend WithEvents GuideTimer As System.Windows.Forms.Timer
    Friend WithEvents _title As System.Windows.Forms.Label
    Friend WithEvents _channel As System.Windows.Forms.Label
    Friend WithEvents _Description As System.Windows.Forms.Label
End Class
