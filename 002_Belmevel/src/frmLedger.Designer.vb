Partial Class frmLedger
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLedger))
        Me.lblAcName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.lblSubtract = New System.Windows.Forms.Label()
        Me.lblAdd = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblOpBal = New System.Windows.Forms.Label()
        Me.lblDebitOp = New System.Windows.Forms.Label()
        Me.lblCreditOp = New System.Windows.Forms.Label()
        Me.lblCreditCL = New System.Windows.Forms.Label()
        Me.lblDebitCL = New System.Windows.Forms.Label()
        Me.lblClBal = New System.Windows.Forms.Label()
        Me.lblNarration = New System.Windows.Forms.Label()
        Me.Gpb1 = New System.Windows.Forms.GroupBox()
        Me.txtReason = New System.Windows.Forms.TextBox()
        Me.lblChqAmount = New System.Windows.Forms.Label()
        Me.lblChqNo = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnExit1 = New System.Windows.Forms.Button()
        Me.DTp1 = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtbankcharges = New System.Windows.Forms.TextBox()
        Me.btnChkreturnsave = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Grid = New HandledKeyGridView()
        Me.GrVouNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrAccName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrDr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrCr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrBalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrNarr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrVtype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrVdt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrVno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSlcd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrAcno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrRec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSrlNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrCracno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrCurrBal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrInvName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrPassdt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grtype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrAmtRcvd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SManCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DealerCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SManCommPer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DealerCommPer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SManName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DealerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PTVtype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PTVno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PTVdt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RefVno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoOfUser = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.S1Mode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.S1Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnChkReturn = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblCurrBal = New System.Windows.Forms.Label()
        Me.lblInvName = New System.Windows.Forms.Label()
        Me.LblPassDt = New System.Windows.Forms.Label()
        Me.GpbBankRecon = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnExitBankRecon = New System.Windows.Forms.Button()
        Me.dtpBankRecon = New System.Windows.Forms.DateTimePicker()
        Me.BtnBankReconSave = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnBankRecon = New System.Windows.Forms.Button()
        Me.cmdSummary = New System.Windows.Forms.Button()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.cmdExcel = New System.Windows.Forms.Button()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.btnFindNext = New System.Windows.Forms.Button()
        Me.gbFind = New System.Windows.Forms.GroupBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnExtraServiceMark = New System.Windows.Forms.Button()
        Me.btnChangeGSTStatus = New System.Windows.Forms.Button()
        Me.btnRTDateChange = New System.Windows.Forms.Button()
        Me.btnTdsSumm = New System.Windows.Forms.Button()
        Me.btnSaleRet = New System.Windows.Forms.Button()
        Me.lblArea = New System.Windows.Forms.Label()
        Me.GrpCopyVoucher = New System.Windows.Forms.GroupBox()
        Me.txtCpyVouNarr = New System.Windows.Forms.TextBox()
        Me.btnCopyVouCancel = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnCopyVouOK = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtCpyVouAmt = New System.Windows.Forms.TextBox()
        Me.dtpCopyVou = New System.Windows.Forms.DateTimePicker()
        Me.GrpSaleReturn = New System.Windows.Forms.GroupBox()
        Me.btnSaleRtCancel = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btnSaleRtOk = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.dtpSaleRt = New System.Windows.Forms.DateTimePicker()
        Me.gbTR = New System.Windows.Forms.GroupBox()
        Me.btnCancelTR = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.btnOkTR = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.dtpTR = New System.Windows.Forms.DateTimePicker()
        Me.gbRTDateChange = New System.Windows.Forms.GroupBox()
        Me.btnRTDCCancel = New System.Windows.Forms.Button()
        Me.dtpRTDCNew = New System.Windows.Forms.DateTimePicker()
        Me.btnRTDCOK = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblSMan = New System.Windows.Forms.Label()
        Me.lblDealer = New System.Windows.Forms.Label()
        Me.lblSManCommPer = New System.Windows.Forms.Label()
        Me.lblDealerCommPer = New System.Windows.Forms.Label()
        Me.lblPTRef = New System.Windows.Forms.Label()
        Me.lblNoOfUser = New System.Windows.Forms.Label()
        Me.Gpb1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GpbBankRecon.SuspendLayout()
        Me.gbFind.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GrpCopyVoucher.SuspendLayout()
        Me.GrpSaleReturn.SuspendLayout()
        Me.gbTR.SuspendLayout()
        Me.gbRTDateChange.SuspendLayout()
        Me.SuspendLayout()
        'lblAcName
        Me.lblAcName.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcName.ForeColor = System.Drawing.Color.Blue
        Me.lblAcName.Location = New System.Drawing.Point(6, 13)
        Me.lblAcName.Name = "lblAcName"
        Me.lblAcName.Size = New System.Drawing.Size(673, 27)
        Me.lblAcName.TabIndex = 0
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(694, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "&From :"
        'dtpFrom
        Me.dtpFrom.CustomFormat = "dd-MMM-yyyy"
        Me.dtpFrom.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrom.Location = New System.Drawing.Point(750, 14)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(153, 26)
        Me.dtpFrom.TabIndex = 1
        Me.dtpFrom.TabStop = False
        'lblSubtract
        Me.lblSubtract.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.lblSubtract.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblSubtract.ForeColor = System.Drawing.Color.Black
        Me.lblSubtract.Location = New System.Drawing.Point(904, 16)
        Me.lblSubtract.Name = "lblSubtract"
        Me.lblSubtract.Size = New System.Drawing.Size(41, 23)
        Me.lblSubtract.TabIndex = 3
        Me.lblSubtract.Text = "( - )"
        'lblAdd
        Me.lblAdd.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.lblAdd.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblAdd.ForeColor = System.Drawing.Color.Black
        Me.lblAdd.Location = New System.Drawing.Point(1152, 14)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(41, 23)
        Me.lblAdd.TabIndex = 6
        Me.lblAdd.Text = "( + )"
        'dtpTo
        Me.dtpTo.CustomFormat = "dd-MMM-yyyy"
        Me.dtpTo.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.Location = New System.Drawing.Point(993, 14)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(153, 26)
        Me.dtpTo.TabIndex = 2
        Me.dtpTo.TabStop = False
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(959, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "&To :"
        'lblOpBal
        Me.lblOpBal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpBal.ForeColor = System.Drawing.Color.Blue
        Me.lblOpBal.Location = New System.Drawing.Point(643, 57)
        Me.lblOpBal.Name = "lblOpBal"
        Me.lblOpBal.Size = New System.Drawing.Size(119, 18)
        Me.lblOpBal.TabIndex = 7
        Me.lblOpBal.Text = "Op. Balance"
        'lblDebitOp
        Me.lblDebitOp.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebitOp.ForeColor = System.Drawing.Color.Blue
        Me.lblDebitOp.Location = New System.Drawing.Point(786, 57)
        Me.lblDebitOp.Name = "lblDebitOp"
        Me.lblDebitOp.Size = New System.Drawing.Size(136, 19)
        Me.lblDebitOp.TabIndex = 8
        Me.lblDebitOp.Text = "0.00"
        Me.lblDebitOp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblCreditOp
        Me.lblCreditOp.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditOp.ForeColor = System.Drawing.Color.Blue
        Me.lblCreditOp.Location = New System.Drawing.Point(932, 57)
        Me.lblCreditOp.Name = "lblCreditOp"
        Me.lblCreditOp.Size = New System.Drawing.Size(136, 19)
        Me.lblCreditOp.TabIndex = 9
        Me.lblCreditOp.Text = "0.00"
        Me.lblCreditOp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblCreditCL
        Me.lblCreditCL.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditCL.ForeColor = System.Drawing.Color.Blue
        Me.lblCreditCL.Location = New System.Drawing.Point(932, 754)
        Me.lblCreditCL.Name = "lblCreditCL"
        Me.lblCreditCL.Size = New System.Drawing.Size(136, 19)
        Me.lblCreditCL.TabIndex = 13
        Me.lblCreditCL.Text = "0.00"
        Me.lblCreditCL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblDebitCL
        Me.lblDebitCL.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebitCL.ForeColor = System.Drawing.Color.Blue
        Me.lblDebitCL.Location = New System.Drawing.Point(786, 754)
        Me.lblDebitCL.Name = "lblDebitCL"
        Me.lblDebitCL.Size = New System.Drawing.Size(136, 19)
        Me.lblDebitCL.TabIndex = 12
        Me.lblDebitCL.Text = "0.00"
        Me.lblDebitCL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblClBal
        Me.lblClBal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClBal.ForeColor = System.Drawing.Color.Blue
        Me.lblClBal.Location = New System.Drawing.Point(643, 754)
        Me.lblClBal.Name = "lblClBal"
        Me.lblClBal.Size = New System.Drawing.Size(119, 18)
        Me.lblClBal.TabIndex = 11
        Me.lblClBal.Text = "Cl. Balance"
        Me.lblClBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblNarration
        Me.lblNarration.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNarration.ForeColor = System.Drawing.Color.Black
        Me.lblNarration.Location = New System.Drawing.Point(12, 773)
        Me.lblNarration.Name = "lblNarration"
        Me.lblNarration.Size = New System.Drawing.Size(628, 61)
        Me.lblNarration.TabIndex = 14
        Me.lblNarration.Text = "Narration"
        'Gpb1
        Me.Gpb1.BackColor = System.Drawing.Color.SkyBlue
        Me.Gpb1.Controls.Add(Me.txtReason)
        Me.Gpb1.Controls.Add(Me.lblChqAmount)
        Me.Gpb1.Controls.Add(Me.lblChqNo)
        Me.Gpb1.Controls.Add(Me.Label13)
        Me.Gpb1.Controls.Add(Me.btnExit1)
        Me.Gpb1.Controls.Add(Me.DTp1)
        Me.Gpb1.Controls.Add(Me.Label7)
        Me.Gpb1.Controls.Add(Me.txtbankcharges)
        Me.Gpb1.Controls.Add(Me.btnChkreturnsave)
        Me.Gpb1.Controls.Add(Me.Label22)
        Me.Gpb1.Controls.Add(Me.Label5)
        Me.Gpb1.Location = New System.Drawing.Point(885, 306)
        Me.Gpb1.Name = "Gpb1"
        Me.Gpb1.Size = New System.Drawing.Size(579, 203)
        Me.Gpb1.TabIndex = 21
        Me.Gpb1.TabStop = False
        Me.Gpb1.Text = "Cheque Return"
        Me.Gpb1.Visible = False
        'txtReason
        Me.txtReason.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtReason.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReason.Location = New System.Drawing.Point(80, 120)
        Me.txtReason.MaxLength = 100
        Me.txtReason.Name = "txtReason"
        Me.txtReason.Size = New System.Drawing.Size(491, 23)
        Me.txtReason.TabIndex = 3
        Me.txtReason.Text = "INSUFFICIENT FUNDS"
        'lblChqAmount
        Me.lblChqAmount.AutoSize = True
        Me.lblChqAmount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChqAmount.Location = New System.Drawing.Point(230, 27)
        Me.lblChqAmount.Name = "lblChqAmount"
        Me.lblChqAmount.Size = New System.Drawing.Size(124, 16)
        Me.lblChqAmount.TabIndex = 8
        Me.lblChqAmount.Text = "Cheque Amount"
        'lblChqNo
        Me.lblChqNo.AutoSize = True
        Me.lblChqNo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChqNo.Location = New System.Drawing.Point(6, 27)
        Me.lblChqNo.Name = "lblChqNo"
        Me.lblChqNo.Size = New System.Drawing.Size(91, 16)
        Me.lblChqNo.TabIndex = 7
        Me.lblChqNo.Text = "Cheque No."
        'Label13
        Me.Label13.BackColor = System.Drawing.Color.Navy
        Me.Label13.Location = New System.Drawing.Point(2, 60)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(575, 3)
        Me.Label13.TabIndex = 40
        'btnExit1
        Me.btnExit1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit1.Location = New System.Drawing.Point(370, 157)
        Me.btnExit1.Name = "btnExit1"
        Me.btnExit1.Size = New System.Drawing.Size(69, 33)
        Me.btnExit1.TabIndex = 6
        Me.btnExit1.Text = "Cancel"
        Me.btnExit1.UseVisualStyleBackColor = True
        'DTp1
        Me.DTp1.CustomFormat = "dd-MMM-yyyy"
        Me.DTp1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTp1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTp1.Location = New System.Drawing.Point(114, 83)
        Me.DTp1.Name = "DTp1"
        Me.DTp1.ShowUpDown = True
        Me.DTp1.Size = New System.Drawing.Size(132, 23)
        Me.DTp1.TabIndex = 1
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(266, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(117, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Bank Charges :"
        'txtbankcharges
        Me.txtbankcharges.Enabled = False
        Me.txtbankcharges.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbankcharges.Location = New System.Drawing.Point(386, 83)
        Me.txtbankcharges.Name = "txtbankcharges"
        Me.txtbankcharges.Size = New System.Drawing.Size(53, 23)
        Me.txtbankcharges.TabIndex = 2
        Me.txtbankcharges.Text = "0"
        Me.txtbankcharges.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'btnChkreturnsave
        Me.btnChkreturnsave.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChkreturnsave.Location = New System.Drawing.Point(295, 157)
        Me.btnChkreturnsave.Name = "btnChkreturnsave"
        Me.btnChkreturnsave.Size = New System.Drawing.Size(69, 33)
        Me.btnChkreturnsave.TabIndex = 4
        Me.btnChkreturnsave.Text = "OK"
        Me.btnChkreturnsave.UseVisualStyleBackColor = True
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(8, 122)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 16)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Reason :"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Return Date :"
        'Grid
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeColumns = False
        Me.Grid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrVouNo, Me.GrDate, Me.GrAccName, Me.GrDr, Me.GrCr, Me.GrBalance, Me.GrNarr, Me.GrVtype, Me.GrVdt, Me.GrVno, Me.GrSlcd, Me.GrAcno, Me.GrRec, Me.GrSrlNo, Me.GrCracno, Me.GrCurrBal, Me.Column17, Me.GrInvName, Me.Column19, Me.Credit, Me.GrPassdt, Me.Grtype, Me.GrArea, Me.GrAmtRcvd, Me.SManCode, Me.DealerCode, Me.SManCommPer, Me.DealerCommPer, Me.SManName, Me.DealerName, Me.PTVtype, Me.PTVno, Me.PTVdt, Me.RefVno, Me.NoOfUser, Me.S1Mode, Me.S1Status})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle2
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.EnableHeadersVisualStyles = False
        Me.Grid.Location = New System.Drawing.Point(7, 85)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersVisible = False
        Me.Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(1901, 663)
        Me.Grid.TabIndex = 3
        'GrVouNo
        Me.GrVouNo.HeaderText = "Vou.No."
        Me.GrVouNo.Name = "GrVouNo"
        Me.GrVouNo.Width = 110
        'GrDate
        Me.GrDate.HeaderText = "Date"
        Me.GrDate.Name = "GrDate"
        Me.GrDate.Width = 105
        'GrAccName
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrAccName.DefaultCellStyle = DataGridViewCellStyle3
        Me.GrAccName.HeaderText = "Acc Name"
        Me.GrAccName.Name = "GrAccName"
        Me.GrAccName.Width = 555
        'GrDr
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GrDr.DefaultCellStyle = DataGridViewCellStyle4
        Me.GrDr.HeaderText = "Debit"
        Me.GrDr.Name = "GrDr"
        Me.GrDr.Width = 145
        'GrCr
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GrCr.DefaultCellStyle = DataGridViewCellStyle5
        Me.GrCr.HeaderText = "Credit"
        Me.GrCr.Name = "GrCr"
        Me.GrCr.Width = 145
        'GrBalance
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GrBalance.DefaultCellStyle = DataGridViewCellStyle6
        Me.GrBalance.HeaderText = "    Balance"
        Me.GrBalance.Name = "GrBalance"
        Me.GrBalance.Width = 180
        'GrNarr
        Me.GrNarr.HeaderText = "Narration"
        Me.GrNarr.Name = "GrNarr"
        Me.GrNarr.Width = 640
        'GrVtype
        Me.GrVtype.HeaderText = "Vtype"
        Me.GrVtype.Name = "GrVtype"
        'GrVdt
        Me.GrVdt.HeaderText = "Vdt"
        Me.GrVdt.Name = "GrVdt"
        'GrVno
        Me.GrVno.HeaderText = "Vno"
        Me.GrVno.Name = "GrVno"
        'GrSlcd
        Me.GrSlcd.HeaderText = "Slcd"
        Me.GrSlcd.Name = "GrSlcd"
        'GrAcno
        Me.GrAcno.HeaderText = "Acno"
        Me.GrAcno.Name = "GrAcno"
        'GrRec
        Me.GrRec.HeaderText = "Rec"
        Me.GrRec.Name = "GrRec"
        'GrSrlNo
        Me.GrSrlNo.HeaderText = "Srl no."
        Me.GrSrlNo.Name = "GrSrlNo"
        'GrCracno
        Me.GrCracno.HeaderText = "lcracno"
        Me.GrCracno.Name = "GrCracno"
        'GrCurrBal
        Me.GrCurrBal.HeaderText = "Curr Bal"
        Me.GrCurrBal.Name = "GrCurrBal"
        'Column17
        Me.Column17.HeaderText = "mDate"
        Me.Column17.Name = "Column17"
        'GrInvName
        Me.GrInvName.HeaderText = "InvName"
        Me.GrInvName.Name = "GrInvName"
        'Column19
        Me.Column19.HeaderText = "Debit"
        Me.Column19.Name = "Column19"
        'Credit
        Me.Credit.HeaderText = "Column20"
        Me.Credit.Name = "Credit"
        'GrPassdt
        Me.GrPassdt.HeaderText = "Passdt"
        Me.GrPassdt.Name = "GrPassdt"
        'Grtype
        Me.Grtype.HeaderText = "Type"
        Me.Grtype.MinimumWidth = 2
        Me.Grtype.Name = "Grtype"
        Me.Grtype.Width = 2
        'GrArea
        Me.GrArea.HeaderText = "Area"
        Me.GrArea.MinimumWidth = 2
        Me.GrArea.Name = "GrArea"
        Me.GrArea.Width = 2
        'GrAmtRcvd
        Me.GrAmtRcvd.HeaderText = "AmtRcvd"
        Me.GrAmtRcvd.Name = "GrAmtRcvd"
        Me.GrAmtRcvd.Visible = False
        'SManCode
        Me.SManCode.HeaderText = "SManCode"
        Me.SManCode.Name = "SManCode"
        'DealerCode
        Me.DealerCode.HeaderText = "DealerCode"
        Me.DealerCode.Name = "DealerCode"
        'SManCommPer
        Me.SManCommPer.HeaderText = "SManCommPer"
        Me.SManCommPer.Name = "SManCommPer"
        'DealerCommPer
        Me.DealerCommPer.HeaderText = "DealerCommPer"
        Me.DealerCommPer.Name = "DealerCommPer"
        'SManName
        Me.SManName.HeaderText = "SManName"
        Me.SManName.Name = "SManName"
        'DealerName
        Me.DealerName.HeaderText = "DealerName"
        Me.DealerName.Name = "DealerName"
        'PTVtype
        Me.PTVtype.HeaderText = "PTVtype"
        Me.PTVtype.Name = "PTVtype"
        'PTVno
        Me.PTVno.HeaderText = "PTVno"
        Me.PTVno.Name = "PTVno"
        'PTVdt
        Me.PTVdt.HeaderText = "PTVdt"
        Me.PTVdt.Name = "PTVdt"
        'RefVno
        Me.RefVno.HeaderText = "RefVno"
        Me.RefVno.Name = "RefVno"
        'NoOfUser
        Me.NoOfUser.HeaderText = "NoOfUser"
        Me.NoOfUser.Name = "NoOfUser"
        'S1Mode
        Me.S1Mode.HeaderText = "S1Mode"
        Me.S1Mode.Name = "S1Mode"
        'S1Status
        Me.S1Status.HeaderText = "S1Status"
        Me.S1Status.Name = "S1Status"
        'btnChkReturn
        Me.btnChkReturn.BackColor = System.Drawing.Color.LightBlue
        Me.btnChkReturn.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChkReturn.ForeColor = System.Drawing.Color.Black
        Me.btnChkReturn.Location = New System.Drawing.Point(604, 9)
        Me.btnChkReturn.Name = "btnChkReturn"
        Me.btnChkReturn.Size = New System.Drawing.Size(170, 35)
        Me.btnChkReturn.TabIndex = 22
        Me.btnChkReturn.Text = "Chq. Return / Refund"
        Me.btnChkReturn.UseVisualStyleBackColor = False
        Me.btnChkReturn.Visible = False
        'btnPrint
        Me.btnPrint.BackColor = System.Drawing.Color.LightBlue
        Me.btnPrint.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.Black
        Me.btnPrint.Location = New System.Drawing.Point(1189, 9)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(86, 35)
        Me.btnPrint.TabIndex = 23
        Me.btnPrint.Text = "Print (F7)"
        Me.btnPrint.UseVisualStyleBackColor = False
        'btnExit
        Me.btnExit.BackColor = System.Drawing.Color.LightBlue
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Location = New System.Drawing.Point(1275, 9)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(44, 35)
        Me.btnExit.TabIndex = 25
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(12, 751)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(111, 18)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Narration :-"
        'lblCurrBal
        Me.lblCurrBal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrBal.ForeColor = System.Drawing.Color.Black
        Me.lblCurrBal.Location = New System.Drawing.Point(848, 895)
        Me.lblCurrBal.Name = "lblCurrBal"
        Me.lblCurrBal.Size = New System.Drawing.Size(187, 19)
        Me.lblCurrBal.TabIndex = 16
        Me.lblCurrBal.Text = "0.00"
        Me.lblCurrBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCurrBal.Visible = False
        'lblInvName
        Me.lblInvName.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvName.ForeColor = System.Drawing.Color.Maroon
        Me.lblInvName.Location = New System.Drawing.Point(1278, 7)
        Me.lblInvName.Name = "lblInvName"
        Me.lblInvName.Size = New System.Drawing.Size(634, 17)
        Me.lblInvName.TabIndex = 27
        Me.lblInvName.Text = "lblInvName"
        'LblPassDt
        Me.LblPassDt.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPassDt.ForeColor = System.Drawing.Color.Red
        Me.LblPassDt.Location = New System.Drawing.Point(658, 783)
        Me.LblPassDt.Name = "LblPassDt"
        Me.LblPassDt.Size = New System.Drawing.Size(125, 18)
        Me.LblPassDt.TabIndex = 29
        Me.LblPassDt.Text = "Pass Dt :"
        'GpbBankRecon
        Me.GpbBankRecon.BackColor = System.Drawing.Color.PaleTurquoise
        Me.GpbBankRecon.Controls.Add(Me.Label9)
        Me.GpbBankRecon.Controls.Add(Me.Label16)
        Me.GpbBankRecon.Controls.Add(Me.btnExitBankRecon)
        Me.GpbBankRecon.Controls.Add(Me.dtpBankRecon)
        Me.GpbBankRecon.Controls.Add(Me.BtnBankReconSave)
        Me.GpbBankRecon.Controls.Add(Me.Label11)
        Me.GpbBankRecon.Location = New System.Drawing.Point(14, 349)
        Me.GpbBankRecon.Name = "GpbBankRecon"
        Me.GpbBankRecon.Size = New System.Drawing.Size(289, 185)
        Me.GpbBankRecon.TabIndex = 30
        Me.GpbBankRecon.TabStop = False
        Me.GpbBankRecon.Visible = False
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(18, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(235, 25)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Bank Reconcilation"
        'Label16
        Me.Label16.BackColor = System.Drawing.Color.Navy
        Me.Label16.Location = New System.Drawing.Point(2, 57)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(285, 3)
        Me.Label16.TabIndex = 40
        'btnExitBankRecon
        Me.btnExitBankRecon.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExitBankRecon.Location = New System.Drawing.Point(23, 135)
        Me.btnExitBankRecon.Name = "btnExitBankRecon"
        Me.btnExitBankRecon.Size = New System.Drawing.Size(100, 33)
        Me.btnExitBankRecon.TabIndex = 6
        Me.btnExitBankRecon.Text = "Exit"
        Me.btnExitBankRecon.UseVisualStyleBackColor = True
        'dtpBankRecon
        Me.dtpBankRecon.CustomFormat = "dd-MMM-yyyy"
        Me.dtpBankRecon.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpBankRecon.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBankRecon.Location = New System.Drawing.Point(99, 79)
        Me.dtpBankRecon.Name = "dtpBankRecon"
        Me.dtpBankRecon.ShowUpDown = True
        Me.dtpBankRecon.Size = New System.Drawing.Size(132, 23)
        Me.dtpBankRecon.TabIndex = 5
        Me.dtpBankRecon.TabStop = False
        'BtnBankReconSave
        Me.BtnBankReconSave.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBankReconSave.Location = New System.Drawing.Point(153, 135)
        Me.BtnBankReconSave.Name = "BtnBankReconSave"
        Me.BtnBankReconSave.Size = New System.Drawing.Size(100, 33)
        Me.BtnBankReconSave.TabIndex = 2
        Me.BtnBankReconSave.Text = "Save"
        Me.BtnBankReconSave.UseVisualStyleBackColor = True
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(51, 82)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(124, 16)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Want To UnPass"
        'btnBankRecon
        Me.btnBankRecon.BackColor = System.Drawing.Color.LightBlue
        Me.btnBankRecon.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBankRecon.ForeColor = System.Drawing.Color.Black
        Me.btnBankRecon.Location = New System.Drawing.Point(451, 9)
        Me.btnBankRecon.Name = "btnBankRecon"
        Me.btnBankRecon.Size = New System.Drawing.Size(153, 35)
        Me.btnBankRecon.TabIndex = 31
        Me.btnBankRecon.Text = "Reconcile Entry"
        Me.btnBankRecon.UseVisualStyleBackColor = False
        Me.btnBankRecon.Visible = False
        'cmdSummary
        Me.cmdSummary.BackColor = System.Drawing.Color.LightBlue
        Me.cmdSummary.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSummary.ForeColor = System.Drawing.Color.Black
        Me.cmdSummary.Location = New System.Drawing.Point(1067, 9)
        Me.cmdSummary.Name = "cmdSummary"
        Me.cmdSummary.Size = New System.Drawing.Size(122, 35)
        Me.cmdSummary.TabIndex = 33
        Me.cmdSummary.Text = "Summary (F8)"
        Me.cmdSummary.UseVisualStyleBackColor = False
        'cmdRefresh
        Me.cmdRefresh.BackColor = System.Drawing.Color.White
        Me.cmdRefresh.BackgroundImage = CType(resources.GetObject("cmdRefresh.BackgroundImage"), System.Drawing.Image)
        Me.cmdRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdRefresh.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdRefresh.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefresh.ForeColor = System.Drawing.Color.Purple
        Me.cmdRefresh.Location = New System.Drawing.Point(1207, 11)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(37, 33)
        Me.cmdRefresh.TabIndex = 36
        Me.cmdRefresh.UseVisualStyleBackColor = False
        'cmdExcel
        Me.cmdExcel.BackColor = System.Drawing.Color.LightBlue
        Me.cmdExcel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcel.ForeColor = System.Drawing.Color.Black
        Me.cmdExcel.Location = New System.Drawing.Point(174, 9)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Size = New System.Drawing.Size(55, 35)
        Me.cmdExcel.TabIndex = 38
        Me.cmdExcel.Text = "Excel"
        Me.cmdExcel.UseVisualStyleBackColor = False
        'btnFind
        Me.btnFind.BackColor = System.Drawing.Color.LightBlue
        Me.btnFind.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnFind.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFind.ForeColor = System.Drawing.Color.Black
        Me.btnFind.Location = New System.Drawing.Point(8, 9)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(81, 35)
        Me.btnFind.TabIndex = 25
        Me.btnFind.Text = "Find [F1]"
        Me.btnFind.UseVisualStyleBackColor = False
        'btnFindNext
        Me.btnFindNext.BackColor = System.Drawing.Color.LightBlue
        Me.btnFindNext.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnFindNext.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFindNext.ForeColor = System.Drawing.Color.Black
        Me.btnFindNext.Location = New System.Drawing.Point(89, 9)
        Me.btnFindNext.Name = "btnFindNext"
        Me.btnFindNext.Size = New System.Drawing.Size(85, 35)
        Me.btnFindNext.TabIndex = 25
        Me.btnFindNext.Text = "Find &Next"
        Me.btnFindNext.UseVisualStyleBackColor = False
        'gbFind
        Me.gbFind.BackColor = System.Drawing.Color.SteelBlue
        Me.gbFind.Controls.Add(Me.btnCancel)
        Me.gbFind.Controls.Add(Me.txtFind)
        Me.gbFind.Controls.Add(Me.btnOk)
        Me.gbFind.Controls.Add(Me.Label18)
        Me.gbFind.Location = New System.Drawing.Point(334, 336)
        Me.gbFind.Name = "gbFind"
        Me.gbFind.Size = New System.Drawing.Size(548, 102)
        Me.gbFind.TabIndex = 40
        Me.gbFind.TabStop = False
        Me.gbFind.Visible = False
        'btnCancel
        Me.btnCancel.BackColor = System.Drawing.Color.SteelBlue
        Me.btnCancel.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(268, 64)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 28)
        Me.btnCancel.TabIndex = 41
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        'txtFind
        Me.txtFind.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFind.Location = New System.Drawing.Point(91, 30)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(412, 26)
        Me.txtFind.TabIndex = 1
        'btnOk
        Me.btnOk.BackColor = System.Drawing.Color.SteelBlue
        Me.btnOk.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Location = New System.Drawing.Point(190, 64)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 28)
        Me.btnOk.TabIndex = 41
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = False
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(17, 33)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 18)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "String :"
        'GroupBox1
        Me.GroupBox1.BackColor = System.Drawing.Color.LightCyan
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dtpFrom)
        Me.GroupBox1.Controls.Add(Me.lblSubtract)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dtpTo)
        Me.GroupBox1.Controls.Add(Me.cmdRefresh)
        Me.GroupBox1.Controls.Add(Me.lblAdd)
        Me.GroupBox1.Controls.Add(Me.lblAcName)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1259, 48)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        'GroupBox2
        Me.GroupBox2.BackColor = System.Drawing.Color.LightCyan
        Me.GroupBox2.Controls.Add(Me.btnEdit)
        Me.GroupBox2.Controls.Add(Me.btnExtraServiceMark)
        Me.GroupBox2.Controls.Add(Me.btnChangeGSTStatus)
        Me.GroupBox2.Controls.Add(Me.btnRTDateChange)
        Me.GroupBox2.Controls.Add(Me.btnFind)
        Me.GroupBox2.Controls.Add(Me.btnChkReturn)
        Me.GroupBox2.Controls.Add(Me.btnPrint)
        Me.GroupBox2.Controls.Add(Me.btnExit)
        Me.GroupBox2.Controls.Add(Me.btnFindNext)
        Me.GroupBox2.Controls.Add(Me.btnTdsSumm)
        Me.GroupBox2.Controls.Add(Me.btnSaleRet)
        Me.GroupBox2.Controls.Add(Me.btnBankRecon)
        Me.GroupBox2.Controls.Add(Me.cmdExcel)
        Me.GroupBox2.Controls.Add(Me.cmdSummary)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 835)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1905, 51)
        Me.GroupBox2.TabIndex = 41
        Me.GroupBox2.TabStop = False
        'btnEdit
        Me.btnEdit.BackColor = System.Drawing.Color.LightBlue
        Me.btnEdit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.ForeColor = System.Drawing.Color.Blue
        Me.btnEdit.Location = New System.Drawing.Point(1820, -3)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(80, 23)
        Me.btnEdit.TabIndex = 38
        Me.btnEdit.Text = "Edit (F3)"
        Me.btnEdit.UseVisualStyleBackColor = False
        Me.btnEdit.Visible = False
        'btnExtraServiceMark
        Me.btnExtraServiceMark.BackColor = System.Drawing.Color.LightBlue
        Me.btnExtraServiceMark.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExtraServiceMark.ForeColor = System.Drawing.Color.Black
        Me.btnExtraServiceMark.Location = New System.Drawing.Point(1522, 9)
        Me.btnExtraServiceMark.Name = "btnExtraServiceMark"
        Me.btnExtraServiceMark.Size = New System.Drawing.Size(170, 35)
        Me.btnExtraServiceMark.TabIndex = 41
        Me.btnExtraServiceMark.Text = "Extra Service Mark"
        Me.btnExtraServiceMark.UseVisualStyleBackColor = False
        Me.btnExtraServiceMark.Visible = False
        'btnChangeGSTStatus
        Me.btnChangeGSTStatus.BackColor = System.Drawing.Color.LightBlue
        Me.btnChangeGSTStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeGSTStatus.ForeColor = System.Drawing.Color.Black
        Me.btnChangeGSTStatus.Location = New System.Drawing.Point(905, 9)
        Me.btnChangeGSTStatus.Name = "btnChangeGSTStatus"
        Me.btnChangeGSTStatus.Size = New System.Drawing.Size(162, 35)
        Me.btnChangeGSTStatus.TabIndex = 40
        Me.btnChangeGSTStatus.Text = "Change GST Status"
        Me.btnChangeGSTStatus.UseVisualStyleBackColor = False
        Me.btnChangeGSTStatus.Visible = False
        'btnRTDateChange
        Me.btnRTDateChange.BackColor = System.Drawing.Color.LightBlue
        Me.btnRTDateChange.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRTDateChange.ForeColor = System.Drawing.Color.Black
        Me.btnRTDateChange.Location = New System.Drawing.Point(774, 9)
        Me.btnRTDateChange.Name = "btnRTDateChange"
        Me.btnRTDateChange.Size = New System.Drawing.Size(131, 35)
        Me.btnRTDateChange.TabIndex = 39
        Me.btnRTDateChange.Text = "RT Date Change"
        Me.btnRTDateChange.UseVisualStyleBackColor = False
        Me.btnRTDateChange.Visible = False
        'btnTdsSumm
        Me.btnTdsSumm.BackColor = System.Drawing.Color.LightBlue
        Me.btnTdsSumm.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTdsSumm.ForeColor = System.Drawing.Color.Black
        Me.btnTdsSumm.Location = New System.Drawing.Point(334, 9)
        Me.btnTdsSumm.Name = "btnTdsSumm"
        Me.btnTdsSumm.Size = New System.Drawing.Size(117, 35)
        Me.btnTdsSumm.TabIndex = 31
        Me.btnTdsSumm.Text = "TDS Summary"
        Me.btnTdsSumm.UseVisualStyleBackColor = False
        Me.btnTdsSumm.Visible = False
        'btnSaleRet
        Me.btnSaleRet.BackColor = System.Drawing.Color.LightBlue
        Me.btnSaleRet.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaleRet.ForeColor = System.Drawing.Color.Black
        Me.btnSaleRet.Location = New System.Drawing.Point(236, 24)
        Me.btnSaleRet.Name = "btnSaleRet"
        Me.btnSaleRet.Size = New System.Drawing.Size(108, 35)
        Me.btnSaleRet.TabIndex = 31
        Me.btnSaleRet.Text = "Sale Return"
        Me.btnSaleRet.UseVisualStyleBackColor = False
        Me.btnSaleRet.Visible = False
        'lblArea
        Me.lblArea.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArea.ForeColor = System.Drawing.Color.Blue
        Me.lblArea.Location = New System.Drawing.Point(658, 808)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(405, 23)
        Me.lblArea.TabIndex = 44
        Me.lblArea.Text = "lblArea"
        Me.lblArea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'GrpCopyVoucher
        Me.GrpCopyVoucher.Controls.Add(Me.txtCpyVouNarr)
        Me.GrpCopyVoucher.Controls.Add(Me.btnCopyVouCancel)
        Me.GrpCopyVoucher.Controls.Add(Me.Label23)
        Me.GrpCopyVoucher.Controls.Add(Me.btnCopyVouOK)
        Me.GrpCopyVoucher.Controls.Add(Me.Label27)
        Me.GrpCopyVoucher.Controls.Add(Me.Label28)
        Me.GrpCopyVoucher.Controls.Add(Me.Label24)
        Me.GrpCopyVoucher.Controls.Add(Me.txtCpyVouAmt)
        Me.GrpCopyVoucher.Controls.Add(Me.dtpCopyVou)
        Me.GrpCopyVoucher.Location = New System.Drawing.Point(675, 116)
        Me.GrpCopyVoucher.Name = "GrpCopyVoucher"
        Me.GrpCopyVoucher.Size = New System.Drawing.Size(803, 175)
        Me.GrpCopyVoucher.TabIndex = 45
        Me.GrpCopyVoucher.TabStop = False
        Me.GrpCopyVoucher.Visible = False
        'txtCpyVouNarr
        Me.txtCpyVouNarr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCpyVouNarr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCpyVouNarr.Location = New System.Drawing.Point(195, 100)
        Me.txtCpyVouNarr.MaxLength = 255
        Me.txtCpyVouNarr.Name = "txtCpyVouNarr"
        Me.txtCpyVouNarr.Size = New System.Drawing.Size(583, 23)
        Me.txtCpyVouNarr.TabIndex = 3
        'btnCopyVouCancel
        Me.btnCopyVouCancel.BackColor = System.Drawing.Color.LightCyan
        Me.btnCopyVouCancel.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopyVouCancel.Location = New System.Drawing.Point(387, 139)
        Me.btnCopyVouCancel.Name = "btnCopyVouCancel"
        Me.btnCopyVouCancel.Size = New System.Drawing.Size(76, 30)
        Me.btnCopyVouCancel.TabIndex = 5
        Me.btnCopyVouCancel.Text = "Cancel"
        Me.btnCopyVouCancel.UseVisualStyleBackColor = False
        'Label23
        Me.Label23.Font = New System.Drawing.Font("Verdana", 18.0!, CType(((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic) _
                Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DarkRed
        Me.Label23.Location = New System.Drawing.Point(0, 15)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(801, 31)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "COPY VOUCHER"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'btnCopyVouOK
        Me.btnCopyVouOK.BackColor = System.Drawing.Color.LightCyan
        Me.btnCopyVouOK.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopyVouOK.Location = New System.Drawing.Point(321, 139)
        Me.btnCopyVouOK.Name = "btnCopyVouOK"
        Me.btnCopyVouOK.Size = New System.Drawing.Size(65, 30)
        Me.btnCopyVouOK.TabIndex = 4
        Me.btnCopyVouOK.Text = "OK"
        Me.btnCopyVouOK.UseVisualStyleBackColor = False
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(88, 104)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(103, 18)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Narration :"
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(547, 67)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(87, 18)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "Amount :"
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(7, 67)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(184, 18)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "New Voucher Date :"
        'txtCpyVouAmt
        Me.txtCpyVouAmt.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCpyVouAmt.Location = New System.Drawing.Point(638, 64)
        Me.txtCpyVouAmt.MaxLength = 20
        Me.txtCpyVouAmt.Name = "txtCpyVouAmt"
        Me.txtCpyVouAmt.Size = New System.Drawing.Size(137, 26)
        Me.txtCpyVouAmt.TabIndex = 2
        Me.txtCpyVouAmt.Text = "0"
        Me.txtCpyVouAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'dtpCopyVou
        Me.dtpCopyVou.CustomFormat = "dd-MMM-yyyy"
        Me.dtpCopyVou.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpCopyVou.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCopyVou.Location = New System.Drawing.Point(195, 64)
        Me.dtpCopyVou.Name = "dtpCopyVou"
        Me.dtpCopyVou.ShowUpDown = True
        Me.dtpCopyVou.Size = New System.Drawing.Size(144, 26)
        Me.dtpCopyVou.TabIndex = 1
        'GrpSaleReturn
        Me.GrpSaleReturn.Controls.Add(Me.btnSaleRtCancel)
        Me.GrpSaleReturn.Controls.Add(Me.Label25)
        Me.GrpSaleReturn.Controls.Add(Me.btnSaleRtOk)
        Me.GrpSaleReturn.Controls.Add(Me.Label26)
        Me.GrpSaleReturn.Controls.Add(Me.dtpSaleRt)
        Me.GrpSaleReturn.Location = New System.Drawing.Point(423, 444)
        Me.GrpSaleReturn.Name = "GrpSaleReturn"
        Me.GrpSaleReturn.Size = New System.Drawing.Size(385, 175)
        Me.GrpSaleReturn.TabIndex = 45
        Me.GrpSaleReturn.TabStop = False
        Me.GrpSaleReturn.Visible = False
        'btnSaleRtCancel
        Me.btnSaleRtCancel.BackColor = System.Drawing.Color.LightCyan
        Me.btnSaleRtCancel.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaleRtCancel.Location = New System.Drawing.Point(175, 124)
        Me.btnSaleRtCancel.Name = "btnSaleRtCancel"
        Me.btnSaleRtCancel.Size = New System.Drawing.Size(76, 30)
        Me.btnSaleRtCancel.TabIndex = 3
        Me.btnSaleRtCancel.Text = "Cancel"
        Me.btnSaleRtCancel.UseVisualStyleBackColor = False
        'Label25
        Me.Label25.Font = New System.Drawing.Font("Verdana", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(0, 16)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(385, 31)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "SALE RETURN"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'btnSaleRtOk
        Me.btnSaleRtOk.BackColor = System.Drawing.Color.LightCyan
        Me.btnSaleRtOk.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaleRtOk.Location = New System.Drawing.Point(109, 124)
        Me.btnSaleRtOk.Name = "btnSaleRtOk"
        Me.btnSaleRtOk.Size = New System.Drawing.Size(65, 30)
        Me.btnSaleRtOk.TabIndex = 2
        Me.btnSaleRtOk.Text = "OK"
        Me.btnSaleRtOk.UseVisualStyleBackColor = False
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(39, 74)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(169, 18)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "Sale Return Date :"
        'dtpSaleRt
        Me.dtpSaleRt.CustomFormat = "dd-MMM-yyyy"
        Me.dtpSaleRt.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSaleRt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSaleRt.Location = New System.Drawing.Point(212, 70)
        Me.dtpSaleRt.Name = "dtpSaleRt"
        Me.dtpSaleRt.ShowUpDown = True
        Me.dtpSaleRt.Size = New System.Drawing.Size(144, 26)
        Me.dtpSaleRt.TabIndex = 1
        Me.dtpSaleRt.Value = New Date(2018, 6, 27, 0, 0, 0, 0)
        'gbTR
        Me.gbTR.Controls.Add(Me.btnCancelTR)
        Me.gbTR.Controls.Add(Me.Label29)
        Me.gbTR.Controls.Add(Me.btnOkTR)
        Me.gbTR.Controls.Add(Me.Label30)
        Me.gbTR.Controls.Add(Me.dtpTR)
        Me.gbTR.Location = New System.Drawing.Point(18, 142)
        Me.gbTR.Name = "gbTR"
        Me.gbTR.Size = New System.Drawing.Size(413, 175)
        Me.gbTR.TabIndex = 45
        Me.gbTR.TabStop = False
        Me.gbTR.Visible = False
        'btnCancelTR
        Me.btnCancelTR.BackColor = System.Drawing.Color.LightCyan
        Me.btnCancelTR.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelTR.Location = New System.Drawing.Point(193, 126)
        Me.btnCancelTR.Name = "btnCancelTR"
        Me.btnCancelTR.Size = New System.Drawing.Size(76, 30)
        Me.btnCancelTR.TabIndex = 3
        Me.btnCancelTR.Text = "Cancel"
        Me.btnCancelTR.UseVisualStyleBackColor = False
        'Label29
        Me.Label29.Font = New System.Drawing.Font("Verdana", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(2, 14)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(408, 31)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "REVERSE TRANSFER NOTE"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'btnOkTR
        Me.btnOkTR.BackColor = System.Drawing.Color.LightCyan
        Me.btnOkTR.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOkTR.Location = New System.Drawing.Point(128, 126)
        Me.btnOkTR.Name = "btnOkTR"
        Me.btnOkTR.Size = New System.Drawing.Size(65, 30)
        Me.btnOkTR.TabIndex = 2
        Me.btnOkTR.Text = "OK"
        Me.btnOkTR.UseVisualStyleBackColor = False
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(22, 74)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(190, 18)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Transfer Note Date :"
        'dtpTR
        Me.dtpTR.CustomFormat = "dd-MMM-yyyy"
        Me.dtpTR.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTR.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTR.Location = New System.Drawing.Point(216, 70)
        Me.dtpTR.Name = "dtpTR"
        Me.dtpTR.ShowUpDown = True
        Me.dtpTR.Size = New System.Drawing.Size(144, 26)
        Me.dtpTR.TabIndex = 1
        Me.dtpTR.Value = New Date(2018, 6, 27, 0, 0, 0, 0)
        'gbRTDateChange
        Me.gbRTDateChange.Controls.Add(Me.btnRTDCCancel)
        Me.gbRTDateChange.Controls.Add(Me.dtpRTDCNew)
        Me.gbRTDateChange.Controls.Add(Me.btnRTDCOK)
        Me.gbRTDateChange.Controls.Add(Me.Label10)
        Me.gbRTDateChange.Location = New System.Drawing.Point(824, 526)
        Me.gbRTDateChange.Name = "gbRTDateChange"
        Me.gbRTDateChange.Size = New System.Drawing.Size(268, 118)
        Me.gbRTDateChange.TabIndex = 46
        Me.gbRTDateChange.TabStop = False
        Me.gbRTDateChange.Text = "Receipt Date Change"
        Me.gbRTDateChange.Visible = False
        'btnRTDCCancel
        Me.btnRTDCCancel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRTDCCancel.Location = New System.Drawing.Point(186, 72)
        Me.btnRTDCCancel.Name = "btnRTDCCancel"
        Me.btnRTDCCancel.Size = New System.Drawing.Size(69, 33)
        Me.btnRTDCCancel.TabIndex = 42
        Me.btnRTDCCancel.Text = "Cancel"
        Me.btnRTDCCancel.UseVisualStyleBackColor = True
        'dtpRTDCNew
        Me.dtpRTDCNew.CustomFormat = "dd-MMM-yyyy"
        Me.dtpRTDCNew.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpRTDCNew.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRTDCNew.Location = New System.Drawing.Point(105, 35)
        Me.dtpRTDCNew.Name = "dtpRTDCNew"
        Me.dtpRTDCNew.ShowUpDown = True
        Me.dtpRTDCNew.Size = New System.Drawing.Size(132, 23)
        Me.dtpRTDCNew.TabIndex = 42
        'btnRTDCOK
        Me.btnRTDCOK.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRTDCOK.Location = New System.Drawing.Point(111, 72)
        Me.btnRTDCOK.Name = "btnRTDCOK"
        Me.btnRTDCOK.Size = New System.Drawing.Size(69, 33)
        Me.btnRTDCOK.TabIndex = 43
        Me.btnRTDCOK.Text = "OK"
        Me.btnRTDCOK.UseVisualStyleBackColor = True
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(22, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 14)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "New Date:"
        'lblSMan
        Me.lblSMan.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSMan.ForeColor = System.Drawing.Color.Blue
        Me.lblSMan.Location = New System.Drawing.Point(1701, 753)
        Me.lblSMan.Name = "lblSMan"
        Me.lblSMan.Size = New System.Drawing.Size(159, 18)
        Me.lblSMan.TabIndex = 47
        Me.lblSMan.Text = "S.Man"
        Me.lblSMan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblDealer
        Me.lblDealer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDealer.ForeColor = System.Drawing.Color.Blue
        Me.lblDealer.Location = New System.Drawing.Point(1701, 776)
        Me.lblDealer.Name = "lblDealer"
        Me.lblDealer.Size = New System.Drawing.Size(156, 18)
        Me.lblDealer.TabIndex = 48
        Me.lblDealer.Text = "Dealer"
        Me.lblDealer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblSManCommPer
        Me.lblSManCommPer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSManCommPer.ForeColor = System.Drawing.Color.Blue
        Me.lblSManCommPer.Location = New System.Drawing.Point(1863, 753)
        Me.lblSManCommPer.Name = "lblSManCommPer"
        Me.lblSManCommPer.Size = New System.Drawing.Size(46, 18)
        Me.lblSManCommPer.TabIndex = 49
        Me.lblSManCommPer.Text = "SM%"
        Me.lblSManCommPer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblDealerCommPer
        Me.lblDealerCommPer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDealerCommPer.ForeColor = System.Drawing.Color.Blue
        Me.lblDealerCommPer.Location = New System.Drawing.Point(1863, 776)
        Me.lblDealerCommPer.Name = "lblDealerCommPer"
        Me.lblDealerCommPer.Size = New System.Drawing.Size(46, 18)
        Me.lblDealerCommPer.TabIndex = 50
        Me.lblDealerCommPer.Text = "DL%"
        Me.lblDealerCommPer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblPTRef
        Me.lblPTRef.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTRef.ForeColor = System.Drawing.Color.Maroon
        Me.lblPTRef.Location = New System.Drawing.Point(1701, 801)
        Me.lblPTRef.Name = "lblPTRef"
        Me.lblPTRef.Size = New System.Drawing.Size(208, 18)
        Me.lblPTRef.TabIndex = 51
        Me.lblPTRef.Text = "PT Reference"
        Me.lblPTRef.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblNoOfUser
        Me.lblNoOfUser.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoOfUser.ForeColor = System.Drawing.Color.Red
        Me.lblNoOfUser.Location = New System.Drawing.Point(8, 56)
        Me.lblNoOfUser.Name = "lblNoOfUser"
        Me.lblNoOfUser.Size = New System.Drawing.Size(132, 25)
        Me.lblNoOfUser.TabIndex = 52
        Me.lblNoOfUser.Text = "Users: MAX"
        Me.lblNoOfUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'frmLedger
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1920, 918)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblNoOfUser)
        Me.Controls.Add(Me.lblPTRef)
        Me.Controls.Add(Me.lblDealerCommPer)
        Me.Controls.Add(Me.lblSManCommPer)
        Me.Controls.Add(Me.lblDealer)
        Me.Controls.Add(Me.lblSMan)
        Me.Controls.Add(Me.gbRTDateChange)
        Me.Controls.Add(Me.gbTR)
        Me.Controls.Add(Me.GrpCopyVoucher)
        Me.Controls.Add(Me.GpbBankRecon)
        Me.Controls.Add(Me.GrpSaleReturn)
        Me.Controls.Add(Me.lblArea)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbFind)
        Me.Controls.Add(Me.Gpb1)
        Me.Controls.Add(Me.LblPassDt)
        Me.Controls.Add(Me.lblInvName)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblOpBal)
        Me.Controls.Add(Me.lblDebitOp)
        Me.Controls.Add(Me.lblCurrBal)
        Me.Controls.Add(Me.lblNarration)
        Me.Controls.Add(Me.lblCreditCL)
        Me.Controls.Add(Me.lblDebitCL)
        Me.Controls.Add(Me.lblClBal)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.lblCreditOp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmLedger"
        Me.Text = "Ledger"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Gpb1.ResumeLayout(False)
        Me.Gpb1.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GpbBankRecon.ResumeLayout(False)
        Me.GpbBankRecon.PerformLayout()
        Me.gbFind.ResumeLayout(False)
        Me.gbFind.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GrpCopyVoucher.ResumeLayout(False)
        Me.GrpCopyVoucher.PerformLayout()
        Me.GrpSaleReturn.ResumeLayout(False)
        Me.GrpSaleReturn.PerformLayout()
        Me.gbTR.ResumeLayout(False)
        Me.gbTR.PerformLayout()
        Me.gbRTDateChange.ResumeLayout(False)
        Me.gbRTDateChange.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
