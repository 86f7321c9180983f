<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucEvents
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tsEvents = New System.Windows.Forms.ToolStrip()
        Me.tsbEditEvent = New System.Windows.Forms.ToolStripButton()
        Me.tsbAddEvent = New System.Windows.Forms.ToolStripButton()
        Me.tsbDeleteEvent = New System.Windows.Forms.ToolStripButton()
        Me.tsbMusicEQ = New System.Windows.Forms.ToolStripButton()
        Me.tsbPaste = New System.Windows.Forms.ToolStripButton()
        Me.tsbCopy = New System.Windows.Forms.ToolStripButton()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.tsbSaveAs = New System.Windows.Forms.ToolStripButton()
        Me.tsbImport = New System.Windows.Forms.ToolStripButton()
        Me.tsbExport = New System.Windows.Forms.ToolStripButton()
        Me.dgEvents = New System.Windows.Forms.DataGridView()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.lblRight = New System.Windows.Forms.Label()
        Me.lblLeft = New System.Windows.Forms.Label()
        Me.tsEvents.SuspendLayout()
        CType(Me.dgEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsEvents
        '
        Me.tsEvents.AutoSize = False
        Me.tsEvents.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tsEvents.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tsEvents.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tsEvents.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.tsEvents.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsEvents.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbEditEvent, Me.tsbAddEvent, Me.tsbDeleteEvent, Me.tsbMusicEQ, Me.tsbPaste, Me.tsbCopy, Me.tsbSave, Me.tsbSaveAs, Me.tsbImport, Me.tsbExport})
        Me.tsEvents.Location = New System.Drawing.Point(12, 534)
        Me.tsEvents.Name = "tsEvents"
        Me.tsEvents.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tsEvents.Size = New System.Drawing.Size(890, 50)
        Me.tsEvents.TabIndex = 73
        Me.tsEvents.Text = "ToolStrip1"
        '
        'tsbEditEvent
        '
        Me.tsbEditEvent.AutoSize = False
        Me.tsbEditEvent.BackColor = System.Drawing.Color.Yellow
        Me.tsbEditEvent.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsbEditEvent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbEditEvent.Image = My.Resources.Resources.g_edit_active
        Me.tsbEditEvent.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbEditEvent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEditEvent.Name = "tsbEditEvent"
        Me.tsbEditEvent.Size = New System.Drawing.Size(60, 50)
        Me.tsbEditEvent.Text = "ערוך אירוע"
        Me.tsbEditEvent.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbEditEvent.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbAddEvent
        '
        Me.tsbAddEvent.AutoSize = False
        Me.tsbAddEvent.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsbAddEvent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbAddEvent.Image = My.Resources.Resources.g_add_active
        Me.tsbAddEvent.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbAddEvent.Name = "tsbAddEvent"
        Me.tsbAddEvent.RightToLeftAutoMirrorImage = True
        Me.tsbAddEvent.Size = New System.Drawing.Size(60, 50)
        Me.tsbAddEvent.Text = "הוסף אירוע"
        Me.tsbAddEvent.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbAddEvent.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbAddEvent.ToolTipText = "Delete Event"
        '
        'tsbDeleteEvent
        '
        Me.tsbDeleteEvent.AutoSize = False
        Me.tsbDeleteEvent.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsbDeleteEvent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbDeleteEvent.Image = My.Resources.Resources.g_delete_active
        Me.tsbDeleteEvent.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDeleteEvent.Name = "tsbDeleteEvent"
        Me.tsbDeleteEvent.RightToLeftAutoMirrorImage = True
        Me.tsbDeleteEvent.Size = New System.Drawing.Size(60, 50)
        Me.tsbDeleteEvent.Text = "מחק אירוע"
        Me.tsbDeleteEvent.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbDeleteEvent.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbDeleteEvent.ToolTipText = "Delete Event"
        '
        'tsbMusicEQ
        '
        Me.tsbMusicEQ.AutoSize = False
        Me.tsbMusicEQ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsbMusicEQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbMusicEQ.Image = My.Resources.Resources.g_edit_selected_active
        Me.tsbMusicEQ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbMusicEQ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMusicEQ.Name = "tsbMusicEQ"
        Me.tsbMusicEQ.Size = New System.Drawing.Size(60, 50)
        Me.tsbMusicEQ.Text = "השווה"
        Me.tsbMusicEQ.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbMusicEQ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbPaste
        '
        Me.tsbPaste.AutoSize = False
        Me.tsbPaste.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsbPaste.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbPaste.Image = My.Resources.Resources.g_paste_active
        Me.tsbPaste.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPaste.Name = "tsbPaste"
        Me.tsbPaste.Size = New System.Drawing.Size(60, 50)
        Me.tsbPaste.Text = "הדבק"
        Me.tsbPaste.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbPaste.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbCopy
        '
        Me.tsbCopy.AutoSize = False
        Me.tsbCopy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsbCopy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbCopy.Image = My.Resources.Resources.g_copy_active
        Me.tsbCopy.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCopy.Name = "tsbCopy"
        Me.tsbCopy.Size = New System.Drawing.Size(60, 50)
        Me.tsbCopy.Text = "העתק"
        Me.tsbCopy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbCopy.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbSave
        '
        Me.tsbSave.AutoSize = False
        Me.tsbSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsbSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbSave.Image = My.Resources.Resources.g_save_active
        Me.tsbSave.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(60, 50)
        Me.tsbSave.Text = "שמור"
        Me.tsbSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbSaveAs
        '
        Me.tsbSaveAs.AutoSize = False
        Me.tsbSaveAs.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsbSaveAs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbSaveAs.Image = My.Resources.Resources.g_save_as_active
        Me.tsbSaveAs.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSaveAs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSaveAs.Name = "tsbSaveAs"
        Me.tsbSaveAs.Size = New System.Drawing.Size(60, 50)
        Me.tsbSaveAs.Text = "שמור בשם"
        Me.tsbSaveAs.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbSaveAs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbImport
        '
        Me.tsbImport.AutoSize = False
        Me.tsbImport.Enabled = False
        Me.tsbImport.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsbImport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbImport.Image = My.Resources.Resources.g_import2_active
        Me.tsbImport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImport.Name = "tsbImport"
        Me.tsbImport.Size = New System.Drawing.Size(60, 50)
        Me.tsbImport.Text = "ייבא"
        Me.tsbImport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbImport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbImport.ToolTipText = "קבל מערכת שעות מלוח המחשב"
        '
        'tsbExport
        '
        Me.tsbExport.AutoSize = False
        Me.tsbExport.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsbExport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbExport.Image = My.Resources.Resources.g_export_active
        Me.tsbExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExport.Name = "tsbExport"
        Me.tsbExport.Size = New System.Drawing.Size(60, 50)
        Me.tsbExport.Text = "ייצא"
        Me.tsbExport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbExport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbExport.ToolTipText = "העתק מערכת שעות ללוח המחשב"
        '
        'dgEvents
        '
        Me.dgEvents.AllowUserToAddRows = False
        Me.dgEvents.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.dgEvents.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgEvents.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgEvents.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgEvents.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dgEvents.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        DataGridViewCellStyle5.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgEvents.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgEvents.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 11.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        DataGridViewCellStyle6.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgEvents.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEvents.Location = New System.Drawing.Point(12, 34)
        Me.dgEvents.MultiSelect = False
        Me.dgEvents.Name = "dgEvents"
        Me.dgEvents.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgEvents.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgEvents.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.dgEvents.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgEvents.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgEvents.Size = New System.Drawing.Size(890, 500)
        Me.dgEvents.TabIndex = 108
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblTitle.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTitle.Location = New System.Drawing.Point(12, 0)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTitle.Size = New System.Drawing.Size(890, 34)
        Me.lblTitle.TabIndex = 23
        Me.lblTitle.Text = "חודש כסליו"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'lblRight
        '
        Me.lblRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lblRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRight.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblRight.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblRight.Location = New System.Drawing.Point(902, 0)
        Me.lblRight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRight.Name = "lblRight"
        Me.lblRight.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblRight.Size = New System.Drawing.Size(12, 584)
        Me.lblRight.TabIndex = 110
        Me.lblRight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLeft
        '
        Me.lblLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lblLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblLeft.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblLeft.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblLeft.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblLeft.Location = New System.Drawing.Point(0, 0)
        Me.lblLeft.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLeft.Name = "lblLeft"
        Me.lblLeft.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblLeft.Size = New System.Drawing.Size(12, 584)
        Me.lblLeft.TabIndex = 111
        Me.lblLeft.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucEvents
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Controls.Add(Me.dgEvents)
        Me.Controls.Add(Me.tsEvents)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblRight)
        Me.Controls.Add(Me.lblLeft)
        Me.Name = "ucEvents"
        Me.Size = New System.Drawing.Size(914, 584)
        Me.tsEvents.ResumeLayout(False)
        Me.tsEvents.PerformLayout()
        CType(Me.dgEvents, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tsEvents As ToolStrip
    Friend WithEvents tsbDeleteEvent As ToolStripButton
    Friend WithEvents lblTitle As Label
    Friend WithEvents tsbEditEvent As ToolStripButton
    Friend WithEvents dgEvents As DataGridView
    Friend WithEvents tsbSave As ToolStripButton
    Friend WithEvents tsbSaveAs As ToolStripButton
    Friend WithEvents tsbCopy As ToolStripButton
    Friend WithEvents tsbPaste As ToolStripButton
    Friend WithEvents tsbAddEvent As ToolStripButton
    Friend WithEvents tsbMusicEQ As ToolStripButton
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents lblRight As Label
    Friend WithEvents lblLeft As Label
    Friend WithEvents tsbImport As ToolStripButton
    Friend WithEvents tsbExport As ToolStripButton
End Class
