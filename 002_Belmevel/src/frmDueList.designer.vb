Partial Class frmDueList
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblDL = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblCredit = New System.Windows.Forms.Label()
        Me.lblDebit = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnLedger = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ESPLTBRows = New ESPLTextBox.ESPLTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ESPLTBDaysL = New ESPLTextBox.ESPLTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ESPLTBDaysG = New ESPLTextBox.ESPLTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ESPLTBDebitL = New ESPLTextBox.ESPLTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ESPLTBDebitG = New ESPLTextBox.ESPLTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblFilters = New System.Windows.Forms.Label()
        Me.cmdExcel = New System.Windows.Forms.Button()
        Me.lbladd3 = New System.Windows.Forms.Label()
        Me.lbladd2 = New System.Windows.Forms.Label()
        Me.lbladd1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblsrl = New System.Windows.Forms.Label()
        Me.lblSrlUpto = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblRegdt = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblAMCdt = New System.Windows.Forms.Label()
        Me.lblDealer = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblContactPerson = New System.Windows.Forms.Label()
        Me.lblTelephone = New System.Windows.Forms.Label()
        Me.Grid = New HandledKeyGridView()
        Me.btnMail = New System.Windows.Forms.Button()
        Me.lblRemark = New System.Windows.Forms.Label()
        Me.btnTrfToOthrAcc = New System.Windows.Forms.Button()
        Me.Grid2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrfToOthrAccPanel = New System.Windows.Forms.Panel()
        Me.dtpTrfDt = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.BtnTrfAdjust = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.lblMailID = New System.Windows.Forms.Label()
        Me.lblunit = New System.Windows.Forms.Label()
        Me.lblCalls = New System.Windows.Forms.Label()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.btnFindNext = New System.Windows.Forms.Button()
        Me.gbFind = New System.Windows.Forms.GroupBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnSelfAdjust = New System.Windows.Forms.Button()
        Me.lblNarr = New System.Windows.Forms.Label()
        Me.lblTaggedAmt = New System.Windows.Forms.Label()
        Me.btnClearTagged = New System.Windows.Forms.Button()
        Me.chkRemoveService = New System.Windows.Forms.CheckBox()
        Me.Srno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PartyName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.area = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BillDt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BillDays = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Debit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrnAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ledger = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vdt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vtype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PSlcd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PAcno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FirstTrn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Address = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Address1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Address2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Telephone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Telephone1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mobile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.contactperson = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSrlUpTo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EMailID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrRemarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrModule = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrPartyName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrRemarksUser = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrNarr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PisNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sale1Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustFullName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProjectType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaxUser = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TrfToOthrAccPanel.SuspendLayout()
        Me.gbFind.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDL
        '
        Me.lblDL.AutoSize = True
        Me.lblDL.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDL.ForeColor = System.Drawing.Color.Blue
        Me.lblDL.Location = New System.Drawing.Point(1118, 477)
        Me.lblDL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDL.Name = "lblDL"
        Me.lblDL.Size = New System.Drawing.Size(35, 16)
        Me.lblDL.TabIndex = 6
        Me.lblDL.Text = "D/L"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(1076, 477)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Bal. :"
        '
        'lblCredit
        '
        Me.lblCredit.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCredit.ForeColor = System.Drawing.Color.Maroon
        Me.lblCredit.Location = New System.Drawing.Point(967, 477)
        Me.lblCredit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCredit.Name = "lblCredit"
        Me.lblCredit.Size = New System.Drawing.Size(89, 18)
        Me.lblCredit.TabIndex = 4
        Me.lblCredit.Text = "Credit"
        Me.lblCredit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDebit
        '
        Me.lblDebit.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebit.ForeColor = System.Drawing.Color.Maroon
        Me.lblDebit.Location = New System.Drawing.Point(863, 477)
        Me.lblDebit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDebit.Name = "lblDebit"
        Me.lblDebit.Size = New System.Drawing.Size(106, 19)
        Me.lblDebit.TabIndex = 3
        Me.lblDebit.Text = "Debit"
        Me.lblDebit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.Lavender
        Me.btnPrint.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.Maroon
        Me.btnPrint.Location = New System.Drawing.Point(7, 591)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(86, 33)
        Me.btnPrint.TabIndex = 18
        Me.btnPrint.Text = "Print (F7)"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnLedger
        '
        Me.btnLedger.BackColor = System.Drawing.Color.Lavender
        Me.btnLedger.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLedger.ForeColor = System.Drawing.Color.Maroon
        Me.btnLedger.Location = New System.Drawing.Point(178, 591)
        Me.btnLedger.Margin = New System.Windows.Forms.Padding(4)
        Me.btnLedger.Name = "btnLedger"
        Me.btnLedger.Size = New System.Drawing.Size(111, 33)
        Me.btnLedger.TabIndex = 19
        Me.btnLedger.Text = "Ledger (F10)"
        Me.btnLedger.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Lavender
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Maroon
        Me.btnClose.Location = New System.Drawing.Point(570, 591)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(56, 33)
        Me.btnClose.TabIndex = 20
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.LavenderBlush
        Me.Label1.Location = New System.Drawing.Point(769, 599)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 20)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Rows"
        '
        'ESPLTBRows
        '
        Me.ESPLTBRows.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBRows.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBRows.CheckKey = CType(4, ESPLTextBox.ESPLTextBox._CheckKey)
        Me.ESPLTBRows.CustomCharacterString = ""
        Me.ESPLTBRows.DateSeparator = CType(0, ESPLTextBox.ESPLTextBox._DateSeparator)
        Me.ESPLTBRows.ErrorMessage = Nothing
        Me.ESPLTBRows.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBRows.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBRows.Location = New System.Drawing.Point(699, 598)
        Me.ESPLTBRows.Mandatory = True
        Me.ESPLTBRows.Name = "ESPLTBRows"
        Me.ESPLTBRows.RegularExpression = ""
        Me.ESPLTBRows.Size = New System.Drawing.Size(69, 22)
        Me.ESPLTBRows.TabIndex = 8
        Me.ESPLTBRows.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.LavenderBlush
        Me.Label2.Location = New System.Drawing.Point(660, 598)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 20)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Top"
        '
        'ESPLTBDaysL
        '
        Me.ESPLTBDaysL.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBDaysL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBDaysL.CheckKey = CType(4, ESPLTextBox.ESPLTextBox._CheckKey)
        Me.ESPLTBDaysL.CustomCharacterString = ""
        Me.ESPLTBDaysL.DateSeparator = CType(0, ESPLTextBox.ESPLTextBox._DateSeparator)
        Me.ESPLTBDaysL.ErrorMessage = Nothing
        Me.ESPLTBDaysL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBDaysL.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBDaysL.Location = New System.Drawing.Point(973, 598)
        Me.ESPLTBDaysL.Mandatory = True
        Me.ESPLTBDaysL.Name = "ESPLTBDaysL"
        Me.ESPLTBDaysL.RegularExpression = ""
        Me.ESPLTBDaysL.Size = New System.Drawing.Size(69, 22)
        Me.ESPLTBDaysL.TabIndex = 13
        Me.ESPLTBDaysL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.LavenderBlush
        Me.Label5.Location = New System.Drawing.Point(947, 599)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 20)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "<="
        '
        'ESPLTBDaysG
        '
        Me.ESPLTBDaysG.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBDaysG.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBDaysG.CheckKey = CType(4, ESPLTextBox.ESPLTextBox._CheckKey)
        Me.ESPLTBDaysG.CustomCharacterString = ""
        Me.ESPLTBDaysG.DateSeparator = CType(0, ESPLTextBox.ESPLTextBox._DateSeparator)
        Me.ESPLTBDaysG.ErrorMessage = Nothing
        Me.ESPLTBDaysG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBDaysG.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBDaysG.Location = New System.Drawing.Point(875, 598)
        Me.ESPLTBDaysG.Mandatory = True
        Me.ESPLTBDaysG.Name = "ESPLTBDaysG"
        Me.ESPLTBDaysG.RegularExpression = ""
        Me.ESPLTBDaysG.Size = New System.Drawing.Size(69, 22)
        Me.ESPLTBDaysG.TabIndex = 11
        Me.ESPLTBDaysG.Text = "-999"
        Me.ESPLTBDaysG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.LavenderBlush
        Me.Label3.Location = New System.Drawing.Point(815, 598)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 20)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Days >="
        '
        'ESPLTBDebitL
        '
        Me.ESPLTBDebitL.AllowDecimalSeparator = True
        Me.ESPLTBDebitL.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBDebitL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBDebitL.CheckKey = CType(4, ESPLTextBox.ESPLTextBox._CheckKey)
        Me.ESPLTBDebitL.CustomCharacterString = ""
        Me.ESPLTBDebitL.DateSeparator = CType(0, ESPLTextBox.ESPLTextBox._DateSeparator)
        Me.ESPLTBDebitL.ErrorMessage = Nothing
        Me.ESPLTBDebitL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBDebitL.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBDebitL.Location = New System.Drawing.Point(1202, 598)
        Me.ESPLTBDebitL.Mandatory = True
        Me.ESPLTBDebitL.Name = "ESPLTBDebitL"
        Me.ESPLTBDebitL.RegularExpression = ""
        Me.ESPLTBDebitL.Size = New System.Drawing.Size(69, 22)
        Me.ESPLTBDebitL.TabIndex = 17
        Me.ESPLTBDebitL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.LavenderBlush
        Me.Label6.Location = New System.Drawing.Point(1177, 599)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 20)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "<="
        '
        'ESPLTBDebitG
        '
        Me.ESPLTBDebitG.AllowDecimalSeparator = True
        Me.ESPLTBDebitG.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBDebitG.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBDebitG.CheckKey = CType(4, ESPLTextBox.ESPLTextBox._CheckKey)
        Me.ESPLTBDebitG.CustomCharacterString = ""
        Me.ESPLTBDebitG.DateSeparator = CType(0, ESPLTextBox.ESPLTextBox._DateSeparator)
        Me.ESPLTBDebitG.ErrorMessage = Nothing
        Me.ESPLTBDebitG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBDebitG.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBDebitG.Location = New System.Drawing.Point(1108, 598)
        Me.ESPLTBDebitG.Mandatory = True
        Me.ESPLTBDebitG.Name = "ESPLTBDebitG"
        Me.ESPLTBDebitG.RegularExpression = ""
        Me.ESPLTBDebitG.Size = New System.Drawing.Size(69, 22)
        Me.ESPLTBDebitG.TabIndex = 15
        Me.ESPLTBDebitG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.LavenderBlush
        Me.Label7.Location = New System.Drawing.Point(1049, 599)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 20)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Debit >="
        '
        'lblFilters
        '
        Me.lblFilters.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilters.ForeColor = System.Drawing.Color.Maroon
        Me.lblFilters.Location = New System.Drawing.Point(9, 5)
        Me.lblFilters.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFilters.Name = "lblFilters"
        Me.lblFilters.Size = New System.Drawing.Size(1257, 21)
        Me.lblFilters.TabIndex = 21
        Me.lblFilters.Text = "Filters"
        Me.lblFilters.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdExcel
        '
        Me.cmdExcel.BackColor = System.Drawing.Color.Lavender
        Me.cmdExcel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcel.Location = New System.Drawing.Point(289, 591)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Size = New System.Drawing.Size(112, 33)
        Me.cmdExcel.TabIndex = 23
        Me.cmdExcel.Text = "To Excel (F8)"
        Me.cmdExcel.UseVisualStyleBackColor = False
        '
        'lbladd3
        '
        Me.lbladd3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbladd3.ForeColor = System.Drawing.Color.Blue
        Me.lbladd3.Location = New System.Drawing.Point(942, 50)
        Me.lbladd3.Name = "lbladd3"
        Me.lbladd3.Size = New System.Drawing.Size(317, 16)
        Me.lbladd3.TabIndex = 35
        Me.lbladd3.Text = "add3"
        '
        'lbladd2
        '
        Me.lbladd2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbladd2.ForeColor = System.Drawing.Color.Blue
        Me.lbladd2.Location = New System.Drawing.Point(943, 30)
        Me.lbladd2.Name = "lbladd2"
        Me.lbladd2.Size = New System.Drawing.Size(316, 16)
        Me.lbladd2.TabIndex = 34
        Me.lbladd2.Text = "add2"
        '
        'lbladd1
        '
        Me.lbladd1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbladd1.ForeColor = System.Drawing.Color.Blue
        Me.lbladd1.Location = New System.Drawing.Point(943, 11)
        Me.lbladd1.Name = "lbladd1"
        Me.lbladd1.Size = New System.Drawing.Size(316, 16)
        Me.lbladd1.TabIndex = 33
        Me.lbladd1.Text = "add1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(871, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 16)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Address :"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.lblsrl)
        Me.GroupBox2.Controls.Add(Me.lblSrlUpto)
        Me.GroupBox2.Controls.Add(Me.lbladd3)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.lbladd2)
        Me.GroupBox2.Controls.Add(Me.lblRegdt)
        Me.GroupBox2.Controls.Add(Me.lbladd1)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.lblAMCdt)
        Me.GroupBox2.Controls.Add(Me.lblDealer)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.lblContactPerson)
        Me.GroupBox2.Controls.Add(Me.lblTelephone)
        Me.GroupBox2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 519)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1266, 70)
        Me.GroupBox2.TabIndex = 25
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Details"
        '
        'lblsrl
        '
        Me.lblsrl.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsrl.ForeColor = System.Drawing.Color.Red
        Me.lblsrl.Location = New System.Drawing.Point(89, 51)
        Me.lblsrl.Name = "lblsrl"
        Me.lblsrl.Size = New System.Drawing.Size(108, 16)
        Me.lblsrl.TabIndex = 53
        Me.lblsrl.Text = "02-APR-2010"
        Me.lblsrl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSrlUpto
        '
        Me.lblSrlUpto.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSrlUpto.ForeColor = System.Drawing.Color.Black
        Me.lblSrlUpto.Location = New System.Drawing.Point(9, 51)
        Me.lblSrlUpto.Name = "lblSrlUpto"
        Me.lblSrlUpto.Size = New System.Drawing.Size(83, 16)
        Me.lblSrlUpto.TabIndex = 52
        Me.lblSrlUpto.Text = "Srl. UpTo :"
        Me.lblSrlUpto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(4, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(87, 16)
        Me.Label10.TabIndex = 46
        Me.Label10.Text = "Reg. Date :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRegdt
        '
        Me.lblRegdt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegdt.ForeColor = System.Drawing.Color.Blue
        Me.lblRegdt.Location = New System.Drawing.Point(90, 13)
        Me.lblRegdt.Name = "lblRegdt"
        Me.lblRegdt.Size = New System.Drawing.Size(106, 16)
        Me.lblRegdt.TabIndex = 47
        Me.lblRegdt.Text = "02-APR-2010"
        Me.lblRegdt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(4, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 16)
        Me.Label12.TabIndex = 48
        Me.Label12.Text = "AMC Date :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAMCdt
        '
        Me.lblAMCdt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAMCdt.ForeColor = System.Drawing.Color.Blue
        Me.lblAMCdt.Location = New System.Drawing.Point(90, 32)
        Me.lblAMCdt.Name = "lblAMCdt"
        Me.lblAMCdt.Size = New System.Drawing.Size(108, 16)
        Me.lblAMCdt.TabIndex = 49
        Me.lblAMCdt.Text = "02-APR-2010"
        Me.lblAMCdt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDealer
        '
        Me.lblDealer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDealer.ForeColor = System.Drawing.Color.Blue
        Me.lblDealer.Location = New System.Drawing.Point(348, 51)
        Me.lblDealer.Name = "lblDealer"
        Me.lblDealer.Size = New System.Drawing.Size(522, 16)
        Me.lblDealer.TabIndex = 51
        Me.lblDealer.Text = "ABCDEFGHIJKLMNO"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(222, 11)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(128, 16)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "Contact Person :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(248, 30)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(102, 16)
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "Contact No. :"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(206, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(144, 16)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "Dealer/Salesman :"
        '
        'lblContactPerson
        '
        Me.lblContactPerson.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactPerson.ForeColor = System.Drawing.Color.Blue
        Me.lblContactPerson.Location = New System.Drawing.Point(348, 11)
        Me.lblContactPerson.Name = "lblContactPerson"
        Me.lblContactPerson.Size = New System.Drawing.Size(520, 16)
        Me.lblContactPerson.TabIndex = 33
        Me.lblContactPerson.Text = "ContactPerson"
        '
        'lblTelephone
        '
        Me.lblTelephone.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelephone.ForeColor = System.Drawing.Color.Blue
        Me.lblTelephone.Location = New System.Drawing.Point(348, 30)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(521, 16)
        Me.lblTelephone.TabIndex = 34
        Me.lblTelephone.Text = "Telephone No."
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeColumns = False
        Me.Grid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Grid.ColumnHeadersHeight = 28
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Srno, Me.PartyName, Me.area, Me.TransNo, Me.BillDt, Me.BillDays, Me.Debit, Me.Credit, Me.TrnAmt, Me.Ledger, Me.Vdt, Me.Vtype, Me.Vno, Me.PSlcd, Me.PAcno, Me.FirstTrn, Me.Address, Me.Address1, Me.Address2, Me.Telephone, Me.Telephone1, Me.mobile, Me.contactperson, Me.Column1, Me.Column2, Me.Column3, Me.GrSrlUpTo, Me.EMailID, Me.GrCode, Me.GrRemarks, Me.GrDebit, Me.GrModule, Me.GrPartyName, Me.GrRemarksUser, Me.GrAmt, Me.GrNarr, Me.PisNo, Me.Sale1Status, Me.CustFullName, Me.ProjectType, Me.MaxUser})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Honeydew
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle3
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.EnableHeadersVisualStyles = False
        Me.Grid.Location = New System.Drawing.Point(6, 29)
        Me.Grid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(1266, 445)
        Me.Grid.TabIndex = 2
        '
        'btnMail
        '
        Me.btnMail.BackColor = System.Drawing.Color.Lavender
        Me.btnMail.Enabled = False
        Me.btnMail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMail.ForeColor = System.Drawing.Color.Maroon
        Me.btnMail.Location = New System.Drawing.Point(93, 591)
        Me.btnMail.Margin = New System.Windows.Forms.Padding(4)
        Me.btnMail.Name = "btnMail"
        Me.btnMail.Size = New System.Drawing.Size(85, 33)
        Me.btnMail.TabIndex = 26
        Me.btnMail.Text = "Send Mail"
        Me.btnMail.UseVisualStyleBackColor = False
        '
        'lblRemark
        '
        Me.lblRemark.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemark.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblRemark.Location = New System.Drawing.Point(7, 477)
        Me.lblRemark.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(797, 19)
        Me.lblRemark.TabIndex = 27
        Me.lblRemark.Text = "Remarks"
        Me.lblRemark.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnTrfToOthrAcc
        '
        Me.btnTrfToOthrAcc.BackColor = System.Drawing.Color.Lavender
        Me.btnTrfToOthrAcc.Enabled = False
        Me.btnTrfToOthrAcc.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTrfToOthrAcc.Location = New System.Drawing.Point(402, 591)
        Me.btnTrfToOthrAcc.Name = "btnTrfToOthrAcc"
        Me.btnTrfToOthrAcc.Size = New System.Drawing.Size(167, 33)
        Me.btnTrfToOthrAcc.TabIndex = 28
        Me.btnTrfToOthrAcc.Text = "Trf. To other Account"
        Me.btnTrfToOthrAcc.UseVisualStyleBackColor = False
        '
        'Grid2
        '
        Me.Grid2.AllowUserToAddRows = False
        Me.Grid2.AllowUserToDeleteRows = False
        Me.Grid2.AllowUserToResizeColumns = False
        Me.Grid2.AllowUserToResizeRows = False
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.Grid2.ColumnHeadersHeight = 28
        Me.Grid2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.Column4, Me.DataGridViewTextBoxColumn2, Me.Column5, Me.Column6, Me.Column7, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn15, Me.Column8})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Honeydew
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid2.DefaultCellStyle = DataGridViewCellStyle7
        Me.Grid2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid2.EnableHeadersVisualStyles = False
        Me.Grid2.Location = New System.Drawing.Point(2, 38)
        Me.Grid2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Grid2.MultiSelect = False
        Me.Grid2.Name = "Grid2"
        Me.Grid2.RowHeadersVisible = False
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid2.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.Grid2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid2.Size = New System.Drawing.Size(1134, 206)
        Me.Grid2.TabIndex = 29
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 105
        '
        'Column4
        '
        Me.Column4.HeaderText = "Trn. No."
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 120
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Party Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 525
        '
        'Column5
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column5.HeaderText = "Amount"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 120
        '
        'Column6
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column6.HeaderText = "Amt Recd."
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 120
        '
        'Column7
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column7.HeaderText = "Balance"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 120
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Vdt"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Vtype"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Vno"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Acno"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'Column8
        '
        Me.Column8.HeaderText = "vdt"
        Me.Column8.Name = "Column8"
        Me.Column8.Visible = False
        '
        'TrfToOthrAccPanel
        '
        Me.TrfToOthrAccPanel.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TrfToOthrAccPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TrfToOthrAccPanel.Controls.Add(Me.dtpTrfDt)
        Me.TrfToOthrAccPanel.Controls.Add(Me.Label13)
        Me.TrfToOthrAccPanel.Controls.Add(Me.BtnTrfAdjust)
        Me.TrfToOthrAccPanel.Controls.Add(Me.Grid2)
        Me.TrfToOthrAccPanel.Controls.Add(Me.btnExit)
        Me.TrfToOthrAccPanel.Location = New System.Drawing.Point(7, 649)
        Me.TrfToOthrAccPanel.Name = "TrfToOthrAccPanel"
        Me.TrfToOthrAccPanel.Size = New System.Drawing.Size(1260, 249)
        Me.TrfToOthrAccPanel.TabIndex = 30
        Me.TrfToOthrAccPanel.Visible = False
        '
        'dtpTrfDt
        '
        Me.dtpTrfDt.CalendarFont = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTrfDt.CustomFormat = "dd-MMM-yyyy"
        Me.dtpTrfDt.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTrfDt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTrfDt.Location = New System.Drawing.Point(562, 7)
        Me.dtpTrfDt.Name = "dtpTrfDt"
        Me.dtpTrfDt.Size = New System.Drawing.Size(137, 24)
        Me.dtpTrfDt.TabIndex = 30
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(433, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(130, 17)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Transfer Date : "
        '
        'BtnTrfAdjust
        '
        Me.BtnTrfAdjust.BackColor = System.Drawing.Color.LemonChiffon
        Me.BtnTrfAdjust.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnTrfAdjust.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTrfAdjust.ForeColor = System.Drawing.Color.Maroon
        Me.BtnTrfAdjust.Location = New System.Drawing.Point(1149, 165)
        Me.BtnTrfAdjust.Name = "BtnTrfAdjust"
        Me.BtnTrfAdjust.Size = New System.Drawing.Size(100, 32)
        Me.BtnTrfAdjust.TabIndex = 25
        Me.BtnTrfAdjust.Text = "Adjust"
        Me.BtnTrfAdjust.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Maroon
        Me.btnExit.Location = New System.Drawing.Point(1149, 210)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(99, 29)
        Me.btnExit.TabIndex = 26
        Me.btnExit.Text = "Cancel"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'lblMailID
        '
        Me.lblMailID.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.lblMailID.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMailID.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblMailID.Location = New System.Drawing.Point(290, 499)
        Me.lblMailID.Name = "lblMailID"
        Me.lblMailID.Size = New System.Drawing.Size(441, 21)
        Me.lblMailID.TabIndex = 31
        Me.lblMailID.Text = "Mail ID"
        Me.lblMailID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblunit
        '
        Me.lblunit.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.lblunit.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblunit.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblunit.Location = New System.Drawing.Point(727, 495)
        Me.lblunit.Name = "lblunit"
        Me.lblunit.Size = New System.Drawing.Size(529, 23)
        Me.lblunit.TabIndex = 32
        Me.lblunit.Text = "MainUnit"
        Me.lblunit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblunit.Visible = False
        '
        'lblCalls
        '
        Me.lblCalls.BackColor = System.Drawing.Color.White
        Me.lblCalls.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCalls.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalls.ForeColor = System.Drawing.Color.Red
        Me.lblCalls.Location = New System.Drawing.Point(1026, 2)
        Me.lblCalls.Name = "lblCalls"
        Me.lblCalls.Size = New System.Drawing.Size(78, 24)
        Me.lblCalls.TabIndex = 40
        Me.lblCalls.Text = "Label4"
        Me.lblCalls.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnFind
        '
        Me.btnFind.BackColor = System.Drawing.Color.Lavender
        Me.btnFind.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnFind.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFind.ForeColor = System.Drawing.Color.DarkRed
        Me.btnFind.Location = New System.Drawing.Point(1113, 2)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(75, 24)
        Me.btnFind.TabIndex = 41
        Me.btnFind.Text = "Find [F1]"
        Me.btnFind.UseVisualStyleBackColor = False
        '
        'btnFindNext
        '
        Me.btnFindNext.BackColor = System.Drawing.Color.Lavender
        Me.btnFindNext.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnFindNext.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFindNext.ForeColor = System.Drawing.Color.DarkRed
        Me.btnFindNext.Location = New System.Drawing.Point(1188, 2)
        Me.btnFindNext.Name = "btnFindNext"
        Me.btnFindNext.Size = New System.Drawing.Size(77, 24)
        Me.btnFindNext.TabIndex = 42
        Me.btnFindNext.Text = "Find &Next"
        Me.btnFindNext.UseVisualStyleBackColor = False
        '
        'gbFind
        '
        Me.gbFind.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gbFind.Controls.Add(Me.btnCancel)
        Me.gbFind.Controls.Add(Me.txtFind)
        Me.gbFind.Controls.Add(Me.btnOk)
        Me.gbFind.Controls.Add(Me.Label18)
        Me.gbFind.Location = New System.Drawing.Point(368, 315)
        Me.gbFind.Name = "gbFind"
        Me.gbFind.Size = New System.Drawing.Size(548, 102)
        Me.gbFind.TabIndex = 43
        Me.gbFind.TabStop = False
        Me.gbFind.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Lavender
        Me.btnCancel.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(268, 64)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 28)
        Me.btnCancel.TabIndex = 41
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'txtFind
        '
        Me.txtFind.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFind.Location = New System.Drawing.Point(91, 30)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(412, 26)
        Me.txtFind.TabIndex = 1
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.Color.Lavender
        Me.btnOk.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Location = New System.Drawing.Point(190, 64)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 28)
        Me.btnOk.TabIndex = 41
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(17, 33)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 18)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "String :"
        '
        'btnSelfAdjust
        '
        Me.btnSelfAdjust.BackColor = System.Drawing.Color.Lavender
        Me.btnSelfAdjust.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSelfAdjust.Enabled = False
        Me.btnSelfAdjust.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelfAdjust.ForeColor = System.Drawing.Color.DarkRed
        Me.btnSelfAdjust.Location = New System.Drawing.Point(934, 2)
        Me.btnSelfAdjust.Name = "btnSelfAdjust"
        Me.btnSelfAdjust.Size = New System.Drawing.Size(89, 24)
        Me.btnSelfAdjust.TabIndex = 41
        Me.btnSelfAdjust.Text = "Self Adjust"
        Me.btnSelfAdjust.UseVisualStyleBackColor = False
        '
        'lblNarr
        '
        Me.lblNarr.AutoSize = True
        Me.lblNarr.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNarr.ForeColor = System.Drawing.Color.Maroon
        Me.lblNarr.Location = New System.Drawing.Point(10, 626)
        Me.lblNarr.Name = "lblNarr"
        Me.lblNarr.Size = New System.Drawing.Size(42, 17)
        Me.lblNarr.TabIndex = 44
        Me.lblNarr.Text = "Narr"
        '
        'lblTaggedAmt
        '
        Me.lblTaggedAmt.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaggedAmt.ForeColor = System.Drawing.Color.Maroon
        Me.lblTaggedAmt.Location = New System.Drawing.Point(1277, 423)
        Me.lblTaggedAmt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTaggedAmt.Name = "lblTaggedAmt"
        Me.lblTaggedAmt.Size = New System.Drawing.Size(88, 18)
        Me.lblTaggedAmt.TabIndex = 45
        Me.lblTaggedAmt.Text = "TaggedAmt"
        Me.lblTaggedAmt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClearTagged
        '
        Me.btnClearTagged.BackColor = System.Drawing.Color.Lavender
        Me.btnClearTagged.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClearTagged.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearTagged.ForeColor = System.Drawing.Color.Maroon
        Me.btnClearTagged.Location = New System.Drawing.Point(1277, 449)
        Me.btnClearTagged.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClearTagged.Name = "btnClearTagged"
        Me.btnClearTagged.Size = New System.Drawing.Size(88, 26)
        Me.btnClearTagged.TabIndex = 46
        Me.btnClearTagged.Text = "Clear"
        Me.btnClearTagged.UseVisualStyleBackColor = False
        Me.btnClearTagged.Visible = False
        '
        'chkRemoveService
        '
        Me.chkRemoveService.AutoSize = True
        Me.chkRemoveService.Location = New System.Drawing.Point(1372, 452)
        Me.chkRemoveService.Name = "chkRemoveService"
        Me.chkRemoveService.Size = New System.Drawing.Size(138, 23)
        Me.chkRemoveService.TabIndex = 47
        Me.chkRemoveService.Text = "Remove Service"
        Me.chkRemoveService.UseVisualStyleBackColor = True
        Me.chkRemoveService.Visible = False
        '
        'Srno
        '
        Me.Srno.HeaderText = "Sr."
        Me.Srno.Name = "Srno"
        Me.Srno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Srno.Width = 35
        '
        'PartyName
        '
        Me.PartyName.HeaderText = "Party Name"
        Me.PartyName.Name = "PartyName"
        Me.PartyName.Width = 490
        '
        'area
        '
        Me.area.HeaderText = "Area"
        Me.area.Name = "area"
        Me.area.Width = 140
        '
        'TransNo
        '
        Me.TransNo.HeaderText = "Trn.No."
        Me.TransNo.Name = "TransNo"
        Me.TransNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TransNo.Width = 82
        '
        'BillDt
        '
        Me.BillDt.HeaderText = "Date"
        Me.BillDt.Name = "BillDt"
        Me.BillDt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'BillDays
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.BillDays.DefaultCellStyle = DataGridViewCellStyle12
        Me.BillDays.HeaderText = "Day"
        Me.BillDays.Name = "BillDays"
        Me.BillDays.Width = 40
        '
        'Debit
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.NullValue = Nothing
        Me.Debit.DefaultCellStyle = DataGridViewCellStyle13
        Me.Debit.HeaderText = "Debit"
        Me.Debit.Name = "Debit"
        Me.Debit.Width = 75
        '
        'Credit
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.NullValue = Nothing
        Me.Credit.DefaultCellStyle = DataGridViewCellStyle14
        Me.Credit.HeaderText = "Credit"
        Me.Credit.Name = "Credit"
        Me.Credit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Credit.Width = 75
        '
        'TrnAmt
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.NullValue = Nothing
        Me.TrnAmt.DefaultCellStyle = DataGridViewCellStyle15
        Me.TrnAmt.HeaderText = "Trn.Amt."
        Me.TrnAmt.Name = "TrnAmt"
        Me.TrnAmt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TrnAmt.Width = 75
        '
        'Ledger
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Ledger.DefaultCellStyle = DataGridViewCellStyle16
        Me.Ledger.HeaderText = "Ledger"
        Me.Ledger.Name = "Ledger"
        Me.Ledger.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Ledger.Width = 75
        '
        'Vdt
        '
        Me.Vdt.HeaderText = "Vdt"
        Me.Vdt.MinimumWidth = 2
        Me.Vdt.Name = "Vdt"
        Me.Vdt.Width = 2
        '
        'Vtype
        '
        Me.Vtype.HeaderText = "Vtype"
        Me.Vtype.MinimumWidth = 2
        Me.Vtype.Name = "Vtype"
        Me.Vtype.Width = 2
        '
        'Vno
        '
        Me.Vno.HeaderText = "Vno"
        Me.Vno.MinimumWidth = 2
        Me.Vno.Name = "Vno"
        Me.Vno.Width = 2
        '
        'PSlcd
        '
        Me.PSlcd.HeaderText = "Slcd"
        Me.PSlcd.MinimumWidth = 2
        Me.PSlcd.Name = "PSlcd"
        Me.PSlcd.Width = 2
        '
        'PAcno
        '
        Me.PAcno.HeaderText = "Acno"
        Me.PAcno.MinimumWidth = 2
        Me.PAcno.Name = "PAcno"
        Me.PAcno.Width = 2
        '
        'FirstTrn
        '
        Me.FirstTrn.HeaderText = "FirstTrn"
        Me.FirstTrn.MinimumWidth = 2
        Me.FirstTrn.Name = "FirstTrn"
        Me.FirstTrn.Width = 2
        '
        'Address
        '
        Me.Address.HeaderText = "Address"
        Me.Address.MinimumWidth = 2
        Me.Address.Name = "Address"
        Me.Address.Width = 2
        '
        'Address1
        '
        Me.Address1.HeaderText = "Address1"
        Me.Address1.MinimumWidth = 2
        Me.Address1.Name = "Address1"
        Me.Address1.Width = 2
        '
        'Address2
        '
        Me.Address2.HeaderText = "Address2"
        Me.Address2.MinimumWidth = 2
        Me.Address2.Name = "Address2"
        Me.Address2.Width = 2
        '
        'Telephone
        '
        Me.Telephone.HeaderText = "Telephone"
        Me.Telephone.MinimumWidth = 2
        Me.Telephone.Name = "Telephone"
        Me.Telephone.Width = 2
        '
        'Telephone1
        '
        Me.Telephone1.HeaderText = "Telephone1"
        Me.Telephone1.MinimumWidth = 2
        Me.Telephone1.Name = "Telephone1"
        Me.Telephone1.Width = 2
        '
        'mobile
        '
        Me.mobile.HeaderText = "Mobile"
        Me.mobile.MinimumWidth = 2
        Me.mobile.Name = "mobile"
        Me.mobile.Width = 2
        '
        'contactperson
        '
        Me.contactperson.HeaderText = "Contact Person"
        Me.contactperson.MinimumWidth = 2
        Me.contactperson.Name = "contactperson"
        Me.contactperson.Width = 2
        '
        'Column1
        '
        Me.Column1.HeaderText = "Reg. Date"
        Me.Column1.MinimumWidth = 2
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 2
        '
        'Column2
        '
        Me.Column2.HeaderText = "Amc Date"
        Me.Column2.MinimumWidth = 2
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 2
        '
        'Column3
        '
        Me.Column3.HeaderText = "Dealer/Sman"
        Me.Column3.MinimumWidth = 2
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 2
        '
        'GrSrlUpTo
        '
        Me.GrSrlUpTo.HeaderText = "SrlUpto"
        Me.GrSrlUpTo.MinimumWidth = 2
        Me.GrSrlUpTo.Name = "GrSrlUpTo"
        Me.GrSrlUpTo.Width = 2
        '
        'EMailID
        '
        Me.EMailID.HeaderText = "EMailID"
        Me.EMailID.MinimumWidth = 2
        Me.EMailID.Name = "EMailID"
        Me.EMailID.Width = 2
        '
        'GrCode
        '
        Me.GrCode.HeaderText = "Code"
        Me.GrCode.MinimumWidth = 2
        Me.GrCode.Name = "GrCode"
        Me.GrCode.Width = 2
        '
        'GrRemarks
        '
        Me.GrRemarks.HeaderText = "Remarks"
        Me.GrRemarks.MinimumWidth = 2
        Me.GrRemarks.Name = "GrRemarks"
        Me.GrRemarks.Width = 2
        '
        'GrDebit
        '
        Me.GrDebit.HeaderText = "Debit"
        Me.GrDebit.MinimumWidth = 2
        Me.GrDebit.Name = "GrDebit"
        Me.GrDebit.Width = 2
        '
        'GrModule
        '
        Me.GrModule.HeaderText = "Module"
        Me.GrModule.Name = "GrModule"
        Me.GrModule.Width = 60
        '
        'GrPartyName
        '
        Me.GrPartyName.HeaderText = "Name"
        Me.GrPartyName.Name = "GrPartyName"
        '
        'GrRemarksUser
        '
        Me.GrRemarksUser.HeaderText = "RemarksUser"
        Me.GrRemarksUser.MinimumWidth = 2
        Me.GrRemarksUser.Name = "GrRemarksUser"
        Me.GrRemarksUser.Width = 2
        '
        'GrAmt
        '
        Me.GrAmt.HeaderText = "Amount"
        Me.GrAmt.MinimumWidth = 2
        Me.GrAmt.Name = "GrAmt"
        Me.GrAmt.Width = 2
        '
        'GrNarr
        '
        Me.GrNarr.HeaderText = "Narr"
        Me.GrNarr.Name = "GrNarr"
        '
        'PisNo
        '
        Me.PisNo.HeaderText = "PisNo"
        Me.PisNo.Name = "PisNo"
        '
        'Sale1Status
        '
        Me.Sale1Status.HeaderText = "Sale1Status"
        Me.Sale1Status.Name = "Sale1Status"
        '
        'CustFullName
        '
        Me.CustFullName.HeaderText = "CustFullName"
        Me.CustFullName.Name = "CustFullName"
        '
        'ProjectType
        '
        Me.ProjectType.HeaderText = "ProjectType"
        Me.ProjectType.Name = "ProjectType"
        '
        'MaxUser
        '
        Me.MaxUser.HeaderText = "MaxUser"
        Me.MaxUser.Name = "MaxUser"
        '
        'frmDueList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1566, 748)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkRemoveService)
        Me.Controls.Add(Me.btnClearTagged)
        Me.Controls.Add(Me.lblTaggedAmt)
        Me.Controls.Add(Me.lblNarr)
        Me.Controls.Add(Me.gbFind)
        Me.Controls.Add(Me.btnSelfAdjust)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.btnFindNext)
        Me.Controls.Add(Me.lblCalls)
        Me.Controls.Add(Me.lblunit)
        Me.Controls.Add(Me.lblMailID)
        Me.Controls.Add(Me.TrfToOthrAccPanel)
        Me.Controls.Add(Me.btnTrfToOthrAcc)
        Me.Controls.Add(Me.lblRemark)
        Me.Controls.Add(Me.btnMail)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmdExcel)
        Me.Controls.Add(Me.lblFilters)
        Me.Controls.Add(Me.ESPLTBDebitL)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ESPLTBDebitG)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ESPLTBDaysL)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ESPLTBDaysG)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ESPLTBRows)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnLedger)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.lblCredit)
        Me.Controls.Add(Me.lblDebit)
        Me.Controls.Add(Me.lblDL)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Grid)
        Me.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.DarkRed
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmDueList"
        Me.Text = "Due List"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TrfToOthrAccPanel.ResumeLayout(False)
        Me.TrfToOthrAccPanel.PerformLayout()
        Me.gbFind.ResumeLayout(False)
        Me.gbFind.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
