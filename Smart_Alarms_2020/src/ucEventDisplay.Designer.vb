<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucEventDisplay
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
        Me.pnlEnd = New System.Windows.Forms.Panel()
        Me.pnlStart = New System.Windows.Forms.Panel()
        Me.pnlMusic = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'pnlEnd
        '
        Me.pnlEnd.BackColor = System.Drawing.Color.Black
        Me.pnlEnd.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlEnd.Location = New System.Drawing.Point(0, 0)
        Me.pnlEnd.Name = "pnlEnd"
        Me.pnlEnd.Size = New System.Drawing.Size(14, 28)
        Me.pnlEnd.TabIndex = 0
        '
        'pnlStart
        '
        Me.pnlStart.BackColor = System.Drawing.Color.Black
        Me.pnlStart.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlStart.Location = New System.Drawing.Point(594, 0)
        Me.pnlStart.Name = "pnlStart"
        Me.pnlStart.Size = New System.Drawing.Size(12, 28)
        Me.pnlStart.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.pnlStart, "XXX")
        '
        'pnlMusic
        '
        Me.pnlMusic.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlMusic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMusic.Location = New System.Drawing.Point(14, 0)
        Me.pnlMusic.Name = "pnlMusic"
        Me.pnlMusic.Size = New System.Drawing.Size(580, 28)
        Me.pnlMusic.TabIndex = 2
        '
        'ucEventDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlMusic)
        Me.Controls.Add(Me.pnlStart)
        Me.Controls.Add(Me.pnlEnd)
        Me.Name = "ucEventDisplay"
        Me.Size = New System.Drawing.Size(606, 28)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlEnd As Panel
    Friend WithEvents pnlStart As Panel
    Friend WithEvents pnlMusic As Panel
    Friend WithEvents ToolTip1 As ToolTip
End Class
