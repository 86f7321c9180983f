<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditTableProperties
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
        Me.chkEnable = New System.Windows.Forms.CheckBox()
        Me.cmbCalendarType = New System.Windows.Forms.ComboBox()
        Me.lblCalendarType = New System.Windows.Forms.Label()
        Me.cmbPriority = New System.Windows.Forms.ComboBox()
        Me.cmbMonthEnd = New System.Windows.Forms.ComboBox()
        Me.lblPriority = New System.Windows.Forms.Label()
        Me.cmbDayEnd = New System.Windows.Forms.ComboBox()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.cmbDayStart = New System.Windows.Forms.ComboBox()
        Me.cmbMonthStart = New System.Windows.Forms.ComboBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'chkEnable
        '
        Me.chkEnable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.chkEnable.Location = New System.Drawing.Point(27, 245)
        Me.chkEnable.Name = "chkEnable"
        Me.chkEnable.Size = New System.Drawing.Size(125, 24)
        Me.chkEnable.TabIndex = 12
        Me.chkEnable.Text = "הטבלה פעילה"
        Me.chkEnable.UseVisualStyleBackColor = True
        '
        'cmbCalendarType
        '
        Me.cmbCalendarType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.cmbCalendarType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.cmbCalendarType.FormattingEnabled = True
        Me.cmbCalendarType.Items.AddRange(New Object() {"Hebrew", "Civil"})
        Me.cmbCalendarType.Location = New System.Drawing.Point(24, 173)
        Me.cmbCalendarType.Name = "cmbCalendarType"
        Me.cmbCalendarType.Size = New System.Drawing.Size(128, 21)
        Me.cmbCalendarType.TabIndex = 20
        '
        'lblCalendarType
        '
        Me.lblCalendarType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblCalendarType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblCalendarType.Location = New System.Drawing.Point(24, 153)
        Me.lblCalendarType.Name = "lblCalendarType"
        Me.lblCalendarType.Size = New System.Drawing.Size(128, 21)
        Me.lblCalendarType.TabIndex = 19
        Me.lblCalendarType.Text = "סוג הלוח"
        Me.lblCalendarType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbPriority
        '
        Me.cmbPriority.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbPriority.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.cmbPriority.FormattingEnabled = True
        Me.cmbPriority.Items.AddRange(New Object() {"ברירת המחדל", "עדיפות ראשונה"})
        Me.cmbPriority.Location = New System.Drawing.Point(24, 213)
        Me.cmbPriority.Name = "cmbPriority"
        Me.cmbPriority.Size = New System.Drawing.Size(128, 21)
        Me.cmbPriority.TabIndex = 14
        Me.cmbPriority.Text = "ברירת המחדל"
        '
        'cmbMonthEnd
        '
        Me.cmbMonthEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmbMonthEnd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.cmbMonthEnd.FormattingEnabled = True
        Me.cmbMonthEnd.Location = New System.Drawing.Point(24, 122)
        Me.cmbMonthEnd.Name = "cmbMonthEnd"
        Me.cmbMonthEnd.Size = New System.Drawing.Size(74, 24)
        Me.cmbMonthEnd.TabIndex = 8
        Me.cmbMonthEnd.Text = "אייר"
        '
        'lblPriority
        '
        Me.lblPriority.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblPriority.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblPriority.Location = New System.Drawing.Point(23, 193)
        Me.lblPriority.Name = "lblPriority"
        Me.lblPriority.Size = New System.Drawing.Size(129, 21)
        Me.lblPriority.TabIndex = 13
        Me.lblPriority.Text = "עדיפות"
        Me.lblPriority.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPriority.Visible = False
        '
        'cmbDayEnd
        '
        Me.cmbDayEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmbDayEnd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.cmbDayEnd.FormattingEnabled = True
        Me.cmbDayEnd.Location = New System.Drawing.Point(107, 122)
        Me.cmbDayEnd.Name = "cmbDayEnd"
        Me.cmbDayEnd.Size = New System.Drawing.Size(45, 24)
        Me.cmbDayEnd.TabIndex = 9
        Me.cmbDayEnd.Text = "א"
        '
        'lblEndDate
        '
        Me.lblEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblEndDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblEndDate.Location = New System.Drawing.Point(24, 102)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(131, 21)
        Me.lblEndDate.TabIndex = 7
        Me.lblEndDate.Text = "תאריך סיום"
        Me.lblEndDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStartDate
        '
        Me.lblStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblStartDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblStartDate.Location = New System.Drawing.Point(27, 54)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(124, 21)
        Me.lblStartDate.TabIndex = 1
        Me.lblStartDate.Text = "תאריך התחלה"
        Me.lblStartDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbDayStart
        '
        Me.cmbDayStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmbDayStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.cmbDayStart.FormattingEnabled = True
        Me.cmbDayStart.Location = New System.Drawing.Point(107, 73)
        Me.cmbDayStart.Name = "cmbDayStart"
        Me.cmbDayStart.Size = New System.Drawing.Size(45, 24)
        Me.cmbDayStart.TabIndex = 6
        Me.cmbDayStart.Text = "כט"
        '
        'cmbMonthStart
        '
        Me.cmbMonthStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmbMonthStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.cmbMonthStart.FormattingEnabled = True
        Me.cmbMonthStart.Location = New System.Drawing.Point(24, 73)
        Me.cmbMonthStart.Name = "cmbMonthStart"
        Me.cmbMonthStart.Size = New System.Drawing.Size(74, 24)
        Me.cmbMonthStart.TabIndex = 5
        Me.cmbMonthStart.Text = "אדר א'"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(24, 275)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(128, 28)
        Me.btnOK.TabIndex = 21
        Me.btnOK.Text = "Ok"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'txtName
        '
        Me.txtName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.txtName.Location = New System.Drawing.Point(24, 27)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(128, 20)
        Me.txtName.TabIndex = 22
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblName.Location = New System.Drawing.Point(27, 7)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(124, 21)
        Me.lblName.TabIndex = 23
        Me.lblName.Text = "שם הטבלה"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmEditTableProperties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(177, 315)
        Me.Controls.Add(Me.cmbCalendarType)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.cmbDayEnd)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.chkEnable)
        Me.Controls.Add(Me.cmbMonthStart)
        Me.Controls.Add(Me.lblCalendarType)
        Me.Controls.Add(Me.cmbDayStart)
        Me.Controls.Add(Me.cmbPriority)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.cmbMonthEnd)
        Me.Controls.Add(Me.lblEndDate)
        Me.Controls.Add(Me.lblPriority)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(250, 250)
        Me.Name = "frmEditTableProperties"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Edit Table Properties"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkEnable As CheckBox
    Friend WithEvents cmbCalendarType As ComboBox
    Friend WithEvents lblCalendarType As Label
    Friend WithEvents cmbPriority As ComboBox
    Friend WithEvents cmbMonthEnd As ComboBox
    Friend WithEvents lblPriority As Label
    Friend WithEvents cmbDayEnd As ComboBox
    Friend WithEvents lblEndDate As Label
    Friend WithEvents lblStartDate As Label
    Friend WithEvents cmbDayStart As ComboBox
    Friend WithEvents cmbMonthStart As ComboBox
    Friend WithEvents btnOK As Button
    Friend WithEvents txtName As TextBox
    Friend WithEvents lblName As Label
End Class
