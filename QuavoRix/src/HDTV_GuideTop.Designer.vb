<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HDTV_GuideTop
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
        Me.UpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.guidetop_channel = New System.Windows.Forms.Label()
        Me.ReminderIcon = New System.Windows.Forms.Panel()
        Me.guidetop_rating = New System.Windows.Forms.Panel()
        Me.info_panel = New System.Windows.Forms.TableLayoutPanel()
        Me.guidetop_Title = New System.Windows.Forms.Label()
        Me.guidetop_description = New System.Windows.Forms.Label()
        Me.guidetop_showtime = New System.Windows.Forms.Label()
        Me.icon_panel = New System.Windows.Forms.TableLayoutPanel()
        Me.spacer_panel = New System.Windows.Forms.Panel()
        Me.guidetop_time = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.info_panel.SuspendLayout()
        Me.icon_panel.SuspendLayout()
        Me.spacer_panel.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UpdateTimer
        '
        Me.UpdateTimer.Interval = 60000
        '
        'guidetop_channel
        '
        Me.guidetop_channel.AutoSize = True
        Me.guidetop_channel.BackColor = System.Drawing.Color.Transparent
        Me.guidetop_channel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.guidetop_channel.Font = New System.Drawing.Font("Microsoft San Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.guidetop_channel.ForeColor = System.Drawing.Color.White
        Me.guidetop_channel.Location = New System.Drawing.Point(3, 0)
        Me.guidetop_channel.Name = "guidetop_channel"
        Me.guidetop_channel.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.guidetop_channel.Size = New System.Drawing.Size(129, 64)
        Me.guidetop_channel.TabIndex = 18
        Me.guidetop_channel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ReminderIcon
        '
        Me.ReminderIcon.BackColor = System.Drawing.Color.Transparent
        Me.ReminderIcon.BackgroundImage = Global.QuavoRix.My.Resources.Resources.HD_Time_clock
        Me.ReminderIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ReminderIcon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReminderIcon.Location = New System.Drawing.Point(3, 199)
        Me.ReminderIcon.Name = "ReminderIcon"
        Me.ReminderIcon.Size = New System.Drawing.Size(129, 127)
        Me.ReminderIcon.TabIndex = 25
        Me.ReminderIcon.Visible = False
        '
        'guidetop_rating
        '
        Me.guidetop_rating.BackColor = System.Drawing.Color.Transparent
        Me.guidetop_rating.BackgroundImage = Global.QuavoRix.My.Resources.Resources.rating
        Me.guidetop_rating.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.guidetop_rating.Dock = System.Windows.Forms.DockStyle.Fill
        Me.guidetop_rating.Location = New System.Drawing.Point(3, 67)
        Me.guidetop_rating.Name = "guidetop_rating"
        Me.guidetop_rating.Size = New System.Drawing.Size(129, 126)
        Me.guidetop_rating.TabIndex = 26
        Me.guidetop_rating.Visible = False
        '
        'info_panel
        '
        Me.info_panel.BackColor = System.Drawing.Color.Transparent
        Me.info_panel.ColumnCount = 1
        Me.info_panel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.info_panel.Controls.Add(Me.guidetop_Title, 0, 1)
        Me.info_panel.Controls.Add(Me.guidetop_description, 0, 2)
        Me.info_panel.Controls.Add(Me.guidetop_showtime, 0, 0)
        Me.info_panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.info_panel.Location = New System.Drawing.Point(3, 3)
        Me.info_panel.Name = "info_panel"
        Me.info_panel.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.info_panel.RowCount = 3
        Me.info_panel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.1756!))
        Me.info_panel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.04625!))
        Me.info_panel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 53.77815!))
        Me.info_panel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.info_panel.Size = New System.Drawing.Size(362, 329)
        Me.info_panel.TabIndex = 27
        '
        'guidetop_Title
        '
        Me.guidetop_Title.AutoSize = True
        Me.guidetop_Title.BackColor = System.Drawing.Color.Transparent
        Me.guidetop_Title.Dock = System.Windows.Forms.DockStyle.Fill
        Me.guidetop_Title.Font = New System.Drawing.Font("Microsoft San Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.guidetop_Title.ForeColor = System.Drawing.Color.Yellow
        Me.guidetop_Title.Location = New System.Drawing.Point(3, 96)
        Me.guidetop_Title.Name = "guidetop_Title"
        Me.guidetop_Title.Size = New System.Drawing.Size(356, 51)
        Me.guidetop_Title.TabIndex = 12
        Me.guidetop_Title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.guidetop_Title.UseMnemonic = False
        '
        'guidetop_description
        '
        Me.guidetop_description.BackColor = System.Drawing.Color.Transparent
        Me.guidetop_description.Dock = System.Windows.Forms.DockStyle.Fill
        Me.guidetop_description.Font = New System.Drawing.Font("Microsoft San Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.guidetop_description.ForeColor = System.Drawing.Color.White
        Me.guidetop_description.Location = New System.Drawing.Point(3, 147)
        Me.guidetop_description.Name = "guidetop_description"
        Me.guidetop_description.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.guidetop_description.Size = New System.Drawing.Size(356, 172)
        Me.guidetop_description.TabIndex = 15
        Me.guidetop_description.UseMnemonic = False
        '
        'guidetop_showtime
        '
        Me.guidetop_showtime.AutoSize = True
        Me.guidetop_showtime.BackColor = System.Drawing.Color.Transparent
        Me.guidetop_showtime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.guidetop_showtime.Font = New System.Drawing.Font("Microsoft San Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.guidetop_showtime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.guidetop_showtime.Location = New System.Drawing.Point(3, 0)
        Me.guidetop_showtime.Name = "guidetop_showtime"
        Me.guidetop_showtime.Size = New System.Drawing.Size(356, 96)
        Me.guidetop_showtime.TabIndex = 17
        Me.guidetop_showtime.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.guidetop_showtime.UseMnemonic = False
        '
        'icon_panel
        '
        Me.icon_panel.BackColor = System.Drawing.Color.Transparent
        Me.icon_panel.ColumnCount = 1
        Me.icon_panel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.icon_panel.Controls.Add(Me.guidetop_channel, 0, 0)
        Me.icon_panel.Controls.Add(Me.ReminderIcon, 0, 2)
        Me.icon_panel.Controls.Add(Me.guidetop_rating, 0, 1)
        Me.icon_panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.icon_panel.Location = New System.Drawing.Point(371, 3)
        Me.icon_panel.Name = "icon_panel"
        Me.icon_panel.RowCount = 3
        Me.icon_panel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.56242!))
        Me.icon_panel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.21879!))
        Me.icon_panel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.21879!))
        Me.icon_panel.Size = New System.Drawing.Size(135, 329)
        Me.icon_panel.TabIndex = 28
        '
        'spacer_panel
        '
        Me.spacer_panel.BackColor = System.Drawing.Color.Transparent
        Me.spacer_panel.Controls.Add(Me.guidetop_time)
        Me.spacer_panel.Dock = System.Windows.Forms.DockStyle.Top
        Me.spacer_panel.Location = New System.Drawing.Point(10, 10)
        Me.spacer_panel.Name = "spacer_panel"
        Me.spacer_panel.Size = New System.Drawing.Size(509, 43)
        Me.spacer_panel.TabIndex = 29
        '
        'guidetop_time
        '
        Me.guidetop_time.BackColor = System.Drawing.Color.Transparent
        Me.guidetop_time.Dock = System.Windows.Forms.DockStyle.Fill
        Me.guidetop_time.Font = New System.Drawing.Font("Microsoft San Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.guidetop_time.ForeColor = System.Drawing.Color.White
        Me.guidetop_time.Location = New System.Drawing.Point(0, 0)
        Me.guidetop_time.Name = "guidetop_time"
        Me.guidetop_time.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.guidetop_time.Size = New System.Drawing.Size(509, 43)
        Me.guidetop_time.TabIndex = 25
        Me.guidetop_time.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 72.49509!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.50491!))
        Me.TableLayoutPanel1.Controls.Add(Me.icon_panel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.info_panel, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(10, 53)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(509, 345)
        Me.TableLayoutPanel1.TabIndex = 30
        '
        'HDTV_GuideTop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CornflowerBlue
        Me.BackgroundImage = Global.QuavoRix.My.Resources.Resources.HD_Bar
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(529, 398)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.spacer_panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HDTV_GuideTop"
        Me.Padding = New System.Windows.Forms.Padding(10, 10, 10, 0)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "HDTV_GuideTop"
        Me.info_panel.ResumeLayout(False)
        Me.info_panel.PerformLayout()
        Me.icon_panel.ResumeLayout(False)
        Me.icon_panel.PerformLayout()
        Me.spacer_panel.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UpdateTimer As System.Windows.Forms.Timer
    Friend WithEvents guidetop_channel As System.Windows.Forms.Label
    Friend WithEvents ReminderIcon As System.Windows.Forms.Panel
    Friend WithEvents guidetop_rating As System.Windows.Forms.Panel
    Friend WithEvents info_panel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents icon_panel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents spacer_panel As System.Windows.Forms.Panel
    Friend WithEvents guidetop_time As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents guidetop_showtime As System.Windows.Forms.Label
    Friend WithEvents guidetop_Title As System.Windows.Forms.Label
    Friend WithEvents guidetop_description As System.Windows.Forms.Label
End Class
