<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmProtocol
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
        Me.dgProtocol = New System.Windows.Forms.DataGridView()
        CType(Me.dgProtocol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgProtocol
        '
        Me.dgProtocol.AllowUserToAddRows = False
        Me.dgProtocol.AllowUserToDeleteRows = False
        Me.dgProtocol.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgProtocol.BackgroundColor = System.Drawing.Color.White
        Me.dgProtocol.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgProtocol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgProtocol.Location = New System.Drawing.Point(0, 0)
        Me.dgProtocol.Name = "dgProtocol"
        Me.dgProtocol.ReadOnly = True
        Me.dgProtocol.RowHeadersVisible = False
        Me.dgProtocol.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgProtocol.Size = New System.Drawing.Size(684, 411)
        Me.dgProtocol.TabIndex = 0
        '
        'frmProtocol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 411)
        Me.Controls.Add(Me.dgProtocol)
        Me.MinimizeBox = False
        Me.Name = "frmProtocol"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Protocol"
        CType(Me.dgProtocol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgProtocol As DataGridView
End Class
