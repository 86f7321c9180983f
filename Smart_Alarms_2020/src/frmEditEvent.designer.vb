<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEditEvent
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.btnOK = New System.Windows.Forms.Button()
        Me.pnlAll = New System.Windows.Forms.Panel()
        Me.pnlOK = New System.Windows.Forms.Panel()
        Me.pnlContent = New System.Windows.Forms.Panel()
        Me.pnlSubEvevts = New System.Windows.Forms.Panel()
        Me.pnlStart = New System.Windows.Forms.Panel()
        Me.pnlsep3 = New System.Windows.Forms.Panel()
        Me.pnlIntermediate = New System.Windows.Forms.Panel()
        Me.pnlSep1 = New System.Windows.Forms.Panel()
        Me.pnlEnd = New System.Windows.Forms.Panel()
        Me.lblContent = New System.Windows.Forms.Label()
        Me.pnlSepVer4 = New System.Windows.Forms.Panel()
        Me.pnlDayOfWeek = New System.Windows.Forms.Panel()
        Me.lblDayOfWeekTitle = New System.Windows.Forms.Label()
        Me.btnAllDays = New System.Windows.Forms.Button()
        Me.pnl_1_7 = New System.Windows.Forms.Panel()
        Me.pnlDays = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkDay7 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkDay6 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkDay5 = New System.Windows.Forms.CheckBox()
        Me.p4 = New System.Windows.Forms.Panel()
        Me.chkDay4 = New System.Windows.Forms.CheckBox()
        Me.p3 = New System.Windows.Forms.Panel()
        Me.chkDay3 = New System.Windows.Forms.CheckBox()
        Me.p2 = New System.Windows.Forms.Panel()
        Me.chkDay2 = New System.Windows.Forms.CheckBox()
        Me.p1 = New System.Windows.Forms.Panel()
        Me.chkDay1 = New System.Windows.Forms.CheckBox()
        Me.pnlDaysTitles = New System.Windows.Forms.Panel()
        Me.lbl7 = New System.Windows.Forms.Label()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.pnlSepVer3 = New System.Windows.Forms.Panel()
        Me.pnlTime = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.lblEnd = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.lblStart = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.pnlSepVer1 = New System.Windows.Forms.Panel()
        Me.pnlName = New System.Windows.Forms.Panel()
        Me.btnSelectIcon = New System.Windows.Forms.Button()
        Me.lblIconFilename = New System.Windows.Forms.Label()
        Me.lblEventName = New System.Windows.Forms.Label()
        Me.pctIcon = New System.Windows.Forms.PictureBox()
        Me.txtEventText = New System.Windows.Forms.TextBox()
        Me.chkAdvance = New System.Windows.Forms.CheckBox()
        Me.pnlAll.SuspendLayout()
        Me.pnlOK.SuspendLayout()
        Me.pnlContent.SuspendLayout()
        Me.pnlSubEvevts.SuspendLayout()
        Me.pnlDayOfWeek.SuspendLayout()
        Me.pnl_1_7.SuspendLayout()
        Me.pnlDays.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.p4.SuspendLayout()
        Me.p3.SuspendLayout()
        Me.p2.SuspendLayout()
        Me.p1.SuspendLayout()
        Me.pnlDaysTitles.SuspendLayout()
        Me.pnlTime.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.pnlName.SuspendLayout()
        CType(Me.pctIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.White
        Me.btnOK.FlatAppearance.BorderSize = 2
        Me.btnOK.Location = New System.Drawing.Point(237, 11)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(127, 29)
        Me.btnOK.TabIndex = 210
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'pnlAll
        '
        Me.pnlAll.AutoSize = True
        Me.pnlAll.BackColor = System.Drawing.Color.Transparent
        Me.pnlAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlAll.Controls.Add(Me.pnlOK)
        Me.pnlAll.Controls.Add(Me.pnlContent)
        Me.pnlAll.Controls.Add(Me.pnlSepVer4)
        Me.pnlAll.Controls.Add(Me.pnlDayOfWeek)
        Me.pnlAll.Controls.Add(Me.pnlSepVer3)
        Me.pnlAll.Controls.Add(Me.pnlTime)
        Me.pnlAll.Controls.Add(Me.pnlSepVer1)
        Me.pnlAll.Controls.Add(Me.pnlName)
        Me.pnlAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAll.Location = New System.Drawing.Point(8, 8)
        Me.pnlAll.Name = "pnlAll"
        Me.pnlAll.Size = New System.Drawing.Size(599, 526)
        Me.pnlAll.TabIndex = 211
        '
        'pnlOK
        '
        Me.pnlOK.BackColor = System.Drawing.Color.Transparent
        Me.pnlOK.Controls.Add(Me.btnOK)
        Me.pnlOK.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlOK.Location = New System.Drawing.Point(0, 483)
        Me.pnlOK.Name = "pnlOK"
        Me.pnlOK.Size = New System.Drawing.Size(599, 45)
        Me.pnlOK.TabIndex = 213
        '
        'pnlContent
        '
        Me.pnlContent.BackColor = System.Drawing.Color.White
        Me.pnlContent.Controls.Add(Me.pnlSubEvevts)
        Me.pnlContent.Controls.Add(Me.lblContent)
        Me.pnlContent.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlContent.Location = New System.Drawing.Point(0, 284)
        Me.pnlContent.Name = "pnlContent"
        Me.pnlContent.Size = New System.Drawing.Size(599, 199)
        Me.pnlContent.TabIndex = 221
        '
        'pnlSubEvevts
        '
        Me.pnlSubEvevts.BackColor = System.Drawing.Color.Transparent
        Me.pnlSubEvevts.Controls.Add(Me.pnlStart)
        Me.pnlSubEvevts.Controls.Add(Me.pnlsep3)
        Me.pnlSubEvevts.Controls.Add(Me.pnlIntermediate)
        Me.pnlSubEvevts.Controls.Add(Me.pnlSep1)
        Me.pnlSubEvevts.Controls.Add(Me.pnlEnd)
        Me.pnlSubEvevts.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSubEvevts.Location = New System.Drawing.Point(0, 29)
        Me.pnlSubEvevts.Name = "pnlSubEvevts"
        Me.pnlSubEvevts.Size = New System.Drawing.Size(599, 164)
        Me.pnlSubEvevts.TabIndex = 214
        '
        'pnlStart
        '
        Me.pnlStart.BackColor = System.Drawing.Color.White
        Me.pnlStart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlStart.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlStart.Location = New System.Drawing.Point(404, 0)
        Me.pnlStart.Name = "pnlStart"
        Me.pnlStart.Size = New System.Drawing.Size(192, 164)
        Me.pnlStart.TabIndex = 213
        '
        'pnlsep3
        '
        Me.pnlsep3.BackColor = System.Drawing.Color.White
        Me.pnlsep3.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlsep3.Location = New System.Drawing.Point(394, 0)
        Me.pnlsep3.Name = "pnlsep3"
        Me.pnlsep3.Size = New System.Drawing.Size(10, 164)
        Me.pnlsep3.TabIndex = 217
        '
        'pnlIntermediate
        '
        Me.pnlIntermediate.BackColor = System.Drawing.Color.White
        Me.pnlIntermediate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlIntermediate.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlIntermediate.Location = New System.Drawing.Point(202, 0)
        Me.pnlIntermediate.Name = "pnlIntermediate"
        Me.pnlIntermediate.Size = New System.Drawing.Size(192, 164)
        Me.pnlIntermediate.TabIndex = 215
        '
        'pnlSep1
        '
        Me.pnlSep1.BackColor = System.Drawing.Color.White
        Me.pnlSep1.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSep1.Location = New System.Drawing.Point(192, 0)
        Me.pnlSep1.Name = "pnlSep1"
        Me.pnlSep1.Size = New System.Drawing.Size(10, 164)
        Me.pnlSep1.TabIndex = 216
        '
        'pnlEnd
        '
        Me.pnlEnd.BackColor = System.Drawing.Color.White
        Me.pnlEnd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlEnd.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlEnd.Location = New System.Drawing.Point(0, 0)
        Me.pnlEnd.Name = "pnlEnd"
        Me.pnlEnd.Size = New System.Drawing.Size(192, 164)
        Me.pnlEnd.TabIndex = 214
        '
        'lblContent
        '
        Me.lblContent.BackColor = System.Drawing.Color.White
        Me.lblContent.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblContent.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblContent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblContent.Location = New System.Drawing.Point(0, 0)
        Me.lblContent.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lblContent.Name = "lblContent"
        Me.lblContent.Size = New System.Drawing.Size(599, 29)
        Me.lblContent.TabIndex = 182
        Me.lblContent.Text = "תוכן"
        Me.lblContent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSepVer4
        '
        Me.pnlSepVer4.BackColor = System.Drawing.Color.Transparent
        Me.pnlSepVer4.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSepVer4.Location = New System.Drawing.Point(0, 276)
        Me.pnlSepVer4.Name = "pnlSepVer4"
        Me.pnlSepVer4.Size = New System.Drawing.Size(599, 8)
        Me.pnlSepVer4.TabIndex = 220
        '
        'pnlDayOfWeek
        '
        Me.pnlDayOfWeek.BackColor = System.Drawing.Color.White
        Me.pnlDayOfWeek.Controls.Add(Me.lblDayOfWeekTitle)
        Me.pnlDayOfWeek.Controls.Add(Me.btnAllDays)
        Me.pnlDayOfWeek.Controls.Add(Me.pnl_1_7)
        Me.pnlDayOfWeek.Controls.Add(Me.btnClear)
        Me.pnlDayOfWeek.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDayOfWeek.Location = New System.Drawing.Point(0, 183)
        Me.pnlDayOfWeek.Name = "pnlDayOfWeek"
        Me.pnlDayOfWeek.Size = New System.Drawing.Size(599, 93)
        Me.pnlDayOfWeek.TabIndex = 189
        '
        'lblDayOfWeekTitle
        '
        Me.lblDayOfWeekTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDayOfWeekTitle.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblDayOfWeekTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblDayOfWeekTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblDayOfWeekTitle.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lblDayOfWeekTitle.Name = "lblDayOfWeekTitle"
        Me.lblDayOfWeekTitle.Size = New System.Drawing.Size(599, 29)
        Me.lblDayOfWeekTitle.TabIndex = 182
        Me.lblDayOfWeekTitle.Text = "היום בשבוע"
        Me.lblDayOfWeekTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAllDays
        '
        Me.btnAllDays.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnAllDays.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAllDays.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnAllDays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.btnAllDays.Location = New System.Drawing.Point(307, 57)
        Me.btnAllDays.Name = "btnAllDays"
        Me.btnAllDays.Size = New System.Drawing.Size(45, 23)
        Me.btnAllDays.TabIndex = 201
        Me.btnAllDays.Text = "הכל"
        Me.btnAllDays.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btnAllDays.UseVisualStyleBackColor = False
        '
        'pnl_1_7
        '
        Me.pnl_1_7.Controls.Add(Me.pnlDays)
        Me.pnl_1_7.Controls.Add(Me.pnlDaysTitles)
        Me.pnl_1_7.Location = New System.Drawing.Point(367, 27)
        Me.pnl_1_7.Name = "pnl_1_7"
        Me.pnl_1_7.Size = New System.Drawing.Size(218, 60)
        Me.pnl_1_7.TabIndex = 193
        '
        'pnlDays
        '
        Me.pnlDays.Controls.Add(Me.Panel3)
        Me.pnlDays.Controls.Add(Me.Panel2)
        Me.pnlDays.Controls.Add(Me.Panel1)
        Me.pnlDays.Controls.Add(Me.p4)
        Me.pnlDays.Controls.Add(Me.p3)
        Me.pnlDays.Controls.Add(Me.p2)
        Me.pnlDays.Controls.Add(Me.p1)
        Me.pnlDays.Location = New System.Drawing.Point(3, 30)
        Me.pnlDays.Name = "pnlDays"
        Me.pnlDays.Size = New System.Drawing.Size(210, 27)
        Me.pnlDays.TabIndex = 198
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chkDay7)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(180, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(30, 27)
        Me.Panel3.TabIndex = 194
        '
        'chkDay7
        '
        Me.chkDay7.Checked = True
        Me.chkDay7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDay7.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.chkDay7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.chkDay7.Location = New System.Drawing.Point(5, 2)
        Me.chkDay7.Name = "chkDay7"
        Me.chkDay7.Size = New System.Drawing.Size(14, 22)
        Me.chkDay7.TabIndex = 190
        Me.chkDay7.Text = " "
        Me.chkDay7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDay7.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkDay6)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(150, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(30, 27)
        Me.Panel2.TabIndex = 194
        '
        'chkDay6
        '
        Me.chkDay6.Checked = True
        Me.chkDay6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDay6.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.chkDay6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.chkDay6.Location = New System.Drawing.Point(5, 2)
        Me.chkDay6.Name = "chkDay6"
        Me.chkDay6.Size = New System.Drawing.Size(15, 22)
        Me.chkDay6.TabIndex = 189
        Me.chkDay6.Text = " "
        Me.chkDay6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDay6.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkDay5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(120, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(30, 27)
        Me.Panel1.TabIndex = 193
        '
        'chkDay5
        '
        Me.chkDay5.Checked = True
        Me.chkDay5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDay5.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.chkDay5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.chkDay5.Location = New System.Drawing.Point(5, 2)
        Me.chkDay5.Name = "chkDay5"
        Me.chkDay5.Size = New System.Drawing.Size(15, 22)
        Me.chkDay5.TabIndex = 188
        Me.chkDay5.Text = " "
        Me.chkDay5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDay5.UseVisualStyleBackColor = True
        '
        'p4
        '
        Me.p4.Controls.Add(Me.chkDay4)
        Me.p4.Dock = System.Windows.Forms.DockStyle.Left
        Me.p4.Location = New System.Drawing.Point(90, 0)
        Me.p4.Name = "p4"
        Me.p4.Size = New System.Drawing.Size(30, 27)
        Me.p4.TabIndex = 192
        '
        'chkDay4
        '
        Me.chkDay4.Checked = True
        Me.chkDay4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDay4.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.chkDay4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.chkDay4.Location = New System.Drawing.Point(5, 2)
        Me.chkDay4.Name = "chkDay4"
        Me.chkDay4.Size = New System.Drawing.Size(15, 22)
        Me.chkDay4.TabIndex = 187
        Me.chkDay4.Text = " "
        Me.chkDay4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDay4.UseVisualStyleBackColor = True
        '
        'p3
        '
        Me.p3.Controls.Add(Me.chkDay3)
        Me.p3.Dock = System.Windows.Forms.DockStyle.Left
        Me.p3.Location = New System.Drawing.Point(60, 0)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(30, 27)
        Me.p3.TabIndex = 192
        '
        'chkDay3
        '
        Me.chkDay3.Checked = True
        Me.chkDay3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDay3.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.chkDay3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.chkDay3.Location = New System.Drawing.Point(5, 2)
        Me.chkDay3.Name = "chkDay3"
        Me.chkDay3.Size = New System.Drawing.Size(15, 22)
        Me.chkDay3.TabIndex = 186
        Me.chkDay3.Text = " "
        Me.chkDay3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDay3.UseVisualStyleBackColor = True
        '
        'p2
        '
        Me.p2.Controls.Add(Me.chkDay2)
        Me.p2.Dock = System.Windows.Forms.DockStyle.Left
        Me.p2.Location = New System.Drawing.Point(30, 0)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(30, 27)
        Me.p2.TabIndex = 192
        '
        'chkDay2
        '
        Me.chkDay2.Checked = True
        Me.chkDay2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDay2.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.chkDay2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.chkDay2.Location = New System.Drawing.Point(5, 2)
        Me.chkDay2.Name = "chkDay2"
        Me.chkDay2.Size = New System.Drawing.Size(15, 22)
        Me.chkDay2.TabIndex = 185
        Me.chkDay2.Text = " "
        Me.chkDay2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDay2.UseVisualStyleBackColor = True
        '
        'p1
        '
        Me.p1.Controls.Add(Me.chkDay1)
        Me.p1.Dock = System.Windows.Forms.DockStyle.Left
        Me.p1.Location = New System.Drawing.Point(0, 0)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(30, 27)
        Me.p1.TabIndex = 191
        '
        'chkDay1
        '
        Me.chkDay1.Checked = True
        Me.chkDay1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDay1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.chkDay1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.chkDay1.Location = New System.Drawing.Point(5, 2)
        Me.chkDay1.Name = "chkDay1"
        Me.chkDay1.Size = New System.Drawing.Size(15, 22)
        Me.chkDay1.TabIndex = 184
        Me.chkDay1.Text = " "
        Me.chkDay1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDay1.UseVisualStyleBackColor = True
        '
        'pnlDaysTitles
        '
        Me.pnlDaysTitles.Controls.Add(Me.lbl7)
        Me.pnlDaysTitles.Controls.Add(Me.lbl6)
        Me.pnlDaysTitles.Controls.Add(Me.lbl5)
        Me.pnlDaysTitles.Controls.Add(Me.lbl4)
        Me.pnlDaysTitles.Controls.Add(Me.lbl3)
        Me.pnlDaysTitles.Controls.Add(Me.lbl2)
        Me.pnlDaysTitles.Controls.Add(Me.lbl1)
        Me.pnlDaysTitles.Location = New System.Drawing.Point(3, 8)
        Me.pnlDaysTitles.Name = "pnlDaysTitles"
        Me.pnlDaysTitles.Size = New System.Drawing.Size(210, 20)
        Me.pnlDaysTitles.TabIndex = 199
        '
        'lbl7
        '
        Me.lbl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbl7.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lbl7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lbl7.Location = New System.Drawing.Point(180, 0)
        Me.lbl7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(30, 20)
        Me.lbl7.TabIndex = 192
        Me.lbl7.Text = "7"
        Me.lbl7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl6
        '
        Me.lbl6.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbl6.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lbl6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lbl6.Location = New System.Drawing.Point(150, 0)
        Me.lbl6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(30, 20)
        Me.lbl6.TabIndex = 193
        Me.lbl6.Text = "6"
        Me.lbl6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl5
        '
        Me.lbl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbl5.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lbl5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lbl5.Location = New System.Drawing.Point(120, 0)
        Me.lbl5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(30, 20)
        Me.lbl5.TabIndex = 194
        Me.lbl5.Text = "5"
        Me.lbl5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl4
        '
        Me.lbl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbl4.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lbl4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lbl4.Location = New System.Drawing.Point(90, 0)
        Me.lbl4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(30, 20)
        Me.lbl4.TabIndex = 195
        Me.lbl4.Text = "4"
        Me.lbl4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl3
        '
        Me.lbl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbl3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lbl3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lbl3.Location = New System.Drawing.Point(60, 0)
        Me.lbl3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(30, 20)
        Me.lbl3.TabIndex = 196
        Me.lbl3.Text = "3"
        Me.lbl3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl2
        '
        Me.lbl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbl2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lbl2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lbl2.Location = New System.Drawing.Point(30, 0)
        Me.lbl2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(30, 20)
        Me.lbl2.TabIndex = 197
        Me.lbl2.Text = "2"
        Me.lbl2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl1
        '
        Me.lbl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbl1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lbl1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lbl1.Location = New System.Drawing.Point(0, 0)
        Me.lbl1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(30, 20)
        Me.lbl1.TabIndex = 191
        Me.lbl1.Text = "1"
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnClear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnClear.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnClear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.btnClear.Location = New System.Drawing.Point(237, 57)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(45, 23)
        Me.btnClear.TabIndex = 200
        Me.btnClear.Text = "נקה"
        Me.btnClear.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'pnlSepVer3
        '
        Me.pnlSepVer3.BackColor = System.Drawing.Color.Transparent
        Me.pnlSepVer3.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSepVer3.Location = New System.Drawing.Point(0, 175)
        Me.pnlSepVer3.Name = "pnlSepVer3"
        Me.pnlSepVer3.Size = New System.Drawing.Size(599, 8)
        Me.pnlSepVer3.TabIndex = 217
        '
        'pnlTime
        '
        Me.pnlTime.BackColor = System.Drawing.Color.White
        Me.pnlTime.Controls.Add(Me.Panel9)
        Me.pnlTime.Controls.Add(Me.Panel8)
        Me.pnlTime.Controls.Add(Me.lblTime)
        Me.pnlTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTime.Location = New System.Drawing.Point(0, 101)
        Me.pnlTime.Name = "pnlTime"
        Me.pnlTime.Size = New System.Drawing.Size(599, 74)
        Me.pnlTime.TabIndex = 214
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.dtpEnd)
        Me.Panel9.Controls.Add(Me.lblEnd)
        Me.Panel9.Location = New System.Drawing.Point(114, 30)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(191, 42)
        Me.Panel9.TabIndex = 218
        '
        'dtpEnd
        '
        Me.dtpEnd.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.dtpEnd.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.dtpEnd.CustomFormat = "HH:mm:ss"
        Me.dtpEnd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpEnd.ImeMode = System.Windows.Forms.ImeMode.Close
        Me.dtpEnd.Location = New System.Drawing.Point(16, 8)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.ShowUpDown = True
        Me.dtpEnd.Size = New System.Drawing.Size(92, 26)
        Me.dtpEnd.TabIndex = 215
        '
        'lblEnd
        '
        Me.lblEnd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblEnd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblEnd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEnd.Location = New System.Drawing.Point(115, 4)
        Me.lblEnd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEnd.Name = "lblEnd"
        Me.lblEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEnd.Size = New System.Drawing.Size(73, 31)
        Me.lblEnd.TabIndex = 216
        Me.lblEnd.Text = "שעת הסיום"
        Me.lblEnd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.dtpStart)
        Me.Panel8.Controls.Add(Me.lblStart)
        Me.Panel8.Location = New System.Drawing.Point(396, 30)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(203, 42)
        Me.Panel8.TabIndex = 217
        '
        'dtpStart
        '
        Me.dtpStart.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.dtpStart.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.dtpStart.CustomFormat = "HH:mm:ss"
        Me.dtpStart.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpStart.ImeMode = System.Windows.Forms.ImeMode.Close
        Me.dtpStart.Location = New System.Drawing.Point(16, 8)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.ShowUpDown = True
        Me.dtpStart.Size = New System.Drawing.Size(92, 26)
        Me.dtpStart.TabIndex = 215
        '
        'lblStart
        '
        Me.lblStart.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblStart.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStart.Location = New System.Drawing.Point(115, 6)
        Me.lblStart.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStart.Size = New System.Drawing.Size(85, 31)
        Me.lblStart.TabIndex = 216
        Me.lblStart.Text = "שעת ההתחלה"
        Me.lblStart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTime
        '
        Me.lblTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTime.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblTime.Location = New System.Drawing.Point(0, 0)
        Me.lblTime.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(599, 29)
        Me.lblTime.TabIndex = 219
        Me.lblTime.Text = "זמן האירוע"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSepVer1
        '
        Me.pnlSepVer1.BackColor = System.Drawing.Color.Transparent
        Me.pnlSepVer1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSepVer1.Location = New System.Drawing.Point(0, 93)
        Me.pnlSepVer1.Name = "pnlSepVer1"
        Me.pnlSepVer1.Size = New System.Drawing.Size(599, 8)
        Me.pnlSepVer1.TabIndex = 215
        '
        'pnlName
        '
        Me.pnlName.BackColor = System.Drawing.Color.White
        Me.pnlName.Controls.Add(Me.chkAdvance)
        Me.pnlName.Controls.Add(Me.btnSelectIcon)
        Me.pnlName.Controls.Add(Me.lblIconFilename)
        Me.pnlName.Controls.Add(Me.lblEventName)
        Me.pnlName.Controls.Add(Me.pctIcon)
        Me.pnlName.Controls.Add(Me.txtEventText)
        Me.pnlName.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlName.Location = New System.Drawing.Point(0, 0)
        Me.pnlName.Name = "pnlName"
        Me.pnlName.Size = New System.Drawing.Size(599, 93)
        Me.pnlName.TabIndex = 183
        '
        'btnSelectIcon
        '
        Me.btnSelectIcon.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnSelectIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSelectIcon.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.btnSelectIcon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.btnSelectIcon.Location = New System.Drawing.Point(18, 40)
        Me.btnSelectIcon.Name = "btnSelectIcon"
        Me.btnSelectIcon.Size = New System.Drawing.Size(87, 23)
        Me.btnSelectIcon.TabIndex = 201
        Me.btnSelectIcon.Text = "בחר אייקון"
        Me.btnSelectIcon.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.btnSelectIcon.UseVisualStyleBackColor = False
        '
        'lblIconFilename
        '
        Me.lblIconFilename.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIconFilename.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblIconFilename.Location = New System.Drawing.Point(4, 64)
        Me.lblIconFilename.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblIconFilename.Name = "lblIconFilename"
        Me.lblIconFilename.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIconFilename.Size = New System.Drawing.Size(101, 20)
        Me.lblIconFilename.TabIndex = 193
        Me.lblIconFilename.Text = "Icon Filename"
        Me.lblIconFilename.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEventName
        '
        Me.lblEventName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEventName.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblEventName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblEventName.Location = New System.Drawing.Point(0, 0)
        Me.lblEventName.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.lblEventName.Name = "lblEventName"
        Me.lblEventName.Size = New System.Drawing.Size(599, 29)
        Me.lblEventName.TabIndex = 182
        Me.lblEventName.Text = "שם האירוע"
        Me.lblEventName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pctIcon
        '
        Me.pctIcon.Image = My.Resources.Resources.לוגו_מסך_אודות
        Me.pctIcon.Location = New System.Drawing.Point(108, 37)
        Me.pctIcon.Name = "pctIcon"
        Me.pctIcon.Size = New System.Drawing.Size(67, 50)
        Me.pctIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pctIcon.TabIndex = 187
        Me.pctIcon.TabStop = False
        '
        'txtEventText
        '
        Me.txtEventText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEventText.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.txtEventText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.txtEventText.Location = New System.Drawing.Point(307, 32)
        Me.txtEventText.MaxLength = 100
        Me.txtEventText.Name = "txtEventText"
        Me.txtEventText.Size = New System.Drawing.Size(283, 26)
        Me.txtEventText.TabIndex = 183
        Me.txtEventText.Text = "BLA"
        '
        'chkAdvance
        '
        Me.chkAdvance.Checked = True
        Me.chkAdvance.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAdvance.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.chkAdvance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.chkAdvance.Location = New System.Drawing.Point(307, 62)
        Me.chkAdvance.Name = "chkAdvance"
        Me.chkAdvance.Size = New System.Drawing.Size(283, 22)
        Me.chkAdvance.TabIndex = 202
        Me.chkAdvance.Text = "Advance"
        Me.chkAdvance.UseVisualStyleBackColor = True
        '
        'frmEditEvent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(615, 542)
        Me.Controls.Add(Me.pnlAll)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmEditEvent"
        Me.Padding = New System.Windows.Forms.Padding(8)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "  הוסף אירוע "
        Me.pnlAll.ResumeLayout(False)
        Me.pnlOK.ResumeLayout(False)
        Me.pnlContent.ResumeLayout(False)
        Me.pnlSubEvevts.ResumeLayout(False)
        Me.pnlDayOfWeek.ResumeLayout(False)
        Me.pnl_1_7.ResumeLayout(False)
        Me.pnlDays.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.p4.ResumeLayout(False)
        Me.p3.ResumeLayout(False)
        Me.p2.ResumeLayout(False)
        Me.p1.ResumeLayout(False)
        Me.pnlDaysTitles.ResumeLayout(False)
        Me.pnlTime.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.pnlName.ResumeLayout(False)
        Me.pnlName.PerformLayout()
        CType(Me.pctIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As Button
    Friend WithEvents pnlAll As Panel
    Friend WithEvents pnlDayOfWeek As Panel
    Friend WithEvents pnl_1_7 As Panel
    Friend WithEvents btnAllDays As Button
    Friend WithEvents btnClear As Button
    Friend WithEvents pnlDays As Panel
    Friend WithEvents chkDay7 As CheckBox
    Friend WithEvents chkDay6 As CheckBox
    Friend WithEvents chkDay5 As CheckBox
    Friend WithEvents chkDay4 As CheckBox
    Friend WithEvents chkDay3 As CheckBox
    Friend WithEvents chkDay2 As CheckBox
    Friend WithEvents pnlDaysTitles As Panel
    Friend WithEvents lbl7 As Label
    Friend WithEvents lbl6 As Label
    Friend WithEvents lbl5 As Label
    Friend WithEvents lbl4 As Label
    Friend WithEvents lbl3 As Label
    Friend WithEvents lbl2 As Label
    Friend WithEvents lbl1 As Label
    Friend WithEvents lblDayOfWeekTitle As Label
    Friend WithEvents pnlName As Panel
    Friend WithEvents txtEventText As TextBox
    Friend WithEvents lblEventName As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents p4 As Panel
    Friend WithEvents p3 As Panel
    Friend WithEvents p2 As Panel
    Friend WithEvents p1 As Panel
    Friend WithEvents pnlOK As Panel
    Friend WithEvents lblIconFilename As Label
    Friend WithEvents pctIcon As PictureBox
    Friend WithEvents chkDay1 As CheckBox
    Friend WithEvents pnlSubEvevts As Panel
    Friend WithEvents pnlIntermediate As Panel
    Friend WithEvents pnlEnd As Panel
    Friend WithEvents pnlStart As Panel
    Friend WithEvents pnlTime As Panel
    Friend WithEvents lblContent As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents dtpEnd As DateTimePicker
    Friend WithEvents lblEnd As Label
    Friend WithEvents Panel8 As Panel
    Friend WithEvents dtpStart As DateTimePicker
    Friend WithEvents lblStart As Label
    Friend WithEvents lblTime As Label
    Friend WithEvents btnSelectIcon As Button
    Friend WithEvents pnlSepVer1 As Panel
    Friend WithEvents pnlsep3 As Panel
    Friend WithEvents pnlSep1 As Panel
    Friend WithEvents pnlContent As Panel
    Friend WithEvents pnlSepVer4 As Panel
    Friend WithEvents pnlSepVer3 As Panel
    Friend WithEvents chkAdvance As CheckBox
End Class
