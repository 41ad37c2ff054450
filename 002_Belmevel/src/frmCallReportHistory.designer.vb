Partial Class frmCallReportHistory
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCallReportHistory))
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Grid = New HandledKeyGridView()
        Me.GrSrlno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrAcno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrCallDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrCallTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrCallType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSMName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrProblemType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrCallStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrComplaintNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrMobile1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrMobile2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrCallFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrRemark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrProjectTyp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrOffline = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrBranch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrCompName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrCallTypeVal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrExecName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrCloseDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrCloseTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrState = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblMob2 = New System.Windows.Forms.Label()
        Me.lblMob1 = New System.Windows.Forms.Label()
        Me.lblContactNo = New System.Windows.Forms.Label()
        Me.lblAdd = New System.Windows.Forms.Label()
        Me.lblCallBackOn = New System.Windows.Forms.Label()
        Me.lblCustRemarks = New System.Windows.Forms.Label()
        Me.lblExecRemarks = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblBranch = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblComplaintNo = New System.Windows.Forms.Label()
        Me.gbunattndCall = New System.Windows.Forms.GroupBox()
        Me.btnunattndCancel = New System.Windows.Forms.Button()
        Me.btnattndOk = New System.Windows.Forms.Button()
        Me.txtunattndDesc = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.dtpCallDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpCallTime = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblPartyName = New System.Windows.Forms.Label()
        Me.lblCompNo = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnunattndCalls = New System.Windows.Forms.Button()
        Me.btnStartCall = New System.Windows.Forms.Button()
        Me.btnCloseCall = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.lblTelCount = New System.Windows.Forms.Label()
        Me.lblOthersCount = New System.Windows.Forms.Label()
        Me.lblRunningCalls = New System.Windows.Forms.Label()
        Me.lblCallDuration = New System.Windows.Forms.Label()
        Me.lblStartExec = New System.Windows.Forms.Label()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.dtpClose = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtDesc = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.gbPending = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblCallStartBy = New System.Windows.Forms.Label()
        Me.lblCustName = New System.Windows.Forms.Label()
        Me.txtUserPwd = New System.Windows.Forms.TextBox()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.dtpCloseTime = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtCompNo = New System.Windows.Forms.TextBox()
        Me.btnCompOk = New System.Windows.Forms.Button()
        Me.GridUnattndCalls = New System.Windows.Forms.DataGridView()
        Me.GrDetAcno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrDetCompno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrDetCalldt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrDetCallTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrDetExec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrDetDesc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbunattnddt = New System.Windows.Forms.GroupBox()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.ChkProminent = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblcount5_2 = New System.Windows.Forms.Label()
        Me.lblcount4_2 = New System.Windows.Forms.Label()
        Me.lblcount6_2 = New System.Windows.Forms.Label()
        Me.lblcount6_1 = New System.Windows.Forms.Label()
        Me.lblcount5_1 = New System.Windows.Forms.Label()
        Me.lblcount4_1 = New System.Windows.Forms.Label()
        Me.lblCatCount6 = New System.Windows.Forms.Label()
        Me.lblCatCount5 = New System.Windows.Forms.Label()
        Me.lblCatCount4 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblProCount = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblCallBackCount = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblProCount_2 = New System.Windows.Forms.Label()
        Me.lblCallBackCount_2 = New System.Windows.Forms.Label()
        Me.lblOnlineCount_2 = New System.Windows.Forms.Label()
        Me.lblProCount_1 = New System.Windows.Forms.Label()
        Me.lblCallBackCount_1 = New System.Windows.Forms.Label()
        Me.lblOnlineCount_1 = New System.Windows.Forms.Label()
        Me.lblOnlineCount = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblCount1 = New System.Windows.Forms.Label()
        Me.lblCount2 = New System.Windows.Forms.Label()
        Me.lblCount3 = New System.Windows.Forms.Label()
        Me.lblCount4 = New System.Windows.Forms.Label()
        Me.lblCount5 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.chkSouthIndia = New System.Windows.Forms.CheckBox()
        Me.chk365 = New System.Windows.Forms.CheckBox()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.gbunattndCall.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gbPending.SuspendLayout()
        CType(Me.GridUnattndCalls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbunattnddt.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExit.Location = New System.Drawing.Point(1167, 24)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(66, 32)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeColumns = False
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.BackgroundColor = System.Drawing.Color.Linen
        Me.Grid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.Grid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrSrlno, Me.GrAcno, Me.GrCallDate, Me.GrCallTime, Me.GrCallType, Me.GrSMName, Me.GrProblemType, Me.GrCallStatus, Me.GrComplaintNo, Me.GrMobile1, Me.GrMobile2, Me.GrCallFor, Me.GrRemark, Me.GrProjectTyp, Me.GrOffline, Me.GrBranch, Me.GrCompName, Me.GrCallTypeVal, Me.GrExecName, Me.GrCloseDate, Me.GrCloseTime, Me.GrState})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle2
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.EnableHeadersVisualStyles = False
        Me.Grid.GridColor = System.Drawing.Color.Linen
        Me.Grid.Location = New System.Drawing.Point(6, 5)
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersVisible = False
        Me.Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(1536, 421)
        Me.Grid.TabIndex = 2
        '
        'GrSrlno
        '
        Me.GrSrlno.HeaderText = "Srlno"
        Me.GrSrlno.MinimumWidth = 2
        Me.GrSrlno.Name = "GrSrlno"
        Me.GrSrlno.Width = 2
        '
        'GrAcno
        '
        Me.GrAcno.HeaderText = "Acno"
        Me.GrAcno.Name = "GrAcno"
        Me.GrAcno.Visible = False
        '
        'GrCallDate
        '
        Me.GrCallDate.HeaderText = "Date"
        Me.GrCallDate.Name = "GrCallDate"
        Me.GrCallDate.Width = 90
        '
        'GrCallTime
        '
        Me.GrCallTime.HeaderText = "Time"
        Me.GrCallTime.Name = "GrCallTime"
        Me.GrCallTime.Width = 80
        '
        'GrCallType
        '
        Me.GrCallType.HeaderText = "Type"
        Me.GrCallType.Name = "GrCallType"
        Me.GrCallType.Width = 70
        '
        'GrSMName
        '
        Me.GrSMName.HeaderText = "Customer"
        Me.GrSMName.MinimumWidth = 2
        Me.GrSMName.Name = "GrSMName"
        Me.GrSMName.Width = 425
        '
        'GrProblemType
        '
        Me.GrProblemType.HeaderText = "Problem-Type"
        Me.GrProblemType.Name = "GrProblemType"
        Me.GrProblemType.Width = 150
        '
        'GrCallStatus
        '
        Me.GrCallStatus.HeaderText = "CallStatus"
        Me.GrCallStatus.Name = "GrCallStatus"
        Me.GrCallStatus.Visible = False
        Me.GrCallStatus.Width = 150
        '
        'GrComplaintNo
        '
        Me.GrComplaintNo.HeaderText = "ComplaintNo"
        Me.GrComplaintNo.Name = "GrComplaintNo"
        Me.GrComplaintNo.Visible = False
        '
        'GrMobile1
        '
        Me.GrMobile1.HeaderText = "Mobile-1"
        Me.GrMobile1.Name = "GrMobile1"
        Me.GrMobile1.Visible = False
        Me.GrMobile1.Width = 105
        '
        'GrMobile2
        '
        Me.GrMobile2.HeaderText = "Mobile-2"
        Me.GrMobile2.Name = "GrMobile2"
        Me.GrMobile2.Visible = False
        Me.GrMobile2.Width = 105
        '
        'GrCallFor
        '
        Me.GrCallFor.HeaderText = "Call-For"
        Me.GrCallFor.Name = "GrCallFor"
        Me.GrCallFor.Width = 180
        '
        'GrRemark
        '
        Me.GrRemark.HeaderText = "Online-Remark"
        Me.GrRemark.Name = "GrRemark"
        Me.GrRemark.Width = 245
        '
        'GrProjectTyp
        '
        Me.GrProjectTyp.HeaderText = "Type"
        Me.GrProjectTyp.Name = "GrProjectTyp"
        Me.GrProjectTyp.Width = 105
        '
        'GrOffline
        '
        Me.GrOffline.HeaderText = "Offline"
        Me.GrOffline.Name = "GrOffline"
        Me.GrOffline.Visible = False
        '
        'GrBranch
        '
        Me.GrBranch.HeaderText = "Branch"
        Me.GrBranch.Name = "GrBranch"
        Me.GrBranch.Visible = False
        '
        'GrCompName
        '
        Me.GrCompName.HeaderText = "Name"
        Me.GrCompName.Name = "GrCompName"
        Me.GrCompName.Visible = False
        '
        'GrCallTypeVal
        '
        Me.GrCallTypeVal.HeaderText = "CallType"
        Me.GrCallTypeVal.Name = "GrCallTypeVal"
        Me.GrCallTypeVal.Visible = False
        '
        'GrExecName
        '
        Me.GrExecName.HeaderText = "Closed-By"
        Me.GrExecName.Name = "GrExecName"
        Me.GrExecName.Width = 180
        '
        'GrCloseDate
        '
        Me.GrCloseDate.HeaderText = "Close-Date"
        Me.GrCloseDate.Name = "GrCloseDate"
        '
        'GrCloseTime
        '
        Me.GrCloseTime.HeaderText = "Close-Time"
        Me.GrCloseTime.Name = "GrCloseTime"
        '
        'GrState
        '
        Me.GrState.HeaderText = "State"
        Me.GrState.Name = "GrState"
        Me.GrState.Width = 170
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 102)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Exec.Remark :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(928, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 16)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Call Back on :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Linen
        Me.GroupBox1.Controls.Add(Me.lblMob2)
        Me.GroupBox1.Controls.Add(Me.lblMob1)
        Me.GroupBox1.Controls.Add(Me.lblContactNo)
        Me.GroupBox1.Controls.Add(Me.lblAdd)
        Me.GroupBox1.Controls.Add(Me.lblCallBackOn)
        Me.GroupBox1.Controls.Add(Me.lblCustRemarks)
        Me.GroupBox1.Controls.Add(Me.lblExecRemarks)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.lblBranch)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 691)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1247, 135)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'lblMob2
        '
        Me.lblMob2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMob2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMob2.ForeColor = System.Drawing.Color.Firebrick
        Me.lblMob2.Location = New System.Drawing.Point(821, 12)
        Me.lblMob2.Name = "lblMob2"
        Me.lblMob2.Size = New System.Drawing.Size(105, 23)
        Me.lblMob2.TabIndex = 14
        '
        'lblMob1
        '
        Me.lblMob1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMob1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMob1.ForeColor = System.Drawing.Color.Firebrick
        Me.lblMob1.Location = New System.Drawing.Point(649, 12)
        Me.lblMob1.Name = "lblMob1"
        Me.lblMob1.Size = New System.Drawing.Size(105, 23)
        Me.lblMob1.TabIndex = 14
        '
        'lblContactNo
        '
        Me.lblContactNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblContactNo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactNo.ForeColor = System.Drawing.Color.Firebrick
        Me.lblContactNo.Location = New System.Drawing.Point(124, 12)
        Me.lblContactNo.Name = "lblContactNo"
        Me.lblContactNo.Size = New System.Drawing.Size(457, 23)
        Me.lblContactNo.TabIndex = 14
        '
        'lblAdd
        '
        Me.lblAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd.ForeColor = System.Drawing.Color.Firebrick
        Me.lblAdd.Location = New System.Drawing.Point(124, 42)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(739, 23)
        Me.lblAdd.TabIndex = 13
        '
        'lblCallBackOn
        '
        Me.lblCallBackOn.BackColor = System.Drawing.Color.Linen
        Me.lblCallBackOn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCallBackOn.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCallBackOn.ForeColor = System.Drawing.Color.Firebrick
        Me.lblCallBackOn.Location = New System.Drawing.Point(1037, 12)
        Me.lblCallBackOn.Name = "lblCallBackOn"
        Me.lblCallBackOn.Size = New System.Drawing.Size(200, 23)
        Me.lblCallBackOn.TabIndex = 13
        '
        'lblCustRemarks
        '
        Me.lblCustRemarks.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCustRemarks.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustRemarks.ForeColor = System.Drawing.Color.Firebrick
        Me.lblCustRemarks.Location = New System.Drawing.Point(124, 70)
        Me.lblCustRemarks.Name = "lblCustRemarks"
        Me.lblCustRemarks.Size = New System.Drawing.Size(1109, 23)
        Me.lblCustRemarks.TabIndex = 12
        '
        'lblExecRemarks
        '
        Me.lblExecRemarks.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblExecRemarks.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExecRemarks.ForeColor = System.Drawing.Color.Firebrick
        Me.lblExecRemarks.Location = New System.Drawing.Point(124, 100)
        Me.lblExecRemarks.Name = "lblExecRemarks"
        Me.lblExecRemarks.Size = New System.Drawing.Size(1109, 23)
        Me.lblExecRemarks.TabIndex = 12
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(46, 45)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(76, 16)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "Address :"
        '
        'lblBranch
        '
        Me.lblBranch.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBranch.ForeColor = System.Drawing.Color.Red
        Me.lblBranch.Location = New System.Drawing.Point(1029, 72)
        Me.lblBranch.Name = "lblBranch"
        Me.lblBranch.Size = New System.Drawing.Size(208, 16)
        Me.lblBranch.TabIndex = 9
        Me.lblBranch.Text = "Branch"
        Me.lblBranch.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(758, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Mob-2 :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(586, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Mob-1 :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(20, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(102, 16)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Contact No. :"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(116, 16)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Cust.Remark :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblComplaintNo
        '
        Me.lblComplaintNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblComplaintNo.Font = New System.Drawing.Font("Lucida Fax", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplaintNo.ForeColor = System.Drawing.Color.White
        Me.lblComplaintNo.Location = New System.Drawing.Point(879, 4)
        Me.lblComplaintNo.Name = "lblComplaintNo"
        Me.lblComplaintNo.Size = New System.Drawing.Size(132, 31)
        Me.lblComplaintNo.TabIndex = 6
        Me.lblComplaintNo.Text = "ComplaintNo"
        Me.lblComplaintNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbunattndCall
        '
        Me.gbunattndCall.BackColor = System.Drawing.Color.PeachPuff
        Me.gbunattndCall.Controls.Add(Me.btnunattndCancel)
        Me.gbunattndCall.Controls.Add(Me.btnattndOk)
        Me.gbunattndCall.Controls.Add(Me.txtunattndDesc)
        Me.gbunattndCall.Controls.Add(Me.Label18)
        Me.gbunattndCall.Controls.Add(Me.dtpCallDate)
        Me.gbunattndCall.Controls.Add(Me.dtpCallTime)
        Me.gbunattndCall.Controls.Add(Me.Label15)
        Me.gbunattndCall.Controls.Add(Me.lblPartyName)
        Me.gbunattndCall.Controls.Add(Me.lblCompNo)
        Me.gbunattndCall.Controls.Add(Me.Label16)
        Me.gbunattndCall.Location = New System.Drawing.Point(82, 890)
        Me.gbunattndCall.Name = "gbunattndCall"
        Me.gbunattndCall.Size = New System.Drawing.Size(272, 114)
        Me.gbunattndCall.TabIndex = 20
        Me.gbunattndCall.TabStop = False
        Me.gbunattndCall.Visible = False
        '
        'btnunattndCancel
        '
        Me.btnunattndCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnunattndCancel.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnunattndCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnunattndCancel.Location = New System.Drawing.Point(350, 164)
        Me.btnunattndCancel.Name = "btnunattndCancel"
        Me.btnunattndCancel.Size = New System.Drawing.Size(81, 36)
        Me.btnunattndCancel.TabIndex = 6
        Me.btnunattndCancel.Text = "Cancel"
        Me.btnunattndCancel.UseVisualStyleBackColor = False
        '
        'btnattndOk
        '
        Me.btnattndOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnattndOk.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnattndOk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnattndOk.Location = New System.Drawing.Point(301, 164)
        Me.btnattndOk.Name = "btnattndOk"
        Me.btnattndOk.Size = New System.Drawing.Size(46, 36)
        Me.btnattndOk.TabIndex = 5
        Me.btnattndOk.Text = "Ok"
        Me.btnattndOk.UseVisualStyleBackColor = False
        '
        'txtunattndDesc
        '
        Me.txtunattndDesc.BackColor = System.Drawing.Color.Linen
        Me.txtunattndDesc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtunattndDesc.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtunattndDesc.ForeColor = System.Drawing.Color.Maroon
        Me.txtunattndDesc.Location = New System.Drawing.Point(122, 125)
        Me.txtunattndDesc.MaxLength = 250
        Me.txtunattndDesc.Name = "txtunattndDesc"
        Me.txtunattndDesc.Size = New System.Drawing.Size(585, 23)
        Me.txtunattndDesc.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(25, 127)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(93, 18)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "Remarks :"
        '
        'dtpCallDate
        '
        Me.dtpCallDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtpCallDate.Enabled = False
        Me.dtpCallDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpCallDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCallDate.Location = New System.Drawing.Point(122, 90)
        Me.dtpCallDate.Name = "dtpCallDate"
        Me.dtpCallDate.Size = New System.Drawing.Size(122, 23)
        Me.dtpCallDate.TabIndex = 1
        Me.dtpCallDate.Value = New Date(2013, 7, 16, 0, 0, 0, 0)
        '
        'dtpCallTime
        '
        Me.dtpCallTime.Enabled = False
        Me.dtpCallTime.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpCallTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpCallTime.Location = New System.Drawing.Point(431, 91)
        Me.dtpCallTime.Name = "dtpCallTime"
        Me.dtpCallTime.ShowUpDown = True
        Me.dtpCallTime.Size = New System.Drawing.Size(117, 23)
        Me.dtpCallTime.TabIndex = 2
        Me.dtpCallTime.Value = New Date(2013, 7, 17, 18, 35, 0, 0)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(334, 93)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(93, 18)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Call Time :"
        '
        'lblPartyName
        '
        Me.lblPartyName.AutoSize = True
        Me.lblPartyName.Font = New System.Drawing.Font("Lucida Fax", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartyName.ForeColor = System.Drawing.Color.Maroon
        Me.lblPartyName.Location = New System.Drawing.Point(26, 53)
        Me.lblPartyName.Name = "lblPartyName"
        Me.lblPartyName.Size = New System.Drawing.Size(118, 22)
        Me.lblPartyName.TabIndex = 6
        Me.lblPartyName.Text = "PartyName"
        Me.lblPartyName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCompNo
        '
        Me.lblCompNo.AutoSize = True
        Me.lblCompNo.Font = New System.Drawing.Font("Lucida Fax", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompNo.ForeColor = System.Drawing.Color.Blue
        Me.lblCompNo.Location = New System.Drawing.Point(26, 16)
        Me.lblCompNo.Name = "lblCompNo"
        Me.lblCompNo.Size = New System.Drawing.Size(141, 22)
        Me.lblCompNo.TabIndex = 6
        Me.lblCompNo.Text = "ComplaintNo"
        Me.lblCompNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(26, 92)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(92, 18)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "Call Date :"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Bisque
        Me.GroupBox2.Controls.Add(Me.Grid)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 112)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1545, 427)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        '
        'lblAddress
        '
        Me.lblAddress.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblAddress.Location = New System.Drawing.Point(30, 22)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(548, 21)
        Me.lblAddress.TabIndex = 14
        Me.lblAddress.Text = "Address"
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Monotype Corsiva", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.Maroon
        Me.lblName.Location = New System.Drawing.Point(30, -2)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(548, 25)
        Me.lblName.TabIndex = 12
        Me.lblName.Text = "Name"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnunattndCalls)
        Me.GroupBox3.Controls.Add(Me.btnStartCall)
        Me.GroupBox3.Controls.Add(Me.btnCloseCall)
        Me.GroupBox3.Controls.Add(Me.btnDelete)
        Me.GroupBox3.Controls.Add(Me.btnExit)
        Me.GroupBox3.Controls.Add(Me.lblTelCount)
        Me.GroupBox3.Controls.Add(Me.lblOthersCount)
        Me.GroupBox3.Controls.Add(Me.lblRunningCalls)
        Me.GroupBox3.Controls.Add(Me.lblCallDuration)
        Me.GroupBox3.Controls.Add(Me.lblStartExec)
        Me.GroupBox3.Location = New System.Drawing.Point(19, 824)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1247, 64)
        Me.GroupBox3.TabIndex = 15
        Me.GroupBox3.TabStop = False
        '
        'btnunattndCalls
        '
        Me.btnunattndCalls.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnunattndCalls.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnunattndCalls.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnunattndCalls.Location = New System.Drawing.Point(128, 24)
        Me.btnunattndCalls.Name = "btnunattndCalls"
        Me.btnunattndCalls.Size = New System.Drawing.Size(179, 32)
        Me.btnunattndCalls.TabIndex = 2
        Me.btnunattndCalls.Text = "&Unattended Calls"
        Me.btnunattndCalls.UseVisualStyleBackColor = False
        '
        'btnStartCall
        '
        Me.btnStartCall.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnStartCall.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartCall.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnStartCall.Location = New System.Drawing.Point(9, 24)
        Me.btnStartCall.Name = "btnStartCall"
        Me.btnStartCall.Size = New System.Drawing.Size(116, 32)
        Me.btnStartCall.TabIndex = 2
        Me.btnStartCall.Text = "&Start Call"
        Me.btnStartCall.UseVisualStyleBackColor = False
        '
        'btnCloseCall
        '
        Me.btnCloseCall.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnCloseCall.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCloseCall.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCloseCall.Location = New System.Drawing.Point(311, 24)
        Me.btnCloseCall.Name = "btnCloseCall"
        Me.btnCloseCall.Size = New System.Drawing.Size(116, 32)
        Me.btnCloseCall.TabIndex = 2
        Me.btnCloseCall.Text = "&Close Call"
        Me.btnCloseCall.UseVisualStyleBackColor = False
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnDelete.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnDelete.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDelete.Location = New System.Drawing.Point(1088, 24)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(77, 32)
        Me.btnDelete.TabIndex = 6
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'lblTelCount
        '
        Me.lblTelCount.AutoSize = True
        Me.lblTelCount.Font = New System.Drawing.Font("Lucida Fax", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelCount.ForeColor = System.Drawing.Color.Red
        Me.lblTelCount.Location = New System.Drawing.Point(934, 25)
        Me.lblTelCount.Name = "lblTelCount"
        Me.lblTelCount.Size = New System.Drawing.Size(45, 24)
        Me.lblTelCount.TabIndex = 6
        Me.lblTelCount.Text = "Tel"
        Me.lblTelCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTelCount.Visible = False
        '
        'lblOthersCount
        '
        Me.lblOthersCount.AutoSize = True
        Me.lblOthersCount.Font = New System.Drawing.Font("Lucida Fax", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOthersCount.ForeColor = System.Drawing.Color.Red
        Me.lblOthersCount.Location = New System.Drawing.Point(977, 25)
        Me.lblOthersCount.Name = "lblOthersCount"
        Me.lblOthersCount.Size = New System.Drawing.Size(85, 24)
        Me.lblOthersCount.TabIndex = 6
        Me.lblOthersCount.Text = "Others"
        Me.lblOthersCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOthersCount.Visible = False
        '
        'lblRunningCalls
        '
        Me.lblRunningCalls.AutoSize = True
        Me.lblRunningCalls.Font = New System.Drawing.Font("Lucida Fax", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRunningCalls.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblRunningCalls.Location = New System.Drawing.Point(928, 10)
        Me.lblRunningCalls.Name = "lblRunningCalls"
        Me.lblRunningCalls.Size = New System.Drawing.Size(103, 15)
        Me.lblRunningCalls.TabIndex = 6
        Me.lblRunningCalls.Text = "Running Calls"
        Me.lblRunningCalls.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblRunningCalls.Visible = False
        '
        'lblCallDuration
        '
        Me.lblCallDuration.AutoSize = True
        Me.lblCallDuration.Font = New System.Drawing.Font("Lucida Fax", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCallDuration.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblCallDuration.Location = New System.Drawing.Point(639, 25)
        Me.lblCallDuration.Name = "lblCallDuration"
        Me.lblCallDuration.Size = New System.Drawing.Size(218, 33)
        Me.lblCallDuration.TabIndex = 6
        Me.lblCallDuration.Text = "Call Duration"
        Me.lblCallDuration.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCallDuration.Visible = False
        '
        'lblStartExec
        '
        Me.lblStartExec.AutoSize = True
        Me.lblStartExec.Font = New System.Drawing.Font("Lucida Fax", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartExec.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblStartExec.Location = New System.Drawing.Point(444, 25)
        Me.lblStartExec.Name = "lblStartExec"
        Me.lblStartExec.Size = New System.Drawing.Size(106, 22)
        Me.lblStartExec.TabIndex = 6
        Me.lblStartExec.Text = "Executive"
        Me.lblStartExec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnOk.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnOk.Location = New System.Drawing.Point(582, 158)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(46, 36)
        Me.btnOk.TabIndex = 6
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'dtpClose
        '
        Me.dtpClose.CustomFormat = "dd-MMM-yyyy"
        Me.dtpClose.Enabled = False
        Me.dtpClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpClose.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpClose.Location = New System.Drawing.Point(139, 98)
        Me.dtpClose.Name = "dtpClose"
        Me.dtpClose.Size = New System.Drawing.Size(125, 23)
        Me.dtpClose.TabIndex = 3
        Me.dtpClose.Value = New Date(2013, 7, 31, 0, 0, 0, 0)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(43, 101)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 16)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Close Date :"
        '
        'txtDesc
        '
        Me.txtDesc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDesc.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesc.ForeColor = System.Drawing.Color.Maroon
        Me.txtDesc.Location = New System.Drawing.Point(139, 68)
        Me.txtDesc.MaxLength = 250
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.Size = New System.Drawing.Size(613, 23)
        Me.txtDesc.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(14, 71)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 16)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Exec. Remarks :"
        '
        'gbPending
        '
        Me.gbPending.BackColor = System.Drawing.Color.PeachPuff
        Me.gbPending.Controls.Add(Me.Label20)
        Me.gbPending.Controls.Add(Me.lblCallStartBy)
        Me.gbPending.Controls.Add(Me.lblCustName)
        Me.gbPending.Controls.Add(Me.txtUserPwd)
        Me.gbPending.Controls.Add(Me.lblUserName)
        Me.gbPending.Controls.Add(Me.Label4)
        Me.gbPending.Controls.Add(Me.btnCancel)
        Me.gbPending.Controls.Add(Me.btnOk)
        Me.gbPending.Controls.Add(Me.dtpCloseTime)
        Me.gbPending.Controls.Add(Me.Label10)
        Me.gbPending.Controls.Add(Me.Label9)
        Me.gbPending.Controls.Add(Me.dtpClose)
        Me.gbPending.Controls.Add(Me.txtDesc)
        Me.gbPending.Controls.Add(Me.Label8)
        Me.gbPending.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gbPending.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbPending.ForeColor = System.Drawing.Color.Maroon
        Me.gbPending.Location = New System.Drawing.Point(250, 618)
        Me.gbPending.Name = "gbPending"
        Me.gbPending.Size = New System.Drawing.Size(768, 200)
        Me.gbPending.TabIndex = 16
        Me.gbPending.TabStop = False
        Me.gbPending.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(13, 161)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(125, 16)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "Call Started By :"
        '
        'lblCallStartBy
        '
        Me.lblCallStartBy.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCallStartBy.ForeColor = System.Drawing.Color.Red
        Me.lblCallStartBy.Location = New System.Drawing.Point(142, 158)
        Me.lblCallStartBy.Name = "lblCallStartBy"
        Me.lblCallStartBy.Size = New System.Drawing.Size(400, 22)
        Me.lblCallStartBy.TabIndex = 12
        Me.lblCallStartBy.Text = "Call Started By"
        Me.lblCallStartBy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCustName
        '
        Me.lblCustName.Font = New System.Drawing.Font("Verdana", 14.25!, CType(((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic) _
                        Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustName.ForeColor = System.Drawing.Color.Maroon
        Me.lblCustName.Location = New System.Drawing.Point(8, 17)
        Me.lblCustName.Name = "lblCustName"
        Me.lblCustName.Size = New System.Drawing.Size(753, 39)
        Me.lblCustName.TabIndex = 11
        Me.lblCustName.Text = "Party Name"
        Me.lblCustName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtUserPwd
        '
        Me.txtUserPwd.BackColor = System.Drawing.Color.Linen
        Me.txtUserPwd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUserPwd.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserPwd.ForeColor = System.Drawing.Color.Maroon
        Me.txtUserPwd.Location = New System.Drawing.Point(139, 128)
        Me.txtUserPwd.MaxLength = 15
        Me.txtUserPwd.Name = "txtUserPwd"
        Me.txtUserPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtUserPwd.Size = New System.Drawing.Size(168, 23)
        Me.txtUserPwd.TabIndex = 3
        '
        'lblUserName
        '
        Me.lblUserName.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserName.ForeColor = System.Drawing.Color.Blue
        Me.lblUserName.Location = New System.Drawing.Point(317, 128)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(433, 22)
        Me.lblUserName.TabIndex = 9
        Me.lblUserName.Text = "User Name"
        Me.lblUserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(14, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "User Password :"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnCancel.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCancel.Location = New System.Drawing.Point(631, 158)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(81, 36)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'dtpCloseTime
        '
        Me.dtpCloseTime.Enabled = False
        Me.dtpCloseTime.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpCloseTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpCloseTime.Location = New System.Drawing.Point(524, 99)
        Me.dtpCloseTime.Name = "dtpCloseTime"
        Me.dtpCloseTime.ShowUpDown = True
        Me.dtpCloseTime.Size = New System.Drawing.Size(121, 23)
        Me.dtpCloseTime.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(422, 101)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Close Time :"
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtpDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(1015, 7)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(134, 23)
        Me.dtpDate.TabIndex = 2
        Me.dtpDate.Value = New Date(2013, 7, 31, 0, 0, 0, 0)
        '
        'btnShowAll
        '
        Me.btnShowAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnShowAll.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnShowAll.Location = New System.Drawing.Point(1153, 4)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(77, 29)
        Me.btnShowAll.TabIndex = 4
        Me.btnShowAll.Text = "Show All"
        Me.btnShowAll.UseVisualStyleBackColor = False
        '
        'Timer
        '
        Me.Timer.Enabled = True
        Me.Timer.Interval = 99000
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(1010, 43)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(92, 18)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Comp. No."
        '
        'txtCompNo
        '
        Me.txtCompNo.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompNo.Location = New System.Drawing.Point(1107, 39)
        Me.txtCompNo.MaxLength = 10
        Me.txtCompNo.Name = "txtCompNo"
        Me.txtCompNo.Size = New System.Drawing.Size(100, 26)
        Me.txtCompNo.TabIndex = 17
        '
        'btnCompOk
        '
        Me.btnCompOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnCompOk.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompOk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCompOk.Location = New System.Drawing.Point(1212, 37)
        Me.btnCompOk.Name = "btnCompOk"
        Me.btnCompOk.Size = New System.Drawing.Size(53, 29)
        Me.btnCompOk.TabIndex = 18
        Me.btnCompOk.Text = "Ok"
        Me.btnCompOk.UseVisualStyleBackColor = False
        '
        'GridUnattndCalls
        '
        Me.GridUnattndCalls.AllowUserToAddRows = False
        Me.GridUnattndCalls.AllowUserToDeleteRows = False
        Me.GridUnattndCalls.AllowUserToResizeColumns = False
        Me.GridUnattndCalls.AllowUserToResizeRows = False
        Me.GridUnattndCalls.BackgroundColor = System.Drawing.Color.Linen
        Me.GridUnattndCalls.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridUnattndCalls.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.GridUnattndCalls.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridUnattndCalls.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridUnattndCalls.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridUnattndCalls.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrDetAcno, Me.GrDetCompno, Me.GrDetCalldt, Me.GrDetCallTime, Me.GrDetExec, Me.GrDetDesc})
        Me.GridUnattndCalls.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridUnattndCalls.EnableHeadersVisualStyles = False
        Me.GridUnattndCalls.GridColor = System.Drawing.Color.Linen
        Me.GridUnattndCalls.Location = New System.Drawing.Point(6, 18)
        Me.GridUnattndCalls.Name = "GridUnattndCalls"
        Me.GridUnattndCalls.RowHeadersVisible = False
        Me.GridUnattndCalls.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridUnattndCalls.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridUnattndCalls.Size = New System.Drawing.Size(1233, 135)
        Me.GridUnattndCalls.TabIndex = 2
        '
        'GrDetAcno
        '
        Me.GrDetAcno.HeaderText = "Acno"
        Me.GrDetAcno.Name = "GrDetAcno"
        Me.GrDetAcno.Visible = False
        '
        'GrDetCompno
        '
        Me.GrDetCompno.HeaderText = "ComplaintNo"
        Me.GrDetCompno.Name = "GrDetCompno"
        Me.GrDetCompno.Width = 110
        '
        'GrDetCalldt
        '
        Me.GrDetCalldt.HeaderText = "CallDate"
        Me.GrDetCalldt.Name = "GrDetCalldt"
        Me.GrDetCalldt.Width = 110
        '
        'GrDetCallTime
        '
        Me.GrDetCallTime.HeaderText = "CallTime"
        Me.GrDetCallTime.Name = "GrDetCallTime"
        Me.GrDetCallTime.Width = 80
        '
        'GrDetExec
        '
        Me.GrDetExec.HeaderText = "Executive"
        Me.GrDetExec.Name = "GrDetExec"
        Me.GrDetExec.Width = 300
        '
        'GrDetDesc
        '
        Me.GrDetDesc.HeaderText = "Description"
        Me.GrDetDesc.Name = "GrDetDesc"
        Me.GrDetDesc.Width = 620
        '
        'gbunattnddt
        '
        Me.gbunattnddt.BackColor = System.Drawing.Color.Bisque
        Me.gbunattnddt.Controls.Add(Me.GridUnattndCalls)
        Me.gbunattnddt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbunattnddt.Location = New System.Drawing.Point(19, 537)
        Me.gbunattnddt.Name = "gbunattnddt"
        Me.gbunattnddt.Size = New System.Drawing.Size(1248, 160)
        Me.gbunattnddt.TabIndex = 19
        Me.gbunattnddt.TabStop = False
        Me.gbunattnddt.Text = "Detail of Unattended Calls"
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.Blue
        Me.lblDate.Location = New System.Drawing.Point(950, 44)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(50, 18)
        Me.lblDate.TabIndex = 21
        Me.lblDate.Text = "Date"
        Me.lblDate.Visible = False
        '
        'cmdRefresh
        '
        Me.cmdRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdRefresh.BackgroundImage = CType(resources.GetObject("cmdRefresh.BackgroundImage"), System.Drawing.Image)
        Me.cmdRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdRefresh.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdRefresh.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefresh.ForeColor = System.Drawing.Color.Purple
        Me.cmdRefresh.Location = New System.Drawing.Point(1233, 2)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(30, 31)
        Me.cmdRefresh.TabIndex = 37
        Me.cmdRefresh.UseVisualStyleBackColor = False
        '
        'lblCount
        '
        Me.lblCount.BackColor = System.Drawing.Color.Red
        Me.lblCount.Font = New System.Drawing.Font("Lucida Fax", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.ForeColor = System.Drawing.Color.White
        Me.lblCount.Location = New System.Drawing.Point(623, 16)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(80, 42)
        Me.lblCount.TabIndex = 38
        Me.lblCount.Text = "1"
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkProminent
        '
        Me.ChkProminent.AutoSize = True
        Me.ChkProminent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkProminent.Location = New System.Drawing.Point(5, 5)
        Me.ChkProminent.Name = "ChkProminent"
        Me.ChkProminent.Size = New System.Drawing.Size(15, 14)
        Me.ChkProminent.TabIndex = 39
        Me.ChkProminent.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblcount5_2)
        Me.GroupBox4.Controls.Add(Me.lblcount4_2)
        Me.GroupBox4.Controls.Add(Me.lblcount6_2)
        Me.GroupBox4.Controls.Add(Me.lblcount6_1)
        Me.GroupBox4.Controls.Add(Me.lblcount5_1)
        Me.GroupBox4.Controls.Add(Me.lblcount4_1)
        Me.GroupBox4.Controls.Add(Me.lblCatCount6)
        Me.GroupBox4.Controls.Add(Me.lblCatCount5)
        Me.GroupBox4.Controls.Add(Me.lblCatCount4)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.lblProCount)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.lblCallBackCount)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.lblProCount_2)
        Me.GroupBox4.Controls.Add(Me.lblCallBackCount_2)
        Me.GroupBox4.Controls.Add(Me.lblOnlineCount_2)
        Me.GroupBox4.Controls.Add(Me.lblProCount_1)
        Me.GroupBox4.Controls.Add(Me.lblCallBackCount_1)
        Me.GroupBox4.Controls.Add(Me.lblOnlineCount_1)
        Me.GroupBox4.Controls.Add(Me.lblOnlineCount)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 159)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1195, 350)
        Me.GroupBox4.TabIndex = 40
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Visible = False
        '
        'lblcount5_2
        '
        Me.lblcount5_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblcount5_2.Font = New System.Drawing.Font("Lucida Fax", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount5_2.ForeColor = System.Drawing.Color.White
        Me.lblcount5_2.Location = New System.Drawing.Point(739, 331)
        Me.lblcount5_2.Name = "lblcount5_2"
        Me.lblcount5_2.Size = New System.Drawing.Size(95, 80)
        Me.lblcount5_2.TabIndex = 18
        Me.lblcount5_2.Text = "0"
        Me.lblcount5_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblcount4_2
        '
        Me.lblcount4_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblcount4_2.Font = New System.Drawing.Font("Lucida Fax", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount4_2.ForeColor = System.Drawing.Color.White
        Me.lblcount4_2.Location = New System.Drawing.Point(324, 331)
        Me.lblcount4_2.Name = "lblcount4_2"
        Me.lblcount4_2.Size = New System.Drawing.Size(95, 80)
        Me.lblcount4_2.TabIndex = 17
        Me.lblcount4_2.Text = "0"
        Me.lblcount4_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblcount6_2
        '
        Me.lblcount6_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblcount6_2.Font = New System.Drawing.Font("Lucida Fax", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount6_2.ForeColor = System.Drawing.Color.White
        Me.lblcount6_2.Location = New System.Drawing.Point(1154, 331)
        Me.lblcount6_2.Name = "lblcount6_2"
        Me.lblcount6_2.Size = New System.Drawing.Size(84, 80)
        Me.lblcount6_2.TabIndex = 16
        Me.lblcount6_2.Text = "0"
        Me.lblcount6_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblcount6_1
        '
        Me.lblcount6_1.BackColor = System.Drawing.Color.Blue
        Me.lblcount6_1.Font = New System.Drawing.Font("Lucida Fax", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount6_1.ForeColor = System.Drawing.Color.White
        Me.lblcount6_1.Location = New System.Drawing.Point(1154, 248)
        Me.lblcount6_1.Name = "lblcount6_1"
        Me.lblcount6_1.Size = New System.Drawing.Size(84, 80)
        Me.lblcount6_1.TabIndex = 15
        Me.lblcount6_1.Text = "0"
        Me.lblcount6_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblcount5_1
        '
        Me.lblcount5_1.BackColor = System.Drawing.Color.Blue
        Me.lblcount5_1.Font = New System.Drawing.Font("Lucida Fax", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount5_1.ForeColor = System.Drawing.Color.White
        Me.lblcount5_1.Location = New System.Drawing.Point(739, 248)
        Me.lblcount5_1.Name = "lblcount5_1"
        Me.lblcount5_1.Size = New System.Drawing.Size(95, 80)
        Me.lblcount5_1.TabIndex = 14
        Me.lblcount5_1.Text = "0"
        Me.lblcount5_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblcount4_1
        '
        Me.lblcount4_1.BackColor = System.Drawing.Color.Blue
        Me.lblcount4_1.Font = New System.Drawing.Font("Lucida Fax", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount4_1.ForeColor = System.Drawing.Color.White
        Me.lblcount4_1.Location = New System.Drawing.Point(324, 248)
        Me.lblcount4_1.Name = "lblcount4_1"
        Me.lblcount4_1.Size = New System.Drawing.Size(95, 80)
        Me.lblcount4_1.TabIndex = 13
        Me.lblcount4_1.Text = "0"
        Me.lblcount4_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCatCount6
        '
        Me.lblCatCount6.BackColor = System.Drawing.Color.Red
        Me.lblCatCount6.Font = New System.Drawing.Font("Lucida Fax", 90.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCatCount6.ForeColor = System.Drawing.Color.White
        Me.lblCatCount6.Location = New System.Drawing.Point(838, 248)
        Me.lblCatCount6.Name = "lblCatCount6"
        Me.lblCatCount6.Size = New System.Drawing.Size(313, 163)
        Me.lblCatCount6.TabIndex = 12
        Me.lblCatCount6.Text = "0"
        Me.lblCatCount6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCatCount5
        '
        Me.lblCatCount5.BackColor = System.Drawing.Color.Red
        Me.lblCatCount5.Font = New System.Drawing.Font("Lucida Fax", 90.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCatCount5.ForeColor = System.Drawing.Color.White
        Me.lblCatCount5.Location = New System.Drawing.Point(423, 248)
        Me.lblCatCount5.Name = "lblCatCount5"
        Me.lblCatCount5.Size = New System.Drawing.Size(313, 163)
        Me.lblCatCount5.TabIndex = 11
        Me.lblCatCount5.Text = "0"
        Me.lblCatCount5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCatCount4
        '
        Me.lblCatCount4.BackColor = System.Drawing.Color.Red
        Me.lblCatCount4.Font = New System.Drawing.Font("Lucida Fax", 90.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCatCount4.ForeColor = System.Drawing.Color.White
        Me.lblCatCount4.Location = New System.Drawing.Point(8, 248)
        Me.lblCatCount4.Name = "lblCatCount4"
        Me.lblCatCount4.Size = New System.Drawing.Size(313, 163)
        Me.lblCatCount4.TabIndex = 10
        Me.lblCatCount4.Text = "0"
        Me.lblCatCount4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Font = New System.Drawing.Font("Lucida Fax", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(838, 215)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(400, 30)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "East India"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Font = New System.Drawing.Font("Lucida Fax", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(8, 215)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(411, 30)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "South India"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Lucida Fax", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(423, 215)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(411, 30)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "West India"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProCount
        '
        Me.lblProCount.BackColor = System.Drawing.Color.Red
        Me.lblProCount.Font = New System.Drawing.Font("Lucida Fax", 90.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProCount.ForeColor = System.Drawing.Color.White
        Me.lblProCount.Location = New System.Drawing.Point(838, 49)
        Me.lblProCount.Name = "lblProCount"
        Me.lblProCount.Size = New System.Drawing.Size(313, 163)
        Me.lblProCount.TabIndex = 6
        Me.lblProCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Lucida Fax", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(838, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(400, 30)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Corporate"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCallBackCount
        '
        Me.lblCallBackCount.BackColor = System.Drawing.Color.Red
        Me.lblCallBackCount.Font = New System.Drawing.Font("Lucida Fax", 90.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCallBackCount.ForeColor = System.Drawing.Color.White
        Me.lblCallBackCount.Location = New System.Drawing.Point(423, 49)
        Me.lblCallBackCount.Name = "lblCallBackCount"
        Me.lblCallBackCount.Size = New System.Drawing.Size(313, 163)
        Me.lblCallBackCount.TabIndex = 6
        Me.lblCallBackCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Lucida Fax", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(423, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(411, 30)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "CallBack"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProCount_2
        '
        Me.lblProCount_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblProCount_2.Font = New System.Drawing.Font("Lucida Fax", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProCount_2.ForeColor = System.Drawing.Color.White
        Me.lblProCount_2.Location = New System.Drawing.Point(1154, 132)
        Me.lblProCount_2.Name = "lblProCount_2"
        Me.lblProCount_2.Size = New System.Drawing.Size(84, 80)
        Me.lblProCount_2.TabIndex = 6
        Me.lblProCount_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCallBackCount_2
        '
        Me.lblCallBackCount_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCallBackCount_2.Font = New System.Drawing.Font("Lucida Fax", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCallBackCount_2.ForeColor = System.Drawing.Color.White
        Me.lblCallBackCount_2.Location = New System.Drawing.Point(739, 132)
        Me.lblCallBackCount_2.Name = "lblCallBackCount_2"
        Me.lblCallBackCount_2.Size = New System.Drawing.Size(95, 80)
        Me.lblCallBackCount_2.TabIndex = 6
        Me.lblCallBackCount_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOnlineCount_2
        '
        Me.lblOnlineCount_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOnlineCount_2.Font = New System.Drawing.Font("Lucida Fax", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOnlineCount_2.ForeColor = System.Drawing.Color.White
        Me.lblOnlineCount_2.Location = New System.Drawing.Point(324, 132)
        Me.lblOnlineCount_2.Name = "lblOnlineCount_2"
        Me.lblOnlineCount_2.Size = New System.Drawing.Size(95, 80)
        Me.lblOnlineCount_2.TabIndex = 6
        Me.lblOnlineCount_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProCount_1
        '
        Me.lblProCount_1.BackColor = System.Drawing.Color.Blue
        Me.lblProCount_1.Font = New System.Drawing.Font("Lucida Fax", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProCount_1.ForeColor = System.Drawing.Color.White
        Me.lblProCount_1.Location = New System.Drawing.Point(1154, 49)
        Me.lblProCount_1.Name = "lblProCount_1"
        Me.lblProCount_1.Size = New System.Drawing.Size(84, 80)
        Me.lblProCount_1.TabIndex = 6
        Me.lblProCount_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCallBackCount_1
        '
        Me.lblCallBackCount_1.BackColor = System.Drawing.Color.Blue
        Me.lblCallBackCount_1.Font = New System.Drawing.Font("Lucida Fax", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCallBackCount_1.ForeColor = System.Drawing.Color.White
        Me.lblCallBackCount_1.Location = New System.Drawing.Point(739, 49)
        Me.lblCallBackCount_1.Name = "lblCallBackCount_1"
        Me.lblCallBackCount_1.Size = New System.Drawing.Size(95, 80)
        Me.lblCallBackCount_1.TabIndex = 6
        Me.lblCallBackCount_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOnlineCount_1
        '
        Me.lblOnlineCount_1.BackColor = System.Drawing.Color.Blue
        Me.lblOnlineCount_1.Font = New System.Drawing.Font("Lucida Fax", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOnlineCount_1.ForeColor = System.Drawing.Color.White
        Me.lblOnlineCount_1.Location = New System.Drawing.Point(324, 49)
        Me.lblOnlineCount_1.Name = "lblOnlineCount_1"
        Me.lblOnlineCount_1.Size = New System.Drawing.Size(95, 80)
        Me.lblOnlineCount_1.TabIndex = 6
        Me.lblOnlineCount_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOnlineCount
        '
        Me.lblOnlineCount.BackColor = System.Drawing.Color.Red
        Me.lblOnlineCount.Font = New System.Drawing.Font("Lucida Fax", 90.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOnlineCount.ForeColor = System.Drawing.Color.White
        Me.lblOnlineCount.Location = New System.Drawing.Point(8, 49)
        Me.lblOnlineCount.Name = "lblOnlineCount"
        Me.lblOnlineCount.Size = New System.Drawing.Size(313, 163)
        Me.lblOnlineCount.TabIndex = 6
        Me.lblOnlineCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Lucida Fax", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(411, 30)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Online"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCount1
        '
        Me.lblCount1.BackColor = System.Drawing.Color.Red
        Me.lblCount1.Font = New System.Drawing.Font("Lucida Fax", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount1.ForeColor = System.Drawing.Color.White
        Me.lblCount1.Location = New System.Drawing.Point(708, 16)
        Me.lblCount1.Name = "lblCount1"
        Me.lblCount1.Size = New System.Drawing.Size(80, 42)
        Me.lblCount1.TabIndex = 38
        Me.lblCount1.Text = "1"
        Me.lblCount1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCount2
        '
        Me.lblCount2.BackColor = System.Drawing.Color.Red
        Me.lblCount2.Font = New System.Drawing.Font("Lucida Fax", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount2.ForeColor = System.Drawing.Color.White
        Me.lblCount2.Location = New System.Drawing.Point(793, 16)
        Me.lblCount2.Name = "lblCount2"
        Me.lblCount2.Size = New System.Drawing.Size(80, 42)
        Me.lblCount2.TabIndex = 38
        Me.lblCount2.Text = "1"
        Me.lblCount2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCount3
        '
        Me.lblCount3.BackColor = System.Drawing.Color.Red
        Me.lblCount3.Font = New System.Drawing.Font("Lucida Fax", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount3.ForeColor = System.Drawing.Color.White
        Me.lblCount3.Location = New System.Drawing.Point(623, 76)
        Me.lblCount3.Name = "lblCount3"
        Me.lblCount3.Size = New System.Drawing.Size(80, 42)
        Me.lblCount3.TabIndex = 38
        Me.lblCount3.Text = "1"
        Me.lblCount3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCount4
        '
        Me.lblCount4.BackColor = System.Drawing.Color.Red
        Me.lblCount4.Font = New System.Drawing.Font("Lucida Fax", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount4.ForeColor = System.Drawing.Color.White
        Me.lblCount4.Location = New System.Drawing.Point(708, 76)
        Me.lblCount4.Name = "lblCount4"
        Me.lblCount4.Size = New System.Drawing.Size(80, 42)
        Me.lblCount4.TabIndex = 38
        Me.lblCount4.Text = "1"
        Me.lblCount4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCount5
        '
        Me.lblCount5.BackColor = System.Drawing.Color.Red
        Me.lblCount5.Font = New System.Drawing.Font("Lucida Fax", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount5.ForeColor = System.Drawing.Color.White
        Me.lblCount5.Location = New System.Drawing.Point(793, 76)
        Me.lblCount5.Name = "lblCount5"
        Me.lblCount5.Size = New System.Drawing.Size(80, 42)
        Me.lblCount5.TabIndex = 38
        Me.lblCount5.Text = "1"
        Me.lblCount5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Font = New System.Drawing.Font("Lucida Fax", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(623, 1)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 14)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "Online"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Font = New System.Drawing.Font("Lucida Fax", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(708, 1)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(80, 14)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "CallBack"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Font = New System.Drawing.Font("Lucida Fax", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(793, 1)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(80, 14)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "Corporate"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Font = New System.Drawing.Font("Lucida Fax", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(623, 61)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(80, 14)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "Online"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Font = New System.Drawing.Font("Lucida Fax", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(708, 61)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 14)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "CallBack"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label28.Font = New System.Drawing.Font("Lucida Fax", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(793, 61)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(80, 14)
        Me.Label28.TabIndex = 6
        Me.Label28.Text = "Corporate"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkSouthIndia
        '
        Me.chkSouthIndia.AutoSize = True
        Me.chkSouthIndia.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSouthIndia.Location = New System.Drawing.Point(5, 95)
        Me.chkSouthIndia.Name = "chkSouthIndia"
        Me.chkSouthIndia.Size = New System.Drawing.Size(99, 19)
        Me.chkSouthIndia.TabIndex = 41
        Me.chkSouthIndia.Text = "South India"
        Me.chkSouthIndia.UseVisualStyleBackColor = True
        '
        'chk365
        '
        Me.chk365.AutoSize = True
        Me.chk365.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk365.Location = New System.Drawing.Point(5, 74)
        Me.chk365.Name = "chk365"
        Me.chk365.Size = New System.Drawing.Size(50, 19)
        Me.chk365.TabIndex = 42
        Me.chk365.Text = "365"
        Me.chk365.UseVisualStyleBackColor = True
        '
        'frmCallReportHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.AntiqueWhite
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1799, 1016)
        Me.ControlBox = False
        Me.Controls.Add(Me.chk365)
        Me.Controls.Add(Me.chkSouthIndia)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.ChkProminent)
        Me.Controls.Add(Me.gbPending)
        Me.Controls.Add(Me.lblCount5)
        Me.Controls.Add(Me.lblCount2)
        Me.Controls.Add(Me.lblCount4)
        Me.Controls.Add(Me.lblCount1)
        Me.Controls.Add(Me.lblCount3)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.gbunattndCall)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.lblComplaintNo)
        Me.Controls.Add(Me.txtCompNo)
        Me.Controls.Add(Me.btnCompOk)
        Me.Controls.Add(Me.btnShowAll)
        Me.Controls.Add(Me.lblAddress)
        Me.Controls.Add(Me.dtpDate)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.gbunattnddt)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Name = "frmCallReportHistory"
        Me.Text = "CallReportHistory"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbunattndCall.ResumeLayout(False)
        Me.gbunattndCall.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gbPending.ResumeLayout(False)
        Me.gbPending.PerformLayout()
        CType(Me.GridUnattndCalls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbunattnddt.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
