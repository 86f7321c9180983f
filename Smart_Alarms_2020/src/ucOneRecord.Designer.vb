<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ucOneRecord
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pctIcon = New System.Windows.Forms.PictureBox()
        Me.lblText = New System.Windows.Forms.Label()
        Me.pnlDown1 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.pnlDown = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.pctIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDown.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pctIcon
        '
        Me.pctIcon.BackColor = System.Drawing.Color.White
        Me.pctIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pctIcon.Dock = System.Windows.Forms.DockStyle.Right
        Me.pctIcon.Location = New System.Drawing.Point(1380, 0)
        Me.pctIcon.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pctIcon.Name = "pctIcon"
        Me.pctIcon.Size = New System.Drawing.Size(167, 161)
        Me.pctIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctIcon.TabIndex = 0
        Me.pctIcon.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pctIcon, "Double click to cancel")
        '
        'lblText
        '
        Me.lblText.BackColor = System.Drawing.Color.White
        Me.lblText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblText.Font = New System.Drawing.Font("Arial", 80.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblText.Location = New System.Drawing.Point(0, 0)
        Me.lblText.Margin = New System.Windows.Forms.Padding(1)
        Me.lblText.Name = "lblText"
        Me.lblText.Padding = New System.Windows.Forms.Padding(27, 0, 27, 0)
        Me.lblText.Size = New System.Drawing.Size(951, 161)
        Me.lblText.TabIndex = 3
        Me.lblText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlDown1
        '
        Me.pnlDown1.BackColor = System.Drawing.Color.Transparent
        Me.pnlDown1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDown1.Location = New System.Drawing.Point(0, 161)
        Me.pnlDown1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlDown1.Name = "pnlDown1"
        Me.pnlDown1.Size = New System.Drawing.Size(1547, 20)
        Me.pnlDown1.TabIndex = 4
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox2.Location = New System.Drawing.Point(1359, 0)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(21, 161)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'pnlDown
        '
        Me.pnlDown.BackColor = System.Drawing.Color.Transparent
        Me.pnlDown.Controls.Add(Me.PictureBox3)
        Me.pnlDown.Controls.Add(Me.lblText)
        Me.pnlDown.Controls.Add(Me.lblTime)
        Me.pnlDown.Controls.Add(Me.PictureBox2)
        Me.pnlDown.Controls.Add(Me.pctIcon)
        Me.pnlDown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDown.Location = New System.Drawing.Point(0, 0)
        Me.pnlDown.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlDown.Name = "pnlDown"
        Me.pnlDown.Size = New System.Drawing.Size(1547, 161)
        Me.pnlDown.TabIndex = 5
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox3.Location = New System.Drawing.Point(930, 0)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(21, 161)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 8
        Me.PictureBox3.TabStop = False
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.White
        Me.lblTime.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblTime.Font = New System.Drawing.Font("Arial", 90.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTime.Location = New System.Drawing.Point(951, 0)
        Me.lblTime.Margin = New System.Windows.Forms.Padding(1)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(408, 161)
        Me.lblTime.TabIndex = 7
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ucOneRecord
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.pnlDown)
        Me.Controls.Add(Me.pnlDown1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "ucOneRecord"
        Me.Size = New System.Drawing.Size(1547, 181)
        CType(Me.pctIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDown.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pctIcon As PictureBox
    Friend WithEvents lblText As Label
    Friend WithEvents pnlDown1 As Panel
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents pnlDown As Panel
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents lblTime As Label
    Friend WithEvents ToolTip1 As ToolTip
End Class
