<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDealerMaster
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ESPLTBAltercode = New ESPLTextBox.ESPLTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ESPLTBName = New ESPLTextBox.ESPLTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ESPLTBAddress = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBAddress1 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBAddress2 = New ESPLTextBox.ESPLTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ESPLTBPhone = New ESPLTextBox.ESPLTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ESPLTBMobile = New ESPLTextBox.ESPLTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ESPLTBMobile1 = New ESPLTextBox.ESPLTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ESPLTBEmail = New ESPLTextBox.ESPLTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ESPLTBDesignation = New ESPLTextBox.ESPLTextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ESPLTBStatus = New ESPLTextBox.ESPLTextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ESPLTBAcmCode = New ESPLTextBox.ESPLTextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ESPLTBCommision = New ESPLTextBox.ESPLTextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ESPLTBCommAMC = New ESPLTextBox.ESPLTextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ESPLTBDOB = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBMOB = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBYOB = New ESPLTextBox.ESPLTextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ESPLTBDOA = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBMOA = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBYOA = New ESPLTextBox.ESPLTextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.chkTds = New System.Windows.Forms.CheckBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Purple
        Me.Label3.Location = New System.Drawing.Point(300, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(300, 42)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Dealer Master"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(5, 93)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 16)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Code :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBAltercode
        '
        Me.ESPLTBAltercode.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAltercode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAltercode.CustomCharacterString = Nothing
        Me.ESPLTBAltercode.ErrorMessage = Nothing
        Me.ESPLTBAltercode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAltercode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAltercode.Location = New System.Drawing.Point(130, 90)
        Me.ESPLTBAltercode.MaxLength = 12
        Me.ESPLTBAltercode.Name = "ESPLTBAltercode"
        Me.ESPLTBAltercode.RegularExpression = ""
        Me.ESPLTBAltercode.Size = New System.Drawing.Size(150, 23)
        Me.ESPLTBAltercode.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(5, 127)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 16)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Name :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBName
        '
        Me.ESPLTBName.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBName.CustomCharacterString = Nothing
        Me.ESPLTBName.ErrorMessage = Nothing
        Me.ESPLTBName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBName.Location = New System.Drawing.Point(130, 124)
        Me.ESPLTBName.Mandatory = True
        Me.ESPLTBName.MaxLength = 50
        Me.ESPLTBName.Name = "ESPLTBName"
        Me.ESPLTBName.RegularExpression = ""
        Me.ESPLTBName.Size = New System.Drawing.Size(290, 23)
        Me.ESPLTBName.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(5, 161)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 16)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "Address :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBAddress
        '
        Me.ESPLTBAddress.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAddress.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAddress.CustomCharacterString = Nothing
        Me.ESPLTBAddress.ErrorMessage = Nothing
        Me.ESPLTBAddress.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAddress.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAddress.Location = New System.Drawing.Point(130, 158)
        Me.ESPLTBAddress.MaxLength = 50
        Me.ESPLTBAddress.Name = "ESPLTBAddress"
        Me.ESPLTBAddress.RegularExpression = ""
        Me.ESPLTBAddress.Size = New System.Drawing.Size(290, 23)
        Me.ESPLTBAddress.TabIndex = 6
        '
        'ESPLTBAddress1
        '
        Me.ESPLTBAddress1.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAddress1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAddress1.CustomCharacterString = Nothing
        Me.ESPLTBAddress1.ErrorMessage = Nothing
        Me.ESPLTBAddress1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAddress1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAddress1.Location = New System.Drawing.Point(130, 192)
        Me.ESPLTBAddress1.MaxLength = 50
        Me.ESPLTBAddress1.Name = "ESPLTBAddress1"
        Me.ESPLTBAddress1.RegularExpression = ""
        Me.ESPLTBAddress1.Size = New System.Drawing.Size(290, 23)
        Me.ESPLTBAddress1.TabIndex = 7
        '
        'ESPLTBAddress2
        '
        Me.ESPLTBAddress2.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAddress2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAddress2.CustomCharacterString = Nothing
        Me.ESPLTBAddress2.ErrorMessage = Nothing
        Me.ESPLTBAddress2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAddress2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAddress2.Location = New System.Drawing.Point(130, 226)
        Me.ESPLTBAddress2.MaxLength = 50
        Me.ESPLTBAddress2.Name = "ESPLTBAddress2"
        Me.ESPLTBAddress2.RegularExpression = ""
        Me.ESPLTBAddress2.Size = New System.Drawing.Size(290, 23)
        Me.ESPLTBAddress2.TabIndex = 8
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(5, 263)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 16)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "Phone :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBPhone
        '
        Me.ESPLTBPhone.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBPhone.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBPhone.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.TelephoneKey
        Me.ESPLTBPhone.CustomCharacterString = Nothing
        Me.ESPLTBPhone.ErrorMessage = Nothing
        Me.ESPLTBPhone.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBPhone.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBPhone.Location = New System.Drawing.Point(130, 260)
        Me.ESPLTBPhone.MaxLength = 20
        Me.ESPLTBPhone.Name = "ESPLTBPhone"
        Me.ESPLTBPhone.RegularExpression = ""
        Me.ESPLTBPhone.Size = New System.Drawing.Size(180, 23)
        Me.ESPLTBPhone.TabIndex = 10
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(5, 297)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 16)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "Mobile :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBMobile
        '
        Me.ESPLTBMobile.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBMobile.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBMobile.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBMobile.CustomCharacterString = Nothing
        Me.ESPLTBMobile.ErrorMessage = Nothing
        Me.ESPLTBMobile.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBMobile.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBMobile.Location = New System.Drawing.Point(130, 294)
        Me.ESPLTBMobile.MaxLength = 10
        Me.ESPLTBMobile.Name = "ESPLTBMobile"
        Me.ESPLTBMobile.RegularExpression = ""
        Me.ESPLTBMobile.Size = New System.Drawing.Size(120, 23)
        Me.ESPLTBMobile.TabIndex = 12
        Me.ESPLTBMobile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(5, 331)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 16)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "Mobile 2 :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBMobile1
        '
        Me.ESPLTBMobile1.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBMobile1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBMobile1.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBMobile1.CustomCharacterString = Nothing
        Me.ESPLTBMobile1.ErrorMessage = Nothing
        Me.ESPLTBMobile1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBMobile1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBMobile1.Location = New System.Drawing.Point(130, 328)
        Me.ESPLTBMobile1.MaxLength = 10
        Me.ESPLTBMobile1.Name = "ESPLTBMobile1"
        Me.ESPLTBMobile1.RegularExpression = ""
        Me.ESPLTBMobile1.Size = New System.Drawing.Size(120, 23)
        Me.ESPLTBMobile1.TabIndex = 14
        Me.ESPLTBMobile1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(5, 365)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 16)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "E-Mail :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBEmail
        '
        Me.ESPLTBEmail.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ESPLTBEmail.CustomCharacterString = Nothing
        Me.ESPLTBEmail.ErrorMessage = Nothing
        Me.ESPLTBEmail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBEmail.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBEmail.Location = New System.Drawing.Point(130, 362)
        Me.ESPLTBEmail.MaxLength = 50
        Me.ESPLTBEmail.Name = "ESPLTBEmail"
        Me.ESPLTBEmail.RegularExpression = ""
        Me.ESPLTBEmail.Size = New System.Drawing.Size(290, 23)
        Me.ESPLTBEmail.TabIndex = 16
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(5, 399)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 16)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "Designation :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBDesignation
        '
        Me.ESPLTBDesignation.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBDesignation.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBDesignation.CustomCharacterString = Nothing
        Me.ESPLTBDesignation.ErrorMessage = Nothing
        Me.ESPLTBDesignation.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBDesignation.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBDesignation.Location = New System.Drawing.Point(130, 396)
        Me.ESPLTBDesignation.MaxLength = 30
        Me.ESPLTBDesignation.Name = "ESPLTBDesignation"
        Me.ESPLTBDesignation.RegularExpression = ""
        Me.ESPLTBDesignation.Size = New System.Drawing.Size(200, 23)
        Me.ESPLTBDesignation.TabIndex = 18
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(440, 93)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 16)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "Status :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBStatus
        '
        Me.ESPLTBStatus.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBStatus.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBStatus.CustomCharacterString = Nothing
        Me.ESPLTBStatus.ErrorMessage = Nothing
        Me.ESPLTBStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBStatus.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBStatus.Location = New System.Drawing.Point(595, 90)
        Me.ESPLTBStatus.MaxLength = 5
        Me.ESPLTBStatus.Name = "ESPLTBStatus"
        Me.ESPLTBStatus.RegularExpression = ""
        Me.ESPLTBStatus.Size = New System.Drawing.Size(76, 23)
        Me.ESPLTBStatus.TabIndex = 20
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(440, 127)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 16)
        Me.Label20.TabIndex = 21
        Me.Label20.Text = "Ledger Code :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBAcmCode
        '
        Me.ESPLTBAcmCode.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAcmCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAcmCode.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBAcmCode.CustomCharacterString = Nothing
        Me.ESPLTBAcmCode.ErrorMessage = Nothing
        Me.ESPLTBAcmCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAcmCode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAcmCode.Location = New System.Drawing.Point(595, 124)
        Me.ESPLTBAcmCode.MaxLength = 8
        Me.ESPLTBAcmCode.Name = "ESPLTBAcmCode"
        Me.ESPLTBAcmCode.RegularExpression = ""
        Me.ESPLTBAcmCode.Size = New System.Drawing.Size(90, 23)
        Me.ESPLTBAcmCode.TabIndex = 22
        Me.ESPLTBAcmCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(440, 161)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 16)
        Me.Label21.TabIndex = 23
        Me.Label21.Text = "Commission % :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBCommision
        '
        Me.ESPLTBCommision.AllowDecimalSeparator = True
        Me.ESPLTBCommision.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBCommision.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBCommision.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Decimal
        Me.ESPLTBCommision.CustomCharacterString = Nothing
        Me.ESPLTBCommision.ErrorMessage = Nothing
        Me.ESPLTBCommision.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBCommision.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBCommision.Location = New System.Drawing.Point(595, 158)
        Me.ESPLTBCommision.MaxLength = 8
        Me.ESPLTBCommision.Name = "ESPLTBCommision"
        Me.ESPLTBCommision.RegularExpression = ""
        Me.ESPLTBCommision.Size = New System.Drawing.Size(90, 23)
        Me.ESPLTBCommision.TabIndex = 24
        Me.ESPLTBCommision.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(440, 195)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 16)
        Me.Label22.TabIndex = 25
        Me.Label22.Text = "AMC Comm. % :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBCommAMC
        '
        Me.ESPLTBCommAMC.AllowDecimalSeparator = True
        Me.ESPLTBCommAMC.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBCommAMC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBCommAMC.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Decimal
        Me.ESPLTBCommAMC.CustomCharacterString = Nothing
        Me.ESPLTBCommAMC.ErrorMessage = Nothing
        Me.ESPLTBCommAMC.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBCommAMC.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBCommAMC.Location = New System.Drawing.Point(595, 192)
        Me.ESPLTBCommAMC.MaxLength = 8
        Me.ESPLTBCommAMC.Name = "ESPLTBCommAMC"
        Me.ESPLTBCommAMC.RegularExpression = ""
        Me.ESPLTBCommAMC.Size = New System.Drawing.Size(90, 23)
        Me.ESPLTBCommAMC.TabIndex = 26
        Me.ESPLTBCommAMC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(440, 229)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 16)
        Me.Label23.TabIndex = 27
        Me.Label23.Text = "Birth Date :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBDOB
        '
        Me.ESPLTBDOB.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBDOB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBDOB.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBDOB.CustomCharacterString = Nothing
        Me.ESPLTBDOB.ErrorMessage = Nothing
        Me.ESPLTBDOB.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBDOB.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBDOB.Location = New System.Drawing.Point(595, 226)
        Me.ESPLTBDOB.MaxLength = 2
        Me.ESPLTBDOB.Name = "ESPLTBDOB"
        Me.ESPLTBDOB.RegularExpression = ""
        Me.ESPLTBDOB.Size = New System.Drawing.Size(40, 23)
        Me.ESPLTBDOB.TabIndex = 28
        Me.ESPLTBDOB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ESPLTBMOB
        '
        Me.ESPLTBMOB.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBMOB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBMOB.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBMOB.CustomCharacterString = Nothing
        Me.ESPLTBMOB.ErrorMessage = Nothing
        Me.ESPLTBMOB.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBMOB.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBMOB.Location = New System.Drawing.Point(640, 226)
        Me.ESPLTBMOB.MaxLength = 2
        Me.ESPLTBMOB.Name = "ESPLTBMOB"
        Me.ESPLTBMOB.RegularExpression = ""
        Me.ESPLTBMOB.Size = New System.Drawing.Size(40, 23)
        Me.ESPLTBMOB.TabIndex = 29
        Me.ESPLTBMOB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ESPLTBYOB
        '
        Me.ESPLTBYOB.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBYOB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBYOB.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBYOB.CustomCharacterString = Nothing
        Me.ESPLTBYOB.ErrorMessage = Nothing
        Me.ESPLTBYOB.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBYOB.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBYOB.Location = New System.Drawing.Point(685, 226)
        Me.ESPLTBYOB.MaxLength = 4
        Me.ESPLTBYOB.Name = "ESPLTBYOB"
        Me.ESPLTBYOB.RegularExpression = ""
        Me.ESPLTBYOB.Size = New System.Drawing.Size(60, 23)
        Me.ESPLTBYOB.TabIndex = 30
        Me.ESPLTBYOB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(440, 263)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 16)
        Me.Label24.TabIndex = 31
        Me.Label24.Text = "Anniversary :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBDOA
        '
        Me.ESPLTBDOA.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBDOA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBDOA.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBDOA.CustomCharacterString = Nothing
        Me.ESPLTBDOA.ErrorMessage = Nothing
        Me.ESPLTBDOA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBDOA.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBDOA.Location = New System.Drawing.Point(595, 260)
        Me.ESPLTBDOA.MaxLength = 2
        Me.ESPLTBDOA.Name = "ESPLTBDOA"
        Me.ESPLTBDOA.RegularExpression = ""
        Me.ESPLTBDOA.Size = New System.Drawing.Size(40, 23)
        Me.ESPLTBDOA.TabIndex = 32
        Me.ESPLTBDOA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ESPLTBMOA
        '
        Me.ESPLTBMOA.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBMOA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBMOA.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBMOA.CustomCharacterString = Nothing
        Me.ESPLTBMOA.ErrorMessage = Nothing
        Me.ESPLTBMOA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBMOA.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBMOA.Location = New System.Drawing.Point(640, 260)
        Me.ESPLTBMOA.MaxLength = 2
        Me.ESPLTBMOA.Name = "ESPLTBMOA"
        Me.ESPLTBMOA.RegularExpression = ""
        Me.ESPLTBMOA.Size = New System.Drawing.Size(40, 23)
        Me.ESPLTBMOA.TabIndex = 33
        Me.ESPLTBMOA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ESPLTBYOA
        '
        Me.ESPLTBYOA.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBYOA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBYOA.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBYOA.CustomCharacterString = Nothing
        Me.ESPLTBYOA.ErrorMessage = Nothing
        Me.ESPLTBYOA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBYOA.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBYOA.Location = New System.Drawing.Point(685, 260)
        Me.ESPLTBYOA.MaxLength = 4
        Me.ESPLTBYOA.Name = "ESPLTBYOA"
        Me.ESPLTBYOA.RegularExpression = ""
        Me.ESPLTBYOA.Size = New System.Drawing.Size(60, 23)
        Me.ESPLTBYOA.TabIndex = 34
        Me.ESPLTBYOA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(750, 229)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(120, 16)
        Me.Label25.TabIndex = 35
        Me.Label25.Text = "(dd mm yyyy)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkTds
        '
        Me.chkTds.AutoSize = True
        Me.chkTds.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTds.ForeColor = System.Drawing.Color.DarkMagenta
        Me.chkTds.Location = New System.Drawing.Point(595, 296)
        Me.chkTds.Name = "chkTds"
        Me.chkTds.Size = New System.Drawing.Size(120, 20)
        Me.chkTds.TabIndex = 36
        Me.chkTds.Text = "TDS"
        Me.chkTds.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Purple
        Me.btnSave.Location = New System.Drawing.Point(290, 440)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(156, 39)
        Me.btnSave.TabIndex = 37
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Purple
        Me.btnClose.Location = New System.Drawing.Point(452, 440)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(156, 39)
        Me.btnClose.TabIndex = 38
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Beige
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.ESPLTBAltercode)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.ESPLTBName)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.ESPLTBAddress)
        Me.GroupBox1.Controls.Add(Me.ESPLTBAddress1)
        Me.GroupBox1.Controls.Add(Me.ESPLTBAddress2)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.ESPLTBPhone)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.ESPLTBMobile)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.ESPLTBMobile1)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.ESPLTBEmail)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.ESPLTBDesignation)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.ESPLTBStatus)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.ESPLTBAcmCode)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.ESPLTBCommision)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.ESPLTBCommAMC)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.ESPLTBDOB)
        Me.GroupBox1.Controls.Add(Me.ESPLTBMOB)
        Me.GroupBox1.Controls.Add(Me.ESPLTBYOB)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.ESPLTBDOA)
        Me.GroupBox1.Controls.Add(Me.ESPLTBMOA)
        Me.GroupBox1.Controls.Add(Me.ESPLTBYOA)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.chkTds)
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Location = New System.Drawing.Point(190, 110)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(900, 495)
        Me.GroupBox1.TabIndex = 39
        Me.GroupBox1.TabStop = False
        '
        'frmDealerMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1282, 756)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmDealerMaster"
        Me.Text = "Dealer Master"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBAltercode As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBName As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBAddress As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBAddress1 As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBAddress2 As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBPhone As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBMobile As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBMobile1 As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBEmail As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBDesignation As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBStatus As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBAcmCode As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBCommision As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBCommAMC As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBDOB As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBMOB As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBYOB As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBDOA As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBMOA As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBYOA As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents chkTds As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
