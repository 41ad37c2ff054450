Partial Class frmLedgerMasterStaff
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtName = New ESPLTextBox.ESPLTextBox()
        Me.txtAltercode = New ESPLTextBox.ESPLTextBox()
        Me.txtABOP = New ESPLTextBox.ESPLTextBox()
        Me.cmbDC = New System.Windows.Forms.ComboBox()
        Me.txtFax = New ESPLTextBox.ESPLTextBox()
        Me.txtPhone2 = New ESPLTextBox.ESPLTextBox()
        Me.txtPhone1 = New ESPLTextBox.ESPLTextBox()
        Me.txtEmail = New ESPLTextBox.ESPLTextBox()
        Me.txtAddress3 = New ESPLTextBox.ESPLTextBox()
        Me.txtAddress2 = New ESPLTextBox.ESPLTextBox()
        Me.txtAddress1 = New ESPLTextBox.ESPLTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ESPLTBConveyance = New ESPLTextBox.ESPLTextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ESPLTBBasic = New ESPLTextBox.ESPLTextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.dtpJoinDt = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ESPLTBDeduction = New ESPLTextBox.ESPLTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkProbation = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtAadhar = New ESPLTextBox.ESPLTextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtPwd = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtQual = New System.Windows.Forms.TextBox()
        Me.txtESINo = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblTotalSal = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtSeq = New System.Windows.Forms.TextBox()
        Me.txtBankAcno = New System.Windows.Forms.TextBox()
        Me.txtIdMark = New ESPLTextBox.ESPLTextBox()
        Me.txtBankBranch = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtBankName = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbSingle = New System.Windows.Forms.RadioButton()
        Me.rbMarried = New System.Windows.Forms.RadioButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbMale = New System.Windows.Forms.RadioButton()
        Me.rbFemale = New System.Windows.Forms.RadioButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtFatherName = New ESPLTextBox.ESPLTextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.chkESI = New System.Windows.Forms.CheckBox()
        Me.chkPF = New System.Windows.Forms.CheckBox()
        Me.txtCCA = New ESPLTextBox.ESPLTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtHRA = New ESPLTextBox.ESPLTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dtpdobdt = New System.Windows.Forms.DateTimePicker()
        Me.dtpdob = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtRemarks = New ESPLTextBox.ESPLTextBox()
        Me.dtpAppdt = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtdesignation = New ESPLTextBox.ESPLTextBox()
        Me.DtpLeave = New System.Windows.Forms.DateTimePicker()
        Me.txtStatus = New ESPLTextBox.ESPLTextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtpan = New ESPLTextBox.ESPLTextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtConvMonthly = New System.Windows.Forms.TextBox()
        Me.txtConvDaily = New System.Windows.Forms.TextBox()
        Me.txtTDS = New System.Windows.Forms.TextBox()
        Me.txtAddonPF = New System.Windows.Forms.TextBox()
        Me.txtLeaves = New System.Windows.Forms.TextBox()
        Me.txtEPFNo = New System.Windows.Forms.TextBox()
        Me.chkWeekendOff = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkSupervisor = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.OpDG = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(997, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Code : "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(63, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Name :"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Azure
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnClose.Location = New System.Drawing.Point(616, 10)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(152, 39)
        Me.btnClose.TabIndex = 41
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Azure
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSave.Location = New System.Drawing.Point(460, 10)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(152, 39)
        Me.btnSave.TabIndex = 40
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(23, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Op Balance :"
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.LightCyan
        Me.txtName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtName.CustomCharacterString = Nothing
        Me.txtName.ErrorMessage = Nothing
        Me.txtName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtName.Location = New System.Drawing.Point(126, 27)
        Me.txtName.Mandatory = True
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.RegularExpression = ""
        Me.txtName.Size = New System.Drawing.Size(463, 23)
        Me.txtName.TabIndex = 0
        '
        'txtAltercode
        '
        Me.txtAltercode.BackColor = System.Drawing.Color.LightCyan
        Me.txtAltercode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAltercode.CustomCharacterString = Nothing
        Me.txtAltercode.ErrorMessage = Nothing
        Me.txtAltercode.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAltercode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtAltercode.Location = New System.Drawing.Point(1059, 65)
        Me.txtAltercode.MaxLength = 10
        Me.txtAltercode.Name = "txtAltercode"
        Me.txtAltercode.RegularExpression = ""
        Me.txtAltercode.Size = New System.Drawing.Size(136, 26)
        Me.txtAltercode.TabIndex = 22
        '
        'txtABOP
        '
        Me.txtABOP.AllowDecimalSeparator = True
        Me.txtABOP.BackColor = System.Drawing.Color.LightCyan
        Me.txtABOP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtABOP.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.txtABOP.CustomCharacterString = Nothing
        Me.txtABOP.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtABOP.Enabled = False
        Me.txtABOP.ErrorMessage = Nothing
        Me.txtABOP.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtABOP.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtABOP.Location = New System.Drawing.Point(126, 114)
        Me.txtABOP.MaxLength = 0
        Me.txtABOP.Name = "txtABOP"
        Me.txtABOP.RegularExpression = ""
        Me.txtABOP.Size = New System.Drawing.Size(136, 23)
        Me.txtABOP.TabIndex = 3
        Me.txtABOP.TabStop = False
        Me.txtABOP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbDC
        '
        Me.cmbDC.BackColor = System.Drawing.Color.LightCyan
        Me.cmbDC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDC.Enabled = False
        Me.cmbDC.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDC.ForeColor = System.Drawing.Color.DarkMagenta
        Me.cmbDC.FormattingEnabled = True
        Me.cmbDC.Items.AddRange(New Object() {"Dr", "Cr"})
        Me.cmbDC.Location = New System.Drawing.Point(270, 114)
        Me.cmbDC.Name = "cmbDC"
        Me.cmbDC.Size = New System.Drawing.Size(41, 24)
        Me.cmbDC.TabIndex = 4
        Me.cmbDC.TabStop = False
        '
        'txtFax
        '
        Me.txtFax.BackColor = System.Drawing.Color.LightCyan
        Me.txtFax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFax.CustomCharacterString = Nothing
        Me.txtFax.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtFax.ErrorMessage = Nothing
        Me.txtFax.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtFax.Location = New System.Drawing.Point(437, 143)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.RegularExpression = ""
        Me.txtFax.Size = New System.Drawing.Size(41, 23)
        Me.txtFax.TabIndex = 8
        Me.txtFax.Text = "Y"
        Me.txtFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPhone2
        '
        Me.txtPhone2.BackColor = System.Drawing.Color.LightCyan
        Me.txtPhone2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPhone2.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.txtPhone2.CustomCharacterString = Nothing
        Me.txtPhone2.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtPhone2.ErrorMessage = Nothing
        Me.txtPhone2.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtPhone2.Location = New System.Drawing.Point(999, 198)
        Me.txtPhone2.MaxLength = 50
        Me.txtPhone2.Name = "txtPhone2"
        Me.txtPhone2.RegularExpression = ""
        Me.txtPhone2.Size = New System.Drawing.Size(196, 26)
        Me.txtPhone2.TabIndex = 28
        '
        'txtPhone1
        '
        Me.txtPhone1.BackColor = System.Drawing.Color.LightCyan
        Me.txtPhone1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPhone1.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.txtPhone1.CustomCharacterString = Nothing
        Me.txtPhone1.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtPhone1.ErrorMessage = Nothing
        Me.txtPhone1.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtPhone1.Location = New System.Drawing.Point(830, 198)
        Me.txtPhone1.MaxLength = 50
        Me.txtPhone1.Name = "txtPhone1"
        Me.txtPhone1.RegularExpression = ""
        Me.txtPhone1.Size = New System.Drawing.Size(167, 26)
        Me.txtPhone1.TabIndex = 27
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.LightCyan
        Me.txtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtEmail.CustomCharacterString = Nothing
        Me.txtEmail.ErrorMessage = Nothing
        Me.txtEmail.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtEmail.Location = New System.Drawing.Point(830, 172)
        Me.txtEmail.MaxLength = 255
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.RegularExpression = ""
        Me.txtEmail.Size = New System.Drawing.Size(365, 26)
        Me.txtEmail.TabIndex = 26
        '
        'txtAddress3
        '
        Me.txtAddress3.BackColor = System.Drawing.Color.LightCyan
        Me.txtAddress3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAddress3.CustomCharacterString = Nothing
        Me.txtAddress3.ErrorMessage = Nothing
        Me.txtAddress3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress3.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtAddress3.Location = New System.Drawing.Point(830, 145)
        Me.txtAddress3.MaxLength = 255
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.RegularExpression = ""
        Me.txtAddress3.Size = New System.Drawing.Size(365, 23)
        Me.txtAddress3.TabIndex = 25
        '
        'txtAddress2
        '
        Me.txtAddress2.BackColor = System.Drawing.Color.LightCyan
        Me.txtAddress2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAddress2.CustomCharacterString = Nothing
        Me.txtAddress2.ErrorMessage = Nothing
        Me.txtAddress2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtAddress2.Location = New System.Drawing.Point(830, 119)
        Me.txtAddress2.MaxLength = 50
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.RegularExpression = ""
        Me.txtAddress2.Size = New System.Drawing.Size(365, 23)
        Me.txtAddress2.TabIndex = 24
        '
        'txtAddress1
        '
        Me.txtAddress1.BackColor = System.Drawing.Color.LightCyan
        Me.txtAddress1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAddress1.CustomCharacterString = Nothing
        Me.txtAddress1.ErrorMessage = Nothing
        Me.txtAddress1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtAddress1.Location = New System.Drawing.Point(830, 93)
        Me.txtAddress1.MaxLength = 50
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.RegularExpression = ""
        Me.txtAddress1.Size = New System.Drawing.Size(365, 23)
        Me.txtAddress1.TabIndex = 23
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(769, 175)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 16)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "Email :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(337, 146)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 16)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Cash Mode :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(764, 201)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 16)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Phone :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(750, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 16)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Address :"
        '
        'ESPLTBConveyance
        '
        Me.ESPLTBConveyance.AllowDecimalSeparator = True
        Me.ESPLTBConveyance.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBConveyance.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBConveyance.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.ESPLTBConveyance.CustomCharacterString = Nothing
        Me.ESPLTBConveyance.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBConveyance.ErrorMessage = Nothing
        Me.ESPLTBConveyance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBConveyance.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBConveyance.Location = New System.Drawing.Point(126, 259)
        Me.ESPLTBConveyance.MaxLength = 0
        Me.ESPLTBConveyance.Name = "ESPLTBConveyance"
        Me.ESPLTBConveyance.RegularExpression = ""
        Me.ESPLTBConveyance.Size = New System.Drawing.Size(96, 23)
        Me.ESPLTBConveyance.TabIndex = 14
        Me.ESPLTBConveyance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(63, 262)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(59, 16)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "Conv. :"
        '
        'ESPLTBBasic
        '
        Me.ESPLTBBasic.AllowDecimalSeparator = True
        Me.ESPLTBBasic.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBBasic.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBBasic.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.ESPLTBBasic.CustomCharacterString = Nothing
        Me.ESPLTBBasic.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBBasic.ErrorMessage = Nothing
        Me.ESPLTBBasic.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBBasic.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBBasic.Location = New System.Drawing.Point(126, 201)
        Me.ESPLTBBasic.MaxLength = 0
        Me.ESPLTBBasic.Name = "ESPLTBBasic"
        Me.ESPLTBBasic.RegularExpression = ""
        Me.ESPLTBBasic.Size = New System.Drawing.Size(96, 23)
        Me.ESPLTBBasic.TabIndex = 12
        Me.ESPLTBBasic.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(66, 204)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(56, 16)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "Basic :"
        '
        'dtpJoinDt
        '
        Me.dtpJoinDt.CalendarFont = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpJoinDt.CustomFormat = "dd-MMM-yyyy"
        Me.dtpJoinDt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpJoinDt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpJoinDt.Location = New System.Drawing.Point(126, 143)
        Me.dtpJoinDt.Name = "dtpJoinDt"
        Me.dtpJoinDt.Size = New System.Drawing.Size(137, 23)
        Me.dtpJoinDt.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(38, 146)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Join Date :"
        '
        'ESPLTBDeduction
        '
        Me.ESPLTBDeduction.AllowDecimalSeparator = True
        Me.ESPLTBDeduction.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBDeduction.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBDeduction.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.ESPLTBDeduction.CustomCharacterString = Nothing
        Me.ESPLTBDeduction.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBDeduction.ErrorMessage = Nothing
        Me.ESPLTBDeduction.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBDeduction.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBDeduction.Location = New System.Drawing.Point(437, 201)
        Me.ESPLTBDeduction.MaxLength = 0
        Me.ESPLTBDeduction.Name = "ESPLTBDeduction"
        Me.ESPLTBDeduction.RegularExpression = ""
        Me.ESPLTBDeduction.Size = New System.Drawing.Size(75, 23)
        Me.ESPLTBDeduction.TabIndex = 16
        Me.ESPLTBDeduction.TabStop = False
        Me.ESPLTBDeduction.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(343, 204)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 16)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Deduction :"
        '
        'chkProbation
        '
        Me.chkProbation.AutoSize = True
        Me.chkProbation.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold)
        Me.chkProbation.ForeColor = System.Drawing.Color.Black
        Me.chkProbation.Location = New System.Drawing.Point(347, 172)
        Me.chkProbation.Name = "chkProbation"
        Me.chkProbation.Size = New System.Drawing.Size(106, 22)
        Me.chkProbation.TabIndex = 9
        Me.chkProbation.TabStop = False
        Me.chkProbation.Text = "Probation"
        Me.chkProbation.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Thistle
        Me.GroupBox1.Controls.Add(Me.txtAadhar)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.txtPwd)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtQual)
        Me.GroupBox1.Controls.Add(Me.txtESINo)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.lblTotalSal)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtSeq)
        Me.GroupBox1.Controls.Add(Me.txtBankAcno)
        Me.GroupBox1.Controls.Add(Me.txtIdMark)
        Me.GroupBox1.Controls.Add(Me.txtBankBranch)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.txtBankName)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.txtFatherName)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.chkESI)
        Me.GroupBox1.Controls.Add(Me.chkPF)
        Me.GroupBox1.Controls.Add(Me.txtCCA)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtHRA)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.dtpdobdt)
        Me.GroupBox1.Controls.Add(Me.dtpdob)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txtRemarks)
        Me.GroupBox1.Controls.Add(Me.dtpAppdt)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtdesignation)
        Me.GroupBox1.Controls.Add(Me.DtpLeave)
        Me.GroupBox1.Controls.Add(Me.txtStatus)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.lblStatus)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtpan)
        Me.GroupBox1.Controls.Add(Me.txtPhone1)
        Me.GroupBox1.Controls.Add(Me.chkProbation)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ESPLTBDeduction)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ESPLTBConveyance)
        Me.GroupBox1.Controls.Add(Me.txtName)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.txtAltercode)
        Me.GroupBox1.Controls.Add(Me.ESPLTBBasic)
        Me.GroupBox1.Controls.Add(Me.txtABOP)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.cmbDC)
        Me.GroupBox1.Controls.Add(Me.dtpJoinDt)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtFax)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtPhone2)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtAddress1)
        Me.GroupBox1.Controls.Add(Me.txtEmail)
        Me.GroupBox1.Controls.Add(Me.txtConvMonthly)
        Me.GroupBox1.Controls.Add(Me.txtAddress2)
        Me.GroupBox1.Controls.Add(Me.txtConvDaily)
        Me.GroupBox1.Controls.Add(Me.txtTDS)
        Me.GroupBox1.Controls.Add(Me.txtAddonPF)
        Me.GroupBox1.Controls.Add(Me.txtAddress3)
        Me.GroupBox1.Controls.Add(Me.txtLeaves)
        Me.GroupBox1.Controls.Add(Me.txtEPFNo)
        Me.GroupBox1.Controls.Add(Me.chkWeekendOff)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(29, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1233, 419)
        Me.GroupBox1.TabIndex = 29
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Staff Master"
        '
        'txtAadhar
        '
        Me.txtAadhar.BackColor = System.Drawing.Color.LightCyan
        Me.txtAadhar.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAadhar.CustomCharacterString = Nothing
        Me.txtAadhar.ErrorMessage = Nothing
        Me.txtAadhar.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAadhar.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtAadhar.Location = New System.Drawing.Point(830, 252)
        Me.txtAadhar.MaxLength = 15
        Me.txtAadhar.Name = "txtAadhar"
        Me.txtAadhar.RegularExpression = ""
        Me.txtAadhar.Size = New System.Drawing.Size(166, 26)
        Me.txtAadhar.TabIndex = 30
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(748, 254)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(78, 16)
        Me.Label36.TabIndex = 63
        Me.Label36.Text = "Aadhaar :"
        '
        'txtPwd
        '
        Me.txtPwd.BackColor = System.Drawing.Color.LightCyan
        Me.txtPwd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPwd.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPwd.Location = New System.Drawing.Point(1051, 318)
        Me.txtPwd.MaxLength = 15
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.Size = New System.Drawing.Size(144, 23)
        Me.txtPwd.TabIndex = 61
        Me.txtPwd.TabStop = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(963, 322)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(87, 16)
        Me.Label31.TabIndex = 60
        Me.Label31.Text = "Password :"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(1, 414)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(1231, 3)
        Me.Label6.TabIndex = 27
        '
        'txtQual
        '
        Me.txtQual.BackColor = System.Drawing.Color.LightCyan
        Me.txtQual.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQual.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQual.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtQual.Location = New System.Drawing.Point(437, 114)
        Me.txtQual.MaxLength = 30
        Me.txtQual.Name = "txtQual"
        Me.txtQual.Size = New System.Drawing.Size(278, 23)
        Me.txtQual.TabIndex = 5
        '
        'txtESINo
        '
        Me.txtESINo.BackColor = System.Drawing.Color.LightCyan
        Me.txtESINo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtESINo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtESINo.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtESINo.Location = New System.Drawing.Point(126, 317)
        Me.txtESINo.MaxLength = 30
        Me.txtESINo.Name = "txtESINo"
        Me.txtESINo.Size = New System.Drawing.Size(274, 23)
        Me.txtESINo.TabIndex = 34
        Me.txtESINo.TabStop = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(389, 230)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(44, 16)
        Me.Label29.TabIndex = 54
        Me.Label29.Text = "TDS :"
        '
        'lblTotalSal
        '
        Me.lblTotalSal.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalSal.ForeColor = System.Drawing.Color.Red
        Me.lblTotalSal.Location = New System.Drawing.Point(228, 290)
        Me.lblTotalSal.Name = "lblTotalSal"
        Me.lblTotalSal.Size = New System.Drawing.Size(116, 19)
        Me.lblTotalSal.TabIndex = 54
        Me.lblTotalSal.Text = "Total"
        Me.lblTotalSal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(516, 230)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(135, 16)
        Me.Label35.TabIndex = 54
        Me.Label35.Text = "Conv. (Monthly) :"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(538, 205)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(113, 16)
        Me.Label34.TabIndex = 54
        Me.Label34.Text = "Conv. (Daily) :"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(348, 288)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(85, 16)
        Me.Label33.TabIndex = 54
        Me.Label33.Text = "Addon PF :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(287, 258)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(146, 16)
        Me.Label19.TabIndex = 54
        Me.Label19.Text = "Leaves Per Month :"
        '
        'txtSeq
        '
        Me.txtSeq.BackColor = System.Drawing.Color.LightCyan
        Me.txtSeq.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSeq.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSeq.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtSeq.Location = New System.Drawing.Point(921, 318)
        Me.txtSeq.MaxLength = 1
        Me.txtSeq.Name = "txtSeq"
        Me.txtSeq.Size = New System.Drawing.Size(28, 23)
        Me.txtSeq.TabIndex = 37
        Me.txtSeq.Text = "0"
        Me.txtSeq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBankAcno
        '
        Me.txtBankAcno.BackColor = System.Drawing.Color.LightCyan
        Me.txtBankAcno.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBankAcno.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBankAcno.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtBankAcno.Location = New System.Drawing.Point(921, 346)
        Me.txtBankAcno.MaxLength = 30
        Me.txtBankAcno.Name = "txtBankAcno"
        Me.txtBankAcno.Size = New System.Drawing.Size(274, 26)
        Me.txtBankAcno.TabIndex = 41
        '
        'txtIdMark
        '
        Me.txtIdMark.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.txtIdMark.AutoSkip = False
        Me.txtIdMark.BackColor = System.Drawing.Color.LightCyan
        Me.txtIdMark.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIdMark.CustomCharacterString = Nothing
        Me.txtIdMark.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtIdMark.ErrorMessage = Nothing
        Me.txtIdMark.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdMark.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtIdMark.Location = New System.Drawing.Point(1082, 224)
        Me.txtIdMark.MaxLength = 5
        Me.txtIdMark.Name = "txtIdMark"
        Me.txtIdMark.RegularExpression = ""
        Me.txtIdMark.Size = New System.Drawing.Size(113, 23)
        Me.txtIdMark.TabIndex = 31
        '
        'txtBankBranch
        '
        Me.txtBankBranch.BackColor = System.Drawing.Color.LightCyan
        Me.txtBankBranch.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBankBranch.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBankBranch.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtBankBranch.Location = New System.Drawing.Point(547, 346)
        Me.txtBankBranch.MaxLength = 30
        Me.txtBankBranch.Name = "txtBankBranch"
        Me.txtBankBranch.Size = New System.Drawing.Size(274, 23)
        Me.txtBankBranch.TabIndex = 40
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(999, 227)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(79, 16)
        Me.Label18.TabIndex = 53
        Me.Label18.Text = "ID-Mark  :"
        '
        'txtBankName
        '
        Me.txtBankName.BackColor = System.Drawing.Color.LightCyan
        Me.txtBankName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBankName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBankName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtBankName.Location = New System.Drawing.Point(126, 346)
        Me.txtBankName.MaxLength = 30
        Me.txtBankName.Name = "txtBankName"
        Me.txtBankName.Size = New System.Drawing.Size(274, 23)
        Me.txtBankName.TabIndex = 39
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbSingle)
        Me.GroupBox3.Controls.Add(Me.rbMarried)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox3.Location = New System.Drawing.Point(946, 25)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(250, 34)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Marital Status"
        '
        'rbSingle
        '
        Me.rbSingle.Checked = True
        Me.rbSingle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSingle.ForeColor = System.Drawing.Color.Black
        Me.rbSingle.Location = New System.Drawing.Point(98, 9)
        Me.rbSingle.Name = "rbSingle"
        Me.rbSingle.Size = New System.Drawing.Size(70, 20)
        Me.rbSingle.TabIndex = 0
        Me.rbSingle.TabStop = True
        Me.rbSingle.Text = "Single"
        Me.rbSingle.UseVisualStyleBackColor = True
        '
        'rbMarried
        '
        Me.rbMarried.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMarried.ForeColor = System.Drawing.Color.Black
        Me.rbMarried.Location = New System.Drawing.Point(167, 11)
        Me.rbMarried.Name = "rbMarried"
        Me.rbMarried.Size = New System.Drawing.Size(81, 20)
        Me.rbMarried.TabIndex = 1
        Me.rbMarried.Text = "Married"
        Me.rbMarried.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(471, 320)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 16)
        Me.Label27.TabIndex = 58
        Me.Label27.Text = "EPF No. :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbMale)
        Me.GroupBox2.Controls.Add(Me.rbFemale)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox2.Location = New System.Drawing.Point(746, 25)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(197, 34)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Gender"
        '
        'rbMale
        '
        Me.rbMale.Checked = True
        Me.rbMale.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMale.ForeColor = System.Drawing.Color.Black
        Me.rbMale.Location = New System.Drawing.Point(55, 11)
        Me.rbMale.Name = "rbMale"
        Me.rbMale.Size = New System.Drawing.Size(60, 20)
        Me.rbMale.TabIndex = 0
        Me.rbMale.TabStop = True
        Me.rbMale.Text = "Male"
        Me.rbMale.UseVisualStyleBackColor = True
        '
        'rbFemale
        '
        Me.rbFemale.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFemale.ForeColor = System.Drawing.Color.Black
        Me.rbFemale.Location = New System.Drawing.Point(115, 11)
        Me.rbFemale.Name = "rbFemale"
        Me.rbFemale.Size = New System.Drawing.Size(80, 20)
        Me.rbFemale.TabIndex = 1
        Me.rbFemale.Text = "Female"
        Me.rbFemale.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(53, 320)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(69, 16)
        Me.Label26.TabIndex = 59
        Me.Label26.Text = "ESI No. :"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(435, 349)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(108, 16)
        Me.Label25.TabIndex = 57
        Me.Label25.Text = "Bank Branch :"
        '
        'txtFatherName
        '
        Me.txtFatherName.BackColor = System.Drawing.Color.LightCyan
        Me.txtFatherName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFatherName.CustomCharacterString = Nothing
        Me.txtFatherName.ErrorMessage = Nothing
        Me.txtFatherName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtFatherName.Location = New System.Drawing.Point(126, 56)
        Me.txtFatherName.MaxLength = 50
        Me.txtFatherName.Name = "txtFatherName"
        Me.txtFatherName.RegularExpression = ""
        Me.txtFatherName.Size = New System.Drawing.Size(463, 23)
        Me.txtFatherName.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(834, 349)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(84, 16)
        Me.Label24.TabIndex = 51
        Me.Label24.Text = "Bank A/c :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(50, 59)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 16)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "F'Name :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(23, 349)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(99, 16)
        Me.Label22.TabIndex = 50
        Me.Label22.Text = "Bank Name :"
        '
        'chkESI
        '
        Me.chkESI.AutoSize = True
        Me.chkESI.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkESI.ForeColor = System.Drawing.Color.Black
        Me.chkESI.Location = New System.Drawing.Point(516, 172)
        Me.chkESI.Name = "chkESI"
        Me.chkESI.Size = New System.Drawing.Size(56, 22)
        Me.chkESI.TabIndex = 11
        Me.chkESI.TabStop = False
        Me.chkESI.Text = "ESI"
        Me.chkESI.UseVisualStyleBackColor = True
        '
        'chkPF
        '
        Me.chkPF.AutoSize = True
        Me.chkPF.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPF.ForeColor = System.Drawing.Color.Black
        Me.chkPF.Location = New System.Drawing.Point(454, 172)
        Me.chkPF.Name = "chkPF"
        Me.chkPF.Size = New System.Drawing.Size(58, 22)
        Me.chkPF.TabIndex = 10
        Me.chkPF.TabStop = False
        Me.chkPF.Text = "EPF"
        Me.chkPF.UseVisualStyleBackColor = True
        '
        'txtCCA
        '
        Me.txtCCA.AllowDecimalSeparator = True
        Me.txtCCA.BackColor = System.Drawing.Color.LightCyan
        Me.txtCCA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCCA.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.txtCCA.CustomCharacterString = Nothing
        Me.txtCCA.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtCCA.ErrorMessage = Nothing
        Me.txtCCA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCCA.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtCCA.Location = New System.Drawing.Point(126, 288)
        Me.txtCCA.MaxLength = 0
        Me.txtCCA.Name = "txtCCA"
        Me.txtCCA.RegularExpression = ""
        Me.txtCCA.Size = New System.Drawing.Size(96, 23)
        Me.txtCCA.TabIndex = 15
        Me.txtCCA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(75, 291)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 16)
        Me.Label13.TabIndex = 49
        Me.Label13.Text = "CCA :"
        '
        'txtHRA
        '
        Me.txtHRA.AllowDecimalSeparator = True
        Me.txtHRA.BackColor = System.Drawing.Color.LightCyan
        Me.txtHRA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHRA.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.txtHRA.CustomCharacterString = Nothing
        Me.txtHRA.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtHRA.ErrorMessage = Nothing
        Me.txtHRA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHRA.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtHRA.Location = New System.Drawing.Point(126, 230)
        Me.txtHRA.MaxLength = 0
        Me.txtHRA.Name = "txtHRA"
        Me.txtHRA.RegularExpression = ""
        Me.txtHRA.Size = New System.Drawing.Size(96, 23)
        Me.txtHRA.TabIndex = 13
        Me.txtHRA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(75, 233)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 16)
        Me.Label10.TabIndex = 47
        Me.Label10.Text = "HRA :"
        '
        'dtpdobdt
        '
        Me.dtpdobdt.CalendarFont = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpdobdt.CustomFormat = "dd-MMM-yyyy"
        Me.dtpdobdt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpdobdt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpdobdt.Location = New System.Drawing.Point(829, 65)
        Me.dtpdobdt.Name = "dtpdobdt"
        Me.dtpdobdt.Size = New System.Drawing.Size(140, 23)
        Me.dtpdobdt.TabIndex = 21
        '
        'dtpdob
        '
        Me.dtpdob.AutoSize = True
        Me.dtpdob.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpdob.ForeColor = System.Drawing.Color.Black
        Me.dtpdob.Location = New System.Drawing.Point(768, 68)
        Me.dtpdob.Name = "dtpdob"
        Me.dtpdob.Size = New System.Drawing.Size(58, 16)
        Me.dtpdob.TabIndex = 23
        Me.dtpdob.Text = "D.O.B :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(42, 378)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 16)
        Me.Label17.TabIndex = 43
        Me.Label17.Text = "Remarks :"
        '
        'txtRemarks
        '
        Me.txtRemarks.BackColor = System.Drawing.Color.LightCyan
        Me.txtRemarks.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRemarks.CustomCharacterString = Nothing
        Me.txtRemarks.ErrorMessage = Nothing
        Me.txtRemarks.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtRemarks.Location = New System.Drawing.Point(126, 375)
        Me.txtRemarks.MaxLength = 50
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.RegularExpression = ""
        Me.txtRemarks.Size = New System.Drawing.Size(1069, 23)
        Me.txtRemarks.TabIndex = 42
        '
        'dtpAppdt
        '
        Me.dtpAppdt.CalendarFont = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAppdt.CustomFormat = "dd-MMM-yyyy"
        Me.dtpAppdt.Enabled = False
        Me.dtpAppdt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAppdt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAppdt.Location = New System.Drawing.Point(126, 172)
        Me.dtpAppdt.Name = "dtpAppdt"
        Me.dtpAppdt.Size = New System.Drawing.Size(137, 23)
        Me.dtpAppdt.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(34, 175)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 16)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "App. Date :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(19, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(103, 16)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Designation :"
        '
        'txtdesignation
        '
        Me.txtdesignation.BackColor = System.Drawing.Color.LightCyan
        Me.txtdesignation.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtdesignation.CustomCharacterString = Nothing
        Me.txtdesignation.ErrorMessage = Nothing
        Me.txtdesignation.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdesignation.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtdesignation.Location = New System.Drawing.Point(126, 85)
        Me.txtdesignation.MaxLength = 50
        Me.txtdesignation.Name = "txtdesignation"
        Me.txtdesignation.RegularExpression = ""
        Me.txtdesignation.Size = New System.Drawing.Size(463, 23)
        Me.txtdesignation.TabIndex = 2
        '
        'DtpLeave
        '
        Me.DtpLeave.CalendarFont = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpLeave.CustomFormat = "dd-MMM-yyyy"
        Me.DtpLeave.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpLeave.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpLeave.Location = New System.Drawing.Point(1002, 284)
        Me.DtpLeave.Name = "DtpLeave"
        Me.DtpLeave.Size = New System.Drawing.Size(139, 23)
        Me.DtpLeave.TabIndex = 33
        Me.DtpLeave.Visible = False
        '
        'txtStatus
        '
        Me.txtStatus.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.txtStatus.AutoSkip = False
        Me.txtStatus.BackColor = System.Drawing.Color.LightCyan
        Me.txtStatus.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtStatus.CustomCharacterString = Nothing
        Me.txtStatus.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtStatus.ErrorMessage = Nothing
        Me.txtStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtStatus.Location = New System.Drawing.Point(830, 284)
        Me.txtStatus.MaxLength = 5
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.RegularExpression = ""
        Me.txtStatus.Size = New System.Drawing.Size(166, 23)
        Me.txtStatus.TabIndex = 32
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(830, 320)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(88, 16)
        Me.Label30.TabIndex = 38
        Me.Label30.Text = "Sequence :"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Black
        Me.lblStatus.Location = New System.Drawing.Point(758, 287)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(68, 16)
        Me.lblStatus.TabIndex = 38
        Me.lblStatus.Text = "Status  :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(754, 227)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "Pan No. :"
        '
        'txtpan
        '
        Me.txtpan.BackColor = System.Drawing.Color.LightCyan
        Me.txtpan.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtpan.CustomCharacterString = Nothing
        Me.txtpan.ErrorMessage = Nothing
        Me.txtpan.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpan.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtpan.Location = New System.Drawing.Point(830, 224)
        Me.txtpan.MaxLength = 20
        Me.txtpan.Name = "txtpan"
        Me.txtpan.RegularExpression = ""
        Me.txtpan.Size = New System.Drawing.Size(166, 26)
        Me.txtpan.TabIndex = 29
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(325, 117)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(108, 16)
        Me.Label32.TabIndex = 6
        Me.Label32.Text = "Qualification :"
        '
        'txtConvMonthly
        '
        Me.txtConvMonthly.BackColor = System.Drawing.Color.LightCyan
        Me.txtConvMonthly.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConvMonthly.Location = New System.Drawing.Point(652, 227)
        Me.txtConvMonthly.Name = "txtConvMonthly"
        Me.txtConvMonthly.Size = New System.Drawing.Size(75, 23)
        Me.txtConvMonthly.TabIndex = 18
        Me.txtConvMonthly.TabStop = False
        Me.txtConvMonthly.Text = "0"
        Me.txtConvMonthly.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtConvDaily
        '
        Me.txtConvDaily.BackColor = System.Drawing.Color.LightCyan
        Me.txtConvDaily.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConvDaily.Location = New System.Drawing.Point(652, 202)
        Me.txtConvDaily.Name = "txtConvDaily"
        Me.txtConvDaily.Size = New System.Drawing.Size(75, 23)
        Me.txtConvDaily.TabIndex = 18
        Me.txtConvDaily.TabStop = False
        Me.txtConvDaily.Text = "0"
        Me.txtConvDaily.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTDS
        '
        Me.txtTDS.BackColor = System.Drawing.Color.LightCyan
        Me.txtTDS.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTDS.Location = New System.Drawing.Point(437, 227)
        Me.txtTDS.Name = "txtTDS"
        Me.txtTDS.Size = New System.Drawing.Size(75, 23)
        Me.txtTDS.TabIndex = 17
        Me.txtTDS.TabStop = False
        Me.txtTDS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAddonPF
        '
        Me.txtAddonPF.BackColor = System.Drawing.Color.LightCyan
        Me.txtAddonPF.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddonPF.Location = New System.Drawing.Point(437, 285)
        Me.txtAddonPF.Name = "txtAddonPF"
        Me.txtAddonPF.Size = New System.Drawing.Size(75, 23)
        Me.txtAddonPF.TabIndex = 18
        Me.txtAddonPF.TabStop = False
        Me.txtAddonPF.Text = "0"
        Me.txtAddonPF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLeaves
        '
        Me.txtLeaves.BackColor = System.Drawing.Color.LightCyan
        Me.txtLeaves.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeaves.Location = New System.Drawing.Point(437, 255)
        Me.txtLeaves.Name = "txtLeaves"
        Me.txtLeaves.Size = New System.Drawing.Size(75, 23)
        Me.txtLeaves.TabIndex = 18
        Me.txtLeaves.Text = "0"
        Me.txtLeaves.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEPFNo
        '
        Me.txtEPFNo.BackColor = System.Drawing.Color.LightCyan
        Me.txtEPFNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEPFNo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEPFNo.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtEPFNo.Location = New System.Drawing.Point(547, 317)
        Me.txtEPFNo.MaxLength = 30
        Me.txtEPFNo.Name = "txtEPFNo"
        Me.txtEPFNo.Size = New System.Drawing.Size(274, 23)
        Me.txtEPFNo.TabIndex = 36
        Me.txtEPFNo.TabStop = False
        '
        'chkWeekendOff
        '
        Me.chkWeekendOff.AutoSize = True
        Me.chkWeekendOff.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWeekendOff.ForeColor = System.Drawing.Color.Black
        Me.chkWeekendOff.Location = New System.Drawing.Point(516, 257)
        Me.chkWeekendOff.Name = "chkWeekendOff"
        Me.chkWeekendOff.Size = New System.Drawing.Size(133, 22)
        Me.chkWeekendOff.TabIndex = 62
        Me.chkWeekendOff.TabStop = False
        Me.chkWeekendOff.Text = "Weekend Off"
        Me.chkWeekendOff.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Thistle
        Me.GroupBox4.Controls.Add(Me.chkSupervisor)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.btnSave)
        Me.GroupBox4.Controls.Add(Me.btnClose)
        Me.GroupBox4.Location = New System.Drawing.Point(30, 439)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1231, 56)
        Me.GroupBox4.TabIndex = 31
        Me.GroupBox4.TabStop = False
        '
        'chkSupervisor
        '
        Me.chkSupervisor.AutoSize = True
        Me.chkSupervisor.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSupervisor.Location = New System.Drawing.Point(1120, 7)
        Me.chkSupervisor.Name = "chkSupervisor"
        Me.chkSupervisor.Size = New System.Drawing.Size(105, 20)
        Me.chkSupervisor.TabIndex = 64
        Me.chkSupervisor.TabStop = False
        Me.chkSupervisor.Text = "Supervisor"
        Me.chkSupervisor.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(0, 52)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(1231, 3)
        Me.Label23.TabIndex = 27
        '
        'OpDG
        '
        Me.OpDG.Filter = "Image files (*.jpg)|*.JPG;"
        Me.OpDG.FilterIndex = 0
        '
        'frmLedgerMasterStaff
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LavenderBlush
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1280, 751)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmLedgerMasterStaff"
        Me.Text = "Staff Master"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
