<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RemoteControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RemoteControl))
        Me.Repeater_volup = New System.Windows.Forms.Timer(Me.components)
        Me.Repeater_voldown = New System.Windows.Forms.Timer(Me.components)
        Me.RemoteTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RemoteGrid = New System.Windows.Forms.TableLayoutPanel()
        Me.RatingsButton = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Label()
        Me.Button0 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Label()
        Me.LockButton = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Label()
        Me.btn_volume_down = New System.Windows.Forms.Label()
        Me.btn_volume_up = New System.Windows.Forms.Label()
        Me.btn_channel_down = New System.Windows.Forms.Label()
        Me.btn_channel_up = New System.Windows.Forms.Label()
        Me.btn_info = New System.Windows.Forms.Label()
        Me.MuteButton = New System.Windows.Forms.Label()
        Me.btn_exit = New System.Windows.Forms.Label()
        Me.btn_menu = New System.Windows.Forms.Label()
        Me.GuideButton = New System.Windows.Forms.Label()
        Me.btn_guide_left = New System.Windows.Forms.Label()
        Me.btn_guide_right = New System.Windows.Forms.Label()
        Me.btn_guide_ok = New System.Windows.Forms.Label()
        Me.btn_guide_up = New System.Windows.Forms.Label()
        Me.btn_guide_pagedown = New System.Windows.Forms.Label()
        Me.btn_guide_pageup = New System.Windows.Forms.Label()
        Me.btn_live = New System.Windows.Forms.Label()
        Me.btn_dvr = New System.Windows.Forms.Label()
        Me.btn_last = New System.Windows.Forms.Label()
        Me.btn_rec = New System.Windows.Forms.Label()
        Me.btn_pause = New System.Windows.Forms.Label()
        Me.btn_stop = New System.Windows.Forms.Label()
        Me.btn_fastforward = New System.Windows.Forms.Label()
        Me.btn_power = New System.Windows.Forms.Label()
        Me.btn_ondemand = New System.Windows.Forms.Label()
        Me.btn_rewind = New System.Windows.Forms.Label()
        Me.btn_play = New System.Windows.Forms.Label()
        Me.btn_guide_down = New System.Windows.Forms.Label()
        Me.RemoteGrid.SuspendLayout()
        Me.SuspendLayout()
        '
        'Repeater_volup
        '
        '
        'Repeater_voldown
        '
        '
        'RemoteTimer
        '
        Me.RemoteTimer.Interval = 8000
        '
        'ToolTip1
        '
        Me.ToolTip1.ShowAlways = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(15, 538)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(148, 60)
        Me.Panel1.TabIndex = 85
        Me.ToolTip1.SetToolTip(Me.Panel1, "Click Here to Move Form")
        '
        'RemoteGrid
        '
        Me.RemoteGrid.BackColor = System.Drawing.Color.Transparent
        Me.RemoteGrid.ColumnCount = 6
        Me.RemoteGrid.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.RemoteGrid.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.RemoteGrid.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.RemoteGrid.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.RemoteGrid.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.RemoteGrid.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.RemoteGrid.Controls.Add(Me.btn_guide_down, 2, 7)
        Me.RemoteGrid.Controls.Add(Me.RatingsButton, 3, 14)
        Me.RemoteGrid.Controls.Add(Me.Button9, 3, 13)
        Me.RemoteGrid.Controls.Add(Me.Button6, 3, 12)
        Me.RemoteGrid.Controls.Add(Me.Button3, 3, 11)
        Me.RemoteGrid.Controls.Add(Me.Button0, 1, 14)
        Me.RemoteGrid.Controls.Add(Me.Button8, 1, 13)
        Me.RemoteGrid.Controls.Add(Me.Button5, 1, 12)
        Me.RemoteGrid.Controls.Add(Me.Button2, 1, 11)
        Me.RemoteGrid.Controls.Add(Me.LockButton, 0, 14)
        Me.RemoteGrid.Controls.Add(Me.Button7, 0, 13)
        Me.RemoteGrid.Controls.Add(Me.Button4, 0, 12)
        Me.RemoteGrid.Controls.Add(Me.Button1, 0, 11)
        Me.RemoteGrid.Controls.Add(Me.btn_volume_down, 0, 10)
        Me.RemoteGrid.Controls.Add(Me.btn_volume_up, 0, 9)
        Me.RemoteGrid.Controls.Add(Me.btn_channel_down, 5, 10)
        Me.RemoteGrid.Controls.Add(Me.btn_channel_up, 5, 9)
        Me.RemoteGrid.Controls.Add(Me.btn_info, 3, 10)
        Me.RemoteGrid.Controls.Add(Me.MuteButton, 1, 10)
        Me.RemoteGrid.Controls.Add(Me.btn_exit, 2, 9)
        Me.RemoteGrid.Controls.Add(Me.btn_menu, 4, 8)
        Me.RemoteGrid.Controls.Add(Me.GuideButton, 0, 8)
        Me.RemoteGrid.Controls.Add(Me.btn_guide_left, 1, 6)
        Me.RemoteGrid.Controls.Add(Me.btn_guide_right, 3, 6)
        Me.RemoteGrid.Controls.Add(Me.btn_guide_ok, 2, 6)
        Me.RemoteGrid.Controls.Add(Me.btn_guide_up, 2, 5)
        Me.RemoteGrid.Controls.Add(Me.btn_guide_pagedown, 5, 4)
        Me.RemoteGrid.Controls.Add(Me.btn_guide_pageup, 0, 4)
        Me.RemoteGrid.Controls.Add(Me.btn_live, 4, 3)
        Me.RemoteGrid.Controls.Add(Me.btn_dvr, 2, 3)
        Me.RemoteGrid.Controls.Add(Me.btn_last, 0, 3)
        Me.RemoteGrid.Controls.Add(Me.btn_rec, 2, 2)
        Me.RemoteGrid.Controls.Add(Me.btn_pause, 1, 2)
        Me.RemoteGrid.Controls.Add(Me.btn_stop, 0, 2)
        Me.RemoteGrid.Controls.Add(Me.btn_fastforward, 4, 1)
        Me.RemoteGrid.Controls.Add(Me.btn_power, 0, 0)
        Me.RemoteGrid.Controls.Add(Me.btn_ondemand, 2, 0)
        Me.RemoteGrid.Controls.Add(Me.btn_rewind, 0, 1)
        Me.RemoteGrid.Controls.Add(Me.btn_play, 2, 1)
        Me.RemoteGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RemoteGrid.Location = New System.Drawing.Point(15, 15)
        Me.RemoteGrid.Name = "RemoteGrid"
        Me.RemoteGrid.RowCount = 16
        Me.RemoteGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.647059!))
        Me.RemoteGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.843137!))
        Me.RemoteGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.843137!))
        Me.RemoteGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.235294!))
        Me.RemoteGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.313725!))
        Me.RemoteGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.313725!))
        Me.RemoteGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.45098!))
        Me.RemoteGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.921569!))
        Me.RemoteGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.294117!))
        Me.RemoteGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.686275!))
        Me.RemoteGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.490196!))
        Me.RemoteGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.627451!))
        Me.RemoteGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.45098!))
        Me.RemoteGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.039216!))
        Me.RemoteGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.797271!))
        Me.RemoteGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.RemoteGrid.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.RemoteGrid.Size = New System.Drawing.Size(148, 523)
        Me.RemoteGrid.TabIndex = 88
        '
        'RatingsButton
        '
        Me.RatingsButton.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.RatingsButton, 2)
        Me.RatingsButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RatingsButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RatingsButton.Location = New System.Drawing.Point(102, 470)
        Me.RatingsButton.Name = "RatingsButton"
        Me.RatingsButton.Size = New System.Drawing.Size(43, 40)
        Me.RatingsButton.TabIndex = 126
        Me.RatingsButton.Tag = "0"
        '
        'Button9
        '
        Me.Button9.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.Button9, 2)
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button9.Location = New System.Drawing.Point(102, 429)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(43, 41)
        Me.Button9.TabIndex = 125
        Me.Button9.Tag = "2"
        '
        'Button6
        '
        Me.Button6.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.Button6, 2)
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button6.Location = New System.Drawing.Point(102, 391)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(43, 38)
        Me.Button6.TabIndex = 124
        Me.Button6.Tag = "4"
        '
        'Button3
        '
        Me.Button3.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.Button3, 2)
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.Location = New System.Drawing.Point(102, 347)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(43, 44)
        Me.Button3.TabIndex = 123
        Me.Button3.Tag = "8"
        '
        'Button0
        '
        Me.Button0.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.Button0, 2)
        Me.Button0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button0.Location = New System.Drawing.Point(51, 470)
        Me.Button0.Name = "Button0"
        Me.Button0.Size = New System.Drawing.Size(45, 40)
        Me.Button0.TabIndex = 122
        Me.Button0.Tag = "."
        '
        'Button8
        '
        Me.Button8.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.Button8, 2)
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button8.Location = New System.Drawing.Point(51, 429)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(45, 41)
        Me.Button8.TabIndex = 121
        Me.Button8.Tag = "3"
        '
        'Button5
        '
        Me.Button5.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.Button5, 2)
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button5.Location = New System.Drawing.Point(51, 391)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(45, 38)
        Me.Button5.TabIndex = 120
        Me.Button5.Tag = "6"
        '
        'Button2
        '
        Me.Button2.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.Button2, 2)
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.Location = New System.Drawing.Point(51, 347)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(45, 44)
        Me.Button2.TabIndex = 119
        Me.Button2.Tag = "9"
        '
        'LockButton
        '
        Me.LockButton.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.LockButton, 2)
        Me.LockButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LockButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LockButton.Location = New System.Drawing.Point(3, 470)
        Me.LockButton.Name = "LockButton"
        Me.LockButton.Size = New System.Drawing.Size(42, 40)
        Me.LockButton.TabIndex = 118
        Me.LockButton.Tag = "Last"
        '
        'Button7
        '
        Me.Button7.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.Button7, 2)
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button7.Location = New System.Drawing.Point(3, 429)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(42, 41)
        Me.Button7.TabIndex = 117
        Me.Button7.Tag = "1"
        '
        'Button4
        '
        Me.Button4.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.Button4, 2)
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button4.Location = New System.Drawing.Point(3, 391)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(42, 38)
        Me.Button4.TabIndex = 116
        Me.Button4.Tag = "5"
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.Button1, 2)
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Location = New System.Drawing.Point(3, 347)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(42, 44)
        Me.Button1.TabIndex = 115
        Me.Button1.Tag = "7"
        '
        'btn_volume_down
        '
        Me.btn_volume_down.AutoSize = True
        Me.btn_volume_down.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_volume_down.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_volume_down.Location = New System.Drawing.Point(3, 319)
        Me.btn_volume_down.Name = "btn_volume_down"
        Me.btn_volume_down.Size = New System.Drawing.Size(18, 28)
        Me.btn_volume_down.TabIndex = 113
        Me.btn_volume_down.Tag = "/"
        '
        'btn_volume_up
        '
        Me.btn_volume_up.AutoSize = True
        Me.btn_volume_up.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_volume_up.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_volume_up.Location = New System.Drawing.Point(3, 290)
        Me.btn_volume_up.Name = "btn_volume_up"
        Me.btn_volume_up.Size = New System.Drawing.Size(18, 29)
        Me.btn_volume_up.TabIndex = 112
        Me.btn_volume_up.Tag = "-"
        '
        'btn_channel_down
        '
        Me.btn_channel_down.AutoSize = True
        Me.btn_channel_down.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_channel_down.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_channel_down.Location = New System.Drawing.Point(127, 319)
        Me.btn_channel_down.Name = "btn_channel_down"
        Me.btn_channel_down.Size = New System.Drawing.Size(18, 28)
        Me.btn_channel_down.TabIndex = 111
        Me.btn_channel_down.Tag = "Power"
        '
        'btn_channel_up
        '
        Me.btn_channel_up.AutoSize = True
        Me.btn_channel_up.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_channel_up.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_channel_up.Location = New System.Drawing.Point(127, 290)
        Me.btn_channel_up.Name = "btn_channel_up"
        Me.btn_channel_up.Size = New System.Drawing.Size(18, 29)
        Me.btn_channel_up.TabIndex = 110
        Me.btn_channel_up.Tag = "Info"
        '
        'btn_info
        '
        Me.btn_info.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.btn_info, 2)
        Me.btn_info.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_info.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_info.Location = New System.Drawing.Point(78, 319)
        Me.btn_info.Name = "btn_info"
        Me.btn_info.Size = New System.Drawing.Size(43, 28)
        Me.btn_info.TabIndex = 109
        '
        'MuteButton
        '
        Me.MuteButton.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.MuteButton, 2)
        Me.MuteButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MuteButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MuteButton.Location = New System.Drawing.Point(27, 319)
        Me.MuteButton.Name = "MuteButton"
        Me.MuteButton.Size = New System.Drawing.Size(45, 28)
        Me.MuteButton.TabIndex = 108
        '
        'btn_exit
        '
        Me.btn_exit.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.btn_exit, 2)
        Me.btn_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_exit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_exit.Location = New System.Drawing.Point(51, 290)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(45, 29)
        Me.btn_exit.TabIndex = 107
        '
        'btn_menu
        '
        Me.btn_menu.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.btn_menu, 2)
        Me.btn_menu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_menu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_menu.Location = New System.Drawing.Point(102, 263)
        Me.btn_menu.Name = "btn_menu"
        Me.btn_menu.Size = New System.Drawing.Size(43, 27)
        Me.btn_menu.TabIndex = 106
        '
        'GuideButton
        '
        Me.GuideButton.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.GuideButton, 2)
        Me.GuideButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GuideButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GuideButton.Location = New System.Drawing.Point(3, 263)
        Me.GuideButton.Name = "GuideButton"
        Me.GuideButton.Size = New System.Drawing.Size(42, 27)
        Me.GuideButton.TabIndex = 105
        '
        'btn_guide_left
        '
        Me.btn_guide_left.AutoSize = True
        Me.btn_guide_left.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_guide_left.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_guide_left.Location = New System.Drawing.Point(27, 205)
        Me.btn_guide_left.Name = "btn_guide_left"
        Me.btn_guide_left.Size = New System.Drawing.Size(18, 38)
        Me.btn_guide_left.TabIndex = 104
        '
        'btn_guide_right
        '
        Me.btn_guide_right.AutoSize = True
        Me.btn_guide_right.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_guide_right.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_guide_right.Location = New System.Drawing.Point(102, 205)
        Me.btn_guide_right.Name = "btn_guide_right"
        Me.btn_guide_right.Size = New System.Drawing.Size(19, 38)
        Me.btn_guide_right.TabIndex = 103
        '
        'btn_guide_ok
        '
        Me.btn_guide_ok.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.btn_guide_ok, 2)
        Me.btn_guide_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_guide_ok.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_guide_ok.Location = New System.Drawing.Point(51, 205)
        Me.btn_guide_ok.Name = "btn_guide_ok"
        Me.btn_guide_ok.Size = New System.Drawing.Size(45, 38)
        Me.btn_guide_ok.TabIndex = 102
        '
        'btn_guide_up
        '
        Me.btn_guide_up.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.btn_guide_up, 2)
        Me.btn_guide_up.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_guide_up.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_guide_up.Location = New System.Drawing.Point(51, 183)
        Me.btn_guide_up.Name = "btn_guide_up"
        Me.btn_guide_up.Size = New System.Drawing.Size(45, 22)
        Me.btn_guide_up.TabIndex = 101
        '
        'btn_guide_pagedown
        '
        Me.btn_guide_pagedown.AutoSize = True
        Me.btn_guide_pagedown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_guide_pagedown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_guide_pagedown.Location = New System.Drawing.Point(127, 161)
        Me.btn_guide_pagedown.Name = "btn_guide_pagedown"
        Me.RemoteGrid.SetRowSpan(Me.btn_guide_pagedown, 2)
        Me.btn_guide_pagedown.Size = New System.Drawing.Size(18, 44)
        Me.btn_guide_pagedown.TabIndex = 100
        '
        'btn_guide_pageup
        '
        Me.btn_guide_pageup.AutoSize = True
        Me.btn_guide_pageup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_guide_pageup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_guide_pageup.Location = New System.Drawing.Point(3, 161)
        Me.btn_guide_pageup.Name = "btn_guide_pageup"
        Me.RemoteGrid.SetRowSpan(Me.btn_guide_pageup, 2)
        Me.btn_guide_pageup.Size = New System.Drawing.Size(18, 44)
        Me.btn_guide_pageup.TabIndex = 99
        '
        'btn_live
        '
        Me.btn_live.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.btn_live, 2)
        Me.btn_live.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_live.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_live.Location = New System.Drawing.Point(102, 119)
        Me.btn_live.Name = "btn_live"
        Me.btn_live.Size = New System.Drawing.Size(43, 42)
        Me.btn_live.TabIndex = 98
        '
        'btn_dvr
        '
        Me.btn_dvr.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.btn_dvr, 2)
        Me.btn_dvr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_dvr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_dvr.Location = New System.Drawing.Point(51, 119)
        Me.btn_dvr.Name = "btn_dvr"
        Me.btn_dvr.Size = New System.Drawing.Size(45, 42)
        Me.btn_dvr.TabIndex = 97
        '
        'btn_last
        '
        Me.btn_last.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.btn_last, 2)
        Me.btn_last.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_last.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_last.Location = New System.Drawing.Point(3, 119)
        Me.btn_last.Name = "btn_last"
        Me.btn_last.Size = New System.Drawing.Size(42, 42)
        Me.btn_last.TabIndex = 96
        '
        'btn_rec
        '
        Me.btn_rec.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.btn_rec, 2)
        Me.btn_rec.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_rec.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_rec.Location = New System.Drawing.Point(102, 79)
        Me.btn_rec.Name = "btn_rec"
        Me.btn_rec.Size = New System.Drawing.Size(43, 40)
        Me.btn_rec.TabIndex = 95
        '
        'btn_pause
        '
        Me.btn_pause.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.btn_pause, 2)
        Me.btn_pause.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_pause.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_pause.Location = New System.Drawing.Point(51, 79)
        Me.btn_pause.Name = "btn_pause"
        Me.btn_pause.Size = New System.Drawing.Size(45, 40)
        Me.btn_pause.TabIndex = 94
        '
        'btn_stop
        '
        Me.btn_stop.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.btn_stop, 2)
        Me.btn_stop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_stop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_stop.Location = New System.Drawing.Point(3, 79)
        Me.btn_stop.Name = "btn_stop"
        Me.btn_stop.Size = New System.Drawing.Size(42, 40)
        Me.btn_stop.TabIndex = 93
        '
        'btn_fastforward
        '
        Me.btn_fastforward.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.btn_fastforward, 2)
        Me.btn_fastforward.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_fastforward.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_fastforward.Location = New System.Drawing.Point(102, 39)
        Me.btn_fastforward.Name = "btn_fastforward"
        Me.btn_fastforward.Size = New System.Drawing.Size(43, 40)
        Me.btn_fastforward.TabIndex = 92
        '
        'btn_power
        '
        Me.btn_power.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.btn_power, 2)
        Me.btn_power.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_power.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_power.Location = New System.Drawing.Point(3, 0)
        Me.btn_power.Name = "btn_power"
        Me.btn_power.Size = New System.Drawing.Size(42, 39)
        Me.btn_power.TabIndex = 88
        '
        'btn_ondemand
        '
        Me.btn_ondemand.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.btn_ondemand, 4)
        Me.btn_ondemand.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ondemand.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_ondemand.Location = New System.Drawing.Point(51, 0)
        Me.btn_ondemand.Name = "btn_ondemand"
        Me.btn_ondemand.Size = New System.Drawing.Size(94, 39)
        Me.btn_ondemand.TabIndex = 89
        '
        'btn_rewind
        '
        Me.btn_rewind.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.btn_rewind, 2)
        Me.btn_rewind.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_rewind.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_rewind.Location = New System.Drawing.Point(3, 39)
        Me.btn_rewind.Name = "btn_rewind"
        Me.btn_rewind.Size = New System.Drawing.Size(42, 40)
        Me.btn_rewind.TabIndex = 90
        '
        'btn_play
        '
        Me.btn_play.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.btn_play, 2)
        Me.btn_play.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_play.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_play.Location = New System.Drawing.Point(51, 39)
        Me.btn_play.Name = "btn_play"
        Me.btn_play.Size = New System.Drawing.Size(45, 40)
        Me.btn_play.TabIndex = 91
        '
        'btn_guide_down
        '
        Me.btn_guide_down.AutoSize = True
        Me.RemoteGrid.SetColumnSpan(Me.btn_guide_down, 2)
        Me.btn_guide_down.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_guide_down.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_guide_down.Location = New System.Drawing.Point(51, 243)
        Me.btn_guide_down.Name = "btn_guide_down"
        Me.btn_guide_down.Size = New System.Drawing.Size(45, 20)
        Me.btn_guide_down.TabIndex = 127
        Me.btn_guide_down.Tag = "Mute"
        '
        'RemoteControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.MythTvBackgroudImg_Remote
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(178, 606)
        Me.Controls.Add(Me.RemoteGrid)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "RemoteControl"
        Me.Padding = New System.Windows.Forms.Padding(15, 15, 15, 8)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Remote Control"
        Me.TopMost = True
        Me.RemoteGrid.ResumeLayout(False)
        Me.RemoteGrid.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Repeater_volup As System.Windows.Forms.Timer
    Friend WithEvents Repeater_voldown As System.Windows.Forms.Timer
    Friend WithEvents RemoteTimer As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RemoteGrid As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btn_power As System.Windows.Forms.Label
    Friend WithEvents btn_ondemand As System.Windows.Forms.Label
    Friend WithEvents btn_rewind As System.Windows.Forms.Label
    Friend WithEvents btn_play As System.Windows.Forms.Label
    Friend WithEvents btn_fastforward As System.Windows.Forms.Label
    Friend WithEvents btn_stop As System.Windows.Forms.Label
    Friend WithEvents btn_pause As System.Windows.Forms.Label
    Friend WithEvents btn_rec As System.Windows.Forms.Label
    Friend WithEvents btn_last As System.Windows.Forms.Label
    Friend WithEvents btn_dvr As System.Windows.Forms.Label
    Friend WithEvents btn_live As System.Windows.Forms.Label
    Friend WithEvents btn_exit As System.Windows.Forms.Label
    Friend WithEvents btn_menu As System.Windows.Forms.Label
    Friend WithEvents GuideButton As System.Windows.Forms.Label
    Friend WithEvents btn_guide_left As System.Windows.Forms.Label
    Friend WithEvents btn_guide_right As System.Windows.Forms.Label
    Friend WithEvents btn_guide_ok As System.Windows.Forms.Label
    Friend WithEvents btn_guide_up As System.Windows.Forms.Label
    Friend WithEvents btn_guide_pagedown As System.Windows.Forms.Label
    Friend WithEvents btn_guide_pageup As System.Windows.Forms.Label
    Friend WithEvents btn_volume_down As System.Windows.Forms.Label
    Friend WithEvents btn_volume_up As System.Windows.Forms.Label
    Friend WithEvents btn_channel_down As System.Windows.Forms.Label
    Friend WithEvents btn_channel_up As System.Windows.Forms.Label
    Friend WithEvents btn_info As System.Windows.Forms.Label
    Friend WithEvents MuteButton As System.Windows.Forms.Label
    Friend WithEvents RatingsButton As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Label
    Friend WithEvents Button0 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Label
    Friend WithEvents LockButton As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Label
    Friend WithEvents btn_guide_down As System.Windows.Forms.Label
End Class
