<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucTables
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tsTables = New System.Windows.Forms.ToolStrip()
        Me.tsbEdit = New System.Windows.Forms.ToolStripButton()
        Me.tsbAddTable = New System.Windows.Forms.ToolStripButton()
        Me.tsbDelete = New System.Windows.Forms.ToolStripButton()
        Me.tsbFindTable = New System.Windows.Forms.ToolStripButton()
        Me.tsbImport = New System.Windows.Forms.ToolStripButton()
        Me.tsbRefresh = New System.Windows.Forms.ToolStripButton()
        Me.dgTables = New System.Windows.Forms.DataGridView()
        Me.lblRight = New System.Windows.Forms.Label()
        Me.lblLeft = New System.Windows.Forms.Label()
        Me.tsTables.SuspendLayout()
        CType(Me.dgTables, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsTables
        '
        Me.tsTables.AutoSize = False
        Me.tsTables.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tsTables.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tsTables.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tsTables.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.tsTables.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsTables.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbEdit, Me.tsbAddTable, Me.tsbDelete, Me.tsbFindTable, Me.tsbImport, Me.tsbRefresh})
        Me.tsTables.Location = New System.Drawing.Point(12, 243)
        Me.tsTables.Name = "tsTables"
        Me.tsTables.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tsTables.Size = New System.Drawing.Size(450, 50)
        Me.tsTables.TabIndex = 73
        Me.tsTables.Text = "ToolStrip1"
        '
        'tsbEdit
        '
        Me.tsbEdit.AutoSize = False
        Me.tsbEdit.BackColor = System.Drawing.Color.Yellow
        Me.tsbEdit.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.tsbEdit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbEdit.Image = My.Resources.Resources.g_edit_active_s
        Me.tsbEdit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEdit.Name = "tsbEdit"
        Me.tsbEdit.Size = New System.Drawing.Size(60, 50)
        Me.tsbEdit.Text = "ערוך"
        Me.tsbEdit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbAddTable
        '
        Me.tsbAddTable.AutoSize = False
        Me.tsbAddTable.BackColor = System.Drawing.Color.GreenYellow
        Me.tsbAddTable.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.tsbAddTable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbAddTable.Image = My.Resources.Resources.g_add_active_s
        Me.tsbAddTable.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbAddTable.ImageTransparentColor = System.Drawing.Color.White
        Me.tsbAddTable.Name = "tsbAddTable"
        Me.tsbAddTable.Size = New System.Drawing.Size(60, 50)
        Me.tsbAddTable.Text = "הוסף"
        Me.tsbAddTable.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbAddTable.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbAddTable.ToolTipText = "הוסף טבלת אירועים לרשימה"
        '
        'tsbDelete
        '
        Me.tsbDelete.AutoSize = False
        Me.tsbDelete.BackColor = System.Drawing.Color.Aquamarine
        Me.tsbDelete.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.tsbDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbDelete.Image = My.Resources.Resources.g_delete_active_s
        Me.tsbDelete.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDelete.Name = "tsbDelete"
        Me.tsbDelete.RightToLeftAutoMirrorImage = True
        Me.tsbDelete.Size = New System.Drawing.Size(60, 50)
        Me.tsbDelete.Text = "מחק"
        Me.tsbDelete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbDelete.ToolTipText = "מחק טבלת אירועים מהרשימה"
        '
        'tsbFindTable
        '
        Me.tsbFindTable.AutoSize = False
        Me.tsbFindTable.BackColor = System.Drawing.Color.Beige
        Me.tsbFindTable.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.tsbFindTable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbFindTable.Image = My.Resources.Resources.g_search_active_s
        Me.tsbFindTable.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbFindTable.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFindTable.Name = "tsbFindTable"
        Me.tsbFindTable.Size = New System.Drawing.Size(60, 50)
        Me.tsbFindTable.Text = "מצא"
        Me.tsbFindTable.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbFindTable.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbFindTable.ToolTipText = "מצא את הטבלה המתאימה לתאריך נוכחי"
        '
        'tsbImport
        '
        Me.tsbImport.AutoSize = False
        Me.tsbImport.BackColor = System.Drawing.Color.Coral
        Me.tsbImport.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.tsbImport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbImport.Image = My.Resources.Resources.g_import_active_s
        Me.tsbImport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbImport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImport.Name = "tsbImport"
        Me.tsbImport.Size = New System.Drawing.Size(60, 50)
        Me.tsbImport.Text = "ייבא"
        Me.tsbImport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbImport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbImport.ToolTipText = "ייבא קובץ אירועים מספריה אחרת"
        '
        'tsbRefresh
        '
        Me.tsbRefresh.AutoSize = False
        Me.tsbRefresh.BackColor = System.Drawing.Color.Gold
        Me.tsbRefresh.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.tsbRefresh.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbRefresh.Image = My.Resources.Resources.Z_Refresh
        Me.tsbRefresh.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefresh.Name = "tsbRefresh"
        Me.tsbRefresh.Size = New System.Drawing.Size(60, 50)
        Me.tsbRefresh.Text = "Refresh"
        Me.tsbRefresh.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbRefresh.Visible = False
        '
        'dgTables
        '
        Me.dgTables.AllowUserToAddRows = False
        Me.dgTables.AllowUserToDeleteRows = False
        Me.dgTables.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgTables.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dgTables.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTables.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgTables.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTables.GridColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dgTables.Location = New System.Drawing.Point(12, 0)
        Me.dgTables.Name = "dgTables"
        Me.dgTables.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTables.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.InfoText
        Me.dgTables.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgTables.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgTables.Size = New System.Drawing.Size(450, 243)
        Me.dgTables.TabIndex = 193
        '
        'lblRight
        '
        Me.lblRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lblRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRight.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblRight.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblRight.Location = New System.Drawing.Point(462, 0)
        Me.lblRight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRight.Name = "lblRight"
        Me.lblRight.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblRight.Size = New System.Drawing.Size(12, 293)
        Me.lblRight.TabIndex = 194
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
        Me.lblLeft.Size = New System.Drawing.Size(12, 293)
        Me.lblLeft.TabIndex = 195
        Me.lblLeft.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucTables
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.dgTables)
        Me.Controls.Add(Me.tsTables)
        Me.Controls.Add(Me.lblRight)
        Me.Controls.Add(Me.lblLeft)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "ucTables"
        Me.Size = New System.Drawing.Size(474, 293)
        Me.tsTables.ResumeLayout(False)
        Me.tsTables.PerformLayout()
        CType(Me.dgTables, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tsTables As ToolStrip
    Friend WithEvents tsbFindTable As ToolStripButton
    Friend WithEvents tsbAddTable As ToolStripButton
    Friend WithEvents tsbDelete As ToolStripButton
    Friend WithEvents tsbImport As ToolStripButton
    Friend WithEvents tsbRefresh As ToolStripButton
    Friend WithEvents tsbEdit As ToolStripButton
    Friend WithEvents dgTables As DataGridView
    Friend WithEvents lblRight As Label
    Friend WithEvents lblLeft As Label
End Class
