<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmRegister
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
        Me.lblSpecialCode = New System.Windows.Forms.Label()
        Me.txtSpecialCode = New System.Windows.Forms.TextBox()
        Me.lblWarningCounter = New System.Windows.Forms.Label()
        Me.txtWarningCounter = New System.Windows.Forms.TextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblSpecialCode
        '
        Me.lblSpecialCode.AutoSize = True
        Me.lblSpecialCode.Location = New System.Drawing.Point(12, 15)
        Me.lblSpecialCode.Name = "lblSpecialCode"
        Me.lblSpecialCode.Size = New System.Drawing.Size(70, 13)
        Me.lblSpecialCode.TabIndex = 0
        Me.lblSpecialCode.Text = "Special code"
        '
        'txtSpecialCode
        '
        Me.txtSpecialCode.BackColor = System.Drawing.Color.White
        Me.txtSpecialCode.Location = New System.Drawing.Point(120, 12)
        Me.txtSpecialCode.Name = "txtSpecialCode"
        Me.txtSpecialCode.ReadOnly = True
        Me.txtSpecialCode.Size = New System.Drawing.Size(240, 20)
        Me.txtSpecialCode.TabIndex = 1
        '
        'lblWarningCounter
        '
        Me.lblWarningCounter.AutoSize = True
        Me.lblWarningCounter.Location = New System.Drawing.Point(12, 45)
        Me.lblWarningCounter.Name = "lblWarningCounter"
        Me.lblWarningCounter.Size = New System.Drawing.Size(86, 13)
        Me.lblWarningCounter.TabIndex = 2
        Me.lblWarningCounter.Text = "Warning counter"
        '
        'txtWarningCounter
        '
        Me.txtWarningCounter.BackColor = System.Drawing.Color.White
        Me.txtWarningCounter.Location = New System.Drawing.Point(120, 42)
        Me.txtWarningCounter.Name = "txtWarningCounter"
        Me.txtWarningCounter.ReadOnly = True
        Me.txtWarningCounter.Size = New System.Drawing.Size(240, 20)
        Me.txtWarningCounter.TabIndex = 3
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(145, 78)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 26)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmRegister
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(374, 116)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtWarningCounter)
        Me.Controls.Add(Me.lblWarningCounter)
        Me.Controls.Add(Me.txtSpecialCode)
        Me.Controls.Add(Me.lblSpecialCode)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmRegister"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Registry"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblSpecialCode As Label
    Friend WithEvents txtSpecialCode As TextBox
    Friend WithEvents lblWarningCounter As Label
    Friend WithEvents txtWarningCounter As TextBox
    Friend WithEvents btnClose As Button
End Class
