<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucMain))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.pnlAllTables = New System.Windows.Forms.Panel()
        Me.pnlEmergency = New System.Windows.Forms.Panel()
        Me.lblEmergency = New System.Windows.Forms.Label()
        Me.pnlTables = New System.Windows.Forms.Panel()
        Me.pnlSep1 = New System.Windows.Forms.Panel()
        Me.lblTables = New System.Windows.Forms.Label()
        Me.pnlCalendar = New System.Windows.Forms.Panel()
        Me.pnlMonthCal = New System.Windows.Forms.Panel()
        Me.lblCalendarTitle = New System.Windows.Forms.Label()
        Me.pnlSep0 = New System.Windows.Forms.Panel()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblAudioDevices = New System.Windows.Forms.Label()
        Me.lblRight = New System.Windows.Forms.Label()
        Me.pnlAll = New System.Windows.Forms.Panel()
        Me.lblLeft = New System.Windows.Forms.Label()
        Me.pb1 = New System.Windows.Forms.ProgressBar()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.pnlAllTables.SuspendLayout()
        Me.pnlEmergency.SuspendLayout()
        Me.pnlTables.SuspendLayout()
        Me.pnlCalendar.SuspendLayout()
        Me.pnlAll.SuspendLayout()
        Me.SuspendLayout()
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.Color.Transparent
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC1.Location = New System.Drawing.Point(0, 0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.Controls.Add(Me.pnlAllTables)
        Me.SC1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SC1.Panel1MinSize = 5
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SC1.Panel2MinSize = 5
        Me.SC1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SC1.Size = New System.Drawing.Size(984, 777)
        Me.SC1.SplitterDistance = 335
        Me.SC1.SplitterWidth = 20
        Me.SC1.TabIndex = 26
        '
        'pnlAllTables
        '
        Me.pnlAllTables.AutoScroll = True
        Me.pnlAllTables.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.pnlAllTables.Controls.Add(Me.pnlEmergency)
        Me.pnlAllTables.Controls.Add(Me.pnlTables)
        Me.pnlAllTables.Controls.Add(Me.pnlCalendar)
        Me.pnlAllTables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAllTables.Location = New System.Drawing.Point(0, 0)
        Me.pnlAllTables.Name = "pnlAllTables"
        Me.pnlAllTables.Size = New System.Drawing.Size(335, 777)
        Me.pnlAllTables.TabIndex = 0
        '
        'pnlEmergency
        '
        Me.pnlEmergency.AutoScroll = True
        Me.pnlEmergency.Controls.Add(Me.lblEmergency)
        Me.pnlEmergency.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEmergency.Location = New System.Drawing.Point(0, 527)
        Me.pnlEmergency.Name = "pnlEmergency"
        Me.pnlEmergency.Size = New System.Drawing.Size(318, 258)
        Me.pnlEmergency.TabIndex = 152
        Me.pnlEmergency.Visible = False
        '
        'lblEmergency
        '
        Me.lblEmergency.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lblEmergency.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmergency.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEmergency.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblEmergency.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblEmergency.Location = New System.Drawing.Point(0, 0)
        Me.lblEmergency.Name = "lblEmergency"
        Me.lblEmergency.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblEmergency.Size = New System.Drawing.Size(318, 34)
        Me.lblEmergency.TabIndex = 139
        Me.lblEmergency.Text = "חירום"
        Me.lblEmergency.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlTables
        '
        Me.pnlTables.Controls.Add(Me.pnlSep1)
        Me.pnlTables.Controls.Add(Me.lblTables)
        Me.pnlTables.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTables.Location = New System.Drawing.Point(0, 298)
        Me.pnlTables.Name = "pnlTables"
        Me.pnlTables.Size = New System.Drawing.Size(318, 229)
        Me.pnlTables.TabIndex = 151
        Me.pnlTables.Visible = False
        '
        'pnlSep1
        '
        Me.pnlSep1.BackColor = System.Drawing.Color.White
        Me.pnlSep1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlSep1.Location = New System.Drawing.Point(0, 219)
        Me.pnlSep1.Name = "pnlSep1"
        Me.pnlSep1.Size = New System.Drawing.Size(318, 10)
        Me.pnlSep1.TabIndex = 154
        '
        'lblTables
        '
        Me.lblTables.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lblTables.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTables.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTables.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTables.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblTables.Location = New System.Drawing.Point(0, 0)
        Me.lblTables.Name = "lblTables"
        Me.lblTables.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblTables.Size = New System.Drawing.Size(318, 34)
        Me.lblTables.TabIndex = 138
        Me.lblTables.Text = "טבלאות"
        Me.lblTables.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCalendar
        '
        Me.pnlCalendar.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.pnlCalendar.Controls.Add(Me.pnlMonthCal)
        Me.pnlCalendar.Controls.Add(Me.lblCalendarTitle)
        Me.pnlCalendar.Controls.Add(Me.pnlSep0)
        Me.pnlCalendar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCalendar.Location = New System.Drawing.Point(0, 0)
        Me.pnlCalendar.Name = "pnlCalendar"
        Me.pnlCalendar.Size = New System.Drawing.Size(318, 298)
        Me.pnlCalendar.TabIndex = 133
        '
        'pnlMonthCal
        '
        Me.pnlMonthCal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMonthCal.Location = New System.Drawing.Point(0, 34)
        Me.pnlMonthCal.Name = "pnlMonthCal"
        Me.pnlMonthCal.Size = New System.Drawing.Size(318, 254)
        Me.pnlMonthCal.TabIndex = 154
        '
        'lblCalendarTitle
        '
        Me.lblCalendarTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lblCalendarTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCalendarTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCalendarTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCalendarTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.lblCalendarTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblCalendarTitle.Name = "lblCalendarTitle"
        Me.lblCalendarTitle.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblCalendarTitle.Size = New System.Drawing.Size(318, 34)
        Me.lblCalendarTitle.TabIndex = 137
        Me.lblCalendarTitle.Text = "תאריך ושעה"
        Me.lblCalendarTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSep0
        '
        Me.pnlSep0.BackColor = System.Drawing.Color.White
        Me.pnlSep0.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlSep0.Location = New System.Drawing.Point(0, 288)
        Me.pnlSep0.Name = "pnlSep0"
        Me.pnlSep0.Size = New System.Drawing.Size(318, 10)
        Me.pnlSep0.TabIndex = 153
        '
        'lblFileName
        '
        Me.lblFileName.BackColor = System.Drawing.Color.White
        Me.lblFileName.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblFileName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileName.ForeColor = System.Drawing.Color.Black
        Me.lblFileName.Location = New System.Drawing.Point(20, 820)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(984, 21)
        Me.lblFileName.TabIndex = 149
        Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "1346242204_emergency.png")
        Me.ImageList1.Images.SetKeyName(1, "Z_Tab2.png")
        '
        'lblStatus
        '
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Black
        Me.lblStatus.Location = New System.Drawing.Point(20, 777)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(984, 21)
        Me.lblStatus.TabIndex = 150
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAudioDevices
        '
        Me.lblAudioDevices.BackColor = System.Drawing.Color.LightGray
        Me.lblAudioDevices.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblAudioDevices.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAudioDevices.ForeColor = System.Drawing.Color.Black
        Me.lblAudioDevices.Location = New System.Drawing.Point(20, 798)
        Me.lblAudioDevices.Name = "lblAudioDevices"
        Me.lblAudioDevices.Size = New System.Drawing.Size(984, 22)
        Me.lblAudioDevices.TabIndex = 151
        Me.lblAudioDevices.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRight
        '
        Me.lblRight.BackColor = System.Drawing.Color.White
        Me.lblRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRight.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRight.ForeColor = System.Drawing.Color.Black
        Me.lblRight.Location = New System.Drawing.Point(1004, 0)
        Me.lblRight.Name = "lblRight"
        Me.lblRight.Size = New System.Drawing.Size(20, 849)
        Me.lblRight.TabIndex = 152
        Me.lblRight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlAll
        '
        Me.pnlAll.BackColor = System.Drawing.Color.White
        Me.pnlAll.Controls.Add(Me.SC1)
        Me.pnlAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAll.Location = New System.Drawing.Point(20, 0)
        Me.pnlAll.Name = "pnlAll"
        Me.pnlAll.Size = New System.Drawing.Size(984, 777)
        Me.pnlAll.TabIndex = 153
        '
        'lblLeft
        '
        Me.lblLeft.BackColor = System.Drawing.Color.White
        Me.lblLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblLeft.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeft.ForeColor = System.Drawing.Color.Black
        Me.lblLeft.Location = New System.Drawing.Point(0, 0)
        Me.lblLeft.Name = "lblLeft"
        Me.lblLeft.Size = New System.Drawing.Size(20, 849)
        Me.lblLeft.TabIndex = 154
        Me.lblLeft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pb1
        '
        Me.pb1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pb1.Location = New System.Drawing.Point(20, 841)
        Me.pb1.Name = "pb1"
        Me.pb1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.pb1.RightToLeftLayout = True
        Me.pb1.Size = New System.Drawing.Size(984, 8)
        Me.pb1.TabIndex = 155
        Me.ToolTip1.SetToolTip(Me.pb1, "XXX")
        Me.pb1.Value = 30
        '
        'ucMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.pnlAll)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblAudioDevices)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.pb1)
        Me.Controls.Add(Me.lblRight)
        Me.Controls.Add(Me.lblLeft)
        Me.Name = "ucMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Size = New System.Drawing.Size(1024, 849)
        Me.SC1.Panel1.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.pnlAllTables.ResumeLayout(False)
        Me.pnlEmergency.ResumeLayout(False)
        Me.pnlTables.ResumeLayout(False)
        Me.pnlCalendar.ResumeLayout(False)
        Me.pnlAll.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlAllTables As Panel
    Friend WithEvents pnlCalendar As Panel
    Friend WithEvents SC1 As SplitContainer
    Friend WithEvents lblCalendarTitle As Label
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents lblFileName As Label
    Friend WithEvents lblStatus As Label
    Friend WithEvents pnlEmergency As Panel
    Friend WithEvents pnlTables As Panel
    Friend WithEvents lblAudioDevices As Label
    Friend WithEvents lblEmergency As Label
    Friend WithEvents lblTables As Label
    Friend WithEvents lblRight As Label
    Friend WithEvents pnlAll As Panel
    Friend WithEvents pnlSep1 As Panel
    Friend WithEvents pnlSep0 As Panel
    Friend WithEvents lblLeft As Label
    Friend WithEvents pnlMonthCal As Panel
    Friend WithEvents pb1 As ProgressBar
    Friend WithEvents ToolTip1 As ToolTip
End Class
