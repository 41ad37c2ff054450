Partial Class frmRepMonthlySalesSumm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ChkPaymentRecd = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rdType = New System.Windows.Forms.RadioButton()
        Me.rdDealer = New System.Windows.Forms.RadioButton()
        Me.rdCity = New System.Windows.Forms.RadioButton()
        Me.rdState = New System.Windows.Forms.RadioButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblRecords = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblTotRecCS = New System.Windows.Forms.Label()
        Me.lblTotRecSale = New System.Windows.Forms.Label()
        Me.lblTotPaymt = New System.Windows.Forms.Label()
        Me.lblAmtPen = New System.Windows.Forms.Label()
        Me.lblSum = New System.Windows.Forms.Label()
        Me.lblTotPaymtDr = New System.Windows.Forms.Label()
        Me.lblTotPaymtCash = New System.Windows.Forms.Label()
        Me.lblTotPaymtChq = New System.Windows.Forms.Label()
        Me.lblTotRecptCash = New System.Windows.Forms.Label()
        Me.lblCW = New System.Windows.Forms.Label()
        Me.lblCD = New System.Windows.Forms.Label()
        Me.lblTotRecptChq = New System.Windows.Forms.Label()
        Me.lblTotRecpt = New System.Windows.Forms.Label()
        Me.lblBillAmt = New System.Windows.Forms.Label()
        Me.lblAmtRvd = New System.Windows.Forms.Label()
        Me.lblTotAmtCS = New System.Windows.Forms.Label()
        Me.lblVatAmt = New System.Windows.Forms.Label()
        Me.lblTotAmtSale = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dtpto = New System.Windows.Forms.DateTimePicker()
        Me.dtpfrom = New System.Windows.Forms.DateTimePicker()
        Me.btnSummary = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.ChkListSb = New System.Windows.Forms.CheckedListBox()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.chkListsumm = New System.Windows.Forms.CheckedListBox()
        Me.ChklistNew = New System.Windows.Forms.CheckedListBox()
        Me.lblfrom = New System.Windows.Forms.Label()
        Me.lblto = New System.Windows.Forms.Label()
        Me.GridDealer = New HandledKeyGridView()
        Me.GridDetails1 = New System.Windows.Forms.DataGridView()
        Me.GridDetails2 = New System.Windows.Forms.DataGridView()
        Me.GridMonth = New HandledKeyGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.gbSumm = New System.Windows.Forms.GroupBox()
        Me.lblTotCaption = New System.Windows.Forms.Label()
        Me.lblOthV = New System.Windows.Forms.Label()
        Me.GridModule = New System.Windows.Forms.DataGridView()
        Me.GrModuleName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrModuleRec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrModuleAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridType = New System.Windows.Forms.DataGridView()
        Me.GrTypeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrTypeRec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrTypeAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridSumm = New System.Windows.Forms.DataGridView()
        Me.GrSummMonthint = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSummMonth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSummNewP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSummNewC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSummNewV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSummOthP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSummOthC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSummOthV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSummAmcP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSummAmcC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSummAmcV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSummTotP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSummTotC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSummTotV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblTotV = New System.Windows.Forms.Label()
        Me.lblNewP = New System.Windows.Forms.Label()
        Me.lblAmcC = New System.Windows.Forms.Label()
        Me.lblNewC = New System.Windows.Forms.Label()
        Me.lblOthC = New System.Windows.Forms.Label()
        Me.lblNewV = New System.Windows.Forms.Label()
        Me.lblTotC = New System.Windows.Forms.Label()
        Me.lblAmcV = New System.Windows.Forms.Label()
        Me.lblAmcP = New System.Windows.Forms.Label()
        Me.lblOthP = New System.Windows.Forms.Label()
        Me.lblTotP = New System.Windows.Forms.Label()
        Me.gbBankWise = New System.Windows.Forms.GroupBox()
        Me.btnExitgbBankwise = New System.Windows.Forms.Button()
        Me.GridBankMonthwise = New System.Windows.Forms.DataGridView()
        Me.GrBankMonthint = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrBankMonthName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrBankAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridBankGroupby = New HandledKeyGridView()
        Me.gbMonthlySumm = New System.Windows.Forms.GroupBox()
        Me.btnExitgbMonthlySumm = New System.Windows.Forms.Button()
        Me.GridMonthlySumm = New System.Windows.Forms.DataGridView()
        Me.gbDetPT = New System.Windows.Forms.GroupBox()
        Me.btnExitgb = New System.Windows.Forms.Button()
        Me.btnMonthlySumm = New System.Windows.Forms.Button()
        Me.lblTotDet2 = New System.Windows.Forms.Label()
        Me.GridGltype = New HandledKeyGridView()
        Me.GridDetPT = New System.Windows.Forms.DataGridView()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.gbdetRT = New System.Windows.Forms.GroupBox()
        Me.btndetRTSumm = New System.Windows.Forms.Button()
        Me.btnExitgbRT = New System.Windows.Forms.Button()
        Me.lblTotDet1 = New System.Windows.Forms.Label()
        Me.GridDetRT = New System.Windows.Forms.DataGridView()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.gbDet = New System.Windows.Forms.GroupBox()
        Me.lblNarr3 = New System.Windows.Forms.Label()
        Me.lblNarr4 = New System.Windows.Forms.Label()
        Me.lblNarr2 = New System.Windows.Forms.Label()
        Me.lblNarr1 = New System.Windows.Forms.Label()
        Me.lblTotBal = New System.Windows.Forms.Label()
        Me.lblTotRcvd = New System.Windows.Forms.Label()
        Me.lblTotRec = New System.Windows.Forms.Label()
        Me.lblTotDet = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GridTotal = New System.Windows.Forms.DataGridView()
        Me.GridDate = New HandledKeyGridView()
        Me.GrDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrRec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grid = New HandledKeyGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GridPT = New HandledKeyGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GridRT = New HandledKeyGridView()
        Me.GridSMan = New HandledKeyGridView()
        Me.GridDetails3 = New System.Windows.Forms.DataGridView()
        Me.GridVtype = New System.Windows.Forms.DataGridView()
        Me.GridVtypeRT = New System.Windows.Forms.DataGridView()
        Me.GridVtypePT = New System.Windows.Forms.DataGridView()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GridDealer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDetails1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDetails2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.gbSumm.SuspendLayout()
        CType(Me.GridModule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSumm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbBankWise.SuspendLayout()
        CType(Me.GridBankMonthwise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridBankGroupby, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbMonthlySumm.SuspendLayout()
        CType(Me.GridMonthlySumm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDetPT.SuspendLayout()
        CType(Me.GridGltype, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDetPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbdetRT.SuspendLayout()
        CType(Me.GridDetRT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDet.SuspendLayout()
        CType(Me.GridTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSMan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDetails3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridVtype, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridVtypeRT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridVtypePT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.ChkPaymentRecd)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.lblRecords)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.lblTotRecCS)
        Me.GroupBox1.Controls.Add(Me.lblTotRecSale)
        Me.GroupBox1.Controls.Add(Me.lblTotPaymt)
        Me.GroupBox1.Controls.Add(Me.lblAmtPen)
        Me.GroupBox1.Controls.Add(Me.lblSum)
        Me.GroupBox1.Controls.Add(Me.lblTotPaymtDr)
        Me.GroupBox1.Controls.Add(Me.lblTotPaymtCash)
        Me.GroupBox1.Controls.Add(Me.lblTotPaymtChq)
        Me.GroupBox1.Controls.Add(Me.lblTotRecptCash)
        Me.GroupBox1.Controls.Add(Me.lblCW)
        Me.GroupBox1.Controls.Add(Me.lblCD)
        Me.GroupBox1.Controls.Add(Me.lblTotRecptChq)
        Me.GroupBox1.Controls.Add(Me.lblTotRecpt)
        Me.GroupBox1.Controls.Add(Me.lblBillAmt)
        Me.GroupBox1.Controls.Add(Me.lblAmtRvd)
        Me.GroupBox1.Controls.Add(Me.lblTotAmtCS)
        Me.GroupBox1.Controls.Add(Me.lblVatAmt)
        Me.GroupBox1.Controls.Add(Me.lblTotAmtSale)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.dtpto)
        Me.GroupBox1.Controls.Add(Me.dtpfrom)
        Me.GroupBox1.Controls.Add(Me.btnSummary)
        Me.GroupBox1.Controls.Add(Me.cmdExit)
        Me.GroupBox1.Controls.Add(Me.ChkListSb)
        Me.GroupBox1.Controls.Add(Me.cmdOk)
        Me.GroupBox1.Controls.Add(Me.chkListsumm)
        Me.GroupBox1.Controls.Add(Me.ChklistNew)
        Me.GroupBox1.Controls.Add(Me.lblfrom)
        Me.GroupBox1.Controls.Add(Me.lblto)
        Me.GroupBox1.Location = New System.Drawing.Point(5, -2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1267, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'ChkPaymentRecd
        '
        Me.ChkPaymentRecd.AutoSize = True
        Me.ChkPaymentRecd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPaymentRecd.Location = New System.Drawing.Point(904, 74)
        Me.ChkPaymentRecd.Name = "ChkPaymentRecd"
        Me.ChkPaymentRecd.Size = New System.Drawing.Size(122, 19)
        Me.ChkPaymentRecd.TabIndex = 30
        Me.ChkPaymentRecd.Text = "Payment Recd."
        Me.ChkPaymentRecd.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GroupBox3.Controls.Add(Me.rdType)
        Me.GroupBox3.Controls.Add(Me.rdDealer)
        Me.GroupBox3.Controls.Add(Me.rdCity)
        Me.GroupBox3.Controls.Add(Me.rdState)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(1042, 22)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(76, 81)
        Me.GroupBox3.TabIndex = 29
        Me.GroupBox3.TabStop = False
        '
        'rdType
        '
        Me.rdType.AutoSize = True
        Me.rdType.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdType.Location = New System.Drawing.Point(5, 57)
        Me.rdType.Name = "rdType"
        Me.rdType.Size = New System.Drawing.Size(57, 18)
        Me.rdType.TabIndex = 2
        Me.rdType.Text = "Type"
        Me.rdType.UseVisualStyleBackColor = True
        '
        'rdDealer
        '
        Me.rdDealer.AutoSize = True
        Me.rdDealer.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdDealer.Location = New System.Drawing.Point(5, 39)
        Me.rdDealer.Name = "rdDealer"
        Me.rdDealer.Size = New System.Drawing.Size(69, 18)
        Me.rdDealer.TabIndex = 1
        Me.rdDealer.Text = "Dealer"
        Me.rdDealer.UseVisualStyleBackColor = True
        '
        'rdCity
        '
        Me.rdCity.AutoSize = True
        Me.rdCity.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdCity.Location = New System.Drawing.Point(5, 21)
        Me.rdCity.Name = "rdCity"
        Me.rdCity.Size = New System.Drawing.Size(51, 18)
        Me.rdCity.TabIndex = 1
        Me.rdCity.Text = "City"
        Me.rdCity.UseVisualStyleBackColor = True
        '
        'rdState
        '
        Me.rdState.AutoSize = True
        Me.rdState.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdState.Location = New System.Drawing.Point(5, 4)
        Me.rdState.Name = "rdState"
        Me.rdState.Size = New System.Drawing.Size(60, 18)
        Me.rdState.TabIndex = 0
        Me.rdState.Text = "State"
        Me.rdState.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(893, 7)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(2, 90)
        Me.Label20.TabIndex = 20
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(603, 72)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(289, 1)
        Me.Label29.TabIndex = 20
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(600, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(2, 90)
        Me.Label14.TabIndex = 20
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(135, 65)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(300, 1)
        Me.Label15.TabIndex = 19
        '
        'lblRecords
        '
        Me.lblRecords.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecords.ForeColor = System.Drawing.Color.Maroon
        Me.lblRecords.Location = New System.Drawing.Point(196, 68)
        Me.lblRecords.Name = "lblRecords"
        Me.lblRecords.Size = New System.Drawing.Size(91, 25)
        Me.lblRecords.TabIndex = 28
        Me.lblRecords.Text = "Total"
        Me.lblRecords.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(131, 6)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(2, 90)
        Me.Label19.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(436, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(2, 90)
        Me.Label11.TabIndex = 19
        '
        'lblTotRecCS
        '
        Me.lblTotRecCS.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotRecCS.ForeColor = System.Drawing.Color.Blue
        Me.lblTotRecCS.Location = New System.Drawing.Point(195, 37)
        Me.lblTotRecCS.Name = "lblTotRecCS"
        Me.lblTotRecCS.Size = New System.Drawing.Size(91, 25)
        Me.lblTotRecCS.TabIndex = 28
        Me.lblTotRecCS.Text = "Total"
        Me.lblTotRecCS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotRecSale
        '
        Me.lblTotRecSale.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotRecSale.ForeColor = System.Drawing.Color.Blue
        Me.lblTotRecSale.Location = New System.Drawing.Point(195, 11)
        Me.lblTotRecSale.Name = "lblTotRecSale"
        Me.lblTotRecSale.Size = New System.Drawing.Size(91, 25)
        Me.lblTotRecSale.TabIndex = 28
        Me.lblTotRecSale.Text = "Total"
        Me.lblTotRecSale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotPaymt
        '
        Me.lblTotPaymt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotPaymt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotPaymt.Location = New System.Drawing.Point(791, 76)
        Me.lblTotPaymt.Name = "lblTotPaymt"
        Me.lblTotPaymt.Size = New System.Drawing.Size(102, 17)
        Me.lblTotPaymt.TabIndex = 28
        Me.lblTotPaymt.Text = "Total "
        Me.lblTotPaymt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAmtPen
        '
        Me.lblAmtPen.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtPen.ForeColor = System.Drawing.Color.Blue
        Me.lblAmtPen.Location = New System.Drawing.Point(510, 78)
        Me.lblAmtPen.Name = "lblAmtPen"
        Me.lblAmtPen.Size = New System.Drawing.Size(90, 18)
        Me.lblAmtPen.TabIndex = 28
        Me.lblAmtPen.Text = "Total "
        Me.lblAmtPen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSum
        '
        Me.lblSum.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSum.ForeColor = System.Drawing.Color.Maroon
        Me.lblSum.Location = New System.Drawing.Point(298, 68)
        Me.lblSum.Name = "lblSum"
        Me.lblSum.Size = New System.Drawing.Size(139, 25)
        Me.lblSum.TabIndex = 28
        Me.lblSum.Text = "Total "
        Me.lblSum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotPaymtDr
        '
        Me.lblTotPaymtDr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotPaymtDr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotPaymtDr.Location = New System.Drawing.Point(935, 26)
        Me.lblTotPaymtDr.Name = "lblTotPaymtDr"
        Me.lblTotPaymtDr.Size = New System.Drawing.Size(92, 17)
        Me.lblTotPaymtDr.TabIndex = 28
        Me.lblTotPaymtDr.Text = "Total "
        Me.lblTotPaymtDr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotPaymtCash
        '
        Me.lblTotPaymtCash.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotPaymtCash.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotPaymtCash.Location = New System.Drawing.Point(791, 30)
        Me.lblTotPaymtCash.Name = "lblTotPaymtCash"
        Me.lblTotPaymtCash.Size = New System.Drawing.Size(102, 17)
        Me.lblTotPaymtCash.TabIndex = 28
        Me.lblTotPaymtCash.Text = "Total "
        Me.lblTotPaymtCash.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotPaymtChq
        '
        Me.lblTotPaymtChq.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotPaymtChq.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotPaymtChq.Location = New System.Drawing.Point(791, 8)
        Me.lblTotPaymtChq.Name = "lblTotPaymtChq"
        Me.lblTotPaymtChq.Size = New System.Drawing.Size(102, 17)
        Me.lblTotPaymtChq.TabIndex = 28
        Me.lblTotPaymtChq.Text = "Total "
        Me.lblTotPaymtChq.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotRecptCash
        '
        Me.lblTotRecptCash.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotRecptCash.ForeColor = System.Drawing.Color.Blue
        Me.lblTotRecptCash.Location = New System.Drawing.Point(691, 30)
        Me.lblTotRecptCash.Name = "lblTotRecptCash"
        Me.lblTotRecptCash.Size = New System.Drawing.Size(102, 17)
        Me.lblTotRecptCash.TabIndex = 28
        Me.lblTotRecptCash.Text = "Total "
        Me.lblTotRecptCash.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCW
        '
        Me.lblCW.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCW.ForeColor = System.Drawing.Color.Blue
        Me.lblCW.Location = New System.Drawing.Point(1073, 6)
        Me.lblCW.Name = "lblCW"
        Me.lblCW.Size = New System.Drawing.Size(86, 17)
        Me.lblCW.TabIndex = 28
        Me.lblCW.Text = "Total "
        Me.lblCW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCD
        '
        Me.lblCD.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCD.Location = New System.Drawing.Point(935, 5)
        Me.lblCD.Name = "lblCD"
        Me.lblCD.Size = New System.Drawing.Size(92, 17)
        Me.lblCD.TabIndex = 28
        Me.lblCD.Text = "Total "
        Me.lblCD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotRecptChq
        '
        Me.lblTotRecptChq.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotRecptChq.ForeColor = System.Drawing.Color.Blue
        Me.lblTotRecptChq.Location = New System.Drawing.Point(691, 8)
        Me.lblTotRecptChq.Name = "lblTotRecptChq"
        Me.lblTotRecptChq.Size = New System.Drawing.Size(102, 17)
        Me.lblTotRecptChq.TabIndex = 28
        Me.lblTotRecptChq.Text = "Total "
        Me.lblTotRecptChq.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotRecpt
        '
        Me.lblTotRecpt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotRecpt.ForeColor = System.Drawing.Color.Blue
        Me.lblTotRecpt.Location = New System.Drawing.Point(691, 75)
        Me.lblTotRecpt.Name = "lblTotRecpt"
        Me.lblTotRecpt.Size = New System.Drawing.Size(102, 18)
        Me.lblTotRecpt.TabIndex = 28
        Me.lblTotRecpt.Text = "Total "
        Me.lblTotRecpt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBillAmt
        '
        Me.lblBillAmt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillAmt.ForeColor = System.Drawing.Color.Blue
        Me.lblBillAmt.Location = New System.Drawing.Point(510, 31)
        Me.lblBillAmt.Name = "lblBillAmt"
        Me.lblBillAmt.Size = New System.Drawing.Size(90, 18)
        Me.lblBillAmt.TabIndex = 28
        Me.lblBillAmt.Text = "Total "
        Me.lblBillAmt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAmtRvd
        '
        Me.lblAmtRvd.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtRvd.ForeColor = System.Drawing.Color.Blue
        Me.lblAmtRvd.Location = New System.Drawing.Point(510, 55)
        Me.lblAmtRvd.Name = "lblAmtRvd"
        Me.lblAmtRvd.Size = New System.Drawing.Size(90, 18)
        Me.lblAmtRvd.TabIndex = 28
        Me.lblAmtRvd.Text = "Total "
        Me.lblAmtRvd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotAmtCS
        '
        Me.lblTotAmtCS.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotAmtCS.ForeColor = System.Drawing.Color.Blue
        Me.lblTotAmtCS.Location = New System.Drawing.Point(289, 37)
        Me.lblTotAmtCS.Name = "lblTotAmtCS"
        Me.lblTotAmtCS.Size = New System.Drawing.Size(145, 25)
        Me.lblTotAmtCS.TabIndex = 28
        Me.lblTotAmtCS.Text = "Total "
        Me.lblTotAmtCS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblVatAmt
        '
        Me.lblVatAmt.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVatAmt.ForeColor = System.Drawing.Color.Blue
        Me.lblVatAmt.Location = New System.Drawing.Point(510, 8)
        Me.lblVatAmt.Name = "lblVatAmt"
        Me.lblVatAmt.Size = New System.Drawing.Size(90, 18)
        Me.lblVatAmt.TabIndex = 28
        Me.lblVatAmt.Text = "Total "
        Me.lblVatAmt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotAmtSale
        '
        Me.lblTotAmtSale.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotAmtSale.ForeColor = System.Drawing.Color.Blue
        Me.lblTotAmtSale.Location = New System.Drawing.Point(289, 11)
        Me.lblTotAmtSale.Name = "lblTotAmtSale"
        Me.lblTotAmtSale.Size = New System.Drawing.Size(147, 25)
        Me.lblTotAmtSale.TabIndex = 28
        Me.lblTotAmtSale.Text = "Total "
        Me.lblTotAmtSale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(142, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 18)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Sale :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(441, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 14)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "Bill Amt. :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(443, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 14)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "Pending :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(436, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 14)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "VAT Amt. :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(643, 77)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 16)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "Total :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(898, 27)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 16)
        Me.Label26.TabIndex = 28
        Me.Label26.Text = "Dw.:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(602, 30)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(94, 16)
        Me.Label22.TabIndex = 28
        Me.Label22.Text = "Cash(R/P) :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(1030, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 16)
        Me.Label24.TabIndex = 28
        Me.Label24.Text = "CW :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(901, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 16)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "CD :"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(605, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(91, 16)
        Me.Label21.TabIndex = 28
        Me.Label21.Text = "Chq.(R/P) :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(460, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 14)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Recd. :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(134, 70)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 18)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Total :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(156, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 18)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "CS :"
        '
        'dtpto
        '
        Me.dtpto.CalendarMonthBackground = System.Drawing.Color.WhiteSmoke
        Me.dtpto.CustomFormat = "yyyy"
        Me.dtpto.Enabled = False
        Me.dtpto.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpto.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpto.Location = New System.Drawing.Point(58, 42)
        Me.dtpto.Name = "dtpto"
        Me.dtpto.ShowUpDown = True
        Me.dtpto.Size = New System.Drawing.Size(71, 23)
        Me.dtpto.TabIndex = 2
        '
        'dtpfrom
        '
        Me.dtpfrom.CustomFormat = "yyyy"
        Me.dtpfrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpfrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpfrom.Location = New System.Drawing.Point(58, 15)
        Me.dtpfrom.Name = "dtpfrom"
        Me.dtpfrom.ShowUpDown = True
        Me.dtpfrom.Size = New System.Drawing.Size(71, 23)
        Me.dtpfrom.TabIndex = 1
        '
        'btnSummary
        '
        Me.btnSummary.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnSummary.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSummary.Location = New System.Drawing.Point(1172, 67)
        Me.btnSummary.Name = "btnSummary"
        Me.btnSummary.Size = New System.Drawing.Size(91, 28)
        Me.btnSummary.TabIndex = 27
        Me.btnSummary.TabStop = False
        Me.btnSummary.Text = "Summary"
        Me.btnSummary.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(1216, 38)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(47, 28)
        Me.cmdExit.TabIndex = 27
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'ChkListSb
        '
        Me.ChkListSb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkListSb.CheckOnClick = True
        Me.ChkListSb.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkListSb.ForeColor = System.Drawing.Color.Maroon
        Me.ChkListSb.FormattingEnabled = True
        Me.ChkListSb.Items.AddRange(New Object() {"SB", "S0"})
        Me.ChkListSb.Location = New System.Drawing.Point(1173, 27)
        Me.ChkListSb.Name = "ChkListSb"
        Me.ChkListSb.Size = New System.Drawing.Size(43, 38)
        Me.ChkListSb.TabIndex = 5
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOk.Location = New System.Drawing.Point(1216, 9)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(47, 28)
        Me.cmdOk.TabIndex = 6
        Me.cmdOk.Text = "Ok"
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'chkListsumm
        '
        Me.chkListsumm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkListsumm.CheckOnClick = True
        Me.chkListsumm.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkListsumm.ForeColor = System.Drawing.Color.Maroon
        Me.chkListsumm.FormattingEnabled = True
        Me.chkListsumm.Items.AddRange(New Object() {"On Bill Date"})
        Me.chkListsumm.Location = New System.Drawing.Point(18, 69)
        Me.chkListsumm.Name = "chkListsumm"
        Me.chkListsumm.Size = New System.Drawing.Size(110, 22)
        Me.chkListsumm.TabIndex = 4
        '
        'ChklistNew
        '
        Me.ChklistNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChklistNew.CheckOnClick = True
        Me.ChklistNew.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChklistNew.ForeColor = System.Drawing.Color.Maroon
        Me.ChklistNew.FormattingEnabled = True
        Me.ChklistNew.Items.AddRange(New Object() {"New", "Oth.", "AMC"})
        Me.ChklistNew.Location = New System.Drawing.Point(1119, 38)
        Me.ChklistNew.Name = "ChklistNew"
        Me.ChklistNew.Size = New System.Drawing.Size(53, 55)
        Me.ChklistNew.TabIndex = 3
        '
        'lblfrom
        '
        Me.lblfrom.AutoSize = True
        Me.lblfrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfrom.ForeColor = System.Drawing.Color.Black
        Me.lblfrom.Location = New System.Drawing.Point(3, 17)
        Me.lblfrom.Name = "lblfrom"
        Me.lblfrom.Size = New System.Drawing.Size(55, 16)
        Me.lblfrom.TabIndex = 14
        Me.lblfrom.Text = "From :"
        '
        'lblto
        '
        Me.lblto.AutoSize = True
        Me.lblto.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblto.ForeColor = System.Drawing.Color.Black
        Me.lblto.Location = New System.Drawing.Point(24, 44)
        Me.lblto.Name = "lblto"
        Me.lblto.Size = New System.Drawing.Size(34, 16)
        Me.lblto.TabIndex = 16
        Me.lblto.Text = "&To :"
        '
        'GridDealer
        '
        Me.GridDealer.AllowUserToAddRows = False
        Me.GridDealer.AllowUserToDeleteRows = False
        Me.GridDealer.AllowUserToResizeColumns = False
        Me.GridDealer.AllowUserToResizeRows = False
        Me.GridDealer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridDealer.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridDealer.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridDealer.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GridDealer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridDealer.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridDealer.EnableHeadersVisualStyles = False
        Me.GridDealer.Location = New System.Drawing.Point(9, 301)
        Me.GridDealer.MultiSelect = False
        Me.GridDealer.Name = "GridDealer"
        Me.GridDealer.RowHeadersVisible = False
        Me.GridDealer.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridDealer.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridDealer.Size = New System.Drawing.Size(416, 251)
        Me.GridDealer.TabIndex = 0
        Me.GridDealer.TabStop = False
        '
        'GridDetails1
        '
        Me.GridDetails1.AllowUserToAddRows = False
        Me.GridDetails1.AllowUserToDeleteRows = False
        Me.GridDetails1.AllowUserToResizeColumns = False
        Me.GridDetails1.AllowUserToResizeRows = False
        Me.GridDetails1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridDetails1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridDetails1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridDetails1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridDetails1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridDetails1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridDetails1.EnableHeadersVisualStyles = False
        Me.GridDetails1.Location = New System.Drawing.Point(426, 9)
        Me.GridDetails1.MultiSelect = False
        Me.GridDetails1.Name = "GridDetails1"
        Me.GridDetails1.RowHeadersVisible = False
        Me.GridDetails1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridDetails1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridDetails1.Size = New System.Drawing.Size(416, 182)
        Me.GridDetails1.TabIndex = 0
        Me.GridDetails1.TabStop = False
        '
        'GridDetails2
        '
        Me.GridDetails2.AllowUserToAddRows = False
        Me.GridDetails2.AllowUserToDeleteRows = False
        Me.GridDetails2.AllowUserToResizeColumns = False
        Me.GridDetails2.AllowUserToResizeRows = False
        Me.GridDetails2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridDetails2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridDetails2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridDetails2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.GridDetails2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridDetails2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridDetails2.EnableHeadersVisualStyles = False
        Me.GridDetails2.Location = New System.Drawing.Point(426, 191)
        Me.GridDetails2.MultiSelect = False
        Me.GridDetails2.Name = "GridDetails2"
        Me.GridDetails2.RowHeadersVisible = False
        Me.GridDetails2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridDetails2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridDetails2.Size = New System.Drawing.Size(416, 292)
        Me.GridDetails2.TabIndex = 0
        Me.GridDetails2.TabStop = False
        '
        'GridMonth
        '
        Me.GridMonth.AllowUserToAddRows = False
        Me.GridMonth.AllowUserToDeleteRows = False
        Me.GridMonth.AllowUserToResizeColumns = False
        Me.GridMonth.AllowUserToResizeRows = False
        Me.GridMonth.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridMonth.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridMonth.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridMonth.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridMonth.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridMonth.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridMonth.EnableHeadersVisualStyles = False
        Me.GridMonth.Location = New System.Drawing.Point(9, 9)
        Me.GridMonth.MultiSelect = False
        Me.GridMonth.Name = "GridMonth"
        Me.GridMonth.RowHeadersVisible = False
        Me.GridMonth.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridMonth.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridMonth.Size = New System.Drawing.Size(416, 292)
        Me.GridMonth.TabIndex = 7
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.NavajoWhite
        Me.GroupBox2.Controls.Add(Me.gbSumm)
        Me.GroupBox2.Controls.Add(Me.gbBankWise)
        Me.GroupBox2.Controls.Add(Me.gbMonthlySumm)
        Me.GroupBox2.Controls.Add(Me.gbDetPT)
        Me.GroupBox2.Controls.Add(Me.gbdetRT)
        Me.GroupBox2.Controls.Add(Me.gbDet)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.GridPT)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.GridRT)
        Me.GroupBox2.Controls.Add(Me.GridMonth)
        Me.GroupBox2.Controls.Add(Me.GridSMan)
        Me.GroupBox2.Controls.Add(Me.GridDealer)
        Me.GroupBox2.Controls.Add(Me.GridDetails3)
        Me.GroupBox2.Controls.Add(Me.GridDetails1)
        Me.GroupBox2.Controls.Add(Me.GridDetails2)
        Me.GroupBox2.Controls.Add(Me.GridVtype)
        Me.GroupBox2.Controls.Add(Me.GridVtypeRT)
        Me.GroupBox2.Controls.Add(Me.GridVtypePT)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 97)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1268, 779)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'gbSumm
        '
        Me.gbSumm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.gbSumm.Controls.Add(Me.lblTotCaption)
        Me.gbSumm.Controls.Add(Me.lblOthV)
        Me.gbSumm.Controls.Add(Me.GridModule)
        Me.gbSumm.Controls.Add(Me.GridType)
        Me.gbSumm.Controls.Add(Me.GridSumm)
        Me.gbSumm.Controls.Add(Me.lblTotV)
        Me.gbSumm.Controls.Add(Me.lblNewP)
        Me.gbSumm.Controls.Add(Me.lblAmcC)
        Me.gbSumm.Controls.Add(Me.lblNewC)
        Me.gbSumm.Controls.Add(Me.lblOthC)
        Me.gbSumm.Controls.Add(Me.lblNewV)
        Me.gbSumm.Controls.Add(Me.lblTotC)
        Me.gbSumm.Controls.Add(Me.lblAmcV)
        Me.gbSumm.Controls.Add(Me.lblAmcP)
        Me.gbSumm.Controls.Add(Me.lblOthP)
        Me.gbSumm.Controls.Add(Me.lblTotP)
        Me.gbSumm.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbSumm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbSumm.Location = New System.Drawing.Point(17, 11)
        Me.gbSumm.Name = "gbSumm"
        Me.gbSumm.Size = New System.Drawing.Size(270, 290)
        Me.gbSumm.TabIndex = 30
        Me.gbSumm.TabStop = False
        Me.gbSumm.Text = "Summary"
        Me.gbSumm.Visible = False
        '
        'lblTotCaption
        '
        Me.lblTotCaption.AutoSize = True
        Me.lblTotCaption.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotCaption.Location = New System.Drawing.Point(10, 205)
        Me.lblTotCaption.Name = "lblTotCaption"
        Me.lblTotCaption.Size = New System.Drawing.Size(53, 16)
        Me.lblTotCaption.TabIndex = 31
        Me.lblTotCaption.Text = "Total :"
        '
        'lblOthV
        '
        Me.lblOthV.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblOthV.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOthV.ForeColor = System.Drawing.Color.Blue
        Me.lblOthV.Location = New System.Drawing.Point(186, 119)
        Me.lblOthV.Name = "lblOthV"
        Me.lblOthV.Size = New System.Drawing.Size(66, 22)
        Me.lblOthV.TabIndex = 31
        Me.lblOthV.Text = "lblOthV"
        Me.lblOthV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOthV.Visible = False
        '
        'GridModule
        '
        Me.GridModule.AllowUserToAddRows = False
        Me.GridModule.AllowUserToDeleteRows = False
        Me.GridModule.AllowUserToResizeColumns = False
        Me.GridModule.AllowUserToResizeRows = False
        Me.GridModule.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridModule.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridModule.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridModule.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.GridModule.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridModule.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrModuleName, Me.GrModuleRec, Me.GrModuleAmt})
        Me.GridModule.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridModule.EnableHeadersVisualStyles = False
        Me.GridModule.Location = New System.Drawing.Point(103, 244)
        Me.GridModule.MultiSelect = False
        Me.GridModule.Name = "GridModule"
        Me.GridModule.RowHeadersVisible = False
        Me.GridModule.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridModule.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridModule.Size = New System.Drawing.Size(85, 96)
        Me.GridModule.TabIndex = 0
        Me.GridModule.TabStop = False
        '
        'GrModuleName
        '
        Me.GrModuleName.HeaderText = "Module"
        Me.GrModuleName.Name = "GrModuleName"
        Me.GrModuleName.Width = 65
        '
        'GrModuleRec
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GrModuleRec.DefaultCellStyle = DataGridViewCellStyle35
        Me.GrModuleRec.HeaderText = "Records"
        Me.GrModuleRec.Name = "GrModuleRec"
        Me.GrModuleRec.Width = 65
        '
        'GrModuleAmt
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle39.Format = "N0"
        DataGridViewCellStyle39.NullValue = Nothing
        Me.GrModuleAmt.DefaultCellStyle = DataGridViewCellStyle39
        Me.GrModuleAmt.HeaderText = "Amount"
        Me.GrModuleAmt.Name = "GrModuleAmt"
        '
        'GridType
        '
        Me.GridType.AllowUserToAddRows = False
        Me.GridType.AllowUserToDeleteRows = False
        Me.GridType.AllowUserToResizeColumns = False
        Me.GridType.AllowUserToResizeRows = False
        Me.GridType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridType.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridType.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridType.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.GridType.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridType.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrTypeName, Me.GrTypeRec, Me.GrTypeAmt})
        Me.GridType.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridType.EnableHeadersVisualStyles = False
        Me.GridType.Location = New System.Drawing.Point(6, 244)
        Me.GridType.MultiSelect = False
        Me.GridType.Name = "GridType"
        Me.GridType.RowHeadersVisible = False
        Me.GridType.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridType.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridType.Size = New System.Drawing.Size(85, 96)
        Me.GridType.TabIndex = 0
        Me.GridType.TabStop = False
        '
        'GrTypeName
        '
        Me.GrTypeName.HeaderText = "Type"
        Me.GrTypeName.Name = "GrTypeName"
        '
        'GrTypeRec
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GrTypeRec.DefaultCellStyle = DataGridViewCellStyle40
        Me.GrTypeRec.HeaderText = "Records"
        Me.GrTypeRec.Name = "GrTypeRec"
        Me.GrTypeRec.Width = 65
        '
        'GrTypeAmt
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle41.Format = "N0"
        DataGridViewCellStyle41.NullValue = Nothing
        Me.GrTypeAmt.DefaultCellStyle = DataGridViewCellStyle41
        Me.GrTypeAmt.HeaderText = "Amount"
        Me.GrTypeAmt.Name = "GrTypeAmt"
        '
        'GridSumm
        '
        Me.GridSumm.AllowUserToAddRows = False
        Me.GridSumm.AllowUserToDeleteRows = False
        Me.GridSumm.AllowUserToResizeColumns = False
        Me.GridSumm.AllowUserToResizeRows = False
        Me.GridSumm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridSumm.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridSumm.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridSumm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.GridSumm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridSumm.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrSummMonthint, Me.GrSummMonth, Me.GrSummNewP, Me.GrSummNewC, Me.GrSummNewV, Me.GrSummOthP, Me.GrSummOthC, Me.GrSummOthV, Me.GrSummAmcP, Me.GrSummAmcC, Me.GrSummAmcV, Me.GrSummTotP, Me.GrSummTotC, Me.GrSummTotV})
        Me.GridSumm.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridSumm.EnableHeadersVisualStyles = False
        Me.GridSumm.Location = New System.Drawing.Point(6, 19)
        Me.GridSumm.MultiSelect = False
        Me.GridSumm.Name = "GridSumm"
        Me.GridSumm.RowHeadersVisible = False
        Me.GridSumm.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridSumm.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridSumm.Size = New System.Drawing.Size(85, 96)
        Me.GridSumm.TabIndex = 0
        Me.GridSumm.TabStop = False
        '
        'GrSummMonthint
        '
        Me.GrSummMonthint.HeaderText = "MonthInt"
        Me.GrSummMonthint.Name = "GrSummMonthint"
        Me.GrSummMonthint.Visible = False
        '
        'GrSummMonth
        '
        Me.GrSummMonth.HeaderText = "Month"
        Me.GrSummMonth.Name = "GrSummMonth"
        Me.GrSummMonth.Width = 200
        '
        'GrSummNewP
        '
        Me.GrSummNewP.HeaderText = "NEW-P"
        Me.GrSummNewP.Name = "GrSummNewP"
        '
        'GrSummNewC
        '
        Me.GrSummNewC.HeaderText = "NEW-C"
        Me.GrSummNewC.Name = "GrSummNewC"
        '
        'GrSummNewV
        '
        Me.GrSummNewV.HeaderText = "NEW-V"
        Me.GrSummNewV.Name = "GrSummNewV"
        '
        'GrSummOthP
        '
        Me.GrSummOthP.HeaderText = "OTH-P"
        Me.GrSummOthP.Name = "GrSummOthP"
        '
        'GrSummOthC
        '
        Me.GrSummOthC.HeaderText = "OTH-C"
        Me.GrSummOthC.Name = "GrSummOthC"
        '
        'GrSummOthV
        '
        Me.GrSummOthV.HeaderText = "OTH-V"
        Me.GrSummOthV.Name = "GrSummOthV"
        '
        'GrSummAmcP
        '
        Me.GrSummAmcP.HeaderText = "AMC-P"
        Me.GrSummAmcP.Name = "GrSummAmcP"
        '
        'GrSummAmcC
        '
        Me.GrSummAmcC.HeaderText = "AMC-C"
        Me.GrSummAmcC.Name = "GrSummAmcC"
        '
        'GrSummAmcV
        '
        Me.GrSummAmcV.HeaderText = "AMC-V"
        Me.GrSummAmcV.Name = "GrSummAmcV"
        '
        'GrSummTotP
        '
        Me.GrSummTotP.HeaderText = "TOTAL-P"
        Me.GrSummTotP.Name = "GrSummTotP"
        '
        'GrSummTotC
        '
        Me.GrSummTotC.HeaderText = "TOTAL-C"
        Me.GrSummTotC.Name = "GrSummTotC"
        '
        'GrSummTotV
        '
        Me.GrSummTotV.HeaderText = "TOTAL-V"
        Me.GrSummTotV.Name = "GrSummTotV"
        '
        'lblTotV
        '
        Me.lblTotV.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblTotV.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotV.ForeColor = System.Drawing.Color.Blue
        Me.lblTotV.Location = New System.Drawing.Point(186, 179)
        Me.lblTotV.Name = "lblTotV"
        Me.lblTotV.Size = New System.Drawing.Size(66, 22)
        Me.lblTotV.TabIndex = 31
        Me.lblTotV.Text = "lblTotV"
        Me.lblTotV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotV.Visible = False
        '
        'lblNewP
        '
        Me.lblNewP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblNewP.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewP.ForeColor = System.Drawing.Color.Blue
        Me.lblNewP.Location = New System.Drawing.Point(10, 118)
        Me.lblNewP.Name = "lblNewP"
        Me.lblNewP.Size = New System.Drawing.Size(66, 22)
        Me.lblNewP.TabIndex = 31
        Me.lblNewP.Text = "lblNewP"
        Me.lblNewP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblNewP.Visible = False
        '
        'lblAmcC
        '
        Me.lblAmcC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblAmcC.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmcC.ForeColor = System.Drawing.Color.Blue
        Me.lblAmcC.Location = New System.Drawing.Point(94, 115)
        Me.lblAmcC.Name = "lblAmcC"
        Me.lblAmcC.Size = New System.Drawing.Size(66, 22)
        Me.lblAmcC.TabIndex = 31
        Me.lblAmcC.Text = "lblAmcC"
        Me.lblAmcC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAmcC.Visible = False
        '
        'lblNewC
        '
        Me.lblNewC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblNewC.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewC.ForeColor = System.Drawing.Color.Blue
        Me.lblNewC.Location = New System.Drawing.Point(10, 136)
        Me.lblNewC.Name = "lblNewC"
        Me.lblNewC.Size = New System.Drawing.Size(66, 22)
        Me.lblNewC.TabIndex = 31
        Me.lblNewC.Text = "lblNewC"
        Me.lblNewC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblNewC.Visible = False
        '
        'lblOthC
        '
        Me.lblOthC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblOthC.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOthC.ForeColor = System.Drawing.Color.Blue
        Me.lblOthC.Location = New System.Drawing.Point(94, 176)
        Me.lblOthC.Name = "lblOthC"
        Me.lblOthC.Size = New System.Drawing.Size(66, 22)
        Me.lblOthC.TabIndex = 31
        Me.lblOthC.Text = "lblOthC"
        Me.lblOthC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOthC.Visible = False
        '
        'lblNewV
        '
        Me.lblNewV.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblNewV.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewV.ForeColor = System.Drawing.Color.Blue
        Me.lblNewV.Location = New System.Drawing.Point(10, 157)
        Me.lblNewV.Name = "lblNewV"
        Me.lblNewV.Size = New System.Drawing.Size(66, 22)
        Me.lblNewV.TabIndex = 31
        Me.lblNewV.Text = "lblNewV"
        Me.lblNewV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblNewV.Visible = False
        '
        'lblTotC
        '
        Me.lblTotC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblTotC.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotC.ForeColor = System.Drawing.Color.Blue
        Me.lblTotC.Location = New System.Drawing.Point(186, 161)
        Me.lblTotC.Name = "lblTotC"
        Me.lblTotC.Size = New System.Drawing.Size(66, 22)
        Me.lblTotC.TabIndex = 31
        Me.lblTotC.Text = "lblTotC"
        Me.lblTotC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotC.Visible = False
        '
        'lblAmcV
        '
        Me.lblAmcV.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblAmcV.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmcV.ForeColor = System.Drawing.Color.Blue
        Me.lblAmcV.Location = New System.Drawing.Point(94, 133)
        Me.lblAmcV.Name = "lblAmcV"
        Me.lblAmcV.Size = New System.Drawing.Size(66, 22)
        Me.lblAmcV.TabIndex = 31
        Me.lblAmcV.Text = "lblAmcV"
        Me.lblAmcV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAmcV.Visible = False
        '
        'lblAmcP
        '
        Me.lblAmcP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblAmcP.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmcP.ForeColor = System.Drawing.Color.Blue
        Me.lblAmcP.Location = New System.Drawing.Point(10, 179)
        Me.lblAmcP.Name = "lblAmcP"
        Me.lblAmcP.Size = New System.Drawing.Size(66, 22)
        Me.lblAmcP.TabIndex = 31
        Me.lblAmcP.Text = "lblAmcP"
        Me.lblAmcP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAmcP.Visible = False
        '
        'lblOthP
        '
        Me.lblOthP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblOthP.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOthP.ForeColor = System.Drawing.Color.Blue
        Me.lblOthP.Location = New System.Drawing.Point(94, 157)
        Me.lblOthP.Name = "lblOthP"
        Me.lblOthP.Size = New System.Drawing.Size(66, 22)
        Me.lblOthP.TabIndex = 31
        Me.lblOthP.Text = "lblOthP"
        Me.lblOthP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOthP.Visible = False
        '
        'lblTotP
        '
        Me.lblTotP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblTotP.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotP.ForeColor = System.Drawing.Color.Blue
        Me.lblTotP.Location = New System.Drawing.Point(186, 137)
        Me.lblTotP.Name = "lblTotP"
        Me.lblTotP.Size = New System.Drawing.Size(66, 22)
        Me.lblTotP.TabIndex = 31
        Me.lblTotP.Text = "lblTotP"
        Me.lblTotP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotP.Visible = False
        '
        'gbBankWise
        '
        Me.gbBankWise.BackColor = System.Drawing.Color.Wheat
        Me.gbBankWise.Controls.Add(Me.btnExitgbBankwise)
        Me.gbBankWise.Controls.Add(Me.GridBankMonthwise)
        Me.gbBankWise.Controls.Add(Me.GridBankGroupby)
        Me.gbBankWise.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbBankWise.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbBankWise.Location = New System.Drawing.Point(246, 336)
        Me.gbBankWise.Name = "gbBankWise"
        Me.gbBankWise.Size = New System.Drawing.Size(99, 126)
        Me.gbBankWise.TabIndex = 18
        Me.gbBankWise.TabStop = False
        Me.gbBankWise.Text = "Monthly Summary"
        Me.gbBankWise.Visible = False
        '
        'btnExitgbBankwise
        '
        Me.btnExitgbBankwise.BackColor = System.Drawing.Color.SandyBrown
        Me.btnExitgbBankwise.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExitgbBankwise.Location = New System.Drawing.Point(6, 249)
        Me.btnExitgbBankwise.Name = "btnExitgbBankwise"
        Me.btnExitgbBankwise.Size = New System.Drawing.Size(63, 26)
        Me.btnExitgbBankwise.TabIndex = 20
        Me.btnExitgbBankwise.Text = "Exit"
        Me.btnExitgbBankwise.UseVisualStyleBackColor = False
        '
        'GridBankMonthwise
        '
        Me.GridBankMonthwise.AllowUserToAddRows = False
        Me.GridBankMonthwise.AllowUserToDeleteRows = False
        Me.GridBankMonthwise.AllowUserToResizeColumns = False
        Me.GridBankMonthwise.AllowUserToResizeRows = False
        Me.GridBankMonthwise.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridBankMonthwise.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridBankMonthwise.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.GridBankMonthwise.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridBankMonthwise.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrBankMonthint, Me.GrBankMonthName, Me.GrBankAmt})
        Me.GridBankMonthwise.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridBankMonthwise.EnableHeadersVisualStyles = False
        Me.GridBankMonthwise.Location = New System.Drawing.Point(6, 124)
        Me.GridBankMonthwise.MultiSelect = False
        Me.GridBankMonthwise.Name = "GridBankMonthwise"
        Me.GridBankMonthwise.RowHeadersVisible = False
        Me.GridBankMonthwise.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridBankMonthwise.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridBankMonthwise.Size = New System.Drawing.Size(85, 96)
        Me.GridBankMonthwise.TabIndex = 0
        Me.GridBankMonthwise.TabStop = False
        '
        'GrBankMonthint
        '
        Me.GrBankMonthint.HeaderText = "MonthInt"
        Me.GrBankMonthint.Name = "GrBankMonthint"
        Me.GrBankMonthint.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrBankMonthint.Visible = False
        '
        'GrBankMonthName
        '
        Me.GrBankMonthName.HeaderText = "Month"
        Me.GrBankMonthName.Name = "GrBankMonthName"
        Me.GrBankMonthName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrBankMonthName.Width = 160
        '
        'GrBankAmt
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle42.Format = "N0"
        Me.GrBankAmt.DefaultCellStyle = DataGridViewCellStyle42
        Me.GrBankAmt.HeaderText = "Amt."
        Me.GrBankAmt.Name = "GrBankAmt"
        Me.GrBankAmt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrBankAmt.Width = 120
        '
        'GridBankGroupby
        '
        Me.GridBankGroupby.AllowUserToAddRows = False
        Me.GridBankGroupby.AllowUserToDeleteRows = False
        Me.GridBankGroupby.AllowUserToResizeColumns = False
        Me.GridBankGroupby.AllowUserToResizeRows = False
        Me.GridBankGroupby.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridBankGroupby.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridBankGroupby.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle43.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle43.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle43.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridBankGroupby.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle43
        Me.GridBankGroupby.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridBankGroupby.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridBankGroupby.EnableHeadersVisualStyles = False
        Me.GridBankGroupby.Location = New System.Drawing.Point(6, 22)
        Me.GridBankGroupby.MultiSelect = False
        Me.GridBankGroupby.Name = "GridBankGroupby"
        Me.GridBankGroupby.RowHeadersVisible = False
        Me.GridBankGroupby.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridBankGroupby.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridBankGroupby.Size = New System.Drawing.Size(85, 96)
        Me.GridBankGroupby.TabIndex = 0
        Me.GridBankGroupby.TabStop = False
        '
        'gbMonthlySumm
        '
        Me.gbMonthlySumm.BackColor = System.Drawing.Color.Wheat
        Me.gbMonthlySumm.Controls.Add(Me.btnExitgbMonthlySumm)
        Me.gbMonthlySumm.Controls.Add(Me.GridMonthlySumm)
        Me.gbMonthlySumm.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbMonthlySumm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbMonthlySumm.Location = New System.Drawing.Point(114, 332)
        Me.gbMonthlySumm.Name = "gbMonthlySumm"
        Me.gbMonthlySumm.Size = New System.Drawing.Size(98, 130)
        Me.gbMonthlySumm.TabIndex = 18
        Me.gbMonthlySumm.TabStop = False
        Me.gbMonthlySumm.Text = "Monthly Summary"
        Me.gbMonthlySumm.Visible = False
        '
        'btnExitgbMonthlySumm
        '
        Me.btnExitgbMonthlySumm.BackColor = System.Drawing.Color.SandyBrown
        Me.btnExitgbMonthlySumm.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExitgbMonthlySumm.Location = New System.Drawing.Point(6, 123)
        Me.btnExitgbMonthlySumm.Name = "btnExitgbMonthlySumm"
        Me.btnExitgbMonthlySumm.Size = New System.Drawing.Size(63, 26)
        Me.btnExitgbMonthlySumm.TabIndex = 20
        Me.btnExitgbMonthlySumm.Text = "Exit"
        Me.btnExitgbMonthlySumm.UseVisualStyleBackColor = False
        '
        'GridMonthlySumm
        '
        Me.GridMonthlySumm.AllowUserToAddRows = False
        Me.GridMonthlySumm.AllowUserToDeleteRows = False
        Me.GridMonthlySumm.AllowUserToResizeColumns = False
        Me.GridMonthlySumm.AllowUserToResizeRows = False
        Me.GridMonthlySumm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridMonthlySumm.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridMonthlySumm.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridMonthlySumm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.GridMonthlySumm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridMonthlySumm.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridMonthlySumm.EnableHeadersVisualStyles = False
        Me.GridMonthlySumm.Location = New System.Drawing.Point(6, 22)
        Me.GridMonthlySumm.MultiSelect = False
        Me.GridMonthlySumm.Name = "GridMonthlySumm"
        Me.GridMonthlySumm.RowHeadersVisible = False
        Me.GridMonthlySumm.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridMonthlySumm.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridMonthlySumm.Size = New System.Drawing.Size(85, 96)
        Me.GridMonthlySumm.TabIndex = 0
        Me.GridMonthlySumm.TabStop = False
        '
        'gbDetPT
        '
        Me.gbDetPT.BackColor = System.Drawing.Color.SandyBrown
        Me.gbDetPT.Controls.Add(Me.btnExitgb)
        Me.gbDetPT.Controls.Add(Me.btnMonthlySumm)
        Me.gbDetPT.Controls.Add(Me.lblTotDet2)
        Me.gbDetPT.Controls.Add(Me.GridGltype)
        Me.gbDetPT.Controls.Add(Me.GridDetPT)
        Me.gbDetPT.Controls.Add(Me.Label25)
        Me.gbDetPT.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDetPT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbDetPT.Location = New System.Drawing.Point(308, 17)
        Me.gbDetPT.Name = "gbDetPT"
        Me.gbDetPT.Size = New System.Drawing.Size(172, 194)
        Me.gbDetPT.TabIndex = 18
        Me.gbDetPT.TabStop = False
        Me.gbDetPT.Text = "dgdddghf"
        Me.gbDetPT.Visible = False
        '
        'btnExitgb
        '
        Me.btnExitgb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnExitgb.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExitgb.Location = New System.Drawing.Point(194, 238)
        Me.btnExitgb.Name = "btnExitgb"
        Me.btnExitgb.Size = New System.Drawing.Size(63, 26)
        Me.btnExitgb.TabIndex = 20
        Me.btnExitgb.Text = "Exit"
        Me.btnExitgb.UseVisualStyleBackColor = False
        '
        'btnMonthlySumm
        '
        Me.btnMonthlySumm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMonthlySumm.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMonthlySumm.Location = New System.Drawing.Point(6, 238)
        Me.btnMonthlySumm.Name = "btnMonthlySumm"
        Me.btnMonthlySumm.Size = New System.Drawing.Size(184, 26)
        Me.btnMonthlySumm.TabIndex = 20
        Me.btnMonthlySumm.Text = "Monthly Summary"
        Me.btnMonthlySumm.UseVisualStyleBackColor = False
        '
        'lblTotDet2
        '
        Me.lblTotDet2.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotDet2.ForeColor = System.Drawing.Color.Blue
        Me.lblTotDet2.Location = New System.Drawing.Point(177, 151)
        Me.lblTotDet2.Name = "lblTotDet2"
        Me.lblTotDet2.Size = New System.Drawing.Size(116, 18)
        Me.lblTotDet2.TabIndex = 19
        Me.lblTotDet2.Text = "lblTotal"
        Me.lblTotDet2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotDet2.Visible = False
        '
        'GridGltype
        '
        Me.GridGltype.AllowUserToAddRows = False
        Me.GridGltype.AllowUserToDeleteRows = False
        Me.GridGltype.AllowUserToResizeColumns = False
        Me.GridGltype.AllowUserToResizeRows = False
        Me.GridGltype.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridGltype.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridGltype.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridGltype.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.GridGltype.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridGltype.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridGltype.EnableHeadersVisualStyles = False
        Me.GridGltype.Location = New System.Drawing.Point(5, 19)
        Me.GridGltype.MultiSelect = False
        Me.GridGltype.Name = "GridGltype"
        Me.GridGltype.RowHeadersVisible = False
        Me.GridGltype.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridGltype.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridGltype.Size = New System.Drawing.Size(85, 96)
        Me.GridGltype.TabIndex = 0
        Me.GridGltype.TabStop = False
        '
        'GridDetPT
        '
        Me.GridDetPT.AllowUserToAddRows = False
        Me.GridDetPT.AllowUserToDeleteRows = False
        Me.GridDetPT.AllowUserToResizeColumns = False
        Me.GridDetPT.AllowUserToResizeRows = False
        Me.GridDetPT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridDetPT.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridDetPT.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridDetPT.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.GridDetPT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridDetPT.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridDetPT.EnableHeadersVisualStyles = False
        Me.GridDetPT.Location = New System.Drawing.Point(5, 136)
        Me.GridDetPT.MultiSelect = False
        Me.GridDetPT.Name = "GridDetPT"
        Me.GridDetPT.RowHeadersVisible = False
        Me.GridDetPT.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridDetPT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridDetPT.Size = New System.Drawing.Size(85, 96)
        Me.GridDetPT.TabIndex = 0
        Me.GridDetPT.TabStop = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(107, 151)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 18)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "Total :"
        Me.Label25.Visible = False
        '
        'gbdetRT
        '
        Me.gbdetRT.BackColor = System.Drawing.Color.SandyBrown
        Me.gbdetRT.Controls.Add(Me.btndetRTSumm)
        Me.gbdetRT.Controls.Add(Me.btnExitgbRT)
        Me.gbdetRT.Controls.Add(Me.lblTotDet1)
        Me.gbdetRT.Controls.Add(Me.GridDetRT)
        Me.gbdetRT.Controls.Add(Me.Label9)
        Me.gbdetRT.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbdetRT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbdetRT.Location = New System.Drawing.Point(469, 222)
        Me.gbdetRT.Name = "gbdetRT"
        Me.gbdetRT.Size = New System.Drawing.Size(180, 175)
        Me.gbdetRT.TabIndex = 18
        Me.gbdetRT.TabStop = False
        Me.gbdetRT.Text = "dgdddghf"
        Me.gbdetRT.Visible = False
        '
        'btndetRTSumm
        '
        Me.btndetRTSumm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btndetRTSumm.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndetRTSumm.Location = New System.Drawing.Point(6, 202)
        Me.btndetRTSumm.Name = "btndetRTSumm"
        Me.btndetRTSumm.Size = New System.Drawing.Size(101, 26)
        Me.btndetRTSumm.TabIndex = 21
        Me.btndetRTSumm.Text = "Summary"
        Me.btndetRTSumm.UseVisualStyleBackColor = False
        '
        'btnExitgbRT
        '
        Me.btnExitgbRT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnExitgbRT.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExitgbRT.Location = New System.Drawing.Point(104, 111)
        Me.btnExitgbRT.Name = "btnExitgbRT"
        Me.btnExitgbRT.Size = New System.Drawing.Size(63, 26)
        Me.btnExitgbRT.TabIndex = 20
        Me.btnExitgbRT.Text = "Exit"
        Me.btnExitgbRT.UseVisualStyleBackColor = False
        '
        'lblTotDet1
        '
        Me.lblTotDet1.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotDet1.ForeColor = System.Drawing.Color.Blue
        Me.lblTotDet1.Location = New System.Drawing.Point(166, 38)
        Me.lblTotDet1.Name = "lblTotDet1"
        Me.lblTotDet1.Size = New System.Drawing.Size(116, 18)
        Me.lblTotDet1.TabIndex = 19
        Me.lblTotDet1.Text = "lblTotal"
        Me.lblTotDet1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotDet1.Visible = False
        '
        'GridDetRT
        '
        Me.GridDetRT.AllowUserToAddRows = False
        Me.GridDetRT.AllowUserToDeleteRows = False
        Me.GridDetRT.AllowUserToResizeColumns = False
        Me.GridDetRT.AllowUserToResizeRows = False
        Me.GridDetRT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridDetRT.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridDetRT.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridDetRT.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.GridDetRT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridDetRT.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridDetRT.EnableHeadersVisualStyles = False
        Me.GridDetRT.Location = New System.Drawing.Point(5, 20)
        Me.GridDetRT.MultiSelect = False
        Me.GridDetRT.Name = "GridDetRT"
        Me.GridDetRT.RowHeadersVisible = False
        Me.GridDetRT.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridDetRT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridDetRT.Size = New System.Drawing.Size(85, 96)
        Me.GridDetRT.TabIndex = 0
        Me.GridDetRT.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(96, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 18)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Total :"
        Me.Label9.Visible = False
        '
        'gbDet
        '
        Me.gbDet.BackColor = System.Drawing.Color.SandyBrown
        Me.gbDet.Controls.Add(Me.lblNarr3)
        Me.gbDet.Controls.Add(Me.lblNarr4)
        Me.gbDet.Controls.Add(Me.lblNarr2)
        Me.gbDet.Controls.Add(Me.lblNarr1)
        Me.gbDet.Controls.Add(Me.lblTotBal)
        Me.gbDet.Controls.Add(Me.lblTotRcvd)
        Me.gbDet.Controls.Add(Me.lblTotRec)
        Me.gbDet.Controls.Add(Me.lblTotDet)
        Me.gbDet.Controls.Add(Me.Label8)
        Me.gbDet.Controls.Add(Me.GridTotal)
        Me.gbDet.Controls.Add(Me.GridDate)
        Me.gbDet.Controls.Add(Me.Grid)
        Me.gbDet.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbDet.Location = New System.Drawing.Point(864, 496)
        Me.gbDet.Name = "gbDet"
        Me.gbDet.Size = New System.Drawing.Size(195, 171)
        Me.gbDet.TabIndex = 2
        Me.gbDet.TabStop = False
        Me.gbDet.Text = "dgdddghf"
        Me.gbDet.Visible = False
        '
        'lblNarr3
        '
        Me.lblNarr3.BackColor = System.Drawing.Color.Linen
        Me.lblNarr3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNarr3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNarr3.Location = New System.Drawing.Point(26, 245)
        Me.lblNarr3.Name = "lblNarr3"
        Me.lblNarr3.Size = New System.Drawing.Size(65, 16)
        Me.lblNarr3.TabIndex = 2
        Me.lblNarr3.Text = "Label28"
        '
        'lblNarr4
        '
        Me.lblNarr4.BackColor = System.Drawing.Color.Linen
        Me.lblNarr4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNarr4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNarr4.Location = New System.Drawing.Point(97, 248)
        Me.lblNarr4.Name = "lblNarr4"
        Me.lblNarr4.Size = New System.Drawing.Size(65, 16)
        Me.lblNarr4.TabIndex = 2
        Me.lblNarr4.Text = "Label28"
        '
        'lblNarr2
        '
        Me.lblNarr2.BackColor = System.Drawing.Color.Linen
        Me.lblNarr2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNarr2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNarr2.Location = New System.Drawing.Point(94, 227)
        Me.lblNarr2.Name = "lblNarr2"
        Me.lblNarr2.Size = New System.Drawing.Size(65, 16)
        Me.lblNarr2.TabIndex = 2
        Me.lblNarr2.Text = "Label28"
        '
        'lblNarr1
        '
        Me.lblNarr1.BackColor = System.Drawing.Color.Linen
        Me.lblNarr1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNarr1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNarr1.Location = New System.Drawing.Point(27, 227)
        Me.lblNarr1.Name = "lblNarr1"
        Me.lblNarr1.Size = New System.Drawing.Size(68, 13)
        Me.lblNarr1.TabIndex = 2
        Me.lblNarr1.Text = "Label28"
        '
        'lblTotBal
        '
        Me.lblTotBal.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotBal.ForeColor = System.Drawing.Color.Blue
        Me.lblTotBal.Location = New System.Drawing.Point(407, 228)
        Me.lblTotBal.Name = "lblTotBal"
        Me.lblTotBal.Size = New System.Drawing.Size(116, 18)
        Me.lblTotBal.TabIndex = 1
        Me.lblTotBal.Text = "lblTotal"
        Me.lblTotBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotBal.Visible = False
        '
        'lblTotRcvd
        '
        Me.lblTotRcvd.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotRcvd.ForeColor = System.Drawing.Color.Blue
        Me.lblTotRcvd.Location = New System.Drawing.Point(407, 182)
        Me.lblTotRcvd.Name = "lblTotRcvd"
        Me.lblTotRcvd.Size = New System.Drawing.Size(116, 18)
        Me.lblTotRcvd.TabIndex = 1
        Me.lblTotRcvd.Text = "lblTotal"
        Me.lblTotRcvd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotRcvd.Visible = False
        '
        'lblTotRec
        '
        Me.lblTotRec.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotRec.ForeColor = System.Drawing.Color.Blue
        Me.lblTotRec.Location = New System.Drawing.Point(246, 228)
        Me.lblTotRec.Name = "lblTotRec"
        Me.lblTotRec.Size = New System.Drawing.Size(116, 18)
        Me.lblTotRec.TabIndex = 1
        Me.lblTotRec.Text = "lblTotal"
        Me.lblTotRec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotRec.Visible = False
        '
        'lblTotDet
        '
        Me.lblTotDet.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotDet.ForeColor = System.Drawing.Color.Blue
        Me.lblTotDet.Location = New System.Drawing.Point(285, 182)
        Me.lblTotDet.Name = "lblTotDet"
        Me.lblTotDet.Size = New System.Drawing.Size(116, 18)
        Me.lblTotDet.TabIndex = 1
        Me.lblTotDet.Text = "lblTotal"
        Me.lblTotDet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotDet.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(915, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 18)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Total :"
        Me.Label8.Visible = False
        '
        'GridTotal
        '
        Me.GridTotal.AllowUserToAddRows = False
        Me.GridTotal.AllowUserToDeleteRows = False
        Me.GridTotal.AllowUserToResizeColumns = False
        Me.GridTotal.AllowUserToResizeRows = False
        Me.GridTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridTotal.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridTotal.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridTotal.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridTotal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridTotal.ColumnHeadersVisible = False
        Me.GridTotal.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridTotal.EnableHeadersVisualStyles = False
        Me.GridTotal.Location = New System.Drawing.Point(6, 123)
        Me.GridTotal.MultiSelect = False
        Me.GridTotal.Name = "GridTotal"
        Me.GridTotal.RowHeadersVisible = False
        Me.GridTotal.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridTotal.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridTotal.Size = New System.Drawing.Size(85, 96)
        Me.GridTotal.TabIndex = 0
        Me.GridTotal.TabStop = False
        '
        'GridDate
        '
        Me.GridDate.AllowUserToAddRows = False
        Me.GridDate.AllowUserToDeleteRows = False
        Me.GridDate.AllowUserToResizeColumns = False
        Me.GridDate.AllowUserToResizeRows = False
        Me.GridDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridDate.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridDate.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridDate.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.GridDate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridDate.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrDate, Me.GrRec, Me.GrAmt})
        Me.GridDate.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridDate.EnableHeadersVisualStyles = False
        Me.GridDate.Location = New System.Drawing.Point(97, 21)
        Me.GridDate.MultiSelect = False
        Me.GridDate.Name = "GridDate"
        Me.GridDate.RowHeadersVisible = False
        Me.GridDate.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridDate.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridDate.Size = New System.Drawing.Size(85, 96)
        Me.GridDate.TabIndex = 0
        Me.GridDate.TabStop = False
        '
        'GrDate
        '
        Me.GrDate.HeaderText = "Date"
        Me.GrDate.Name = "GrDate"
        '
        'GrRec
        '
        Me.GrRec.HeaderText = "Rec."
        Me.GrRec.Name = "GrRec"
        '
        'GrAmt
        '
        Me.GrAmt.HeaderText = "Amt."
        Me.GrAmt.Name = "GrAmt"
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeColumns = False
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.Grid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.EnableHeadersVisualStyles = False
        Me.Grid.Location = New System.Drawing.Point(6, 21)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersVisible = False
        Me.Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(85, 96)
        Me.Grid.TabIndex = 0
        Me.Grid.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(840, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(3, 764)
        Me.Label2.TabIndex = 13
        '
        'GridPT
        '
        Me.GridPT.AllowUserToAddRows = False
        Me.GridPT.AllowUserToDeleteRows = False
        Me.GridPT.AllowUserToResizeColumns = False
        Me.GridPT.AllowUserToResizeRows = False
        Me.GridPT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridPT.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridPT.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridPT.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridPT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridPT.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridPT.EnableHeadersVisualStyles = False
        Me.GridPT.Location = New System.Drawing.Point(843, 481)
        Me.GridPT.MultiSelect = False
        Me.GridPT.Name = "GridPT"
        Me.GridPT.RowHeadersVisible = False
        Me.GridPT.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridPT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridPT.Size = New System.Drawing.Size(416, 294)
        Me.GridPT.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(424, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(3, 764)
        Me.Label1.TabIndex = 12
        '
        'GridRT
        '
        Me.GridRT.AllowUserToAddRows = False
        Me.GridRT.AllowUserToDeleteRows = False
        Me.GridRT.AllowUserToResizeColumns = False
        Me.GridRT.AllowUserToResizeRows = False
        Me.GridRT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridRT.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridRT.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridRT.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridRT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridRT.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridRT.EnableHeadersVisualStyles = False
        Me.GridRT.Location = New System.Drawing.Point(426, 483)
        Me.GridRT.MultiSelect = False
        Me.GridRT.Name = "GridRT"
        Me.GridRT.RowHeadersVisible = False
        Me.GridRT.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridRT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridRT.Size = New System.Drawing.Size(416, 292)
        Me.GridRT.TabIndex = 14
        '
        'GridSMan
        '
        Me.GridSMan.AllowUserToAddRows = False
        Me.GridSMan.AllowUserToDeleteRows = False
        Me.GridSMan.AllowUserToResizeColumns = False
        Me.GridSMan.AllowUserToResizeRows = False
        Me.GridSMan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridSMan.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridSMan.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridSMan.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.GridSMan.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridSMan.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridSMan.EnableHeadersVisualStyles = False
        Me.GridSMan.Location = New System.Drawing.Point(843, 9)
        Me.GridSMan.MultiSelect = False
        Me.GridSMan.Name = "GridSMan"
        Me.GridSMan.RowHeadersVisible = False
        Me.GridSMan.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridSMan.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridSMan.Size = New System.Drawing.Size(416, 312)
        Me.GridSMan.TabIndex = 0
        Me.GridSMan.TabStop = False
        '
        'GridDetails3
        '
        Me.GridDetails3.AllowUserToAddRows = False
        Me.GridDetails3.AllowUserToDeleteRows = False
        Me.GridDetails3.AllowUserToResizeColumns = False
        Me.GridDetails3.AllowUserToResizeRows = False
        Me.GridDetails3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridDetails3.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridDetails3.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridDetails3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.GridDetails3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridDetails3.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridDetails3.EnableHeadersVisualStyles = False
        Me.GridDetails3.Location = New System.Drawing.Point(843, 321)
        Me.GridDetails3.MultiSelect = False
        Me.GridDetails3.Name = "GridDetails3"
        Me.GridDetails3.RowHeadersVisible = False
        Me.GridDetails3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridDetails3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridDetails3.Size = New System.Drawing.Size(416, 160)
        Me.GridDetails3.TabIndex = 0
        Me.GridDetails3.TabStop = False
        '
        'GridVtype
        '
        Me.GridVtype.AllowUserToAddRows = False
        Me.GridVtype.AllowUserToDeleteRows = False
        Me.GridVtype.AllowUserToResizeColumns = False
        Me.GridVtype.AllowUserToResizeRows = False
        Me.GridVtype.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridVtype.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridVtype.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.GridVtype.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridVtype.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridVtype.EnableHeadersVisualStyles = False
        Me.GridVtype.Location = New System.Drawing.Point(9, 557)
        Me.GridVtype.MultiSelect = False
        Me.GridVtype.Name = "GridVtype"
        Me.GridVtype.RowHeadersVisible = False
        Me.GridVtype.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridVtype.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridVtype.Size = New System.Drawing.Size(416, 47)
        Me.GridVtype.TabIndex = 7
        '
        'GridVtypeRT
        '
        Me.GridVtypeRT.AllowUserToAddRows = False
        Me.GridVtypeRT.AllowUserToDeleteRows = False
        Me.GridVtypeRT.AllowUserToResizeColumns = False
        Me.GridVtypeRT.AllowUserToResizeRows = False
        Me.GridVtypeRT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridVtypeRT.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridVtypeRT.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle44.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle44.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle44.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle44.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridVtypeRT.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle44
        Me.GridVtypeRT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridVtypeRT.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridVtypeRT.EnableHeadersVisualStyles = False
        Me.GridVtypeRT.Location = New System.Drawing.Point(9, 626)
        Me.GridVtypeRT.MultiSelect = False
        Me.GridVtypeRT.Name = "GridVtypeRT"
        Me.GridVtypeRT.RowHeadersVisible = False
        Me.GridVtypeRT.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridVtypeRT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridVtypeRT.Size = New System.Drawing.Size(416, 70)
        Me.GridVtypeRT.TabIndex = 16
        '
        'GridVtypePT
        '
        Me.GridVtypePT.AllowUserToAddRows = False
        Me.GridVtypePT.AllowUserToDeleteRows = False
        Me.GridVtypePT.AllowUserToResizeColumns = False
        Me.GridVtypePT.AllowUserToResizeRows = False
        Me.GridVtypePT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridVtypePT.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridVtypePT.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle45.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle45.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle45.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle45.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridVtypePT.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle45
        Me.GridVtypePT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridVtypePT.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridVtypePT.Location = New System.Drawing.Point(9, 705)
        Me.GridVtypePT.MultiSelect = False
        Me.GridVtypePT.Name = "GridVtypePT"
        Me.GridVtypePT.RowHeadersVisible = False
        Me.GridVtypePT.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GridVtypePT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridVtypePT.Size = New System.Drawing.Size(416, 70)
        Me.GridVtypePT.TabIndex = 17
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(-3, 611)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(427, 4)
        Me.Label18.TabIndex = 29
        '
        'frmRepMonthlySalesSumm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.PeachPuff
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1282, 924)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "frmRepMonthlySalesSumm"
        Me.Text = "Monthly Sales Summary"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.GridDealer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDetails1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDetails2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMonth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.gbSumm.ResumeLayout(False)
        Me.gbSumm.PerformLayout()
        CType(Me.GridModule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSumm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbBankWise.ResumeLayout(False)
        CType(Me.GridBankMonthwise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridBankGroupby, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbMonthlySumm.ResumeLayout(False)
        CType(Me.GridMonthlySumm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDetPT.ResumeLayout(False)
        Me.gbDetPT.PerformLayout()
        CType(Me.GridGltype, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDetPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbdetRT.ResumeLayout(False)
        Me.gbdetRT.PerformLayout()
        CType(Me.GridDetRT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDet.ResumeLayout(False)
        Me.gbDet.PerformLayout()
        CType(Me.GridTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSMan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDetails3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridVtype, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridVtypeRT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridVtypePT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
