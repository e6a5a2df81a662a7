<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HDTV_DVR_GO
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
        Me.btn_play = New System.Windows.Forms.Label()
        Me.btn_delete = New System.Windows.Forms.Label()
        Me.btn_mainmenu = New System.Windows.Forms.Label()
        Me._description = New System.Windows.Forms.Label()
        Me._mediaart = New System.Windows.Forms.PictureBox()
        Me.DVRGoMenu = New System.Windows.Forms.TableLayoutPanel()
        Me.btn_companion = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me._Progress = New System.Windows.Forms.ProgressBar()
        Me._end = New System.Windows.Forms.Label()
        Me._start = New System.Windows.Forms.Label()
        Me.DVRGOFrame = New System.Windows.Forms.TableLayoutPanel()
        Me.DVR_Header = New System.Windows.Forms.Panel()
        Me.DiskArray = New System.Windows.Forms.Label()
        CType(Me._mediaart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DVRGoMenu.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.DVRGOFrame.SuspendLayout()
        Me.DVR_Header.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_play
        '
        Me.btn_play.AccessibleDescription = My.Resources.Resources.DVR_PLAY
        Me.btn_play.BackColor = System.Drawing.Color.Transparent
        Me.btn_play.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_play.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_play.Font = New System.Drawing.Font(My.Resources.Resources.FONT_GROTESQUE_BOLD, 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_play.ForeColor = System.Drawing.Color.White
        Me.btn_play.Location = New System.Drawing.Point(3, 0)
        Me.btn_play.Name = My.Resources.Resources.btn_play_Name
        Me.btn_play.Size = New System.Drawing.Size(282, 57)
        Me.btn_play.TabIndex = 0
        Me.btn_play.Tag = My.Resources.Resources.DVR_GO_MENU_UP
        Me.btn_play.Text = My.Resources.Resources.DVR_PLAY
        Me.btn_play.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_delete
        '
        Me.btn_delete.AccessibleDescription = My.Resources.Resources.DVR_DELETE
        Me.btn_delete.BackColor = System.Drawing.Color.Transparent
        Me.btn_delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_delete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_delete.Font = New System.Drawing.Font(My.Resources.Resources.FONT_GROTESQUE_DEMI, 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_delete.ForeColor = System.Drawing.Color.White
        Me.btn_delete.Location = New System.Drawing.Point(3, 140)
        Me.btn_delete.Name = My.Resources.Resources.btn_delete_Name
        Me.btn_delete.Size = New System.Drawing.Size(282, 57)
        Me.btn_delete.TabIndex = 2
        Me.btn_delete.Tag = My.Resources.Resources.DVR_GO_MENU_DOWN
        Me.btn_delete.Text = My.Resources.Resources.DVR_DELETE
        Me.btn_delete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_mainmenu
        '
        Me.btn_mainmenu.AccessibleDescription = My.Resources.Resources.DVR_GO_MENU_SELECT
        Me.btn_mainmenu.BackColor = System.Drawing.Color.Transparent
        Me.btn_mainmenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_mainmenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_mainmenu.Font = New System.Drawing.Font(My.Resources.Resources.FONT_GROTESQUE_DEMI, 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_mainmenu.ForeColor = System.Drawing.Color.White
        Me.btn_mainmenu.Location = New System.Drawing.Point(3, 83)
        Me.btn_mainmenu.Name = My.Resources.Resources.btn_mainmenu_Name
        Me.btn_mainmenu.Size = New System.Drawing.Size(282, 57)
        Me.btn_mainmenu.TabIndex = 1
        Me.btn_mainmenu.Tag = My.Resources.Resources.DVR_GO_MENU_SELECT
        Me.btn_mainmenu.Text = My.Resources.Resources.DVR_MAIN_MENU
        Me.btn_mainmenu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_description
        '
        Me._description.BackColor = System.Drawing.Color.Transparent
        Me._description.Dock = System.Windows.Forms.DockStyle.Fill
        Me._description.Font = New System.Drawing.Font(My.Resources.Resources.FONT_GROTESQUE_DEMI, 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._description.ForeColor = System.Drawing.Color.White
        Me._description.Location = New System.Drawing.Point(317, 20)
        Me._description.Name = My.Resources.Resources._description_Name
        Me._description.Size = New System.Drawing.Size(529, 351)
        Me._description.TabIndex = 102
        '
        '_mediaart
        '
        Me._mediaart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._mediaart.Dock = System.Windows.Forms.DockStyle.Top
        Me._mediaart.Location = New System.Drawing.Point(852, 23)
        Me._mediaart.Name = My.Resources.Resources._mediaart_Name
        Me._mediaart.Size = New System.Drawing.Size(178, 242)
        Me._mediaart.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._mediaart.TabIndex = 103
        Me._mediaart.TabStop = False
        '
        'DVRGoMenu
        '
        Me.DVRGoMenu.ColumnCount = 1
        Me.DVRGoMenu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.DVRGoMenu.Controls.Add(Me.btn_companion, 0, 4)
        Me.DVRGoMenu.Controls.Add(Me.btn_play, 0, 0)
        Me.DVRGoMenu.Controls.Add(Me.btn_mainmenu, 0, 2)
        Me.DVRGoMenu.Controls.Add(Me.btn_delete, 0, 3)
        Me.DVRGoMenu.Controls.Add(Me.Panel1, 0, 1)
        Me.DVRGoMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.DVRGoMenu.Location = New System.Drawing.Point(23, 23)
        Me.DVRGoMenu.Name = My.Resources.Resources.DVRGoMenu_Name
        Me.DVRGoMenu.RowCount = 5
        Me.DVRGoMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.44898!))
        Me.DVRGoMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.20408!))
        Me.DVRGoMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.44898!))
        Me.DVRGoMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.44898!))
        Me.DVRGoMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.44898!))
        Me.DVRGoMenu.Size = New System.Drawing.Size(288, 257)
        Me.DVRGoMenu.TabIndex = 104
        '
        'btn_companion
        '
        Me.btn_companion.AccessibleDescription = My.Resources.Resources.COMPANION
        Me.btn_companion.BackColor = System.Drawing.Color.Transparent
        Me.btn_companion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_companion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_companion.Font = New System.Drawing.Font(My.Resources.Resources.FONT_GROTESQUE_BOLD, 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_companion.ForeColor = System.Drawing.Color.White
        Me.btn_companion.Location = New System.Drawing.Point(3, 197)
        Me.btn_companion.Name = My.Resources.Resources.btn_companion_Name
        Me.btn_companion.Size = New System.Drawing.Size(282, 60)
        Me.btn_companion.TabIndex = 3
        Me.btn_companion.Tag = My.Resources.Resources.DVR_GO_MENU_COMPANION
        Me.btn_companion.Text = My.Resources.Resources.COMPANION
        Me.btn_companion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me._Progress)
        Me.Panel1.Controls.Add(Me._end)
        Me.Panel1.Controls.Add(Me._start)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 60)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(282, 20)
        Me.Panel1.TabIndex = 4
        '
        '_Progress
        '
        Me._Progress.Dock = System.Windows.Forms.DockStyle.Fill
        Me._Progress.Location = New System.Drawing.Point(49, 0)
        Me._Progress.Name = "_Progress"
        Me._Progress.Size = New System.Drawing.Size(184, 20)
        Me._Progress.TabIndex = 5
        '
        '_end
        '
        Me._end.AutoSize = True
        Me._end.Dock = System.Windows.Forms.DockStyle.Right
        Me._end.Font = New System.Drawing.Font(My.Resources.Resources.FONT_GROTESQUE_BOLD, 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._end.ForeColor = System.Drawing.Color.White
        Me._end.Location = New System.Drawing.Point(233, 0)
        Me._end.Name = My.Resources.Resources._end_Name
        Me._end.Size = New System.Drawing.Size(49, 17)
        Me._end.TabIndex = 6
        Me._end.Text = My.Resources.Resources._end_Text
        '
        '_start
        '
        Me._start.AutoSize = True
        Me._start.Dock = System.Windows.Forms.DockStyle.Left
        Me._start.Font = New System.Drawing.Font(My.Resources.Resources.FONT_GROTESQUE_BOLD, 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._start.ForeColor = System.Drawing.Color.White
        Me._start.Location = New System.Drawing.Point(0, 0)
        Me._start.Name = My.Resources.Resources._start_Name
        Me._start.Size = New System.Drawing.Size(49, 17)
        Me._start.TabIndex = 7
        Me._start.Text = My.Resources.Resources._start_Text
        '
        'DVRGOFrame
        '
        Me.DVRGOFrame.ColumnCount = 3
        Me.DVRGOFrame.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.0853!))
        Me.DVRGOFrame.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 52.92908!))
        Me.DVRGOFrame.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.08839!))
        Me.DVRGOFrame.Controls.Add(Me._mediaart, 2, 0)
        Me.DVRGOFrame.Controls.Add(Me._description, 1, 0)
        Me.DVRGOFrame.Controls.Add(Me.DVRGoMenu, 0, 0)
        Me.DVRGOFrame.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DVRGOFrame.Location = New System.Drawing.Point(0, 193)
        Me.DVRGOFrame.Name = My.Resources.Resources.DVRGOFrame_Name
        Me.DVRGOFrame.Padding = New System.Windows.Forms.Padding(20)
        Me.DVRGOFrame.RowCount = 1
        Me.DVRGOFrame.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.DVRGOFrame.Size = New System.Drawing.Size(1053, 391)
        Me.DVRGOFrame.TabIndex = 105
        '
        'DVR_Header
        '
        Me.DVR_Header.BackColor = System.Drawing.Color.White
        Me.DVR_Header.BackgroundImage = My.Resources.Resources.DVRbackground
        Me.DVR_Header.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DVR_Header.Controls.Add(Me.DiskArray)
        Me.DVR_Header.Dock = System.Windows.Forms.DockStyle.Top
        Me.DVR_Header.Location = New System.Drawing.Point(0, 0)
        Me.DVR_Header.Name = My.Resources.Resources.DVR_Header_Name
        Me.DVR_Header.Size = New System.Drawing.Size(1053, 193)
        Me.DVR_Header.TabIndex = 106
        '
        'DiskArray
        '
        Me.DiskArray.BackColor = System.Drawing.Color.Transparent
        Me.DiskArray.Dock = System.Windows.Forms.DockStyle.Right
        Me.DiskArray.Font = New System.Drawing.Font(My.Resources.Resources.FONT_GROTESQUE_DEMI, 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiskArray.Location = New System.Drawing.Point(639, 0)
        Me.DiskArray.Name = My.Resources.Resources.DiskArray_Name
        Me.DiskArray.Padding = New System.Windows.Forms.Padding(0, 60, 0, 0)
        Me.DiskArray.Size = New System.Drawing.Size(414, 193)
        Me.DiskArray.TabIndex = 0
        Me.DiskArray.Text = My.Resources.Resources.LOADING
        '
        'HDTV_DVR_GO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1053, 584)
        Me.Controls.Add(Me.DVRGOFrame)
        Me.Controls.Add(Me.DVR_Header)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = My.Resources.Resources.DVRGO_Form
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = My.Resources.Resources.DVRGO_Form
        Me.TopMost = True
        CType(Me._mediaart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DVRGoMenu.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.DVRGOFrame.ResumeLayout(False)
        Me.DVR_Header.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_play As System.Windows.Forms.Label
    Friend WithEvents btn_delete As System.Windows.Forms.Label
    Friend WithEvents btn_mainmenu As System.Windows.Forms.Label
    Friend WithEvents _description As System.Windows.Forms.Label
    Friend WithEvents _mediaart As System.Windows.Forms.PictureBox
    Friend WithEvents DVRGoMenu As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DVRGOFrame As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btn_companion As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents _Progress As System.Windows.Forms.ProgressBar
    Friend WithEvents DVR_Header As System.Windows.Forms.Panel
    Friend WithEvents DiskArray As System.Windows.Forms.Label
    Friend WithEvents _end As System.Windows.Forms.Label
    Friend WithEvents _start As System.Windows.Forms.Label
End Class
