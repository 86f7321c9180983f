<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMonthlyCal_A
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucMonthlyCal_A))
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lbl7 = New System.Windows.Forms.Label()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.txtBrowseKeys = New System.Windows.Forms.TextBox()
        Me.cmbLyear = New System.Windows.Forms.ComboBox()
        Me.cmbHyear = New System.Windows.Forms.ComboBox()
        Me.cmbHmonth = New System.Windows.Forms.ComboBox()
        Me.cmbLmonth = New System.Windows.Forms.ComboBox()
        Me.pnlMonth = New System.Windows.Forms.Panel()
        Me.SpOnOff = New System.Windows.Forms.Label()
        Me.SPcmbLyear = New System.Windows.Forms.Label()
        Me.SPcmbHyear = New System.Windows.Forms.Label()
        Me.SPcmbLmonth = New System.Windows.Forms.Label()
        Me.SPcmbHmonth = New System.Windows.Forms.Label()
        Me.lblCounter = New System.Windows.Forms.Label()
        Me.lbl00 = New System.Windows.Forms.Label()
        Me.pnlClock = New System.Windows.Forms.Panel()
        Me.chkTimer = New System.Windows.Forms.CheckBox()
        Me.SpClock = New System.Windows.Forms.Label()
        Me.SPchkTimer = New System.Windows.Forms.Label()
        Me.btnNowRight = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlDays = New System.Windows.Forms.Panel()
        Me.tmrCalendar = New System.Windows.Forms.Timer(Me.components)
        Me.ntfINewVersion = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.lblRight = New System.Windows.Forms.Label()
        Me.lblLeft = New System.Windows.Forms.Label()
        Me.pnlMonthDays = New System.Windows.Forms.Panel()
        Me.pnlSep = New System.Windows.Forms.Panel()
        Me.pnlMonth.SuspendLayout()
        Me.pnlDays.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl1
        '
        Me.lbl1.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbl1.ForeColor = System.Drawing.Color.Black
        Me.lbl1.Location = New System.Drawing.Point(2, 2)
        Me.lbl1.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(57, 27)
        Me.lbl1.TabIndex = 0
        Me.lbl1.Text = "Sun"
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl2
        '
        Me.lbl2.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbl2.ForeColor = System.Drawing.Color.Black
        Me.lbl2.Location = New System.Drawing.Point(65, 2)
        Me.lbl2.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(57, 27)
        Me.lbl2.TabIndex = 1
        Me.lbl2.Text = "Mon"
        Me.lbl2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl7
        '
        Me.lbl7.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbl7.ForeColor = System.Drawing.Color.Black
        Me.lbl7.Location = New System.Drawing.Point(380, 2)
        Me.lbl7.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(57, 27)
        Me.lbl7.TabIndex = 2
        Me.lbl7.Text = "Sat"
        Me.lbl7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl6
        '
        Me.lbl6.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbl6.ForeColor = System.Drawing.Color.Black
        Me.lbl6.Location = New System.Drawing.Point(317, 2)
        Me.lbl6.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(57, 27)
        Me.lbl6.TabIndex = 3
        Me.lbl6.Text = "Fri"
        Me.lbl6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl5
        '
        Me.lbl5.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbl5.ForeColor = System.Drawing.Color.Black
        Me.lbl5.Location = New System.Drawing.Point(254, 2)
        Me.lbl5.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(57, 27)
        Me.lbl5.TabIndex = 4
        Me.lbl5.Text = "Thu"
        Me.lbl5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl4
        '
        Me.lbl4.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbl4.ForeColor = System.Drawing.Color.Black
        Me.lbl4.Location = New System.Drawing.Point(191, 2)
        Me.lbl4.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(57, 27)
        Me.lbl4.TabIndex = 5
        Me.lbl4.Text = "Wed"
        Me.lbl4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl3
        '
        Me.lbl3.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbl3.ForeColor = System.Drawing.Color.Black
        Me.lbl3.Location = New System.Drawing.Point(128, 2)
        Me.lbl3.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(57, 27)
        Me.lbl3.TabIndex = 6
        Me.lbl3.Text = "Tue"
        Me.lbl3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBrowseKeys
        '
        Me.txtBrowseKeys.Location = New System.Drawing.Point(68, -20)
        Me.txtBrowseKeys.Name = "txtBrowseKeys"
        Me.txtBrowseKeys.Size = New System.Drawing.Size(27, 20)
        Me.txtBrowseKeys.TabIndex = 14
        '
        'cmbLyear
        '
        Me.cmbLyear.BackColor = System.Drawing.Color.White
        Me.cmbLyear.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmbLyear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbLyear.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmbLyear.FormattingEnabled = True
        Me.cmbLyear.Location = New System.Drawing.Point(40, 0)
        Me.cmbLyear.Name = "cmbLyear"
        Me.cmbLyear.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmbLyear.Size = New System.Drawing.Size(70, 26)
        Me.cmbLyear.TabIndex = 20
        '
        'cmbHyear
        '
        Me.cmbHyear.BackColor = System.Drawing.Color.White
        Me.cmbHyear.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmbHyear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbHyear.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmbHyear.FormattingEnabled = True
        Me.cmbHyear.Location = New System.Drawing.Point(114, 0)
        Me.cmbHyear.Name = "cmbHyear"
        Me.cmbHyear.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmbHyear.Size = New System.Drawing.Size(70, 26)
        Me.cmbHyear.TabIndex = 18
        '
        'cmbHmonth
        '
        Me.cmbHmonth.BackColor = System.Drawing.Color.White
        Me.cmbHmonth.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmbHmonth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbHmonth.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmbHmonth.FormattingEnabled = True
        Me.cmbHmonth.Location = New System.Drawing.Point(262, 0)
        Me.cmbHmonth.Name = "cmbHmonth"
        Me.cmbHmonth.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmbHmonth.Size = New System.Drawing.Size(70, 26)
        Me.cmbHmonth.TabIndex = 19
        '
        'cmbLmonth
        '
        Me.cmbLmonth.BackColor = System.Drawing.Color.White
        Me.cmbLmonth.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmbLmonth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbLmonth.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmbLmonth.FormattingEnabled = True
        Me.cmbLmonth.Location = New System.Drawing.Point(188, 0)
        Me.cmbLmonth.Name = "cmbLmonth"
        Me.cmbLmonth.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmbLmonth.Size = New System.Drawing.Size(70, 26)
        Me.cmbLmonth.TabIndex = 21
        '
        'pnlMonth
        '
        Me.pnlMonth.BackColor = System.Drawing.Color.Transparent
        Me.pnlMonth.Controls.Add(Me.SpOnOff)
        Me.pnlMonth.Controls.Add(Me.cmbLyear)
        Me.pnlMonth.Controls.Add(Me.SPcmbLyear)
        Me.pnlMonth.Controls.Add(Me.cmbHyear)
        Me.pnlMonth.Controls.Add(Me.SPcmbHyear)
        Me.pnlMonth.Controls.Add(Me.cmbLmonth)
        Me.pnlMonth.Controls.Add(Me.SPcmbLmonth)
        Me.pnlMonth.Controls.Add(Me.cmbHmonth)
        Me.pnlMonth.Controls.Add(Me.SPcmbHmonth)
        Me.pnlMonth.Controls.Add(Me.lblCounter)
        Me.pnlMonth.Controls.Add(Me.lbl00)
        Me.pnlMonth.Controls.Add(Me.pnlClock)
        Me.pnlMonth.Controls.Add(Me.chkTimer)
        Me.pnlMonth.Controls.Add(Me.SpClock)
        Me.pnlMonth.Controls.Add(Me.SPchkTimer)
        Me.pnlMonth.Controls.Add(Me.btnNowRight)
        Me.pnlMonth.Controls.Add(Me.Label1)
        Me.pnlMonth.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMonth.Location = New System.Drawing.Point(12, 0)
        Me.pnlMonth.Name = "pnlMonth"
        Me.pnlMonth.Size = New System.Drawing.Size(514, 27)
        Me.pnlMonth.TabIndex = 21
        '
        'SpOnOff
        '
        Me.SpOnOff.Dock = System.Windows.Forms.DockStyle.Right
        Me.SpOnOff.Location = New System.Drawing.Point(36, 0)
        Me.SpOnOff.Name = "SpOnOff"
        Me.SpOnOff.Size = New System.Drawing.Size(4, 27)
        Me.SpOnOff.TabIndex = 152
        '
        'SPcmbLyear
        '
        Me.SPcmbLyear.Dock = System.Windows.Forms.DockStyle.Right
        Me.SPcmbLyear.Location = New System.Drawing.Point(110, 0)
        Me.SPcmbLyear.Name = "SPcmbLyear"
        Me.SPcmbLyear.Size = New System.Drawing.Size(4, 27)
        Me.SPcmbLyear.TabIndex = 148
        '
        'SPcmbHyear
        '
        Me.SPcmbHyear.Dock = System.Windows.Forms.DockStyle.Right
        Me.SPcmbHyear.Location = New System.Drawing.Point(184, 0)
        Me.SPcmbHyear.Name = "SPcmbHyear"
        Me.SPcmbHyear.Size = New System.Drawing.Size(4, 27)
        Me.SPcmbHyear.TabIndex = 149
        '
        'SPcmbLmonth
        '
        Me.SPcmbLmonth.Dock = System.Windows.Forms.DockStyle.Right
        Me.SPcmbLmonth.Location = New System.Drawing.Point(258, 0)
        Me.SPcmbLmonth.Name = "SPcmbLmonth"
        Me.SPcmbLmonth.Size = New System.Drawing.Size(4, 27)
        Me.SPcmbLmonth.TabIndex = 147
        '
        'SPcmbHmonth
        '
        Me.SPcmbHmonth.Dock = System.Windows.Forms.DockStyle.Right
        Me.SPcmbHmonth.Location = New System.Drawing.Point(332, 0)
        Me.SPcmbHmonth.Name = "SPcmbHmonth"
        Me.SPcmbHmonth.Size = New System.Drawing.Size(4, 27)
        Me.SPcmbHmonth.TabIndex = 146
        '
        'lblCounter
        '
        Me.lblCounter.BackColor = System.Drawing.Color.Transparent
        Me.lblCounter.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCounter.Enabled = False
        Me.lblCounter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblCounter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblCounter.Location = New System.Drawing.Point(6, 0)
        Me.lblCounter.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCounter.Name = "lblCounter"
        Me.lblCounter.Size = New System.Drawing.Size(46, 27)
        Me.lblCounter.TabIndex = 97
        Me.lblCounter.Text = "Counter"
        Me.lblCounter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCounter.Visible = False
        '
        'lbl00
        '
        Me.lbl00.Dock = System.Windows.Forms.DockStyle.Right
        Me.lbl00.Location = New System.Drawing.Point(336, 0)
        Me.lbl00.Name = "lbl00"
        Me.lbl00.Size = New System.Drawing.Size(8, 27)
        Me.lbl00.TabIndex = 153
        '
        'pnlClock
        '
        Me.pnlClock.BackColor = System.Drawing.Color.Transparent
        Me.pnlClock.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlClock.Location = New System.Drawing.Point(344, 0)
        Me.pnlClock.Name = "pnlClock"
        Me.pnlClock.Size = New System.Drawing.Size(80, 27)
        Me.pnlClock.TabIndex = 144
        '
        'chkTimer
        '
        Me.chkTimer.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkTimer.BackColor = System.Drawing.Color.LightGreen
        Me.chkTimer.Checked = True
        Me.chkTimer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTimer.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkTimer.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.chkTimer.ForeColor = System.Drawing.Color.Black
        Me.chkTimer.Location = New System.Drawing.Point(424, 0)
        Me.chkTimer.Name = "chkTimer"
        Me.chkTimer.Size = New System.Drawing.Size(46, 27)
        Me.chkTimer.TabIndex = 96
        Me.chkTimer.Text = "ON"
        Me.chkTimer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkTimer.UseVisualStyleBackColor = False
        '
        'SpClock
        '
        Me.SpClock.Dock = System.Windows.Forms.DockStyle.Right
        Me.SpClock.Location = New System.Drawing.Point(470, 0)
        Me.SpClock.Name = "SpClock"
        Me.SpClock.Size = New System.Drawing.Size(3, 27)
        Me.SpClock.TabIndex = 151
        '
        'SPchkTimer
        '
        Me.SPchkTimer.Dock = System.Windows.Forms.DockStyle.Left
        Me.SPchkTimer.Location = New System.Drawing.Point(0, 0)
        Me.SPchkTimer.Name = "SPchkTimer"
        Me.SPchkTimer.Size = New System.Drawing.Size(6, 27)
        Me.SPchkTimer.TabIndex = 150
        '
        'btnNowRight
        '
        Me.btnNowRight.BackColor = System.Drawing.Color.Transparent
        Me.btnNowRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNowRight.FlatAppearance.BorderSize = 0
        Me.btnNowRight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNowRight.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnNowRight.Image = My.Resources.Resources.g_corrent_black1
        Me.btnNowRight.Location = New System.Drawing.Point(473, 0)
        Me.btnNowRight.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNowRight.Name = "btnNowRight"
        Me.btnNowRight.Size = New System.Drawing.Size(29, 27)
        Me.btnNowRight.TabIndex = 23
        Me.btnNowRight.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Location = New System.Drawing.Point(502, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(12, 27)
        Me.Label1.TabIndex = 154
        '
        'pnlDays
        '
        Me.pnlDays.BackColor = System.Drawing.Color.Transparent
        Me.pnlDays.Controls.Add(Me.lbl7)
        Me.pnlDays.Controls.Add(Me.lbl1)
        Me.pnlDays.Controls.Add(Me.lbl2)
        Me.pnlDays.Controls.Add(Me.lbl3)
        Me.pnlDays.Controls.Add(Me.lbl6)
        Me.pnlDays.Controls.Add(Me.lbl4)
        Me.pnlDays.Controls.Add(Me.lbl5)
        Me.pnlDays.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDays.Location = New System.Drawing.Point(12, 40)
        Me.pnlDays.Name = "pnlDays"
        Me.pnlDays.Size = New System.Drawing.Size(514, 32)
        Me.pnlDays.TabIndex = 145
        '
        'tmrCalendar
        '
        Me.tmrCalendar.Interval = 1000
        '
        'ntfINewVersion
        '
        Me.ntfINewVersion.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ntfINewVersion.BalloonTipText = "יש גירסא חדשה להורדה"
        Me.ntfINewVersion.Icon = CType(resources.GetObject("ntfINewVersion.Icon"), System.Drawing.Icon)
        '
        'lblRight
        '
        Me.lblRight.BackColor = System.Drawing.Color.Transparent
        Me.lblRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRight.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblRight.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblRight.Location = New System.Drawing.Point(526, 0)
        Me.lblRight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRight.Name = "lblRight"
        Me.lblRight.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblRight.Size = New System.Drawing.Size(5, 521)
        Me.lblRight.TabIndex = 146
        Me.lblRight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLeft
        '
        Me.lblLeft.BackColor = System.Drawing.Color.Transparent
        Me.lblLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblLeft.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblLeft.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblLeft.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblLeft.Location = New System.Drawing.Point(0, 0)
        Me.lblLeft.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLeft.Name = "lblLeft"
        Me.lblLeft.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblLeft.Size = New System.Drawing.Size(12, 521)
        Me.lblLeft.TabIndex = 196
        Me.lblLeft.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMonthDays
        '
        Me.pnlMonthDays.BackColor = System.Drawing.Color.Transparent
        Me.pnlMonthDays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMonthDays.Location = New System.Drawing.Point(12, 72)
        Me.pnlMonthDays.Name = "pnlMonthDays"
        Me.pnlMonthDays.Size = New System.Drawing.Size(514, 449)
        Me.pnlMonthDays.TabIndex = 197
        '
        'pnlSep
        '
        Me.pnlSep.BackColor = System.Drawing.Color.Transparent
        Me.pnlSep.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSep.Location = New System.Drawing.Point(12, 27)
        Me.pnlSep.Name = "pnlSep"
        Me.pnlSep.Size = New System.Drawing.Size(514, 13)
        Me.pnlSep.TabIndex = 198
        '
        'ucMonthlyCal_A
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.pnlMonthDays)
        Me.Controls.Add(Me.pnlDays)
        Me.Controls.Add(Me.pnlSep)
        Me.Controls.Add(Me.pnlMonth)
        Me.Controls.Add(Me.txtBrowseKeys)
        Me.Controls.Add(Me.lblRight)
        Me.Controls.Add(Me.lblLeft)
        Me.Name = "ucMonthlyCal_A"
        Me.Size = New System.Drawing.Size(531, 521)
        Me.pnlMonth.ResumeLayout(False)
        Me.pnlDays.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl1 As Label
    Friend WithEvents lbl2 As Label
    Friend WithEvents lbl7 As Label
    Friend WithEvents lbl6 As Label
    Friend WithEvents lbl5 As Label
    Friend WithEvents lbl4 As Label
    Friend WithEvents lbl3 As Label
    Friend WithEvents txtBrowseKeys As TextBox
    Friend WithEvents cmbHmonth As ComboBox
    Friend WithEvents cmbHyear As ComboBox
    Friend WithEvents cmbLyear As ComboBox
    Friend WithEvents pnlMonth As Panel
    Friend WithEvents cmbLmonth As ComboBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents btnNowRight As Button
    Friend WithEvents pnlClock As Panel
    Friend WithEvents pnlDays As Panel
    Friend WithEvents tmrCalendar As Timer
    Friend WithEvents ntfINewVersion As NotifyIcon
    Public WithEvents chkTimer As CheckBox
    Friend WithEvents lblCounter As Label
    Friend WithEvents lblRight As Label
    Friend WithEvents lblLeft As Label
    Friend WithEvents pnlMonthDays As System.Windows.Forms.Panel
    Friend WithEvents pnlSep As System.Windows.Forms.Panel
    Friend WithEvents SpClock As Label
    Friend WithEvents SPchkTimer As Label
    Friend WithEvents SPcmbLyear As Label
    Friend WithEvents SPcmbHyear As Label
    Friend WithEvents SPcmbLmonth As Label
    Friend WithEvents SPcmbHmonth As Label
    Friend WithEvents SpOnOff As Label
    Friend WithEvents lbl00 As Label
    Friend WithEvents Label1 As Label
End Class
