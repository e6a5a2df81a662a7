<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WCMChoice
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.AlbumArt = New System.Windows.Forms.PictureBox()
        Me.SongInfo = New System.Windows.Forms.Label()
        Me.ParentalAdvisory = New System.Windows.Forms.PictureBox()
        Me.AlbumInfo = New System.Windows.Forms.Label()
        Me.FactTimer = New System.Windows.Forms.Timer(Me.components)
        Me.artist_facts = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.AlbumArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ParentalAdvisory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.9736!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.27283!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.23322!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 3.410341!))
        Me.TableLayoutPanel1.Controls.Add(Me.AlbumArt, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.SongInfo, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ParentalAdvisory, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.AlbumInfo, 2, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(10, 69)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 59.45419!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.52827!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.862745!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(909, 553)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'AlbumArt
        '
        Me.AlbumArt.BackColor = System.Drawing.Color.Transparent
        Me.AlbumArt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AlbumArt.Location = New System.Drawing.Point(3, 43)
        Me.AlbumArt.Name = "AlbumArt"
        Me.AlbumArt.Padding = New System.Windows.Forms.Padding(2)
        Me.AlbumArt.Size = New System.Drawing.Size(321, 299)
        Me.AlbumArt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.AlbumArt.TabIndex = 1
        Me.AlbumArt.TabStop = False
        '
        'SongInfo
        '
        Me.SongInfo.AutoSize = True
        Me.SongInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SongInfo.Font = New System.Drawing.Font("Rosewood Std Regular", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SongInfo.ForeColor = System.Drawing.Color.White
        Me.SongInfo.Location = New System.Drawing.Point(3, 345)
        Me.SongInfo.Name = "SongInfo"
        Me.SongInfo.Padding = New System.Windows.Forms.Padding(10)
        Me.SongInfo.Size = New System.Drawing.Size(321, 172)
        Me.SongInfo.TabIndex = 3
        Me.SongInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SongInfo.UseMnemonic = False
        '
        'ParentalAdvisory
        '
        Me.ParentalAdvisory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ParentalAdvisory.Image = My.Resources.Resources.dialog_warning
        Me.ParentalAdvisory.Location = New System.Drawing.Point(377, 395)
        Me.ParentalAdvisory.Margin = New System.Windows.Forms.Padding(50)
        Me.ParentalAdvisory.Name = "ParentalAdvisory"
        Me.ParentalAdvisory.Size = New System.Drawing.Size(157, 72)
        Me.ParentalAdvisory.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ParentalAdvisory.TabIndex = 4
        Me.ParentalAdvisory.TabStop = False
        Me.ParentalAdvisory.Visible = False
        '
        'AlbumInfo
        '
        Me.AlbumInfo.AutoSize = True
        Me.AlbumInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AlbumInfo.Font = New System.Drawing.Font("Rosewood Std Regular", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlbumInfo.ForeColor = System.Drawing.Color.White
        Me.AlbumInfo.Location = New System.Drawing.Point(584, 345)
        Me.AlbumInfo.Margin = New System.Windows.Forms.Padding(0)
        Me.AlbumInfo.Name = "AlbumInfo"
        Me.AlbumInfo.Size = New System.Drawing.Size(293, 172)
        Me.AlbumInfo.TabIndex = 0
        Me.AlbumInfo.UseMnemonic = False
        '
        'FactTimer
        '
        Me.FactTimer.Interval = 15000
        '
        'artist_facts
        '
        Me.artist_facts.BackColor = System.Drawing.Color.Transparent
        Me.artist_facts.Dock = System.Windows.Forms.DockStyle.Top
        Me.artist_facts.Font = New System.Drawing.Font("Square721 BT (for VML)", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.artist_facts.Location = New System.Drawing.Point(10, 10)
        Me.artist_facts.Margin = New System.Windows.Forms.Padding(0)
        Me.artist_facts.Name = "artist_facts"
        Me.artist_facts.Size = New System.Drawing.Size(909, 59)
        Me.artist_facts.TabIndex = 7
        Me.artist_facts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.artist_facts.UseMnemonic = False
        '
        'WCMChoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.ElvisChoice
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(929, 632)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.artist_facts)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "WCMChoice"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "LansanixMedia"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.AlbumArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ParentalAdvisory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SongInfo As System.Windows.Forms.Label
    Friend WithEvents ParentalAdvisory As System.Windows.Forms.PictureBox
    Friend WithEvents AlbumInfo As System.Windows.Forms.Label
    Friend WithEvents AlbumArt As System.Windows.Forms.PictureBox
    Friend WithEvents FactTimer As System.Windows.Forms.Timer
    Friend WithEvents artist_facts As System.Windows.Forms.Label
End Class
