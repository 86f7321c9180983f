<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.pnlUcMain = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrUserAlarm = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIconWarning = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tmrDelay = New System.Windows.Forms.Timer(Me.components)
        Me.tmrWarningCounter = New System.Windows.Forms.Timer(Me.components)
        Me.tmrCheckForNewVersion = New System.Windows.Forms.Timer(Me.components)
        Me.tsMain = New System.Windows.Forms.ToolStrip()
        Me.tsl0 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbEditState = New System.Windows.Forms.ToolStripButton()
        Me.tsl1 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbSimulation = New System.Windows.Forms.ToolStripButton()
        Me.tsl2 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbRealTime = New System.Windows.Forms.ToolStripButton()
        Me.tsl3 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbEmergency = New System.Windows.Forms.ToolStripButton()
        Me.tsl4 = New System.Windows.Forms.ToolStripLabel()
        Me.tss5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsls41 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbPlayUserAlarm = New System.Windows.Forms.ToolStripButton()
        Me.tsls5 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbMinimize = New System.Windows.Forms.ToolStripButton()
        Me.tsls6 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbPlayMusicFolder = New System.Windows.Forms.ToolStripButton()
        Me.tsls7 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbOption = New System.Windows.Forms.ToolStripButton()
        Me.tsls9 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbHolidays = New System.Windows.Forms.ToolStripButton()
        Me.tsls8 = New System.Windows.Forms.ToolStripLabel()
        Me.tss2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsls10 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbCutMusic = New System.Windows.Forms.ToolStripButton()
        Me.tsls11 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbMp3Conv = New System.Windows.Forms.ToolStripButton()
        Me.tsbHelp = New System.Windows.Forms.ToolStripButton()
        Me.tslSpace = New System.Windows.Forms.ToolStripLabel()
        Me.tsbShowCal = New System.Windows.Forms.ToolStripButton()
        Me.tsls12 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbShowEmergency = New System.Windows.Forms.ToolStripButton()
        Me.tsls13 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbShowTables = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.pnlTop1 = New System.Windows.Forms.Panel()
        Me.NotifyIconNewVersion = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tmrCheckSiren = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSiren = New System.Windows.Forms.Timer(Me.components)
        Me.tmrCheckLastRestart = New System.Windows.Forms.Timer(Me.components)
        Me.tmrCheckClientStatus = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1.SuspendLayout()
        Me.tsMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlUcMain
        '
        Me.pnlUcMain.BackColor = System.Drawing.Color.Transparent
        Me.pnlUcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlUcMain.Location = New System.Drawing.Point(0, 71)
        Me.pnlUcMain.Name = "pnlUcMain"
        Me.pnlUcMain.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.pnlUcMain.Size = New System.Drawing.Size(1457, 573)
        Me.pnlUcMain.TabIndex = 3
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "כוכב הבוקר צלצולים"
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi1, Me.tsmi2})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(98, 48)
        '
        'tsmi1
        '
        Me.tsmi1.Name = "tsmi1"
        Me.tsmi1.Size = New System.Drawing.Size(97, 22)
        Me.tsmi1.Text = "הצג"
        '
        'tsmi2
        '
        Me.tsmi2.Name = "tsmi2"
        Me.tsmi2.Size = New System.Drawing.Size(97, 22)
        Me.tsmi2.Text = "סגור"
        '
        'tmrUserAlarm
        '
        '
        'NotifyIconWarning
        '
        Me.NotifyIconWarning.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Warning
        Me.NotifyIconWarning.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIconWarning.Icon = CType(resources.GetObject("NotifyIconWarning.Icon"), System.Drawing.Icon)
        '
        'tmrDelay
        '
        Me.tmrDelay.Interval = 1000
        Me.tmrDelay.Tag = "אחרי 1 שניות מתחיל לבדוק מצב הרישיון"
        '
        'tmrWarningCounter
        '
        Me.tmrWarningCounter.Interval = 60000
        Me.tmrWarningCounter.Tag = "מוסיף למונה כל שישים שניות"
        '
        'tmrCheckForNewVersion
        '
        Me.tmrCheckForNewVersion.Enabled = True
        Me.tmrCheckForNewVersion.Interval = 3600000
        '
        'tsMain
        '
        Me.tsMain.AutoSize = False
        Me.tsMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tsMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsMain.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsMain.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsMain.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.tsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsl0, Me.tsbEditState, Me.tsl1, Me.tsbSimulation, Me.tsl2, Me.tsbRealTime, Me.tsl3, Me.tsbEmergency, Me.tsl4, Me.tss5, Me.tsls41, Me.tsbPlayUserAlarm, Me.tsls5, Me.tsbMinimize, Me.tsls6, Me.tsbPlayMusicFolder, Me.tsls7, Me.tsbOption, Me.tsls9, Me.tsbHolidays, Me.tsls8, Me.tss2, Me.tsls10, Me.tsbCutMusic, Me.tsls11, Me.tsbMp3Conv, Me.tsbHelp, Me.tslSpace, Me.tsbShowCal, Me.tsls12, Me.tsbShowEmergency, Me.tsls13, Me.tsbShowTables, Me.ToolStripLabel1})
        Me.tsMain.Location = New System.Drawing.Point(0, 0)
        Me.tsMain.Name = "tsMain"
        Me.tsMain.Padding = New System.Windows.Forms.Padding(0)
        Me.tsMain.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tsMain.Size = New System.Drawing.Size(1457, 53)
        Me.tsMain.TabIndex = 146
        '
        'tsl0
        '
        Me.tsl0.AutoSize = False
        Me.tsl0.Name = "tsl0"
        Me.tsl0.Size = New System.Drawing.Size(20, 34)
        Me.tsl0.Tag = "11"
        '
        'tsbEditState
        '
        Me.tsbEditState.AutoSize = False
        Me.tsbEditState.BackColor = System.Drawing.Color.Transparent
        Me.tsbEditState.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbEditState.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbEditState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbEditState.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_edit_mode_off
        Me.tsbEditState.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbEditState.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbEditState.Name = "tsbEditState"
        Me.tsbEditState.Size = New System.Drawing.Size(122, 42)
        Me.tsbEditState.Tag = "11"
        Me.tsbEditState.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbEditState.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'tsl1
        '
        Me.tsl1.AutoSize = False
        Me.tsl1.Name = "tsl1"
        Me.tsl1.Size = New System.Drawing.Size(20, 34)
        Me.tsl1.Tag = "11"
        '
        'tsbSimulation
        '
        Me.tsbSimulation.AutoSize = False
        Me.tsbSimulation.BackColor = System.Drawing.Color.Transparent
        Me.tsbSimulation.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSimulation.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbSimulation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbSimulation.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_simulator_mode_off
        Me.tsbSimulation.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSimulation.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbSimulation.Name = "tsbSimulation"
        Me.tsbSimulation.Size = New System.Drawing.Size(122, 42)
        Me.tsbSimulation.Tag = "11"
        Me.tsbSimulation.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbSimulation.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.tsbSimulation.Visible = False
        '
        'tsl2
        '
        Me.tsl2.AutoSize = False
        Me.tsl2.Name = "tsl2"
        Me.tsl2.Size = New System.Drawing.Size(20, 34)
        Me.tsl2.Tag = "11"
        Me.tsl2.Visible = False
        '
        'tsbRealTime
        '
        Me.tsbRealTime.AutoSize = False
        Me.tsbRealTime.BackColor = System.Drawing.Color.Transparent
        Me.tsbRealTime.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRealTime.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbRealTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbRealTime.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_real_time_mode_off
        Me.tsbRealTime.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbRealTime.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbRealTime.Name = "tsbRealTime"
        Me.tsbRealTime.Size = New System.Drawing.Size(122, 42)
        Me.tsbRealTime.Tag = "11"
        Me.tsbRealTime.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbRealTime.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'tsl3
        '
        Me.tsl3.AutoSize = False
        Me.tsl3.Name = "tsl3"
        Me.tsl3.Size = New System.Drawing.Size(20, 34)
        Me.tsl3.Tag = "11"
        '
        'tsbEmergency
        '
        Me.tsbEmergency.AutoSize = False
        Me.tsbEmergency.BackColor = System.Drawing.Color.Transparent
        Me.tsbEmergency.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbEmergency.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbEmergency.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbEmergency.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_emergency_mode_off
        Me.tsbEmergency.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbEmergency.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbEmergency.Name = "tsbEmergency"
        Me.tsbEmergency.Size = New System.Drawing.Size(122, 42)
        Me.tsbEmergency.Tag = "11"
        Me.tsbEmergency.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbEmergency.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'tsl4
        '
        Me.tsl4.AutoSize = False
        Me.tsl4.Name = "tsl4"
        Me.tsl4.Size = New System.Drawing.Size(20, 34)
        Me.tsl4.Tag = "11"
        '
        'tss5
        '
        Me.tss5.AutoSize = False
        Me.tss5.Name = "tss5"
        Me.tss5.Size = New System.Drawing.Size(6, 34)
        Me.tss5.Tag = "11"
        '
        'tsls41
        '
        Me.tsls41.AutoSize = False
        Me.tsls41.Name = "tsls41"
        Me.tsls41.Size = New System.Drawing.Size(10, 34)
        Me.tsls41.Tag = "11"
        '
        'tsbPlayUserAlarm
        '
        Me.tsbPlayUserAlarm.AutoSize = False
        Me.tsbPlayUserAlarm.BackColor = System.Drawing.Color.Transparent
        Me.tsbPlayUserAlarm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPlayUserAlarm.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbPlayUserAlarm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbPlayUserAlarm.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_play
        Me.tsbPlayUserAlarm.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbPlayUserAlarm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPlayUserAlarm.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbPlayUserAlarm.Name = "tsbPlayUserAlarm"
        Me.tsbPlayUserAlarm.Size = New System.Drawing.Size(40, 40)
        Me.tsbPlayUserAlarm.Tag = "11"
        Me.tsbPlayUserAlarm.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbPlayUserAlarm.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'tsls5
        '
        Me.tsls5.AutoSize = False
        Me.tsls5.Name = "tsls5"
        Me.tsls5.Size = New System.Drawing.Size(10, 34)
        Me.tsls5.Tag = "11"
        '
        'tsbMinimize
        '
        Me.tsbMinimize.AutoSize = False
        Me.tsbMinimize.BackColor = System.Drawing.Color.Transparent
        Me.tsbMinimize.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMinimize.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbMinimize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbMinimize.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_minimize
        Me.tsbMinimize.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbMinimize.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMinimize.Name = "tsbMinimize"
        Me.tsbMinimize.Size = New System.Drawing.Size(40, 40)
        Me.tsbMinimize.Tag = "11"
        Me.tsbMinimize.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbMinimize.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'tsls6
        '
        Me.tsls6.AutoSize = False
        Me.tsls6.Name = "tsls6"
        Me.tsls6.Size = New System.Drawing.Size(10, 34)
        Me.tsls6.Tag = "11"
        '
        'tsbPlayMusicFolder
        '
        Me.tsbPlayMusicFolder.AutoSize = False
        Me.tsbPlayMusicFolder.BackColor = System.Drawing.Color.Transparent
        Me.tsbPlayMusicFolder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPlayMusicFolder.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbPlayMusicFolder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbPlayMusicFolder.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_music_folder_b
        Me.tsbPlayMusicFolder.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbPlayMusicFolder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPlayMusicFolder.Name = "tsbPlayMusicFolder"
        Me.tsbPlayMusicFolder.Size = New System.Drawing.Size(40, 40)
        Me.tsbPlayMusicFolder.Tag = "11"
        Me.tsbPlayMusicFolder.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbPlayMusicFolder.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'tsls7
        '
        Me.tsls7.AutoSize = False
        Me.tsls7.Name = "tsls7"
        Me.tsls7.Size = New System.Drawing.Size(10, 34)
        Me.tsls7.Tag = "11"
        '
        'tsbOption
        '
        Me.tsbOption.AutoSize = False
        Me.tsbOption.BackColor = System.Drawing.Color.Transparent
        Me.tsbOption.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbOption.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbOption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbOption.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_settings
        Me.tsbOption.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbOption.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOption.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbOption.Name = "tsbOption"
        Me.tsbOption.Size = New System.Drawing.Size(40, 40)
        Me.tsbOption.Tag = "11"
        Me.tsbOption.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbOption.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.tsbOption.Visible = False
        '
        'tsls9
        '
        Me.tsls9.AutoSize = False
        Me.tsls9.Name = "tsls9"
        Me.tsls9.Size = New System.Drawing.Size(10, 34)
        Me.tsls9.Tag = "11"
        '
        'tsbHolidays
        '
        Me.tsbHolidays.AutoSize = False
        Me.tsbHolidays.BackColor = System.Drawing.Color.Transparent
        Me.tsbHolidays.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbHolidays.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbHolidays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbHolidays.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_vecations
        Me.tsbHolidays.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbHolidays.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHolidays.Name = "tsbHolidays"
        Me.tsbHolidays.Size = New System.Drawing.Size(40, 40)
        Me.tsbHolidays.Tag = "11"
        Me.tsbHolidays.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbHolidays.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'tsls8
        '
        Me.tsls8.AutoSize = False
        Me.tsls8.Name = "tsls8"
        Me.tsls8.Size = New System.Drawing.Size(10, 34)
        Me.tsls8.Tag = "11"
        '
        'tss2
        '
        Me.tss2.AutoSize = False
        Me.tss2.Name = "tss2"
        Me.tss2.Size = New System.Drawing.Size(6, 34)
        Me.tss2.Tag = "11"
        Me.tss2.Visible = False
        '
        'tsls10
        '
        Me.tsls10.AutoSize = False
        Me.tsls10.Name = "tsls10"
        Me.tsls10.Size = New System.Drawing.Size(10, 34)
        Me.tsls10.Tag = "11"
        '
        'tsbCutMusic
        '
        Me.tsbCutMusic.AutoSize = False
        Me.tsbCutMusic.BackColor = System.Drawing.Color.Transparent
        Me.tsbCutMusic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCutMusic.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbCutMusic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbCutMusic.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_cut
        Me.tsbCutMusic.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbCutMusic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCutMusic.Name = "tsbCutMusic"
        Me.tsbCutMusic.Size = New System.Drawing.Size(40, 40)
        Me.tsbCutMusic.Tag = "11"
        Me.tsbCutMusic.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.tsbCutMusic.Visible = False
        '
        'tsls11
        '
        Me.tsls11.AutoSize = False
        Me.tsls11.Name = "tsls11"
        Me.tsls11.Size = New System.Drawing.Size(10, 34)
        Me.tsls11.Tag = "11"
        '
        'tsbMp3Conv
        '
        Me.tsbMp3Conv.AutoSize = False
        Me.tsbMp3Conv.BackColor = System.Drawing.Color.Transparent
        Me.tsbMp3Conv.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMp3Conv.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbMp3Conv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(106, Byte), Integer))
        Me.tsbMp3Conv.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_mp3
        Me.tsbMp3Conv.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbMp3Conv.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMp3Conv.Name = "tsbMp3Conv"
        Me.tsbMp3Conv.Size = New System.Drawing.Size(40, 40)
        Me.tsbMp3Conv.Tag = "11"
        Me.tsbMp3Conv.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.tsbMp3Conv.Visible = False
        '
        'tsbHelp
        '
        Me.tsbHelp.AutoSize = False
        Me.tsbHelp.BackColor = System.Drawing.Color.Transparent
        Me.tsbHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbHelp.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsbHelp.ForeColor = System.Drawing.Color.White
        Me.tsbHelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHelp.Name = "tsbHelp"
        Me.tsbHelp.Size = New System.Drawing.Size(40, 40)
        Me.tsbHelp.Tag = "11"
        Me.tsbHelp.Text = "HELP"
        Me.tsbHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.tsbHelp.Visible = False
        '
        'tslSpace
        '
        Me.tslSpace.AutoSize = False
        Me.tslSpace.Name = "tslSpace"
        Me.tslSpace.Size = New System.Drawing.Size(50, 38)
        Me.tslSpace.Tag = "11"
        '
        'tsbShowCal
        '
        Me.tsbShowCal.AutoSize = False
        Me.tsbShowCal.BackColor = System.Drawing.Color.Transparent
        Me.tsbShowCal.Checked = True
        Me.tsbShowCal.CheckOnClick = True
        Me.tsbShowCal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsbShowCal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbShowCal.Font = New System.Drawing.Font("Arial Narrow", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbShowCal.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_calander_view_on
        Me.tsbShowCal.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbShowCal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbShowCal.Name = "tsbShowCal"
        Me.tsbShowCal.Size = New System.Drawing.Size(40, 40)
        Me.tsbShowCal.Tag = "View"
        Me.tsbShowCal.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'tsls12
        '
        Me.tsls12.AutoSize = False
        Me.tsls12.Name = "tsls12"
        Me.tsls12.Size = New System.Drawing.Size(10, 34)
        Me.tsls12.Tag = "View"
        '
        'tsbShowEmergency
        '
        Me.tsbShowEmergency.AutoSize = False
        Me.tsbShowEmergency.BackColor = System.Drawing.Color.Transparent
        Me.tsbShowEmergency.CheckOnClick = True
        Me.tsbShowEmergency.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbShowEmergency.Font = New System.Drawing.Font("Arial Narrow", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbShowEmergency.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_alarm_list_view_off
        Me.tsbShowEmergency.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbShowEmergency.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbShowEmergency.Name = "tsbShowEmergency"
        Me.tsbShowEmergency.Size = New System.Drawing.Size(40, 40)
        Me.tsbShowEmergency.Tag = "View"
        Me.tsbShowEmergency.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'tsls13
        '
        Me.tsls13.AutoSize = False
        Me.tsls13.Name = "tsls13"
        Me.tsls13.Size = New System.Drawing.Size(10, 34)
        Me.tsls13.Tag = "View"
        '
        'tsbShowTables
        '
        Me.tsbShowTables.AutoSize = False
        Me.tsbShowTables.BackColor = System.Drawing.Color.Transparent
        Me.tsbShowTables.CheckOnClick = True
        Me.tsbShowTables.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbShowTables.Font = New System.Drawing.Font("Arial Narrow", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbShowTables.Image = Global.Smart_Alarms_2020.My.Resources.Resources.g_table_list_view_off
        Me.tsbShowTables.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbShowTables.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbShowTables.Name = "tsbShowTables"
        Me.tsbShowTables.Size = New System.Drawing.Size(40, 40)
        Me.tsbShowTables.Tag = "View"
        Me.tsbShowTables.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.AutoSize = False
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(10, 34)
        Me.ToolStripLabel1.Tag = "View"
        '
        'pnlTop1
        '
        Me.pnlTop1.BackColor = System.Drawing.Color.White
        Me.pnlTop1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop1.Location = New System.Drawing.Point(0, 53)
        Me.pnlTop1.Name = "pnlTop1"
        Me.pnlTop1.Size = New System.Drawing.Size(1457, 18)
        Me.pnlTop1.TabIndex = 2
        '
        'NotifyIconNewVersion
        '
        Me.NotifyIconNewVersion.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIconNewVersion.BalloonTipText = "Tip Text"
        Me.NotifyIconNewVersion.BalloonTipTitle = "New Version"
        Me.NotifyIconNewVersion.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIconNewVersion.Icon = CType(resources.GetObject("NotifyIconNewVersion.Icon"), System.Drawing.Icon)
        Me.NotifyIconNewVersion.Text = "text"
        '
        'tmrCheckSiren
        '
        Me.tmrCheckSiren.Interval = 1000
        Me.tmrCheckSiren.Tag = "tmrAlarms"
        '
        'tmrSiren
        '
        '
        'tmrCheckLastRestart
        '
        Me.tmrCheckLastRestart.Enabled = True
        Me.tmrCheckLastRestart.Interval = 5000
        '
        'tmrCheckClientStatus
        '
        Me.tmrCheckClientStatus.Interval = 1000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1457, 644)
        Me.Controls.Add(Me.pnlUcMain)
        Me.Controls.Add(Me.pnlTop1)
        Me.Controls.Add(Me.tsMain)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1240, 400)
        Me.Name = "frmMain"
        Me.Text = "frmMain_New"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.tsMain.ResumeLayout(False)
        Me.tsMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlUcMain As Panel
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents tsmi1 As ToolStripMenuItem
    Friend WithEvents tsmi2 As ToolStripMenuItem
    Friend WithEvents tsMain As ToolStrip
    Friend WithEvents tsbPlayUserAlarm As ToolStripButton
    Friend WithEvents tsbOption As ToolStripButton
    Friend WithEvents tsbHolidays As ToolStripButton
    Friend WithEvents tsbMinimize As ToolStripButton
    Friend WithEvents tsbEditState As ToolStripButton
    Friend WithEvents tsbRealTime As ToolStripButton
    Friend WithEvents tsbSimulation As ToolStripButton
    Friend WithEvents tsbHelp As ToolStripButton
    Friend WithEvents tsbEmergency As ToolStripButton
    Friend WithEvents tsbCutMusic As ToolStripButton
    Friend WithEvents tmrUserAlarm As Timer
    Friend WithEvents NotifyIconWarning As NotifyIcon
    Friend WithEvents tmrDelay As Timer
    Friend WithEvents tmrWarningCounter As Timer
    Friend WithEvents tmrCheckForNewVersion As Timer
    Friend WithEvents NotifyIconNewVersion As NotifyIcon
    Friend WithEvents tmrCheckSiren As Timer
    Friend WithEvents tsbPlayMusicFolder As ToolStripButton
    Friend WithEvents tmrSiren As Timer
    Friend WithEvents tmrCheckLastRestart As Timer
    Friend WithEvents tsbMp3Conv As ToolStripButton
    Friend WithEvents tss5 As ToolStripSeparator
    Friend WithEvents tsl0 As ToolStripLabel
    Friend WithEvents tsl1 As ToolStripLabel
    Friend WithEvents tsl2 As ToolStripLabel
    Friend WithEvents tsl3 As ToolStripLabel
    Friend WithEvents tsl4 As ToolStripLabel
    Friend WithEvents tsbShowCal As ToolStripButton
    Friend WithEvents tsbShowEmergency As ToolStripButton
    Friend WithEvents tsbShowTables As ToolStripButton
    Friend WithEvents pnlTop1 As Panel
    Friend WithEvents tsls5 As ToolStripLabel
    Friend WithEvents tss2 As ToolStripSeparator
    Friend WithEvents tsls6 As ToolStripLabel
    Friend WithEvents tsls41 As ToolStripLabel
    Friend WithEvents tsls7 As ToolStripLabel
    Friend WithEvents tslSpace As ToolStripLabel
    Friend WithEvents tsls8 As ToolStripLabel
    Friend WithEvents tsls9 As ToolStripLabel
    Friend WithEvents tsls10 As ToolStripLabel
    Friend WithEvents tsls11 As ToolStripLabel
    Friend WithEvents tsls12 As ToolStripLabel
    Friend WithEvents tsls13 As ToolStripLabel
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents tmrCheckClientStatus As Timer
End Class
