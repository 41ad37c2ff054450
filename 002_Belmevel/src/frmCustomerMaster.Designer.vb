Partial Class frmCustomerMaster
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnClose1 = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.ESPLTBCode = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBCityCode = New ESPLTextBox.ESPLTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbState = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ESPLTBAreaCode = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBAreaName = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBTypeName = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBTypeCode = New ESPLTextBox.ESPLTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ESPLTBSmanName = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBSmanCode = New ESPLTextBox.ESPLTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ESPLTBDealerName = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBDealerCode = New ESPLTextBox.ESPLTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.gbContact = New System.Windows.Forms.GroupBox()
        Me.Btndelete = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.GridContact = New System.Windows.Forms.DataGridView()
        Me.mName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mobile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Desgn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Division = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbExtra = New System.Windows.Forms.GroupBox()
        Me.txtBranch = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtExtraServInvRem = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtStaticIP = New System.Windows.Forms.TextBox()
        Me.txtStaticID = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.chkEinvBilling = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtAppCity = New System.Windows.Forms.TextBox()
        Me.chkGlobalAPP = New System.Windows.Forms.CheckBox()
        Me.txtGSTNo = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lblDay = New System.Windows.Forms.Label()
        Me.chkNoGSTN = New System.Windows.Forms.CheckBox()
        Me.txtRemarks = New System.Windows.Forms.TextBox()
        Me.dtpRemarks = New System.Windows.Forms.DateTimePicker()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.dtpInactiveDate = New System.Windows.Forms.DateTimePicker()
        Me.chkCentral = New System.Windows.Forms.CheckBox()
        Me.ESPLTBStatus = New ESPLTextBox.ESPLTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmbDC = New System.Windows.Forms.ComboBox()
        Me.ESPLTBAbop = New ESPLTextBox.ESPLTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ESPLTBEmail = New ESPLTextBox.ESPLTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ESPLTBReference = New ESPLTextBox.ESPLTextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.gpbContact = New System.Windows.Forms.GroupBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.btnContactCancel = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtemail = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtdivison = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtdesignation = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtmobile = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btnContactSave = New System.Windows.Forms.Button()
        Me.txtname = New System.Windows.Forms.TextBox()
        Me.gbPayment = New System.Windows.Forms.GroupBox()
        Me.chkHYrAMC = New System.Windows.Forms.CheckBox()
        Me.lblNewAMC = New System.Windows.Forms.Label()
        Me.lblNoOfUsers = New System.Windows.Forms.Label()
        Me.ESPLTBNodeAMC = New ESPLTextBox.ESPLTextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ESPLTBBasicAMC = New ESPLTextBox.ESPLTextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtAMCNarr = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.CmbSupportCat = New System.Windows.Forms.ComboBox()
        Me.lblUser = New System.Windows.Forms.Label()
        Me.txtAmcqty = New System.Windows.Forms.TextBox()
        Me.chkAutoGen = New System.Windows.Forms.CheckBox()
        Me.chkSQL = New System.Windows.Forms.CheckBox()
        Me.rbAMC = New System.Windows.Forms.RadioButton()
        Me.rbCash = New System.Windows.Forms.RadioButton()
        Me.ESPLTBAMCAmount = New ESPLTextBox.ESPLTextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ESPLTBRegAmount = New ESPLTextBox.ESPLTextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.dtpAMCDate = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dtpRegDate = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ESPLTBCityName = New ESPLTextBox.ESPLTextBox()
        Me.txtInvName = New ESPLTextBox.ESPLTextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ChkInvName = New System.Windows.Forms.CheckBox()
        Me.txtInvAddress = New ESPLTextBox.ESPLTextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtInvAddress1 = New ESPLTextBox.ESPLTextBox()
        Me.txtInvAddress2 = New ESPLTextBox.ESPLTextBox()
        Me.txtCustName = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.txtPhone1 = New System.Windows.Forms.TextBox()
        Me.txtAlias = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblStateCode = New System.Windows.Forms.Label()
        Me.gbPincode = New System.Windows.Forms.GroupBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.lblPinCode2 = New System.Windows.Forms.Label()
        Me.lblPinCode1 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtSQLVersion = New ESPLTextBox.ESPLTextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtDataSep = New ESPLTextBox.ESPLTextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtNameChange = New System.Windows.Forms.TextBox()
        Me.dtpNameChange = New System.Windows.Forms.DateTimePicker()
        Me.ESPLTBPinCode = New ESPLTextBox.ESPLTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtCityStr = New System.Windows.Forms.TextBox()
        Me.txtGroupName = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.gbContact.SuspendLayout()
        CType(Me.GridContact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbExtra.SuspendLayout()
        Me.gpbContact.SuspendLayout()
        Me.gbPayment.SuspendLayout()
        Me.gbPincode.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(48, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Code"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(26, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Name"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(26, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Address"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(26, 132)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 16)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Phone"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnClose1
        '
        Me.btnClose1.BackColor = System.Drawing.Color.White
        Me.btnClose1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose1.ForeColor = System.Drawing.Color.Purple
        Me.btnClose1.Location = New System.Drawing.Point(1094, 495)
        Me.btnClose1.Name = "btnClose1"
        Me.btnClose1.Size = New System.Drawing.Size(156, 39)
        Me.btnClose1.TabIndex = 42
        Me.btnClose1.TabStop = False
        Me.btnClose1.Text = "Close"
        Me.btnClose1.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Purple
        Me.btnSave.Location = New System.Drawing.Point(937, 495)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(156, 39)
        Me.btnSave.TabIndex = 41
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'ESPLTBCode
        '
        Me.ESPLTBCode.AutoSkip = False
        Me.ESPLTBCode.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBCode.CustomCharacterString = Nothing
        Me.ESPLTBCode.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.SLASH
        Me.ESPLTBCode.ErrorMessage = Nothing
        Me.ESPLTBCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBCode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBCode.Location = New System.Drawing.Point(94, 34)
        Me.ESPLTBCode.MaxLength = 10
        Me.ESPLTBCode.Name = "ESPLTBCode"
        Me.ESPLTBCode.RegularExpression = ""
        Me.ESPLTBCode.Size = New System.Drawing.Size(95, 23)
        Me.ESPLTBCode.TabIndex = 2
        Me.ESPLTBCode.TabStop = False
        '
        'ESPLTBCityCode
        '
        Me.ESPLTBCityCode.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.[Nothing]
        Me.ESPLTBCityCode.AutoSkip = False
        Me.ESPLTBCityCode.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBCityCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBCityCode.CustomCharacterString = Nothing
        Me.ESPLTBCityCode.Enabled = False
        Me.ESPLTBCityCode.ErrorMessage = Nothing
        Me.ESPLTBCityCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBCityCode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBCityCode.Location = New System.Drawing.Point(93, 202)
        Me.ESPLTBCityCode.MaxLength = 10
        Me.ESPLTBCityCode.Name = "ESPLTBCityCode"
        Me.ESPLTBCityCode.RegularExpression = ""
        Me.ESPLTBCityCode.Size = New System.Drawing.Size(147, 23)
        Me.ESPLTBCityCode.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(60, 259)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 16)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "PIN"
        '
        'cmbState
        '
        Me.cmbState.BackColor = System.Drawing.Color.LightCyan
        Me.cmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbState.Enabled = False
        Me.cmbState.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbState.ForeColor = System.Drawing.Color.DarkMagenta
        Me.cmbState.Location = New System.Drawing.Point(93, 229)
        Me.cmbState.Name = "cmbState"
        Me.cmbState.Size = New System.Drawing.Size(274, 24)
        Me.cmbState.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(26, 232)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 16)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "State"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(26, 204)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "City"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(26, 181)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Area"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBAreaCode
        '
        Me.ESPLTBAreaCode.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.[Nothing]
        Me.ESPLTBAreaCode.AutoSkip = False
        Me.ESPLTBAreaCode.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAreaCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAreaCode.CustomCharacterString = Nothing
        Me.ESPLTBAreaCode.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.SLASH
        Me.ESPLTBAreaCode.ErrorMessage = Nothing
        Me.ESPLTBAreaCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAreaCode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAreaCode.Location = New System.Drawing.Point(93, 178)
        Me.ESPLTBAreaCode.MaxLength = 10
        Me.ESPLTBAreaCode.Name = "ESPLTBAreaCode"
        Me.ESPLTBAreaCode.RegularExpression = ""
        Me.ESPLTBAreaCode.Size = New System.Drawing.Size(147, 23)
        Me.ESPLTBAreaCode.TabIndex = 12
        '
        'ESPLTBAreaName
        '
        Me.ESPLTBAreaName.AutoSkip = False
        Me.ESPLTBAreaName.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAreaName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAreaName.CustomCharacterString = Nothing
        Me.ESPLTBAreaName.Enabled = False
        Me.ESPLTBAreaName.ErrorMessage = Nothing
        Me.ESPLTBAreaName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAreaName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAreaName.Location = New System.Drawing.Point(241, 179)
        Me.ESPLTBAreaName.Mandatory = True
        Me.ESPLTBAreaName.MaxLength = 50
        Me.ESPLTBAreaName.Name = "ESPLTBAreaName"
        Me.ESPLTBAreaName.RegularExpression = ""
        Me.ESPLTBAreaName.Size = New System.Drawing.Size(316, 23)
        Me.ESPLTBAreaName.TabIndex = 13
        '
        'ESPLTBTypeName
        '
        Me.ESPLTBTypeName.AutoSkip = False
        Me.ESPLTBTypeName.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBTypeName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBTypeName.CustomCharacterString = Nothing
        Me.ESPLTBTypeName.Enabled = False
        Me.ESPLTBTypeName.ErrorMessage = Nothing
        Me.ESPLTBTypeName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBTypeName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBTypeName.Location = New System.Drawing.Point(225, 282)
        Me.ESPLTBTypeName.Mandatory = True
        Me.ESPLTBTypeName.MaxLength = 50
        Me.ESPLTBTypeName.Name = "ESPLTBTypeName"
        Me.ESPLTBTypeName.RegularExpression = ""
        Me.ESPLTBTypeName.Size = New System.Drawing.Size(331, 23)
        Me.ESPLTBTypeName.TabIndex = 23
        '
        'ESPLTBTypeCode
        '
        Me.ESPLTBTypeCode.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.[Nothing]
        Me.ESPLTBTypeCode.AutoSkip = False
        Me.ESPLTBTypeCode.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBTypeCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBTypeCode.CustomCharacterString = Nothing
        Me.ESPLTBTypeCode.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.SLASH
        Me.ESPLTBTypeCode.ErrorMessage = Nothing
        Me.ESPLTBTypeCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBTypeCode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBTypeCode.Location = New System.Drawing.Point(93, 282)
        Me.ESPLTBTypeCode.MaxLength = 10
        Me.ESPLTBTypeCode.Name = "ESPLTBTypeCode"
        Me.ESPLTBTypeCode.RegularExpression = ""
        Me.ESPLTBTypeCode.Size = New System.Drawing.Size(131, 23)
        Me.ESPLTBTypeCode.TabIndex = 22
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(26, 285)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(67, 16)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "Type"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBSmanName
        '
        Me.ESPLTBSmanName.AutoSkip = False
        Me.ESPLTBSmanName.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBSmanName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBSmanName.CustomCharacterString = Nothing
        Me.ESPLTBSmanName.Enabled = False
        Me.ESPLTBSmanName.ErrorMessage = Nothing
        Me.ESPLTBSmanName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBSmanName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBSmanName.Location = New System.Drawing.Point(225, 307)
        Me.ESPLTBSmanName.Mandatory = True
        Me.ESPLTBSmanName.MaxLength = 50
        Me.ESPLTBSmanName.Name = "ESPLTBSmanName"
        Me.ESPLTBSmanName.RegularExpression = ""
        Me.ESPLTBSmanName.Size = New System.Drawing.Size(331, 23)
        Me.ESPLTBSmanName.TabIndex = 26
        '
        'ESPLTBSmanCode
        '
        Me.ESPLTBSmanCode.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.[Nothing]
        Me.ESPLTBSmanCode.AutoSkip = False
        Me.ESPLTBSmanCode.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBSmanCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBSmanCode.CustomCharacterString = Nothing
        Me.ESPLTBSmanCode.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.SLASH
        Me.ESPLTBSmanCode.ErrorMessage = Nothing
        Me.ESPLTBSmanCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBSmanCode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBSmanCode.Location = New System.Drawing.Point(93, 306)
        Me.ESPLTBSmanCode.MaxLength = 10
        Me.ESPLTBSmanCode.Name = "ESPLTBSmanCode"
        Me.ESPLTBSmanCode.RegularExpression = ""
        Me.ESPLTBSmanCode.Size = New System.Drawing.Size(131, 23)
        Me.ESPLTBSmanCode.TabIndex = 25
        Me.ESPLTBSmanCode.Text = "00"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(26, 310)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 16)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "S.Man"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBDealerName
        '
        Me.ESPLTBDealerName.AutoSkip = False
        Me.ESPLTBDealerName.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBDealerName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBDealerName.CustomCharacterString = Nothing
        Me.ESPLTBDealerName.Enabled = False
        Me.ESPLTBDealerName.ErrorMessage = Nothing
        Me.ESPLTBDealerName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBDealerName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBDealerName.Location = New System.Drawing.Point(225, 330)
        Me.ESPLTBDealerName.Mandatory = True
        Me.ESPLTBDealerName.MaxLength = 50
        Me.ESPLTBDealerName.Name = "ESPLTBDealerName"
        Me.ESPLTBDealerName.RegularExpression = ""
        Me.ESPLTBDealerName.Size = New System.Drawing.Size(331, 23)
        Me.ESPLTBDealerName.TabIndex = 29
        '
        'ESPLTBDealerCode
        '
        Me.ESPLTBDealerCode.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.[Nothing]
        Me.ESPLTBDealerCode.AutoSkip = False
        Me.ESPLTBDealerCode.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBDealerCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBDealerCode.CustomCharacterString = Nothing
        Me.ESPLTBDealerCode.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.SLASH
        Me.ESPLTBDealerCode.ErrorMessage = Nothing
        Me.ESPLTBDealerCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBDealerCode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBDealerCode.Location = New System.Drawing.Point(93, 330)
        Me.ESPLTBDealerCode.MaxLength = 10
        Me.ESPLTBDealerCode.Name = "ESPLTBDealerCode"
        Me.ESPLTBDealerCode.RegularExpression = ""
        Me.ESPLTBDealerCode.Size = New System.Drawing.Size(131, 23)
        Me.ESPLTBDealerCode.TabIndex = 28
        Me.ESPLTBDealerCode.Text = "00"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(26, 333)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(67, 16)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "Dealer"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbContact
        '
        Me.gbContact.BackColor = System.Drawing.Color.Beige
        Me.gbContact.Controls.Add(Me.Btndelete)
        Me.gbContact.Controls.Add(Me.btnAdd)
        Me.gbContact.Controls.Add(Me.btnEdit)
        Me.gbContact.Controls.Add(Me.GridContact)
        Me.gbContact.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbContact.ForeColor = System.Drawing.Color.MidnightBlue
        Me.gbContact.Location = New System.Drawing.Point(29, 565)
        Me.gbContact.Name = "gbContact"
        Me.gbContact.Size = New System.Drawing.Size(1227, 306)
        Me.gbContact.TabIndex = 0
        Me.gbContact.TabStop = False
        Me.gbContact.Text = "&Contact"
        '
        'Btndelete
        '
        Me.Btndelete.BackColor = System.Drawing.Color.MistyRose
        Me.Btndelete.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btndelete.ForeColor = System.Drawing.Color.Purple
        Me.Btndelete.Location = New System.Drawing.Point(196, 272)
        Me.Btndelete.Name = "Btndelete"
        Me.Btndelete.Size = New System.Drawing.Size(95, 28)
        Me.Btndelete.TabIndex = 3
        Me.Btndelete.TabStop = False
        Me.Btndelete.Text = "&Delete"
        Me.Btndelete.UseVisualStyleBackColor = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.MistyRose
        Me.btnAdd.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Purple
        Me.btnAdd.Location = New System.Drawing.Point(6, 272)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(95, 28)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.TabStop = False
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'btnEdit
        '
        Me.btnEdit.BackColor = System.Drawing.Color.MistyRose
        Me.btnEdit.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.ForeColor = System.Drawing.Color.Purple
        Me.btnEdit.Location = New System.Drawing.Point(101, 272)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(95, 28)
        Me.btnEdit.TabIndex = 2
        Me.btnEdit.TabStop = False
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.UseVisualStyleBackColor = False
        '
        'GridContact
        '
        Me.GridContact.AllowUserToAddRows = False
        Me.GridContact.AllowUserToDeleteRows = False
        Me.GridContact.BackgroundColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.Info
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridContact.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridContact.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridContact.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.mName, Me.Mobile, Me.Desgn, Me.Division, Me.Email})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridContact.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridContact.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridContact.EnableHeadersVisualStyles = False
        Me.GridContact.Location = New System.Drawing.Point(5, 19)
        Me.GridContact.MultiSelect = False
        Me.GridContact.Name = "GridContact"
        Me.GridContact.RowHeadersVisible = False
        Me.GridContact.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridContact.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridContact.Size = New System.Drawing.Size(1210, 245)
        Me.GridContact.TabIndex = 0
        Me.GridContact.TabStop = False
        '
        'mName
        '
        Me.mName.HeaderText = "NAME"
        Me.mName.Name = "mName"
        Me.mName.Width = 250
        '
        'Mobile
        '
        Me.Mobile.HeaderText = "MOBILE"
        Me.Mobile.Name = "Mobile"
        Me.Mobile.Width = 110
        '
        'Desgn
        '
        Me.Desgn.HeaderText = "DESIGNATION"
        Me.Desgn.Name = "Desgn"
        Me.Desgn.Width = 250
        '
        'Division
        '
        Me.Division.HeaderText = "DIVISION"
        Me.Division.Name = "Division"
        '
        'Email
        '
        Me.Email.HeaderText = "EMAIL"
        Me.Email.Name = "Email"
        Me.Email.Width = 480
        '
        'gbExtra
        '
        Me.gbExtra.BackColor = System.Drawing.Color.Linen
        Me.gbExtra.Controls.Add(Me.txtBranch)
        Me.gbExtra.Controls.Add(Me.Label44)
        Me.gbExtra.Controls.Add(Me.txtExtraServInvRem)
        Me.gbExtra.Controls.Add(Me.Label38)
        Me.gbExtra.Controls.Add(Me.txtStaticIP)
        Me.gbExtra.Controls.Add(Me.txtStaticID)
        Me.gbExtra.Controls.Add(Me.Label33)
        Me.gbExtra.Controls.Add(Me.Label32)
        Me.gbExtra.Controls.Add(Me.chkEinvBilling)
        Me.gbExtra.Controls.Add(Me.Label11)
        Me.gbExtra.Controls.Add(Me.txtAppCity)
        Me.gbExtra.Controls.Add(Me.chkGlobalAPP)
        Me.gbExtra.Controls.Add(Me.txtGSTNo)
        Me.gbExtra.Controls.Add(Me.Label40)
        Me.gbExtra.Controls.Add(Me.lblDay)
        Me.gbExtra.Controls.Add(Me.chkNoGSTN)
        Me.gbExtra.Controls.Add(Me.txtRemarks)
        Me.gbExtra.Controls.Add(Me.dtpRemarks)
        Me.gbExtra.Controls.Add(Me.Label35)
        Me.gbExtra.Controls.Add(Me.Label34)
        Me.gbExtra.Controls.Add(Me.dtpInactiveDate)
        Me.gbExtra.Controls.Add(Me.chkCentral)
        Me.gbExtra.Controls.Add(Me.ESPLTBStatus)
        Me.gbExtra.Controls.Add(Me.Label18)
        Me.gbExtra.Controls.Add(Me.cmbDC)
        Me.gbExtra.Controls.Add(Me.ESPLTBAbop)
        Me.gbExtra.Controls.Add(Me.Label17)
        Me.gbExtra.Controls.Add(Me.ESPLTBEmail)
        Me.gbExtra.Controls.Add(Me.Label12)
        Me.gbExtra.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbExtra.ForeColor = System.Drawing.Color.Purple
        Me.gbExtra.Location = New System.Drawing.Point(569, 146)
        Me.gbExtra.Name = "gbExtra"
        Me.gbExtra.Size = New System.Drawing.Size(700, 286)
        Me.gbExtra.TabIndex = 40
        Me.gbExtra.TabStop = False
        Me.gbExtra.Text = "E&xtra"
        '
        'txtBranch
        '
        Me.txtBranch.BackColor = System.Drawing.Color.LightCyan
        Me.txtBranch.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBranch.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtBranch.Location = New System.Drawing.Point(64, 130)
        Me.txtBranch.MaxLength = 25
        Me.txtBranch.Name = "txtBranch"
        Me.txtBranch.Size = New System.Drawing.Size(238, 23)
        Me.txtBranch.TabIndex = 104
        Me.txtBranch.TabStop = False
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(2, 133)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(60, 16)
        Me.Label44.TabIndex = 103
        Me.Label44.Text = "Branch"
        '
        'txtExtraServInvRem
        '
        Me.txtExtraServInvRem.BackColor = System.Drawing.Color.LightCyan
        Me.txtExtraServInvRem.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtraServInvRem.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtExtraServInvRem.Location = New System.Drawing.Point(456, 130)
        Me.txtExtraServInvRem.MaxLength = 25
        Me.txtExtraServInvRem.Name = "txtExtraServInvRem"
        Me.txtExtraServInvRem.Size = New System.Drawing.Size(238, 23)
        Me.txtExtraServInvRem.TabIndex = 102
        Me.txtExtraServInvRem.TabStop = False
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(307, 133)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(148, 16)
        Me.Label38.TabIndex = 101
        Me.Label38.Text = "Extra Ser.Inv.Rem."
        '
        'txtStaticIP
        '
        Me.txtStaticIP.BackColor = System.Drawing.Color.LightCyan
        Me.txtStaticIP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtStaticIP.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStaticIP.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtStaticIP.Location = New System.Drawing.Point(399, 101)
        Me.txtStaticIP.MaxLength = 30
        Me.txtStaticIP.Name = "txtStaticIP"
        Me.txtStaticIP.Size = New System.Drawing.Size(274, 23)
        Me.txtStaticIP.TabIndex = 59
        Me.txtStaticIP.TabStop = False
        '
        'txtStaticID
        '
        Me.txtStaticID.BackColor = System.Drawing.Color.LightCyan
        Me.txtStaticID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtStaticID.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStaticID.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtStaticID.Location = New System.Drawing.Point(83, 101)
        Me.txtStaticID.MaxLength = 20
        Me.txtStaticID.Name = "txtStaticID"
        Me.txtStaticID.Size = New System.Drawing.Size(203, 23)
        Me.txtStaticID.TabIndex = 58
        Me.txtStaticID.TabStop = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(2, 104)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(70, 16)
        Me.Label33.TabIndex = 57
        Me.Label33.Text = "Static ID"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(326, 104)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(69, 16)
        Me.Label32.TabIndex = 56
        Me.Label32.Text = "Static IP"
        '
        'chkEinvBilling
        '
        Me.chkEinvBilling.AutoSize = True
        Me.chkEinvBilling.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEinvBilling.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEinvBilling.ForeColor = System.Drawing.Color.Black
        Me.chkEinvBilling.Location = New System.Drawing.Point(535, 72)
        Me.chkEinvBilling.Name = "chkEinvBilling"
        Me.chkEinvBilling.Size = New System.Drawing.Size(138, 20)
        Me.chkEinvBilling.TabIndex = 55
        Me.chkEinvBilling.TabStop = False
        Me.chkEinvBilling.Text = "EInvoice Billing"
        Me.chkEinvBilling.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(118, 74)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 16)
        Me.Label11.TabIndex = 54
        Me.Label11.Text = "City"
        '
        'txtAppCity
        '
        Me.txtAppCity.BackColor = System.Drawing.Color.LightCyan
        Me.txtAppCity.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAppCity.Enabled = False
        Me.txtAppCity.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAppCity.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtAppCity.Location = New System.Drawing.Point(161, 72)
        Me.txtAppCity.MaxLength = 20
        Me.txtAppCity.Name = "txtAppCity"
        Me.txtAppCity.Size = New System.Drawing.Size(203, 23)
        Me.txtAppCity.TabIndex = 53
        Me.txtAppCity.TabStop = False
        '
        'chkGlobalAPP
        '
        Me.chkGlobalAPP.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGlobalAPP.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGlobalAPP.ForeColor = System.Drawing.Color.Black
        Me.chkGlobalAPP.Location = New System.Drawing.Point(2, 72)
        Me.chkGlobalAPP.Name = "chkGlobalAPP"
        Me.chkGlobalAPP.Size = New System.Drawing.Size(105, 20)
        Me.chkGlobalAPP.TabIndex = 52
        Me.chkGlobalAPP.TabStop = False
        Me.chkGlobalAPP.Text = "Global APP"
        Me.chkGlobalAPP.UseVisualStyleBackColor = True
        '
        'txtGSTNo
        '
        Me.txtGSTNo.BackColor = System.Drawing.Color.LightCyan
        Me.txtGSTNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGSTNo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGSTNo.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtGSTNo.Location = New System.Drawing.Point(506, 253)
        Me.txtGSTNo.MaxLength = 15
        Me.txtGSTNo.Name = "txtGSTNo"
        Me.txtGSTNo.Size = New System.Drawing.Size(161, 23)
        Me.txtGSTNo.TabIndex = 51
        Me.txtGSTNo.TabStop = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(441, 256)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(63, 16)
        Me.Label40.TabIndex = 48
        Me.Label40.Text = "GST No."
        '
        'lblDay
        '
        Me.lblDay.AutoSize = True
        Me.lblDay.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDay.ForeColor = System.Drawing.Color.Maroon
        Me.lblDay.Location = New System.Drawing.Point(247, 257)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(33, 14)
        Me.lblDay.TabIndex = 50
        Me.lblDay.Text = "Day"
        Me.lblDay.Visible = False
        '
        'chkNoGSTN
        '
        Me.chkNoGSTN.AutoSize = True
        Me.chkNoGSTN.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNoGSTN.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoGSTN.ForeColor = System.Drawing.Color.Black
        Me.chkNoGSTN.Location = New System.Drawing.Point(343, 256)
        Me.chkNoGSTN.Name = "chkNoGSTN"
        Me.chkNoGSTN.Size = New System.Drawing.Size(93, 20)
        Me.chkNoGSTN.TabIndex = 11
        Me.chkNoGSTN.TabStop = False
        Me.chkNoGSTN.Text = "No GSTIN"
        Me.chkNoGSTN.UseVisualStyleBackColor = True
        '
        'txtRemarks
        '
        Me.txtRemarks.BackColor = System.Drawing.Color.LightCyan
        Me.txtRemarks.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRemarks.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtRemarks.Location = New System.Drawing.Point(103, 226)
        Me.txtRemarks.MaxLength = 250
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(563, 23)
        Me.txtRemarks.TabIndex = 49
        Me.txtRemarks.TabStop = False
        '
        'dtpRemarks
        '
        Me.dtpRemarks.CustomFormat = "dd-MMM-yyyy"
        Me.dtpRemarks.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRemarks.Location = New System.Drawing.Point(104, 253)
        Me.dtpRemarks.Name = "dtpRemarks"
        Me.dtpRemarks.Size = New System.Drawing.Size(140, 23)
        Me.dtpRemarks.TabIndex = 48
        Me.dtpRemarks.TabStop = False
        Me.dtpRemarks.Value = New Date(2013, 8, 29, 0, 0, 0, 0)
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(18, 256)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(83, 16)
        Me.Label35.TabIndex = 47
        Me.Label35.Text = "Rem. Date"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(29, 227)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(71, 16)
        Me.Label34.TabIndex = 46
        Me.Label34.Text = "Remarks"
        '
        'dtpInactiveDate
        '
        Me.dtpInactiveDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtpInactiveDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpInactiveDate.Location = New System.Drawing.Point(527, 15)
        Me.dtpInactiveDate.Name = "dtpInactiveDate"
        Me.dtpInactiveDate.Size = New System.Drawing.Size(145, 23)
        Me.dtpInactiveDate.TabIndex = 7
        '
        'chkCentral
        '
        Me.chkCentral.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCentral.Enabled = False
        Me.chkCentral.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCentral.ForeColor = System.Drawing.Color.Black
        Me.chkCentral.Location = New System.Drawing.Point(266, 17)
        Me.chkCentral.Name = "chkCentral"
        Me.chkCentral.Size = New System.Drawing.Size(81, 20)
        Me.chkCentral.TabIndex = 10
        Me.chkCentral.TabStop = False
        Me.chkCentral.Text = "Central        "
        Me.chkCentral.UseVisualStyleBackColor = True
        '
        'ESPLTBStatus
        '
        Me.ESPLTBStatus.AutoSkip = False
        Me.ESPLTBStatus.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBStatus.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBStatus.CustomCharacterString = Nothing
        Me.ESPLTBStatus.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.SLASH
        Me.ESPLTBStatus.ErrorMessage = Nothing
        Me.ESPLTBStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBStatus.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBStatus.Location = New System.Drawing.Point(473, 15)
        Me.ESPLTBStatus.MaxLength = 5
        Me.ESPLTBStatus.Name = "ESPLTBStatus"
        Me.ESPLTBStatus.RegularExpression = ""
        Me.ESPLTBStatus.Size = New System.Drawing.Size(44, 23)
        Me.ESPLTBStatus.TabIndex = 6
        Me.ESPLTBStatus.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(416, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 16)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "Status"
        '
        'cmbDC
        '
        Me.cmbDC.BackColor = System.Drawing.Color.LightCyan
        Me.cmbDC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDC.Enabled = False
        Me.cmbDC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDC.ForeColor = System.Drawing.Color.DarkMagenta
        Me.cmbDC.FormattingEnabled = True
        Me.cmbDC.Items.AddRange(New Object() {"Dr", "Cr"})
        Me.cmbDC.Location = New System.Drawing.Point(200, 16)
        Me.cmbDC.Name = "cmbDC"
        Me.cmbDC.Size = New System.Drawing.Size(41, 24)
        Me.cmbDC.TabIndex = 2
        Me.cmbDC.TabStop = False
        '
        'ESPLTBAbop
        '
        Me.ESPLTBAbop.AllowDecimalSeparator = True
        Me.ESPLTBAbop.AutoSkip = False
        Me.ESPLTBAbop.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAbop.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAbop.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.IsDecimal
        Me.ESPLTBAbop.CustomCharacterString = Nothing
        Me.ESPLTBAbop.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.SLASH
        Me.ESPLTBAbop.Enabled = False
        Me.ESPLTBAbop.ErrorMessage = Nothing
        Me.ESPLTBAbop.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAbop.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAbop.Location = New System.Drawing.Point(99, 16)
        Me.ESPLTBAbop.MaxLength = 10
        Me.ESPLTBAbop.Name = "ESPLTBAbop"
        Me.ESPLTBAbop.RegularExpression = ""
        Me.ESPLTBAbop.Size = New System.Drawing.Size(100, 23)
        Me.ESPLTBAbop.TabIndex = 1
        Me.ESPLTBAbop.TabStop = False
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(2, 19)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 16)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Op Balance"
        '
        'ESPLTBEmail
        '
        Me.ESPLTBEmail.AutoSkip = False
        Me.ESPLTBEmail.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.ESPLTBEmail.CustomCharacterString = Nothing
        Me.ESPLTBEmail.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.SLASH
        Me.ESPLTBEmail.ErrorMessage = Nothing
        Me.ESPLTBEmail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBEmail.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBEmail.Location = New System.Drawing.Point(58, 43)
        Me.ESPLTBEmail.MaxLength = 255
        Me.ESPLTBEmail.Name = "ESPLTBEmail"
        Me.ESPLTBEmail.RegularExpression = ""
        Me.ESPLTBEmail.Size = New System.Drawing.Size(615, 23)
        Me.ESPLTBEmail.TabIndex = 9
        Me.ESPLTBEmail.TabStop = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(2, 46)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 16)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Email"
        '
        'ESPLTBReference
        '
        Me.ESPLTBReference.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.[Nothing]
        Me.ESPLTBReference.AutoSkip = False
        Me.ESPLTBReference.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBReference.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBReference.CustomCharacterString = Nothing
        Me.ESPLTBReference.ErrorMessage = Nothing
        Me.ESPLTBReference.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBReference.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBReference.Location = New System.Drawing.Point(117, 537)
        Me.ESPLTBReference.MaxLength = 255
        Me.ESPLTBReference.Name = "ESPLTBReference"
        Me.ESPLTBReference.RegularExpression = ""
        Me.ESPLTBReference.Size = New System.Drawing.Size(1132, 23)
        Me.ESPLTBReference.TabIndex = 25
        Me.ESPLTBReference.TabStop = False
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(31, 540)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 16)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "Reference "
        '
        'gpbContact
        '
        Me.gpbContact.BackColor = System.Drawing.Color.DarkGray
        Me.gpbContact.Controls.Add(Me.Label37)
        Me.gpbContact.Controls.Add(Me.btnContactCancel)
        Me.gpbContact.Controls.Add(Me.Label29)
        Me.gpbContact.Controls.Add(Me.txtemail)
        Me.gpbContact.Controls.Add(Me.Label28)
        Me.gpbContact.Controls.Add(Me.txtdivison)
        Me.gpbContact.Controls.Add(Me.Label27)
        Me.gpbContact.Controls.Add(Me.txtdesignation)
        Me.gpbContact.Controls.Add(Me.Label26)
        Me.gpbContact.Controls.Add(Me.txtmobile)
        Me.gpbContact.Controls.Add(Me.Label25)
        Me.gpbContact.Controls.Add(Me.btnContactSave)
        Me.gpbContact.Controls.Add(Me.txtname)
        Me.gpbContact.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpbContact.Location = New System.Drawing.Point(327, 617)
        Me.gpbContact.Name = "gpbContact"
        Me.gpbContact.Size = New System.Drawing.Size(497, 204)
        Me.gpbContact.TabIndex = 1
        Me.gpbContact.TabStop = False
        Me.gpbContact.Text = "Enter Contact Information"
        Me.gpbContact.Visible = False
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Maroon
        Me.Label37.Location = New System.Drawing.Point(3, 135)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(492, 2)
        Me.Label37.TabIndex = 4
        '
        'btnContactCancel
        '
        Me.btnContactCancel.BackColor = System.Drawing.Color.White
        Me.btnContactCancel.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContactCancel.ForeColor = System.Drawing.Color.Purple
        Me.btnContactCancel.Location = New System.Drawing.Point(253, 161)
        Me.btnContactCancel.Name = "btnContactCancel"
        Me.btnContactCancel.Size = New System.Drawing.Size(97, 32)
        Me.btnContactCancel.TabIndex = 12
        Me.btnContactCancel.TabStop = False
        Me.btnContactCancel.Text = "Cancel"
        Me.btnContactCancel.UseVisualStyleBackColor = False
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(194, 98)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(96, 19)
        Me.Label29.TabIndex = 9
        Me.Label29.Text = "Email"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtemail
        '
        Me.txtemail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtemail.Location = New System.Drawing.Point(295, 97)
        Me.txtemail.Name = "txtemail"
        Me.txtemail.Size = New System.Drawing.Size(196, 23)
        Me.txtemail.TabIndex = 10
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(11, 96)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(63, 19)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "Divison"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtdivison
        '
        Me.txtdivison.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdivison.Location = New System.Drawing.Point(80, 97)
        Me.txtdivison.Name = "txtdivison"
        Me.txtdivison.Size = New System.Drawing.Size(111, 23)
        Me.txtdivison.TabIndex = 8
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(194, 70)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(96, 19)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "Designation"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtdesignation
        '
        Me.txtdesignation.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdesignation.Location = New System.Drawing.Point(295, 68)
        Me.txtdesignation.Name = "txtdesignation"
        Me.txtdesignation.Size = New System.Drawing.Size(196, 23)
        Me.txtdesignation.TabIndex = 6
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(11, 69)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(63, 19)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "Mobile"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtmobile
        '
        Me.txtmobile.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmobile.Location = New System.Drawing.Point(80, 68)
        Me.txtmobile.MaxLength = 10
        Me.txtmobile.Name = "txtmobile"
        Me.txtmobile.Size = New System.Drawing.Size(111, 23)
        Me.txtmobile.TabIndex = 4
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(11, 38)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(63, 19)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Name"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnContactSave
        '
        Me.btnContactSave.BackColor = System.Drawing.Color.White
        Me.btnContactSave.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContactSave.ForeColor = System.Drawing.Color.Purple
        Me.btnContactSave.Location = New System.Drawing.Point(144, 161)
        Me.btnContactSave.Name = "btnContactSave"
        Me.btnContactSave.Size = New System.Drawing.Size(97, 32)
        Me.btnContactSave.TabIndex = 11
        Me.btnContactSave.TabStop = False
        Me.btnContactSave.Text = "Save"
        Me.btnContactSave.UseVisualStyleBackColor = False
        '
        'txtname
        '
        Me.txtname.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtname.Location = New System.Drawing.Point(80, 37)
        Me.txtname.MaxLength = 30
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(411, 23)
        Me.txtname.TabIndex = 2
        '
        'gbPayment
        '
        Me.gbPayment.BackColor = System.Drawing.Color.Beige
        Me.gbPayment.Controls.Add(Me.chkHYrAMC)
        Me.gbPayment.Controls.Add(Me.lblNewAMC)
        Me.gbPayment.Controls.Add(Me.lblNoOfUsers)
        Me.gbPayment.Controls.Add(Me.ESPLTBNodeAMC)
        Me.gbPayment.Controls.Add(Me.Label23)
        Me.gbPayment.Controls.Add(Me.ESPLTBBasicAMC)
        Me.gbPayment.Controls.Add(Me.Label22)
        Me.gbPayment.Controls.Add(Me.txtAMCNarr)
        Me.gbPayment.Controls.Add(Me.Label46)
        Me.gbPayment.Controls.Add(Me.CmbSupportCat)
        Me.gbPayment.Controls.Add(Me.lblUser)
        Me.gbPayment.Controls.Add(Me.txtAmcqty)
        Me.gbPayment.Controls.Add(Me.chkAutoGen)
        Me.gbPayment.Controls.Add(Me.chkSQL)
        Me.gbPayment.Controls.Add(Me.rbAMC)
        Me.gbPayment.Controls.Add(Me.rbCash)
        Me.gbPayment.Controls.Add(Me.ESPLTBAMCAmount)
        Me.gbPayment.Controls.Add(Me.Label39)
        Me.gbPayment.Controls.Add(Me.Label21)
        Me.gbPayment.Controls.Add(Me.ESPLTBRegAmount)
        Me.gbPayment.Controls.Add(Me.Label20)
        Me.gbPayment.Controls.Add(Me.dtpAMCDate)
        Me.gbPayment.Controls.Add(Me.Label10)
        Me.gbPayment.Controls.Add(Me.dtpRegDate)
        Me.gbPayment.Controls.Add(Me.Label3)
        Me.gbPayment.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbPayment.ForeColor = System.Drawing.Color.Purple
        Me.gbPayment.Location = New System.Drawing.Point(568, 14)
        Me.gbPayment.Name = "gbPayment"
        Me.gbPayment.Size = New System.Drawing.Size(702, 131)
        Me.gbPayment.TabIndex = 37
        Me.gbPayment.TabStop = False
        Me.gbPayment.Text = "&Payment"
        '
        'chkHYrAMC
        '
        Me.chkHYrAMC.AutoSize = True
        Me.chkHYrAMC.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkHYrAMC.Enabled = False
        Me.chkHYrAMC.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHYrAMC.ForeColor = System.Drawing.Color.Black
        Me.chkHYrAMC.Location = New System.Drawing.Point(519, 22)
        Me.chkHYrAMC.Name = "chkHYrAMC"
        Me.chkHYrAMC.Size = New System.Drawing.Size(96, 20)
        Me.chkHYrAMC.TabIndex = 62
        Me.chkHYrAMC.TabStop = False
        Me.chkHYrAMC.Text = "H.Yr.AMC"
        Me.chkHYrAMC.UseVisualStyleBackColor = True
        '
        'lblNewAMC
        '
        Me.lblNewAMC.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewAMC.ForeColor = System.Drawing.Color.Maroon
        Me.lblNewAMC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNewAMC.Location = New System.Drawing.Point(509, 104)
        Me.lblNewAMC.Name = "lblNewAMC"
        Me.lblNewAMC.Size = New System.Drawing.Size(87, 19)
        Me.lblNewAMC.TabIndex = 61
        Me.lblNewAMC.Text = "New AMC"
        Me.lblNewAMC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNoOfUsers
        '
        Me.lblNoOfUsers.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoOfUsers.ForeColor = System.Drawing.Color.Maroon
        Me.lblNoOfUsers.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNoOfUsers.Location = New System.Drawing.Point(126, 104)
        Me.lblNoOfUsers.Name = "lblNoOfUsers"
        Me.lblNoOfUsers.Size = New System.Drawing.Size(48, 19)
        Me.lblNoOfUsers.TabIndex = 60
        Me.lblNoOfUsers.Text = "Max"
        Me.lblNoOfUsers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ESPLTBNodeAMC
        '
        Me.ESPLTBNodeAMC.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.[Nothing]
        Me.ESPLTBNodeAMC.AutoSkip = False
        Me.ESPLTBNodeAMC.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNodeAMC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNodeAMC.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.IsDecimal
        Me.ESPLTBNodeAMC.CustomCharacterString = Nothing
        Me.ESPLTBNodeAMC.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.SLASH
        Me.ESPLTBNodeAMC.ErrorMessage = Nothing
        Me.ESPLTBNodeAMC.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNodeAMC.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNodeAMC.Location = New System.Drawing.Point(435, 103)
        Me.ESPLTBNodeAMC.MaxLength = 10
        Me.ESPLTBNodeAMC.Name = "ESPLTBNodeAMC"
        Me.ESPLTBNodeAMC.RegularExpression = ""
        Me.ESPLTBNodeAMC.Size = New System.Drawing.Size(70, 23)
        Me.ESPLTBNodeAMC.TabIndex = 59
        Me.ESPLTBNodeAMC.TabStop = False
        Me.ESPLTBNodeAMC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(352, 106)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(106, 16)
        Me.Label23.TabIndex = 58
        Me.Label23.Text = "Node AMC"
        '
        'ESPLTBBasicAMC
        '
        Me.ESPLTBBasicAMC.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.[Nothing]
        Me.ESPLTBBasicAMC.AutoSkip = False
        Me.ESPLTBBasicAMC.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBBasicAMC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBBasicAMC.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.IsDecimal
        Me.ESPLTBBasicAMC.CustomCharacterString = Nothing
        Me.ESPLTBBasicAMC.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.SLASH
        Me.ESPLTBBasicAMC.ErrorMessage = Nothing
        Me.ESPLTBBasicAMC.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBBasicAMC.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBBasicAMC.Location = New System.Drawing.Point(277, 103)
        Me.ESPLTBBasicAMC.MaxLength = 10
        Me.ESPLTBBasicAMC.Name = "ESPLTBBasicAMC"
        Me.ESPLTBBasicAMC.RegularExpression = ""
        Me.ESPLTBBasicAMC.Size = New System.Drawing.Size(70, 23)
        Me.ESPLTBBasicAMC.TabIndex = 57
        Me.ESPLTBBasicAMC.TabStop = False
        Me.ESPLTBBasicAMC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(192, 106)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(84, 16)
        Me.Label22.TabIndex = 56
        Me.Label22.Text = "Basic AMC"
        '
        'txtAMCNarr
        '
        Me.txtAMCNarr.BackColor = System.Drawing.Color.LightCyan
        Me.txtAMCNarr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAMCNarr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAMCNarr.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtAMCNarr.Location = New System.Drawing.Point(118, 75)
        Me.txtAMCNarr.MaxLength = 50
        Me.txtAMCNarr.Name = "txtAMCNarr"
        Me.txtAMCNarr.Size = New System.Drawing.Size(425, 23)
        Me.txtAMCNarr.TabIndex = 55
        Me.txtAMCNarr.TabStop = False
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(2, 77)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(113, 16)
        Me.Label46.TabIndex = 54
        Me.Label46.Text = "AMC Narration"
        '
        'CmbSupportCat
        '
        Me.CmbSupportCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSupportCat.FormattingEnabled = True
        Me.CmbSupportCat.Location = New System.Drawing.Point(558, 45)
        Me.CmbSupportCat.Name = "CmbSupportCat"
        Me.CmbSupportCat.Size = New System.Drawing.Size(125, 24)
        Me.CmbSupportCat.TabIndex = 14
        Me.CmbSupportCat.TabStop = False
        '
        'lblUser
        '
        Me.lblUser.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser.ForeColor = System.Drawing.Color.Blue
        Me.lblUser.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUser.Location = New System.Drawing.Point(2, 104)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(127, 19)
        Me.lblUser.TabIndex = 13
        Me.lblUser.Text = "No. of Users :"
        Me.lblUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAmcqty
        '
        Me.txtAmcqty.BackColor = System.Drawing.Color.LightCyan
        Me.txtAmcqty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAmcqty.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmcqty.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtAmcqty.Location = New System.Drawing.Point(272, 44)
        Me.txtAmcqty.MaxLength = 3
        Me.txtAmcqty.Name = "txtAmcqty"
        Me.txtAmcqty.Size = New System.Drawing.Size(40, 23)
        Me.txtAmcqty.TabIndex = 6
        Me.txtAmcqty.TabStop = False
        Me.txtAmcqty.Text = "1"
        Me.txtAmcqty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkAutoGen
        '
        Me.chkAutoGen.AutoSize = True
        Me.chkAutoGen.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAutoGen.Enabled = False
        Me.chkAutoGen.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoGen.ForeColor = System.Drawing.Color.Black
        Me.chkAutoGen.Location = New System.Drawing.Point(557, 77)
        Me.chkAutoGen.Name = "chkAutoGen"
        Me.chkAutoGen.Size = New System.Drawing.Size(126, 20)
        Me.chkAutoGen.TabIndex = 12
        Me.chkAutoGen.TabStop = False
        Me.chkAutoGen.Text = "Lock AutoGen"
        Me.chkAutoGen.UseVisualStyleBackColor = True
        '
        'chkSQL
        '
        Me.chkSQL.AutoSize = True
        Me.chkSQL.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSQL.Enabled = False
        Me.chkSQL.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSQL.ForeColor = System.Drawing.Color.Black
        Me.chkSQL.Location = New System.Drawing.Point(628, 21)
        Me.chkSQL.Name = "chkSQL"
        Me.chkSQL.Size = New System.Drawing.Size(55, 20)
        Me.chkSQL.TabIndex = 11
        Me.chkSQL.Text = "SQL"
        Me.chkSQL.UseVisualStyleBackColor = True
        '
        'rbAMC
        '
        Me.rbAMC.AutoSize = True
        Me.rbAMC.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbAMC.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAMC.ForeColor = System.Drawing.Color.Black
        Me.rbAMC.Location = New System.Drawing.Point(450, 45)
        Me.rbAMC.Name = "rbAMC"
        Me.rbAMC.Size = New System.Drawing.Size(58, 20)
        Me.rbAMC.TabIndex = 99
        Me.rbAMC.Text = "AMC"
        Me.rbAMC.UseVisualStyleBackColor = True
        '
        'rbCash
        '
        Me.rbCash.AutoSize = True
        Me.rbCash.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbCash.Checked = True
        Me.rbCash.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCash.ForeColor = System.Drawing.Color.Black
        Me.rbCash.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.rbCash.Location = New System.Drawing.Point(457, 22)
        Me.rbCash.Name = "rbCash"
        Me.rbCash.Size = New System.Drawing.Size(50, 20)
        Me.rbCash.TabIndex = 98
        Me.rbCash.TabStop = True
        Me.rbCash.Text = "WA"
        Me.rbCash.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.rbCash.UseVisualStyleBackColor = True
        '
        'ESPLTBAMCAmount
        '
        Me.ESPLTBAMCAmount.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.[Nothing]
        Me.ESPLTBAMCAmount.AllowDecimalSeparator = True
        Me.ESPLTBAMCAmount.AutoSkip = False
        Me.ESPLTBAMCAmount.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAMCAmount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAMCAmount.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.IsDecimal
        Me.ESPLTBAMCAmount.CustomCharacterString = Nothing
        Me.ESPLTBAMCAmount.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.SLASH
        Me.ESPLTBAMCAmount.ErrorMessage = Nothing
        Me.ESPLTBAMCAmount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAMCAmount.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAMCAmount.Location = New System.Drawing.Point(329, 44)
        Me.ESPLTBAMCAmount.MaxLength = 10
        Me.ESPLTBAMCAmount.Name = "ESPLTBAMCAmount"
        Me.ESPLTBAMCAmount.RegularExpression = ""
        Me.ESPLTBAMCAmount.Size = New System.Drawing.Size(118, 23)
        Me.ESPLTBAMCAmount.TabIndex = 7
        Me.ESPLTBAMCAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(312, 46)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(18, 16)
        Me.Label39.TabIndex = 6
        Me.Label39.Text = "X"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(231, 46)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(44, 16)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "AMC "
        '
        'ESPLTBRegAmount
        '
        Me.ESPLTBRegAmount.AllowDecimalSeparator = True
        Me.ESPLTBRegAmount.AutoSkip = False
        Me.ESPLTBRegAmount.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBRegAmount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBRegAmount.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.IsDecimal
        Me.ESPLTBRegAmount.CustomCharacterString = Nothing
        Me.ESPLTBRegAmount.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.SLASH
        Me.ESPLTBRegAmount.ErrorMessage = Nothing
        Me.ESPLTBRegAmount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBRegAmount.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBRegAmount.Location = New System.Drawing.Point(329, 19)
        Me.ESPLTBRegAmount.MaxLength = 10
        Me.ESPLTBRegAmount.Name = "ESPLTBRegAmount"
        Me.ESPLTBRegAmount.RegularExpression = ""
        Me.ESPLTBRegAmount.Size = New System.Drawing.Size(118, 23)
        Me.ESPLTBRegAmount.TabIndex = 3
        Me.ESPLTBRegAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(231, 22)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(97, 16)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "Reg.Amount"
        '
        'dtpAMCDate
        '
        Me.dtpAMCDate.CalendarFont = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAMCDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtpAMCDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAMCDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAMCDate.Location = New System.Drawing.Point(85, 44)
        Me.dtpAMCDate.Name = "dtpAMCDate"
        Me.dtpAMCDate.Size = New System.Drawing.Size(140, 23)
        Me.dtpAMCDate.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(2, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 16)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "AMC Date"
        '
        'dtpRegDate
        '
        Me.dtpRegDate.CalendarFont = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpRegDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtpRegDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpRegDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRegDate.Location = New System.Drawing.Point(85, 19)
        Me.dtpRegDate.Name = "dtpRegDate"
        Me.dtpRegDate.Size = New System.Drawing.Size(140, 23)
        Me.dtpRegDate.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(2, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Reg.Date"
        '
        'ESPLTBCityName
        '
        Me.ESPLTBCityName.AutoSkip = False
        Me.ESPLTBCityName.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBCityName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBCityName.CustomCharacterString = Nothing
        Me.ESPLTBCityName.Enabled = False
        Me.ESPLTBCityName.ErrorMessage = Nothing
        Me.ESPLTBCityName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBCityName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBCityName.Location = New System.Drawing.Point(241, 202)
        Me.ESPLTBCityName.Mandatory = True
        Me.ESPLTBCityName.MaxLength = 50
        Me.ESPLTBCityName.Name = "ESPLTBCityName"
        Me.ESPLTBCityName.RegularExpression = ""
        Me.ESPLTBCityName.Size = New System.Drawing.Size(316, 23)
        Me.ESPLTBCityName.TabIndex = 16
        '
        'txtInvName
        '
        Me.txtInvName.AutoSkip = False
        Me.txtInvName.BackColor = System.Drawing.Color.LightCyan
        Me.txtInvName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtInvName.CustomCharacterString = Nothing
        Me.txtInvName.ErrorMessage = Nothing
        Me.txtInvName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtInvName.Location = New System.Drawing.Point(93, 357)
        Me.txtInvName.MaxLength = 60
        Me.txtInvName.Name = "txtInvName"
        Me.txtInvName.RegularExpression = ""
        Me.txtInvName.Size = New System.Drawing.Size(463, 23)
        Me.txtInvName.TabIndex = 0
        Me.txtInvName.TabStop = False
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(9, 357)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(84, 16)
        Me.Label30.TabIndex = 30
        Me.Label30.Text = "Inv. Name"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChkInvName
        '
        Me.ChkInvName.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkInvName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkInvName.ForeColor = System.Drawing.Color.Black
        Me.ChkInvName.Location = New System.Drawing.Point(442, 433)
        Me.ChkInvName.Name = "ChkInvName"
        Me.ChkInvName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkInvName.Size = New System.Drawing.Size(115, 20)
        Me.ChkInvName.TabIndex = 36
        Me.ChkInvName.TabStop = False
        Me.ChkInvName.Text = "Inv. in Main"
        Me.ChkInvName.UseVisualStyleBackColor = True
        Me.ChkInvName.Visible = False
        '
        'txtInvAddress
        '
        Me.txtInvAddress.AutoSkip = False
        Me.txtInvAddress.BackColor = System.Drawing.Color.LightCyan
        Me.txtInvAddress.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtInvAddress.CustomCharacterString = Nothing
        Me.txtInvAddress.ErrorMessage = Nothing
        Me.txtInvAddress.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvAddress.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtInvAddress.Location = New System.Drawing.Point(93, 382)
        Me.txtInvAddress.MaxLength = 50
        Me.txtInvAddress.Name = "txtInvAddress"
        Me.txtInvAddress.RegularExpression = ""
        Me.txtInvAddress.Size = New System.Drawing.Size(464, 23)
        Me.txtInvAddress.TabIndex = 0
        Me.txtInvAddress.TabStop = False
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(-2, 385)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(95, 16)
        Me.Label31.TabIndex = 32
        Me.Label31.Text = "Inv. Add."
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInvAddress1
        '
        Me.txtInvAddress1.AutoSkip = False
        Me.txtInvAddress1.BackColor = System.Drawing.Color.LightCyan
        Me.txtInvAddress1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtInvAddress1.CustomCharacterString = Nothing
        Me.txtInvAddress1.ErrorMessage = Nothing
        Me.txtInvAddress1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvAddress1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtInvAddress1.Location = New System.Drawing.Point(93, 407)
        Me.txtInvAddress1.MaxLength = 50
        Me.txtInvAddress1.Name = "txtInvAddress1"
        Me.txtInvAddress1.RegularExpression = ""
        Me.txtInvAddress1.Size = New System.Drawing.Size(463, 23)
        Me.txtInvAddress1.TabIndex = 34
        Me.txtInvAddress1.TabStop = False
        '
        'txtInvAddress2
        '
        Me.txtInvAddress2.AutoSkip = False
        Me.txtInvAddress2.BackColor = System.Drawing.Color.LightCyan
        Me.txtInvAddress2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtInvAddress2.CustomCharacterString = Nothing
        Me.txtInvAddress2.ErrorMessage = Nothing
        Me.txtInvAddress2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvAddress2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtInvAddress2.Location = New System.Drawing.Point(93, 432)
        Me.txtInvAddress2.MaxLength = 50
        Me.txtInvAddress2.Name = "txtInvAddress2"
        Me.txtInvAddress2.RegularExpression = ""
        Me.txtInvAddress2.Size = New System.Drawing.Size(342, 23)
        Me.txtInvAddress2.TabIndex = 0
        Me.txtInvAddress2.TabStop = False
        '
        'txtCustName
        '
        Me.txtCustName.BackColor = System.Drawing.Color.LightCyan
        Me.txtCustName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCustName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtCustName.Location = New System.Drawing.Point(94, 10)
        Me.txtCustName.MaxLength = 50
        Me.txtCustName.Name = "txtCustName"
        Me.txtCustName.Size = New System.Drawing.Size(464, 23)
        Me.txtCustName.TabIndex = 1
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.LightCyan
        Me.txtAddress.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAddress.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtAddress.Location = New System.Drawing.Point(93, 58)
        Me.txtAddress.MaxLength = 50
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(464, 23)
        Me.txtAddress.TabIndex = 4
        '
        'txtAddress1
        '
        Me.txtAddress1.BackColor = System.Drawing.Color.LightCyan
        Me.txtAddress1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAddress1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtAddress1.Location = New System.Drawing.Point(93, 82)
        Me.txtAddress1.MaxLength = 50
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(464, 23)
        Me.txtAddress1.TabIndex = 5
        '
        'txtAddress2
        '
        Me.txtAddress2.BackColor = System.Drawing.Color.LightCyan
        Me.txtAddress2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAddress2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtAddress2.Location = New System.Drawing.Point(93, 106)
        Me.txtAddress2.MaxLength = 50
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(464, 23)
        Me.txtAddress2.TabIndex = 6
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.Color.LightCyan
        Me.txtPhone.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPhone.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtPhone.Location = New System.Drawing.Point(93, 130)
        Me.txtPhone.MaxLength = 50
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(464, 23)
        Me.txtPhone.TabIndex = 7
        '
        'txtPhone1
        '
        Me.txtPhone1.BackColor = System.Drawing.Color.LightCyan
        Me.txtPhone1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPhone1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtPhone1.Location = New System.Drawing.Point(93, 154)
        Me.txtPhone1.MaxLength = 50
        Me.txtPhone1.Name = "txtPhone1"
        Me.txtPhone1.Size = New System.Drawing.Size(464, 23)
        Me.txtPhone1.TabIndex = 8
        '
        'txtAlias
        '
        Me.txtAlias.BackColor = System.Drawing.Color.LightCyan
        Me.txtAlias.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAlias.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlias.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtAlias.Location = New System.Drawing.Point(249, 34)
        Me.txtAlias.MaxLength = 50
        Me.txtAlias.Name = "txtAlias"
        Me.txtAlias.Size = New System.Drawing.Size(309, 23)
        Me.txtAlias.TabIndex = 3
        Me.txtAlias.TabStop = False
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(198, 37)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(49, 16)
        Me.Label36.TabIndex = 43
        Me.Label36.Text = "Alias"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStateCode
        '
        Me.lblStateCode.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStateCode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblStateCode.Location = New System.Drawing.Point(370, 230)
        Me.lblStateCode.Name = "lblStateCode"
        Me.lblStateCode.Size = New System.Drawing.Size(44, 21)
        Me.lblStateCode.TabIndex = 44
        Me.lblStateCode.Text = "State Code :"
        Me.lblStateCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbPincode
        '
        Me.gbPincode.BackColor = System.Drawing.SystemColors.Info
        Me.gbPincode.Controls.Add(Me.Label41)
        Me.gbPincode.Controls.Add(Me.lblPinCode2)
        Me.gbPincode.Controls.Add(Me.lblPinCode1)
        Me.gbPincode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbPincode.ForeColor = System.Drawing.Color.Purple
        Me.gbPincode.Location = New System.Drawing.Point(568, 438)
        Me.gbPincode.Name = "gbPincode"
        Me.gbPincode.Size = New System.Drawing.Size(154, 49)
        Me.gbPincode.TabIndex = 45
        Me.gbPincode.TabStop = False
        Me.gbPincode.Text = "PinCode"
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(76, 11)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(1, 32)
        Me.Label41.TabIndex = 46
        '
        'lblPinCode2
        '
        Me.lblPinCode2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPinCode2.ForeColor = System.Drawing.Color.Black
        Me.lblPinCode2.Location = New System.Drawing.Point(81, 23)
        Me.lblPinCode2.Name = "lblPinCode2"
        Me.lblPinCode2.Size = New System.Drawing.Size(66, 17)
        Me.lblPinCode2.TabIndex = 0
        Me.lblPinCode2.Text = "PinCode2"
        '
        'lblPinCode1
        '
        Me.lblPinCode1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPinCode1.ForeColor = System.Drawing.Color.Black
        Me.lblPinCode1.Location = New System.Drawing.Point(6, 23)
        Me.lblPinCode1.Name = "lblPinCode1"
        Me.lblPinCode1.Size = New System.Drawing.Size(66, 17)
        Me.lblPinCode1.TabIndex = 0
        Me.lblPinCode1.Text = "PinCode1"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(752, 460)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(95, 16)
        Me.Label42.TabIndex = 3
        Me.Label42.Text = "SQL Version"
        '
        'txtSQLVersion
        '
        Me.txtSQLVersion.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.[Nothing]
        Me.txtSQLVersion.AutoSkip = False
        Me.txtSQLVersion.BackColor = System.Drawing.Color.LightCyan
        Me.txtSQLVersion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSQLVersion.CustomCharacterString = Nothing
        Me.txtSQLVersion.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.SLASH
        Me.txtSQLVersion.ErrorMessage = Nothing
        Me.txtSQLVersion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSQLVersion.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtSQLVersion.Location = New System.Drawing.Point(850, 456)
        Me.txtSQLVersion.Name = "txtSQLVersion"
        Me.txtSQLVersion.RegularExpression = ""
        Me.txtSQLVersion.Size = New System.Drawing.Size(106, 23)
        Me.txtSQLVersion.TabIndex = 8
        Me.txtSQLVersion.TabStop = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(994, 459)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(208, 16)
        Me.Label43.TabIndex = 24
        Me.Label43.Text = "Data Separated Till 31-Mar-"
        '
        'txtDataSep
        '
        Me.txtDataSep.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.[Nothing]
        Me.txtDataSep.AutoSkip = False
        Me.txtDataSep.BackColor = System.Drawing.Color.LightCyan
        Me.txtDataSep.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDataSep.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.IsDecimal
        Me.txtDataSep.CustomCharacterString = Nothing
        Me.txtDataSep.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.SLASH
        Me.txtDataSep.ErrorMessage = Nothing
        Me.txtDataSep.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataSep.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtDataSep.Location = New System.Drawing.Point(1201, 456)
        Me.txtDataSep.Name = "txtDataSep"
        Me.txtDataSep.RegularExpression = ""
        Me.txtDataSep.Size = New System.Drawing.Size(49, 23)
        Me.txtDataSep.TabIndex = 9
        Me.txtDataSep.TabStop = False
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(4, 502)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(109, 16)
        Me.Label45.TabIndex = 46
        Me.Label45.Text = "Name Change"
        '
        'txtNameChange
        '
        Me.txtNameChange.BackColor = System.Drawing.Color.LightCyan
        Me.txtNameChange.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNameChange.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameChange.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtNameChange.Location = New System.Drawing.Point(117, 500)
        Me.txtNameChange.MaxLength = 50
        Me.txtNameChange.Name = "txtNameChange"
        Me.txtNameChange.Size = New System.Drawing.Size(447, 23)
        Me.txtNameChange.TabIndex = 47
        Me.txtNameChange.TabStop = False
        '
        'dtpNameChange
        '
        Me.dtpNameChange.CustomFormat = "dd-MMM-yyyy"
        Me.dtpNameChange.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpNameChange.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpNameChange.Location = New System.Drawing.Point(567, 498)
        Me.dtpNameChange.Name = "dtpNameChange"
        Me.dtpNameChange.Size = New System.Drawing.Size(140, 23)
        Me.dtpNameChange.TabIndex = 52
        Me.dtpNameChange.TabStop = False
        '
        'ESPLTBPinCode
        '
        Me.ESPLTBPinCode.AutoSkip = False
        Me.ESPLTBPinCode.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBPinCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBPinCode.CustomCharacterString = Nothing
        Me.ESPLTBPinCode.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.SLASH
        Me.ESPLTBPinCode.ErrorMessage = Nothing
        Me.ESPLTBPinCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBPinCode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBPinCode.Location = New System.Drawing.Point(93, 256)
        Me.ESPLTBPinCode.MaxLength = 6
        Me.ESPLTBPinCode.Name = "ESPLTBPinCode"
        Me.ESPLTBPinCode.RegularExpression = ""
        Me.ESPLTBPinCode.Size = New System.Drawing.Size(68, 23)
        Me.ESPLTBPinCode.TabIndex = 17
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(165, 259)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 16)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "City"
        '
        'txtCityStr
        '
        Me.txtCityStr.BackColor = System.Drawing.Color.LightCyan
        Me.txtCityStr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCityStr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCityStr.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtCityStr.Location = New System.Drawing.Point(206, 256)
        Me.txtCityStr.MaxLength = 50
        Me.txtCityStr.Name = "txtCityStr"
        Me.txtCityStr.Size = New System.Drawing.Size(180, 23)
        Me.txtCityStr.TabIndex = 18
        '
        'txtGroupName
        '
        Me.txtGroupName.BackColor = System.Drawing.Color.LightCyan
        Me.txtGroupName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGroupName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGroupName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtGroupName.Location = New System.Drawing.Point(450, 256)
        Me.txtGroupName.MaxLength = 10
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Size = New System.Drawing.Size(106, 23)
        Me.txtGroupName.TabIndex = 57
        Me.txtGroupName.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(396, 259)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(51, 16)
        Me.Label24.TabIndex = 58
        Me.Label24.Text = "Group"
        '
        'frmCustomerMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelButton = Me.btnClose1
        Me.ClientSize = New System.Drawing.Size(1382, 756)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txtGroupName)
        Me.Controls.Add(Me.txtCityStr)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ESPLTBPinCode)
        Me.Controls.Add(Me.dtpNameChange)
        Me.Controls.Add(Me.txtNameChange)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.gbPincode)
        Me.Controls.Add(Me.lblStateCode)
        Me.Controls.Add(Me.txtAlias)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.txtPhone1)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.txtAddress2)
        Me.Controls.Add(Me.txtAddress1)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.txtCustName)
        Me.Controls.Add(Me.txtInvAddress2)
        Me.Controls.Add(Me.txtInvAddress1)
        Me.Controls.Add(Me.txtInvAddress)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.ChkInvName)
        Me.Controls.Add(Me.txtInvName)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.gpbContact)
        Me.Controls.Add(Me.ESPLTBReference)
        Me.Controls.Add(Me.ESPLTBCityName)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.gbPayment)
        Me.Controls.Add(Me.gbExtra)
        Me.Controls.Add(Me.gbContact)
        Me.Controls.Add(Me.ESPLTBDealerName)
        Me.Controls.Add(Me.ESPLTBDealerCode)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ESPLTBSmanName)
        Me.Controls.Add(Me.ESPLTBSmanCode)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.ESPLTBTypeName)
        Me.Controls.Add(Me.ESPLTBTypeCode)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtDataSep)
        Me.Controls.Add(Me.txtSQLVersion)
        Me.Controls.Add(Me.ESPLTBAreaName)
        Me.Controls.Add(Me.ESPLTBAreaCode)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ESPLTBCityCode)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmbState)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ESPLTBCode)
        Me.Controls.Add(Me.btnClose1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmCustomerMaster"
        Me.Text = "Customer Master"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gbContact.ResumeLayout(False)
        CType(Me.GridContact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbExtra.ResumeLayout(False)
        Me.gbExtra.PerformLayout()
        Me.gpbContact.ResumeLayout(False)
        Me.gpbContact.PerformLayout()
        Me.gbPayment.ResumeLayout(False)
        Me.gbPayment.PerformLayout()
        Me.gbPincode.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
