<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HDTV_Guide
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
        Me.MyGuide = New System.Windows.Forms.TableLayoutPanel()
        Me.Row4 = New System.Windows.Forms.Panel()
        Me.Row3 = New System.Windows.Forms.Panel()
        Me.ChannelLabel1 = New System.Windows.Forms.Label()
        Me._hdr_date_text = New System.Windows.Forms.Label()
        Me._hdr_time5 = New System.Windows.Forms.Label()
        Me._hdr_time4 = New System.Windows.Forms.Label()
        Me._hdr_time3 = New System.Windows.Forms.Label()
        Me._hdr_time2 = New System.Windows.Forms.Label()
        Me._hdr_time1 = New System.Windows.Forms.Label()
        Me.ChannelLabel2 = New System.Windows.Forms.Label()
        Me.ChannelLabel3 = New System.Windows.Forms.Label()
        Me.ChannelLabel4 = New System.Windows.Forms.Label()
        Me.Row1 = New System.Windows.Forms.Panel()
        Me.Row2 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.AdBox = New System.Windows.Forms.PictureBox()
        Me.AdTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GuideGrid = New System.Windows.Forms.Panel()
        Me.NowLoading = New System.Windows.Forms.PictureBox()
        Me.MyGuide.SuspendLayout()
        CType(Me.AdBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GuideGrid.SuspendLayout()
        CType(Me.NowLoading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MyGuide
        '
        Me.MyGuide.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.MyGuide.BackColor = System.Drawing.Color.Transparent
        Me.MyGuide.ColumnCount = 6
        Me.MyGuide.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 21.44294!))
        Me.MyGuide.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.71141!))
        Me.MyGuide.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.71141!))
        Me.MyGuide.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.71141!))
        Me.MyGuide.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.71141!))
        Me.MyGuide.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.71141!))
        Me.MyGuide.Controls.Add(Me.Row4, 1, 4)
        Me.MyGuide.Controls.Add(Me.Row3, 1, 3)
        Me.MyGuide.Controls.Add(Me.ChannelLabel1, 0, 1)
        Me.MyGuide.Controls.Add(Me._hdr_date_text, 0, 0)
        Me.MyGuide.Controls.Add(Me._hdr_time5, 5, 0)
        Me.MyGuide.Controls.Add(Me._hdr_time4, 4, 0)
        Me.MyGuide.Controls.Add(Me._hdr_time3, 3, 0)
        Me.MyGuide.Controls.Add(Me._hdr_time2, 2, 0)
        Me.MyGuide.Controls.Add(Me._hdr_time1, 1, 0)
        Me.MyGuide.Controls.Add(Me.ChannelLabel2, 0, 2)
        Me.MyGuide.Controls.Add(Me.ChannelLabel3, 0, 3)
        Me.MyGuide.Controls.Add(Me.ChannelLabel4, 0, 4)
        Me.MyGuide.Controls.Add(Me.Row1, 1, 1)
        Me.MyGuide.Controls.Add(Me.Row2, 1, 2)
        Me.MyGuide.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyGuide.Location = New System.Drawing.Point(0, 0)
        Me.MyGuide.Name = "MyGuide"
        Me.MyGuide.RowCount = 5
        Me.MyGuide.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.MyGuide.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.MyGuide.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.MyGuide.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.MyGuide.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.MyGuide.Size = New System.Drawing.Size(768, 289)
        Me.MyGuide.TabIndex = 0
        '
        'Row4
        '
        Me.Row4.BackColor = System.Drawing.Color.DimGray
        Me.MyGuide.SetColumnSpan(Me.Row4, 5)
        Me.Row4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row4.Location = New System.Drawing.Point(167, 231)
        Me.Row4.Name = "Row4"
        Me.Row4.Size = New System.Drawing.Size(598, 55)
        Me.Row4.TabIndex = 14
        '
        'Row3
        '
        Me.Row3.BackColor = System.Drawing.Color.DimGray
        Me.MyGuide.SetColumnSpan(Me.Row3, 5)
        Me.Row3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row3.Location = New System.Drawing.Point(167, 174)
        Me.Row3.Name = "Row3"
        Me.Row3.Size = New System.Drawing.Size(598, 51)
        Me.Row3.TabIndex = 14
        '
        'ChannelLabel1
        '
        Me.ChannelLabel1.AutoSize = True
        Me.ChannelLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChannelLabel1.ForeColor = System.Drawing.Color.White
        Me.ChannelLabel1.Location = New System.Drawing.Point(3, 57)
        Me.ChannelLabel1.Name = "ChannelLabel1"
        Me.ChannelLabel1.Size = New System.Drawing.Size(158, 57)
        Me.ChannelLabel1.TabIndex = 6
        Me.ChannelLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_hdr_date_text
        '
        Me._hdr_date_text.AutoSize = True
        Me._hdr_date_text.Dock = System.Windows.Forms.DockStyle.Fill
        Me._hdr_date_text.ForeColor = System.Drawing.Color.White
        Me._hdr_date_text.Location = New System.Drawing.Point(3, 0)
        Me._hdr_date_text.Name = "_hdr_date_text"
        Me._hdr_date_text.Size = New System.Drawing.Size(158, 57)
        Me._hdr_date_text.TabIndex = 0
        Me._hdr_date_text.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_hdr_time5
        '
        Me._hdr_time5.AutoSize = True
        Me._hdr_time5.Dock = System.Windows.Forms.DockStyle.Fill
        Me._hdr_time5.ForeColor = System.Drawing.Color.White
        Me._hdr_time5.Location = New System.Drawing.Point(647, 0)
        Me._hdr_time5.Name = "_hdr_time5"
        Me._hdr_time5.Size = New System.Drawing.Size(118, 57)
        Me._hdr_time5.TabIndex = 5
        Me._hdr_time5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_hdr_time4
        '
        Me._hdr_time4.AutoSize = True
        Me._hdr_time4.Dock = System.Windows.Forms.DockStyle.Fill
        Me._hdr_time4.ForeColor = System.Drawing.Color.White
        Me._hdr_time4.Location = New System.Drawing.Point(527, 0)
        Me._hdr_time4.Name = "_hdr_time4"
        Me._hdr_time4.Size = New System.Drawing.Size(114, 57)
        Me._hdr_time4.TabIndex = 4
        Me._hdr_time4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_hdr_time3
        '
        Me._hdr_time3.AutoSize = True
        Me._hdr_time3.Dock = System.Windows.Forms.DockStyle.Fill
        Me._hdr_time3.ForeColor = System.Drawing.Color.White
        Me._hdr_time3.Location = New System.Drawing.Point(407, 0)
        Me._hdr_time3.Name = "_hdr_time3"
        Me._hdr_time3.Size = New System.Drawing.Size(114, 57)
        Me._hdr_time3.TabIndex = 3
        Me._hdr_time3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_hdr_time2
        '
        Me._hdr_time2.AutoSize = True
        Me._hdr_time2.Dock = System.Windows.Forms.DockStyle.Fill
        Me._hdr_time2.ForeColor = System.Drawing.Color.White
        Me._hdr_time2.Location = New System.Drawing.Point(287, 0)
        Me._hdr_time2.Name = "_hdr_time2"
        Me._hdr_time2.Size = New System.Drawing.Size(114, 57)
        Me._hdr_time2.TabIndex = 2
        Me._hdr_time2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_hdr_time1
        '
        Me._hdr_time1.AutoSize = True
        Me._hdr_time1.Dock = System.Windows.Forms.DockStyle.Fill
        Me._hdr_time1.ForeColor = System.Drawing.Color.White
        Me._hdr_time1.Location = New System.Drawing.Point(167, 0)
        Me._hdr_time1.Name = "_hdr_time1"
        Me._hdr_time1.Size = New System.Drawing.Size(114, 57)
        Me._hdr_time1.TabIndex = 1
        Me._hdr_time1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChannelLabel2
        '
        Me.ChannelLabel2.AutoSize = True
        Me.ChannelLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChannelLabel2.ForeColor = System.Drawing.Color.White
        Me.ChannelLabel2.Location = New System.Drawing.Point(3, 114)
        Me.ChannelLabel2.Name = "ChannelLabel2"
        Me.ChannelLabel2.Size = New System.Drawing.Size(158, 57)
        Me.ChannelLabel2.TabIndex = 7
        Me.ChannelLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChannelLabel3
        '
        Me.ChannelLabel3.AutoSize = True
        Me.ChannelLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChannelLabel3.ForeColor = System.Drawing.Color.White
        Me.ChannelLabel3.Location = New System.Drawing.Point(3, 171)
        Me.ChannelLabel3.Name = "ChannelLabel3"
        Me.ChannelLabel3.Size = New System.Drawing.Size(158, 57)
        Me.ChannelLabel3.TabIndex = 11
        Me.ChannelLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChannelLabel4
        '
        Me.ChannelLabel4.AutoSize = True
        Me.ChannelLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChannelLabel4.ForeColor = System.Drawing.Color.White
        Me.ChannelLabel4.Location = New System.Drawing.Point(3, 228)
        Me.ChannelLabel4.Name = "ChannelLabel4"
        Me.ChannelLabel4.Size = New System.Drawing.Size(158, 61)
        Me.ChannelLabel4.TabIndex = 12
        Me.ChannelLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Row1
        '
        Me.Row1.BackColor = System.Drawing.Color.DimGray
        Me.MyGuide.SetColumnSpan(Me.Row1, 5)
        Me.Row1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row1.Location = New System.Drawing.Point(167, 60)
        Me.Row1.Name = "Row1"
        Me.Row1.Size = New System.Drawing.Size(598, 51)
        Me.Row1.TabIndex = 13
        '
        'Row2
        '
        Me.Row2.BackColor = System.Drawing.Color.DimGray
        Me.MyGuide.SetColumnSpan(Me.Row2, 5)
        Me.Row2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row2.Location = New System.Drawing.Point(167, 117)
        Me.Row2.Name = "Row2"
        Me.Row2.Size = New System.Drawing.Size(598, 51)
        Me.Row2.TabIndex = 14
        '
        'AdBox
        '
        Me.AdBox.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AdBox.Location = New System.Drawing.Point(0, 289)
        Me.AdBox.Name = "AdBox"
        Me.AdBox.Size = New System.Drawing.Size(768, 55)
        Me.AdBox.TabIndex = 2
        Me.AdBox.TabStop = False
        '
        'AdTimer1
        '
        Me.AdTimer1.Interval = 15000
        '
        'GuideGrid
        '
        Me.GuideGrid.BackgroundImage = Global.QuavoRix.My.Resources.Resources.carbbg
        Me.GuideGrid.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GuideGrid.Controls.Add(Me.NowLoading)
        Me.GuideGrid.Controls.Add(Me.MyGuide)
        Me.GuideGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GuideGrid.Location = New System.Drawing.Point(0, 0)
        Me.GuideGrid.Name = "GuideGrid"
        Me.GuideGrid.Size = New System.Drawing.Size(768, 289)
        Me.GuideGrid.TabIndex = 3
        '
        'NowLoading
        '
        Me.NowLoading.BackgroundImage = Global.QuavoRix.My.Resources.Resources.HDTVLoadingInfoMessage
        Me.NowLoading.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.NowLoading.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NowLoading.Location = New System.Drawing.Point(0, 0)
        Me.NowLoading.Name = "NowLoading"
        Me.NowLoading.Size = New System.Drawing.Size(768, 289)
        Me.NowLoading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.NowLoading.TabIndex = 4
        Me.NowLoading.TabStop = False
        '
        'HDTV_Guide
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(768, 344)
        Me.Controls.Add(Me.GuideGrid)
        Me.Controls.Add(Me.AdBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "HDTV_Guide"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "HDTV_Guide"
        Me.MyGuide.ResumeLayout(False)
        Me.MyGuide.PerformLayout()
        CType(Me.AdBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GuideGrid.ResumeLayout(False)
        CType(Me.NowLoading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MyGuide As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents AdBox As System.Windows.Forms.PictureBox
    Friend WithEvents AdTimer1 As System.Windows.Forms.Timer
    Friend WithEvents GuideGrid As System.Windows.Forms.Panel
    Friend WithEvents _hdr_date_text As System.Windows.Forms.Label
    Friend WithEvents _hdr_time5 As System.Windows.Forms.Label
    Friend WithEvents _hdr_time4 As System.Windows.Forms.Label
    Friend WithEvents _hdr_time3 As System.Windows.Forms.Label
    Friend WithEvents _hdr_time2 As System.Windows.Forms.Label
    Friend WithEvents _hdr_time1 As System.Windows.Forms.Label
    Friend WithEvents ChannelLabel2 As System.Windows.Forms.Label
    Friend WithEvents ChannelLabel1 As System.Windows.Forms.Label
    Friend WithEvents ChannelLabel3 As System.Windows.Forms.Label
    Friend WithEvents ChannelLabel4 As System.Windows.Forms.Label
    Friend WithEvents Row4 As System.Windows.Forms.Panel
    Friend WithEvents Row3 As System.Windows.Forms.Panel
    Friend WithEvents Row1 As System.Windows.Forms.Panel
    Friend WithEvents Row2 As System.Windows.Forms.Panel
    Friend WithEvents NowLoading As System.Windows.Forms.PictureBox
End Class
