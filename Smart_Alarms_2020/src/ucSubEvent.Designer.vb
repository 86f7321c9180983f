<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucSubEvent
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.btnImports = New System.Windows.Forms.Button()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.chkEnable = New System.Windows.Forms.CheckBox()
        Me.nudDuration = New System.Windows.Forms.NumericUpDown()
        Me.chkAutoDuration = New System.Windows.Forms.CheckBox()
        Me.pnlProperties = New System.Windows.Forms.Panel()
        Me.cmbFileName = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblVolume = New System.Windows.Forms.Label()
        Me.pnlBell = New System.Windows.Forms.Panel()
        Me.lblSngDuration = New System.Windows.Forms.Label()
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.cmbOrder = New System.Windows.Forms.ComboBox()
        Me.tbVolume = New System.Windows.Forms.TrackBar()
        Me.lblOrder = New System.Windows.Forms.Label()
        CType(Me.nudDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProperties.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBell.SuspendLayout()
        CType(Me.tbVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnImports
        '
        Me.btnImports.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnImports.BackgroundImage = My.Resources.Resources.iconfinder_import_file_arrow_save_5402386
        Me.btnImports.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnImports.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.btnImports.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.btnImports.Location = New System.Drawing.Point(1, 4)
        Me.btnImports.Name = "btnImports"
        Me.btnImports.Size = New System.Drawing.Size(33, 30)
        Me.btnImports.TabIndex = 187
        Me.btnImports.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btnImports.UseVisualStyleBackColor = False
        '
        'btnPlay
        '
        Me.btnPlay.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnPlay.BackgroundImage = My.Resources.Resources.נגן
        Me.btnPlay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPlay.FlatAppearance.BorderSize = 0
        Me.btnPlay.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.btnPlay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.btnPlay.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.btnPlay.Location = New System.Drawing.Point(152, 37)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(30, 29)
        Me.btnPlay.TabIndex = 186
        Me.btnPlay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPlay.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnPlay.UseVisualStyleBackColor = False
        '
        'chkEnable
        '
        Me.chkEnable.Checked = True
        Me.chkEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEnable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.chkEnable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.chkEnable.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEnable.Location = New System.Drawing.Point(12, 3)
        Me.chkEnable.Name = "chkEnable"
        Me.chkEnable.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkEnable.Size = New System.Drawing.Size(173, 27)
        Me.chkEnable.TabIndex = 207
        Me.chkEnable.Text = "צלצול פתיחה"
        Me.chkEnable.UseVisualStyleBackColor = True
        '
        'nudDuration
        '
        Me.nudDuration.Enabled = False
        Me.nudDuration.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.nudDuration.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.nudDuration.Location = New System.Drawing.Point(125, 22)
        Me.nudDuration.Maximum = New Decimal(New Integer() {7200, 0, 0, 0})
        Me.nudDuration.Name = "nudDuration"
        Me.nudDuration.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.nudDuration.Size = New System.Drawing.Size(50, 24)
        Me.nudDuration.TabIndex = 208
        Me.nudDuration.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'chkAutoDuration
        '
        Me.chkAutoDuration.Checked = True
        Me.chkAutoDuration.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoDuration.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.chkAutoDuration.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.chkAutoDuration.Location = New System.Drawing.Point(15, 21)
        Me.chkAutoDuration.Name = "chkAutoDuration"
        Me.chkAutoDuration.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkAutoDuration.Size = New System.Drawing.Size(81, 34)
        Me.chkAutoDuration.TabIndex = 209
        Me.chkAutoDuration.Text = "משך אוטומטי"
        Me.chkAutoDuration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkAutoDuration.UseVisualStyleBackColor = True
        '
        'pnlProperties
        '
        Me.pnlProperties.Controls.Add(Me.btnPlay)
        Me.pnlProperties.Controls.Add(Me.cmbFileName)
        Me.pnlProperties.Controls.Add(Me.btnImports)
        Me.pnlProperties.Controls.Add(Me.PictureBox1)
        Me.pnlProperties.Controls.Add(Me.lblVolume)
        Me.pnlProperties.Controls.Add(Me.pnlBell)
        Me.pnlProperties.Controls.Add(Me.cmbOrder)
        Me.pnlProperties.Controls.Add(Me.tbVolume)
        Me.pnlProperties.Controls.Add(Me.lblOrder)
        Me.pnlProperties.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlProperties.Location = New System.Drawing.Point(0, 29)
        Me.pnlProperties.Name = "pnlProperties"
        Me.pnlProperties.Size = New System.Drawing.Size(192, 135)
        Me.pnlProperties.TabIndex = 210
        '
        'cmbFileName
        '
        Me.cmbFileName.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.cmbFileName.FormattingEnabled = True
        Me.cmbFileName.Items.AddRange(New Object() {"File Names"})
        Me.cmbFileName.Location = New System.Drawing.Point(37, 7)
        Me.cmbFileName.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbFileName.Name = "cmbFileName"
        Me.cmbFileName.Size = New System.Drawing.Size(145, 24)
        Me.cmbFileName.TabIndex = 214
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.volume
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(160, 39)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(21, 24)
        Me.PictureBox1.TabIndex = 219
        Me.PictureBox1.TabStop = False
        '
        'lblVolume
        '
        Me.lblVolume.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblVolume.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblVolume.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblVolume.Location = New System.Drawing.Point(4, 42)
        Me.lblVolume.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVolume.Name = "lblVolume"
        Me.lblVolume.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVolume.Size = New System.Drawing.Size(35, 21)
        Me.lblVolume.TabIndex = 218
        Me.lblVolume.Text = "100"
        Me.lblVolume.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlBell
        '
        Me.pnlBell.Controls.Add(Me.nudDuration)
        Me.pnlBell.Controls.Add(Me.lblSngDuration)
        Me.pnlBell.Controls.Add(Me.lblDuration)
        Me.pnlBell.Controls.Add(Me.chkAutoDuration)
        Me.pnlBell.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBell.Location = New System.Drawing.Point(0, 72)
        Me.pnlBell.Name = "pnlBell"
        Me.pnlBell.Size = New System.Drawing.Size(192, 63)
        Me.pnlBell.TabIndex = 217
        '
        'lblSngDuration
        '
        Me.lblSngDuration.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSngDuration.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblSngDuration.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSngDuration.Location = New System.Drawing.Point(110, 48)
        Me.lblSngDuration.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSngDuration.Name = "lblSngDuration"
        Me.lblSngDuration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSngDuration.Size = New System.Drawing.Size(82, 14)
        Me.lblSngDuration.TabIndex = 220
        Me.lblSngDuration.Text = "משך"
        Me.lblSngDuration.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDuration
        '
        Me.lblDuration.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblDuration.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblDuration.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDuration.Location = New System.Drawing.Point(111, 1)
        Me.lblDuration.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDuration.Size = New System.Drawing.Size(82, 19)
        Me.lblDuration.TabIndex = 219
        Me.lblDuration.Text = "משך"
        Me.lblDuration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbOrder
        '
        Me.cmbOrder.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.cmbOrder.FormattingEnabled = True
        Me.cmbOrder.Location = New System.Drawing.Point(15, 92)
        Me.cmbOrder.Name = "cmbOrder"
        Me.cmbOrder.Size = New System.Drawing.Size(160, 22)
        Me.cmbOrder.TabIndex = 212
        Me.cmbOrder.Text = "לפי סדר א""ב"
        '
        'tbVolume
        '
        Me.tbVolume.AutoSize = False
        Me.tbVolume.Location = New System.Drawing.Point(37, 43)
        Me.tbVolume.Maximum = 100
        Me.tbVolume.Name = "tbVolume"
        Me.tbVolume.Size = New System.Drawing.Size(109, 20)
        Me.tbVolume.TabIndex = 215
        Me.tbVolume.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbVolume.Value = 100
        '
        'lblOrder
        '
        Me.lblOrder.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblOrder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblOrder.Location = New System.Drawing.Point(11, 69)
        Me.lblOrder.Margin = New System.Windows.Forms.Padding(0)
        Me.lblOrder.Name = "lblOrder"
        Me.lblOrder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOrder.Size = New System.Drawing.Size(171, 21)
        Me.lblOrder.TabIndex = 213
        Me.lblOrder.Text = "סדר המנגינות"
        Me.lblOrder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ucSubEvent
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.pnlProperties)
        Me.Controls.Add(Me.chkEnable)
        Me.Name = "ucSubEvent"
        Me.Size = New System.Drawing.Size(192, 164)
        CType(Me.nudDuration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProperties.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBell.ResumeLayout(False)
        CType(Me.tbVolume, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnImports As Button
    Friend WithEvents btnPlay As Button
    Friend WithEvents chkEnable As CheckBox
    Friend WithEvents chkAutoDuration As CheckBox
    Friend WithEvents pnlProperties As Panel
    Friend WithEvents lblOrder As Label
    Friend WithEvents cmbOrder As ComboBox
    Friend WithEvents tbVolume As TrackBar
    Friend WithEvents cmbFileName As ComboBox
    Friend WithEvents pnlBell As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lblVolume As Label
    Friend WithEvents lblDuration As Label
    Public WithEvents lblSngDuration As Label
    Public WithEvents nudDuration As NumericUpDown
End Class
