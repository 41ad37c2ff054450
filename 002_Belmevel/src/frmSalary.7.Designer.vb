Partial Class frmSalary
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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
        Me.gbEmpDetails = New System.Windows.Forms.GroupBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtgbBasic = New ESPLTextBox.ESPLTextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtgbHra = New ESPLTextBox.ESPLTextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtgbCca = New ESPLTextBox.ESPLTextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtgbConv = New ESPLTextBox.ESPLTextBox()
        Me.chkPF = New System.Windows.Forms.CheckBox()
        Me.chkESI = New System.Windows.Forms.CheckBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtMonth = New System.Windows.Forms.DateTimePicker()
        Me.btnGenerate = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblNoOfDays = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblrecords = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LblPaid = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblBalance = New System.Windows.Forms.Label()
        Me.Grid = New HandledKeyGridView()
        Me.Code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Slcd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CLBal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Staff = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Basic = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Allowance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LeaveOpening = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LeaveAccrued = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LeaveAvailed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LWP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LeaveBalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Payable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConvReim = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TDS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Deduction = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PVVtype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PVVdt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PVVno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JVVtype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JVVdt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JVVno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DOJ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DOL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CASHMODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chqname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HRA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CCA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrBasicPybl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrConvPybl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrHRAPybl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrCCAPybl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grdob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grappdt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrMonthlyLeaves = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrBankName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrBankBranch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrBankAcc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrESINo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrEPFNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrTDS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrDeduc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrConvD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrConvM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbDetails = New System.Windows.Forms.GroupBox()
        Me.labelDOJ = New System.Windows.Forms.Label()
        Me.txtDOJ = New ESPLTextBox.ESPLTextBox()
        Me.LabelDOB = New System.Windows.Forms.Label()
        Me.txtDOB = New ESPLTextBox.ESPLTextBox()
        Me.LabelDOA = New System.Windows.Forms.Label()
        Me.txtDOA = New ESPLTextBox.ESPLTextBox()
        Me.lblDOLC = New System.Windows.Forms.Label()
        Me.txtDOL = New ESPLTextBox.ESPLTextBox()
        Me.lblDOL = New System.Windows.Forms.Label()
        Me.lblHRA = New System.Windows.Forms.Label()
        Me.txtHRA = New ESPLTextBox.ESPLTextBox()
        Me.lblConveyance = New System.Windows.Forms.Label()
        Me.txtConveyance = New ESPLTextBox.ESPLTextBox()
        Me.lblCCA = New System.Windows.Forms.Label()
        Me.txtCCA = New ESPLTextBox.ESPLTextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtbasicpayable = New ESPLTextBox.ESPLTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txthrapayable = New ESPLTextBox.ESPLTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtconvpayable = New ESPLTextBox.ESPLTextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtccapayable = New ESPLTextBox.ESPLTextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtPF = New ESPLTextBox.ESPLTextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtESI = New ESPLTextBox.ESPLTextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtPFamt = New ESPLTextBox.ESPLTextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtESIAmt = New ESPLTextBox.ESPLTextBox()
        Me.lblPFPer = New System.Windows.Forms.Label()
        Me.lblESIPer = New System.Windows.Forms.Label()
        Me.gbEdit = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ESPLTBOp = New ESPLTextBox.ESPLTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ESPLTBLAccrued = New ESPLTextBox.ESPLTextBox()
        Me.label111 = New System.Windows.Forms.Label()
        Me.ESPLTBLAvailed = New ESPLTextBox.ESPLTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ESPLTBLWP = New ESPLTextBox.ESPLTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ESPLTBBal = New ESPLTextBox.ESPLTextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ESPLTBConvReim = New ESPLTextBox.ESPLTextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ESPLTBDeduction = New ESPLTextBox.ESPLTextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.EsplTDS = New ESPLTextBox.ESPLTextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lblCD = New System.Windows.Forms.Label()
        Me.lblCM = New System.Windows.Forms.Label()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.gbEntry = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtDate = New System.Windows.Forms.DateTimePicker()
        Me.lblDay = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ESPLTBNo = New ESPLTextBox.ESPLTextBox()
        Me.rbCash = New System.Windows.Forms.RadioButton()
        Me.rbTrf = New System.Windows.Forms.RadioButton()
        Me.rbCredit = New System.Windows.Forms.RadioButton()
        Me.chkBnkTrf = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ESPLTBAmount = New ESPLTextBox.ESPLTextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtTotPFONamt = New ESPLTextBox.ESPLTextBox()
        Me.txtTotESIONamt = New ESPLTextBox.ESPLTextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtTotPFAmt = New ESPLTextBox.ESPLTextBox()
        Me.txtTotESIAmt = New ESPLTextBox.ESPLTextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtCompPFamt = New ESPLTextBox.ESPLTextBox()
        Me.txtCompESIamt = New ESPLTextBox.ESPLTextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtComPF = New ESPLTextBox.ESPLTextBox()
        Me.txtCompESI = New ESPLTextBox.ESPLTextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.PFCompPer = New System.Windows.Forms.Label()
        Me.ESICompPer = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtAdminchg = New ESPLTextBox.ESPLTextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmdGenerate = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.gbSalary = New System.Windows.Forms.GroupBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnPrintSalary = New System.Windows.Forms.Button()
        Me.btnMail = New System.Windows.Forms.Button()
        Me.cmdExcel = New System.Windows.Forms.Button()
        Me.btnExcelForBank = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.gbEmpDetails.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDetails.SuspendLayout()
        Me.gbEdit.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gbEntry.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbSalary.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbEmpDetails
        '
        Me.gbEmpDetails.Controls.Add(Me.Label61)
        Me.gbEmpDetails.Controls.Add(Me.Label49)
        Me.gbEmpDetails.Controls.Add(Me.txtgbBasic)
        Me.gbEmpDetails.Controls.Add(Me.Label50)
        Me.gbEmpDetails.Controls.Add(Me.txtgbHra)
        Me.gbEmpDetails.Controls.Add(Me.Label51)
        Me.gbEmpDetails.Controls.Add(Me.txtgbCca)
        Me.gbEmpDetails.Controls.Add(Me.Label52)
        Me.gbEmpDetails.Controls.Add(Me.txtgbConv)
        Me.gbEmpDetails.Controls.Add(Me.chkPF)
        Me.gbEmpDetails.Controls.Add(Me.chkESI)
        Me.gbEmpDetails.Controls.Add(Me.cmdOK)
        Me.gbEmpDetails.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gbEmpDetails.Enabled = False
        Me.gbEmpDetails.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbEmpDetails.ForeColor = System.Drawing.Color.MidnightBlue
        Me.gbEmpDetails.Location = New System.Drawing.Point(430, 190)
        Me.gbEmpDetails.Name = "gbEmpDetails"
        Me.gbEmpDetails.Size = New System.Drawing.Size(380, 230)
        Me.gbEmpDetails.TabIndex = 12
        Me.gbEmpDetails.TabStop = False
        Me.gbEmpDetails.Text = ""
        Me.gbEmpDetails.Visible = False
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Maroon
        Me.Label61.Location = New System.Drawing.Point(6, 12)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(366, 26)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "SALARY STRUCTURE"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label49.Location = New System.Drawing.Point(20, 51)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(90, 16)
        Me.Label49.TabIndex = 1
        Me.Label49.Text = "Basic :"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtgbBasic
        '
        Me.txtgbBasic.AllowDecimalSeparator = True
        Me.txtgbBasic.AutoSkip = False
        Me.txtgbBasic.BackColor = System.Drawing.Color.LightCyan
        Me.txtgbBasic.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtgbBasic.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.txtgbBasic.CustomCharacterString = Nothing
        Me.txtgbBasic.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtgbBasic.ErrorMessage = Nothing
        Me.txtgbBasic.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgbBasic.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtgbBasic.Location = New System.Drawing.Point(115, 48)
        Me.txtgbBasic.MaxLength = 10
        Me.txtgbBasic.Name = "txtgbBasic"
        Me.txtgbBasic.RegularExpression = ""
        Me.txtgbBasic.Size = New System.Drawing.Size(110, 23)
        Me.txtgbBasic.TabIndex = 2
        Me.txtgbBasic.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label50.Location = New System.Drawing.Point(20, 81)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(90, 16)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "HRA :"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtgbHra
        '
        Me.txtgbHra.AllowDecimalSeparator = True
        Me.txtgbHra.AutoSkip = False
        Me.txtgbHra.BackColor = System.Drawing.Color.LightCyan
        Me.txtgbHra.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtgbHra.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.txtgbHra.CustomCharacterString = Nothing
        Me.txtgbHra.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtgbHra.ErrorMessage = Nothing
        Me.txtgbHra.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgbHra.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtgbHra.Location = New System.Drawing.Point(115, 78)
        Me.txtgbHra.MaxLength = 10
        Me.txtgbHra.Name = "txtgbHra"
        Me.txtgbHra.RegularExpression = ""
        Me.txtgbHra.Size = New System.Drawing.Size(110, 23)
        Me.txtgbHra.TabIndex = 4
        Me.txtgbHra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label51.Location = New System.Drawing.Point(20, 111)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(90, 16)
        Me.Label51.TabIndex = 5
        Me.Label51.Text = "CCA :"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtgbCca
        '
        Me.txtgbCca.AllowDecimalSeparator = True
        Me.txtgbCca.AutoSkip = False
        Me.txtgbCca.BackColor = System.Drawing.Color.LightCyan
        Me.txtgbCca.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtgbCca.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.txtgbCca.CustomCharacterString = Nothing
        Me.txtgbCca.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtgbCca.ErrorMessage = Nothing
        Me.txtgbCca.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgbCca.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtgbCca.Location = New System.Drawing.Point(115, 108)
        Me.txtgbCca.MaxLength = 10
        Me.txtgbCca.Name = "txtgbCca"
        Me.txtgbCca.RegularExpression = ""
        Me.txtgbCca.Size = New System.Drawing.Size(110, 23)
        Me.txtgbCca.TabIndex = 6
        Me.txtgbCca.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label52.Location = New System.Drawing.Point(20, 141)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(90, 16)
        Me.Label52.TabIndex = 7
        Me.Label52.Text = "Conv. :"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtgbConv
        '
        Me.txtgbConv.AllowDecimalSeparator = True
        Me.txtgbConv.AutoSkip = False
        Me.txtgbConv.BackColor = System.Drawing.Color.LightCyan
        Me.txtgbConv.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtgbConv.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.txtgbConv.CustomCharacterString = Nothing
        Me.txtgbConv.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtgbConv.ErrorMessage = Nothing
        Me.txtgbConv.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgbConv.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtgbConv.Location = New System.Drawing.Point(115, 138)
        Me.txtgbConv.MaxLength = 10
        Me.txtgbConv.Name = "txtgbConv"
        Me.txtgbConv.RegularExpression = ""
        Me.txtgbConv.Size = New System.Drawing.Size(110, 23)
        Me.txtgbConv.TabIndex = 8
        Me.txtgbConv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkPF
        '
        Me.chkPF.AutoSize = True
        Me.chkPF.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPF.ForeColor = System.Drawing.Color.MidnightBlue
        Me.chkPF.Location = New System.Drawing.Point(250, 50)
        Me.chkPF.Name = "chkPF"
        Me.chkPF.Size = New System.Drawing.Size(50, 20)
        Me.chkPF.TabIndex = 9
        Me.chkPF.Text = "&PF"
        Me.chkPF.UseVisualStyleBackColor = True
        '
        'chkESI
        '
        Me.chkESI.AutoSize = True
        Me.chkESI.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkESI.ForeColor = System.Drawing.Color.MidnightBlue
        Me.chkESI.Location = New System.Drawing.Point(250, 80)
        Me.chkESI.Name = "chkESI"
        Me.chkESI.Size = New System.Drawing.Size(55, 20)
        Me.chkESI.TabIndex = 10
        Me.chkESI.Text = "&ESI"
        Me.chkESI.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.Color.DarkGreen
        Me.cmdOK.Location = New System.Drawing.Point(270, 180)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(94, 37)
        Me.cmdOK.TabIndex = 11
        Me.cmdOK.Text = "&Ok"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(6, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "&Month :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtMonth
        '
        Me.dtMonth.CustomFormat = "MMM-yyyy"
        Me.dtMonth.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtMonth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtMonth.Location = New System.Drawing.Point(70, 11)
        Me.dtMonth.Name = "dtMonth"
        Me.dtMonth.ShowUpDown = True
        Me.dtMonth.Size = New System.Drawing.Size(110, 23)
        Me.dtMonth.TabIndex = 1
        '
        'btnGenerate
        '
        Me.btnGenerate.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnGenerate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGenerate.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenerate.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnGenerate.Location = New System.Drawing.Point(188, 4)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(105, 37)
        Me.btnGenerate.TabIndex = 2
        Me.btnGenerate.Text = "&Generate"
        Me.btnGenerate.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(300, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Days :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNoOfDays
        '
        Me.lblNoOfDays.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoOfDays.ForeColor = System.Drawing.Color.Khaki
        Me.lblNoOfDays.Location = New System.Drawing.Point(362, 14)
        Me.lblNoOfDays.Name = "lblNoOfDays"
        Me.lblNoOfDays.Size = New System.Drawing.Size(40, 16)
        Me.lblNoOfDays.TabIndex = 4
        Me.lblNoOfDays.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.lblrecords)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.lblTotal)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.LblPaid)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.lblBalance)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Yellow
        Me.GroupBox1.Location = New System.Drawing.Point(420, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(840, 46)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ""
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Yellow
        Me.Label16.Location = New System.Drawing.Point(10, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Records :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblrecords
        '
        Me.lblrecords.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrecords.ForeColor = System.Drawing.Color.Khaki
        Me.lblrecords.Location = New System.Drawing.Point(97, 18)
        Me.lblrecords.Name = "lblrecords"
        Me.lblrecords.Size = New System.Drawing.Size(105, 16)
        Me.lblrecords.TabIndex = 1
        Me.lblrecords.Text = "0"
        Me.lblrecords.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Yellow
        Me.Label15.Location = New System.Drawing.Point(215, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(85, 16)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Total :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Khaki
        Me.lblTotal.Location = New System.Drawing.Point(302, 18)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(105, 16)
        Me.lblTotal.TabIndex = 3
        Me.lblTotal.Text = "0"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Yellow
        Me.Label18.Location = New System.Drawing.Point(420, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(85, 16)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Paid :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPaid
        '
        Me.LblPaid.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPaid.ForeColor = System.Drawing.Color.Khaki
        Me.LblPaid.Location = New System.Drawing.Point(507, 18)
        Me.LblPaid.Name = "LblPaid"
        Me.LblPaid.Size = New System.Drawing.Size(105, 16)
        Me.LblPaid.TabIndex = 5
        Me.LblPaid.Text = "0"
        Me.LblPaid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Yellow
        Me.Label19.Location = New System.Drawing.Point(625, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 16)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "Balance :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBalance
        '
        Me.lblBalance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.ForeColor = System.Drawing.Color.Khaki
        Me.lblBalance.Location = New System.Drawing.Point(712, 18)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(105, 16)
        Me.lblBalance.TabIndex = 7
        Me.lblBalance.Text = "0"
        Me.lblBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Grid
        '
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Code, Me.Slcd, Me.Status, Me.CLBal, Me.Staff, Me.Basic, Me.Allowance, Me.LeaveOpening, Me.LeaveAccrued, Me.LeaveAvailed, Me.LWP, Me.LeaveBalance, Me.Payable, Me.ConvReim, Me.TDS, Me.Deduction, Me.Amount, Me.PVVtype, Me.PVVdt, Me.PVVno, Me.JVVtype, Me.JVVdt, Me.JVVno, Me.DOJ, Me.DOL, Me.CASHMODE, Me.chqname, Me.Column1, Me.Column2, Me.HRA, Me.CCA, Me.GrBasicPybl, Me.GrConvPybl, Me.GrHRAPybl, Me.GrCCAPybl, Me.Grdob, Me.Grappdt, Me.Column3, Me.Column6, Me.Column7, Me.Column4, Me.Column5, Me.Column8, Me.Column9, Me.Column13, Me.Column14, Me.Column15, Me.Column16, Me.GrMonthlyLeaves, Me.GrEmail, Me.GrBankName, Me.GrBankBranch, Me.GrBankAcc, Me.GrESINo, Me.GrEPFNo, Me.GrTDS, Me.GrDeduc, Me.GrConvD, Me.GrConvM})
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.BackgroundColor = System.Drawing.Color.CadetBlue
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.EnableHeadersVisualStyles = False
        Me.Grid.Location = New System.Drawing.Point(5, 50)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersVisible = False
        Me.Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(1255, 430)
        Me.Grid.TabIndex = 6
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle2
        '
        'Code
        '
        Me.Code.HeaderText = "Code"
        Me.Code.Name = "Code"
        Me.Code.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Code.Visible = False
        Me.Code.Width = 80
        '
        'Slcd
        '
        Me.Slcd.HeaderText = "Slcd"
        Me.Slcd.Name = "Slcd"
        Me.Slcd.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Slcd.Visible = False
        Me.Slcd.Width = 80
        '
        'Status
        '
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Status.Visible = False
        Me.Status.Width = 80
        '
        'CLBal
        '
        Me.CLBal.HeaderText = "Cl. Bal."
        Me.CLBal.Name = "CLBal"
        Me.CLBal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CLBal.Visible = False
        Me.CLBal.Width = 80
        '
        'Staff
        '
        Me.Staff.HeaderText = "Staff"
        Me.Staff.Name = "Staff"
        Me.Staff.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Staff.Width = 190
        '
        'Basic
        '
        Me.Basic.HeaderText = "Basic"
        Me.Basic.Name = "Basic"
        Me.Basic.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Basic.Width = 75
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Basic.DefaultCellStyle = DataGridViewCellStyle3
        '
        'Allowance
        '
        Me.Allowance.HeaderText = "Allow."
        Me.Allowance.Name = "Allowance"
        Me.Allowance.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Allowance.Width = 75
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Allowance.DefaultCellStyle = DataGridViewCellStyle4
        '
        'LeaveOpening
        '
        Me.LeaveOpening.HeaderText = "L.Op."
        Me.LeaveOpening.Name = "LeaveOpening"
        Me.LeaveOpening.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LeaveOpening.Width = 55
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.LeaveOpening.DefaultCellStyle = DataGridViewCellStyle5
        '
        'LeaveAccrued
        '
        Me.LeaveAccrued.HeaderText = "L.Acc."
        Me.LeaveAccrued.Name = "LeaveAccrued"
        Me.LeaveAccrued.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LeaveAccrued.Width = 55
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.LeaveAccrued.DefaultCellStyle = DataGridViewCellStyle6
        '
        'LeaveAvailed
        '
        Me.LeaveAvailed.HeaderText = "L.Avl."
        Me.LeaveAvailed.Name = "LeaveAvailed"
        Me.LeaveAvailed.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LeaveAvailed.Width = 55
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.LeaveAvailed.DefaultCellStyle = DataGridViewCellStyle7
        '
        'LWP
        '
        Me.LWP.HeaderText = "LWP"
        Me.LWP.Name = "LWP"
        Me.LWP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LWP.Width = 50
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.LWP.DefaultCellStyle = DataGridViewCellStyle8
        '
        'LeaveBalance
        '
        Me.LeaveBalance.HeaderText = "L.Bal."
        Me.LeaveBalance.Name = "LeaveBalance"
        Me.LeaveBalance.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LeaveBalance.Width = 55
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.LeaveBalance.DefaultCellStyle = DataGridViewCellStyle9
        '
        'Payable
        '
        Me.Payable.HeaderText = "Payable"
        Me.Payable.Name = "Payable"
        Me.Payable.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Payable.Width = 80
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Payable.DefaultCellStyle = DataGridViewCellStyle10
        '
        'ConvReim
        '
        Me.ConvReim.HeaderText = "Conv.Reim."
        Me.ConvReim.Name = "ConvReim"
        Me.ConvReim.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ConvReim.Width = 70
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ConvReim.DefaultCellStyle = DataGridViewCellStyle11
        '
        'TDS
        '
        Me.TDS.HeaderText = "TDS"
        Me.TDS.Name = "TDS"
        Me.TDS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TDS.Width = 60
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TDS.DefaultCellStyle = DataGridViewCellStyle12
        '
        'Deduction
        '
        Me.Deduction.HeaderText = "Deduction"
        Me.Deduction.Name = "Deduction"
        Me.Deduction.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Deduction.Width = 75
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Deduction.DefaultCellStyle = DataGridViewCellStyle13
        '
        'Amount
        '
        Me.Amount.HeaderText = "Net Amt."
        Me.Amount.Name = "Amount"
        Me.Amount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Amount.Width = 85
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Amount.DefaultCellStyle = DataGridViewCellStyle14
        '
        'PVVtype
        '
        Me.PVVtype.HeaderText = "PV Type"
        Me.PVVtype.Name = "PVVtype"
        Me.PVVtype.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PVVtype.Visible = False
        Me.PVVtype.Width = 80
        '
        'PVVdt
        '
        Me.PVVdt.HeaderText = "PV Date"
        Me.PVVdt.Name = "PVVdt"
        Me.PVVdt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PVVdt.Visible = False
        Me.PVVdt.Width = 80
        '
        'PVVno
        '
        Me.PVVno.HeaderText = "PV No."
        Me.PVVno.Name = "PVVno"
        Me.PVVno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PVVno.Visible = False
        Me.PVVno.Width = 80
        '
        'JVVtype
        '
        Me.JVVtype.HeaderText = "JV Type"
        Me.JVVtype.Name = "JVVtype"
        Me.JVVtype.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.JVVtype.Visible = False
        Me.JVVtype.Width = 80
        '
        'JVVdt
        '
        Me.JVVdt.HeaderText = "JV Date"
        Me.JVVdt.Name = "JVVdt"
        Me.JVVdt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.JVVdt.Visible = False
        Me.JVVdt.Width = 80
        '
        'JVVno
        '
        Me.JVVno.HeaderText = "JV No."
        Me.JVVno.Name = "JVVno"
        Me.JVVno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.JVVno.Visible = False
        Me.JVVno.Width = 80
        '
        'DOJ
        '
        Me.DOJ.HeaderText = "DOJ"
        Me.DOJ.Name = "DOJ"
        Me.DOJ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DOJ.Visible = False
        Me.DOJ.Width = 80
        '
        'DOL
        '
        Me.DOL.HeaderText = "DOL"
        Me.DOL.Name = "DOL"
        Me.DOL.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DOL.Visible = False
        Me.DOL.Width = 80
        '
        'CASHMODE
        '
        Me.CASHMODE.HeaderText = "Mode"
        Me.CASHMODE.Name = "CASHMODE"
        Me.CASHMODE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CASHMODE.Width = 55
        '
        'chqname
        '
        Me.chqname.HeaderText = "Chq. Name"
        Me.chqname.Name = "chqname"
        Me.chqname.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.chqname.Visible = False
        Me.chqname.Width = 80
        '
        'Column1
        '
        Me.Column1.HeaderText = "Chq. No."
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Visible = False
        Me.Column1.Width = 80
        '
        'Column2
        '
        Me.Column2.HeaderText = "Left"
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Visible = False
        Me.Column2.Width = 80
        '
        'HRA
        '
        Me.HRA.HeaderText = "HRA"
        Me.HRA.Name = "HRA"
        Me.HRA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.HRA.Visible = False
        Me.HRA.Width = 80
        '
        'CCA
        '
        Me.CCA.HeaderText = "CCA"
        Me.CCA.Name = "CCA"
        Me.CCA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CCA.Visible = False
        Me.CCA.Width = 80
        '
        'GrBasicPybl
        '
        Me.GrBasicPybl.HeaderText = "Basic Pybl"
        Me.GrBasicPybl.Name = "GrBasicPybl"
        Me.GrBasicPybl.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrBasicPybl.Visible = False
        Me.GrBasicPybl.Width = 80
        '
        'GrConvPybl
        '
        Me.GrConvPybl.HeaderText = "Conv."
        Me.GrConvPybl.Name = "GrConvPybl"
        Me.GrConvPybl.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrConvPybl.Visible = False
        Me.GrConvPybl.Width = 80
        '
        'GrHRAPybl
        '
        Me.GrHRAPybl.HeaderText = "HRA Pybl"
        Me.GrHRAPybl.Name = "GrHRAPybl"
        Me.GrHRAPybl.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrHRAPybl.Visible = False
        Me.GrHRAPybl.Width = 80
        '
        'GrCCAPybl
        '
        Me.GrCCAPybl.HeaderText = "CCA Pybl"
        Me.GrCCAPybl.Name = "GrCCAPybl"
        Me.GrCCAPybl.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrCCAPybl.Visible = False
        Me.GrCCAPybl.Width = 80
        '
        'Grdob
        '
        Me.Grdob.HeaderText = "DOB"
        Me.Grdob.Name = "Grdob"
        Me.Grdob.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Grdob.Visible = False
        Me.Grdob.Width = 80
        '
        'Grappdt
        '
        Me.Grappdt.HeaderText = "App. Dt."
        Me.Grappdt.Name = "Grappdt"
        Me.Grappdt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Grappdt.Visible = False
        Me.Grappdt.Width = 80
        '
        'Column3
        '
        Me.Column3.HeaderText = "Conv. Pybl"
        Me.Column3.Name = "Column3"
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Visible = False
        Me.Column3.Width = 80
        '
        'Column6
        '
        Me.Column6.HeaderText = "PF (Y/N)"
        Me.Column6.Name = "Column6"
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Visible = False
        Me.Column6.Width = 80
        '
        'Column7
        '
        Me.Column7.HeaderText = "ESI (Y/N)"
        Me.Column7.Name = "Column7"
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column7.Visible = False
        Me.Column7.Width = 80
        '
        'Column4
        '
        Me.Column4.HeaderText = "PF"
        Me.Column4.Name = "Column4"
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 60
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle15
        '
        'Column5
        '
        Me.Column5.HeaderText = "ESI"
        Me.Column5.Name = "Column5"
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 60
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle16
        '
        'Column8
        '
        Me.Column8.HeaderText = "PF On Amt"
        Me.Column8.Name = "Column8"
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column8.Visible = False
        Me.Column8.Width = 80
        '
        'Column9
        '
        Me.Column9.HeaderText = "ESI On Amt"
        Me.Column9.Name = "Column9"
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column9.Visible = False
        Me.Column9.Width = 80
        '
        'Column13
        '
        Me.Column13.HeaderText = "Addon PF"
        Me.Column13.Name = "Column13"
        Me.Column13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column13.Visible = False
        Me.Column13.Width = 80
        '
        'Column14
        '
        Me.Column14.HeaderText = "Column14"
        Me.Column14.Name = "Column14"
        Me.Column14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column14.Visible = False
        Me.Column14.Width = 80
        '
        'Column15
        '
        Me.Column15.HeaderText = "Column15"
        Me.Column15.Name = "Column15"
        Me.Column15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column15.Visible = False
        Me.Column15.Width = 80
        '
        'Column16
        '
        Me.Column16.HeaderText = "Column16"
        Me.Column16.Name = "Column16"
        Me.Column16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column16.Visible = False
        Me.Column16.Width = 80
        '
        'GrMonthlyLeaves
        '
        Me.GrMonthlyLeaves.HeaderText = "Leaves/Month"
        Me.GrMonthlyLeaves.Name = "GrMonthlyLeaves"
        Me.GrMonthlyLeaves.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrMonthlyLeaves.Visible = False
        Me.GrMonthlyLeaves.Width = 80
        '
        'GrEmail
        '
        Me.GrEmail.HeaderText = "Email"
        Me.GrEmail.Name = "GrEmail"
        Me.GrEmail.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrEmail.Visible = False
        Me.GrEmail.Width = 80
        '
        'GrBankName
        '
        Me.GrBankName.HeaderText = "Bank"
        Me.GrBankName.Name = "GrBankName"
        Me.GrBankName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrBankName.Visible = False
        Me.GrBankName.Width = 80
        '
        'GrBankBranch
        '
        Me.GrBankBranch.HeaderText = "Branch"
        Me.GrBankBranch.Name = "GrBankBranch"
        Me.GrBankBranch.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrBankBranch.Visible = False
        Me.GrBankBranch.Width = 80
        '
        'GrBankAcc
        '
        Me.GrBankAcc.HeaderText = "Bank A/c"
        Me.GrBankAcc.Name = "GrBankAcc"
        Me.GrBankAcc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrBankAcc.Visible = False
        Me.GrBankAcc.Width = 80
        '
        'GrESINo
        '
        Me.GrESINo.HeaderText = "ESI No."
        Me.GrESINo.Name = "GrESINo"
        Me.GrESINo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrESINo.Visible = False
        Me.GrESINo.Width = 80
        '
        'GrEPFNo
        '
        Me.GrEPFNo.HeaderText = "EPF No."
        Me.GrEPFNo.Name = "GrEPFNo"
        Me.GrEPFNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrEPFNo.Visible = False
        Me.GrEPFNo.Width = 80
        '
        'GrTDS
        '
        Me.GrTDS.HeaderText = "TDS"
        Me.GrTDS.Name = "GrTDS"
        Me.GrTDS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrTDS.Visible = False
        Me.GrTDS.Width = 80
        '
        'GrDeduc
        '
        Me.GrDeduc.HeaderText = "Deduction"
        Me.GrDeduc.Name = "GrDeduc"
        Me.GrDeduc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrDeduc.Visible = False
        Me.GrDeduc.Width = 80
        '
        'GrConvD
        '
        Me.GrConvD.HeaderText = "Conv. (Daily)"
        Me.GrConvD.Name = "GrConvD"
        Me.GrConvD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrConvD.Visible = False
        Me.GrConvD.Width = 80
        '
        'GrConvM
        '
        Me.GrConvM.HeaderText = "Conv. (Monthly)"
        Me.GrConvM.Name = "GrConvM"
        Me.GrConvM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrConvM.Visible = False
        Me.GrConvM.Width = 80
        '
        'gbDetails
        '
        Me.gbDetails.Controls.Add(Me.labelDOJ)
        Me.gbDetails.Controls.Add(Me.txtDOJ)
        Me.gbDetails.Controls.Add(Me.LabelDOB)
        Me.gbDetails.Controls.Add(Me.txtDOB)
        Me.gbDetails.Controls.Add(Me.LabelDOA)
        Me.gbDetails.Controls.Add(Me.txtDOA)
        Me.gbDetails.Controls.Add(Me.lblDOLC)
        Me.gbDetails.Controls.Add(Me.txtDOL)
        Me.gbDetails.Controls.Add(Me.lblDOL)
        Me.gbDetails.Controls.Add(Me.lblHRA)
        Me.gbDetails.Controls.Add(Me.txtHRA)
        Me.gbDetails.Controls.Add(Me.lblConveyance)
        Me.gbDetails.Controls.Add(Me.txtConveyance)
        Me.gbDetails.Controls.Add(Me.lblCCA)
        Me.gbDetails.Controls.Add(Me.txtCCA)
        Me.gbDetails.Controls.Add(Me.Label20)
        Me.gbDetails.Controls.Add(Me.txtbasicpayable)
        Me.gbDetails.Controls.Add(Me.Label17)
        Me.gbDetails.Controls.Add(Me.txthrapayable)
        Me.gbDetails.Controls.Add(Me.Label6)
        Me.gbDetails.Controls.Add(Me.txtconvpayable)
        Me.gbDetails.Controls.Add(Me.Label21)
        Me.gbDetails.Controls.Add(Me.txtccapayable)
        Me.gbDetails.Controls.Add(Me.Label22)
        Me.gbDetails.Controls.Add(Me.txtPF)
        Me.gbDetails.Controls.Add(Me.Label23)
        Me.gbDetails.Controls.Add(Me.txtESI)
        Me.gbDetails.Controls.Add(Me.Label26)
        Me.gbDetails.Controls.Add(Me.txtPFamt)
        Me.gbDetails.Controls.Add(Me.Label27)
        Me.gbDetails.Controls.Add(Me.txtESIAmt)
        Me.gbDetails.Controls.Add(Me.lblPFPer)
        Me.gbDetails.Controls.Add(Me.lblESIPer)
        Me.gbDetails.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDetails.ForeColor = System.Drawing.Color.MidnightBlue
        Me.gbDetails.Location = New System.Drawing.Point(5, 484)
        Me.gbDetails.Name = "gbDetails"
        Me.gbDetails.Size = New System.Drawing.Size(420, 300)
        Me.gbDetails.TabIndex = 7
        Me.gbDetails.TabStop = False
        Me.gbDetails.Text = "Details"
        '
        'labelDOJ
        '
        Me.labelDOJ.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelDOJ.ForeColor = System.Drawing.Color.MidnightBlue
        Me.labelDOJ.Location = New System.Drawing.Point(4, 24)
        Me.labelDOJ.Name = "labelDOJ"
        Me.labelDOJ.Size = New System.Drawing.Size(80, 16)
        Me.labelDOJ.TabIndex = 40
        Me.labelDOJ.Text = "DOJ :"
        Me.labelDOJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDOJ
        '
        Me.txtDOJ.AutoSkip = False
        Me.txtDOJ.BackColor = System.Drawing.Color.LightCyan
        Me.txtDOJ.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDOJ.CustomCharacterString = Nothing
        Me.txtDOJ.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtDOJ.Enabled = False
        Me.txtDOJ.ErrorMessage = Nothing
        Me.txtDOJ.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDOJ.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtDOJ.Location = New System.Drawing.Point(86, 21)
        Me.txtDOJ.Name = "txtDOJ"
        Me.txtDOJ.RegularExpression = ""
        Me.txtDOJ.Size = New System.Drawing.Size(110, 23)
        Me.txtDOJ.TabIndex = 0
        '
        'LabelDOB
        '
        Me.LabelDOB.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDOB.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelDOB.Location = New System.Drawing.Point(4, 52)
        Me.LabelDOB.Name = "LabelDOB"
        Me.LabelDOB.Size = New System.Drawing.Size(80, 16)
        Me.LabelDOB.TabIndex = 41
        Me.LabelDOB.Text = "DOB :"
        Me.LabelDOB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDOB
        '
        Me.txtDOB.AutoSkip = False
        Me.txtDOB.BackColor = System.Drawing.Color.LightCyan
        Me.txtDOB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDOB.CustomCharacterString = Nothing
        Me.txtDOB.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtDOB.Enabled = False
        Me.txtDOB.ErrorMessage = Nothing
        Me.txtDOB.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDOB.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtDOB.Location = New System.Drawing.Point(86, 49)
        Me.txtDOB.Name = "txtDOB"
        Me.txtDOB.RegularExpression = ""
        Me.txtDOB.Size = New System.Drawing.Size(110, 23)
        Me.txtDOB.TabIndex = 1
        '
        'LabelDOA
        '
        Me.LabelDOA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDOA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelDOA.Location = New System.Drawing.Point(4, 80)
        Me.LabelDOA.Name = "LabelDOA"
        Me.LabelDOA.Size = New System.Drawing.Size(80, 16)
        Me.LabelDOA.TabIndex = 42
        Me.LabelDOA.Text = "App. Dt. :"
        Me.LabelDOA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDOA
        '
        Me.txtDOA.AutoSkip = False
        Me.txtDOA.BackColor = System.Drawing.Color.LightCyan
        Me.txtDOA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDOA.CustomCharacterString = Nothing
        Me.txtDOA.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtDOA.Enabled = False
        Me.txtDOA.ErrorMessage = Nothing
        Me.txtDOA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDOA.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtDOA.Location = New System.Drawing.Point(86, 77)
        Me.txtDOA.Name = "txtDOA"
        Me.txtDOA.RegularExpression = ""
        Me.txtDOA.Size = New System.Drawing.Size(110, 23)
        Me.txtDOA.TabIndex = 2
        '
        'lblDOLC
        '
        Me.lblDOLC.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDOLC.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblDOLC.Location = New System.Drawing.Point(4, 108)
        Me.lblDOLC.Name = "lblDOLC"
        Me.lblDOLC.Size = New System.Drawing.Size(80, 16)
        Me.lblDOLC.TabIndex = 43
        Me.lblDOLC.Text = "DOL :"
        Me.lblDOLC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDOL
        '
        Me.txtDOL.AutoSkip = False
        Me.txtDOL.BackColor = System.Drawing.Color.LightCyan
        Me.txtDOL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDOL.CustomCharacterString = Nothing
        Me.txtDOL.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtDOL.Enabled = False
        Me.txtDOL.ErrorMessage = Nothing
        Me.txtDOL.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDOL.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtDOL.Location = New System.Drawing.Point(86, 105)
        Me.txtDOL.Name = "txtDOL"
        Me.txtDOL.RegularExpression = ""
        Me.txtDOL.Size = New System.Drawing.Size(110, 23)
        Me.txtDOL.TabIndex = 3
        '
        'lblDOL
        '
        Me.lblDOL.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDOL.ForeColor = System.Drawing.Color.Red
        Me.lblDOL.Location = New System.Drawing.Point(86, 133)
        Me.lblDOL.Name = "lblDOL"
        Me.lblDOL.Size = New System.Drawing.Size(110, 16)
        Me.lblDOL.TabIndex = 44
        Me.lblDOL.Text = "LEFT"
        Me.lblDOL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDOL.Visible = False
        '
        'lblHRA
        '
        Me.lblHRA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHRA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblHRA.Location = New System.Drawing.Point(200, 24)
        Me.lblHRA.Name = "lblHRA"
        Me.lblHRA.Size = New System.Drawing.Size(100, 16)
        Me.lblHRA.TabIndex = 45
        Me.lblHRA.Text = "HRA :"
        Me.lblHRA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHRA
        '
        Me.txtHRA.AutoSkip = False
        Me.txtHRA.BackColor = System.Drawing.Color.LightCyan
        Me.txtHRA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHRA.CustomCharacterString = Nothing
        Me.txtHRA.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtHRA.Enabled = False
        Me.txtHRA.ErrorMessage = Nothing
        Me.txtHRA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHRA.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtHRA.Location = New System.Drawing.Point(302, 21)
        Me.txtHRA.Name = "txtHRA"
        Me.txtHRA.RegularExpression = ""
        Me.txtHRA.Size = New System.Drawing.Size(110, 23)
        Me.txtHRA.TabIndex = 4
        Me.txtHRA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblConveyance
        '
        Me.lblConveyance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConveyance.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblConveyance.Location = New System.Drawing.Point(200, 52)
        Me.lblConveyance.Name = "lblConveyance"
        Me.lblConveyance.Size = New System.Drawing.Size(100, 16)
        Me.lblConveyance.TabIndex = 46
        Me.lblConveyance.Text = "Conv. :"
        Me.lblConveyance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtConveyance
        '
        Me.txtConveyance.AutoSkip = False
        Me.txtConveyance.BackColor = System.Drawing.Color.LightCyan
        Me.txtConveyance.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtConveyance.CustomCharacterString = Nothing
        Me.txtConveyance.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtConveyance.Enabled = False
        Me.txtConveyance.ErrorMessage = Nothing
        Me.txtConveyance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConveyance.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtConveyance.Location = New System.Drawing.Point(302, 49)
        Me.txtConveyance.Name = "txtConveyance"
        Me.txtConveyance.RegularExpression = ""
        Me.txtConveyance.Size = New System.Drawing.Size(110, 23)
        Me.txtConveyance.TabIndex = 5
        Me.txtConveyance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCCA
        '
        Me.lblCCA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCCA.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblCCA.Location = New System.Drawing.Point(200, 80)
        Me.lblCCA.Name = "lblCCA"
        Me.lblCCA.Size = New System.Drawing.Size(100, 16)
        Me.lblCCA.TabIndex = 47
        Me.lblCCA.Text = "CCA :"
        Me.lblCCA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCCA
        '
        Me.txtCCA.AutoSkip = False
        Me.txtCCA.BackColor = System.Drawing.Color.LightCyan
        Me.txtCCA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCCA.CustomCharacterString = Nothing
        Me.txtCCA.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtCCA.Enabled = False
        Me.txtCCA.ErrorMessage = Nothing
        Me.txtCCA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCCA.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtCCA.Location = New System.Drawing.Point(302, 77)
        Me.txtCCA.Name = "txtCCA"
        Me.txtCCA.RegularExpression = ""
        Me.txtCCA.Size = New System.Drawing.Size(110, 23)
        Me.txtCCA.TabIndex = 6
        Me.txtCCA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label20.Location = New System.Drawing.Point(200, 108)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 16)
        Me.Label20.TabIndex = 48
        Me.Label20.Text = "Basic Pybl :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtbasicpayable
        '
        Me.txtbasicpayable.AutoSkip = False
        Me.txtbasicpayable.BackColor = System.Drawing.Color.LightCyan
        Me.txtbasicpayable.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtbasicpayable.CustomCharacterString = Nothing
        Me.txtbasicpayable.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtbasicpayable.Enabled = False
        Me.txtbasicpayable.ErrorMessage = Nothing
        Me.txtbasicpayable.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbasicpayable.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtbasicpayable.Location = New System.Drawing.Point(302, 105)
        Me.txtbasicpayable.Name = "txtbasicpayable"
        Me.txtbasicpayable.RegularExpression = ""
        Me.txtbasicpayable.Size = New System.Drawing.Size(110, 23)
        Me.txtbasicpayable.TabIndex = 7
        Me.txtbasicpayable.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label17.Location = New System.Drawing.Point(200, 136)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 16)
        Me.Label17.TabIndex = 49
        Me.Label17.Text = "HRA Pybl :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txthrapayable
        '
        Me.txthrapayable.AutoSkip = False
        Me.txthrapayable.BackColor = System.Drawing.Color.LightCyan
        Me.txthrapayable.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txthrapayable.CustomCharacterString = Nothing
        Me.txthrapayable.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txthrapayable.Enabled = False
        Me.txthrapayable.ErrorMessage = Nothing
        Me.txthrapayable.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txthrapayable.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txthrapayable.Location = New System.Drawing.Point(302, 133)
        Me.txthrapayable.Name = "txthrapayable"
        Me.txthrapayable.RegularExpression = ""
        Me.txthrapayable.Size = New System.Drawing.Size(110, 23)
        Me.txthrapayable.TabIndex = 8
        Me.txthrapayable.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label6.Location = New System.Drawing.Point(200, 164)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "Conv. Pybl :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtconvpayable
        '
        Me.txtconvpayable.AutoSkip = False
        Me.txtconvpayable.BackColor = System.Drawing.Color.LightCyan
        Me.txtconvpayable.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtconvpayable.CustomCharacterString = Nothing
        Me.txtconvpayable.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtconvpayable.Enabled = False
        Me.txtconvpayable.ErrorMessage = Nothing
        Me.txtconvpayable.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtconvpayable.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtconvpayable.Location = New System.Drawing.Point(302, 161)
        Me.txtconvpayable.Name = "txtconvpayable"
        Me.txtconvpayable.RegularExpression = ""
        Me.txtconvpayable.Size = New System.Drawing.Size(110, 23)
        Me.txtconvpayable.TabIndex = 9
        Me.txtconvpayable.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label21.Location = New System.Drawing.Point(200, 192)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 16)
        Me.Label21.TabIndex = 51
        Me.Label21.Text = "CCA Pybl :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtccapayable
        '
        Me.txtccapayable.AutoSkip = False
        Me.txtccapayable.BackColor = System.Drawing.Color.LightCyan
        Me.txtccapayable.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtccapayable.CustomCharacterString = Nothing
        Me.txtccapayable.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtccapayable.Enabled = False
        Me.txtccapayable.ErrorMessage = Nothing
        Me.txtccapayable.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtccapayable.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtccapayable.Location = New System.Drawing.Point(302, 189)
        Me.txtccapayable.Name = "txtccapayable"
        Me.txtccapayable.RegularExpression = ""
        Me.txtccapayable.Size = New System.Drawing.Size(110, 23)
        Me.txtccapayable.TabIndex = 10
        Me.txtccapayable.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label22.Location = New System.Drawing.Point(4, 220)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 16)
        Me.Label22.TabIndex = 52
        Me.Label22.Text = "PF On :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPF
        '
        Me.txtPF.AutoSkip = False
        Me.txtPF.BackColor = System.Drawing.Color.LightCyan
        Me.txtPF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPF.CustomCharacterString = Nothing
        Me.txtPF.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtPF.Enabled = False
        Me.txtPF.ErrorMessage = Nothing
        Me.txtPF.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPF.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtPF.Location = New System.Drawing.Point(86, 217)
        Me.txtPF.Name = "txtPF"
        Me.txtPF.RegularExpression = ""
        Me.txtPF.Size = New System.Drawing.Size(110, 23)
        Me.txtPF.TabIndex = 11
        Me.txtPF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label23.Location = New System.Drawing.Point(200, 220)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 16)
        Me.Label23.TabIndex = 53
        Me.Label23.Text = "ESI On :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtESI
        '
        Me.txtESI.AutoSkip = False
        Me.txtESI.BackColor = System.Drawing.Color.LightCyan
        Me.txtESI.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtESI.CustomCharacterString = Nothing
        Me.txtESI.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtESI.Enabled = False
        Me.txtESI.ErrorMessage = Nothing
        Me.txtESI.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtESI.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtESI.Location = New System.Drawing.Point(302, 217)
        Me.txtESI.Name = "txtESI"
        Me.txtESI.RegularExpression = ""
        Me.txtESI.Size = New System.Drawing.Size(110, 23)
        Me.txtESI.TabIndex = 12
        Me.txtESI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label26.Location = New System.Drawing.Point(4, 248)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(80, 16)
        Me.Label26.TabIndex = 54
        Me.Label26.Text = "PF :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPFamt
        '
        Me.txtPFamt.AutoSkip = False
        Me.txtPFamt.BackColor = System.Drawing.Color.LightCyan
        Me.txtPFamt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPFamt.CustomCharacterString = Nothing
        Me.txtPFamt.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtPFamt.Enabled = False
        Me.txtPFamt.ErrorMessage = Nothing
        Me.txtPFamt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPFamt.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtPFamt.Location = New System.Drawing.Point(86, 245)
        Me.txtPFamt.Name = "txtPFamt"
        Me.txtPFamt.RegularExpression = ""
        Me.txtPFamt.Size = New System.Drawing.Size(110, 23)
        Me.txtPFamt.TabIndex = 13
        Me.txtPFamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label27.Location = New System.Drawing.Point(200, 248)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(100, 16)
        Me.Label27.TabIndex = 55
        Me.Label27.Text = "ESI :"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtESIAmt
        '
        Me.txtESIAmt.AutoSkip = False
        Me.txtESIAmt.BackColor = System.Drawing.Color.LightCyan
        Me.txtESIAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtESIAmt.CustomCharacterString = Nothing
        Me.txtESIAmt.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtESIAmt.Enabled = False
        Me.txtESIAmt.ErrorMessage = Nothing
        Me.txtESIAmt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtESIAmt.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtESIAmt.Location = New System.Drawing.Point(302, 245)
        Me.txtESIAmt.Name = "txtESIAmt"
        Me.txtESIAmt.RegularExpression = ""
        Me.txtESIAmt.Size = New System.Drawing.Size(110, 23)
        Me.txtESIAmt.TabIndex = 14
        Me.txtESIAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPFPer
        '
        Me.lblPFPer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPFPer.ForeColor = System.Drawing.Color.Maroon
        Me.lblPFPer.Location = New System.Drawing.Point(86, 274)
        Me.lblPFPer.Name = "lblPFPer"
        Me.lblPFPer.Size = New System.Drawing.Size(110, 16)
        Me.lblPFPer.TabIndex = 56
        Me.lblPFPer.Text = ""
        Me.lblPFPer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblESIPer
        '
        Me.lblESIPer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblESIPer.ForeColor = System.Drawing.Color.Maroon
        Me.lblESIPer.Location = New System.Drawing.Point(302, 274)
        Me.lblESIPer.Name = "lblESIPer"
        Me.lblESIPer.Size = New System.Drawing.Size(110, 16)
        Me.lblESIPer.TabIndex = 57
        Me.lblESIPer.Text = ""
        Me.lblESIPer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbEdit
        '
        Me.gbEdit.Controls.Add(Me.Label9)
        Me.gbEdit.Controls.Add(Me.ESPLTBOp)
        Me.gbEdit.Controls.Add(Me.Label10)
        Me.gbEdit.Controls.Add(Me.ESPLTBLAccrued)
        Me.gbEdit.Controls.Add(Me.label111)
        Me.gbEdit.Controls.Add(Me.ESPLTBLAvailed)
        Me.gbEdit.Controls.Add(Me.Label11)
        Me.gbEdit.Controls.Add(Me.ESPLTBLWP)
        Me.gbEdit.Controls.Add(Me.Label12)
        Me.gbEdit.Controls.Add(Me.ESPLTBBal)
        Me.gbEdit.Controls.Add(Me.GroupBox3)
        Me.gbEdit.Controls.Add(Me.btnOk)
        Me.gbEdit.Enabled = False
        Me.gbEdit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbEdit.ForeColor = System.Drawing.Color.MidnightBlue
        Me.gbEdit.Location = New System.Drawing.Point(430, 484)
        Me.gbEdit.Name = "gbEdit"
        Me.gbEdit.Size = New System.Drawing.Size(400, 170)
        Me.gbEdit.TabIndex = 8
        Me.gbEdit.TabStop = False
        Me.gbEdit.Text = "Edit"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label9.Location = New System.Drawing.Point(4, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Opening :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBOp
        '
        Me.ESPLTBOp.AllowDecimalSeparator = True
        Me.ESPLTBOp.AutoSkip = False
        Me.ESPLTBOp.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBOp.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBOp.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.ESPLTBOp.CustomCharacterString = Nothing
        Me.ESPLTBOp.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBOp.Enabled = False
        Me.ESPLTBOp.ErrorMessage = Nothing
        Me.ESPLTBOp.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBOp.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBOp.Location = New System.Drawing.Point(86, 21)
        Me.ESPLTBOp.MaxLength = 6
        Me.ESPLTBOp.Name = "ESPLTBOp"
        Me.ESPLTBOp.RegularExpression = ""
        Me.ESPLTBOp.Size = New System.Drawing.Size(70, 23)
        Me.ESPLTBOp.TabIndex = 1
        Me.ESPLTBOp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label10.Location = New System.Drawing.Point(4, 52)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 16)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Accrued :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBLAccrued
        '
        Me.ESPLTBLAccrued.AllowDecimalSeparator = True
        Me.ESPLTBLAccrued.AutoSkip = False
        Me.ESPLTBLAccrued.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBLAccrued.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBLAccrued.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.ESPLTBLAccrued.CustomCharacterString = Nothing
        Me.ESPLTBLAccrued.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBLAccrued.ErrorMessage = Nothing
        Me.ESPLTBLAccrued.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBLAccrued.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBLAccrued.Location = New System.Drawing.Point(86, 49)
        Me.ESPLTBLAccrued.MaxLength = 6
        Me.ESPLTBLAccrued.Name = "ESPLTBLAccrued"
        Me.ESPLTBLAccrued.RegularExpression = ""
        Me.ESPLTBLAccrued.Size = New System.Drawing.Size(70, 23)
        Me.ESPLTBLAccrued.TabIndex = 3
        Me.ESPLTBLAccrued.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'label111
        '
        Me.label111.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label111.ForeColor = System.Drawing.Color.MidnightBlue
        Me.label111.Location = New System.Drawing.Point(4, 80)
        Me.label111.Name = "label111"
        Me.label111.Size = New System.Drawing.Size(80, 16)
        Me.label111.TabIndex = 4
        Me.label111.Text = "Availed :"
        Me.label111.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBLAvailed
        '
        Me.ESPLTBLAvailed.AllowDecimalSeparator = True
        Me.ESPLTBLAvailed.AutoSkip = False
        Me.ESPLTBLAvailed.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBLAvailed.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBLAvailed.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.ESPLTBLAvailed.CustomCharacterString = Nothing
        Me.ESPLTBLAvailed.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBLAvailed.ErrorMessage = Nothing
        Me.ESPLTBLAvailed.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBLAvailed.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBLAvailed.Location = New System.Drawing.Point(86, 77)
        Me.ESPLTBLAvailed.MaxLength = 6
        Me.ESPLTBLAvailed.Name = "ESPLTBLAvailed"
        Me.ESPLTBLAvailed.RegularExpression = ""
        Me.ESPLTBLAvailed.Size = New System.Drawing.Size(70, 23)
        Me.ESPLTBLAvailed.TabIndex = 5
        Me.ESPLTBLAvailed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label11.Location = New System.Drawing.Point(4, 108)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 16)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "LWP :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBLWP
        '
        Me.ESPLTBLWP.AllowDecimalSeparator = True
        Me.ESPLTBLWP.AutoSkip = False
        Me.ESPLTBLWP.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBLWP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBLWP.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.ESPLTBLWP.CustomCharacterString = Nothing
        Me.ESPLTBLWP.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBLWP.ErrorMessage = Nothing
        Me.ESPLTBLWP.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBLWP.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBLWP.Location = New System.Drawing.Point(86, 105)
        Me.ESPLTBLWP.MaxLength = 6
        Me.ESPLTBLWP.Name = "ESPLTBLWP"
        Me.ESPLTBLWP.RegularExpression = ""
        Me.ESPLTBLWP.Size = New System.Drawing.Size(70, 23)
        Me.ESPLTBLWP.TabIndex = 7
        Me.ESPLTBLWP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label12.Location = New System.Drawing.Point(4, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 16)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Balance :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBBal
        '
        Me.ESPLTBBal.AllowDecimalSeparator = True
        Me.ESPLTBBal.AutoSkip = False
        Me.ESPLTBBal.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBBal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBBal.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.ESPLTBBal.CustomCharacterString = Nothing
        Me.ESPLTBBal.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBBal.Enabled = False
        Me.ESPLTBBal.ErrorMessage = Nothing
        Me.ESPLTBBal.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBBal.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBBal.Location = New System.Drawing.Point(86, 133)
        Me.ESPLTBBal.MaxLength = 6
        Me.ESPLTBBal.Name = "ESPLTBBal"
        Me.ESPLTBBal.RegularExpression = ""
        Me.ESPLTBBal.Size = New System.Drawing.Size(70, 23)
        Me.ESPLTBBal.TabIndex = 9
        Me.ESPLTBBal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.ESPLTBConvReim)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.ESPLTBDeduction)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.EsplTDS)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.lblCD)
        Me.GroupBox3.Controls.Add(Me.lblCM)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GroupBox3.Location = New System.Drawing.Point(162, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(232, 118)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = ""
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label14.Location = New System.Drawing.Point(4, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 16)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Conv. Reim. :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBConvReim
        '
        Me.ESPLTBConvReim.AllowDecimalSeparator = True
        Me.ESPLTBConvReim.AutoSkip = False
        Me.ESPLTBConvReim.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBConvReim.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBConvReim.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.ESPLTBConvReim.CustomCharacterString = Nothing
        Me.ESPLTBConvReim.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBConvReim.ErrorMessage = Nothing
        Me.ESPLTBConvReim.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBConvReim.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBConvReim.Location = New System.Drawing.Point(116, 11)
        Me.ESPLTBConvReim.MaxLength = 10
        Me.ESPLTBConvReim.Name = "ESPLTBConvReim"
        Me.ESPLTBConvReim.RegularExpression = ""
        Me.ESPLTBConvReim.Size = New System.Drawing.Size(108, 23)
        Me.ESPLTBConvReim.TabIndex = 1
        Me.ESPLTBConvReim.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label38.Location = New System.Drawing.Point(4, 42)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(110, 16)
        Me.Label38.TabIndex = 2
        Me.Label38.Text = "Deduction :"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBDeduction
        '
        Me.ESPLTBDeduction.AllowDecimalSeparator = True
        Me.ESPLTBDeduction.AutoSkip = False
        Me.ESPLTBDeduction.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBDeduction.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBDeduction.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.ESPLTBDeduction.CustomCharacterString = Nothing
        Me.ESPLTBDeduction.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBDeduction.ErrorMessage = Nothing
        Me.ESPLTBDeduction.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBDeduction.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBDeduction.Location = New System.Drawing.Point(116, 39)
        Me.ESPLTBDeduction.MaxLength = 10
        Me.ESPLTBDeduction.Name = "ESPLTBDeduction"
        Me.ESPLTBDeduction.RegularExpression = ""
        Me.ESPLTBDeduction.Size = New System.Drawing.Size(108, 23)
        Me.ESPLTBDeduction.TabIndex = 3
        Me.ESPLTBDeduction.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label39.Location = New System.Drawing.Point(4, 70)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(110, 16)
        Me.Label39.TabIndex = 4
        Me.Label39.Text = "TDS :"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EsplTDS
        '
        Me.EsplTDS.AllowDecimalSeparator = True
        Me.EsplTDS.AutoSkip = False
        Me.EsplTDS.BackColor = System.Drawing.Color.LightCyan
        Me.EsplTDS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EsplTDS.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.EsplTDS.CustomCharacterString = Nothing
        Me.EsplTDS.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.EsplTDS.ErrorMessage = Nothing
        Me.EsplTDS.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EsplTDS.ForeColor = System.Drawing.Color.DarkMagenta
        Me.EsplTDS.Location = New System.Drawing.Point(116, 67)
        Me.EsplTDS.MaxLength = 10
        Me.EsplTDS.Name = "EsplTDS"
        Me.EsplTDS.RegularExpression = ""
        Me.EsplTDS.Size = New System.Drawing.Size(108, 23)
        Me.EsplTDS.TabIndex = 5
        Me.EsplTDS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label40.Location = New System.Drawing.Point(4, 96)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(110, 16)
        Me.Label40.TabIndex = 6
        Me.Label40.Text = "Conv. D / M :"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCD
        '
        Me.lblCD.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCD.ForeColor = System.Drawing.Color.Maroon
        Me.lblCD.Location = New System.Drawing.Point(116, 96)
        Me.lblCD.Name = "lblCD"
        Me.lblCD.Size = New System.Drawing.Size(50, 16)
        Me.lblCD.TabIndex = 7
        Me.lblCD.Text = ""
        Me.lblCD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCM
        '
        Me.lblCM.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCM.ForeColor = System.Drawing.Color.Maroon
        Me.lblCM.Location = New System.Drawing.Point(170, 96)
        Me.lblCM.Name = "lblCM"
        Me.lblCM.Size = New System.Drawing.Size(54, 16)
        Me.lblCM.TabIndex = 8
        Me.lblCM.Text = ""
        Me.lblCM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOk.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnOk.Location = New System.Drawing.Point(300, 130)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(94, 34)
        Me.btnOk.TabIndex = 11
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'gbEntry
        '
        Me.gbEntry.Controls.Add(Me.Label7)
        Me.gbEntry.Controls.Add(Me.dtDate)
        Me.gbEntry.Controls.Add(Me.lblDay)
        Me.gbEntry.Controls.Add(Me.Label8)
        Me.gbEntry.Controls.Add(Me.ESPLTBNo)
        Me.gbEntry.Controls.Add(Me.rbCash)
        Me.gbEntry.Controls.Add(Me.rbTrf)
        Me.gbEntry.Controls.Add(Me.rbCredit)
        Me.gbEntry.Controls.Add(Me.chkBnkTrf)
        Me.gbEntry.Controls.Add(Me.Label5)
        Me.gbEntry.Controls.Add(Me.ESPLTBAmount)
        Me.gbEntry.Controls.Add(Me.btnSave)
        Me.gbEntry.Enabled = False
        Me.gbEntry.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbEntry.ForeColor = System.Drawing.Color.MidnightBlue
        Me.gbEntry.Location = New System.Drawing.Point(430, 656)
        Me.gbEntry.Name = "gbEntry"
        Me.gbEntry.Size = New System.Drawing.Size(400, 140)
        Me.gbEntry.TabIndex = 9
        Me.gbEntry.TabStop = False
        Me.gbEntry.Text = "Payment"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label7.Location = New System.Drawing.Point(4, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Date :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtDate
        '
        Me.dtDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDate.Location = New System.Drawing.Point(66, 19)
        Me.dtDate.Name = "dtDate"
        Me.dtDate.Size = New System.Drawing.Size(130, 23)
        Me.dtDate.TabIndex = 1
        '
        'lblDay
        '
        Me.lblDay.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDay.ForeColor = System.Drawing.Color.Maroon
        Me.lblDay.Location = New System.Drawing.Point(200, 22)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(100, 16)
        Me.lblDay.TabIndex = 2
        Me.lblDay.Text = ""
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label8.Location = New System.Drawing.Point(4, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 16)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "No. :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBNo
        '
        Me.ESPLTBNo.AutoSkip = False
        Me.ESPLTBNo.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNo.CustomCharacterString = Nothing
        Me.ESPLTBNo.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBNo.Enabled = False
        Me.ESPLTBNo.ErrorMessage = Nothing
        Me.ESPLTBNo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNo.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNo.Location = New System.Drawing.Point(66, 47)
        Me.ESPLTBNo.Name = "ESPLTBNo"
        Me.ESPLTBNo.RegularExpression = ""
        Me.ESPLTBNo.Size = New System.Drawing.Size(90, 23)
        Me.ESPLTBNo.TabIndex = 4
        Me.ESPLTBNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rbCash
        '
        Me.rbCash.AutoSize = True
        Me.rbCash.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCash.ForeColor = System.Drawing.Color.MidnightBlue
        Me.rbCash.Location = New System.Drawing.Point(166, 48)
        Me.rbCash.Name = "rbCash"
        Me.rbCash.Size = New System.Drawing.Size(66, 20)
        Me.rbCash.TabIndex = 5
        Me.rbCash.Text = "&Cash"
        Me.rbCash.UseVisualStyleBackColor = True
        '
        'rbTrf
        '
        Me.rbTrf.AutoSize = True
        Me.rbTrf.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTrf.ForeColor = System.Drawing.Color.MidnightBlue
        Me.rbTrf.Location = New System.Drawing.Point(236, 48)
        Me.rbTrf.Name = "rbTrf"
        Me.rbTrf.Size = New System.Drawing.Size(66, 20)
        Me.rbTrf.TabIndex = 6
        Me.rbTrf.Text = "&Trf."
        Me.rbTrf.UseVisualStyleBackColor = True
        '
        'rbCredit
        '
        Me.rbCredit.AutoSize = True
        Me.rbCredit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCredit.ForeColor = System.Drawing.Color.MidnightBlue
        Me.rbCredit.Location = New System.Drawing.Point(306, 48)
        Me.rbCredit.Name = "rbCredit"
        Me.rbCredit.Size = New System.Drawing.Size(66, 20)
        Me.rbCredit.TabIndex = 7
        Me.rbCredit.Text = "C&redit"
        Me.rbCredit.UseVisualStyleBackColor = True
        '
        'chkBnkTrf
        '
        Me.chkBnkTrf.AutoSize = True
        Me.chkBnkTrf.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBnkTrf.ForeColor = System.Drawing.Color.MidnightBlue
        Me.chkBnkTrf.Location = New System.Drawing.Point(166, 78)
        Me.chkBnkTrf.Name = "chkBnkTrf"
        Me.chkBnkTrf.Size = New System.Drawing.Size(95, 20)
        Me.chkBnkTrf.TabIndex = 8
        Me.chkBnkTrf.Text = "&Bank Trf."
        Me.chkBnkTrf.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label5.Location = New System.Drawing.Point(4, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Amount :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBAmount
        '
        Me.ESPLTBAmount.AllowDecimalSeparator = True
        Me.ESPLTBAmount.AutoSkip = False
        Me.ESPLTBAmount.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAmount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAmount.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.ESPLTBAmount.CustomCharacterString = Nothing
        Me.ESPLTBAmount.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBAmount.ErrorMessage = Nothing
        Me.ESPLTBAmount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAmount.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAmount.Location = New System.Drawing.Point(66, 105)
        Me.ESPLTBAmount.MaxLength = 10
        Me.ESPLTBAmount.Name = "ESPLTBAmount"
        Me.ESPLTBAmount.RegularExpression = ""
        Me.ESPLTBAmount.Size = New System.Drawing.Size(110, 23)
        Me.ESPLTBAmount.TabIndex = 10
        Me.ESPLTBAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnSave.Location = New System.Drawing.Point(300, 98)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(94, 36)
        Me.btnSave.TabIndex = 11
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.txtTotPFONamt)
        Me.GroupBox2.Controls.Add(Me.txtTotESIONamt)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.txtTotPFAmt)
        Me.GroupBox2.Controls.Add(Me.txtTotESIAmt)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.txtCompPFamt)
        Me.GroupBox2.Controls.Add(Me.txtCompESIamt)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.txtComPF)
        Me.GroupBox2.Controls.Add(Me.txtCompESI)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.PFCompPer)
        Me.GroupBox2.Controls.Add(Me.ESICompPer)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.txtAdminchg)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.cmdGenerate)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GroupBox2.Location = New System.Drawing.Point(835, 484)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(425, 312)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "PF / ESI"
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label29.Location = New System.Drawing.Point(6, 20)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(130, 16)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = ""
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Maroon
        Me.Label30.Location = New System.Drawing.Point(140, 20)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(110, 16)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "PF"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Maroon
        Me.Label31.Location = New System.Drawing.Point(258, 20)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(110, 16)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "ESI"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label24.Location = New System.Drawing.Point(6, 47)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(130, 16)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "On Amount :"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotPFONamt
        '
        Me.txtTotPFONamt.AllowDecimalSeparator = True
        Me.txtTotPFONamt.AutoSkip = False
        Me.txtTotPFONamt.BackColor = System.Drawing.Color.LightCyan
        Me.txtTotPFONamt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotPFONamt.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.txtTotPFONamt.CustomCharacterString = Nothing
        Me.txtTotPFONamt.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtTotPFONamt.Enabled = False
        Me.txtTotPFONamt.ErrorMessage = Nothing
        Me.txtTotPFONamt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotPFONamt.ForeColor = System.Drawing.Color.Blue
        Me.txtTotPFONamt.Location = New System.Drawing.Point(140, 44)
        Me.txtTotPFONamt.Name = "txtTotPFONamt"
        Me.txtTotPFONamt.RegularExpression = ""
        Me.txtTotPFONamt.Size = New System.Drawing.Size(110, 23)
        Me.txtTotPFONamt.TabIndex = 4
        Me.txtTotPFONamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotESIONamt
        '
        Me.txtTotESIONamt.AllowDecimalSeparator = True
        Me.txtTotESIONamt.AutoSkip = False
        Me.txtTotESIONamt.BackColor = System.Drawing.Color.LightCyan
        Me.txtTotESIONamt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotESIONamt.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.txtTotESIONamt.CustomCharacterString = Nothing
        Me.txtTotESIONamt.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtTotESIONamt.Enabled = False
        Me.txtTotESIONamt.ErrorMessage = Nothing
        Me.txtTotESIONamt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotESIONamt.ForeColor = System.Drawing.Color.Blue
        Me.txtTotESIONamt.Location = New System.Drawing.Point(258, 44)
        Me.txtTotESIONamt.Name = "txtTotESIONamt"
        Me.txtTotESIONamt.RegularExpression = ""
        Me.txtTotESIONamt.Size = New System.Drawing.Size(110, 23)
        Me.txtTotESIONamt.TabIndex = 5
        Me.txtTotESIONamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label25.Location = New System.Drawing.Point(6, 77)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(130, 16)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "Employee :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotPFAmt
        '
        Me.txtTotPFAmt.AllowDecimalSeparator = True
        Me.txtTotPFAmt.AutoSkip = False
        Me.txtTotPFAmt.BackColor = System.Drawing.Color.LightCyan
        Me.txtTotPFAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotPFAmt.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.txtTotPFAmt.CustomCharacterString = Nothing
        Me.txtTotPFAmt.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtTotPFAmt.Enabled = False
        Me.txtTotPFAmt.ErrorMessage = Nothing
        Me.txtTotPFAmt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotPFAmt.ForeColor = System.Drawing.Color.Blue
        Me.txtTotPFAmt.Location = New System.Drawing.Point(140, 74)
        Me.txtTotPFAmt.Name = "txtTotPFAmt"
        Me.txtTotPFAmt.RegularExpression = ""
        Me.txtTotPFAmt.Size = New System.Drawing.Size(110, 23)
        Me.txtTotPFAmt.TabIndex = 7
        Me.txtTotPFAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotESIAmt
        '
        Me.txtTotESIAmt.AllowDecimalSeparator = True
        Me.txtTotESIAmt.AutoSkip = False
        Me.txtTotESIAmt.BackColor = System.Drawing.Color.LightCyan
        Me.txtTotESIAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotESIAmt.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.txtTotESIAmt.CustomCharacterString = Nothing
        Me.txtTotESIAmt.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtTotESIAmt.Enabled = False
        Me.txtTotESIAmt.ErrorMessage = Nothing
        Me.txtTotESIAmt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotESIAmt.ForeColor = System.Drawing.Color.Blue
        Me.txtTotESIAmt.Location = New System.Drawing.Point(258, 74)
        Me.txtTotESIAmt.Name = "txtTotESIAmt"
        Me.txtTotESIAmt.RegularExpression = ""
        Me.txtTotESIAmt.Size = New System.Drawing.Size(110, 23)
        Me.txtTotESIAmt.TabIndex = 8
        Me.txtTotESIAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label32.Location = New System.Drawing.Point(6, 107)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(130, 16)
        Me.Label32.TabIndex = 9
        Me.Label32.Text = "Company :"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCompPFamt
        '
        Me.txtCompPFamt.AllowDecimalSeparator = True
        Me.txtCompPFamt.AutoSkip = False
        Me.txtCompPFamt.BackColor = System.Drawing.Color.LightCyan
        Me.txtCompPFamt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCompPFamt.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.txtCompPFamt.CustomCharacterString = Nothing
        Me.txtCompPFamt.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtCompPFamt.Enabled = True
        Me.txtCompPFamt.ErrorMessage = Nothing
        Me.txtCompPFamt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompPFamt.ForeColor = System.Drawing.Color.Blue
        Me.txtCompPFamt.Location = New System.Drawing.Point(140, 104)
        Me.txtCompPFamt.Name = "txtCompPFamt"
        Me.txtCompPFamt.RegularExpression = ""
        Me.txtCompPFamt.Size = New System.Drawing.Size(110, 23)
        Me.txtCompPFamt.TabIndex = 10
        Me.txtCompPFamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCompESIamt
        '
        Me.txtCompESIamt.AllowDecimalSeparator = True
        Me.txtCompESIamt.AutoSkip = False
        Me.txtCompESIamt.BackColor = System.Drawing.Color.LightCyan
        Me.txtCompESIamt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCompESIamt.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.txtCompESIamt.CustomCharacterString = Nothing
        Me.txtCompESIamt.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtCompESIamt.Enabled = True
        Me.txtCompESIamt.ErrorMessage = Nothing
        Me.txtCompESIamt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompESIamt.ForeColor = System.Drawing.Color.Blue
        Me.txtCompESIamt.Location = New System.Drawing.Point(258, 104)
        Me.txtCompESIamt.Name = "txtCompESIamt"
        Me.txtCompESIamt.RegularExpression = ""
        Me.txtCompESIamt.Size = New System.Drawing.Size(110, 23)
        Me.txtCompESIamt.TabIndex = 11
        Me.txtCompESIamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label36.Location = New System.Drawing.Point(6, 167)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(130, 16)
        Me.Label36.TabIndex = 12
        Me.Label36.Text = "Total :"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtComPF
        '
        Me.txtComPF.AllowDecimalSeparator = True
        Me.txtComPF.AutoSkip = False
        Me.txtComPF.BackColor = System.Drawing.Color.LightCyan
        Me.txtComPF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtComPF.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.txtComPF.CustomCharacterString = Nothing
        Me.txtComPF.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtComPF.Enabled = False
        Me.txtComPF.ErrorMessage = Nothing
        Me.txtComPF.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComPF.ForeColor = System.Drawing.Color.Blue
        Me.txtComPF.Location = New System.Drawing.Point(140, 164)
        Me.txtComPF.Name = "txtComPF"
        Me.txtComPF.RegularExpression = ""
        Me.txtComPF.Size = New System.Drawing.Size(110, 23)
        Me.txtComPF.TabIndex = 13
        Me.txtComPF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCompESI
        '
        Me.txtCompESI.AllowDecimalSeparator = True
        Me.txtCompESI.AutoSkip = False
        Me.txtCompESI.BackColor = System.Drawing.Color.LightCyan
        Me.txtCompESI.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCompESI.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.txtCompESI.CustomCharacterString = Nothing
        Me.txtCompESI.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtCompESI.Enabled = False
        Me.txtCompESI.ErrorMessage = Nothing
        Me.txtCompESI.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompESI.ForeColor = System.Drawing.Color.Blue
        Me.txtCompESI.Location = New System.Drawing.Point(258, 164)
        Me.txtCompESI.Name = "txtCompESI"
        Me.txtCompESI.RegularExpression = ""
        Me.txtCompESI.Size = New System.Drawing.Size(110, 23)
        Me.txtCompESI.TabIndex = 14
        Me.txtCompESI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label33.Location = New System.Drawing.Point(6, 137)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(130, 16)
        Me.Label33.TabIndex = 20
        Me.Label33.Text = "Company % :"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PFCompPer
        '
        Me.PFCompPer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PFCompPer.ForeColor = System.Drawing.Color.Maroon
        Me.PFCompPer.Location = New System.Drawing.Point(140, 137)
        Me.PFCompPer.Name = "PFCompPer"
        Me.PFCompPer.Size = New System.Drawing.Size(110, 16)
        Me.PFCompPer.TabIndex = 21
        Me.PFCompPer.Text = ""
        Me.PFCompPer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESICompPer
        '
        Me.ESICompPer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESICompPer.ForeColor = System.Drawing.Color.Maroon
        Me.ESICompPer.Location = New System.Drawing.Point(258, 137)
        Me.ESICompPer.Name = "ESICompPer"
        Me.ESICompPer.Size = New System.Drawing.Size(110, 16)
        Me.ESICompPer.TabIndex = 22
        Me.ESICompPer.Text = ""
        Me.ESICompPer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label37.Location = New System.Drawing.Point(140, 194)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(228, 16)
        Me.Label37.TabIndex = 23
        Me.Label37.Text = "(Employee + Company)"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label35.Location = New System.Drawing.Point(6, 220)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(130, 16)
        Me.Label35.TabIndex = 24
        Me.Label35.Text = "Admin Chg. :"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAdminchg
        '
        Me.txtAdminchg.AllowDecimalSeparator = True
        Me.txtAdminchg.AutoSkip = False
        Me.txtAdminchg.BackColor = System.Drawing.Color.LightCyan
        Me.txtAdminchg.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdminchg.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.PositiveNumeric
        Me.txtAdminchg.CustomCharacterString = Nothing
        Me.txtAdminchg.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.txtAdminchg.ErrorMessage = Nothing
        Me.txtAdminchg.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdminchg.ForeColor = System.Drawing.Color.Blue
        Me.txtAdminchg.Location = New System.Drawing.Point(140, 217)
        Me.txtAdminchg.Name = "txtAdminchg"
        Me.txtAdminchg.RegularExpression = ""
        Me.txtAdminchg.Size = New System.Drawing.Size(110, 23)
        Me.txtAdminchg.TabIndex = 25
        Me.txtAdminchg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label34.Location = New System.Drawing.Point(6, 262)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(250, 32)
        Me.Label34.TabIndex = 26
        Me.Label34.Text = "PF / ESI Journal (Company Share)"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdGenerate
        '
        Me.cmdGenerate.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.cmdGenerate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGenerate.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGenerate.ForeColor = System.Drawing.Color.DarkGreen
        Me.cmdGenerate.Location = New System.Drawing.Point(262, 258)
        Me.cmdGenerate.Name = "cmdGenerate"
        Me.cmdGenerate.Size = New System.Drawing.Size(106, 37)
        Me.cmdGenerate.TabIndex = 27
        Me.cmdGenerate.Text = "Generate"
        Me.cmdGenerate.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(140, 160)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(228, 1)
        Me.Label28.TabIndex = 28
        '
        'gbSalary
        '
        Me.gbSalary.Controls.Add(Me.btnDelete)
        Me.gbSalary.Controls.Add(Me.btnPrintSalary)
        Me.gbSalary.Controls.Add(Me.btnMail)
        Me.gbSalary.Controls.Add(Me.cmdExcel)
        Me.gbSalary.Controls.Add(Me.btnExcelForBank)
        Me.gbSalary.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbSalary.ForeColor = System.Drawing.Color.MidnightBlue
        Me.gbSalary.Location = New System.Drawing.Point(5, 786)
        Me.gbSalary.Name = "gbSalary"
        Me.gbSalary.Size = New System.Drawing.Size(420, 58)
        Me.gbSalary.TabIndex = 11
        Me.gbSalary.TabStop = False
        Me.gbSalary.Text = ""
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelete.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnDelete.Location = New System.Drawing.Point(6, 14)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(80, 36)
        Me.btnDelete.TabIndex = 0
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'btnPrintSalary
        '
        Me.btnPrintSalary.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnPrintSalary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrintSalary.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintSalary.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnPrintSalary.Location = New System.Drawing.Point(88, 14)
        Me.btnPrintSalary.Name = "btnPrintSalary"
        Me.btnPrintSalary.Size = New System.Drawing.Size(80, 36)
        Me.btnPrintSalary.TabIndex = 1
        Me.btnPrintSalary.Text = "&Print"
        Me.btnPrintSalary.UseVisualStyleBackColor = False
        '
        'btnMail
        '
        Me.btnMail.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnMail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMail.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMail.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnMail.Location = New System.Drawing.Point(170, 14)
        Me.btnMail.Name = "btnMail"
        Me.btnMail.Size = New System.Drawing.Size(80, 36)
        Me.btnMail.TabIndex = 2
        Me.btnMail.Text = "&Mail"
        Me.btnMail.UseVisualStyleBackColor = False
        '
        'cmdExcel
        '
        Me.cmdExcel.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.cmdExcel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExcel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcel.ForeColor = System.Drawing.Color.DarkGreen
        Me.cmdExcel.Location = New System.Drawing.Point(252, 14)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Size = New System.Drawing.Size(80, 36)
        Me.cmdExcel.TabIndex = 3
        Me.cmdExcel.Text = "&Excel"
        Me.cmdExcel.UseVisualStyleBackColor = False
        '
        'btnExcelForBank
        '
        Me.btnExcelForBank.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnExcelForBank.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExcelForBank.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcelForBank.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnExcelForBank.Location = New System.Drawing.Point(334, 14)
        Me.btnExcelForBank.Name = "btnExcelForBank"
        Me.btnExcelForBank.Size = New System.Drawing.Size(80, 36)
        Me.btnExcelForBank.TabIndex = 4
        Me.btnExcelForBank.Text = "Ban&k"
        Me.btnExcelForBank.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnExit.Location = New System.Drawing.Point(1166, 804)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(94, 36)
        Me.btnExit.TabIndex = 13
        Me.btnExit.Text = "E&xit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'frmSalary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1266, 850)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbEmpDetails)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtMonth)
        Me.Controls.Add(Me.btnGenerate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblNoOfDays)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.gbDetails)
        Me.Controls.Add(Me.gbEdit)
        Me.Controls.Add(Me.gbEntry)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gbSalary)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmSalary"
        Me.Text = "Salary"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gbEmpDetails.ResumeLayout(False)
        Me.gbEmpDetails.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDetails.ResumeLayout(False)
        Me.gbDetails.PerformLayout()
        Me.gbEdit.ResumeLayout(False)
        Me.gbEdit.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gbEntry.ResumeLayout(False)
        Me.gbEntry.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbSalary.ResumeLayout(False)
        Me.gbSalary.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
