<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucEmergency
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgEmergency = New System.Windows.Forms.DataGridView()
        Me.tsEmergency = New System.Windows.Forms.ToolStrip()
        Me.tsbEditEvent = New System.Windows.Forms.ToolStripButton()
        Me.tsbAddEvent = New System.Windows.Forms.ToolStripButton()
        Me.tsbDeleteEvent = New System.Windows.Forms.ToolStripButton()
        Me.tsbPlay = New System.Windows.Forms.ToolStripButton()
        Me.tsbStop = New System.Windows.Forms.ToolStripButton()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.tmrEmergency = New System.Windows.Forms.Timer(Me.components)
        Me.lblRight = New System.Windows.Forms.Label()
        Me.lblLeft = New System.Windows.Forms.Label()
        CType(Me.dgEmergency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsEmergency.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgEmergency
        '
        Me.dgEmergency.AllowUserToAddRows = False
        Me.dgEmergency.AllowUserToDeleteRows = False
        Me.dgEmergency.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgEmergency.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgEmergency.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dgEmergency.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgEmergency.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgEmergency.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 11.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgEmergency.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgEmergency.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEmergency.GridColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dgEmergency.Location = New System.Drawing.Point(12, 0)
        Me.dgEmergency.MultiSelect = False
        Me.dgEmergency.Name = "dgEmergency"
        Me.dgEmergency.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgEmergency.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgEmergency.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgEmergency.Size = New System.Drawing.Size(652, 406)
        Me.dgEmergency.TabIndex = 0
        '
        'tsEmergency
        '
        Me.tsEmergency.AutoSize = False
        Me.tsEmergency.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tsEmergency.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tsEmergency.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tsEmergency.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.tsEmergency.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsEmergency.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbEditEvent, Me.tsbAddEvent, Me.tsbDeleteEvent, Me.tsbPlay, Me.tsbStop, Me.tsbSave})
        Me.tsEmergency.Location = New System.Drawing.Point(12, 406)
        Me.tsEmergency.Name = "tsEmergency"
        Me.tsEmergency.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tsEmergency.Size = New System.Drawing.Size(652, 50)
        Me.tsEmergency.TabIndex = 74
        Me.tsEmergency.Text = "ToolStrip1"
        '
        'tsbEditEvent
        '
        Me.tsbEditEvent.AutoSize = False
        Me.tsbEditEvent.Enabled = False
        Me.tsbEditEvent.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbEditEvent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbEditEvent.Image = My.Resources.Resources.g_edit_active_s
        Me.tsbEditEvent.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbEditEvent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEditEvent.Name = "tsbEditEvent"
        Me.tsbEditEvent.Size = New System.Drawing.Size(60, 50)
        Me.tsbEditEvent.Text = "ערוך"
        Me.tsbEditEvent.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbEditEvent.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbEditEvent.ToolTipText = "עבור למצב עריכה"
        '
        'tsbAddEvent
        '
        Me.tsbAddEvent.AutoSize = False
        Me.tsbAddEvent.Enabled = False
        Me.tsbAddEvent.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbAddEvent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbAddEvent.Image = My.Resources.Resources.g_add_active_s
        Me.tsbAddEvent.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbAddEvent.ImageTransparentColor = System.Drawing.Color.White
        Me.tsbAddEvent.Name = "tsbAddEvent"
        Me.tsbAddEvent.Size = New System.Drawing.Size(60, 50)
        Me.tsbAddEvent.Text = "הוסף"
        Me.tsbAddEvent.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbAddEvent.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbAddEvent.ToolTipText = "Add New Event"
        '
        'tsbDeleteEvent
        '
        Me.tsbDeleteEvent.AutoSize = False
        Me.tsbDeleteEvent.Enabled = False
        Me.tsbDeleteEvent.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbDeleteEvent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbDeleteEvent.Image = My.Resources.Resources.g_delete_active_s
        Me.tsbDeleteEvent.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDeleteEvent.Name = "tsbDeleteEvent"
        Me.tsbDeleteEvent.RightToLeftAutoMirrorImage = True
        Me.tsbDeleteEvent.Size = New System.Drawing.Size(60, 50)
        Me.tsbDeleteEvent.Text = "מחק"
        Me.tsbDeleteEvent.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbDeleteEvent.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbDeleteEvent.ToolTipText = "Delete Event"
        '
        'tsbPlay
        '
        Me.tsbPlay.AutoSize = False
        Me.tsbPlay.Enabled = False
        Me.tsbPlay.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbPlay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbPlay.Image = My.Resources.Resources.g_play_active_s
        Me.tsbPlay.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbPlay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPlay.Name = "tsbPlay"
        Me.tsbPlay.Size = New System.Drawing.Size(60, 50)
        Me.tsbPlay.Text = "הפעל"
        Me.tsbPlay.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbPlay.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbStop
        '
        Me.tsbStop.AutoSize = False
        Me.tsbStop.Enabled = False
        Me.tsbStop.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbStop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbStop.Image = My.Resources.Resources.g_pause_active_s
        Me.tsbStop.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStop.Name = "tsbStop"
        Me.tsbStop.Size = New System.Drawing.Size(60, 50)
        Me.tsbStop.Text = "הפסק"
        Me.tsbStop.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbStop.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbSave
        '
        Me.tsbSave.AutoSize = False
        Me.tsbSave.Enabled = False
        Me.tsbSave.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbSave.Image = My.Resources.Resources.g_save_active
        Me.tsbSave.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(60, 50)
        Me.tsbSave.Text = "שמור"
        Me.tsbSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbSave.Visible = False
        '
        'tmrEmergency
        '
        '
        'lblRight
        '
        Me.lblRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lblRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRight.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblRight.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblRight.Location = New System.Drawing.Point(664, 0)
        Me.lblRight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRight.Name = "lblRight"
        Me.lblRight.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblRight.Size = New System.Drawing.Size(12, 456)
        Me.lblRight.TabIndex = 147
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
        Me.lblLeft.Size = New System.Drawing.Size(12, 456)
        Me.lblLeft.TabIndex = 196
        Me.lblLeft.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucEmergency
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.dgEmergency)
        Me.Controls.Add(Me.tsEmergency)
        Me.Controls.Add(Me.lblRight)
        Me.Controls.Add(Me.lblLeft)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "ucEmergency"
        Me.Size = New System.Drawing.Size(676, 456)
        CType(Me.dgEmergency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsEmergency.ResumeLayout(False)
        Me.tsEmergency.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgEmergency As DataGridView
    Friend WithEvents tsEmergency As ToolStrip
    Friend WithEvents tsbEditEvent As ToolStripButton
    Friend WithEvents tsbAddEvent As ToolStripButton
    Friend WithEvents tsbSave As ToolStripButton
    Friend WithEvents tsbStop As ToolStripButton
    Friend WithEvents tsbPlay As ToolStripButton
    Friend WithEvents tmrEmergency As Timer
    Friend WithEvents tsbDeleteEvent As ToolStripButton
    Friend WithEvents lblRight As Label
    Friend WithEvents lblLeft As Label
End Class
