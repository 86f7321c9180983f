<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEqual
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
        Me.pnlSubEvevts = New System.Windows.Forms.Panel()
        Me.pnlStart = New System.Windows.Forms.Panel()
        Me.ucSubEvent0 = New Global.Smart_Alarms_2020.ucSubEvent()
        Me.pnlSep2 = New System.Windows.Forms.Panel()
        Me.pnlIntermediate = New System.Windows.Forms.Panel()
        Me.ucSubEvent1 = New Global.Smart_Alarms_2020.ucSubEvent()
        Me.pnlSep1 = New System.Windows.Forms.Panel()
        Me.pnlEnd = New System.Windows.Forms.Panel()
        Me.ucSubEvent2 = New Global.Smart_Alarms_2020.ucSubEvent()
        Me.pnlOK = New System.Windows.Forms.Panel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.pnlSubEvevts.SuspendLayout()
        Me.pnlStart.SuspendLayout()
        Me.pnlIntermediate.SuspendLayout()
        Me.pnlEnd.SuspendLayout()
        Me.pnlOK.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlSubEvevts
        '
        Me.pnlSubEvevts.BackColor = System.Drawing.Color.White
        Me.pnlSubEvevts.Controls.Add(Me.pnlStart)
        Me.pnlSubEvevts.Controls.Add(Me.pnlSep2)
        Me.pnlSubEvevts.Controls.Add(Me.pnlIntermediate)
        Me.pnlSubEvevts.Controls.Add(Me.pnlSep1)
        Me.pnlSubEvevts.Controls.Add(Me.pnlEnd)
        Me.pnlSubEvevts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSubEvevts.Location = New System.Drawing.Point(0, 0)
        Me.pnlSubEvevts.Name = "pnlSubEvevts"
        Me.pnlSubEvevts.Size = New System.Drawing.Size(596, 164)
        Me.pnlSubEvevts.TabIndex = 0
        '
        'pnlStart
        '
        Me.pnlStart.BackColor = System.Drawing.Color.White
        Me.pnlStart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlStart.Controls.Add(Me.ucSubEvent0)
        Me.pnlStart.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlStart.Location = New System.Drawing.Point(404, 0)
        Me.pnlStart.Name = "pnlStart"
        Me.pnlStart.Size = New System.Drawing.Size(192, 164)
        Me.pnlStart.TabIndex = 0
        '
        'ucSubEvent0
        '
        Me.ucSubEvent0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucSubEvent0.Location = New System.Drawing.Point(0, 0)
        Me.ucSubEvent0.Name = "ucSubEvent0"
        Me.ucSubEvent0.Size = New System.Drawing.Size(190, 162)
        Me.ucSubEvent0.TabIndex = 0
        '
        'pnlSep2
        '
        Me.pnlSep2.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSep2.Location = New System.Drawing.Point(394, 0)
        Me.pnlSep2.Name = "pnlSep2"
        Me.pnlSep2.Size = New System.Drawing.Size(10, 164)
        Me.pnlSep2.TabIndex = 1
        '
        'pnlIntermediate
        '
        Me.pnlIntermediate.BackColor = System.Drawing.Color.White
        Me.pnlIntermediate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlIntermediate.Controls.Add(Me.ucSubEvent1)
        Me.pnlIntermediate.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlIntermediate.Location = New System.Drawing.Point(202, 0)
        Me.pnlIntermediate.Name = "pnlIntermediate"
        Me.pnlIntermediate.Size = New System.Drawing.Size(192, 164)
        Me.pnlIntermediate.TabIndex = 2
        '
        'ucSubEvent1
        '
        Me.ucSubEvent1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucSubEvent1.Location = New System.Drawing.Point(0, 0)
        Me.ucSubEvent1.Name = "ucSubEvent1"
        Me.ucSubEvent1.Size = New System.Drawing.Size(190, 162)
        Me.ucSubEvent1.TabIndex = 0
        '
        'pnlSep1
        '
        Me.pnlSep1.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlSep1.Location = New System.Drawing.Point(192, 0)
        Me.pnlSep1.Name = "pnlSep1"
        Me.pnlSep1.Size = New System.Drawing.Size(10, 164)
        Me.pnlSep1.TabIndex = 3
        '
        'pnlEnd
        '
        Me.pnlEnd.BackColor = System.Drawing.Color.White
        Me.pnlEnd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlEnd.Controls.Add(Me.ucSubEvent2)
        Me.pnlEnd.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlEnd.Location = New System.Drawing.Point(0, 0)
        Me.pnlEnd.Name = "pnlEnd"
        Me.pnlEnd.Size = New System.Drawing.Size(192, 164)
        Me.pnlEnd.TabIndex = 4
        '
        'ucSubEvent2
        '
        Me.ucSubEvent2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucSubEvent2.Location = New System.Drawing.Point(0, 0)
        Me.ucSubEvent2.Name = "ucSubEvent2"
        Me.ucSubEvent2.Size = New System.Drawing.Size(190, 162)
        Me.ucSubEvent2.TabIndex = 0
        '
        'pnlOK
        '
        Me.pnlOK.Controls.Add(Me.btnCancel)
        Me.pnlOK.Controls.Add(Me.btnOK)
        Me.pnlOK.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlOK.Location = New System.Drawing.Point(0, 164)
        Me.pnlOK.Name = "pnlOK"
        Me.pnlOK.Size = New System.Drawing.Size(596, 48)
        Me.pnlOK.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.White
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(305, 10)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(127, 29)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.White
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(164, 10)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(127, 29)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'frmEqual
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(596, 212)
        Me.Controls.Add(Me.pnlSubEvevts)
        Me.Controls.Add(Me.pnlOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmEqual"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmEqual"
        Me.pnlSubEvevts.ResumeLayout(False)
        Me.pnlStart.ResumeLayout(False)
        Me.pnlIntermediate.ResumeLayout(False)
        Me.pnlEnd.ResumeLayout(False)
        Me.pnlOK.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlSubEvevts As Panel
    Friend WithEvents pnlStart As Panel
    Friend WithEvents ucSubEvent0 As ucSubEvent
    Friend WithEvents pnlSep2 As Panel
    Friend WithEvents pnlIntermediate As Panel
    Friend WithEvents ucSubEvent1 As ucSubEvent
    Friend WithEvents pnlSep1 As Panel
    Friend WithEvents pnlEnd As Panel
    Friend WithEvents ucSubEvent2 As ucSubEvent
    Friend WithEvents pnlOK As Panel
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnOK As Button
End Class
