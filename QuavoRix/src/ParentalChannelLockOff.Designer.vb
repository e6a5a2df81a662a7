<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ParentalChannelLockOff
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
        Me.InvalidCode = New System.Windows.Forms.Label()
        Me.LockCode = New System.Windows.Forms.Label()
        Me.InvalidTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.60135!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 31.42857!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 54.10714!))
        Me.TableLayoutPanel1.Controls.Add(Me.InvalidCode, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LockCode, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(10, 10)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 52.94118!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 47.05882!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(560, 123)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'InvalidCode
        '
        Me.InvalidCode.AutoSize = True
        Me.InvalidCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InvalidCode.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvalidCode.ForeColor = System.Drawing.Color.Red
        Me.InvalidCode.Location = New System.Drawing.Point(84, 102)
        Me.InvalidCode.Name = "InvalidCode"
        Me.InvalidCode.Size = New System.Drawing.Size(169, 21)
        Me.InvalidCode.TabIndex = 112
        Me.InvalidCode.Text = "Invalid PIN Entered"
        Me.InvalidCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.InvalidCode.Visible = False
        '
        'LockCode
        '
        Me.LockCode.AutoSize = True
        Me.LockCode.BackColor = System.Drawing.Color.White
        Me.LockCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LockCode.Font = New System.Drawing.Font("Trebuchet MS", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LockCode.Location = New System.Drawing.Point(84, 54)
        Me.LockCode.Name = "LockCode"
        Me.LockCode.Size = New System.Drawing.Size(169, 48)
        Me.LockCode.TabIndex = 113
        Me.LockCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InvalidTimer
        '
        Me.InvalidTimer.Interval = 5000
        '
        'ParentalChannelLockOff
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.LockOffPPV
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(580, 143)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ParentalChannelLockOff"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Warning"
        Me.TopMost = True
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents InvalidCode As System.Windows.Forms.Label
    Friend WithEvents InvalidTimer As System.Windows.Forms.Timer
    Friend WithEvents LockCode As System.Windows.Forms.Label
End Class
