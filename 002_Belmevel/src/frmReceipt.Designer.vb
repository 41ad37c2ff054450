Partial Class frmReceipt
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
        Me.gbUF = New System.Windows.Forms.GroupBox()
        Me.GridUF = New HandledKeyGridView()
        Me.Vdt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vtype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrTotAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Narr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.eInvCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.eInvPeriod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Users = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblPartyName = New System.Windows.Forms.Label()
        Me.gbEntry = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblTotalDue = New System.Windows.Forms.Label()
        Me.lblDesc = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblServerdate = New System.Windows.Forms.Label()
        Me.ListOptions = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RbBadDebts = New System.Windows.Forms.RadioButton()
        Me.rbByDealer = New System.Windows.Forms.RadioButton()
        Me.rbTds = New System.Windows.Forms.RadioButton()
        Me.rbAdjustment = New System.Windows.Forms.RadioButton()
        Me.rbCheque = New System.Windows.Forms.RadioButton()
        Me.rbCash = New System.Windows.Forms.RadioButton()
        Me.rbPettyCash = New System.Windows.Forms.RadioButton()
        Me.dtChq = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ESPLTBChqNo = New ESPLTextBox.ESPLTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnSuspense = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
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
        Me.ESPLTBAmount = New ESPLTextBox.ESPLTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblDay = New System.Windows.Forms.Label()
        Me.dtDate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ESPLTBNo = New ESPLTextBox.ESPLTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.gbAdj = New System.Windows.Forms.GroupBox()
        Me.lblCustomer = New System.Windows.Forms.Label()
        Me.ESPLTBCustName = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBCustCode = New ESPLTextBox.ESPLTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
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
        Me.PartyName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdjSlcd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdjAcno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.gbSuspense = New System.Windows.Forms.GroupBox()
        Me.lblRemarks = New System.Windows.Forms.Label()
        Me.btnExitSusp = New System.Windows.Forms.Button()
        Me.GridSuspense = New System.Windows.Forms.DataGridView()
        Me.GrDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrCheque = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrNarr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrVno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnICICIRecon = New System.Windows.Forms.Button()
        Me.gbICICIRecon = New System.Windows.Forms.GroupBox()
        Me.btnBrUpdate = New System.Windows.Forms.Button()
        Me.btnBrExit = New System.Windows.Forms.Button()
        Me.GridICICIRecon = New System.Windows.Forms.DataGridView()
        Me.BrDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrPartyName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrGstVno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrBilldate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrBillAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrBalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrRecdAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrTag = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.BrRemarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrVtype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrVno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrVdt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrAcno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chkICICIBank = New System.Windows.Forms.CheckBox()
        Me.gbUF.SuspendLayout()
        CType(Me.GridUF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbEntry.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbAdj.SuspendLayout()
        CType(Me.GridAdj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSuspense.SuspendLayout()
        CType(Me.GridSuspense, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbICICIRecon.SuspendLayout()
        CType(Me.GridICICIRecon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbUF
        '
        Me.gbUF.BackColor = System.Drawing.Color.Beige
        Me.gbUF.Controls.Add(Me.GridUF)
        Me.gbUF.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbUF.ForeColor = System.Drawing.Color.Indigo
        Me.gbUF.Location = New System.Drawing.Point(12, 53)
        Me.gbUF.Name = "gbUF"
        Me.gbUF.Size = New System.Drawing.Size(1245, 130)
        Me.gbUF.TabIndex = 2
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
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridUF.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridUF.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridUF.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Vdt, Me.No, Me.Amount, Me.Vtype, Me.Vno, Me.GrTotAmt, Me.Narr, Me.eInvCount, Me.eInvPeriod, Me.Status, Me.Users})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Indigo
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridUF.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridUF.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridUF.EnableHeadersVisualStyles = False
        Me.GridUF.GridColor = System.Drawing.Color.Black
        Me.GridUF.Location = New System.Drawing.Point(8, 13)
        Me.GridUF.Name = "GridUF"
        Me.GridUF.RowHeadersVisible = False
        Me.GridUF.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridUF.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridUF.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridUF.Size = New System.Drawing.Size(1229, 114)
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
        'Vtype
        '
        Me.Vtype.HeaderText = "Vtype"
        Me.Vtype.Name = "Vtype"
        Me.Vtype.Visible = False
        '
        'Vno
        '
        Me.Vno.HeaderText = "Vno"
        Me.Vno.Name = "Vno"
        Me.Vno.Visible = False
        '
        'GrTotAmt
        '
        Me.GrTotAmt.HeaderText = "TotalAmt"
        Me.GrTotAmt.Name = "GrTotAmt"
        Me.GrTotAmt.Visible = False
        '
        'Narr
        '
        Me.Narr.HeaderText = "Narration"
        Me.Narr.Name = "Narr"
        Me.Narr.Width = 890
        '
        'eInvCount
        '
        Me.eInvCount.HeaderText = "eInvCount"
        Me.eInvCount.Name = "eInvCount"
        '
        'eInvPeriod
        '
        Me.eInvPeriod.HeaderText = "eInvPeriod"
        Me.eInvPeriod.Name = "eInvPeriod"
        '
        'Status
        '
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        '
        'Users
        '
        Me.Users.HeaderText = "Users"
        Me.Users.Name = "Users"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(14, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Party Name :"
        '
        'lblPartyName
        '
        Me.lblPartyName.AutoSize = True
        Me.lblPartyName.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartyName.ForeColor = System.Drawing.Color.Red
        Me.lblPartyName.Location = New System.Drawing.Point(138, 11)
        Me.lblPartyName.Name = "lblPartyName"
        Me.lblPartyName.Size = New System.Drawing.Size(0, 22)
        Me.lblPartyName.TabIndex = 1
        '
        'gbEntry
        '
        Me.gbEntry.BackColor = System.Drawing.Color.Beige
        Me.gbEntry.Controls.Add(Me.chkICICIBank)
        Me.gbEntry.Controls.Add(Me.Label12)
        Me.gbEntry.Controls.Add(Me.lblTotalDue)
        Me.gbEntry.Controls.Add(Me.lblDesc)
        Me.gbEntry.Controls.Add(Me.Label10)
        Me.gbEntry.Controls.Add(Me.lblServerdate)
        Me.gbEntry.Controls.Add(Me.ListOptions)
        Me.gbEntry.Controls.Add(Me.GroupBox1)
        Me.gbEntry.Controls.Add(Me.dtChq)
        Me.gbEntry.Controls.Add(Me.Label6)
        Me.gbEntry.Controls.Add(Me.ESPLTBChqNo)
        Me.gbEntry.Controls.Add(Me.Label3)
        Me.gbEntry.Controls.Add(Me.btnSuspense)
        Me.gbEntry.Controls.Add(Me.btnSave)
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
        Me.gbEntry.Controls.Add(Me.ESPLTBAmount)
        Me.gbEntry.Controls.Add(Me.Label5)
        Me.gbEntry.Controls.Add(Me.lblDay)
        Me.gbEntry.Controls.Add(Me.dtDate)
        Me.gbEntry.Controls.Add(Me.Label2)
        Me.gbEntry.Controls.Add(Me.ESPLTBNo)
        Me.gbEntry.Controls.Add(Me.Label4)
        Me.gbEntry.Location = New System.Drawing.Point(12, 186)
        Me.gbEntry.Name = "gbEntry"
        Me.gbEntry.Size = New System.Drawing.Size(575, 605)
        Me.gbEntry.TabIndex = 3
        Me.gbEntry.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(126, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 16)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "Total Due :"
        '
        'lblTotalDue
        '
        Me.lblTotalDue.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalDue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotalDue.Location = New System.Drawing.Point(208, 10)
        Me.lblTotalDue.Name = "lblTotalDue"
        Me.lblTotalDue.Size = New System.Drawing.Size(118, 16)
        Me.lblTotalDue.TabIndex = 34
        Me.lblTotalDue.Text = "Total Due"
        Me.lblTotalDue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDesc
        '
        Me.lblDesc.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc.ForeColor = System.Drawing.Color.Maroon
        Me.lblDesc.Location = New System.Drawing.Point(130, 269)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(424, 16)
        Me.lblDesc.TabIndex = 33
        Me.lblDesc.Text = "lblDEsc"
        Me.lblDesc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 34)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 19)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Server Date:"
        '
        'lblServerdate
        '
        Me.lblServerdate.AutoSize = True
        Me.lblServerdate.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServerdate.ForeColor = System.Drawing.Color.Black
        Me.lblServerdate.Location = New System.Drawing.Point(109, 34)
        Me.lblServerdate.Name = "lblServerdate"
        Me.lblServerdate.Size = New System.Drawing.Size(91, 19)
        Me.lblServerdate.TabIndex = 31
        Me.lblServerdate.Text = "ServerDate "
        '
        'ListOptions
        '
        Me.ListOptions.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListOptions.FormattingEnabled = True
        Me.ListOptions.ItemHeight = 16
        Me.ListOptions.Location = New System.Drawing.Point(194, 341)
        Me.ListOptions.Name = "ListOptions"
        Me.ListOptions.Size = New System.Drawing.Size(360, 84)
        Me.ListOptions.TabIndex = 30
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GroupBox1.Controls.Add(Me.RbBadDebts)
        Me.GroupBox1.Controls.Add(Me.rbByDealer)
        Me.GroupBox1.Controls.Add(Me.rbTds)
        Me.GroupBox1.Controls.Add(Me.rbAdjustment)
        Me.GroupBox1.Controls.Add(Me.rbCheque)
        Me.GroupBox1.Controls.Add(Me.rbCash)
        Me.GroupBox1.Controls.Add(Me.rbPettyCash)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 84)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(114, 204)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'RbBadDebts
        '
        Me.RbBadDebts.AutoSize = True
        Me.RbBadDebts.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RbBadDebts.Enabled = False
        Me.RbBadDebts.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbBadDebts.ForeColor = System.Drawing.Color.Black
        Me.RbBadDebts.Location = New System.Drawing.Point(4, 167)
        Me.RbBadDebts.Name = "RbBadDebts"
        Me.RbBadDebts.Size = New System.Drawing.Size(98, 23)
        Me.RbBadDebts.TabIndex = 11
        Me.RbBadDebts.Text = "Bad Debts"
        Me.RbBadDebts.UseVisualStyleBackColor = True
        '
        'rbByDealer
        '
        Me.rbByDealer.AutoSize = True
        Me.rbByDealer.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbByDealer.Enabled = False
        Me.rbByDealer.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbByDealer.ForeColor = System.Drawing.Color.Black
        Me.rbByDealer.Location = New System.Drawing.Point(6, 142)
        Me.rbByDealer.Name = "rbByDealer"
        Me.rbByDealer.Size = New System.Drawing.Size(96, 23)
        Me.rbByDealer.TabIndex = 10
        Me.rbByDealer.Text = "By Dealer"
        Me.rbByDealer.UseVisualStyleBackColor = True
        '
        'rbTds
        '
        Me.rbTds.AutoSize = True
        Me.rbTds.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbTds.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTds.ForeColor = System.Drawing.Color.Black
        Me.rbTds.Location = New System.Drawing.Point(44, 89)
        Me.rbTds.Name = "rbTds"
        Me.rbTds.Size = New System.Drawing.Size(58, 23)
        Me.rbTds.TabIndex = 9
        Me.rbTds.TabStop = True
        Me.rbTds.Text = "TDS"
        Me.rbTds.UseVisualStyleBackColor = True
        '
        'rbAdjustment
        '
        Me.rbAdjustment.AutoSize = True
        Me.rbAdjustment.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbAdjustment.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAdjustment.ForeColor = System.Drawing.Color.Black
        Me.rbAdjustment.Location = New System.Drawing.Point(16, 63)
        Me.rbAdjustment.Name = "rbAdjustment"
        Me.rbAdjustment.Size = New System.Drawing.Size(86, 23)
        Me.rbAdjustment.TabIndex = 7
        Me.rbAdjustment.TabStop = True
        Me.rbAdjustment.Text = "Discount"
        Me.rbAdjustment.UseVisualStyleBackColor = True
        '
        'rbCheque
        '
        Me.rbCheque.AutoSize = True
        Me.rbCheque.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbCheque.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCheque.ForeColor = System.Drawing.Color.Black
        Me.rbCheque.Location = New System.Drawing.Point(24, 13)
        Me.rbCheque.Name = "rbCheque"
        Me.rbCheque.Size = New System.Drawing.Size(78, 23)
        Me.rbCheque.TabIndex = 5
        Me.rbCheque.TabStop = True
        Me.rbCheque.Text = "Cheque"
        Me.rbCheque.UseVisualStyleBackColor = True
        '
        'rbCash
        '
        Me.rbCash.AutoSize = True
        Me.rbCash.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbCash.Checked = True
        Me.rbCash.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCash.ForeColor = System.Drawing.Color.Black
        Me.rbCash.Location = New System.Drawing.Point(41, 38)
        Me.rbCash.Name = "rbCash"
        Me.rbCash.Size = New System.Drawing.Size(61, 23)
        Me.rbCash.TabIndex = 6
        Me.rbCash.TabStop = True
        Me.rbCash.Text = "Cash"
        Me.rbCash.UseVisualStyleBackColor = True
        '
        'rbPettyCash
        '
        Me.rbPettyCash.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPettyCash.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPettyCash.ForeColor = System.Drawing.Color.Black
        Me.rbPettyCash.Location = New System.Drawing.Point(-2, 116)
        Me.rbPettyCash.Name = "rbPettyCash"
        Me.rbPettyCash.Size = New System.Drawing.Size(104, 23)
        Me.rbPettyCash.TabIndex = 8
        Me.rbPettyCash.Text = "Cancel"
        Me.rbPettyCash.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.rbPettyCash.UseVisualStyleBackColor = True
        '
        'dtChq
        '
        Me.dtChq.CustomFormat = "dd-MMM-yyyy"
        Me.dtChq.Enabled = False
        Me.dtChq.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtChq.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtChq.Location = New System.Drawing.Point(428, 92)
        Me.dtChq.Name = "dtChq"
        Me.dtChq.Size = New System.Drawing.Size(140, 23)
        Me.dtChq.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(377, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Date :"
        '
        'ESPLTBChqNo
        '
        Me.ESPLTBChqNo.AutoSkip = False
        Me.ESPLTBChqNo.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBChqNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBChqNo.CustomCharacterString = Nothing
        Me.ESPLTBChqNo.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBChqNo.Enabled = False
        Me.ESPLTBChqNo.ErrorMessage = Nothing
        Me.ESPLTBChqNo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBChqNo.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBChqNo.Location = New System.Drawing.Point(242, 93)
        Me.ESPLTBChqNo.Mandatory = True
        Me.ESPLTBChqNo.Name = "ESPLTBChqNo"
        Me.ESPLTBChqNo.RegularExpression = ""
        Me.ESPLTBChqNo.Size = New System.Drawing.Size(126, 23)
        Me.ESPLTBChqNo.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(140, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Che&que No. :"
        '
        'btnSuspense
        '
        Me.btnSuspense.BackColor = System.Drawing.Color.White
        Me.btnSuspense.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnSuspense.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.btnSuspense.FlatAppearance.BorderSize = 3
        Me.btnSuspense.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnSuspense.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnSuspense.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSuspense.ForeColor = System.Drawing.Color.Purple
        Me.btnSuspense.Location = New System.Drawing.Point(19, 565)
        Me.btnSuspense.Name = "btnSuspense"
        Me.btnSuspense.Size = New System.Drawing.Size(136, 31)
        Me.btnSuspense.TabIndex = 29
        Me.btnSuspense.TabStop = False
        Me.btnSuspense.Text = "From &Suspense"
        Me.btnSuspense.UseVisualStyleBackColor = False
        Me.btnSuspense.Visible = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnSave.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.btnSave.FlatAppearance.BorderSize = 3
        Me.btnSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Purple
        Me.btnSave.Location = New System.Drawing.Point(461, 565)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(93, 31)
        Me.btnSave.TabIndex = 29
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'ESPLTBNarr10
        '
        Me.ESPLTBNarr10.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr10.AutoSkip = False
        Me.ESPLTBNarr10.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr10.CustomCharacterString = Nothing
        Me.ESPLTBNarr10.ErrorMessage = Nothing
        Me.ESPLTBNarr10.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr10.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr10.Location = New System.Drawing.Point(19, 533)
        Me.ESPLTBNarr10.MaxLength = 50
        Me.ESPLTBNarr10.Name = "ESPLTBNarr10"
        Me.ESPLTBNarr10.RegularExpression = ""
        Me.ESPLTBNarr10.Size = New System.Drawing.Size(535, 26)
        Me.ESPLTBNarr10.TabIndex = 28
        '
        'ESPLTBNarr9
        '
        Me.ESPLTBNarr9.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr9.AutoSkip = False
        Me.ESPLTBNarr9.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr9.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr9.CustomCharacterString = Nothing
        Me.ESPLTBNarr9.ErrorMessage = Nothing
        Me.ESPLTBNarr9.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr9.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr9.Location = New System.Drawing.Point(19, 506)
        Me.ESPLTBNarr9.MaxLength = 50
        Me.ESPLTBNarr9.Name = "ESPLTBNarr9"
        Me.ESPLTBNarr9.RegularExpression = ""
        Me.ESPLTBNarr9.Size = New System.Drawing.Size(535, 26)
        Me.ESPLTBNarr9.TabIndex = 27
        '
        'ESPLTBNarr8
        '
        Me.ESPLTBNarr8.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr8.AutoSkip = False
        Me.ESPLTBNarr8.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr8.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr8.CustomCharacterString = Nothing
        Me.ESPLTBNarr8.ErrorMessage = Nothing
        Me.ESPLTBNarr8.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr8.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr8.Location = New System.Drawing.Point(19, 479)
        Me.ESPLTBNarr8.MaxLength = 50
        Me.ESPLTBNarr8.Name = "ESPLTBNarr8"
        Me.ESPLTBNarr8.RegularExpression = ""
        Me.ESPLTBNarr8.Size = New System.Drawing.Size(535, 26)
        Me.ESPLTBNarr8.TabIndex = 26
        '
        'ESPLTBNarr7
        '
        Me.ESPLTBNarr7.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr7.AutoSkip = False
        Me.ESPLTBNarr7.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr7.CustomCharacterString = Nothing
        Me.ESPLTBNarr7.ErrorMessage = Nothing
        Me.ESPLTBNarr7.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr7.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr7.Location = New System.Drawing.Point(19, 452)
        Me.ESPLTBNarr7.MaxLength = 50
        Me.ESPLTBNarr7.Name = "ESPLTBNarr7"
        Me.ESPLTBNarr7.RegularExpression = ""
        Me.ESPLTBNarr7.Size = New System.Drawing.Size(535, 26)
        Me.ESPLTBNarr7.TabIndex = 25
        '
        'ESPLTBNarr6
        '
        Me.ESPLTBNarr6.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr6.AutoSkip = False
        Me.ESPLTBNarr6.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr6.CustomCharacterString = Nothing
        Me.ESPLTBNarr6.ErrorMessage = Nothing
        Me.ESPLTBNarr6.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr6.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr6.Location = New System.Drawing.Point(19, 425)
        Me.ESPLTBNarr6.MaxLength = 50
        Me.ESPLTBNarr6.Name = "ESPLTBNarr6"
        Me.ESPLTBNarr6.RegularExpression = ""
        Me.ESPLTBNarr6.Size = New System.Drawing.Size(535, 26)
        Me.ESPLTBNarr6.TabIndex = 24
        '
        'ESPLTBNarr5
        '
        Me.ESPLTBNarr5.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr5.AutoSkip = False
        Me.ESPLTBNarr5.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr5.CustomCharacterString = Nothing
        Me.ESPLTBNarr5.ErrorMessage = Nothing
        Me.ESPLTBNarr5.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr5.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr5.Location = New System.Drawing.Point(19, 398)
        Me.ESPLTBNarr5.MaxLength = 50
        Me.ESPLTBNarr5.Name = "ESPLTBNarr5"
        Me.ESPLTBNarr5.RegularExpression = ""
        Me.ESPLTBNarr5.Size = New System.Drawing.Size(535, 26)
        Me.ESPLTBNarr5.TabIndex = 23
        '
        'ESPLTBNarr4
        '
        Me.ESPLTBNarr4.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr4.AutoSkip = False
        Me.ESPLTBNarr4.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr4.CustomCharacterString = Nothing
        Me.ESPLTBNarr4.ErrorMessage = Nothing
        Me.ESPLTBNarr4.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr4.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr4.Location = New System.Drawing.Point(19, 371)
        Me.ESPLTBNarr4.MaxLength = 50
        Me.ESPLTBNarr4.Name = "ESPLTBNarr4"
        Me.ESPLTBNarr4.RegularExpression = ""
        Me.ESPLTBNarr4.Size = New System.Drawing.Size(535, 26)
        Me.ESPLTBNarr4.TabIndex = 22
        '
        'ESPLTBNarr3
        '
        Me.ESPLTBNarr3.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr3.AutoSkip = False
        Me.ESPLTBNarr3.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr3.CustomCharacterString = Nothing
        Me.ESPLTBNarr3.ErrorMessage = Nothing
        Me.ESPLTBNarr3.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr3.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr3.Location = New System.Drawing.Point(19, 344)
        Me.ESPLTBNarr3.MaxLength = 50
        Me.ESPLTBNarr3.Name = "ESPLTBNarr3"
        Me.ESPLTBNarr3.RegularExpression = ""
        Me.ESPLTBNarr3.Size = New System.Drawing.Size(535, 26)
        Me.ESPLTBNarr3.TabIndex = 21
        '
        'ESPLTBNarr2
        '
        Me.ESPLTBNarr2.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr2.AutoSkip = False
        Me.ESPLTBNarr2.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr2.CustomCharacterString = Nothing
        Me.ESPLTBNarr2.ErrorMessage = Nothing
        Me.ESPLTBNarr2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr2.Location = New System.Drawing.Point(19, 317)
        Me.ESPLTBNarr2.MaxLength = 50
        Me.ESPLTBNarr2.Name = "ESPLTBNarr2"
        Me.ESPLTBNarr2.RegularExpression = ""
        Me.ESPLTBNarr2.Size = New System.Drawing.Size(535, 26)
        Me.ESPLTBNarr2.TabIndex = 20
        '
        'ESPLTBNarr1
        '
        Me.ESPLTBNarr1.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBNarr1.AutoSkip = False
        Me.ESPLTBNarr1.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr1.CustomCharacterString = Nothing
        Me.ESPLTBNarr1.ErrorMessage = Nothing
        Me.ESPLTBNarr1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr1.Location = New System.Drawing.Point(19, 290)
        Me.ESPLTBNarr1.MaxLength = 50
        Me.ESPLTBNarr1.Name = "ESPLTBNarr1"
        Me.ESPLTBNarr1.RegularExpression = ""
        Me.ESPLTBNarr1.Size = New System.Drawing.Size(535, 26)
        Me.ESPLTBNarr1.TabIndex = 19
        '
        'ESPLTBAmount
        '
        Me.ESPLTBAmount.AllowDecimalSeparator = True
        Me.ESPLTBAmount.AutoSkip = False
        Me.ESPLTBAmount.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAmount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAmount.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.NumericOnly
        Me.ESPLTBAmount.CustomCharacterString = Nothing
        Me.ESPLTBAmount.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBAmount.ErrorMessage = Nothing
        Me.ESPLTBAmount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAmount.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAmount.Location = New System.Drawing.Point(428, 242)
        Me.ESPLTBAmount.Mandatory = True
        Me.ESPLTBAmount.Name = "ESPLTBAmount"
        Me.ESPLTBAmount.RegularExpression = ""
        Me.ESPLTBAmount.Size = New System.Drawing.Size(126, 23)
        Me.ESPLTBAmount.TabIndex = 18
        Me.ESPLTBAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(350, 245)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 16)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Amount : "
        '
        'lblDay
        '
        Me.lblDay.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDay.ForeColor = System.Drawing.Color.Blue
        Me.lblDay.Location = New System.Drawing.Point(200, 60)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(127, 22)
        Me.lblDay.TabIndex = 2
        Me.lblDay.Text = "DAY"
        '
        'dtDate
        '
        Me.dtDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDate.Location = New System.Drawing.Point(58, 58)
        Me.dtDate.Name = "dtDate"
        Me.dtDate.Size = New System.Drawing.Size(140, 23)
        Me.dtDate.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Date :"
        '
        'ESPLTBNo
        '
        Me.ESPLTBNo.AutoSkip = False
        Me.ESPLTBNo.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNo.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.NumericOnly
        Me.ESPLTBNo.CustomCharacterString = Nothing
        Me.ESPLTBNo.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBNo.Enabled = False
        Me.ESPLTBNo.ErrorMessage = Nothing
        Me.ESPLTBNo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNo.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNo.Location = New System.Drawing.Point(393, 58)
        Me.ESPLTBNo.Mandatory = True
        Me.ESPLTBNo.Name = "ESPLTBNo"
        Me.ESPLTBNo.RegularExpression = ""
        Me.ESPLTBNo.Size = New System.Drawing.Size(125, 23)
        Me.ESPLTBNo.TabIndex = 4
        Me.ESPLTBNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(349, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "No. : "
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
        Me.btnExit.Location = New System.Drawing.Point(13, 796)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(123, 30)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'gbAdj
        '
        Me.gbAdj.BackColor = System.Drawing.Color.Beige
        Me.gbAdj.Controls.Add(Me.lblCustomer)
        Me.gbAdj.Controls.Add(Me.ESPLTBCustName)
        Me.gbAdj.Controls.Add(Me.ESPLTBCustCode)
        Me.gbAdj.Controls.Add(Me.Label7)
        Me.gbAdj.Controls.Add(Me.lblBalance)
        Me.gbAdj.Controls.Add(Me.ESPLTBAdjEntry)
        Me.gbAdj.Controls.Add(Me.btnAdjSave)
        Me.gbAdj.Controls.Add(Me.GridAdj)
        Me.gbAdj.Location = New System.Drawing.Point(593, 194)
        Me.gbAdj.Name = "gbAdj"
        Me.gbAdj.Size = New System.Drawing.Size(677, 597)
        Me.gbAdj.TabIndex = 4
        Me.gbAdj.TabStop = False
        '
        'lblCustomer
        '
        Me.lblCustomer.AutoSize = True
        Me.lblCustomer.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomer.ForeColor = System.Drawing.Color.White
        Me.lblCustomer.Location = New System.Drawing.Point(201, 487)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(0, 25)
        Me.lblCustomer.TabIndex = 7
        '
        'ESPLTBCustName
        '
        Me.ESPLTBCustName.AutoSkip = False
        Me.ESPLTBCustName.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBCustName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBCustName.CustomCharacterString = Nothing
        Me.ESPLTBCustName.Enabled = False
        Me.ESPLTBCustName.ErrorMessage = Nothing
        Me.ESPLTBCustName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBCustName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBCustName.Location = New System.Drawing.Point(203, 555)
        Me.ESPLTBCustName.Mandatory = True
        Me.ESPLTBCustName.MaxLength = 50
        Me.ESPLTBCustName.Name = "ESPLTBCustName"
        Me.ESPLTBCustName.RegularExpression = ""
        Me.ESPLTBCustName.Size = New System.Drawing.Size(325, 22)
        Me.ESPLTBCustName.TabIndex = 5
        '
        'ESPLTBCustCode
        '
        Me.ESPLTBCustCode.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBCustCode.AutoSkip = False
        Me.ESPLTBCustCode.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBCustCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBCustCode.CustomCharacterString = Nothing
        Me.ESPLTBCustCode.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBCustCode.ErrorMessage = Nothing
        Me.ESPLTBCustCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBCustCode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBCustCode.Location = New System.Drawing.Point(110, 555)
        Me.ESPLTBCustCode.MaxLength = 10
        Me.ESPLTBCustCode.Name = "ESPLTBCustCode"
        Me.ESPLTBCustCode.RegularExpression = ""
        Me.ESPLTBCustCode.Size = New System.Drawing.Size(91, 22)
        Me.ESPLTBCustCode.TabIndex = 4
        Me.ESPLTBCustCode.TabStop = False
        Me.ESPLTBCustCode.Text = "00"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(5, 555)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(106, 20)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Add &Customer :"
        '
        'lblBalance
        '
        Me.lblBalance.AutoSize = True
        Me.lblBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.ForeColor = System.Drawing.Color.Blue
        Me.lblBalance.Location = New System.Drawing.Point(567, 36)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(92, 20)
        Me.lblBalance.TabIndex = 2
        Me.lblBalance.Text = "lblBalance"
        Me.lblBalance.Visible = False
        '
        'ESPLTBAdjEntry
        '
        Me.ESPLTBAdjEntry.AdditionalBackKey = ESPLTextBox.ESPLTextBox._AdditionalBackKey.None
        Me.ESPLTBAdjEntry.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBAdjEntry.AllowDecimalSeparator = True
        Me.ESPLTBAdjEntry.AutoSkip = False
        Me.ESPLTBAdjEntry.BackColor = System.Drawing.Color.LemonChiffon
        Me.ESPLTBAdjEntry.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAdjEntry.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.NumericOnly
        Me.ESPLTBAdjEntry.CustomCharacterString = Nothing
        Me.ESPLTBAdjEntry.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBAdjEntry.ErrorMessage = Nothing
        Me.ESPLTBAdjEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAdjEntry.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAdjEntry.Location = New System.Drawing.Point(391, 36)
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
        Me.btnAdjSave.Location = New System.Drawing.Point(541, 529)
        Me.btnAdjSave.Name = "btnAdjSave"
        Me.btnAdjSave.Size = New System.Drawing.Size(123, 49)
        Me.btnAdjSave.TabIndex = 6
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridAdj.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridAdj.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridAdj.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Dt, Me.TrnNo, Me.OsAmt, Me.AdjAmt, Me.SVtype, Me.SVno, Me.PartyName, Me.AdjSlcd, Me.AdjAcno})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridAdj.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridAdj.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridAdj.EnableHeadersVisualStyles = False
        Me.GridAdj.Location = New System.Drawing.Point(19, 13)
        Me.GridAdj.Name = "GridAdj"
        Me.GridAdj.RowHeadersVisible = False
        Me.GridAdj.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridAdj.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridAdj.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridAdj.Size = New System.Drawing.Size(540, 466)
        Me.GridAdj.TabIndex = 0
        Me.GridAdj.TabStop = False
        '
        'Dt
        '
        Me.Dt.HeaderText = "DATE"
        Me.Dt.Name = "Dt"
        '
        'TrnNo
        '
        Me.TrnNo.HeaderText = "TRN. NO."
        Me.TrnNo.Name = "TrnNo"
        Me.TrnNo.Width = 120
        '
        'OsAmt
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.OsAmt.DefaultCellStyle = DataGridViewCellStyle6
        Me.OsAmt.HeaderText = "OS.AMOUNT"
        Me.OsAmt.Name = "OsAmt"
        Me.OsAmt.Width = 150
        '
        'AdjAmt
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.AdjAmt.DefaultCellStyle = DataGridViewCellStyle7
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
        'PartyName
        '
        Me.PartyName.HeaderText = "PartyName"
        Me.PartyName.Name = "PartyName"
        '
        'AdjSlcd
        '
        Me.AdjSlcd.HeaderText = "Slcd"
        Me.AdjSlcd.Name = "AdjSlcd"
        '
        'AdjAcno
        '
        Me.AdjAcno.HeaderText = "Acno"
        Me.AdjAcno.Name = "AdjAcno"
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
        Me.btnDelete.Location = New System.Drawing.Point(142, 796)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(123, 30)
        Me.btnDelete.TabIndex = 6
        Me.btnDelete.TabStop = False
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = False
        Me.btnDelete.Visible = False
        '
        'gbSuspense
        '
        Me.gbSuspense.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.gbSuspense.Controls.Add(Me.lblRemarks)
        Me.gbSuspense.Controls.Add(Me.btnExitSusp)
        Me.gbSuspense.Controls.Add(Me.GridSuspense)
        Me.gbSuspense.Location = New System.Drawing.Point(931, 283)
        Me.gbSuspense.Name = "gbSuspense"
        Me.gbSuspense.Size = New System.Drawing.Size(886, 837)
        Me.gbSuspense.TabIndex = 7
        Me.gbSuspense.TabStop = False
        Me.gbSuspense.Visible = False
        '
        'lblRemarks
        '
        Me.lblRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemarks.Location = New System.Drawing.Point(7, 791)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(732, 44)
        Me.lblRemarks.TabIndex = 2
        Me.lblRemarks.Text = "Remarks"
        '
        'btnExitSusp
        '
        Me.btnExitSusp.BackColor = System.Drawing.Color.White
        Me.btnExitSusp.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExitSusp.ForeColor = System.Drawing.Color.Purple
        Me.btnExitSusp.Location = New System.Drawing.Point(743, 797)
        Me.btnExitSusp.Name = "btnExitSusp"
        Me.btnExitSusp.Size = New System.Drawing.Size(45, 29)
        Me.btnExitSusp.TabIndex = 1
        Me.btnExitSusp.Text = "Exit"
        Me.btnExitSusp.UseVisualStyleBackColor = False
        '
        'GridSuspense
        '
        Me.GridSuspense.AllowUserToAddRows = False
        Me.GridSuspense.AllowUserToDeleteRows = False
        Me.GridSuspense.AllowUserToResizeColumns = False
        Me.GridSuspense.AllowUserToResizeRows = False
        Me.GridSuspense.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridSuspense.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.GridSuspense.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridSuspense.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrDate, Me.GrCheque, Me.GrAmount, Me.GrNarr, Me.GrVno, Me.GrStatus})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.MistyRose
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridSuspense.DefaultCellStyle = DataGridViewCellStyle9
        Me.GridSuspense.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridSuspense.EnableHeadersVisualStyles = False
        Me.GridSuspense.Location = New System.Drawing.Point(7, 14)
        Me.GridSuspense.MultiSelect = False
        Me.GridSuspense.Name = "GridSuspense"
        Me.GridSuspense.RowHeadersVisible = False
        Me.GridSuspense.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridSuspense.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridSuspense.Size = New System.Drawing.Size(870, 773)
        Me.GridSuspense.TabIndex = 0
        '
        'GrDate
        '
        Me.GrDate.HeaderText = "Date"
        Me.GrDate.Name = "GrDate"
        Me.GrDate.Width = 110
        '
        'GrCheque
        '
        Me.GrCheque.HeaderText = "Cheque"
        Me.GrCheque.Name = "GrCheque"
        Me.GrCheque.Width = 140
        '
        'GrAmount
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.GrAmount.DefaultCellStyle = DataGridViewCellStyle10
        Me.GrAmount.HeaderText = "Amount"
        Me.GrAmount.Name = "GrAmount"
        '
        'GrNarr
        '
        Me.GrNarr.HeaderText = "Narration"
        Me.GrNarr.Name = "GrNarr"
        Me.GrNarr.Width = 500
        '
        'GrVno
        '
        Me.GrVno.HeaderText = "Vno"
        Me.GrVno.Name = "GrVno"
        Me.GrVno.Visible = False
        '
        'GrStatus
        '
        Me.GrStatus.HeaderText = "Status"
        Me.GrStatus.Name = "GrStatus"
        '
        'btnICICIRecon
        '
        Me.btnICICIRecon.BackColor = System.Drawing.Color.White
        Me.btnICICIRecon.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnICICIRecon.FlatAppearance.BorderColor = System.Drawing.Color.MidnightBlue
        Me.btnICICIRecon.FlatAppearance.BorderSize = 3
        Me.btnICICIRecon.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnICICIRecon.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnICICIRecon.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnICICIRecon.ForeColor = System.Drawing.Color.Purple
        Me.btnICICIRecon.Location = New System.Drawing.Point(398, 796)
        Me.btnICICIRecon.Name = "btnICICIRecon"
        Me.btnICICIRecon.Size = New System.Drawing.Size(165, 30)
        Me.btnICICIRecon.TabIndex = 8
        Me.btnICICIRecon.TabStop = False
        Me.btnICICIRecon.Text = "&ICICI Recon."
        Me.btnICICIRecon.UseVisualStyleBackColor = False
        '
        'gbICICIRecon
        '
        Me.gbICICIRecon.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.gbICICIRecon.Controls.Add(Me.btnBrUpdate)
        Me.gbICICIRecon.Controls.Add(Me.btnBrExit)
        Me.gbICICIRecon.Controls.Add(Me.GridICICIRecon)
        Me.gbICICIRecon.Location = New System.Drawing.Point(2, 2)
        Me.gbICICIRecon.Name = "gbICICIRecon"
        Me.gbICICIRecon.Size = New System.Drawing.Size(500, 200)
        Me.gbICICIRecon.TabIndex = 9
        Me.gbICICIRecon.TabStop = False
        Me.gbICICIRecon.Visible = False
        '
        'btnBrUpdate
        '
        Me.btnBrUpdate.BackColor = System.Drawing.Color.White
        Me.btnBrUpdate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrUpdate.ForeColor = System.Drawing.Color.Purple
        Me.btnBrUpdate.Location = New System.Drawing.Point(616, 797)
        Me.btnBrUpdate.Name = "btnBrUpdate"
        Me.btnBrUpdate.Size = New System.Drawing.Size(94, 32)
        Me.btnBrUpdate.TabIndex = 2
        Me.btnBrUpdate.Text = "Update"
        Me.btnBrUpdate.UseVisualStyleBackColor = False
        '
        'btnBrExit
        '
        Me.btnBrExit.BackColor = System.Drawing.Color.White
        Me.btnBrExit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrExit.ForeColor = System.Drawing.Color.Purple
        Me.btnBrExit.Location = New System.Drawing.Point(1089, 797)
        Me.btnBrExit.Name = "btnBrExit"
        Me.btnBrExit.Size = New System.Drawing.Size(94, 32)
        Me.btnBrExit.TabIndex = 1
        Me.btnBrExit.Text = "Exit"
        Me.btnBrExit.UseVisualStyleBackColor = False
        '
        'GridICICIRecon
        '
        Me.GridICICIRecon.AllowUserToAddRows = False
        Me.GridICICIRecon.AllowUserToDeleteRows = False
        Me.GridICICIRecon.AllowUserToResizeColumns = False
        Me.GridICICIRecon.AllowUserToResizeRows = False
        Me.GridICICIRecon.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridICICIRecon.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.GridICICIRecon.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridICICIRecon.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BrDate, Me.BrPartyName, Me.BrGstVno, Me.BrBilldate, Me.BrBillAmt, Me.BrBalance, Me.BrRecdAmt, Me.BrTag, Me.BrRemarks, Me.BrVtype, Me.BrVno, Me.BrVdt, Me.BrAcno})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.MistyRose
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridICICIRecon.DefaultCellStyle = DataGridViewCellStyle12
        Me.GridICICIRecon.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridICICIRecon.EnableHeadersVisualStyles = False
        Me.GridICICIRecon.Location = New System.Drawing.Point(5, 5)
        Me.GridICICIRecon.MultiSelect = False
        Me.GridICICIRecon.Name = "GridICICIRecon"
        Me.GridICICIRecon.RowHeadersVisible = False
        Me.GridICICIRecon.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridICICIRecon.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridICICIRecon.Size = New System.Drawing.Size(200, 100)
        Me.GridICICIRecon.TabIndex = 0
        '
        'BrDate
        '
        Me.BrDate.HeaderText = "Date"
        Me.BrDate.Name = "BrDate"
        Me.BrDate.Width = 105
        '
        'BrPartyName
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.BrPartyName.DefaultCellStyle = DataGridViewCellStyle13
        Me.BrPartyName.HeaderText = "Party Name"
        Me.BrPartyName.Name = "BrPartyName"
        Me.BrPartyName.Width = 306
        '
        'BrGstVno
        '
        Me.BrGstVno.HeaderText = "GST Vno"
        Me.BrGstVno.Name = "BrGstVno"
        Me.BrGstVno.Width = 110
        '
        'BrBilldate
        '
        Me.BrBilldate.HeaderText = "Bill Date"
        Me.BrBilldate.Name = "BrBilldate"
        Me.BrBilldate.Width = 105
        '
        'BrBillAmt
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.BrBillAmt.DefaultCellStyle = DataGridViewCellStyle14
        Me.BrBillAmt.HeaderText = "Bill Amt."
        Me.BrBillAmt.Name = "BrBillAmt"
        '
        'BrBalance
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.BrBalance.DefaultCellStyle = DataGridViewCellStyle15
        Me.BrBalance.HeaderText = "Balance"
        Me.BrBalance.Name = "BrBalance"
        '
        'BrRecdAmt
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.BrRecdAmt.DefaultCellStyle = DataGridViewCellStyle16
        Me.BrRecdAmt.HeaderText = "Recd.Amt."
        Me.BrRecdAmt.Name = "BrRecdAmt"
        '
        'BrTag
        '
        Me.BrTag.HeaderText = "Tag"
        Me.BrTag.Name = "BrTag"
        Me.BrTag.Width = 40
        '
        'BrRemarks
        '
        Me.BrRemarks.HeaderText = "Remarks"
        Me.BrRemarks.Name = "BrRemarks"
        Me.BrRemarks.Width = 600
        '
        'BrVtype
        '
        Me.BrVtype.HeaderText = "SBVtype"
        Me.BrVtype.Name = "BrVtype"
        Me.BrVtype.Width = 5
        '
        'BrVno
        '
        Me.BrVno.HeaderText = "SBVno"
        Me.BrVno.Name = "BrVno"
        Me.BrVno.Width = 5
        '
        'BrVdt
        '
        Me.BrVdt.HeaderText = "SBVdt"
        Me.BrVdt.Name = "BrVdt"
        Me.BrVdt.Width = 5
        '
        'BrAcno
        '
        Me.BrAcno.HeaderText = "Acno"
        Me.BrAcno.Name = "BrAcno"
        '
        'chkICICIBank
        '
        Me.chkICICIBank.AutoSize = True
        Me.chkICICIBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkICICIBank.ForeColor = System.Drawing.Color.Red
        Me.chkICICIBank.Location = New System.Drawing.Point(242, 128)
        Me.chkICICIBank.Name = "chkICICIBank"
        Me.chkICICIBank.Size = New System.Drawing.Size(92, 19)
        Me.chkICICIBank.TabIndex = 36
        Me.chkICICIBank.TabStop = False
        Me.chkICICIBank.Text = "ICICI Bank"
        Me.chkICICIBank.UseVisualStyleBackColor = True
        '
        'frmReceipt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1623, 884)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbICICIRecon)
        Me.Controls.Add(Me.btnICICIRecon)
        Me.Controls.Add(Me.gbSuspense)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.gbAdj)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.gbEntry)
        Me.Controls.Add(Me.lblPartyName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gbUF)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmReceipt"
        Me.Text = "Receipt"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gbUF.ResumeLayout(False)
        CType(Me.GridUF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbEntry.ResumeLayout(False)
        Me.gbEntry.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbAdj.ResumeLayout(False)
        Me.gbAdj.PerformLayout()
        CType(Me.GridAdj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSuspense.ResumeLayout(False)
        CType(Me.GridSuspense, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbICICIRecon.ResumeLayout(False)
        CType(Me.GridICICIRecon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
