Partial Class frmCustomerSearch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    ''' <summary>
    ''' Lays out the controls that InitializeComponent creates between the end of Part 2 (inside
    ''' btnExitSU) and the start of Part 4 (gbGroupName). The boxes closed by their own Close/Exit
    ''' button (gbChkInv, gbCallBackOn, gbServicesCount) start hidden.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.btnExitSU.Text = "Exit"
        Me.btnExitSU.UseVisualStyleBackColor = False
        '
        'GridSuDet
        '
        Me.GridSuDet.AllowUserToAddRows = False
        Me.GridSuDet.AllowUserToDeleteRows = False
        Me.GridSuDet.AllowUserToResizeRows = False
        Me.GridSuDet.BackgroundColor = System.Drawing.Color.White
        Me.GridSuDet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridSuDet.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrUnitName, Me.GrUnitType})
        Me.GridSuDet.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridSuDet.Location = New System.Drawing.Point(172, 95)
        Me.GridSuDet.MultiSelect = False
        Me.GridSuDet.Name = "GridSuDet"
        Me.GridSuDet.RowHeadersVisible = False
        Me.GridSuDet.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridSuDet.Size = New System.Drawing.Size(575, 116)
        Me.GridSuDet.TabIndex = 63
        Me.GridSuDet.TabStop = False
        '
        'GrUnitName
        '
        Me.GrUnitName.HeaderText = "Unit Name"
        Me.GrUnitName.Name = "GrUnitName"
        Me.GrUnitName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrUnitName.Width = 430
        '
        'GrUnitType
        '
        Me.GrUnitType.HeaderText = "Type"
        Me.GrUnitType.Name = "GrUnitType"
        Me.GrUnitType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrUnitType.Width = 120
        '
        'lblMainUnit
        '
        Me.lblMainUnit.BackColor = System.Drawing.Color.White
        Me.lblMainUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMainUnit.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMainUnit.ForeColor = System.Drawing.Color.Red
        Me.lblMainUnit.Location = New System.Drawing.Point(836, 49)
        Me.lblMainUnit.Name = "lblMainUnit"
        Me.lblMainUnit.Size = New System.Drawing.Size(360, 17)
        Me.lblMainUnit.TabIndex = 64
        Me.lblMainUnit.Text = "Main Unit"
        Me.lblMainUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbChkInv
        '
        Me.gbChkInv.BackColor = System.Drawing.Color.Thistle
        Me.gbChkInv.Controls.Add(Me.lblActualName)
        Me.gbChkInv.Controls.Add(Me.GridInvName)
        Me.gbChkInv.Controls.Add(Me.btnChkInvClose)
        Me.gbChkInv.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbChkInv.ForeColor = System.Drawing.Color.Maroon
        Me.gbChkInv.Location = New System.Drawing.Point(400, 100)
        Me.gbChkInv.Name = "gbChkInv"
        Me.gbChkInv.Size = New System.Drawing.Size(560, 320)
        Me.gbChkInv.TabIndex = 65
        Me.gbChkInv.TabStop = False
        Me.gbChkInv.Text = "Invoice Names"
        Me.gbChkInv.Visible = False
        '
        'lblActualName
        '
        Me.lblActualName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActualName.ForeColor = System.Drawing.Color.Maroon
        Me.lblActualName.Location = New System.Drawing.Point(6, 18)
        Me.lblActualName.Name = "lblActualName"
        Me.lblActualName.Size = New System.Drawing.Size(548, 20)
        Me.lblActualName.TabIndex = 66
        Me.lblActualName.Text = "Actual Name"
        Me.lblActualName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridInvName
        '
        Me.GridInvName.AllowUserToAddRows = False
        Me.GridInvName.AllowUserToDeleteRows = False
        Me.GridInvName.AllowUserToResizeRows = False
        Me.GridInvName.BackgroundColor = System.Drawing.Color.White
        Me.GridInvName.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridInvName.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrCode, Me.GrInvName})
        Me.GridInvName.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridInvName.Location = New System.Drawing.Point(6, 40)
        Me.GridInvName.MultiSelect = False
        Me.GridInvName.Name = "GridInvName"
        Me.GridInvName.RowHeadersVisible = False
        Me.GridInvName.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridInvName.Size = New System.Drawing.Size(548, 236)
        Me.GridInvName.TabIndex = 67
        Me.GridInvName.TabStop = False
        '
        'GrCode
        '
        Me.GrCode.HeaderText = "Code"
        Me.GrCode.Name = "GrCode"
        Me.GrCode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrCode.Width = 80
        '
        'GrInvName
        '
        Me.GrInvName.HeaderText = "Invoice Name"
        Me.GrInvName.Name = "GrInvName"
        Me.GrInvName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrInvName.Width = 445
        '
        'btnChkInvClose
        '
        Me.btnChkInvClose.BackColor = System.Drawing.Color.White
        Me.btnChkInvClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChkInvClose.ForeColor = System.Drawing.Color.Purple
        Me.btnChkInvClose.Location = New System.Drawing.Point(454, 282)
        Me.btnChkInvClose.Name = "btnChkInvClose"
        Me.btnChkInvClose.Size = New System.Drawing.Size(100, 30)
        Me.btnChkInvClose.TabIndex = 68
        Me.btnChkInvClose.TabStop = False
        Me.btnChkInvClose.Text = "Close"
        Me.btnChkInvClose.UseVisualStyleBackColor = False
        '
        'gbCallBackOn
        '
        Me.gbCallBackOn.BackColor = System.Drawing.Color.Thistle
        Me.gbCallBackOn.Controls.Add(Me.GridCallBackOn)
        Me.gbCallBackOn.Controls.Add(Me.btnExitCallBackOn)
        Me.gbCallBackOn.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbCallBackOn.ForeColor = System.Drawing.Color.Maroon
        Me.gbCallBackOn.Location = New System.Drawing.Point(400, 100)
        Me.gbCallBackOn.Name = "gbCallBackOn"
        Me.gbCallBackOn.Size = New System.Drawing.Size(560, 320)
        Me.gbCallBackOn.TabIndex = 69
        Me.gbCallBackOn.TabStop = False
        Me.gbCallBackOn.Text = "Call Back On"
        Me.gbCallBackOn.Visible = False
        '
        'btnExitCallBackOn
        '
        Me.btnExitCallBackOn.BackColor = System.Drawing.Color.White
        Me.btnExitCallBackOn.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExitCallBackOn.ForeColor = System.Drawing.Color.Purple
        Me.btnExitCallBackOn.Location = New System.Drawing.Point(454, 282)
        Me.btnExitCallBackOn.Name = "btnExitCallBackOn"
        Me.btnExitCallBackOn.Size = New System.Drawing.Size(100, 30)
        Me.btnExitCallBackOn.TabIndex = 70
        Me.btnExitCallBackOn.TabStop = False
        Me.btnExitCallBackOn.Text = "Close"
        Me.btnExitCallBackOn.UseVisualStyleBackColor = False
        '
        'GridCallBackOn
        '
        Me.GridCallBackOn.AllowUserToAddRows = False
        Me.GridCallBackOn.AllowUserToDeleteRows = False
        Me.GridCallBackOn.AllowUserToResizeRows = False
        Me.GridCallBackOn.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.GridCallBackOn.BackgroundColor = System.Drawing.Color.White
        Me.GridCallBackOn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridCallBackOn.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridCallBackOn.Location = New System.Drawing.Point(6, 18)
        Me.GridCallBackOn.MultiSelect = False
        Me.GridCallBackOn.Name = "GridCallBackOn"
        Me.GridCallBackOn.RowHeadersVisible = False
        Me.GridCallBackOn.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridCallBackOn.Size = New System.Drawing.Size(548, 258)
        Me.GridCallBackOn.TabIndex = 71
        Me.GridCallBackOn.TabStop = False
        '
        'lblCustMaxUser
        '
        Me.lblCustMaxUser.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustMaxUser.ForeColor = System.Drawing.Color.Blue
        Me.lblCustMaxUser.Location = New System.Drawing.Point(741, 627)
        Me.lblCustMaxUser.Name = "lblCustMaxUser"
        Me.lblCustMaxUser.Size = New System.Drawing.Size(79, 21)
        Me.lblCustMaxUser.TabIndex = 72
        Me.lblCustMaxUser.Text = "MaxUser"
        Me.lblCustMaxUser.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GridServices
        '
        Me.GridServices.AllowUserToAddRows = False
        Me.GridServices.AllowUserToDeleteRows = False
        Me.GridServices.AllowUserToResizeRows = False
        Me.GridServices.BackgroundColor = System.Drawing.Color.White
        Me.GridServices.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridServices.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StartDt, Me.ServicesName, Me.ServiceAmt, Me.ServiceVno, Me.Desc, Me.SerCode, Me.Status, Me.YearlyFld})
        Me.GridServices.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridServices.Location = New System.Drawing.Point(6, 18)
        Me.GridServices.MultiSelect = False
        Me.GridServices.Name = "GridServices"
        Me.GridServices.RowHeadersVisible = False
        Me.GridServices.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridServices.Size = New System.Drawing.Size(443, 176)
        Me.GridServices.TabIndex = 73
        Me.GridServices.TabStop = False
        '
        'StartDt
        '
        Me.StartDt.HeaderText = "Start Dt"
        Me.StartDt.Name = "StartDt"
        Me.StartDt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.StartDt.Width = 80
        '
        'ServicesName
        '
        Me.ServicesName.HeaderText = "Service"
        Me.ServicesName.Name = "ServicesName"
        Me.ServicesName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ServicesName.Width = 150
        '
        'ServiceAmt
        '
        Me.ServiceAmt.HeaderText = "Amount"
        Me.ServiceAmt.Name = "ServiceAmt"
        Me.ServiceAmt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ServiceAmt.Width = 70
        '
        'ServiceVno
        '
        Me.ServiceVno.HeaderText = "Bill No."
        Me.ServiceVno.Name = "ServiceVno"
        Me.ServiceVno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ServiceVno.Width = 60
        '
        'Desc
        '
        Me.Desc.HeaderText = "Desc."
        Me.Desc.Name = "Desc"
        Me.Desc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Desc.Width = 60
        '
        'SerCode
        '
        Me.SerCode.HeaderText = "SerCode"
        Me.SerCode.Name = "SerCode"
        Me.SerCode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SerCode.Visible = False
        '
        'Status
        '
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Status.Visible = False
        '
        'YearlyFld
        '
        Me.YearlyFld.HeaderText = "YearlyFld"
        Me.YearlyFld.Name = "YearlyFld"
        Me.YearlyFld.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.YearlyFld.Visible = False
        '
        'gbServices
        '
        Me.gbServices.BackColor = System.Drawing.Color.SeaShell
        Me.gbServices.Controls.Add(Me.GridServices)
        Me.gbServices.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbServices.ForeColor = System.Drawing.Color.Maroon
        Me.gbServices.Location = New System.Drawing.Point(822, 425)
        Me.gbServices.Name = "gbServices"
        Me.gbServices.Size = New System.Drawing.Size(455, 200)
        Me.gbServices.TabIndex = 74
        Me.gbServices.TabStop = False
        Me.gbServices.Text = "Services"
        '
        'gbOtherDetails
        '
        Me.gbOtherDetails.BackColor = System.Drawing.Color.SeaShell
        Me.gbOtherDetails.Controls.Add(Me.Label21)
        Me.gbOtherDetails.Controls.Add(Me.lblPin)
        Me.gbOtherDetails.Controls.Add(Me.Label23)
        Me.gbOtherDetails.Controls.Add(Me.lblCity)
        Me.gbOtherDetails.Controls.Add(Me.Label29)
        Me.gbOtherDetails.Controls.Add(Me.lblStatusCaption)
        Me.gbOtherDetails.Controls.Add(Me.Label1)
        Me.gbOtherDetails.Controls.Add(Me.lblNameChange)
        Me.gbOtherDetails.Controls.Add(Me.lblNCDate)
        Me.gbOtherDetails.Controls.Add(Me.chkOldName)
        Me.gbOtherDetails.Controls.Add(Me.lblUnvText)
        Me.gbOtherDetails.Controls.Add(Me.lblAmcNarr)
        Me.gbOtherDetails.Controls.Add(Me.lblBranch)
        Me.gbOtherDetails.Controls.Add(Me.lblPCApp)
        Me.gbOtherDetails.Controls.Add(Me.lblPCAppYear)
        Me.gbOtherDetails.Controls.Add(Me.lblOrdApp)
        Me.gbOtherDetails.Controls.Add(Me.lblOrdAppYear)
        Me.gbOtherDetails.Controls.Add(Me.lblWebSNS)
        Me.gbOtherDetails.Controls.Add(Me.lblWebSNSYear)
        Me.gbOtherDetails.Controls.Add(Me.lblOrdWeb)
        Me.gbOtherDetails.Controls.Add(Me.lblOrdWebYear)
        Me.gbOtherDetails.Controls.Add(Me.lblSManApp)
        Me.gbOtherDetails.Controls.Add(Me.lblSManAppYear)
        Me.gbOtherDetails.Controls.Add(Me.lblEInvBilling)
        Me.gbOtherDetails.Controls.Add(Me.lblInvInMain)
        Me.gbOtherDetails.Controls.Add(Me.lblGlobalAPPCity)
        Me.gbOtherDetails.Controls.Add(Me.lblLockAutoGen)
        Me.gbOtherDetails.Controls.Add(Me.lblCashTotal)
        Me.gbOtherDetails.Controls.Add(Me.lblExtraSerInvRem)
        Me.gbOtherDetails.Controls.Add(Me.GridRenewalCount)
        Me.gbOtherDetails.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbOtherDetails.ForeColor = System.Drawing.Color.Maroon
        Me.gbOtherDetails.Location = New System.Drawing.Point(1280, 5)
        Me.gbOtherDetails.Name = "gbOtherDetails"
        Me.gbOtherDetails.Size = New System.Drawing.Size(625, 885)
        Me.gbOtherDetails.TabIndex = 75
        Me.gbOtherDetails.TabStop = False
        Me.gbOtherDetails.Text = "Other Details"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(10, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(110, 20)
        Me.Label21.TabIndex = 76
        Me.Label21.Text = "Pin :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPin
        '
        Me.lblPin.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPin.ForeColor = System.Drawing.Color.Maroon
        Me.lblPin.Location = New System.Drawing.Point(125, 22)
        Me.lblPin.Name = "lblPin"
        Me.lblPin.Size = New System.Drawing.Size(180, 20)
        Me.lblPin.TabIndex = 77
        Me.lblPin.Text = "Pin"
        Me.lblPin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(10, 46)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(110, 20)
        Me.Label23.TabIndex = 78
        Me.Label23.Text = "City :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCity
        '
        Me.lblCity.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.ForeColor = System.Drawing.Color.Maroon
        Me.lblCity.Location = New System.Drawing.Point(125, 46)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(180, 20)
        Me.lblCity.TabIndex = 79
        Me.lblCity.Text = "City"
        Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(10, 70)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(110, 20)
        Me.Label29.TabIndex = 80
        Me.Label29.Text = "Status :"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatusCaption
        '
        Me.lblStatusCaption.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusCaption.ForeColor = System.Drawing.Color.Maroon
        Me.lblStatusCaption.Location = New System.Drawing.Point(125, 70)
        Me.lblStatusCaption.Name = "lblStatusCaption"
        Me.lblStatusCaption.Size = New System.Drawing.Size(180, 20)
        Me.lblStatusCaption.TabIndex = 81
        Me.lblStatusCaption.Text = "Status"
        Me.lblStatusCaption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(10, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.TabIndex = 82
        Me.Label1.Text = "Name Change :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNameChange
        '
        Me.lblNameChange.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNameChange.ForeColor = System.Drawing.Color.Maroon
        Me.lblNameChange.Location = New System.Drawing.Point(125, 94)
        Me.lblNameChange.Name = "lblNameChange"
        Me.lblNameChange.Size = New System.Drawing.Size(180, 20)
        Me.lblNameChange.TabIndex = 83
        Me.lblNameChange.Text = "Name Change"
        Me.lblNameChange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNCDate
        '
        Me.lblNCDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNCDate.ForeColor = System.Drawing.Color.Maroon
        Me.lblNCDate.Location = New System.Drawing.Point(125, 118)
        Me.lblNCDate.Name = "lblNCDate"
        Me.lblNCDate.Size = New System.Drawing.Size(180, 20)
        Me.lblNCDate.TabIndex = 84
        Me.lblNCDate.Text = "NC Date"
        Me.lblNCDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkOldName
        '
        Me.chkOldName.AutoSize = True
        Me.chkOldName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOldName.ForeColor = System.Drawing.Color.Blue
        Me.chkOldName.Location = New System.Drawing.Point(125, 142)
        Me.chkOldName.Name = "chkOldName"
        Me.chkOldName.Size = New System.Drawing.Size(80, 17)
        Me.chkOldName.TabIndex = 85
        Me.chkOldName.TabStop = False
        Me.chkOldName.Text = "Old Name"
        Me.chkOldName.UseVisualStyleBackColor = True
        '
        'lblUnvText
        '
        Me.lblUnvText.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnvText.ForeColor = System.Drawing.Color.Maroon
        Me.lblUnvText.Location = New System.Drawing.Point(125, 166)
        Me.lblUnvText.Name = "lblUnvText"
        Me.lblUnvText.Size = New System.Drawing.Size(180, 20)
        Me.lblUnvText.TabIndex = 86
        Me.lblUnvText.Text = "Unverified"
        Me.lblUnvText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAmcNarr
        '
        Me.lblAmcNarr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmcNarr.ForeColor = System.Drawing.Color.Maroon
        Me.lblAmcNarr.Location = New System.Drawing.Point(125, 190)
        Me.lblAmcNarr.Name = "lblAmcNarr"
        Me.lblAmcNarr.Size = New System.Drawing.Size(180, 20)
        Me.lblAmcNarr.TabIndex = 87
        Me.lblAmcNarr.Text = "AMC Narration"
        Me.lblAmcNarr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBranch
        '
        Me.lblBranch.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBranch.ForeColor = System.Drawing.Color.Maroon
        Me.lblBranch.Location = New System.Drawing.Point(125, 214)
        Me.lblBranch.Name = "lblBranch"
        Me.lblBranch.Size = New System.Drawing.Size(180, 20)
        Me.lblBranch.TabIndex = 88
        Me.lblBranch.Text = "Branch"
        Me.lblBranch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPCApp
        '
        Me.lblPCApp.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPCApp.ForeColor = System.Drawing.Color.Blue
        Me.lblPCApp.Location = New System.Drawing.Point(315, 22)
        Me.lblPCApp.Name = "lblPCApp"
        Me.lblPCApp.Size = New System.Drawing.Size(180, 20)
        Me.lblPCApp.TabIndex = 89
        Me.lblPCApp.Text = "PC App"
        Me.lblPCApp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPCAppYear
        '
        Me.lblPCAppYear.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPCAppYear.ForeColor = System.Drawing.Color.Blue
        Me.lblPCAppYear.Location = New System.Drawing.Point(500, 22)
        Me.lblPCAppYear.Name = "lblPCAppYear"
        Me.lblPCAppYear.Size = New System.Drawing.Size(115, 20)
        Me.lblPCAppYear.TabIndex = 90
        Me.lblPCAppYear.Text = "Year"
        Me.lblPCAppYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOrdApp
        '
        Me.lblOrdApp.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrdApp.ForeColor = System.Drawing.Color.Blue
        Me.lblOrdApp.Location = New System.Drawing.Point(315, 46)
        Me.lblOrdApp.Name = "lblOrdApp"
        Me.lblOrdApp.Size = New System.Drawing.Size(180, 20)
        Me.lblOrdApp.TabIndex = 91
        Me.lblOrdApp.Text = "Order App"
        Me.lblOrdApp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOrdAppYear
        '
        Me.lblOrdAppYear.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrdAppYear.ForeColor = System.Drawing.Color.Blue
        Me.lblOrdAppYear.Location = New System.Drawing.Point(500, 46)
        Me.lblOrdAppYear.Name = "lblOrdAppYear"
        Me.lblOrdAppYear.Size = New System.Drawing.Size(115, 20)
        Me.lblOrdAppYear.TabIndex = 92
        Me.lblOrdAppYear.Text = "Year"
        Me.lblOrdAppYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWebSNS
        '
        Me.lblWebSNS.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWebSNS.ForeColor = System.Drawing.Color.Blue
        Me.lblWebSNS.Location = New System.Drawing.Point(315, 70)
        Me.lblWebSNS.Name = "lblWebSNS"
        Me.lblWebSNS.Size = New System.Drawing.Size(180, 20)
        Me.lblWebSNS.TabIndex = 93
        Me.lblWebSNS.Text = "Web SNS"
        Me.lblWebSNS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWebSNSYear
        '
        Me.lblWebSNSYear.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWebSNSYear.ForeColor = System.Drawing.Color.Blue
        Me.lblWebSNSYear.Location = New System.Drawing.Point(500, 70)
        Me.lblWebSNSYear.Name = "lblWebSNSYear"
        Me.lblWebSNSYear.Size = New System.Drawing.Size(115, 20)
        Me.lblWebSNSYear.TabIndex = 94
        Me.lblWebSNSYear.Text = "Year"
        Me.lblWebSNSYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOrdWeb
        '
        Me.lblOrdWeb.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrdWeb.ForeColor = System.Drawing.Color.Blue
        Me.lblOrdWeb.Location = New System.Drawing.Point(315, 94)
        Me.lblOrdWeb.Name = "lblOrdWeb"
        Me.lblOrdWeb.Size = New System.Drawing.Size(180, 20)
        Me.lblOrdWeb.TabIndex = 95
        Me.lblOrdWeb.Text = "Order Web"
        Me.lblOrdWeb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOrdWebYear
        '
        Me.lblOrdWebYear.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrdWebYear.ForeColor = System.Drawing.Color.Blue
        Me.lblOrdWebYear.Location = New System.Drawing.Point(500, 94)
        Me.lblOrdWebYear.Name = "lblOrdWebYear"
        Me.lblOrdWebYear.Size = New System.Drawing.Size(115, 20)
        Me.lblOrdWebYear.TabIndex = 96
        Me.lblOrdWebYear.Text = "Year"
        Me.lblOrdWebYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSManApp
        '
        Me.lblSManApp.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSManApp.ForeColor = System.Drawing.Color.Blue
        Me.lblSManApp.Location = New System.Drawing.Point(315, 118)
        Me.lblSManApp.Name = "lblSManApp"
        Me.lblSManApp.Size = New System.Drawing.Size(180, 20)
        Me.lblSManApp.TabIndex = 97
        Me.lblSManApp.Text = "SMan App"
        Me.lblSManApp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSManAppYear
        '
        Me.lblSManAppYear.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSManAppYear.ForeColor = System.Drawing.Color.Blue
        Me.lblSManAppYear.Location = New System.Drawing.Point(500, 118)
        Me.lblSManAppYear.Name = "lblSManAppYear"
        Me.lblSManAppYear.Size = New System.Drawing.Size(115, 20)
        Me.lblSManAppYear.TabIndex = 98
        Me.lblSManAppYear.Text = "Year"
        Me.lblSManAppYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEInvBilling
        '
        Me.lblEInvBilling.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEInvBilling.ForeColor = System.Drawing.Color.Blue
        Me.lblEInvBilling.Location = New System.Drawing.Point(315, 142)
        Me.lblEInvBilling.Name = "lblEInvBilling"
        Me.lblEInvBilling.Size = New System.Drawing.Size(300, 20)
        Me.lblEInvBilling.TabIndex = 99
        Me.lblEInvBilling.Text = "eInv Billing"
        Me.lblEInvBilling.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInvInMain
        '
        Me.lblInvInMain.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvInMain.ForeColor = System.Drawing.Color.Blue
        Me.lblInvInMain.Location = New System.Drawing.Point(315, 166)
        Me.lblInvInMain.Name = "lblInvInMain"
        Me.lblInvInMain.Size = New System.Drawing.Size(300, 20)
        Me.lblInvInMain.TabIndex = 100
        Me.lblInvInMain.Text = "Inv In Main"
        Me.lblInvInMain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGlobalAPPCity
        '
        Me.lblGlobalAPPCity.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGlobalAPPCity.ForeColor = System.Drawing.Color.Blue
        Me.lblGlobalAPPCity.Location = New System.Drawing.Point(315, 190)
        Me.lblGlobalAPPCity.Name = "lblGlobalAPPCity"
        Me.lblGlobalAPPCity.Size = New System.Drawing.Size(300, 20)
        Me.lblGlobalAPPCity.TabIndex = 101
        Me.lblGlobalAPPCity.Text = "Global App City"
        Me.lblGlobalAPPCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLockAutoGen
        '
        Me.lblLockAutoGen.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLockAutoGen.ForeColor = System.Drawing.Color.Blue
        Me.lblLockAutoGen.Location = New System.Drawing.Point(315, 214)
        Me.lblLockAutoGen.Name = "lblLockAutoGen"
        Me.lblLockAutoGen.Size = New System.Drawing.Size(300, 20)
        Me.lblLockAutoGen.TabIndex = 102
        Me.lblLockAutoGen.Text = "Lock AutoGen"
        Me.lblLockAutoGen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCashTotal
        '
        Me.lblCashTotal.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCashTotal.ForeColor = System.Drawing.Color.Blue
        Me.lblCashTotal.Location = New System.Drawing.Point(315, 238)
        Me.lblCashTotal.Name = "lblCashTotal"
        Me.lblCashTotal.Size = New System.Drawing.Size(300, 20)
        Me.lblCashTotal.TabIndex = 103
        Me.lblCashTotal.Text = "Cash Total"
        Me.lblCashTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblExtraSerInvRem
        '
        Me.lblExtraSerInvRem.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExtraSerInvRem.ForeColor = System.Drawing.Color.Red
        Me.lblExtraSerInvRem.Location = New System.Drawing.Point(10, 270)
        Me.lblExtraSerInvRem.Name = "lblExtraSerInvRem"
        Me.lblExtraSerInvRem.Size = New System.Drawing.Size(605, 40)
        Me.lblExtraSerInvRem.TabIndex = 104
        Me.lblExtraSerInvRem.Text = "Extra Service Inv. Remarks"
        Me.lblExtraSerInvRem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridRenewalCount
        '
        Me.GridRenewalCount.AllowUserToAddRows = False
        Me.GridRenewalCount.AllowUserToDeleteRows = False
        Me.GridRenewalCount.AllowUserToResizeRows = False
        Me.GridRenewalCount.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.GridRenewalCount.BackgroundColor = System.Drawing.Color.White
        Me.GridRenewalCount.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridRenewalCount.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridRenewalCount.Location = New System.Drawing.Point(10, 316)
        Me.GridRenewalCount.MultiSelect = False
        Me.GridRenewalCount.Name = "GridRenewalCount"
        Me.GridRenewalCount.RowHeadersVisible = False
        Me.GridRenewalCount.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridRenewalCount.Size = New System.Drawing.Size(605, 560)
        Me.GridRenewalCount.TabIndex = 105
        Me.GridRenewalCount.TabStop = False
        '
        'GridServiceCount
        '
        Me.GridServiceCount.AllowUserToAddRows = False
        Me.GridServiceCount.AllowUserToDeleteRows = False
        Me.GridServiceCount.AllowUserToResizeRows = False
        Me.GridServiceCount.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.GridServiceCount.BackgroundColor = System.Drawing.Color.White
        Me.GridServiceCount.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridServiceCount.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridServiceCount.Location = New System.Drawing.Point(1, 1)
        Me.GridServiceCount.MultiSelect = False
        Me.GridServiceCount.Name = "GridServiceCount"
        Me.GridServiceCount.RowHeadersVisible = False
        Me.GridServiceCount.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridServiceCount.Size = New System.Drawing.Size(624, 862)
        Me.GridServiceCount.TabIndex = 106
        Me.GridServiceCount.TabStop = False
        '
        'lblStepHigh
        '
        Me.lblStepHigh.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStepHigh.ForeColor = System.Drawing.Color.Red
        Me.lblStepHigh.Location = New System.Drawing.Point(826, 696)
        Me.lblStepHigh.Name = "lblStepHigh"
        Me.lblStepHigh.Size = New System.Drawing.Size(447, 20)
        Me.lblStepHigh.TabIndex = 107
        Me.lblStepHigh.Text = "Step High"
        Me.lblStepHigh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCallFor
        '
        Me.lblCallFor.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCallFor.ForeColor = System.Drawing.Color.Blue
        Me.lblCallFor.Location = New System.Drawing.Point(826, 674)
        Me.lblCallFor.Name = "lblCallFor"
        Me.lblCallFor.Size = New System.Drawing.Size(447, 20)
        Me.lblCallFor.TabIndex = 108
        Me.lblCallFor.Text = "Call For"
        Me.lblCallFor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAlias
        '
        Me.lblAlias.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlias.ForeColor = System.Drawing.Color.Maroon
        Me.lblAlias.Location = New System.Drawing.Point(826, 630)
        Me.lblAlias.Name = "lblAlias"
        Me.lblAlias.Size = New System.Drawing.Size(447, 20)
        Me.lblAlias.TabIndex = 109
        Me.lblAlias.Text = "Alias"
        Me.lblAlias.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbServicesCount
        '
        Me.gbServicesCount.BackColor = System.Drawing.Color.MistyRose
        Me.gbServicesCount.Controls.Add(Me.lblServiceName)
        Me.gbServicesCount.Controls.Add(Me.Label12)
        Me.gbServicesCount.Controls.Add(Me.txtScYear)
        Me.gbServicesCount.Controls.Add(Me.Label17)
        Me.gbServicesCount.Controls.Add(Me.txtScMonth)
        Me.gbServicesCount.Controls.Add(Me.Label19)
        Me.gbServicesCount.Controls.Add(Me.txtScCount)
        Me.gbServicesCount.Controls.Add(Me.Label25)
        Me.gbServicesCount.Controls.Add(Me.txtOthGstCount)
        Me.gbServicesCount.Controls.Add(Me.btnScOK)
        Me.gbServicesCount.Controls.Add(Me.btnScExit)
        Me.gbServicesCount.Controls.Add(Me.GridEInvCount)
        Me.gbServicesCount.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbServicesCount.ForeColor = System.Drawing.Color.Maroon
        Me.gbServicesCount.Location = New System.Drawing.Point(450, 150)
        Me.gbServicesCount.Name = "gbServicesCount"
        Me.gbServicesCount.Size = New System.Drawing.Size(440, 360)
        Me.gbServicesCount.TabIndex = 110
        Me.gbServicesCount.TabStop = False
        Me.gbServicesCount.Text = "Services Count"
        Me.gbServicesCount.Visible = False
        '
        'GridEInvCount
        '
        Me.GridEInvCount.AllowUserToAddRows = False
        Me.GridEInvCount.AllowUserToDeleteRows = False
        Me.GridEInvCount.AllowUserToResizeRows = False
        Me.GridEInvCount.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.GridEInvCount.BackgroundColor = System.Drawing.Color.White
        Me.GridEInvCount.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridEInvCount.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridEInvCount.Location = New System.Drawing.Point(10, 135)
        Me.GridEInvCount.MultiSelect = False
        Me.GridEInvCount.Name = "GridEInvCount"
        Me.GridEInvCount.RowHeadersVisible = False
        Me.GridEInvCount.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridEInvCount.Size = New System.Drawing.Size(420, 215)
        Me.GridEInvCount.TabIndex = 111
        Me.GridEInvCount.TabStop = False
        '
        'txtOthGstCount
        '
        Me.txtOthGstCount.BackColor = System.Drawing.Color.LightCyan
        Me.txtOthGstCount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOthGstCount.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtOthGstCount.Location = New System.Drawing.Point(355, 46)
        Me.txtOthGstCount.MaxLength = 6
        Me.txtOthGstCount.Name = "txtOthGstCount"
        Me.txtOthGstCount.Size = New System.Drawing.Size(70, 23)
        Me.txtOthGstCount.TabIndex = 112
        Me.txtOthGstCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(200, 48)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 20)
        Me.Label25.TabIndex = 113
        Me.Label25.Text = "Other GSTIN :"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnScExit
        '
        Me.btnScExit.BackColor = System.Drawing.Color.White
        Me.btnScExit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScExit.ForeColor = System.Drawing.Color.Purple
        Me.btnScExit.Location = New System.Drawing.Point(310, 98)
        Me.btnScExit.Name = "btnScExit"
        Me.btnScExit.Size = New System.Drawing.Size(100, 30)
        Me.btnScExit.TabIndex = 114
        Me.btnScExit.TabStop = False
        Me.btnScExit.Text = "Exit"
        Me.btnScExit.UseVisualStyleBackColor = False
        '
        'btnScOK
        '
        Me.btnScOK.BackColor = System.Drawing.Color.White
        Me.btnScOK.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScOK.ForeColor = System.Drawing.Color.Purple
        Me.btnScOK.Location = New System.Drawing.Point(200, 98)
        Me.btnScOK.Name = "btnScOK"
        Me.btnScOK.Size = New System.Drawing.Size(100, 30)
        Me.btnScOK.TabIndex = 115
        Me.btnScOK.TabStop = False
        Me.btnScOK.Text = "OK"
        Me.btnScOK.UseVisualStyleBackColor = False
        '
        'txtScCount
        '
        Me.txtScCount.BackColor = System.Drawing.Color.LightCyan
        Me.txtScCount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScCount.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtScCount.Location = New System.Drawing.Point(115, 102)
        Me.txtScCount.MaxLength = 6
        Me.txtScCount.Name = "txtScCount"
        Me.txtScCount.Size = New System.Drawing.Size(70, 23)
        Me.txtScCount.TabIndex = 116
        Me.txtScCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtScMonth
        '
        Me.txtScMonth.BackColor = System.Drawing.Color.LightCyan
        Me.txtScMonth.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScMonth.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtScMonth.Location = New System.Drawing.Point(115, 74)
        Me.txtScMonth.MaxLength = 2
        Me.txtScMonth.Name = "txtScMonth"
        Me.txtScMonth.Size = New System.Drawing.Size(40, 23)
        Me.txtScMonth.TabIndex = 117
        Me.txtScMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtScYear
        '
        Me.txtScYear.BackColor = System.Drawing.Color.LightCyan
        Me.txtScYear.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScYear.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtScYear.Location = New System.Drawing.Point(115, 46)
        Me.txtScYear.MaxLength = 4
        Me.txtScYear.Name = "txtScYear"
        Me.txtScYear.Size = New System.Drawing.Size(70, 23)
        Me.txtScYear.TabIndex = 118
        Me.txtScYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblServiceName
        '
        Me.lblServiceName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceName.ForeColor = System.Drawing.Color.Maroon
        Me.lblServiceName.Location = New System.Drawing.Point(10, 18)
        Me.lblServiceName.Name = "lblServiceName"
        Me.lblServiceName.Size = New System.Drawing.Size(420, 22)
        Me.lblServiceName.TabIndex = 119
        Me.lblServiceName.Text = "Service"
        Me.lblServiceName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(10, 104)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 20)
        Me.Label19.TabIndex = 120
        Me.Label19.Text = "Count :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(10, 76)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 20)
        Me.Label17.TabIndex = 121
        Me.Label17.Text = "Month :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(10, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 20)
        Me.Label12.TabIndex = 122
        Me.Label12.Text = "Year :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnNameChange
        '
        Me.btnNameChange.BackColor = System.Drawing.Color.White
        Me.btnNameChange.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNameChange.ForeColor = System.Drawing.Color.Purple
        Me.btnNameChange.Location = New System.Drawing.Point(1145, 717)
        Me.btnNameChange.Name = "btnNameChange"
        Me.btnNameChange.Size = New System.Drawing.Size(128, 25)
        Me.btnNameChange.TabIndex = 123
        Me.btnNameChange.TabStop = False
        Me.btnNameChange.Text = "Name Change"
        Me.btnNameChange.UseVisualStyleBackColor = False
        '
        'btnActivate
        '
        Me.btnActivate.BackColor = System.Drawing.Color.White
        Me.btnActivate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActivate.ForeColor = System.Drawing.Color.Purple
        Me.btnActivate.Location = New System.Drawing.Point(1030, 717)
        Me.btnActivate.Name = "btnActivate"
        Me.btnActivate.Size = New System.Drawing.Size(110, 25)
        Me.btnActivate.TabIndex = 124
        Me.btnActivate.TabStop = False
        Me.btnActivate.Text = "Activate"
        Me.btnActivate.UseVisualStyleBackColor = False
        '
        'lblActiveDate
        '
        Me.lblActiveDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActiveDate.ForeColor = System.Drawing.Color.Blue
        Me.lblActiveDate.Location = New System.Drawing.Point(826, 720)
        Me.lblActiveDate.Name = "lblActiveDate"
        Me.lblActiveDate.Size = New System.Drawing.Size(200, 20)
        Me.lblActiveDate.TabIndex = 125
        Me.lblActiveDate.Text = "Active Date"
        Me.lblActiveDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBasicAMC
        '
        Me.lblBasicAMC.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBasicAMC.ForeColor = System.Drawing.Color.Blue
        Me.lblBasicAMC.Location = New System.Drawing.Point(741, 650)
        Me.lblBasicAMC.Name = "lblBasicAMC"
        Me.lblBasicAMC.Size = New System.Drawing.Size(79, 21)
        Me.lblBasicAMC.TabIndex = 126
        Me.lblBasicAMC.Text = "BasicAMC"
        Me.lblBasicAMC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAPCode
        '
        Me.lblAPCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAPCode.ForeColor = System.Drawing.Color.Blue
        Me.lblAPCode.Location = New System.Drawing.Point(741, 673)
        Me.lblAPCode.Name = "lblAPCode"
        Me.lblAPCode.Size = New System.Drawing.Size(79, 21)
        Me.lblAPCode.TabIndex = 127
        Me.lblAPCode.Text = "APCode"
        Me.lblAPCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWarrantyCtr
        '
        Me.lblWarrantyCtr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarrantyCtr.ForeColor = System.Drawing.Color.Red
        Me.lblWarrantyCtr.Location = New System.Drawing.Point(741, 696)
        Me.lblWarrantyCtr.Name = "lblWarrantyCtr"
        Me.lblWarrantyCtr.Size = New System.Drawing.Size(79, 21)
        Me.lblWarrantyCtr.TabIndex = 128
        Me.lblWarrantyCtr.Text = "Warranty"
        Me.lblWarrantyCtr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGroupName
        '
        Me.lblGroupName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupName.ForeColor = System.Drawing.Color.Blue
        Me.lblGroupName.Location = New System.Drawing.Point(826, 652)
        Me.lblGroupName.Name = "lblGroupName"
        Me.lblGroupName.Size = New System.Drawing.Size(447, 20)
        Me.lblGroupName.TabIndex = 129
        Me.lblGroupName.Text = "Group Name"
        Me.lblGroupName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    End Sub

End Class
