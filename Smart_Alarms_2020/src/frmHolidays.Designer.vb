<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmHolidays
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHolidays))
        Me.dg1 = New System.Windows.Forms.DataGridView()
        Me.ts1 = New System.Windows.Forms.ToolStrip()
        Me.tsbEdit = New System.Windows.Forms.ToolStripButton()
        Me.tsbAdd = New System.Windows.Forms.ToolStripButton()
        Me.tsbDelete = New System.Windows.Forms.ToolStripButton()
        Me.tsbDeleteAll = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.tsbSaveAs = New System.Windows.Forms.ToolStripButton()
        Me.tsbImports = New System.Windows.Forms.ToolStripButton()
        Me.tsbNewFile = New System.Windows.Forms.ToolStripButton()
        Me.tsbDeleteFile = New System.Windows.Forms.ToolStripButton()
        Me.mc1 = New System.Windows.Forms.MonthCalendar()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnToday = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.lblUpdatedAt = New System.Windows.Forms.Label()
        Me.btnDownloadUpdateHolidays = New System.Windows.Forms.Button()
        Me.lblStateLine = New System.Windows.Forms.Label()
        Me.pnl1 = New System.Windows.Forms.Panel()
        Me.txtUpdatedAt = New System.Windows.Forms.TextBox()
        Me.lblCurrent = New System.Windows.Forms.Label()
        Me.chkAdvance = New System.Windows.Forms.CheckBox()
        Me.cmbTables = New System.Windows.Forms.ComboBox()
        Me.lblSelect = New System.Windows.Forms.Label()
        Me.pnlLeft = New System.Windows.Forms.Panel()
        Me.lblMessage = New System.Windows.Forms.Label()
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ts1.SuspendLayout()
        Me.pnl1.SuspendLayout()
        Me.pnlLeft.SuspendLayout()
        Me.SuspendLayout()
        '
        'dg1
        '
        Me.dg1.AllowUserToAddRows = False
        Me.dg1.AllowUserToDeleteRows = False
        Me.dg1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dg1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dg1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dg1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg1.Location = New System.Drawing.Point(0, 98)
        Me.dg1.MultiSelect = False
        Me.dg1.Name = "dg1"
        Me.dg1.ReadOnly = True
        Me.dg1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg1.Size = New System.Drawing.Size(527, 478)
        Me.dg1.TabIndex = 77
        '
        'ts1
        '
        Me.ts1.AutoSize = False
        Me.ts1.BackColor = System.Drawing.SystemColors.Control
        Me.ts1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ts1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ts1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ts1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbEdit, Me.tsbAdd, Me.tsbDelete, Me.tsbDeleteAll, Me.ToolStripSeparator1, Me.tsbSave, Me.tsbSaveAs, Me.tsbImports, Me.tsbNewFile, Me.tsbDeleteFile})
        Me.ts1.Location = New System.Drawing.Point(0, 55)
        Me.ts1.Name = "ts1"
        Me.ts1.Size = New System.Drawing.Size(527, 43)
        Me.ts1.TabIndex = 78
        Me.ts1.Text = "ToolStrip1"
        '
        'tsbEdit
        '
        Me.tsbEdit.AutoSize = False
        Me.tsbEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbEdit.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbEdit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbEdit.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_edit_active
        Me.tsbEdit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEdit.Name = "tsbEdit"
        Me.tsbEdit.Size = New System.Drawing.Size(50, 43)
        Me.tsbEdit.Text = "ערוך"
        Me.tsbEdit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbEdit.ToolTipText = "ערוך נתוני חופשה"
        '
        'tsbAdd
        '
        Me.tsbAdd.AutoSize = False
        Me.tsbAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAdd.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbAdd.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_add_active
        Me.tsbAdd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbAdd.ImageTransparentColor = System.Drawing.Color.White
        Me.tsbAdd.Name = "tsbAdd"
        Me.tsbAdd.Size = New System.Drawing.Size(50, 43)
        Me.tsbAdd.Text = "הוסף"
        Me.tsbAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbAdd.ToolTipText = "Add New Holiday"
        '
        'tsbDelete
        '
        Me.tsbDelete.AutoSize = False
        Me.tsbDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDelete.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbDelete.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_delete_active
        Me.tsbDelete.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDelete.Name = "tsbDelete"
        Me.tsbDelete.RightToLeftAutoMirrorImage = True
        Me.tsbDelete.Size = New System.Drawing.Size(50, 43)
        Me.tsbDelete.Text = "מחק"
        Me.tsbDelete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbDelete.ToolTipText = "Delete"
        '
        'tsbDeleteAll
        '
        Me.tsbDeleteAll.AutoSize = False
        Me.tsbDeleteAll.BackColor = System.Drawing.Color.Transparent
        Me.tsbDeleteAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDeleteAll.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbDeleteAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbDeleteAll.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_delete_all_active
        Me.tsbDeleteAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDeleteAll.Name = "tsbDeleteAll"
        Me.tsbDeleteAll.Size = New System.Drawing.Size(50, 43)
        Me.tsbDeleteAll.Text = "מחק הכל"
        Me.tsbDeleteAll.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbDeleteAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbDeleteAll.ToolTipText = "Delete All"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 43)
        '
        'tsbSave
        '
        Me.tsbSave.AutoSize = False
        Me.tsbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSave.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbSave.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_save_active
        Me.tsbSave.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(50, 43)
        Me.tsbSave.Text = "שמור"
        Me.tsbSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbSaveAs
        '
        Me.tsbSaveAs.AutoSize = False
        Me.tsbSaveAs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSaveAs.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbSaveAs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbSaveAs.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_save_as_active
        Me.tsbSaveAs.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSaveAs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSaveAs.Name = "tsbSaveAs"
        Me.tsbSaveAs.Size = New System.Drawing.Size(50, 43)
        Me.tsbSaveAs.Text = "שמור כ"
        Me.tsbSaveAs.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbSaveAs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbImports
        '
        Me.tsbImports.AutoSize = False
        Me.tsbImports.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbImports.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbImports.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbImports.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_import_active
        Me.tsbImports.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbImports.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImports.Name = "tsbImports"
        Me.tsbImports.Size = New System.Drawing.Size(50, 43)
        Me.tsbImports.Text = "ייבא"
        Me.tsbImports.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbImports.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbNewFile
        '
        Me.tsbNewFile.AutoSize = False
        Me.tsbNewFile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tsbNewFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbNewFile.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbNewFile.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_add_group_active
        Me.tsbNewFile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbNewFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNewFile.Name = "tsbNewFile"
        Me.tsbNewFile.Size = New System.Drawing.Size(50, 43)
        Me.tsbNewFile.Text = "חדש"
        Me.tsbNewFile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbNewFile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbDeleteFile
        '
        Me.tsbDeleteFile.AutoSize = False
        Me.tsbDeleteFile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tsbDeleteFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDeleteFile.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbDeleteFile.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_delete_group_active
        Me.tsbDeleteFile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDeleteFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDeleteFile.Name = "tsbDeleteFile"
        Me.tsbDeleteFile.Size = New System.Drawing.Size(50, 43)
        Me.tsbDeleteFile.Text = "מחק קובץ"
        Me.tsbDeleteFile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbDeleteFile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'mc1
        '
        Me.mc1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mc1.CalendarDimensions = New System.Drawing.Size(1, 2)
        Me.mc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mc1.Enabled = False
        Me.mc1.FirstDayOfWeek = System.Windows.Forms.Day.Sunday
        Me.mc1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.mc1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.mc1.Location = New System.Drawing.Point(0, 0)
        Me.mc1.Margin = New System.Windows.Forms.Padding(0)
        Me.mc1.MaxSelectionCount = 90
        Me.mc1.MinDate = New Date(1756, 3, 25, 0, 0, 0, 0)
        Me.mc1.Name = "mc1"
        Me.mc1.RightToLeftLayout = True
        Me.mc1.SelectionRange = New System.Windows.Forms.SelectionRange(New Date(2012, 10, 2, 0, 0, 0, 0), New Date(2012, 10, 12, 0, 0, 0, 0))
        Me.mc1.ShowToday = False
        Me.mc1.ShowTodayCircle = False
        Me.mc1.TabIndex = 80
        Me.mc1.TodayDate = New Date(2012, 10, 10, 0, 0, 0, 0)
        '
        'btnToday
        '
        Me.btnToday.FlatAppearance.BorderSize = 0
        Me.btnToday.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnToday.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnToday.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_corrent_black1
        Me.btnToday.Location = New System.Drawing.Point(722, 22)
        Me.btnToday.Margin = New System.Windows.Forms.Padding(0)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.Size = New System.Drawing.Size(28, 26)
        Me.btnToday.TabIndex = 4
        Me.btnToday.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnToday.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btnToday, "הצג תאריך נוכחי")
        Me.btnToday.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.FlatAppearance.BorderSize = 0
        Me.btnOK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.Location = New System.Drawing.Point(11, 22)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(46, 26)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "אשר"
        Me.btnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btnOK, "הצג תאריך נוכחי")
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.FlatAppearance.BorderSize = 0
        Me.btnDel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDel.Location = New System.Drawing.Point(40, 3)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(46, 25)
        Me.btnDel.TabIndex = 10
        Me.btnDel.Text = "DEL"
        Me.btnDel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btnDel, "הצג תאריך נוכחי")
        Me.btnDel.UseVisualStyleBackColor = True
        Me.btnDel.Visible = False
        '
        'lblUpdatedAt
        '
        Me.lblUpdatedAt.Location = New System.Drawing.Point(171, 0)
        Me.lblUpdatedAt.Name = "lblUpdatedAt"
        Me.lblUpdatedAt.Size = New System.Drawing.Size(112, 22)
        Me.lblUpdatedAt.TabIndex = 8
        Me.lblUpdatedAt.Text = "Updated at"
        Me.lblUpdatedAt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblUpdatedAt, "S.W.H.F.")
        '
        'btnDownloadUpdateHolidays
        '
        Me.btnDownloadUpdateHolidays.FlatAppearance.BorderSize = 0
        Me.btnDownloadUpdateHolidays.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnDownloadUpdateHolidays.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDownloadUpdateHolidays.Location = New System.Drawing.Point(550, 22)
        Me.btnDownloadUpdateHolidays.Name = "btnDownloadUpdateHolidays"
        Me.btnDownloadUpdateHolidays.Size = New System.Drawing.Size(164, 26)
        Me.btnDownloadUpdateHolidays.TabIndex = 7
        Me.btnDownloadUpdateHolidays.Text = "הורד עדכוני חופשות"
        Me.btnDownloadUpdateHolidays.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnDownloadUpdateHolidays.UseVisualStyleBackColor = True
        '
        'lblStateLine
        '
        Me.lblStateLine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStateLine.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStateLine.Location = New System.Drawing.Point(0, 493)
        Me.lblStateLine.Name = "lblStateLine"
        Me.lblStateLine.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStateLine.Size = New System.Drawing.Size(267, 28)
        Me.lblStateLine.TabIndex = 82
        Me.lblStateLine.Text = "Label1"
        '
        'pnl1
        '
        Me.pnl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl1.Controls.Add(Me.btnDel)
        Me.pnl1.Controls.Add(Me.txtUpdatedAt)
        Me.pnl1.Controls.Add(Me.lblUpdatedAt)
        Me.pnl1.Controls.Add(Me.btnDownloadUpdateHolidays)
        Me.pnl1.Controls.Add(Me.lblCurrent)
        Me.pnl1.Controls.Add(Me.btnToday)
        Me.pnl1.Controls.Add(Me.chkAdvance)
        Me.pnl1.Controls.Add(Me.cmbTables)
        Me.pnl1.Controls.Add(Me.btnOK)
        Me.pnl1.Controls.Add(Me.lblSelect)
        Me.pnl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl1.Location = New System.Drawing.Point(0, 0)
        Me.pnl1.Name = "pnl1"
        Me.pnl1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.pnl1.Size = New System.Drawing.Size(794, 55)
        Me.pnl1.TabIndex = 83
        '
        'txtUpdatedAt
        '
        Me.txtUpdatedAt.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.txtUpdatedAt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.txtUpdatedAt.Location = New System.Drawing.Point(155, 22)
        Me.txtUpdatedAt.Name = "txtUpdatedAt"
        Me.txtUpdatedAt.Size = New System.Drawing.Size(142, 26)
        Me.txtUpdatedAt.TabIndex = 9
        Me.txtUpdatedAt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCurrent
        '
        Me.lblCurrent.Location = New System.Drawing.Point(686, -1)
        Me.lblCurrent.Name = "lblCurrent"
        Me.lblCurrent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCurrent.Size = New System.Drawing.Size(105, 19)
        Me.lblCurrent.TabIndex = 6
        Me.lblCurrent.Text = "תאריך נוכחי"
        Me.lblCurrent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkAdvance
        '
        Me.chkAdvance.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkAdvance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.chkAdvance.Location = New System.Drawing.Point(70, 22)
        Me.chkAdvance.Name = "chkAdvance"
        Me.chkAdvance.Size = New System.Drawing.Size(79, 26)
        Me.chkAdvance.TabIndex = 3
        Me.chkAdvance.Text = "מתקדם"
        Me.chkAdvance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkAdvance.UseVisualStyleBackColor = True
        '
        'cmbTables
        '
        Me.cmbTables.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmbTables.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.cmbTables.FormattingEnabled = True
        Me.cmbTables.Location = New System.Drawing.Point(303, 22)
        Me.cmbTables.Name = "cmbTables"
        Me.cmbTables.Size = New System.Drawing.Size(239, 26)
        Me.cmbTables.TabIndex = 1
        '
        'lblSelect
        '
        Me.lblSelect.Location = New System.Drawing.Point(303, 0)
        Me.lblSelect.Name = "lblSelect"
        Me.lblSelect.Size = New System.Drawing.Size(239, 22)
        Me.lblSelect.TabIndex = 0
        Me.lblSelect.Text = "Select"
        Me.lblSelect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlLeft
        '
        Me.pnlLeft.Controls.Add(Me.mc1)
        Me.pnlLeft.Controls.Add(Me.lblMessage)
        Me.pnlLeft.Controls.Add(Me.lblStateLine)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlLeft.Location = New System.Drawing.Point(527, 55)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(267, 521)
        Me.pnlLeft.TabIndex = 84
        '
        'lblMessage
        '
        Me.lblMessage.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblMessage.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblMessage.Location = New System.Drawing.Point(0, 428)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblMessage.Size = New System.Drawing.Size(267, 65)
        Me.lblMessage.TabIndex = 83
        Me.lblMessage.Text = "כדי לשנות את ימי החופשות לחץ על כפתור ""מתקדם"" ואח""כ על כפתור  ""ערוך"""
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmHolidays
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 576)
        Me.Controls.Add(Me.dg1)
        Me.Controls.Add(Me.ts1)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.pnl1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmHolidays"
        Me.Text = "frmHolidaysNew"
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ts1.ResumeLayout(False)
        Me.ts1.PerformLayout()
        Me.pnl1.ResumeLayout(False)
        Me.pnl1.PerformLayout()
        Me.pnlLeft.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dg1 As System.Windows.Forms.DataGridView
    Friend WithEvents ts1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents mc1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents tsbImports As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDeleteAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSaveAs As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblStateLine As System.Windows.Forms.Label
    Friend WithEvents pnl1 As System.Windows.Forms.Panel
    Friend WithEvents chkAdvance As System.Windows.Forms.CheckBox
    Friend WithEvents cmbTables As System.Windows.Forms.ComboBox
    Friend WithEvents lblSelect As System.Windows.Forms.Label
    Friend WithEvents btnToday As System.Windows.Forms.Button
    Friend WithEvents pnlLeft As System.Windows.Forms.Panel
    Friend WithEvents tsbNewFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblCurrent As System.Windows.Forms.Label
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents tsbDeleteFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDownloadUpdateHolidays As System.Windows.Forms.Button
    Friend WithEvents txtUpdatedAt As System.Windows.Forms.TextBox
    Friend WithEvents lblUpdatedAt As System.Windows.Forms.Label
    Friend WithEvents btnDel As System.Windows.Forms.Button
End Class
