' Holds the designer-managed half of the options form: its Dispose override and a field for each
' control the form owns. The controls are radio buttons and panels, a tab control with its tab
' pages, combo boxes, check boxes, text boxes, buttons, link labels, picture boxes, a tool strip,
' a tooltip and a save-file dialog. Every control field is declared WithEvents, so handlers in the
' other half of the class can attach through Handles clauses. Dispose frees the components
' container before handing off to the base form.
Imports Un4seen.Bass

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if freeing the components
        ' container throws.
        Try
            ' When disposing is False, the call comes from the finalizer, and managed objects must
            ' not be touched. The null check covers a form whose designer never created the
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form disposes its child controls and releases the window handle, so this
            ' must run on both the normal path and the exception path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a new instance to any of these fields detaches
    ''' Handles-clause handlers from the old object and attaches them to the new one. Friend lets
    ''' code elsewhere in the same assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents rbnAbout As System.Windows.Forms.RadioButton
    Friend WithEvents pnlRbnOptions As System.Windows.Forms.Panel
    Friend WithEvents rbnLicence As System.Windows.Forms.RadioButton
    Friend WithEvents rbnLanguage As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlLanguage As System.Windows.Forms.Panel
    Friend WithEvents rbnHebrew As System.Windows.Forms.RadioButton
    Friend WithEvents rbnEnglish As System.Windows.Forms.RadioButton
    Friend WithEvents Tc1 As System.Windows.Forms.TabControl
    Friend WithEvents tpAbout As System.Windows.Forms.TabPage
    Friend WithEvents tpInterface As System.Windows.Forms.TabPage
    Friend WithEvents tpFeedback As System.Windows.Forms.TabPage
    Friend WithEvents tpLicence As System.Windows.Forms.TabPage
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents rbnOther As System.Windows.Forms.RadioButton
    Friend WithEvents tpOthers As System.Windows.Forms.TabPage
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents lblLang As System.Windows.Forms.Label
    Friend WithEvents lblLicence As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents pnlJewish As System.Windows.Forms.Panel
    Friend WithEvents rbnCivil As System.Windows.Forms.RadioButton
    Friend WithEvents rbnJewish As System.Windows.Forms.RadioButton
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents lblOthers As System.Windows.Forms.Label
    Friend WithEvents cmbAudioDevices As System.Windows.Forms.ComboBox
    Friend WithEvents lblAudioDevices As System.Windows.Forms.Label
    Friend WithEvents lblManuelAlarmFile As System.Windows.Forms.Label
    Friend WithEvents btnSelectManuelAlarmFile As System.Windows.Forms.Button
    Friend WithEvents btnPlayUserAlarm As System.Windows.Forms.Button
    Friend WithEvents pnlLocation As System.Windows.Forms.Panel
    Friend WithEvents rbnHL As System.Windows.Forms.RadioButton
    Friend WithEvents rbnEY As System.Windows.Forms.RadioButton
    Friend WithEvents rbnFeedback As System.Windows.Forms.RadioButton
    Friend WithEvents lblFeedBack As System.Windows.Forms.Label
    Friend WithEvents txtFeedback As System.Windows.Forms.TextBox
    Friend WithEvents txtMailAddress As System.Windows.Forms.TextBox
    Friend WithEvents btnSendFeedback As System.Windows.Forms.Button
    Friend WithEvents lblFeedBackTitle As System.Windows.Forms.Label
    Friend WithEvents lblEmailAddress As System.Windows.Forms.Label
    Friend WithEvents pnlLeft As System.Windows.Forms.Panel
    Friend WithEvents pnlRight As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbShowTables As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbRecord As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCutMusic As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents chkShowSimulationButton As System.Windows.Forms.CheckBox
    Friend WithEvents btnCheckLicenceStatus As System.Windows.Forms.Button
    Friend WithEvents btnTeamViewer As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMp3CutterWebAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblCalendar As System.Windows.Forms.Label
    Friend WithEvents pnlAbout As System.Windows.Forms.Panel
    Friend WithEvents llkWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents llkEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents pctWebsite As System.Windows.Forms.PictureBox
    Friend WithEvents pctEmail As System.Windows.Forms.PictureBox
    Friend WithEvents cmbFontSize As System.Windows.Forms.ComboBox
    Friend WithEvents lblFontSize As System.Windows.Forms.Label
    Friend WithEvents btnShowRegEdit As System.Windows.Forms.Button
    ''' <summary>
    ''' These three fields and the two after them use short type names, so they depend on an Imports
    ''' at file or project level to resolve. The fields above are fully qualified and do not.
    ''' </summary>
    Friend WithEvents lblDisplayLinesCount As Label
    Friend WithEvents cmbDisplayLinesCount As ComboBox
    Friend WithEvents chkShowDisplay As CheckBox
    Friend WithEvents chkURL_Using As CheckBox
    Friend WithEvents chkAdvance As CheckBox

    ''' <summary>
    ''' A plain private field, not WithEvents and not touched by Dispose. It holds Nothing until
    ''' some code in the class assigns it.
    ''' </summary>
    Private LastMessage As String
End Class
