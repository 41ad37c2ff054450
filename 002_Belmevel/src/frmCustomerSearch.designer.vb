Partial Class frmCustomerSearch
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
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
        Me.gbSuDetails = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblAmcAmount = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblAdd = New System.Windows.Forms.Label()
        Me.lblAmcDt = New System.Windows.Forms.Label()
        Me.lblAdd1 = New System.Windows.Forms.Label()
        Me.lblUnitCode = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblAdd2 = New System.Windows.Forms.Label()
        Me.lblRegDt = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblPh = New System.Windows.Forms.Label()
        Me.lblRegAmount = New System.Windows.Forms.Label()
        Me.lblPh1 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblEm = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblSUName = New System.Windows.Forms.Label()
        Me.txtSuSearch = New System.Windows.Forms.TextBox()
        Me.GridSU = New System.Windows.Forms.DataGridView()
        Me.GrSUCol1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUState = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUSmanDea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUDue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUPDC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUCol2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUCol3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUCol4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUTrimName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUCol5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUTag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUCunit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUInv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUAmcAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUMSU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUDealer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUFTP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUInc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUImage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSUModule = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BalAmtSu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Area = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.City = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.State = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Due = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Flag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrimName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cunit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dealer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FTPFolder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrInclusive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrImage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrModule = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrArCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BalAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddOns = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkActiveOnly = New System.Windows.Forms.CheckBox()
        Me.chkHalfYearlyAMC = New System.Windows.Forms.CheckBox()
        Me.lblGSTNo = New System.Windows.Forms.Label()
        Me.lblSrlUpto = New System.Windows.Forms.Label()
        Me.chkSrlUpto = New System.Windows.Forms.CheckBox()
        Me.chkAmcDate = New System.Windows.Forms.CheckBox()
        Me.chkAmcAmt = New System.Windows.Forms.CheckBox()
        Me.chkRegAmt = New System.Windows.Forms.CheckBox()
        Me.chkAutoGen = New System.Windows.Forms.CheckBox()
        Me.chkInactive = New System.Windows.Forms.CheckBox()
        Me.chkOrderBy = New System.Windows.Forms.CheckBox()
        Me.lblamcamt = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblamcdate = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblregdate = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblregamt = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblPhone = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblAddress2 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblAddress1 = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblAlterCode = New System.Windows.Forms.Label()
        Me.lblSQLVersion = New System.Windows.Forms.Label()
        Me.lblsql = New System.Windows.Forms.Label()
        Me.lblsca = New System.Windows.Forms.Label()
        Me.lblRemarksMsg = New System.Windows.Forms.Label()
        Me.lblRemDate = New System.Windows.Forms.Label()
        Me.lblRemark = New System.Windows.Forms.Label()
        Me.txtrefrence = New System.Windows.Forms.TextBox()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblinvname = New System.Windows.Forms.Label()
        Me.btnSerialAmc = New System.Windows.Forms.Button()
        Me.btnLedger = New System.Windows.Forms.Button()
        Me.gbContact = New System.Windows.Forms.GroupBox()
        Me.btnStartEInvCnt = New System.Windows.Forms.Button()
        Me.GridContact = New System.Windows.Forms.DataGridView()
        Me.mName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mobile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSale = New System.Windows.Forms.Button()
        Me.btnReceipt = New System.Windows.Forms.Button()
        Me.btnDueList = New System.Windows.Forms.Button()
        Me.gbFilters = New System.Windows.Forms.GroupBox()
        Me.lblOpenedBy = New System.Windows.Forms.Label()
        Me.btnSMan = New System.Windows.Forms.Button()
        Me.lblSupportCat = New System.Windows.Forms.Label()
        Me.chkExpired = New System.Windows.Forms.CheckBox()
        Me.chkPendingSrl = New System.Windows.Forms.CheckBox()
        Me.btnState = New System.Windows.Forms.Button()
        Me.chkunverified = New System.Windows.Forms.CheckBox()
        Me.chkDueOnly = New System.Windows.Forms.CheckBox()
        Me.btnArea = New System.Windows.Forms.Button()
        Me.btnDealer = New System.Windows.Forms.Button()
        Me.btnType = New System.Windows.Forms.Button()
        Me.btnSupportCat = New System.Windows.Forms.Button()
        Me.btnServices = New System.Windows.Forms.Button()
        Me.btnCity = New System.Windows.Forms.Button()
        Me.lblEsVersion = New System.Windows.Forms.Label()
        Me.lblDataSep = New System.Windows.Forms.Label()
        Me.gbSearch = New System.Windows.Forms.GroupBox()
        Me.btnInvNo = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rbGSTIN = New System.Windows.Forms.RadioButton()
        Me.rbCMobile = New System.Windows.Forms.RadioButton()
        Me.rbCName = New System.Windows.Forms.RadioButton()
        Me.rbPhone = New System.Windows.Forms.RadioButton()
        Me.rbAddress = New System.Windows.Forms.RadioButton()
        Me.rbSplitName = New System.Windows.Forms.RadioButton()
        Me.rbCode = New System.Windows.Forms.RadioButton()
        Me.rbName = New System.Windows.Forms.RadioButton()
        Me.btnSerialName = New System.Windows.Forms.Button()
        Me.btnSerialServices = New System.Windows.Forms.Button()
        Me.BtnMu = New System.Windows.Forms.Button()
        Me.BtnSu = New System.Windows.Forms.Button()
        Me.Btntree = New System.Windows.Forms.Button()
        Me.btnSuperPW = New System.Windows.Forms.Button()
        Me.cmbMaxUser = New System.Windows.Forms.ComboBox()
        Me.btnMaxUser = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblInactiveDate = New System.Windows.Forms.Label()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.btnNoteBook = New System.Windows.Forms.Button()
        Me.btnEsMember = New System.Windows.Forms.Button()
        Me.btnCallReport = New System.Windows.Forms.Button()
        Me.lblSale = New System.Windows.Forms.Label()
        Me.OpDG = New System.Windows.Forms.OpenFileDialog()
        Me.cmdcustReceipt = New System.Windows.Forms.Button()
        Me.BtnExportToExcel = New System.Windows.Forms.Button()
        Me.lblCalls = New System.Windows.Forms.Label()
        Me.gbSubUnit = New System.Windows.Forms.GroupBox()
        Me.btnExitSU = New System.Windows.Forms.Button()
        Me.GridSuDet = New System.Windows.Forms.DataGridView()
        Me.GrUnitName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrUnitType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblMainUnit = New System.Windows.Forms.Label()
        Me.gbChkInv = New System.Windows.Forms.GroupBox()
        Me.GridInvName = New System.Windows.Forms.DataGridView()
        Me.GrCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrInvName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblActualName = New System.Windows.Forms.Label()
        Me.btnChkInvClose = New System.Windows.Forms.Button()
        Me.gbCallBackOn = New System.Windows.Forms.GroupBox()
        Me.btnExitCallBackOn = New System.Windows.Forms.Button()
        Me.GridCallBackOn = New System.Windows.Forms.DataGridView()
        Me.lblCustMaxUser = New System.Windows.Forms.Label()
        Me.GridServices = New HandledKeyGridView()
        Me.StartDt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServicesName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceVno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.YearlyFld = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbServices = New System.Windows.Forms.GroupBox()
        Me.gbOtherDetails = New System.Windows.Forms.GroupBox()
        Me.lblBranch = New System.Windows.Forms.Label()
        Me.lblExtraSerInvRem = New System.Windows.Forms.Label()
        Me.lblCashTotal = New System.Windows.Forms.Label()
        Me.GridRenewalCount = New System.Windows.Forms.DataGridView()
        Me.lblSManAppYear = New System.Windows.Forms.Label()
        Me.lblOrdWebYear = New System.Windows.Forms.Label()
        Me.lblSManApp = New System.Windows.Forms.Label()
        Me.lblOrdWeb = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblStatusCaption = New System.Windows.Forms.Label()
        Me.lblEInvBilling = New System.Windows.Forms.Label()
        Me.lblInvInMain = New System.Windows.Forms.Label()
        Me.lblGlobalAPPCity = New System.Windows.Forms.Label()
        Me.lblLockAutoGen = New System.Windows.Forms.Label()
        Me.lblWebSNSYear = New System.Windows.Forms.Label()
        Me.lblWebSNS = New System.Windows.Forms.Label()
        Me.lblOrdAppYear = New System.Windows.Forms.Label()
        Me.lblOrdApp = New System.Windows.Forms.Label()
        Me.lblPCAppYear = New System.Windows.Forms.Label()
        Me.lblPCApp = New System.Windows.Forms.Label()
        Me.lblPin = New System.Windows.Forms.Label()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblAmcNarr = New System.Windows.Forms.Label()
        Me.lblNCDate = New System.Windows.Forms.Label()
        Me.chkOldName = New System.Windows.Forms.CheckBox()
        Me.lblUnvText = New System.Windows.Forms.Label()
        Me.lblNameChange = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GridServiceCount = New System.Windows.Forms.DataGridView()
        Me.lblStepHigh = New System.Windows.Forms.Label()
        Me.lblCallFor = New System.Windows.Forms.Label()
        Me.lblAlias = New System.Windows.Forms.Label()
        Me.gbServicesCount = New System.Windows.Forms.GroupBox()
        Me.GridEInvCount = New System.Windows.Forms.DataGridView()
        Me.txtOthGstCount = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btnScExit = New System.Windows.Forms.Button()
        Me.btnScOK = New System.Windows.Forms.Button()
        Me.txtScCount = New System.Windows.Forms.TextBox()
        Me.txtScMonth = New System.Windows.Forms.TextBox()
        Me.txtScYear = New System.Windows.Forms.TextBox()
        Me.lblServiceName = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnNameChange = New System.Windows.Forms.Button()
        Me.btnActivate = New System.Windows.Forms.Button()
        Me.lblActiveDate = New System.Windows.Forms.Label()
        Me.lblBasicAMC = New System.Windows.Forms.Label()
        Me.lblAPCode = New System.Windows.Forms.Label()
        Me.lblWarrantyCtr = New System.Windows.Forms.Label()
        Me.lblGroupName = New System.Windows.Forms.Label()
        Me.gbGroupName = New System.Windows.Forms.GroupBox()
        Me.btnGrNameUpdate = New System.Windows.Forms.Button()
        Me.btnGrNameSearch = New System.Windows.Forms.Button()
        Me.btnGrNameExit = New System.Windows.Forms.Button()
        Me.GridGroupName = New HandledKeyGridView()
        Me.gbAliasName = New System.Windows.Forms.GroupBox()
        Me.GridCustList = New System.Windows.Forms.DataGridView()
        Me.gbNewTotal = New System.Windows.Forms.GroupBox()
        Me.lblTotalNewRegAmt = New System.Windows.Forms.Label()
        Me.lblTotalNewAmcAmt = New System.Windows.Forms.Label()
        Me.lblTotalNewCount = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.gbInactiveTotal = New System.Windows.Forms.GroupBox()
        Me.lblTotalIncRegAmt = New System.Windows.Forms.Label()
        Me.lblTotalIncAmcAmt = New System.Windows.Forms.Label()
        Me.lblTotalIncCount = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnAliasSearch = New System.Windows.Forms.Button()
        Me.btnAliasExit = New System.Windows.Forms.Button()
        Me.GridNewCustSumm = New System.Windows.Forms.DataGridView()
        Me.GridNewTypeSumm = New System.Windows.Forms.DataGridView()
        Me.GridAliasName = New HandledKeyGridView()
        Me.GridInactiveTypeSumm = New System.Windows.Forms.DataGridView()
        Me.GridIncGroupSum = New System.Windows.Forms.DataGridView()
        Me.GridNewGroupSumm = New System.Windows.Forms.DataGridView()
        Me.GridAreaSumm = New System.Windows.Forms.DataGridView()
        Me.GridStateSumm = New System.Windows.Forms.DataGridView()
        Me.btnServicesStatus = New System.Windows.Forms.Button()
        Me.gbServicesStatus = New System.Windows.Forms.GroupBox()
        Me.lblRows = New System.Windows.Forms.Label()
        Me.lblInputValue = New System.Windows.Forms.Label()
        Me.btnGbEInvClose = New System.Windows.Forms.Button()
        Me.btnEInvMonthlyCount = New System.Windows.Forms.Button()
        Me.btnPendEInvoice = New System.Windows.Forms.Button()
        Me.lblEmailCount = New System.Windows.Forms.Label()
        Me.gbSuDetails.SuspendLayout()
        CType(Me.GridSU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.gbContact.SuspendLayout()
        CType(Me.GridContact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbFilters.SuspendLayout()
        Me.gbSearch.SuspendLayout()
        Me.gbSubUnit.SuspendLayout()
        CType(Me.GridSuDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbChkInv.SuspendLayout()
        CType(Me.GridInvName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCallBackOn.SuspendLayout()
        CType(Me.GridCallBackOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridServices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbServices.SuspendLayout()
        Me.gbOtherDetails.SuspendLayout()
        CType(Me.GridRenewalCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridServiceCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbServicesCount.SuspendLayout()
        CType(Me.GridEInvCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbGroupName.SuspendLayout()
        CType(Me.GridGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAliasName.SuspendLayout()
        CType(Me.GridCustList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbNewTotal.SuspendLayout()
        Me.gbInactiveTotal.SuspendLayout()
        CType(Me.GridNewCustSumm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridNewTypeSumm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAliasName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridInactiveTypeSumm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridIncGroupSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridNewGroupSumm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAreaSumm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridStateSumm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbServicesStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbSuDetails
        '
        Me.gbSuDetails.BackColor = System.Drawing.Color.LavenderBlush
        Me.gbSuDetails.Controls.Add(Me.Label27)
        Me.gbSuDetails.Controls.Add(Me.Label7)
        Me.gbSuDetails.Controls.Add(Me.lblAmcAmount)
        Me.gbSuDetails.Controls.Add(Me.Label26)
        Me.gbSuDetails.Controls.Add(Me.lblAdd)
        Me.gbSuDetails.Controls.Add(Me.lblAmcDt)
        Me.gbSuDetails.Controls.Add(Me.lblAdd1)
        Me.gbSuDetails.Controls.Add(Me.lblUnitCode)
        Me.gbSuDetails.Controls.Add(Me.Label24)
        Me.gbSuDetails.Controls.Add(Me.lblAdd2)
        Me.gbSuDetails.Controls.Add(Me.lblRegDt)
        Me.gbSuDetails.Controls.Add(Me.Label15)
        Me.gbSuDetails.Controls.Add(Me.Label22)
        Me.gbSuDetails.Controls.Add(Me.lblPh)
        Me.gbSuDetails.Controls.Add(Me.lblRegAmount)
        Me.gbSuDetails.Controls.Add(Me.lblPh1)
        Me.gbSuDetails.Controls.Add(Me.Label20)
        Me.gbSuDetails.Controls.Add(Me.Label18)
        Me.gbSuDetails.Controls.Add(Me.lblEm)
        Me.gbSuDetails.Location = New System.Drawing.Point(14, 215)
        Me.gbSuDetails.Name = "gbSuDetails"
        Me.gbSuDetails.Size = New System.Drawing.Size(735, 132)
        Me.gbSuDetails.TabIndex = 22
        Me.gbSuDetails.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(14, 17)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(45, 13)
        Me.Label27.TabIndex = 22
        Me.Label27.Text = "Label27"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Address :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAmcAmount
        '
        Me.lblAmcAmount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmcAmount.ForeColor = System.Drawing.Color.Blue
        Me.lblAmcAmount.Location = New System.Drawing.Point(620, 71)
        Me.lblAmcAmount.Name = "lblAmcAmount"
        Me.lblAmcAmount.Size = New System.Drawing.Size(106, 16)
        Me.lblAmcAmount.TabIndex = 21
        Me.lblAmcAmount.Text = "AMC Amount"
        Me.lblAmcAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAmcAmount.UseCompatibleTextRendering = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(511, 71)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 16)
        Me.Label26.TabIndex = 20
        Me.Label26.Text = "AMC Amount :"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAdd
        '
        Me.lblAdd.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd.ForeColor = System.Drawing.Color.Blue
        Me.lblAdd.Location = New System.Drawing.Point(84, 10)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(419, 16)
        Me.lblAdd.TabIndex = 1
        Me.lblAdd.Text = "Address"
        '
        'lblAmcDt
        '
        Me.lblAmcDt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmcDt.ForeColor = System.Drawing.Color.Blue
        Me.lblAmcDt.Location = New System.Drawing.Point(620, 50)
        Me.lblAmcDt.Name = "lblAmcDt"
        Me.lblAmcDt.Size = New System.Drawing.Size(106, 16)
        Me.lblAmcDt.TabIndex = 19
        Me.lblAmcDt.Text = "AMC Date"
        Me.lblAmcDt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAdd1
        '
        Me.lblAdd1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd1.ForeColor = System.Drawing.Color.Blue
        Me.lblAdd1.Location = New System.Drawing.Point(84, 26)
        Me.lblAdd1.Name = "lblAdd1"
        Me.lblAdd1.Size = New System.Drawing.Size(419, 16)
        Me.lblAdd1.TabIndex = 2
        Me.lblAdd1.Text = "Address1"
        '
        'lblUnitCode
        '
        Me.lblUnitCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnitCode.ForeColor = System.Drawing.Color.Red
        Me.lblUnitCode.Location = New System.Drawing.Point(661, 102)
        Me.lblUnitCode.Name = "lblUnitCode"
        Me.lblUnitCode.Size = New System.Drawing.Size(63, 21)
        Me.lblUnitCode.TabIndex = 5
        Me.lblUnitCode.Text = "Label3"
        Me.lblUnitCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(534, 50)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(87, 16)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = "AMC Date :"
        '
        'lblAdd2
        '
        Me.lblAdd2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd2.ForeColor = System.Drawing.Color.Blue
        Me.lblAdd2.Location = New System.Drawing.Point(84, 44)
        Me.lblAdd2.Name = "lblAdd2"
        Me.lblAdd2.Size = New System.Drawing.Size(419, 16)
        Me.lblAdd2.TabIndex = 3
        Me.lblAdd2.Text = "Address2"
        '
        'lblRegDt
        '
        Me.lblRegDt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegDt.ForeColor = System.Drawing.Color.Blue
        Me.lblRegDt.Location = New System.Drawing.Point(620, 8)
        Me.lblRegDt.Name = "lblRegDt"
        Me.lblRegDt.Size = New System.Drawing.Size(106, 16)
        Me.lblRegDt.TabIndex = 17
        Me.lblRegDt.Text = "Reg. Date"
        Me.lblRegDt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(20, 67)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 16)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Phone :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(534, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(87, 16)
        Me.Label22.TabIndex = 16
        Me.Label22.Text = "Reg. Date :"
        '
        'lblPh
        '
        Me.lblPh.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPh.ForeColor = System.Drawing.Color.Blue
        Me.lblPh.Location = New System.Drawing.Point(84, 67)
        Me.lblPh.Name = "lblPh"
        Me.lblPh.Size = New System.Drawing.Size(388, 16)
        Me.lblPh.TabIndex = 5
        Me.lblPh.Text = "Phone"
        '
        'lblRegAmount
        '
        Me.lblRegAmount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegAmount.ForeColor = System.Drawing.Color.Blue
        Me.lblRegAmount.Location = New System.Drawing.Point(620, 29)
        Me.lblRegAmount.Name = "lblRegAmount"
        Me.lblRegAmount.Size = New System.Drawing.Size(106, 16)
        Me.lblRegAmount.TabIndex = 15
        Me.lblRegAmount.Text = "Reg. Amount"
        Me.lblRegAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPh1
        '
        Me.lblPh1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPh1.ForeColor = System.Drawing.Color.Blue
        Me.lblPh1.Location = New System.Drawing.Point(84, 86)
        Me.lblPh1.Name = "lblPh1"
        Me.lblPh1.Size = New System.Drawing.Size(388, 16)
        Me.lblPh1.TabIndex = 6
        Me.lblPh1.Text = "Phone1"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(516, 29)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(105, 16)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "Reg Amount :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(25, 107)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 16)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "Email :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEm
        '
        Me.lblEm.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEm.ForeColor = System.Drawing.Color.Blue
        Me.lblEm.Location = New System.Drawing.Point(85, 107)
        Me.lblEm.Name = "lblEm"
        Me.lblEm.Size = New System.Drawing.Size(366, 16)
        Me.lblEm.TabIndex = 10
        Me.lblEm.Text = "Email"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(4, 52)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(81, 16)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Search By"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSUName
        '
        Me.lblSUName.BackColor = System.Drawing.Color.MistyRose
        Me.lblSUName.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUName.ForeColor = System.Drawing.Color.FromArgb(64, 0, 0)
        Me.lblSUName.Location = New System.Drawing.Point(172, 77)
        Me.lblSUName.Name = "lblSUName"
        Me.lblSUName.Size = New System.Drawing.Size(153, 17)
        Me.lblSUName.TabIndex = 7
        Me.lblSUName.Text = "MU For "
        Me.lblSUName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSuSearch
        '
        Me.txtSuSearch.BackColor = System.Drawing.Color.White
        Me.txtSuSearch.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSuSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSuSearch.ForeColor = System.Drawing.Color.Maroon
        Me.txtSuSearch.Location = New System.Drawing.Point(91, 49)
        Me.txtSuSearch.MaxLength = 50
        Me.txtSuSearch.Name = "txtSuSearch"
        Me.txtSuSearch.Size = New System.Drawing.Size(289, 22)
        Me.txtSuSearch.TabIndex = 1
        '
        'GridSU
        '
        Me.GridSU.AllowUserToAddRows = False
        Me.GridSU.AllowUserToDeleteRows = False
        Me.GridSU.AllowUserToResizeColumns = False
        Me.GridSU.AllowUserToResizeRows = False
        Me.GridSU.BackgroundColor = System.Drawing.SystemColors.Control
        Me.GridSU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridSU.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridSU.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridSU.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridSU.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrSUCol1, Me.GrSUName, Me.GrSUArea, Me.GrSUCity, Me.GrSUState, Me.GrSUSmanDea, Me.GrSUType, Me.GrSUDue, Me.GrSUPDC, Me.GrSUCol2, Me.GrSUCol3, Me.GrSUCol4, Me.GrSUCode, Me.GrSUTrimName, Me.GrSUCol5, Me.GrSUTag, Me.GrSUCunit, Me.GrSUInv, Me.GrSUAmcAmt, Me.GrSUMSU, Me.GrSUDealer, Me.GrSUFTP, Me.GrSUInc, Me.GrSUImage, Me.GrSUModule, Me.BalAmtSu, Me.GroupName})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridSU.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridSU.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridSU.EnableHeadersVisualStyles = False
        Me.GridSU.GridColor = System.Drawing.Color.Black
        Me.GridSU.Location = New System.Drawing.Point(9, 72)
        Me.GridSU.MultiSelect = False
        Me.GridSU.Name = "GridSU"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridSU.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridSU.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.GridSU.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.GridSU.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.GridSU.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.GridSU.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.GridSU.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridSU.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridSU.Size = New System.Drawing.Size(157, 139)
        Me.GridSU.TabIndex = 3
        '
        'GrSUCol1
        '
        Me.GrSUCol1.HeaderText = "Column1"
        Me.GrSUCol1.Name = "GrSUCol1"
        Me.GrSUCol1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrSUCol1.Visible = False
        '
        'GrSUName
        '
        Me.GrSUName.HeaderText = "Name"
        Me.GrSUName.Name = "GrSUName"
        Me.GrSUName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrSUName.Width = 337
        '
        'GrSUArea
        '
        Me.GrSUArea.HeaderText = "Area"
        Me.GrSUArea.Name = "GrSUArea"
        Me.GrSUArea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrSUArea.Width = 160
        '
        'GrSUCity
        '
        Me.GrSUCity.HeaderText = "City"
        Me.GrSUCity.Name = "GrSUCity"
        Me.GrSUCity.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrSUCity.Width = 111
        '
        'GrSUState
        '
        Me.GrSUState.HeaderText = "State"
        Me.GrSUState.Name = "GrSUState"
        Me.GrSUState.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrSUState.Width = 126
        '
        'GrSUSmanDea
        '
        Me.GrSUSmanDea.HeaderText = "SMan/Dealer"
        Me.GrSUSmanDea.Name = "GrSUSmanDea"
        Me.GrSUSmanDea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrSUSmanDea.Width = 122
        '
        'GrSUType
        '
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrSUType.DefaultCellStyle = DataGridViewCellStyle5
        Me.GrSUType.HeaderText = "Type"
        Me.GrSUType.Name = "GrSUType"
        Me.GrSUType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrSUType.Width = 90
        '
        'GrSUDue
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GrSUDue.DefaultCellStyle = DataGridViewCellStyle6
        Me.GrSUDue.HeaderText = "Due"
        Me.GrSUDue.Name = "GrSUDue"
        Me.GrSUDue.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrSUDue.Width = 83
        '
        'GrSUPDC
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GrSUPDC.DefaultCellStyle = DataGridViewCellStyle7
        Me.GrSUPDC.HeaderText = "PDC"
        Me.GrSUPDC.Name = "GrSUPDC"
        Me.GrSUPDC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GrSUCol2
        '
        Me.GrSUCol2.HeaderText = ""
        Me.GrSUCol2.MinimumWidth = 40
        Me.GrSUCol2.Name = "GrSUCol2"
        Me.GrSUCol2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrSUCol2.Width = 80
        '
        'GrSUCol3
        '
        Me.GrSUCol3.HeaderText = "Column3"
        Me.GrSUCol3.Name = "GrSUCol3"
        Me.GrSUCol3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrSUCol3.Visible = False
        '
        'GrSUCol4
        '
        Me.GrSUCol4.HeaderText = "Column4"
        Me.GrSUCol4.Name = "GrSUCol4"
        Me.GrSUCol4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrSUCol4.Visible = False
        '
        'GrSUCode
        '
        Me.GrSUCode.HeaderText = "Code"
        Me.GrSUCode.Name = "GrSUCode"
        Me.GrSUCode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrSUCode.Visible = False
        '
        'GrSUTrimName
        '
        Me.GrSUTrimName.HeaderText = "TrimName"
        Me.GrSUTrimName.Name = "GrSUTrimName"
        Me.GrSUTrimName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrSUTrimName.Visible = False
        '
        'GrSUCol5
        '
        Me.GrSUCol5.HeaderText = "Column5"
        Me.GrSUCol5.Name = "GrSUCol5"
        Me.GrSUCol5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrSUCol5.Visible = False
        '
        'GrSUTag
        '
        Me.GrSUTag.HeaderText = "Tag"
        Me.GrSUTag.Name = "GrSUTag"
        Me.GrSUTag.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrSUTag.Visible = False
        '
        'GrSUCunit
        '
        Me.GrSUCunit.HeaderText = "Cunit"
        Me.GrSUCunit.Name = "GrSUCunit"
        Me.GrSUCunit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GrSUInv
        '
        Me.GrSUInv.HeaderText = "InvInMain"
        Me.GrSUInv.Name = "GrSUInv"
        Me.GrSUInv.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GrSUAmcAmt
        '
        Me.GrSUAmcAmt.HeaderText = "AmcAmt"
        Me.GrSUAmcAmt.Name = "GrSUAmcAmt"
        Me.GrSUAmcAmt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GrSUMSU
        '
        Me.GrSUMSU.HeaderText = "MSU"
        Me.GrSUMSU.Name = "GrSUMSU"
        Me.GrSUMSU.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GrSUDealer
        '
        Me.GrSUDealer.HeaderText = "Dealer"
        Me.GrSUDealer.Name = "GrSUDealer"
        Me.GrSUDealer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GrSUFTP
        '
        Me.GrSUFTP.HeaderText = "FTPFolder"
        Me.GrSUFTP.Name = "GrSUFTP"
        Me.GrSUFTP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GrSUInc
        '
        Me.GrSUInc.HeaderText = "Inclusive"
        Me.GrSUInc.Name = "GrSUInc"
        Me.GrSUInc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GrSUImage
        '
        Me.GrSUImage.HeaderText = "Image"
        Me.GrSUImage.MinimumWidth = 2
        Me.GrSUImage.Name = "GrSUImage"
        Me.GrSUImage.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrSUImage.Width = 2
        '
        'GrSUModule
        '
        Me.GrSUModule.HeaderText = "Module"
        Me.GrSUModule.MinimumWidth = 2
        Me.GrSUModule.Name = "GrSUModule"
        Me.GrSUModule.Width = 2
        '
        'BalAmtSu
        '
        Me.BalAmtSu.HeaderText = "BalAmtSu"
        Me.BalAmtSu.Name = "BalAmtSu"
        '
        'GroupName
        '
        Me.GroupName.HeaderText = "GroupName"
        Me.GroupName.Name = "GroupName"
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.White
        Me.btnDelete.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Purple
        Me.btnDelete.Location = New System.Drawing.Point(160, 753)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(64, 25)
        Me.btnDelete.TabIndex = 11
        Me.btnDelete.TabStop = False
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'btnEdit
        '
        Me.btnEdit.BackColor = System.Drawing.Color.White
        Me.btnEdit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEdit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.ForeColor = System.Drawing.Color.Purple
        Me.btnEdit.Location = New System.Drawing.Point(82, 753)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(81, 25)
        Me.btnEdit.TabIndex = 10
        Me.btnEdit.TabStop = False
        Me.btnEdit.Text = "Edit (F3)"
        Me.btnEdit.UseVisualStyleBackColor = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.White
        Me.btnAdd.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Purple
        Me.btnAdd.Location = New System.Drawing.Point(0, 753)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(84, 25)
        Me.btnAdd.TabIndex = 9
        Me.btnAdd.TabStop = False
        Me.btnAdd.Text = "New (F9)"
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'lblCode
        '
        Me.lblCode.Font = New System.Drawing.Font("Monotype Corsiva", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.ForeColor = System.Drawing.Color.Maroon
        Me.lblCode.Location = New System.Drawing.Point(740, 453)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(82, 21)
        Me.lblCode.TabIndex = 5
        Me.lblCode.Text = "Code"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeColumns = False
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.BackgroundColor = System.Drawing.SystemColors.Control
        Me.Grid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(128, 64, 64)
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(128, 64, 64)
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.PName, Me.Area, Me.City, Me.State, Me.SD, Me.Type, Me.Due, Me.Flag, Me.Column2, Me.Column3, Me.Column4, Me.Code, Me.TrimName, Me.Column5, Me.Tag, Me.Cunit, Me.Column6, Me.Column7, Me.Column8, Me.Dealer, Me.FTPFolder, Me.GrInclusive, Me.GrImage, Me.GrModule, Me.GrArCode, Me.BalAmt, Me.AddOns, Me.GroupCode})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle9
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.EnableHeadersVisualStyles = False
        Me.Grid.GridColor = System.Drawing.Color.Black
        Me.Grid.Location = New System.Drawing.Point(5, 69)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.Grid.RowHeadersVisible = False
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        Me.Grid.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.Grid.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.Grid.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.Grid.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(1270, 330)
        Me.Grid.TabIndex = 3
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Visible = False
        '
        'PName
        '
        Me.PName.HeaderText = "Name"
        Me.PName.Name = "PName"
        Me.PName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PName.Width = 337
        '
        'Area
        '
        Me.Area.HeaderText = "Area"
        Me.Area.Name = "Area"
        Me.Area.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Area.Width = 155
        '
        'City
        '
        Me.City.HeaderText = "City"
        Me.City.Name = "City"
        Me.City.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.City.Width = 97
        '
        'State
        '
        Me.State.HeaderText = "State"
        Me.State.Name = "State"
        Me.State.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.State.Width = 97
        '
        'SD
        '
        Me.SD.HeaderText = "SMan/Dealer"
        Me.SD.Name = "SD"
        Me.SD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SD.Width = 120
        '
        'Type
        '
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Type.DefaultCellStyle = DataGridViewCellStyle12
        Me.Type.HeaderText = "Type"
        Me.Type.Name = "Type"
        Me.Type.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Type.Width = 130
        '
        'Due
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Due.DefaultCellStyle = DataGridViewCellStyle13
        Me.Due.HeaderText = "Due"
        Me.Due.Name = "Due"
        Me.Due.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Due.Width = 93
        '
        'Flag
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Flag.DefaultCellStyle = DataGridViewCellStyle14
        Me.Flag.HeaderText = "Flag"
        Me.Flag.Name = "Flag"
        Me.Flag.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Flag.Width = 145
        '
        'Column2
        '
        Me.Column2.HeaderText = ""
        Me.Column2.MinimumWidth = 40
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 77
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Visible = False
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Visible = False
        '
        'Code
        '
        Me.Code.HeaderText = "Code"
        Me.Code.Name = "Code"
        Me.Code.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Code.Visible = False
        '
        'TrimName
        '
        Me.TrimName.HeaderText = "TrimName"
        Me.TrimName.Name = "TrimName"
        Me.TrimName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TrimName.Visible = False
        '
        'Column5
        '
        Me.Column5.HeaderText = "Column5"
        Me.Column5.Name = "Column5"
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Visible = False
        '
        'Tag
        '
        Me.Tag.HeaderText = "Tag"
        Me.Tag.Name = "Tag"
        Me.Tag.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Tag.Visible = False
        '
        'Cunit
        '
        Me.Cunit.HeaderText = "Cunit"
        Me.Cunit.Name = "Cunit"
        Me.Cunit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column6
        '
        Me.Column6.HeaderText = "InvInMain"
        Me.Column6.Name = "Column6"
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column7
        '
        Me.Column7.HeaderText = "AmcAmt"
        Me.Column7.Name = "Column7"
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column8
        '
        Me.Column8.HeaderText = "MSU"
        Me.Column8.Name = "Column8"
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Dealer
        '
        Me.Dealer.HeaderText = "Dealer"
        Me.Dealer.Name = "Dealer"
        Me.Dealer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FTPFolder
        '
        Me.FTPFolder.HeaderText = "FTPFolder"
        Me.FTPFolder.Name = "FTPFolder"
        Me.FTPFolder.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GrInclusive
        '
        Me.GrInclusive.HeaderText = "Inclusive"
        Me.GrInclusive.Name = "GrInclusive"
        Me.GrInclusive.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GrImage
        '
        Me.GrImage.HeaderText = "Image"
        Me.GrImage.MinimumWidth = 2
        Me.GrImage.Name = "GrImage"
        Me.GrImage.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrImage.Width = 2
        '
        'GrModule
        '
        Me.GrModule.HeaderText = "Module"
        Me.GrModule.MinimumWidth = 2
        Me.GrModule.Name = "GrModule"
        Me.GrModule.Width = 2
        '
        'GrArCode
        '
        Me.GrArCode.HeaderText = "ArCode"
        Me.GrArCode.Name = "GrArCode"
        '
        'BalAmt
        '
        Me.BalAmt.HeaderText = "BalAmt"
        Me.BalAmt.Name = "BalAmt"
        '
        'AddOns
        '
        Me.AddOns.HeaderText = "AddOns"
        Me.AddOns.Name = "AddOns"
        '
        'GroupCode
        '
        Me.GroupCode.HeaderText = "GroupCode"
        Me.GroupCode.Name = "GroupCode"
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.txtSearch.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.ForeColor = System.Drawing.Color.Maroon
        Me.txtSearch.Location = New System.Drawing.Point(4, 45)
        Me.txtSearch.MaxLength = 50
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(465, 22)
        Me.txtSearch.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.SeaShell
        Me.GroupBox1.Controls.Add(Me.chkActiveOnly)
        Me.GroupBox1.Controls.Add(Me.chkHalfYearlyAMC)
        Me.GroupBox1.Controls.Add(Me.lblGSTNo)
        Me.GroupBox1.Controls.Add(Me.lblSrlUpto)
        Me.GroupBox1.Controls.Add(Me.chkSrlUpto)
        Me.GroupBox1.Controls.Add(Me.chkAmcDate)
        Me.GroupBox1.Controls.Add(Me.chkAmcAmt)
        Me.GroupBox1.Controls.Add(Me.chkRegAmt)
        Me.GroupBox1.Controls.Add(Me.chkAutoGen)
        Me.GroupBox1.Controls.Add(Me.chkInactive)
        Me.GroupBox1.Controls.Add(Me.chkOrderBy)
        Me.GroupBox1.Controls.Add(Me.lblamcamt)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.lblamcdate)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.lblregdate)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lblregamt)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblEmail)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.lblPhone)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.lblAddress2)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.lblAddress1)
        Me.GroupBox1.Controls.Add(Me.lblAddress)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(1, 574)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(736, 183)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'chkActiveOnly
        '
        Me.chkActiveOnly.AutoSize = True
        Me.chkActiveOnly.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkActiveOnly.ForeColor = System.Drawing.Color.Blue
        Me.chkActiveOnly.Location = New System.Drawing.Point(473, 162)
        Me.chkActiveOnly.Name = "chkActiveOnly"
        Me.chkActiveOnly.Size = New System.Drawing.Size(100, 17)
        Me.chkActiveOnly.TabIndex = 47
        Me.chkActiveOnly.TabStop = False
        Me.chkActiveOnly.Text = "&Active Only"
        Me.chkActiveOnly.UseVisualStyleBackColor = True
        '
        'chkHalfYearlyAMC
        '
        Me.chkHalfYearlyAMC.AutoSize = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
