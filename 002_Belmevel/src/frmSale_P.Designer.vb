Partial Class frmSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Me.gbUF = New System.Windows.Forms.GroupBox()
        Me.GridUF = New HandledKeyGridView()
        Me.Vdt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UFNarration = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vtype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblPartyName = New System.Windows.Forms.Label()
        Me.lblDetails = New System.Windows.Forms.Label()
        Me.gbEntry = New System.Windows.Forms.GroupBox()
        Me.lblInactive = New System.Windows.Forms.Label()
        Me.chkInclusive = New System.Windows.Forms.CheckBox()
        Me.btnUpdateNarr = New System.Windows.Forms.Button()
        Me.txtNoOfUser = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkServiceInv = New System.Windows.Forms.CheckBox()
        Me.ChkEInv = New System.Windows.Forms.CheckBox()
        Me.GrpGST = New System.Windows.Forms.GroupBox()
        Me.txtSGSTAmt = New System.Windows.Forms.TextBox()
        Me.lblSGSTPer = New System.Windows.Forms.Label()
        Me.lblSGST = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblCGSTPer = New System.Windows.Forms.Label()
        Me.txtCGSTAmt = New System.Windows.Forms.TextBox()
        Me.lblCGST = New System.Windows.Forms.Label()
        Me.ChkAMC = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbSale = New System.Windows.Forms.RadioButton()
        Me.rbCash = New System.Windows.Forms.RadioButton()
        Me.rbDebitNote = New System.Windows.Forms.RadioButton()
        Me.rbAMC = New System.Windows.Forms.RadioButton()
        Me.rbPI = New System.Windows.Forms.RadioButton()
        Me.txtRoff = New System.Windows.Forms.TextBox()
        Me.ChkMail = New System.Windows.Forms.CheckBox()
        Me.btnAddressAddon = New System.Windows.Forms.Button()
        Me.btnAddChange = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ESPLTBDealerAmt = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBDealerComm = New ESPLTextBox.ESPLTextBox()
        Me.lblDealer = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ESPLTBSManAmt = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBSManComm = New ESPLTextBox.ESPLTextBox()
        Me.lblSMan = New System.Windows.Forms.Label()
        Me.chkPDF = New System.Windows.Forms.CheckBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lblCentral = New System.Windows.Forms.Label()
        Me.lblTR = New System.Windows.Forms.Label()
        Me.ESPLTBNarr10 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBNarr9 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBNarr8 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBNarr7 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBNarr6 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBNarr5 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBNarr4 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBNarr3 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBNarr2 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBNarr1 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBBillAmt = New ESPLTextBox.ESPLTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ESPLTBTaxAmt = New ESPLTextBox.ESPLTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ESPLTBAmt = New ESPLTextBox.ESPLTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ESPLTBRate = New ESPLTextBox.ESPLTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ESPLTBQty = New ESPLTextBox.ESPLTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblDay = New System.Windows.Forms.Label()
        Me.dtDate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ESPLTBNo = New ESPLTextBox.ESPLTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tmTR = New System.Windows.Forms.Timer(Me.components)
        Me.btnExit = New System.Windows.Forms.Button()
        Me.gbCancelled = New System.Windows.Forms.GroupBox()
        Me.GridCancelled = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TAG = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.gbAdj = New System.Windows.Forms.GroupBox()
        Me.lblBalance = New System.Windows.Forms.Label()
        Me.ESPLTBAdjEntry = New ESPLTextBox.ESPLTextBox()
        Me.btnAdjSave = New System.Windows.Forms.Button()
        Me.GridAdj = New System.Windows.Forms.DataGridView()
        Me.Dt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrnNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OsAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdjAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SVtype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SVno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblVatLck = New System.Windows.Forms.Label()
        Me.lblSaleLck = New System.Windows.Forms.Label()
        Me.lblinvname = New System.Windows.Forms.Label()
        Me.GpbNameAdd = New System.Windows.Forms.GroupBox()
        Me.lblMAdd2 = New System.Windows.Forms.Label()
        Me.lblMAdd1 = New System.Windows.Forms.Label()
        Me.lblMAdd = New System.Windows.Forms.Label()
        Me.LblMName = New System.Windows.Forms.Label()
        Me.lblCommLock = New System.Windows.Forms.Label()
        Me.lblDateLocked = New System.Windows.Forms.Label()
        Me.lblAmtPaid = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtRemarks = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnSetMark = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblFinyr = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblGSTIN = New System.Windows.Forms.Label()
        Me.btnCopyInv = New System.Windows.Forms.Button()
        Me.lblEInvoiceGenerated = New System.Windows.Forms.Label()
        Me.gbUF.SuspendLayout()
        CType(Me.GridUF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbEntry.SuspendLayout()
        Me.GrpGST.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbCancelled.SuspendLayout()
        CType(Me.GridCancelled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAdj.SuspendLayout()
        CType(Me.GridAdj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GpbNameAdd.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbUF
        '
        Me.gbUF.BackColor = System.Drawing.Color.Beige
        Me.gbUF.Controls.Add(Me.GridUF)
        Me.gbUF.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbUF.ForeColor = System.Drawing.Color.SeaShell
        Me.gbUF.Location = New System.Drawing.Point(12, 85)
        Me.gbUF.Name = "gbUF"
        Me.gbUF.Size = New System.Drawing.Size(848, 138)
        Me.gbUF.TabIndex = 3
        Me.gbUF.TabStop = False
        '
        'GridUF
        '
        Me.GridUF.AllowUserToDeleteRows = False
        Me.GridUF.AllowUserToResizeColumns = False
        Me.GridUF.AllowUserToResizeRows = False
        Me.GridUF.BackgroundColor = System.Drawing.Color.White
        Me.GridUF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridUF.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridUF.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridUF.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridUF.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Vdt, Me.No, Me.Amount, Me.UFNarration, Me.Vno, Me.Column1, Me.Vtype})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridUF.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridUF.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridUF.EnableHeadersVisualStyles = False
        Me.GridUF.GridColor = System.Drawing.Color.Black
        Me.GridUF.Location = New System.Drawing.Point(4, 15)
        Me.GridUF.MultiSelect = False
        Me.GridUF.Name = "GridUF"
        Me.GridUF.RowHeadersVisible = False
        Me.GridUF.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridUF.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridUF.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridUF.Size = New System.Drawing.Size(840, 114)
        Me.GridUF.TabIndex = 0
        '
        'Vdt
        '
        Me.Vdt.HeaderText = "DATE"
        Me.Vdt.Name = "Vdt"
        '
        'No
        '
        Me.No.HeaderText = "TRN. NO."
        Me.No.Name = "No"
        '
        'Amount
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Amount.DefaultCellStyle = DataGridViewCellStyle3
        Me.Amount.HeaderText = "AMOUNT"
        Me.Amount.Name = "Amount"
        Me.Amount.Width = 120
        '
        'UFNarration
        '
        Me.UFNarration.HeaderText = "NARRATION"
        Me.UFNarration.Name = "UFNarration"
        Me.UFNarration.Width = 500
        '
        'Vno
        '
        Me.Vno.HeaderText = "Vno"
        Me.Vno.Name = "Vno"
        '
        'Column1
        '
        Me.Column1.HeaderText = "Status"
        Me.Column1.Name = "Column1"
        '
        'Vtype
        '
        Me.Vtype.HeaderText = "Vtype"
        Me.Vtype.Name = "Vtype"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(14, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Party Name :"
        '
        'lblPartyName
        '
        Me.lblPartyName.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartyName.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblPartyName.Location = New System.Drawing.Point(117, 3)
        Me.lblPartyName.Name = "lblPartyName"
        Me.lblPartyName.Size = New System.Drawing.Size(481, 22)
        Me.lblPartyName.TabIndex = 1
        '
        'lblDetails
        '
        Me.lblDetails.AutoSize = True
        Me.lblDetails.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetails.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblDetails.Location = New System.Drawing.Point(14, 45)
        Me.lblDetails.Name = "lblDetails"
        Me.lblDetails.Size = New System.Drawing.Size(0, 22)
        Me.lblDetails.TabIndex = 2
        '
        'gbEntry
        '
        Me.gbEntry.BackColor = System.Drawing.Color.Beige
        Me.gbEntry.Controls.Add(Me.lblInactive)
        Me.gbEntry.Controls.Add(Me.chkInclusive)
        Me.gbEntry.Controls.Add(Me.btnUpdateNarr)
        Me.gbEntry.Controls.Add(Me.txtNoOfUser)
        Me.gbEntry.Controls.Add(Me.Label7)
        Me.gbEntry.Controls.Add(Me.chkServiceInv)
        Me.gbEntry.Controls.Add(Me.ChkEInv)
        Me.gbEntry.Controls.Add(Me.GrpGST)
        Me.gbEntry.Controls.Add(Me.ChkAMC)
        Me.gbEntry.Controls.Add(Me.GroupBox1)
        Me.gbEntry.Controls.Add(Me.txtRoff)
        Me.gbEntry.Controls.Add(Me.ChkMail)
        Me.gbEntry.Controls.Add(Me.btnAddressAddon)
        Me.gbEntry.Controls.Add(Me.btnAddChange)
        Me.gbEntry.Controls.Add(Me.btnPrint)
        Me.gbEntry.Controls.Add(Me.Label11)
        Me.gbEntry.Controls.Add(Me.ESPLTBDealerAmt)
        Me.gbEntry.Controls.Add(Me.ESPLTBDealerComm)
        Me.gbEntry.Controls.Add(Me.lblDealer)
        Me.gbEntry.Controls.Add(Me.Label10)
        Me.gbEntry.Controls.Add(Me.ESPLTBSManAmt)
        Me.gbEntry.Controls.Add(Me.ESPLTBSManComm)
        Me.gbEntry.Controls.Add(Me.lblSMan)
        Me.gbEntry.Controls.Add(Me.chkPDF)
        Me.gbEntry.Controls.Add(Me.btnSave)
        Me.gbEntry.Controls.Add(Me.lblCentral)
        Me.gbEntry.Controls.Add(Me.lblTR)
        Me.gbEntry.Controls.Add(Me.ESPLTBNarr10)
        Me.gbEntry.Controls.Add(Me.ESPLTBNarr9)
        Me.gbEntry.Controls.Add(Me.ESPLTBNarr8)
        Me.gbEntry.Controls.Add(Me.ESPLTBNarr7)
        Me.gbEntry.Controls.Add(Me.ESPLTBNarr6)
        Me.gbEntry.Controls.Add(Me.ESPLTBNarr5)
        Me.gbEntry.Controls.Add(Me.ESPLTBNarr4)
        Me.gbEntry.Controls.Add(Me.ESPLTBNarr3)
        Me.gbEntry.Controls.Add(Me.ESPLTBNarr2)
        Me.gbEntry.Controls.Add(Me.ESPLTBNarr1)
        Me.gbEntry.Controls.Add(Me.ESPLTBBillAmt)
        Me.gbEntry.Controls.Add(Me.Label9)
        Me.gbEntry.Controls.Add(Me.ESPLTBTaxAmt)
        Me.gbEntry.Controls.Add(Me.Label8)
        Me.gbEntry.Controls.Add(Me.Label12)
        Me.gbEntry.Controls.Add(Me.ESPLTBAmt)
        Me.gbEntry.Controls.Add(Me.Label6)
        Me.gbEntry.Controls.Add(Me.ESPLTBRate)
        Me.gbEntry.Controls.Add(Me.Label5)
        Me.gbEntry.Controls.Add(Me.ESPLTBQty)
        Me.gbEntry.Controls.Add(Me.Label3)
        Me.gbEntry.Controls.Add(Me.lblDay)
        Me.gbEntry.Controls.Add(Me.dtDate)
        Me.gbEntry.Controls.Add(Me.Label2)
        Me.gbEntry.Controls.Add(Me.ESPLTBNo)
        Me.gbEntry.Controls.Add(Me.Label4)
        Me.gbEntry.ForeColor = System.Drawing.Color.Black
        Me.gbEntry.Location = New System.Drawing.Point(12, 224)
        Me.gbEntry.Name = "gbEntry"
        Me.gbEntry.Size = New System.Drawing.Size(536, 677)
        Me.gbEntry.TabIndex = 0
        Me.gbEntry.TabStop = False
        '
        'lblInactive
        '
        Me.lblInactive.Font = New System.Drawing.Font("Arial", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInactive.ForeColor = System.Drawing.Color.Red
        Me.lblInactive.Location = New System.Drawing.Point(332, -2)
        Me.lblInactive.Name = "lblInactive"
        Me.lblInactive.Size = New System.Drawing.Size(202, 26)
        Me.lblInactive.TabIndex = 49
        Me.lblInactive.Text = "*** Inactive ***"
        Me.lblInactive.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblInactive.Visible = False
        '
        'chkInclusive
        '
        Me.chkInclusive.AutoSize = True
        Me.chkInclusive.Font = New System.Drawing.Font("Monotype Corsiva", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInclusive.ForeColor = System.Drawing.Color.Red
        Me.chkInclusive.Location = New System.Drawing.Point(172, 31)
        Me.chkInclusive.Name = "chkInclusive"
        Me.chkInclusive.Size = New System.Drawing.Size(89, 22)
        Me.chkInclusive.TabIndex = 85
        Me.chkInclusive.Text = "Inclusive"
        Me.chkInclusive.UseVisualStyleBackColor = True
        '
        'btnUpdateNarr
        '
        Me.btnUpdateNarr.BackColor = System.Drawing.Color.White
        Me.btnUpdateNarr.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnUpdateNarr.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.btnUpdateNarr.FlatAppearance.BorderSize = 3
        Me.btnUpdateNarr.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnUpdateNarr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnUpdateNarr.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateNarr.ForeColor = System.Drawing.Color.Purple
        Me.btnUpdateNarr.Location = New System.Drawing.Point(287, 626)
        Me.btnUpdateNarr.Name = "btnUpdateNarr"
        Me.btnUpdateNarr.Size = New System.Drawing.Size(172, 30)
        Me.btnUpdateNarr.TabIndex = 55
        Me.btnUpdateNarr.TabStop = False
        Me.btnUpdateNarr.Text = "Update Narration"
        Me.btnUpdateNarr.UseVisualStyleBackColor = False
        Me.btnUpdateNarr.Visible = False
        '
        'txtNoOfUser
        '
        Me.txtNoOfUser.BackColor = System.Drawing.Color.LightCyan
        Me.txtNoOfUser.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNoOfUser.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoOfUser.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtNoOfUser.Location = New System.Drawing.Point(163, 289)
        Me.txtNoOfUser.MaxLength = 3
        Me.txtNoOfUser.Name = "txtNoOfUser"
        Me.txtNoOfUser.Size = New System.Drawing.Size(47, 26)
        Me.txtNoOfUser.TabIndex = 19
        Me.txtNoOfUser.TabStop = False
        Me.txtNoOfUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(102, 294)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 16)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "Users :"
        '
        'chkServiceInv
        '
        Me.chkServiceInv.AutoSize = True
        Me.chkServiceInv.Font = New System.Drawing.Font("Monotype Corsiva", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkServiceInv.ForeColor = System.Drawing.Color.Red
        Me.chkServiceInv.Location = New System.Drawing.Point(22, 30)
        Me.chkServiceInv.Name = "chkServiceInv"
        Me.chkServiceInv.Size = New System.Drawing.Size(129, 22)
        Me.chkServiceInv.TabIndex = 53
        Me.chkServiceInv.Text = "Service Invoice"
        Me.chkServiceInv.UseVisualStyleBackColor = True
        '
        'ChkEInv
        '
        Me.ChkEInv.AutoSize = True
        Me.ChkEInv.Font = New System.Drawing.Font("Monotype Corsiva", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkEInv.ForeColor = System.Drawing.Color.Red
        Me.ChkEInv.Location = New System.Drawing.Point(22, 7)
        Me.ChkEInv.Name = "ChkEInv"
        Me.ChkEInv.Size = New System.Drawing.Size(92, 22)
        Me.ChkEInv.TabIndex = 52
        Me.ChkEInv.Text = "E-Invoice"
        Me.ChkEInv.UseVisualStyleBackColor = True
        '
        'GrpGST
        '
        Me.GrpGST.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.GrpGST.Controls.Add(Me.txtSGSTAmt)
        Me.GrpGST.Controls.Add(Me.lblSGSTPer)
        Me.GrpGST.Controls.Add(Me.lblSGST)
        Me.GrpGST.Controls.Add(Me.Label16)
        Me.GrpGST.Controls.Add(Me.Label15)
        Me.GrpGST.Controls.Add(Me.lblCGSTPer)
        Me.GrpGST.Controls.Add(Me.txtCGSTAmt)
        Me.GrpGST.Controls.Add(Me.lblCGST)
        Me.GrpGST.Location = New System.Drawing.Point(123, 205)
        Me.GrpGST.Name = "GrpGST"
        Me.GrpGST.Size = New System.Drawing.Size(210, 69)
        Me.GrpGST.TabIndex = 51
        Me.GrpGST.TabStop = False
        '
        'txtSGSTAmt
        '
        Me.txtSGSTAmt.BackColor = System.Drawing.Color.LightCyan
        Me.txtSGSTAmt.Enabled = False
        Me.txtSGSTAmt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSGSTAmt.Location = New System.Drawing.Point(101, 35)
        Me.txtSGSTAmt.Name = "txtSGSTAmt"
        Me.txtSGSTAmt.ReadOnly = True
        Me.txtSGSTAmt.Size = New System.Drawing.Size(104, 23)
        Me.txtSGSTAmt.TabIndex = 52
        Me.txtSGSTAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSGSTPer
        '
        Me.lblSGSTPer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSGSTPer.Location = New System.Drawing.Point(54, 38)
        Me.lblSGSTPer.Name = "lblSGSTPer"
        Me.lblSGSTPer.Size = New System.Drawing.Size(24, 16)
        Me.lblSGSTPer.TabIndex = 52
        Me.lblSGSTPer.Text = "SGST"
        Me.lblSGSTPer.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSGST
        '
        Me.lblSGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSGST.Location = New System.Drawing.Point(-9, 38)
        Me.lblSGST.Name = "lblSGST"
        Me.lblSGST.Size = New System.Drawing.Size(65, 16)
        Me.lblSGST.TabIndex = 52
        Me.lblSGST.Text = " SGST @"
        Me.lblSGST.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(80, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 15)
        Me.Label16.TabIndex = 52
        Me.Label16.Text = "%"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(80, 13)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 15)
        Me.Label15.TabIndex = 52
        Me.Label15.Text = "%"
        '
        'lblCGSTPer
        '
        Me.lblCGSTPer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCGSTPer.Location = New System.Drawing.Point(54, 13)
        Me.lblCGSTPer.Name = "lblCGSTPer"
        Me.lblCGSTPer.Size = New System.Drawing.Size(24, 16)
        Me.lblCGSTPer.TabIndex = 52
        Me.lblCGSTPer.Text = "CGST"
        Me.lblCGSTPer.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCGSTAmt
        '
        Me.txtCGSTAmt.BackColor = System.Drawing.Color.LightCyan
        Me.txtCGSTAmt.Enabled = False
        Me.txtCGSTAmt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCGSTAmt.Location = New System.Drawing.Point(101, 11)
        Me.txtCGSTAmt.Name = "txtCGSTAmt"
        Me.txtCGSTAmt.ReadOnly = True
        Me.txtCGSTAmt.Size = New System.Drawing.Size(104, 23)
        Me.txtCGSTAmt.TabIndex = 52
        Me.txtCGSTAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCGST
        '
        Me.lblCGST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCGST.Location = New System.Drawing.Point(-6, 13)
        Me.lblCGST.Name = "lblCGST"
        Me.lblCGST.Size = New System.Drawing.Size(62, 16)
        Me.lblCGST.TabIndex = 52
        Me.lblCGST.Text = "CGST @"
        Me.lblCGST.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ChkAMC
        '
        Me.ChkAMC.AutoSize = True
        Me.ChkAMC.Font = New System.Drawing.Font("Monotype Corsiva", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAMC.ForeColor = System.Drawing.Color.Red
        Me.ChkAMC.Location = New System.Drawing.Point(126, 110)
        Me.ChkAMC.Name = "ChkAMC"
        Me.ChkAMC.Size = New System.Drawing.Size(55, 19)
        Me.ChkAMC.TabIndex = 50
        Me.ChkAMC.Text = "AMC"
        Me.ChkAMC.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbSale)
        Me.GroupBox1.Controls.Add(Me.rbCash)
        Me.GroupBox1.Controls.Add(Me.rbDebitNote)
        Me.GroupBox1.Controls.Add(Me.rbAMC)
        Me.GroupBox1.Controls.Add(Me.rbPI)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 46)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(110, 157)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'rbSale
        '
        Me.rbSale.AutoSize = True
        Me.rbSale.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbSale.Checked = True
        Me.rbSale.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSale.ForeColor = System.Drawing.Color.Black
        Me.rbSale.Location = New System.Drawing.Point(51, 13)
        Me.rbSale.Name = "rbSale"
        Me.rbSale.Size = New System.Drawing.Size(57, 20)
        Me.rbSale.TabIndex = 0
        Me.rbSale.TabStop = True
        Me.rbSale.Text = "Sale"
        Me.rbSale.UseVisualStyleBackColor = True
        '
        'rbCash
        '
        Me.rbCash.AutoSize = True
        Me.rbCash.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbCash.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCash.ForeColor = System.Drawing.Color.Black
        Me.rbCash.Location = New System.Drawing.Point(28, 38)
        Me.rbCash.Name = "rbCash"
        Me.rbCash.Size = New System.Drawing.Size(80, 20)
        Me.rbCash.TabIndex = 1
        Me.rbCash.Text = "Challan"
        Me.rbCash.UseVisualStyleBackColor = True
        '
        'rbDebitNote
        '
        Me.rbDebitNote.AutoSize = True
        Me.rbDebitNote.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbDebitNote.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDebitNote.ForeColor = System.Drawing.Color.Black
        Me.rbDebitNote.Location = New System.Drawing.Point(6, 131)
        Me.rbDebitNote.Name = "rbDebitNote"
        Me.rbDebitNote.Size = New System.Drawing.Size(102, 20)
        Me.rbDebitNote.TabIndex = 4
        Me.rbDebitNote.Text = "Debit Note"
        Me.rbDebitNote.UseVisualStyleBackColor = True
        '
        'rbAMC
        '
        Me.rbAMC.AutoSize = True
        Me.rbAMC.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbAMC.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAMC.ForeColor = System.Drawing.Color.Black
        Me.rbAMC.Location = New System.Drawing.Point(13, 63)
        Me.rbAMC.Name = "rbAMC"
        Me.rbAMC.Size = New System.Drawing.Size(95, 20)
        Me.rbAMC.TabIndex = 2
        Me.rbAMC.Text = "AMC / DC"
        Me.rbAMC.UseVisualStyleBackColor = True
        '
        'rbPI
        '
        Me.rbPI.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.rbPI.Enabled = False
        Me.rbPI.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPI.ForeColor = System.Drawing.Color.Black
        Me.rbPI.Location = New System.Drawing.Point(15, 87)
        Me.rbPI.Name = "rbPI"
        Me.rbPI.Size = New System.Drawing.Size(93, 36)
        Me.rbPI.TabIndex = 3
        Me.rbPI.Text = "Proforma Invoice"
        Me.rbPI.UseVisualStyleBackColor = True
        '
        'txtRoff
        '
        Me.txtRoff.BackColor = System.Drawing.Color.LightCyan
        Me.txtRoff.Enabled = False
        Me.txtRoff.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRoff.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtRoff.Location = New System.Drawing.Point(378, 146)
        Me.txtRoff.Name = "txtRoff"
        Me.txtRoff.Size = New System.Drawing.Size(125, 23)
        Me.txtRoff.TabIndex = 22
        Me.txtRoff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkMail
        '
        Me.ChkMail.AutoSize = True
        Me.ChkMail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMail.ForeColor = System.Drawing.Color.Black
        Me.ChkMail.Location = New System.Drawing.Point(7, 610)
        Me.ChkMail.Name = "ChkMail"
        Me.ChkMail.Size = New System.Drawing.Size(56, 20)
        Me.ChkMail.TabIndex = 81
        Me.ChkMail.TabStop = False
        Me.ChkMail.Text = "Mail"
        Me.ChkMail.UseVisualStyleBackColor = True
        '
        'btnAddressAddon
        '
        Me.btnAddressAddon.BackColor = System.Drawing.Color.White
        Me.btnAddressAddon.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnAddressAddon.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.btnAddressAddon.FlatAppearance.BorderSize = 3
        Me.btnAddressAddon.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAddressAddon.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnAddressAddon.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddressAddon.ForeColor = System.Drawing.Color.Purple
        Me.btnAddressAddon.Location = New System.Drawing.Point(9, 239)
        Me.btnAddressAddon.Name = "btnAddressAddon"
        Me.btnAddressAddon.Size = New System.Drawing.Size(83, 77)
        Me.btnAddressAddon.TabIndex = 46
        Me.btnAddressAddon.Text = "Address From AddOn"
        Me.btnAddressAddon.UseVisualStyleBackColor = False
        Me.btnAddressAddon.Visible = False
        '
        'btnAddChange
        '
        Me.btnAddChange.BackColor = System.Drawing.Color.White
        Me.btnAddChange.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnAddChange.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.btnAddChange.FlatAppearance.BorderSize = 3
        Me.btnAddChange.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAddChange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnAddChange.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddChange.ForeColor = System.Drawing.Color.Purple
        Me.btnAddChange.Location = New System.Drawing.Point(287, 592)
        Me.btnAddChange.Name = "btnAddChange"
        Me.btnAddChange.Size = New System.Drawing.Size(172, 30)
        Me.btnAddChange.TabIndex = 84
        Me.btnAddChange.TabStop = False
        Me.btnAddChange.Text = "Address Change"
        Me.btnAddChange.UseVisualStyleBackColor = False
        Me.btnAddChange.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.White
        Me.btnPrint.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnPrint.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.btnPrint.FlatAppearance.BorderSize = 3
        Me.btnPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnPrint.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.Purple
        Me.btnPrint.Location = New System.Drawing.Point(67, 592)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(71, 30)
        Me.btnPrint.TabIndex = 82
        Me.btnPrint.TabStop = False
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkOrange
        Me.Label11.Location = New System.Drawing.Point(505, 265)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 16)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "%"
        '
        'ESPLTBDealerAmt
        '
        Me.ESPLTBDealerAmt.AllowDecimalSeparator = True
        Me.ESPLTBDealerAmt.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBDealerAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBDealerAmt.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBDealerAmt.CustomCharacterString = Nothing
        Me.ESPLTBDealerAmt.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBDealerAmt.Enabled = False
        Me.ESPLTBDealerAmt.ErrorMessage = Nothing
        Me.ESPLTBDealerAmt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBDealerAmt.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBDealerAmt.Location = New System.Drawing.Point(377, 293)
        Me.ESPLTBDealerAmt.Mandatory = True
        Me.ESPLTBDealerAmt.Name = "ESPLTBDealerAmt"
        Me.ESPLTBDealerAmt.RegularExpression = ""
        Me.ESPLTBDealerAmt.Size = New System.Drawing.Size(125, 23)
        Me.ESPLTBDealerAmt.TabIndex = 31
        Me.ESPLTBDealerAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ESPLTBDealerComm
        '
        Me.ESPLTBDealerComm.AllowDecimalSeparator = True
        Me.ESPLTBDealerComm.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBDealerComm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBDealerComm.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBDealerComm.CustomCharacterString = Nothing
        Me.ESPLTBDealerComm.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBDealerComm.ErrorMessage = Nothing
        Me.ESPLTBDealerComm.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBDealerComm.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBDealerComm.Location = New System.Drawing.Point(452, 263)
        Me.ESPLTBDealerComm.Name = "ESPLTBDealerComm"
        Me.ESPLTBDealerComm.RegularExpression = ""
        Me.ESPLTBDealerComm.Size = New System.Drawing.Size(51, 23)
        Me.ESPLTBDealerComm.TabIndex = 29
        Me.ESPLTBDealerComm.TabStop = False
        Me.ESPLTBDealerComm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDealer
        '
        Me.lblDealer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDealer.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblDealer.Location = New System.Drawing.Point(310, 266)
        Me.lblDealer.Name = "lblDealer"
        Me.lblDealer.Size = New System.Drawing.Size(138, 19)
        Me.lblDealer.TabIndex = 28
        Me.lblDealer.Text = "Dealer"
        Me.lblDealer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label10.Location = New System.Drawing.Point(506, 206)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(25, 16)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "%"
        '
        'ESPLTBSManAmt
        '
        Me.ESPLTBSManAmt.AllowDecimalSeparator = True
        Me.ESPLTBSManAmt.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBSManAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBSManAmt.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBSManAmt.CustomCharacterString = Nothing
        Me.ESPLTBSManAmt.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBSManAmt.Enabled = False
        Me.ESPLTBSManAmt.ErrorMessage = Nothing
        Me.ESPLTBSManAmt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBSManAmt.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBSManAmt.Location = New System.Drawing.Point(378, 234)
        Me.ESPLTBSManAmt.Mandatory = True
        Me.ESPLTBSManAmt.Name = "ESPLTBSManAmt"
        Me.ESPLTBSManAmt.RegularExpression = ""
        Me.ESPLTBSManAmt.Size = New System.Drawing.Size(125, 23)
        Me.ESPLTBSManAmt.TabIndex = 27
        Me.ESPLTBSManAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ESPLTBSManComm
        '
        Me.ESPLTBSManComm.AllowDecimalSeparator = True
        Me.ESPLTBSManComm.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBSManComm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBSManComm.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBSManComm.CustomCharacterString = Nothing
        Me.ESPLTBSManComm.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBSManComm.ErrorMessage = Nothing
        Me.ESPLTBSManComm.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBSManComm.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBSManComm.Location = New System.Drawing.Point(452, 204)
        Me.ESPLTBSManComm.Name = "ESPLTBSManComm"
        Me.ESPLTBSManComm.RegularExpression = ""
        Me.ESPLTBSManComm.Size = New System.Drawing.Size(51, 23)
        Me.ESPLTBSManComm.TabIndex = 25
        Me.ESPLTBSManComm.TabStop = False
        Me.ESPLTBSManComm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSMan
        '
        Me.lblSMan.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSMan.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblSMan.Location = New System.Drawing.Point(319, 207)
        Me.lblSMan.Name = "lblSMan"
        Me.lblSMan.Size = New System.Drawing.Size(129, 19)
        Me.lblSMan.TabIndex = 24
        Me.lblSMan.Text = "SMan"
        Me.lblSMan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkPDF
        '
        Me.chkPDF.AutoSize = True
        Me.chkPDF.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPDF.ForeColor = System.Drawing.Color.Black
        Me.chkPDF.Location = New System.Drawing.Point(7, 590)
        Me.chkPDF.Name = "chkPDF"
        Me.chkPDF.Size = New System.Drawing.Size(55, 20)
        Me.chkPDF.TabIndex = 80
        Me.chkPDF.TabStop = False
        Me.chkPDF.Text = "PDF"
        Me.chkPDF.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnSave.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.btnSave.FlatAppearance.BorderSize = 3
        Me.btnSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Purple
        Me.btnSave.Location = New System.Drawing.Point(460, 592)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(69, 30)
        Me.btnSave.TabIndex = 47
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'lblCentral
        '
        Me.lblCentral.AutoSize = True
        Me.lblCentral.BackColor = System.Drawing.Color.Transparent
        Me.lblCentral.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCentral.ForeColor = System.Drawing.Color.Red
        Me.lblCentral.Location = New System.Drawing.Point(166, 135)
        Me.lblCentral.Name = "lblCentral"
        Me.lblCentral.Size = New System.Drawing.Size(74, 25)
        Me.lblCentral.TabIndex = 16
        Me.lblCentral.Text = "Central"
        Me.lblCentral.Visible = False
        '
        'lblTR
        '
        Me.lblTR.AutoSize = True
        Me.lblTR.BackColor = System.Drawing.Color.Transparent
        Me.lblTR.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTR.ForeColor = System.Drawing.Color.Purple
        Me.lblTR.Location = New System.Drawing.Point(165, 7)
        Me.lblTR.Name = "lblTR"
        Me.lblTR.Size = New System.Drawing.Size(136, 23)
        Me.lblTR.TabIndex = 4
        Me.lblTR.Text = "Tax Invoice"
        '
        'ESPLTBNarr10
        '
        Me.ESPLTBNarr10.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr10.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr10.CustomCharacterString = Nothing
        Me.ESPLTBNarr10.ErrorMessage = Nothing
        Me.ESPLTBNarr10.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr10.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr10.Location = New System.Drawing.Point(7, 563)
        Me.ESPLTBNarr10.MaxLength = 50
        Me.ESPLTBNarr10.Name = "ESPLTBNarr10"
        Me.ESPLTBNarr10.RegularExpression = ""
        Me.ESPLTBNarr10.Size = New System.Drawing.Size(521, 26)
        Me.ESPLTBNarr10.TabIndex = 41
        '
        'ESPLTBNarr9
        '
        Me.ESPLTBNarr9.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr9.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr9.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr9.CustomCharacterString = Nothing
        Me.ESPLTBNarr9.ErrorMessage = Nothing
        Me.ESPLTBNarr9.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr9.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr9.Location = New System.Drawing.Point(7, 536)
        Me.ESPLTBNarr9.MaxLength = 50
        Me.ESPLTBNarr9.Name = "ESPLTBNarr9"
        Me.ESPLTBNarr9.RegularExpression = ""
        Me.ESPLTBNarr9.Size = New System.Drawing.Size(521, 26)
        Me.ESPLTBNarr9.TabIndex = 40
        '
        'ESPLTBNarr8
        '
        Me.ESPLTBNarr8.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr8.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr8.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr8.CustomCharacterString = Nothing
        Me.ESPLTBNarr8.ErrorMessage = Nothing
        Me.ESPLTBNarr8.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr8.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr8.Location = New System.Drawing.Point(7, 509)
        Me.ESPLTBNarr8.MaxLength = 50
        Me.ESPLTBNarr8.Name = "ESPLTBNarr8"
        Me.ESPLTBNarr8.RegularExpression = ""
        Me.ESPLTBNarr8.Size = New System.Drawing.Size(521, 26)
        Me.ESPLTBNarr8.TabIndex = 39
        '
        'ESPLTBNarr7
        '
        Me.ESPLTBNarr7.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr7.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr7.CustomCharacterString = Nothing
        Me.ESPLTBNarr7.ErrorMessage = Nothing
        Me.ESPLTBNarr7.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr7.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr7.Location = New System.Drawing.Point(7, 482)
        Me.ESPLTBNarr7.MaxLength = 50
        Me.ESPLTBNarr7.Name = "ESPLTBNarr7"
        Me.ESPLTBNarr7.RegularExpression = ""
        Me.ESPLTBNarr7.Size = New System.Drawing.Size(521, 26)
        Me.ESPLTBNarr7.TabIndex = 38
        '
        'ESPLTBNarr6
        '
        Me.ESPLTBNarr6.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr6.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr6.CustomCharacterString = Nothing
        Me.ESPLTBNarr6.ErrorMessage = Nothing
        Me.ESPLTBNarr6.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr6.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr6.Location = New System.Drawing.Point(7, 455)
        Me.ESPLTBNarr6.MaxLength = 50
        Me.ESPLTBNarr6.Name = "ESPLTBNarr6"
        Me.ESPLTBNarr6.RegularExpression = ""
        Me.ESPLTBNarr6.Size = New System.Drawing.Size(521, 26)
        Me.ESPLTBNarr6.TabIndex = 37
        '
        'ESPLTBNarr5
        '
        Me.ESPLTBNarr5.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr5.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr5.CustomCharacterString = Nothing
        Me.ESPLTBNarr5.ErrorMessage = Nothing
        Me.ESPLTBNarr5.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr5.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr5.Location = New System.Drawing.Point(7, 428)
        Me.ESPLTBNarr5.MaxLength = 50
        Me.ESPLTBNarr5.Name = "ESPLTBNarr5"
        Me.ESPLTBNarr5.RegularExpression = ""
        Me.ESPLTBNarr5.Size = New System.Drawing.Size(521, 26)
        Me.ESPLTBNarr5.TabIndex = 36
        '
        'ESPLTBNarr4
        '
        Me.ESPLTBNarr4.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr4.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr4.CustomCharacterString = Nothing
        Me.ESPLTBNarr4.ErrorMessage = Nothing
        Me.ESPLTBNarr4.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr4.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr4.Location = New System.Drawing.Point(7, 401)
        Me.ESPLTBNarr4.MaxLength = 50
        Me.ESPLTBNarr4.Name = "ESPLTBNarr4"
        Me.ESPLTBNarr4.RegularExpression = ""
        Me.ESPLTBNarr4.Size = New System.Drawing.Size(521, 26)
        Me.ESPLTBNarr4.TabIndex = 35
        '
        'ESPLTBNarr3
        '
        Me.ESPLTBNarr3.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr3.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr3.CustomCharacterString = Nothing
        Me.ESPLTBNarr3.ErrorMessage = Nothing
        Me.ESPLTBNarr3.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr3.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr3.Location = New System.Drawing.Point(7, 374)
        Me.ESPLTBNarr3.MaxLength = 50
        Me.ESPLTBNarr3.Name = "ESPLTBNarr3"
        Me.ESPLTBNarr3.RegularExpression = ""
        Me.ESPLTBNarr3.Size = New System.Drawing.Size(521, 26)
        Me.ESPLTBNarr3.TabIndex = 34
        '
        'ESPLTBNarr2
        '
        Me.ESPLTBNarr2.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr2.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr2.CustomCharacterString = Nothing
        Me.ESPLTBNarr2.ErrorMessage = Nothing
        Me.ESPLTBNarr2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr2.Location = New System.Drawing.Point(7, 347)
        Me.ESPLTBNarr2.MaxLength = 50
        Me.ESPLTBNarr2.Name = "ESPLTBNarr2"
        Me.ESPLTBNarr2.RegularExpression = ""
        Me.ESPLTBNarr2.Size = New System.Drawing.Size(521, 26)
        Me.ESPLTBNarr2.TabIndex = 33
        '
        'ESPLTBNarr1
        '
        Me.ESPLTBNarr1.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr1.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr1.CustomCharacterString = Nothing
        Me.ESPLTBNarr1.ErrorMessage = Nothing
        Me.ESPLTBNarr1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr1.Location = New System.Drawing.Point(7, 320)
        Me.ESPLTBNarr1.MaxLength = 50
        Me.ESPLTBNarr1.Name = "ESPLTBNarr1"
        Me.ESPLTBNarr1.RegularExpression = ""
        Me.ESPLTBNarr1.Size = New System.Drawing.Size(521, 26)
        Me.ESPLTBNarr1.TabIndex = 32
        '
        'ESPLTBBillAmt
        '
        Me.ESPLTBBillAmt.AllowDecimalSeparator = True
        Me.ESPLTBBillAmt.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBBillAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBBillAmt.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBBillAmt.CustomCharacterString = Nothing
        Me.ESPLTBBillAmt.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBBillAmt.Enabled = False
        Me.ESPLTBBillAmt.ErrorMessage = Nothing
        Me.ESPLTBBillAmt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBBillAmt.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBBillAmt.Location = New System.Drawing.Point(378, 175)
        Me.ESPLTBBillAmt.Mandatory = True
        Me.ESPLTBBillAmt.Name = "ESPLTBBillAmt"
        Me.ESPLTBBillAmt.RegularExpression = ""
        Me.ESPLTBBillAmt.Size = New System.Drawing.Size(125, 23)
        Me.ESPLTBBillAmt.TabIndex = 23
        Me.ESPLTBBillAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(300, 178)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 16)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Bill Amt. : "
        '
        'ESPLTBTaxAmt
        '
        Me.ESPLTBTaxAmt.AllowDecimalSeparator = True
        Me.ESPLTBTaxAmt.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBTaxAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBTaxAmt.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBTaxAmt.CustomCharacterString = Nothing
        Me.ESPLTBTaxAmt.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBTaxAmt.Enabled = False
        Me.ESPLTBTaxAmt.ErrorMessage = Nothing
        Me.ESPLTBTaxAmt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBTaxAmt.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBTaxAmt.Location = New System.Drawing.Point(378, 116)
        Me.ESPLTBTaxAmt.Mandatory = True
        Me.ESPLTBTaxAmt.Name = "ESPLTBTaxAmt"
        Me.ESPLTBTaxAmt.RegularExpression = ""
        Me.ESPLTBTaxAmt.Size = New System.Drawing.Size(125, 23)
        Me.ESPLTBTaxAmt.TabIndex = 21
        Me.ESPLTBTaxAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(296, 119)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 16)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Tax Amt. : "
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(324, 149)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 16)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "R-Off :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBAmt
        '
        Me.ESPLTBAmt.AllowDecimalSeparator = True
        Me.ESPLTBAmt.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAmt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAmt.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBAmt.CustomCharacterString = Nothing
        Me.ESPLTBAmt.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBAmt.Enabled = False
        Me.ESPLTBAmt.ErrorMessage = Nothing
        Me.ESPLTBAmt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAmt.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAmt.Location = New System.Drawing.Point(378, 86)
        Me.ESPLTBAmt.Mandatory = True
        Me.ESPLTBAmt.Name = "ESPLTBAmt"
        Me.ESPLTBAmt.RegularExpression = ""
        Me.ESPLTBAmt.Size = New System.Drawing.Size(125, 23)
        Me.ESPLTBAmt.TabIndex = 15
        Me.ESPLTBAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(326, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Amt. : "
        '
        'ESPLTBRate
        '
        Me.ESPLTBRate.AllowDecimalSeparator = True
        Me.ESPLTBRate.AllowMinus = True
        Me.ESPLTBRate.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBRate.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBRate.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBRate.CustomCharacterString = Nothing
        Me.ESPLTBRate.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBRate.ErrorMessage = Nothing
        Me.ESPLTBRate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBRate.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBRate.Location = New System.Drawing.Point(378, 56)
        Me.ESPLTBRate.MaxLength = 10
        Me.ESPLTBRate.Name = "ESPLTBRate"
        Me.ESPLTBRate.RegularExpression = ""
        Me.ESPLTBRate.Size = New System.Drawing.Size(125, 23)
        Me.ESPLTBRate.TabIndex = 13
        Me.ESPLTBRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(328, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "&Rate : "
        '
        'ESPLTBQty
        '
        Me.ESPLTBQty.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBQty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBQty.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBQty.CustomCharacterString = Nothing
        Me.ESPLTBQty.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBQty.ErrorMessage = Nothing
        Me.ESPLTBQty.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBQty.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBQty.Location = New System.Drawing.Point(249, 105)
        Me.ESPLTBQty.Mandatory = True
        Me.ESPLTBQty.Name = "ESPLTBQty"
        Me.ESPLTBQty.RegularExpression = ""
        Me.ESPLTBQty.Size = New System.Drawing.Size(42, 23)
        Me.ESPLTBQty.TabIndex = 7
        Me.ESPLTBQty.TabStop = False
        Me.ESPLTBQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(196, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "&Qty. : "
        '
        'lblDay
        '
        Me.lblDay.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDay.ForeColor = System.Drawing.Color.Black
        Me.lblDay.Location = New System.Drawing.Point(160, 83)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(143, 22)
        Me.lblDay.TabIndex = 7
        Me.lblDay.Text = "DAY"
        '
        'dtDate
        '
        Me.dtDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDate.Location = New System.Drawing.Point(170, 57)
        Me.dtDate.Name = "dtDate"
        Me.dtDate.Size = New System.Drawing.Size(140, 23)
        Me.dtDate.TabIndex = 6
        Me.dtDate.Value = New Date(2014, 6, 21, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(120, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Date :"
        '
        'ESPLTBNo
        '
        Me.ESPLTBNo.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNo.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBNo.CustomCharacterString = Nothing
        Me.ESPLTBNo.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBNo.Enabled = False
        Me.ESPLTBNo.ErrorMessage = Nothing
        Me.ESPLTBNo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNo.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNo.Location = New System.Drawing.Point(378, 27)
        Me.ESPLTBNo.Mandatory = True
        Me.ESPLTBNo.Name = "ESPLTBNo"
        Me.ESPLTBNo.RegularExpression = ""
        Me.ESPLTBNo.Size = New System.Drawing.Size(125, 23)
        Me.ESPLTBNo.TabIndex = 9
        Me.ESPLTBNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(337, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "No. : "
        '
        'tmTR
        '
        Me.tmTR.Enabled = True
        Me.tmTR.Interval = 500
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.White
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnExit.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.btnExit.FlatAppearance.BorderSize = 3
        Me.btnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnExit.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Purple
        Me.btnExit.Location = New System.Drawing.Point(551, 823)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(84, 31)
        Me.btnExit.TabIndex = 48
        Me.btnExit.TabStop = False
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'gbCancelled
        '
        Me.gbCancelled.BackColor = System.Drawing.Color.Beige
        Me.gbCancelled.Controls.Add(Me.GridCancelled)
        Me.gbCancelled.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbCancelled.ForeColor = System.Drawing.Color.SeaShell
        Me.gbCancelled.Location = New System.Drawing.Point(911, 69)
        Me.gbCancelled.Name = "gbCancelled"
        Me.gbCancelled.Size = New System.Drawing.Size(321, 154)
        Me.gbCancelled.TabIndex = 7
        Me.gbCancelled.TabStop = False
        Me.gbCancelled.Text = "Cancelled Invoices"
        '
        'GridCancelled
        '
        Me.GridCancelled.AllowUserToResizeColumns = False
        Me.GridCancelled.AllowUserToResizeRows = False
        Me.GridCancelled.BackgroundColor = System.Drawing.Color.White
        Me.GridCancelled.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridCancelled.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridCancelled.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridCancelled.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridCancelled.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn6, Me.TAG})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridCancelled.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridCancelled.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridCancelled.EnableHeadersVisualStyles = False
        Me.GridCancelled.Location = New System.Drawing.Point(6, 15)
        Me.GridCancelled.Name = "GridCancelled"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridCancelled.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridCancelled.RowHeadersVisible = False
        Me.GridCancelled.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        Me.GridCancelled.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.GridCancelled.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridCancelled.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridCancelled.Size = New System.Drawing.Size(311, 133)
        Me.GridCancelled.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "DATE"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 110
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn2.HeaderText = "TYPE"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "VNO"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'TAG
        '
        Me.TAG.HeaderText = ""
        Me.TAG.Name = "TAG"
        Me.TAG.ReadOnly = True
        Me.TAG.Width = 30
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.White
        Me.btnDelete.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnDelete.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.btnDelete.FlatAppearance.BorderSize = 3
        Me.btnDelete.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnDelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnDelete.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Purple
        Me.btnDelete.Location = New System.Drawing.Point(638, 823)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(84, 31)
        Me.btnDelete.TabIndex = 8
        Me.btnDelete.TabStop = False
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = False
        Me.btnDelete.Visible = False
        '
        'gbAdj
        '
        Me.gbAdj.BackColor = System.Drawing.Color.Beige
        Me.gbAdj.Controls.Add(Me.lblBalance)
        Me.gbAdj.Controls.Add(Me.ESPLTBAdjEntry)
        Me.gbAdj.Controls.Add(Me.btnAdjSave)
        Me.gbAdj.Controls.Add(Me.GridAdj)
        Me.gbAdj.ForeColor = System.Drawing.Color.SlateBlue
        Me.gbAdj.Location = New System.Drawing.Point(551, 223)
        Me.gbAdj.Name = "gbAdj"
        Me.gbAdj.Size = New System.Drawing.Size(682, 325)
        Me.gbAdj.TabIndex = 5
        Me.gbAdj.TabStop = False
        '
        'lblBalance
        '
        Me.lblBalance.AutoSize = True
        Me.lblBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.ForeColor = System.Drawing.Color.Purple
        Me.lblBalance.Location = New System.Drawing.Point(554, 36)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(107, 24)
        Me.lblBalance.TabIndex = 2
        Me.lblBalance.Text = "lblBalance"
        Me.lblBalance.Visible = False
        '
        'ESPLTBAdjEntry
        '
        Me.ESPLTBAdjEntry.AdditionalBackKey = ESPLTextBox.ESPLTextBox._AdditionalBackKey.None
        Me.ESPLTBAdjEntry.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBAdjEntry.AllowDecimalSeparator = True
        Me.ESPLTBAdjEntry.BackColor = System.Drawing.Color.LemonChiffon
        Me.ESPLTBAdjEntry.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAdjEntry.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBAdjEntry.CustomCharacterString = Nothing
        Me.ESPLTBAdjEntry.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBAdjEntry.ErrorMessage = Nothing
        Me.ESPLTBAdjEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAdjEntry.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAdjEntry.Location = New System.Drawing.Point(379, 36)
        Me.ESPLTBAdjEntry.Name = "ESPLTBAdjEntry"
        Me.ESPLTBAdjEntry.RegularExpression = ""
        Me.ESPLTBAdjEntry.Size = New System.Drawing.Size(148, 22)
        Me.ESPLTBAdjEntry.TabIndex = 1
        Me.ESPLTBAdjEntry.TabStop = False
        Me.ESPLTBAdjEntry.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ESPLTBAdjEntry.Visible = False
        '
        'btnAdjSave
        '
        Me.btnAdjSave.BackColor = System.Drawing.Color.White
        Me.btnAdjSave.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnAdjSave.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.btnAdjSave.FlatAppearance.BorderSize = 3
        Me.btnAdjSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAdjSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnAdjSave.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdjSave.ForeColor = System.Drawing.Color.Purple
        Me.btnAdjSave.Location = New System.Drawing.Point(8, 270)
        Me.btnAdjSave.Name = "btnAdjSave"
        Me.btnAdjSave.Size = New System.Drawing.Size(105, 40)
        Me.btnAdjSave.TabIndex = 3
        Me.btnAdjSave.Text = "&Save"
        Me.btnAdjSave.UseVisualStyleBackColor = False
        '
        'GridAdj
        '
        Me.GridAdj.AllowUserToResizeColumns = False
        Me.GridAdj.AllowUserToResizeRows = False
        Me.GridAdj.BackgroundColor = System.Drawing.Color.White
        Me.GridAdj.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridAdj.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridAdj.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridAdj.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridAdj.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Dt, Me.TrnNo, Me.OsAmt, Me.AdjAmt, Me.SVtype, Me.SVno})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridAdj.DefaultCellStyle = DataGridViewCellStyle10
        Me.GridAdj.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridAdj.EnableHeadersVisualStyles = False
        Me.GridAdj.GridColor = System.Drawing.Color.Black
        Me.GridAdj.Location = New System.Drawing.Point(8, 13)
        Me.GridAdj.Name = "GridAdj"
        Me.GridAdj.RowHeadersVisible = False
        Me.GridAdj.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridAdj.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridAdj.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridAdj.Size = New System.Drawing.Size(540, 248)
        Me.GridAdj.TabIndex = 0
        Me.GridAdj.TabStop = False
        '
        'Dt
        '
        Me.Dt.HeaderText = "DATE"
        Me.Dt.Name = "Dt"
        Me.Dt.Width = 110
        '
        'TrnNo
        '
        Me.TrnNo.HeaderText = "TRN. NO."
        Me.TrnNo.Name = "TrnNo"
        Me.TrnNo.Width = 110
        '
        'OsAmt
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.OsAmt.DefaultCellStyle = DataGridViewCellStyle11
        Me.OsAmt.HeaderText = "OS.AMOUNT"
        Me.OsAmt.Name = "OsAmt"
        Me.OsAmt.Width = 150
        '
        'AdjAmt
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.AdjAmt.DefaultCellStyle = DataGridViewCellStyle12
        Me.AdjAmt.HeaderText = "ADJ.AMOUNT"
        Me.AdjAmt.Name = "AdjAmt"
        Me.AdjAmt.Width = 150
        '
        'SVtype
        '
        Me.SVtype.HeaderText = "Type"
        Me.SVtype.Name = "SVtype"
        '
        'SVno
        '
        Me.SVno.HeaderText = "No"
        Me.SVno.Name = "SVno"
        '
        'lblVatLck
        '
        Me.lblVatLck.AutoSize = True
        Me.lblVatLck.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVatLck.ForeColor = System.Drawing.Color.Blue
        Me.lblVatLck.Location = New System.Drawing.Point(18, 62)
        Me.lblVatLck.Name = "lblVatLck"
        Me.lblVatLck.Size = New System.Drawing.Size(77, 18)
        Me.lblVatLck.TabIndex = 4
        Me.lblVatLck.Text = "Label15"
        '
        'lblSaleLck
        '
        Me.lblSaleLck.AutoSize = True
        Me.lblSaleLck.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaleLck.ForeColor = System.Drawing.Color.Blue
        Me.lblSaleLck.Location = New System.Drawing.Point(18, 33)
        Me.lblSaleLck.Name = "lblSaleLck"
        Me.lblSaleLck.Size = New System.Drawing.Size(77, 18)
        Me.lblSaleLck.TabIndex = 4
        Me.lblSaleLck.Text = "Label15"
        '
        'lblinvname
        '
        Me.lblinvname.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblinvname.ForeColor = System.Drawing.Color.Purple
        Me.lblinvname.Location = New System.Drawing.Point(603, 11)
        Me.lblinvname.Name = "lblinvname"
        Me.lblinvname.Size = New System.Drawing.Size(648, 24)
        Me.lblinvname.TabIndex = 9
        Me.lblinvname.Text = "Label12"
        '
        'GpbNameAdd
        '
        Me.GpbNameAdd.BackColor = System.Drawing.Color.Beige
        Me.GpbNameAdd.Controls.Add(Me.lblMAdd2)
        Me.GpbNameAdd.Controls.Add(Me.lblMAdd1)
        Me.GpbNameAdd.Controls.Add(Me.lblMAdd)
        Me.GpbNameAdd.Controls.Add(Me.LblMName)
        Me.GpbNameAdd.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GpbNameAdd.ForeColor = System.Drawing.Color.SeaShell
        Me.GpbNameAdd.Location = New System.Drawing.Point(12, 85)
        Me.GpbNameAdd.Name = "GpbNameAdd"
        Me.GpbNameAdd.Size = New System.Drawing.Size(634, 132)
        Me.GpbNameAdd.TabIndex = 10
        Me.GpbNameAdd.TabStop = False
        Me.GpbNameAdd.Text = "Cancelled Invoices"
        Me.GpbNameAdd.Visible = False
        '
        'lblMAdd2
        '
        Me.lblMAdd2.AutoSize = True
        Me.lblMAdd2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMAdd2.ForeColor = System.Drawing.Color.Purple
        Me.lblMAdd2.Location = New System.Drawing.Point(19, 100)
        Me.lblMAdd2.Name = "lblMAdd2"
        Me.lblMAdd2.Size = New System.Drawing.Size(80, 16)
        Me.lblMAdd2.TabIndex = 11
        Me.lblMAdd2.Text = "Address 2"
        '
        'lblMAdd1
        '
        Me.lblMAdd1.AutoSize = True
        Me.lblMAdd1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMAdd1.ForeColor = System.Drawing.Color.Purple
        Me.lblMAdd1.Location = New System.Drawing.Point(19, 71)
        Me.lblMAdd1.Name = "lblMAdd1"
        Me.lblMAdd1.Size = New System.Drawing.Size(80, 16)
        Me.lblMAdd1.TabIndex = 10
        Me.lblMAdd1.Text = "Address 1"
        '
        'lblMAdd
        '
        Me.lblMAdd.AutoSize = True
        Me.lblMAdd.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMAdd.ForeColor = System.Drawing.Color.Purple
        Me.lblMAdd.Location = New System.Drawing.Point(19, 48)
        Me.lblMAdd.Name = "lblMAdd"
        Me.lblMAdd.Size = New System.Drawing.Size(67, 16)
        Me.lblMAdd.TabIndex = 9
        Me.lblMAdd.Text = "Address"
        '
        'LblMName
        '
        Me.LblMName.AutoSize = True
        Me.LblMName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMName.ForeColor = System.Drawing.Color.Purple
        Me.LblMName.Location = New System.Drawing.Point(19, 22)
        Me.LblMName.Name = "LblMName"
        Me.LblMName.Size = New System.Drawing.Size(50, 16)
        Me.LblMName.TabIndex = 8
        Me.LblMName.Text = "Name"
        '
        'lblCommLock
        '
        Me.lblCommLock.AutoSize = True
        Me.lblCommLock.Font = New System.Drawing.Font("Arial", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommLock.ForeColor = System.Drawing.Color.Red
        Me.lblCommLock.Location = New System.Drawing.Point(654, 45)
        Me.lblCommLock.Name = "lblCommLock"
        Me.lblCommLock.Size = New System.Drawing.Size(240, 32)
        Me.lblCommLock.TabIndex = 11
        Me.lblCommLock.Text = "Commission Paid"
        Me.lblCommLock.Visible = False
        '
        'lblDateLocked
        '
        Me.lblDateLocked.AutoSize = True
        Me.lblDateLocked.Font = New System.Drawing.Font("Arial", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateLocked.ForeColor = System.Drawing.Color.Red
        Me.lblDateLocked.Location = New System.Drawing.Point(454, 45)
        Me.lblDateLocked.Name = "lblDateLocked"
        Me.lblDateLocked.Size = New System.Drawing.Size(174, 32)
        Me.lblDateLocked.TabIndex = 12
        Me.lblDateLocked.Text = "Date Locked"
        Me.lblDateLocked.Visible = False
        '
        'lblAmtPaid
        '
        Me.lblAmtPaid.AutoSize = True
        Me.lblAmtPaid.Font = New System.Drawing.Font("Arial", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtPaid.ForeColor = System.Drawing.Color.Red
        Me.lblAmtPaid.Location = New System.Drawing.Point(933, 34)
        Me.lblAmtPaid.Name = "lblAmtPaid"
        Me.lblAmtPaid.Size = New System.Drawing.Size(197, 32)
        Me.lblAmtPaid.TabIndex = 13
        Me.lblAmtPaid.Text = "Amount Recd."
        Me.lblAmtPaid.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Beige
        Me.GroupBox2.Controls.Add(Me.txtRemarks)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Location = New System.Drawing.Point(550, 771)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(684, 47)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        '
        'txtRemarks
        '
        Me.txtRemarks.BackColor = System.Drawing.Color.LightCyan
        Me.txtRemarks.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRemarks.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtRemarks.Location = New System.Drawing.Point(82, 14)
        Me.txtRemarks.MaxLength = 50
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(597, 23)
        Me.txtRemarks.TabIndex = 15
        Me.txtRemarks.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(1, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 16)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Remarks :"
        '
        'btnSetMark
        '
        Me.btnSetMark.BackColor = System.Drawing.Color.White
        Me.btnSetMark.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnSetMark.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.btnSetMark.FlatAppearance.BorderSize = 3
        Me.btnSetMark.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnSetMark.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnSetMark.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetMark.ForeColor = System.Drawing.Color.Purple
        Me.btnSetMark.Location = New System.Drawing.Point(1079, 823)
        Me.btnSetMark.Name = "btnSetMark"
        Me.btnSetMark.Size = New System.Drawing.Size(155, 31)
        Me.btnSetMark.TabIndex = 8
        Me.btnSetMark.TabStop = False
        Me.btnSetMark.Text = "Set New Mark"
        Me.btnSetMark.UseVisualStyleBackColor = False
        Me.btnSetMark.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Beige
        Me.GroupBox3.Controls.Add(Me.lblSaleLck)
        Me.GroupBox3.Controls.Add(Me.lblFinyr)
        Me.GroupBox3.Controls.Add(Me.lblVatLck)
        Me.GroupBox3.Location = New System.Drawing.Point(551, 550)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(682, 217)
        Me.GroupBox3.TabIndex = 15
        Me.GroupBox3.TabStop = False
        '
        'lblFinyr
        '
        Me.lblFinyr.AutoSize = True
        Me.lblFinyr.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinyr.ForeColor = System.Drawing.Color.Blue
        Me.lblFinyr.Location = New System.Drawing.Point(18, 94)
        Me.lblFinyr.Name = "lblFinyr"
        Me.lblFinyr.Size = New System.Drawing.Size(77, 18)
        Me.lblFinyr.TabIndex = 4
        Me.lblFinyr.Text = "Label15"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(53, 29)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 15)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "GSTIN :"
        '
        'lblGSTIN
        '
        Me.lblGSTIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGSTIN.ForeColor = System.Drawing.Color.Blue
        Me.lblGSTIN.Location = New System.Drawing.Point(116, 28)
        Me.lblGSTIN.Name = "lblGSTIN"
        Me.lblGSTIN.Size = New System.Drawing.Size(156, 23)
        Me.lblGSTIN.TabIndex = 19
        Me.lblGSTIN.Text = "GSTIN"
        '
        'btnCopyInv
        '
        Me.btnCopyInv.BackColor = System.Drawing.Color.White
        Me.btnCopyInv.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnCopyInv.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.btnCopyInv.FlatAppearance.BorderSize = 3
        Me.btnCopyInv.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnCopyInv.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnCopyInv.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopyInv.ForeColor = System.Drawing.Color.Purple
        Me.btnCopyInv.Location = New System.Drawing.Point(857, 825)
        Me.btnCopyInv.Name = "btnCopyInv"
        Me.btnCopyInv.Size = New System.Drawing.Size(84, 31)
        Me.btnCopyInv.TabIndex = 20
        Me.btnCopyInv.TabStop = False
        Me.btnCopyInv.Text = "Copy"
        Me.btnCopyInv.UseVisualStyleBackColor = False
        '
        'lblEInvoiceGenerated
        '
        Me.lblEInvoiceGenerated.AutoSize = True
        Me.lblEInvoiceGenerated.Font = New System.Drawing.Font("Arial", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEInvoiceGenerated.ForeColor = System.Drawing.Color.Red
        Me.lblEInvoiceGenerated.Location = New System.Drawing.Point(1155, 29)
        Me.lblEInvoiceGenerated.Name = "lblEInvoiceGenerated"
        Me.lblEInvoiceGenerated.Size = New System.Drawing.Size(263, 32)
        Me.lblEInvoiceGenerated.TabIndex = 49
        Me.lblEInvoiceGenerated.Text = "eInvoice Generated"
        Me.lblEInvoiceGenerated.Visible = False
        '
        'frmSale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1476, 913)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblEInvoiceGenerated)
        Me.Controls.Add(Me.btnCopyInv)
        Me.Controls.Add(Me.lblGSTIN)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lblAmtPaid)
        Me.Controls.Add(Me.lblCommLock)
        Me.Controls.Add(Me.lblDateLocked)
        Me.Controls.Add(Me.GpbNameAdd)
        Me.Controls.Add(Me.lblinvname)
        Me.Controls.Add(Me.btnSetMark)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.gbCancelled)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lblDetails)
        Me.Controls.Add(Me.lblPartyName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gbUF)
        Me.Controls.Add(Me.gbEntry)
        Me.Controls.Add(Me.gbAdj)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmSale"
        Me.Text = "Sale"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gbUF.ResumeLayout(False)
        CType(Me.GridUF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbEntry.ResumeLayout(False)
        Me.gbEntry.PerformLayout()
        Me.GrpGST.ResumeLayout(False)
        Me.GrpGST.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbCancelled.ResumeLayout(False)
        CType(Me.GridCancelled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbAdj.ResumeLayout(False)
        Me.gbAdj.PerformLayout()
        CType(Me.GridAdj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GpbNameAdd.ResumeLayout(False)
        Me.GpbNameAdd.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
