<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucLicenceData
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
        Me.txtPhoneNum = New System.Windows.Forms.TextBox()
        Me.txtMacAddresCode = New System.Windows.Forms.Label()
        Me.txtClientName = New System.Windows.Forms.TextBox()
        Me.txtMailAddress = New System.Windows.Forms.TextBox()
        Me.lblClientName = New System.Windows.Forms.Label()
        Me.lblMailAddress = New System.Windows.Forms.Label()
        Me.txtCityName = New System.Windows.Forms.TextBox()
        Me.lblCityName = New System.Windows.Forms.Label()
        Me.lblMacAddresCode = New System.Windows.Forms.Label()
        Me.lblPhoneNum = New System.Windows.Forms.Label()
        Me.txtContactName = New System.Windows.Forms.TextBox()
        Me.lblContactName = New System.Windows.Forms.Label()
        Me.lblComments = New System.Windows.Forms.Label()
        Me.txtComments = New System.Windows.Forms.TextBox()
        Me.txtClientState = New System.Windows.Forms.TextBox()
        Me.lblState = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtPhoneNum
        '
        Me.txtPhoneNum.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtPhoneNum.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhoneNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtPhoneNum.Location = New System.Drawing.Point(119, 135)
        Me.txtPhoneNum.MaxLength = 40
        Me.txtPhoneNum.Name = "txtPhoneNum"
        Me.txtPhoneNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPhoneNum.Size = New System.Drawing.Size(163, 22)
        Me.txtPhoneNum.TabIndex = 4
        '
        'txtMacAddresCode
        '
        Me.txtMacAddresCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtMacAddresCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.txtMacAddresCode.ForeColor = System.Drawing.Color.Black
        Me.txtMacAddresCode.Location = New System.Drawing.Point(119, 10)
        Me.txtMacAddresCode.Name = "txtMacAddresCode"
        Me.txtMacAddresCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMacAddresCode.Size = New System.Drawing.Size(163, 22)
        Me.txtMacAddresCode.TabIndex = 1
        Me.txtMacAddresCode.Text = "ABCDFEGDASSAS"
        Me.txtMacAddresCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtClientName
        '
        Me.txtClientName.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtClientName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtClientName.Location = New System.Drawing.Point(119, 35)
        Me.txtClientName.MaxLength = 40
        Me.txtClientName.Name = "txtClientName"
        Me.txtClientName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtClientName.Size = New System.Drawing.Size(163, 22)
        Me.txtClientName.TabIndex = 0
        '
        'txtMailAddress
        '
        Me.txtMailAddress.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtMailAddress.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMailAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtMailAddress.Location = New System.Drawing.Point(119, 160)
        Me.txtMailAddress.MaxLength = 40
        Me.txtMailAddress.Name = "txtMailAddress"
        Me.txtMailAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMailAddress.Size = New System.Drawing.Size(163, 22)
        Me.txtMailAddress.TabIndex = 5
        '
        'lblClientName
        '
        Me.lblClientName.BackColor = System.Drawing.Color.Transparent
        Me.lblClientName.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblClientName.ForeColor = System.Drawing.Color.White
        Me.lblClientName.Location = New System.Drawing.Point(5, 37)
        Me.lblClientName.Name = "lblClientName"
        Me.lblClientName.Size = New System.Drawing.Size(109, 19)
        Me.lblClientName.TabIndex = 131
        Me.lblClientName.Text = "שם המוסד"
        Me.lblClientName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMailAddress
        '
        Me.lblMailAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblMailAddress.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblMailAddress.ForeColor = System.Drawing.Color.White
        Me.lblMailAddress.Location = New System.Drawing.Point(5, 162)
        Me.lblMailAddress.Name = "lblMailAddress"
        Me.lblMailAddress.Size = New System.Drawing.Size(109, 19)
        Me.lblMailAddress.TabIndex = 140
        Me.lblMailAddress.Text = "דואר אלקטרוני"
        Me.lblMailAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCityName
        '
        Me.txtCityName.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtCityName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCityName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtCityName.Location = New System.Drawing.Point(119, 60)
        Me.txtCityName.MaxLength = 40
        Me.txtCityName.Name = "txtCityName"
        Me.txtCityName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCityName.Size = New System.Drawing.Size(163, 22)
        Me.txtCityName.TabIndex = 1
        '
        'lblCityName
        '
        Me.lblCityName.BackColor = System.Drawing.Color.Transparent
        Me.lblCityName.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCityName.ForeColor = System.Drawing.Color.White
        Me.lblCityName.Location = New System.Drawing.Point(5, 62)
        Me.lblCityName.Name = "lblCityName"
        Me.lblCityName.Size = New System.Drawing.Size(109, 19)
        Me.lblCityName.TabIndex = 133
        Me.lblCityName.Text = "שם העיר"
        Me.lblCityName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMacAddresCode
        '
        Me.lblMacAddresCode.BackColor = System.Drawing.Color.Transparent
        Me.lblMacAddresCode.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblMacAddresCode.ForeColor = System.Drawing.Color.White
        Me.lblMacAddresCode.Location = New System.Drawing.Point(5, 12)
        Me.lblMacAddresCode.Name = "lblMacAddresCode"
        Me.lblMacAddresCode.Size = New System.Drawing.Size(109, 19)
        Me.lblMacAddresCode.TabIndex = 138
        Me.lblMacAddresCode.Text = "קוד הלקוח"
        Me.lblMacAddresCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPhoneNum
        '
        Me.lblPhoneNum.BackColor = System.Drawing.Color.Transparent
        Me.lblPhoneNum.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblPhoneNum.ForeColor = System.Drawing.Color.White
        Me.lblPhoneNum.Location = New System.Drawing.Point(5, 137)
        Me.lblPhoneNum.Name = "lblPhoneNum"
        Me.lblPhoneNum.Size = New System.Drawing.Size(109, 19)
        Me.lblPhoneNum.TabIndex = 134
        Me.lblPhoneNum.Text = "מספר טלפון"
        Me.lblPhoneNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContactName
        '
        Me.txtContactName.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtContactName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContactName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtContactName.Location = New System.Drawing.Point(119, 110)
        Me.txtContactName.MaxLength = 40
        Me.txtContactName.Name = "txtContactName"
        Me.txtContactName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtContactName.Size = New System.Drawing.Size(163, 22)
        Me.txtContactName.TabIndex = 3
        '
        'lblContactName
        '
        Me.lblContactName.BackColor = System.Drawing.Color.Transparent
        Me.lblContactName.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblContactName.ForeColor = System.Drawing.Color.White
        Me.lblContactName.Location = New System.Drawing.Point(5, 112)
        Me.lblContactName.Name = "lblContactName"
        Me.lblContactName.Size = New System.Drawing.Size(109, 19)
        Me.lblContactName.TabIndex = 136
        Me.lblContactName.Text = "שם איש קשר"
        Me.lblContactName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblComments
        '
        Me.lblComments.BackColor = System.Drawing.Color.Transparent
        Me.lblComments.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblComments.ForeColor = System.Drawing.Color.White
        Me.lblComments.Location = New System.Drawing.Point(5, 187)
        Me.lblComments.Name = "lblComments"
        Me.lblComments.Size = New System.Drawing.Size(109, 19)
        Me.lblComments.TabIndex = 141
        Me.lblComments.Text = "הערות"
        Me.lblComments.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComments
        '
        Me.txtComments.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtComments.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtComments.Location = New System.Drawing.Point(119, 185)
        Me.txtComments.MaxLength = 40
        Me.txtComments.Name = "txtComments"
        Me.txtComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComments.Size = New System.Drawing.Size(163, 22)
        Me.txtComments.TabIndex = 6
        '
        'txtClientState
        '
        Me.txtClientState.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtClientState.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtClientState.Location = New System.Drawing.Point(119, 85)
        Me.txtClientState.MaxLength = 40
        Me.txtClientState.Name = "txtClientState"
        Me.txtClientState.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtClientState.Size = New System.Drawing.Size(163, 22)
        Me.txtClientState.TabIndex = 2
        '
        'lblState
        '
        Me.lblState.BackColor = System.Drawing.Color.Transparent
        Me.lblState.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblState.ForeColor = System.Drawing.Color.White
        Me.lblState.Location = New System.Drawing.Point(5, 87)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(109, 19)
        Me.lblState.TabIndex = 144
        Me.lblState.Text = "שם המדינה"
        Me.lblState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucLicenceData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.G_Blue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.lblState)
        Me.Controls.Add(Me.txtClientState)
        Me.Controls.Add(Me.txtComments)
        Me.Controls.Add(Me.lblComments)
        Me.Controls.Add(Me.txtPhoneNum)
        Me.Controls.Add(Me.txtMacAddresCode)
        Me.Controls.Add(Me.lblMailAddress)
        Me.Controls.Add(Me.txtClientName)
        Me.Controls.Add(Me.lblContactName)
        Me.Controls.Add(Me.txtMailAddress)
        Me.Controls.Add(Me.txtContactName)
        Me.Controls.Add(Me.lblClientName)
        Me.Controls.Add(Me.lblPhoneNum)
        Me.Controls.Add(Me.lblMacAddresCode)
        Me.Controls.Add(Me.txtCityName)
        Me.Controls.Add(Me.lblCityName)
        Me.DoubleBuffered = True
        Me.Name = "ucLicenceData"
        Me.Size = New System.Drawing.Size(289, 215)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtPhoneNum As TextBox
    Friend WithEvents txtMacAddresCode As Label
    Friend WithEvents txtClientName As TextBox
    Friend WithEvents txtMailAddress As TextBox
    Friend WithEvents lblClientName As Label
    Friend WithEvents lblMailAddress As Label
    Friend WithEvents txtCityName As TextBox
    Friend WithEvents lblCityName As Label
    Friend WithEvents lblMacAddresCode As Label
    Friend WithEvents lblPhoneNum As Label
    Friend WithEvents txtContactName As TextBox
    Friend WithEvents lblContactName As Label
    Friend WithEvents lblComments As Label
    Friend WithEvents txtComments As TextBox
    Friend WithEvents txtClientState As TextBox
    Friend WithEvents lblState As Label
End Class
