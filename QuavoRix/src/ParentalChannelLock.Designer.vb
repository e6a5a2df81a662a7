<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ParentalChannelLock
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btn_yes = New System.Windows.Forms.Label()
        Me.btn_lock = New System.Windows.Forms.Label()
        Me.btn_no = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 66.66666!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel1.Controls.Add(Me.btn_yes, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btn_lock, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btn_no, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox1, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 59.15737!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.84263!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(291, 148)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'btn_yes
        '
        Me.btn_yes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.btn_yes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_yes.Font = New System.Drawing.Font("Lucida Console", 28.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_yes.Location = New System.Drawing.Point(3, 87)
        Me.btn_yes.Name = "btn_yes"
        Me.btn_yes.Size = New System.Drawing.Size(187, 61)
        Me.btn_yes.TabIndex = 2
        Me.btn_yes.Tag = "yes"
        Me.btn_yes.Text = "YES"
        Me.btn_yes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_lock
        '
        Me.btn_lock.BackColor = System.Drawing.Color.Transparent
        Me.btn_lock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_lock.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_lock.ForeColor = System.Drawing.Color.Black
        Me.btn_lock.Location = New System.Drawing.Point(3, 0)
        Me.btn_lock.Name = "btn_lock"
        Me.btn_lock.Size = New System.Drawing.Size(187, 87)
        Me.btn_lock.TabIndex = 100
        Me.btn_lock.Text = "LOCK"
        Me.btn_lock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_no
        '
        Me.btn_no.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.btn_no.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn_no.Font = New System.Drawing.Font("Lucida Console", 28.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_no.Location = New System.Drawing.Point(196, 87)
        Me.btn_no.Name = "btn_no"
        Me.btn_no.Size = New System.Drawing.Size(92, 61)
        Me.btn_no.TabIndex = 3
        Me.btn_no.Tag = "no"
        Me.btn_no.Text = "NO"
        Me.btn_no.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = Global.QuavoRix.My.Resources.Resources.lock
        Me.PictureBox1.Location = New System.Drawing.Point(196, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(92, 81)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 101
        Me.PictureBox1.TabStop = False
        '
        'ParentalChannelLock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(299, 156)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ParentalChannelLock"
        Me.Padding = New System.Windows.Forms.Padding(4)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Parental Control"
        Me.TopMost = True
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btn_yes As System.Windows.Forms.Label
    Friend WithEvents btn_lock As System.Windows.Forms.Label
    Friend WithEvents btn_no As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
