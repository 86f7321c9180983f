<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDisplay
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDisplay))
        Me.lblDate = New System.Windows.Forms.Label()
        Me.tmrRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.pnlTime_a_Date = New System.Windows.Forms.Panel()
        Me.pctSep = New System.Windows.Forms.PictureBox()
        Me.pnlClock = New System.Windows.Forms.Panel()
        Me.lblClock = New System.Windows.Forms.Label()
        Me.pnlRecords = New System.Windows.Forms.Panel()
        Me.pnlLeft = New System.Windows.Forms.Panel()
        Me.pnlRight = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnl1 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblHoliday = New System.Windows.Forms.Label()
        Me.pnlTime_a_Date.SuspendLayout()
        CType(Me.pctSep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlClock.SuspendLayout()
        Me.pnl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.lblDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDate.Font = New System.Drawing.Font("Arial", 60.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.Black
        Me.lblDate.Location = New System.Drawing.Point(58, 0)
        Me.lblDate.Margin = New System.Windows.Forms.Padding(0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(1067, 146)
        Me.lblDate.TabIndex = 1
        Me.lblDate.Text = "כ""ט מרחשוון תשפ""א"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrRefresh
        '
        Me.tmrRefresh.Interval = 1000
        '
        'pnlTime_a_Date
        '
        Me.pnlTime_a_Date.BackColor = System.Drawing.Color.Transparent
        Me.pnlTime_a_Date.Controls.Add(Me.lblDate)
        Me.pnlTime_a_Date.Controls.Add(Me.pctSep)
        Me.pnlTime_a_Date.Controls.Add(Me.pnlClock)
        Me.pnlTime_a_Date.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTime_a_Date.Location = New System.Drawing.Point(27, 23)
        Me.pnlTime_a_Date.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlTime_a_Date.Name = "pnlTime_a_Date"
        Me.pnlTime_a_Date.Size = New System.Drawing.Size(1705, 146)
        Me.pnlTime_a_Date.TabIndex = 5
        '
        'pctSep
        '
        Me.pctSep.BackColor = System.Drawing.Color.Transparent
        Me.pctSep.Dock = System.Windows.Forms.DockStyle.Right
        Me.pctSep.Location = New System.Drawing.Point(1125, 0)
        Me.pctSep.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pctSep.Name = "pctSep"
        Me.pctSep.Size = New System.Drawing.Size(25, 146)
        Me.pctSep.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pctSep.TabIndex = 3
        Me.pctSep.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pctSep, "Double Click to Close")
        '
        'pnlClock
        '
        Me.pnlClock.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.pnlClock.Controls.Add(Me.lblClock)
        Me.pnlClock.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlClock.Location = New System.Drawing.Point(1150, 0)
        Me.pnlClock.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlClock.Name = "pnlClock"
        Me.pnlClock.Size = New System.Drawing.Size(555, 146)
        Me.pnlClock.TabIndex = 6
        '
        'lblClock
        '
        Me.lblClock.Font = New System.Drawing.Font("Arial", 75.0!, System.Drawing.FontStyle.Bold)
        Me.lblClock.Location = New System.Drawing.Point(25, 14)
        Me.lblClock.Margin = New System.Windows.Forms.Padding(0)
        Me.lblClock.Name = "lblClock"
        Me.lblClock.Size = New System.Drawing.Size(501, 123)
        Me.lblClock.TabIndex = 1
        Me.lblClock.Text = "20:32:34"
        Me.lblClock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRecords
        '
        Me.pnlRecords.BackColor = System.Drawing.Color.Transparent
        Me.pnlRecords.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRecords.Location = New System.Drawing.Point(27, 192)
        Me.pnlRecords.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlRecords.Name = "pnlRecords"
        Me.pnlRecords.Size = New System.Drawing.Size(1705, 719)
        Me.pnlRecords.TabIndex = 6
        '
        'pnlLeft
        '
        Me.pnlLeft.BackColor = System.Drawing.Color.Transparent
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnlLeft.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(27, 911)
        Me.pnlLeft.TabIndex = 5
        '
        'pnlRight
        '
        Me.pnlRight.BackColor = System.Drawing.Color.Transparent
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRight.Location = New System.Drawing.Point(1732, 0)
        Me.pnlRight.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(27, 911)
        Me.pnlRight.TabIndex = 6
        '
        'pnl1
        '
        Me.pnl1.BackColor = System.Drawing.Color.Transparent
        Me.pnl1.Controls.Add(Me.Panel1)
        Me.pnl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl1.Location = New System.Drawing.Point(27, 0)
        Me.pnl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnl1.Name = "pnl1"
        Me.pnl1.Size = New System.Drawing.Size(1705, 23)
        Me.pnl1.TabIndex = 7
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1705, 23)
        Me.Panel1.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(27, 169)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1705, 23)
        Me.Panel2.TabIndex = 9
        '
        'lblHoliday
        '
        Me.lblHoliday.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(11, Byte), Integer))
        Me.lblHoliday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHoliday.Font = New System.Drawing.Font("Arial", 60.0!)
        Me.lblHoliday.Location = New System.Drawing.Point(27, 192)
        Me.lblHoliday.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHoliday.Name = "lblHoliday"
        Me.lblHoliday.Size = New System.Drawing.Size(1705, 719)
        Me.lblHoliday.TabIndex = 0
        Me.lblHoliday.Text = "אין אירועים היום" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "חופשת לג בעומר"
        Me.lblHoliday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblHoliday.Visible = False
        '
        'frmDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Blue
        Me.BackgroundImage = Global.Smart_Alarms_2020.My.Resources.Resources.רקע_מסך_אודות
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1759, 911)
        Me.Controls.Add(Me.lblHoliday)
        Me.Controls.Add(Me.pnlRecords)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pnlTime_a_Date)
        Me.Controls.Add(Me.pnl1)
        Me.Controls.Add(Me.pnlRight)
        Me.Controls.Add(Me.pnlLeft)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(700, 481)
        Me.Name = "frmDisplay"
        Me.Text = "הצלצול החכם - רשימת אירועים"
        Me.pnlTime_a_Date.ResumeLayout(False)
        CType(Me.pctSep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlClock.ResumeLayout(False)
        Me.pnl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tmrRefresh As System.Windows.Forms.Timer
    Friend WithEvents pnlTime_a_Date As System.Windows.Forms.Panel
    Friend WithEvents pnlRecords As System.Windows.Forms.Panel
    Public WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents pnlLeft As System.Windows.Forms.Panel
    Friend WithEvents pnlRight As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pctSep As System.Windows.Forms.PictureBox
    Friend WithEvents pnl1 As Panel
    Friend WithEvents pnlClock As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents lblClock As Label
    Friend WithEvents lblHoliday As Label
End Class
