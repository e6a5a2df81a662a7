<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HDTV_DVR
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
        Me.DVRMenu = New System.Windows.Forms.TableLayoutPanel()
        Me.Row6 = New System.Windows.Forms.Label()
        Me.Row5 = New System.Windows.Forms.Label()
        Me.Row4 = New System.Windows.Forms.Label()
        Me.Row3 = New System.Windows.Forms.Label()
        Me.Row2 = New System.Windows.Forms.Label()
        Me.Row1 = New System.Windows.Forms.Label()
        Me.DVR_Header = New System.Windows.Forms.Panel()
        Me.DiskArray = New System.Windows.Forms.Label()
        Me.TitlePanel = New System.Windows.Forms.Panel()
        Me.guidetop_description = New System.Windows.Forms.Label()
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.DVR_Sort = New System.Windows.Forms.Label()
        Me.DVR_Space = New System.Windows.Forms.Label()
        Me.DVRMenu_Panel = New System.Windows.Forms.Panel()
        Me.btn_less = New System.Windows.Forms.PictureBox()
        Me.btn_more = New System.Windows.Forms.PictureBox()
        Me.DVRMenu.SuspendLayout()
        Me.DVR_Header.SuspendLayout()
        Me.TitlePanel.SuspendLayout()
        Me.HeaderPanel.SuspendLayout()
        Me.DVRMenu_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'DVRMenu
        '
        Me.DVRMenu.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.DVRMenu.ColumnCount = 1
        Me.DVRMenu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.DVRMenu.Controls.Add(Me.Row6, 0, 5)
        Me.DVRMenu.Controls.Add(Me.Row5, 0, 4)
        Me.DVRMenu.Controls.Add(Me.Row4, 0, 3)
        Me.DVRMenu.Controls.Add(Me.Row3, 0, 2)
        Me.DVRMenu.Controls.Add(Me.Row2, 0, 1)
        Me.DVRMenu.Controls.Add(Me.Row1, 0, 0)
        Me.DVRMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DVRMenu.Location = New System.Drawing.Point(0, 16)
        Me.DVRMenu.Name = "DVRMenu"
        Me.DVRMenu.RowCount = 6
        Me.DVRMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.DVRMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.DVRMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.DVRMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.DVRMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.DVRMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.DVRMenu.Size = New System.Drawing.Size(929, 380)
        Me.DVRMenu.TabIndex = 6
        '
        'Row6
        '
        Me.Row6.AutoSize = True
        Me.Row6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row6.ForeColor = System.Drawing.Color.White
        Me.Row6.Location = New System.Drawing.Point(3, 315)
        Me.Row6.Name = "Row6"
        Me.Row6.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Row6.Size = New System.Drawing.Size(923, 65)
        Me.Row6.TabIndex = 5
        Me.Row6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Row6.UseMnemonic = False
        '
        'Row5
        '
        Me.Row5.AutoSize = True
        Me.Row5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row5.ForeColor = System.Drawing.Color.White
        Me.Row5.Location = New System.Drawing.Point(3, 252)
        Me.Row5.Name = "Row5"
        Me.Row5.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Row5.Size = New System.Drawing.Size(923, 63)
        Me.Row5.TabIndex = 4
        Me.Row5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Row5.UseMnemonic = False
        '
        'Row4
        '
        Me.Row4.AutoSize = True
        Me.Row4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row4.ForeColor = System.Drawing.Color.White
        Me.Row4.Location = New System.Drawing.Point(3, 189)
        Me.Row4.Name = "Row4"
        Me.Row4.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Row4.Size = New System.Drawing.Size(923, 63)
        Me.Row4.TabIndex = 3
        Me.Row4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Row4.UseMnemonic = False
        '
        'Row3
        '
        Me.Row3.AutoSize = True
        Me.Row3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row3.ForeColor = System.Drawing.Color.White
        Me.Row3.Location = New System.Drawing.Point(3, 126)
        Me.Row3.Name = "Row3"
        Me.Row3.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Row3.Size = New System.Drawing.Size(923, 63)
        Me.Row3.TabIndex = 2
        Me.Row3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Row3.UseMnemonic = False
        '
        'Row2
        '
        Me.Row2.AutoSize = True
        Me.Row2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row2.ForeColor = System.Drawing.Color.White
        Me.Row2.Location = New System.Drawing.Point(3, 63)
        Me.Row2.Name = "Row2"
        Me.Row2.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Row2.Size = New System.Drawing.Size(923, 63)
        Me.Row2.TabIndex = 1
        Me.Row2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Row2.UseMnemonic = False
        '
        'Row1
        '
        Me.Row1.AutoSize = True
        Me.Row1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row1.ForeColor = System.Drawing.Color.White
        Me.Row1.Location = New System.Drawing.Point(3, 0)
        Me.Row1.Name = "Row1"
        Me.Row1.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Row1.Size = New System.Drawing.Size(923, 63)
        Me.Row1.TabIndex = 0
        Me.Row1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Row1.UseMnemonic = False
        '
        'DVR_Header
        '
        Me.DVR_Header.BackColor = System.Drawing.Color.White
        Me.DVR_Header.BackgroundImage = My.Resources.Resources.DVR_Header
        Me.DVR_Header.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DVR_Header.Controls.Add(Me.DiskArray)
        Me.DVR_Header.Dock = System.Windows.Forms.DockStyle.Top
        Me.DVR_Header.Location = New System.Drawing.Point(0, 0)
        Me.DVR_Header.Name = "DVR_Header"
        Me.DVR_Header.Size = New System.Drawing.Size(929, 193)
        Me.DVR_Header.TabIndex = 9
        '
        'DiskArray
        '
        Me.DiskArray.BackColor = System.Drawing.Color.Transparent
        Me.DiskArray.Dock = System.Windows.Forms.DockStyle.Right
        Me.DiskArray.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiskArray.Location = New System.Drawing.Point(515, 0)
        Me.DiskArray.Name = "DiskArray"
        Me.DiskArray.Padding = New System.Windows.Forms.Padding(0, 60, 0, 0)
        Me.DiskArray.Size = New System.Drawing.Size(414, 193)
        Me.DiskArray.TabIndex = 0
        Me.DiskArray.Text = "  Storage:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  Used MB"
        '
        'TitlePanel
        '
        Me.TitlePanel.BackColor = System.Drawing.Color.Honeydew
        Me.TitlePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TitlePanel.Controls.Add(Me.guidetop_description)
        Me.TitlePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitlePanel.Location = New System.Drawing.Point(0, 193)
        Me.TitlePanel.Name = "TitlePanel"
        Me.TitlePanel.Padding = New System.Windows.Forms.Padding(20, 2, 20, 0)
        Me.TitlePanel.Size = New System.Drawing.Size(929, 164)
        Me.TitlePanel.TabIndex = 10
        '
        'guidetop_description
        '
        Me.guidetop_description.BackColor = System.Drawing.Color.Transparent
        Me.guidetop_description.Dock = System.Windows.Forms.DockStyle.Fill
        Me.guidetop_description.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.guidetop_description.ForeColor = System.Drawing.Color.Black
        Me.guidetop_description.Location = New System.Drawing.Point(20, 2)
        Me.guidetop_description.Name = "guidetop_description"
        Me.guidetop_description.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.guidetop_description.Size = New System.Drawing.Size(889, 162)
        Me.guidetop_description.TabIndex = 16
        '
        'HeaderPanel
        '
        Me.HeaderPanel.BackColor = System.Drawing.Color.Transparent
        Me.HeaderPanel.BackgroundImage = My.Resources.Resources.DVRMenuHeader
        Me.HeaderPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HeaderPanel.Controls.Add(Me.DVR_Sort)
        Me.HeaderPanel.Controls.Add(Me.DVR_Space)
        Me.HeaderPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderPanel.Location = New System.Drawing.Point(0, 357)
        Me.HeaderPanel.Name = "HeaderPanel"
        Me.HeaderPanel.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.HeaderPanel.Size = New System.Drawing.Size(929, 33)
        Me.HeaderPanel.TabIndex = 11
        '
        'DVR_Sort
        '
        Me.DVR_Sort.BackColor = System.Drawing.Color.Transparent
        Me.DVR_Sort.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DVR_Sort.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DVR_Sort.ForeColor = System.Drawing.Color.White
        Me.DVR_Sort.Location = New System.Drawing.Point(577, 0)
        Me.DVR_Sort.Name = "DVR_Sort"
        Me.DVR_Sort.Size = New System.Drawing.Size(352, 33)
        Me.DVR_Sort.TabIndex = 3
        Me.DVR_Sort.Tag = "Space"
        Me.DVR_Sort.Text = "  Space Used: zz%"
        Me.DVR_Sort.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DVR_Space
        '
        Me.DVR_Space.Dock = System.Windows.Forms.DockStyle.Left
        Me.DVR_Space.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DVR_Space.ForeColor = System.Drawing.Color.White
        Me.DVR_Space.Location = New System.Drawing.Point(20, 0)
        Me.DVR_Space.Name = "DVR_Space"
        Me.DVR_Space.Size = New System.Drawing.Size(557, 33)
        Me.DVR_Space.TabIndex = 0
        Me.DVR_Space.Text = "Sort Order: (Title)"
        Me.DVR_Space.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DVRMenu_Panel
        '
        Me.DVRMenu_Panel.Controls.Add(Me.DVRMenu)
        Me.DVRMenu_Panel.Controls.Add(Me.btn_less)
        Me.DVRMenu_Panel.Controls.Add(Me.btn_more)
        Me.DVRMenu_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DVRMenu_Panel.Location = New System.Drawing.Point(0, 390)
        Me.DVRMenu_Panel.Name = "DVRMenu_Panel"
        Me.DVRMenu_Panel.Size = New System.Drawing.Size(929, 412)
        Me.DVRMenu_Panel.TabIndex = 12
        '
        'btn_less
        '
        Me.btn_less.BackgroundImage = My.Resources.Resources.upbtn
        Me.btn_less.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_less.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_less.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_less.ForeColor = System.Drawing.Color.White
        Me.btn_less.Location = New System.Drawing.Point(0, 0)
        Me.btn_less.Name = "btn_less"
        Me.btn_less.Size = New System.Drawing.Size(929, 16)
        Me.btn_less.TabIndex = 9
        Me.btn_less.Tag = "moremenu"
        Me.btn_less.Visible = False
        '
        'btn_more
        '
        Me.btn_more.BackgroundImage = My.Resources.Resources.dwnbtn
        Me.btn_more.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_more.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btn_more.Enabled = False
        Me.btn_more.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_more.ForeColor = System.Drawing.Color.White
        Me.btn_more.Location = New System.Drawing.Point(0, 396)
        Me.btn_more.Name = "btn_more"
        Me.btn_more.Size = New System.Drawing.Size(929, 16)
        Me.btn_more.TabIndex = 10
        Me.btn_more.Tag = "lessmenu"
        Me.btn_more.Visible = False
        '
        'HDTV_DVR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(929, 802)
        Me.ControlBox = False
        Me.Controls.Add(Me.DVRMenu_Panel)
        Me.Controls.Add(Me.HeaderPanel)
        Me.Controls.Add(Me.TitlePanel)
        Me.Controls.Add(Me.DVR_Header)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "HDTV_DVR"
        Me.Text = "HDTV_DVR"
        Me.DVRMenu.ResumeLayout(False)
        Me.DVRMenu.PerformLayout()
        Me.DVR_Header.ResumeLayout(False)
        Me.TitlePanel.ResumeLayout(False)
        Me.HeaderPanel.ResumeLayout(False)
        Me.DVRMenu_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DVRMenu As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DVR_Header As System.Windows.Forms.Panel
    Friend WithEvents DiskArray As System.Windows.Forms.Label
    Friend WithEvents TitlePanel As System.Windows.Forms.Panel
    Friend WithEvents guidetop_description As System.Windows.Forms.Label
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents DVR_Space As System.Windows.Forms.Label
    Friend WithEvents DVR_Sort As System.Windows.Forms.Label
    Friend WithEvents DVRMenu_Panel As System.Windows.Forms.Panel
    Friend WithEvents btn_more As System.Windows.Forms.PictureBox
    Friend WithEvents btn_less As System.Windows.Forms.PictureBox
    Friend WithEvents Row5 As System.Windows.Forms.Label
    Friend WithEvents Row4 As System.Windows.Forms.Label
    Friend WithEvents Row3 As System.Windows.Forms.Label
    Friend WithEvents Row2 As System.Windows.Forms.Label
    Friend WithEvents Row1 As System.Windows.Forms.Label
    Friend WithEvents Row6 As System.Windows.Forms.Label
End Class
