<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HDTV_GuideInfo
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
        Me.MenuPanel = New System.Windows.Forms.Panel()
        Me.btn_record = New System.Windows.Forms.PictureBox()
        Me.btn_reminder = New System.Windows.Forms.PictureBox()
        Me.btn_watch = New System.Windows.Forms.PictureBox()
        Me.btn_back = New System.Windows.Forms.PictureBox()
        Me.menutext = New System.Windows.Forms.Label()
        Me.TitlePanel = New System.Windows.Forms.Panel()
        Me.recordicon = New System.Windows.Forms.Panel()
        Me.InfoChannel = New System.Windows.Forms.Label()
        Me.InfoTitle = New System.Windows.Forms.Label()
        Me.InfoDescription = New System.Windows.Forms.Label()
        Me.btn_more = New System.Windows.Forms.PictureBox()
        Me.InfoPanel = New System.Windows.Forms.Panel()
        Me.btn_less = New System.Windows.Forms.PictureBox()
        Me.MenuPanel.SuspendLayout()
        CType(Me.btn_record, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_reminder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_watch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_back, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TitlePanel.SuspendLayout()
        CType(Me.btn_more, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InfoPanel.SuspendLayout()
        CType(Me.btn_less, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuPanel
        '
        Me.MenuPanel.BackColor = System.Drawing.Color.MidnightBlue
        Me.MenuPanel.BackgroundImage = My.Resources.Resources.topbar
        Me.MenuPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuPanel.Controls.Add(Me.btn_record)
        Me.MenuPanel.Controls.Add(Me.btn_reminder)
        Me.MenuPanel.Controls.Add(Me.btn_watch)
        Me.MenuPanel.Controls.Add(Me.btn_back)
        Me.MenuPanel.Controls.Add(Me.menutext)
        Me.MenuPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuPanel.Location = New System.Drawing.Point(0, 174)
        Me.MenuPanel.Name = "MenuPanel"
        Me.MenuPanel.Size = New System.Drawing.Size(520, 115)
        Me.MenuPanel.TabIndex = 0
        '
        'btn_record
        '
        Me.btn_record.AccessibleDescription = Global.QuavoRix.ႨႭ.ႨႣ(2032324423)
        Me.btn_record.BackColor = System.Drawing.Color.Transparent
        Me.btn_record.Image = My.Resources.Resources.record_icon
        Me.btn_record.Location = New System.Drawing.Point(254, 8)
        Me.btn_record.Name = "btn_record"
        Me.btn_record.Size = New System.Drawing.Size(64, 64)
        Me.btn_record.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_record.TabIndex = 10
        Me.btn_record.TabStop = False
        Me.btn_record.Tag = "2"
        '
        'btn_reminder
        '
        Me.btn_reminder.AccessibleDescription = Global.QuavoRix.Ⴄ.Ⴜ(2032324420)
        Me.btn_reminder.BackColor = System.Drawing.Color.Transparent
        Me.btn_reminder.Image = My.Resources.Resources.reminder_icon_2
        Me.btn_reminder.Location = New System.Drawing.Point(174, 8)
        Me.btn_reminder.Name = "btn_reminder"
        Me.btn_reminder.Size = New System.Drawing.Size(64, 64)
        Me.btn_reminder.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_reminder.TabIndex = 9
        Me.btn_reminder.TabStop = False
        Me.btn_reminder.Tag = "1"
        '
        'btn_watch
        '
        Me.btn_watch.AccessibleDescription = Global.QuavoRix.ႨႭ.ႨႣ(2032324426)
        Me.btn_watch.BackColor = System.Drawing.Color.Transparent
        Me.btn_watch.Image = My.Resources.Resources.watch_icon
        Me.btn_watch.Location = New System.Drawing.Point(94, 8)
        Me.btn_watch.Name = "btn_watch"
        Me.btn_watch.Size = New System.Drawing.Size(64, 64)
        Me.btn_watch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_watch.TabIndex = 8
        Me.btn_watch.TabStop = False
        Me.btn_watch.Tag = "0"
        '
        'btn_back
        '
        Me.btn_back.AccessibleDescription = Global.QuavoRix.Ⴄ.Ⴜ(2032324423)
        Me.btn_back.BackColor = System.Drawing.Color.Transparent
        Me.btn_back.Image = My.Resources.Resources.back_icon
        Me.btn_back.Location = New System.Drawing.Point(14, 8)
        Me.btn_back.Name = "btn_back"
        Me.btn_back.Size = New System.Drawing.Size(64, 64)
        Me.btn_back.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_back.TabIndex = 7
        Me.btn_back.TabStop = False
        Me.btn_back.Tag = "-1"
        '
        'menutext
        '
        Me.menutext.AutoSize = True
        Me.menutext.BackColor = System.Drawing.Color.Transparent
        Me.menutext.Font = New System.Drawing.Font(Global.QuavoRix.Ⴄ.Ⴜ(2032324401), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menutext.ForeColor = System.Drawing.Color.White
        Me.menutext.Location = New System.Drawing.Point(23, 85)
        Me.menutext.Name = "menutext"
        Me.menutext.Size = New System.Drawing.Size(0, 17)
        Me.menutext.TabIndex = 6
        '
        'TitlePanel
        '
        Me.TitlePanel.BackColor = System.Drawing.Color.MidnightBlue
        Me.TitlePanel.BackgroundImage = My.Resources.Resources.topbar
        Me.TitlePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TitlePanel.Controls.Add(Me.recordicon)
        Me.TitlePanel.Controls.Add(Me.InfoChannel)
        Me.TitlePanel.Controls.Add(Me.InfoTitle)
        Me.TitlePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitlePanel.Location = New System.Drawing.Point(0, 0)
        Me.TitlePanel.Name = "TitlePanel"
        Me.TitlePanel.Padding = New System.Windows.Forms.Padding(10, 10, 20, 10)
        Me.TitlePanel.Size = New System.Drawing.Size(520, 47)
        Me.TitlePanel.TabIndex = 0
        '
        'recordicon
        '
        Me.recordicon.BackColor = System.Drawing.Color.Transparent
        Me.recordicon.BackgroundImage = My.Resources.Resources.record_type_CellList
        Me.recordicon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.recordicon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.recordicon.Location = New System.Drawing.Point(10, 10)
        Me.recordicon.Name = "recordicon"
        Me.recordicon.Size = New System.Drawing.Size(490, 27)
        Me.recordicon.TabIndex = 2
        Me.recordicon.Visible = False
        '
        'InfoChannel
        '
        Me.InfoChannel.AutoSize = True
        Me.InfoChannel.BackColor = System.Drawing.Color.Transparent
        Me.InfoChannel.Dock = System.Windows.Forms.DockStyle.Right
        Me.InfoChannel.Font = New System.Drawing.Font(Global.QuavoRix.Ⴄ.Ⴜ(2032324401), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoChannel.ForeColor = System.Drawing.Color.White
        Me.InfoChannel.Location = New System.Drawing.Point(500, 10)
        Me.InfoChannel.Name = "InfoChannel"
        Me.InfoChannel.Size = New System.Drawing.Size(0, 17)
        Me.InfoChannel.TabIndex = 1
        '
        'InfoTitle
        '
        Me.InfoTitle.AutoSize = True
        Me.InfoTitle.BackColor = System.Drawing.Color.Transparent
        Me.InfoTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.InfoTitle.Font = New System.Drawing.Font(Global.QuavoRix.ႨႳ.ႨႥ(2032324406), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoTitle.ForeColor = System.Drawing.Color.White
        Me.InfoTitle.Location = New System.Drawing.Point(10, 10)
        Me.InfoTitle.Name = "InfoTitle"
        Me.InfoTitle.Size = New System.Drawing.Size(0, 17)
        Me.InfoTitle.TabIndex = 0
        '
        'InfoDescription
        '
        Me.InfoDescription.BackColor = System.Drawing.Color.Transparent
        Me.InfoDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoDescription.Font = New System.Drawing.Font(Global.QuavoRix.ႨႭ.ႨႣ(2032324354), 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoDescription.ForeColor = System.Drawing.Color.White
        Me.InfoDescription.Location = New System.Drawing.Point(0, 63)
        Me.InfoDescription.Name = "InfoDescription"
        Me.InfoDescription.Padding = New System.Windows.Forms.Padding(20, 10, 120, 0)
        Me.InfoDescription.Size = New System.Drawing.Size(520, 95)
        Me.InfoDescription.TabIndex = 1
        Me.InfoDescription.UseMnemonic = False
        '
        'btn_more
        '
        Me.btn_more.BackgroundImage = My.Resources.Resources.selected_popup_text
        Me.btn_more.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_more.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_more.Font = New System.Drawing.Font(Global.QuavoRix.ႨႳ.ႨႥ(2032324470), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_more.ForeColor = System.Drawing.Color.White
        Me.btn_more.Location = New System.Drawing.Point(0, 158)
        Me.btn_more.Name = "btn_more"
        Me.btn_more.Size = New System.Drawing.Size(520, 16)
        Me.btn_more.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_more.TabIndex = 2
        Me.btn_more.TabStop = False
        Me.btn_more.Tag = Global.QuavoRix.Ⴄ.Ⴜ(2032324417)
        Me.btn_more.Visible = False
        '
        'InfoPanel
        '
        Me.InfoPanel.BackColor = System.Drawing.Color.Black
        Me.InfoPanel.Controls.Add(Me.InfoDescription)
        Me.InfoPanel.Controls.Add(Me.btn_more)
        Me.InfoPanel.Controls.Add(Me.btn_less)
        Me.InfoPanel.Controls.Add(Me.TitlePanel)
        Me.InfoPanel.Controls.Add(Me.MenuPanel)
        Me.InfoPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoPanel.Location = New System.Drawing.Point(0, 0)
        Me.InfoPanel.Name = "InfoPanel"
        Me.InfoPanel.Size = New System.Drawing.Size(520, 289)
        Me.InfoPanel.TabIndex = 0
        '
        'btn_less
        '
        Me.btn_less.BackgroundImage = My.Resources.Resources.selected_popup_text_more
        Me.btn_less.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_less.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_less.Font = New System.Drawing.Font(Global.QuavoRix.DS001DataSetTableAdapters.Ⴗ.Ⴐ(2032324284), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_less.ForeColor = System.Drawing.Color.White
        Me.btn_less.Location = New System.Drawing.Point(0, 47)
        Me.btn_less.Name = "btn_less"
        Me.btn_less.Size = New System.Drawing.Size(520, 16)
        Me.btn_less.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btn_less.TabIndex = 3
        Me.btn_less.TabStop = False
        Me.btn_less.Tag = Global.QuavoRix.DS001DataSetTableAdapters.Ⴗ.Ⴐ(2032324464)
        Me.btn_less.Visible = False
        '
        'HDTV_GuideInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CornflowerBlue
        Me.ClientSize = New System.Drawing.Size(520, 289)
        Me.Controls.Add(Me.InfoPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "HDTV_GuideInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "HDTV_GuideInfo"
        Me.TopMost = True
        Me.MenuPanel.ResumeLayout(False)
        Me.MenuPanel.PerformLayout()
        CType(Me.btn_record, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_reminder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_watch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_back, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TitlePanel.ResumeLayout(False)
        Me.TitlePanel.PerformLayout()
        CType(Me.btn_more, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InfoPanel.ResumeLayout(False)
        CType(Me.btn_less, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MenuPanel As System.Windows.Forms.Panel
    Friend WithEvents menutext As System.Windows.Forms.Label
    Friend WithEvents TitlePanel As System.Windows.Forms.Panel
    Friend WithEvents InfoChannel As System.Windows.Forms.Label
    Friend WithEvents InfoTitle As System.Windows.Forms.Label
    Friend WithEvents InfoDescription As System.Windows.Forms.Label
    Friend WithEvents btn_more As System.Windows.Forms.PictureBox
    Friend WithEvents InfoPanel As System.Windows.Forms.Panel
    Friend WithEvents btn_less As System.Windows.Forms.PictureBox
    Friend WithEvents recordicon As System.Windows.Forms.Panel
    Friend WithEvents btn_back As System.Windows.Forms.PictureBox
    Friend WithEvents btn_reminder As System.Windows.Forms.PictureBox
    Friend WithEvents btn_watch As System.Windows.Forms.PictureBox
    Friend WithEvents btn_record As System.Windows.Forms.PictureBox
End Class
