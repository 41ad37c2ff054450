Partial Class frmCustomerSearch
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomerSearch))
        chkHalfYearlyAMC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkHalfYearlyAMC.ForeColor = System.Drawing.Color.Blue
        chkHalfYearlyAMC.Location = New System.Drawing.Point(473, 110)
        chkHalfYearlyAMC.Name = "chkHalfYearlyAMC"
        chkHalfYearlyAMC.Size = New System.Drawing.Size(117, 17)
        chkHalfYearlyAMC.TabIndex = 46
        chkHalfYearlyAMC.TabStop = False
        chkHalfYearlyAMC.Text = "Half Year AMC"
        chkHalfYearlyAMC.UseVisualStyleBackColor = True
        '
        'lblGSTNo
        '
        lblGSTNo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblGSTNo.ForeColor = System.Drawing.Color.Red
        lblGSTNo.Location = New System.Drawing.Point(45, 92)
        lblGSTNo.Name = "lblGSTNo"
        lblGSTNo.Size = New System.Drawing.Size(423, 16)
        lblGSTNo.TabIndex = 45
        lblGSTNo.Text = "GSTIN"
        '
        'lblSrlUpto
        '
        lblSrlUpto.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblSrlUpto.ForeColor = System.Drawing.Color.Red
        lblSrlUpto.Location = New System.Drawing.Point(591, 113)
        lblSrlUpto.Name = "lblSrlUpto"
        lblSrlUpto.Size = New System.Drawing.Size(127, 26)
        lblSrlUpto.TabIndex = 38
        lblSrlUpto.Text = "SrlUpTo"
        lblSrlUpto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkSrlUpto
        '
        chkSrlUpto.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkSrlUpto.ForeColor = System.Drawing.Color.Blue
        chkSrlUpto.Location = New System.Drawing.Point(718, 119)
        chkSrlUpto.Name = "chkSrlUpto"
        chkSrlUpto.Size = New System.Drawing.Size(17, 20)
        chkSrlUpto.TabIndex = 37
        chkSrlUpto.TabStop = False
        chkSrlUpto.Text = "      "
        chkSrlUpto.UseVisualStyleBackColor = True
        '
        'chkAmcDate
        '
        chkAmcDate.AutoSize = True
        chkAmcDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkAmcDate.ForeColor = System.Drawing.Color.Blue
        chkAmcDate.Location = New System.Drawing.Point(718, 58)
        chkAmcDate.Name = "chkAmcDate"
        chkAmcDate.Size = New System.Drawing.Size(15, 14)
        chkAmcDate.TabIndex = 36
        chkAmcDate.TabStop = False
        chkAmcDate.UseVisualStyleBackColor = True
        '
        'chkAmcAmt
        '
        chkAmcAmt.AutoSize = True
        chkAmcAmt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkAmcAmt.ForeColor = System.Drawing.Color.Blue
        chkAmcAmt.Location = New System.Drawing.Point(718, 79)
        chkAmcAmt.Name = "chkAmcAmt"
        chkAmcAmt.Size = New System.Drawing.Size(15, 14)
        chkAmcAmt.TabIndex = 36
        chkAmcAmt.TabStop = False
        chkAmcAmt.UseVisualStyleBackColor = True
        '
        'chkRegAmt
        '
        chkRegAmt.AutoSize = True
        chkRegAmt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkRegAmt.ForeColor = System.Drawing.Color.Blue
        chkRegAmt.Location = New System.Drawing.Point(718, 37)
        chkRegAmt.Name = "chkRegAmt"
        chkRegAmt.Size = New System.Drawing.Size(15, 14)
        chkRegAmt.TabIndex = 35
        chkRegAmt.TabStop = False
        chkRegAmt.UseVisualStyleBackColor = True
        '
        'chkAutoGen
        '
        chkAutoGen.AutoSize = True
        chkAutoGen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkAutoGen.ForeColor = System.Drawing.Color.Blue
        chkAutoGen.Location = New System.Drawing.Point(473, 93)
        chkAutoGen.Name = "chkAutoGen"
        chkAutoGen.Size = New System.Drawing.Size(115, 17)
        chkAutoGen.TabIndex = 34
        chkAutoGen.TabStop = False
        chkAutoGen.Text = "Lock AutoGen"
        chkAutoGen.UseVisualStyleBackColor = True
        '
        'chkInactive
        '
        chkInactive.AutoSize = True
        chkInactive.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkInactive.ForeColor = System.Drawing.Color.Blue
        chkInactive.Location = New System.Drawing.Point(473, 145)
        chkInactive.Name = "chkInactive"
        chkInactive.Size = New System.Drawing.Size(121, 17)
        chkInactive.TabIndex = 34
        chkInactive.TabStop = False
        chkInactive.Text = "Inactive Order"
        chkInactive.UseVisualStyleBackColor = True
        '
        'chkOrderBy
        '
        chkOrderBy.AutoSize = True
        chkOrderBy.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkOrderBy.ForeColor = System.Drawing.Color.Blue
        chkOrderBy.Location = New System.Drawing.Point(718, 16)
        chkOrderBy.Name = "chkOrderBy"
        chkOrderBy.Size = New System.Drawing.Size(15, 14)
        chkOrderBy.TabIndex = 33
        chkOrderBy.TabStop = False
        chkOrderBy.UseVisualStyleBackColor = True
        '
        'lblamcamt
        '
        lblamcamt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblamcamt.ForeColor = System.Drawing.Color.Blue
        lblamcamt.Location = New System.Drawing.Point(606, 76)
        lblamcamt.Name = "lblamcamt"
        lblamcamt.Size = New System.Drawing.Size(106, 16)
        lblamcamt.TabIndex = 21
        lblamcamt.Text = "AMC Amount"
        lblamcamt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.Location = New System.Drawing.Point(501, 76)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(110, 16)
        Label13.TabIndex = 20
        Label13.Text = "AMC Amount :"
        Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblamcdate
        '
        lblamcdate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblamcdate.ForeColor = System.Drawing.Color.Blue
        lblamcdate.Location = New System.Drawing.Point(606, 57)
        lblamcdate.Name = "lblamcdate"
        lblamcdate.Size = New System.Drawing.Size(106, 16)
        lblamcdate.TabIndex = 19
        lblamcdate.Text = "AMC Date"
        lblamcdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.Location = New System.Drawing.Point(524, 56)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(87, 16)
        Label11.TabIndex = 18
        Label11.Text = "AMC Date :"
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblregdate
        '
        lblregdate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblregdate.ForeColor = System.Drawing.Color.Blue
        lblregdate.Location = New System.Drawing.Point(606, 14)
        lblregdate.Name = "lblregdate"
        lblregdate.Size = New System.Drawing.Size(106, 16)
        lblregdate.TabIndex = 17
        lblregdate.Text = "Reg. Date"
        lblregdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.Location = New System.Drawing.Point(524, 14)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(87, 16)
        Label6.TabIndex = 16
        Label6.Text = "Reg. Date :"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblregamt
        '
        lblregamt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblregamt.ForeColor = System.Drawing.Color.Blue
        lblregamt.Location = New System.Drawing.Point(606, 35)
        lblregamt.Name = "lblregamt"
        lblregamt.Size = New System.Drawing.Size(106, 16)
        lblregamt.TabIndex = 15
        lblregamt.Text = "Reg. Amount"
        lblregamt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.Location = New System.Drawing.Point(506, 35)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(105, 16)
        Label3.TabIndex = 14
        Label3.Text = "Reg Amount :"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEmail
        '
        lblEmail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblEmail.ForeColor = System.Drawing.Color.Blue
        lblEmail.Location = New System.Drawing.Point(55, 113)
        lblEmail.Name = "lblEmail"
        lblEmail.Size = New System.Drawing.Size(413, 16)
        lblEmail.TabIndex = 10
        lblEmail.Text = "Email"
        '
        'Label9
        '
        Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.Location = New System.Drawing.Point(-3, 113)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(63, 16)
        Label9.TabIndex = 9
        Label9.Text = "Email :"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPhone
        '
        lblPhone.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPhone.ForeColor = System.Drawing.Color.Blue
        lblPhone.Location = New System.Drawing.Point(45, 71)
        lblPhone.Name = "lblPhone"
        lblPhone.Size = New System.Drawing.Size(456, 16)
        lblPhone.TabIndex = 5
        lblPhone.Text = "Phone"
        '
        'Label10
        '
        Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.Location = New System.Drawing.Point(3, 71)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(45, 16)
        Label10.TabIndex = 4
        Label10.Text = "Tel :"
        Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAddress2
        '
        lblAddress2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblAddress2.ForeColor = System.Drawing.Color.Blue
        lblAddress2.Location = New System.Drawing.Point(45, 47)
        lblAddress2.Name = "lblAddress2"
        lblAddress2.Size = New System.Drawing.Size(456, 16)
        lblAddress2.TabIndex = 3
        lblAddress2.Text = "Address2"
        '
        'Label16
        '
        Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.ForeColor = System.Drawing.Color.Blue
        Label16.Location = New System.Drawing.Point(3, 92)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(45, 16)
        Label16.TabIndex = 4
        Label16.Text = "GST :"
        Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAddress1
        '
        lblAddress1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblAddress1.ForeColor = System.Drawing.Color.Blue
        lblAddress1.Location = New System.Drawing.Point(45, 29)
        lblAddress1.Name = "lblAddress1"
        lblAddress1.Size = New System.Drawing.Size(456, 16)
        lblAddress1.TabIndex = 2
        lblAddress1.Text = "Address1"
        '
        'lblAddress
        '
        lblAddress.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblAddress.ForeColor = System.Drawing.Color.Blue
        lblAddress.Location = New System.Drawing.Point(45, 11)
        lblAddress.Name = "lblAddress"
        lblAddress.Size = New System.Drawing.Size(456, 16)
        lblAddress.TabIndex = 1
        lblAddress.Text = "Address"
        '
        'Label5
        '
        Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.Location = New System.Drawing.Point(3, 13)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(45, 16)
        Label5.TabIndex = 0
        Label5.Text = "Add :"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAlterCode
        '
        lblAlterCode.Font = New System.Drawing.Font("Monotype Corsiva", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblAlterCode.ForeColor = System.Drawing.Color.Blue
        lblAlterCode.Location = New System.Drawing.Point(741, 540)
        lblAlterCode.Name = "lblAlterCode"
        lblAlterCode.Size = New System.Drawing.Size(79, 21)
        lblAlterCode.TabIndex = 39
        lblAlterCode.Text = "AlterCode"
        lblAlterCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSQLVersion
        '
        lblSQLVersion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblSQLVersion.ForeColor = System.Drawing.Color.Blue
        lblSQLVersion.Location = New System.Drawing.Point(741, 495)
        lblSQLVersion.Name = "lblSQLVersion"
        lblSQLVersion.Size = New System.Drawing.Size(79, 21)
        lblSQLVersion.TabIndex = 27
        lblSQLVersion.Text = "Version"
        lblSQLVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblsql
        '
        lblsql.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblsql.ForeColor = System.Drawing.Color.Blue
        lblsql.Location = New System.Drawing.Point(741, 603)
        lblsql.Name = "lblsql"
        lblsql.Size = New System.Drawing.Size(79, 21)
        lblsql.TabIndex = 26
        lblsql.Text = "SQL"
        lblsql.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblsca
        '
        lblsca.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblsca.ForeColor = System.Drawing.Color.Blue
        lblsca.Location = New System.Drawing.Point(741, 517)
        lblsca.Name = "lblsca"
        lblsca.Size = New System.Drawing.Size(79, 21)
        lblsca.TabIndex = 25
        lblsca.Text = "SCA"
        lblsca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRemarksMsg
        '
        lblRemarksMsg.BackColor = System.Drawing.Color.LightGreen
        lblRemarksMsg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblRemarksMsg.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblRemarksMsg.ForeColor = System.Drawing.Color.DarkGreen
        lblRemarksMsg.Location = New System.Drawing.Point(392, 12)
        lblRemarksMsg.Name = "lblRemarksMsg"
        lblRemarksMsg.Size = New System.Drawing.Size(729, 41)
        lblRemarksMsg.TabIndex = 44
        lblRemarksMsg.Text = "RemarksMsg"
        lblRemarksMsg.Visible = False
        '
        'lblRemDate
        '
        lblRemDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblRemDate.ForeColor = System.Drawing.Color.DarkGreen
        lblRemDate.Location = New System.Drawing.Point(1015, 59)
        lblRemDate.Name = "lblRemDate"
        lblRemDate.Size = New System.Drawing.Size(106, 21)
        lblRemDate.TabIndex = 43
        lblRemDate.Text = "RemarkDate"
        lblRemDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRemark
        '
        lblRemark.BackColor = System.Drawing.Color.LightCyan
        lblRemark.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblRemark.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblRemark.ForeColor = System.Drawing.Color.DarkGreen
        lblRemark.Location = New System.Drawing.Point(392, 57)
        lblRemark.Name = "lblRemark"
        lblRemark.Size = New System.Drawing.Size(629, 21)
        lblRemark.TabIndex = 42
        lblRemark.Text = "UserRemark"
        '
        'txtrefrence
        '
        txtrefrence.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        txtrefrence.Enabled = False
        txtrefrence.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtrefrence.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        txtrefrence.Location = New System.Drawing.Point(6, 871)
        txtrefrence.Multiline = True
        txtrefrence.Name = "txtrefrence"
        txtrefrence.Size = New System.Drawing.Size(601, 44)
        txtrefrence.TabIndex = 29
        txtrefrence.TabStop = False
        txtrefrence.Visible = False
        '
        'lblStatus
        '
        lblStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        lblStatus.Location = New System.Drawing.Point(77, 732)
        lblStatus.Name = "lblStatus"
        lblStatus.Size = New System.Drawing.Size(76, 19)
        lblStatus.TabIndex = 32
        lblStatus.Text = "Status"
        lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblinvname
        '
        lblinvname.BackColor = System.Drawing.Color.White
        lblinvname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lblinvname.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblinvname.ForeColor = System.Drawing.Color.Red
        lblinvname.Location = New System.Drawing.Point(472, 49)
        lblinvname.Name = "lblinvname"
        lblinvname.Size = New System.Drawing.Size(362, 17)
        lblinvname.TabIndex = 30
        lblinvname.Text = "Inv Name"
        lblinvname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSerialAmc
        '
        btnSerialAmc.BackColor = System.Drawing.Color.White
        btnSerialAmc.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnSerialAmc.ForeColor = System.Drawing.Color.Purple
        btnSerialAmc.Location = New System.Drawing.Point(96, 400)
        btnSerialAmc.Name = "btnSerialAmc"
        btnSerialAmc.Size = New System.Drawing.Size(84, 25)
        btnSerialAmc.TabIndex = 13
        btnSerialAmc.TabStop = False
        btnSerialAmc.Text = "Sr. [AMC]"
        btnSerialAmc.UseVisualStyleBackColor = False
        '
        'btnLedger
        '
        btnLedger.BackColor = System.Drawing.Color.White
        btnLedger.DialogResult = System.Windows.Forms.DialogResult.Cancel
        btnLedger.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnLedger.ForeColor = System.Drawing.Color.Purple
        btnLedger.Location = New System.Drawing.Point(222, 753)
        btnLedger.Name = "btnLedger"
        btnLedger.Size = New System.Drawing.Size(112, 25)
        btnLedger.TabIndex = 12
        btnLedger.TabStop = False
        btnLedger.Text = "Ledger (F10)"
        btnLedger.UseVisualStyleBackColor = False
        '
        'gbContact
        '
        gbContact.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        gbContact.Controls.Add(btnStartEInvCnt)
        gbContact.Controls.Add(GridContact)
        gbContact.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        gbContact.ForeColor = System.Drawing.Color.Blue
        gbContact.Location = New System.Drawing.Point(5, 428)
        gbContact.Name = "gbContact"
        gbContact.Size = New System.Drawing.Size(733, 157)
        gbContact.TabIndex = 6
        gbContact.TabStop = False
        gbContact.Text = "&Contact"
        '
        'btnStartEInvCnt
        '
        btnStartEInvCnt.BackColor = System.Drawing.Color.White
        btnStartEInvCnt.Enabled = False
        btnStartEInvCnt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnStartEInvCnt.ForeColor = System.Drawing.Color.Purple
        btnStartEInvCnt.Location = New System.Drawing.Point(77, -3)
        btnStartEInvCnt.Name = "btnStartEInvCnt"
        btnStartEInvCnt.Size = New System.Drawing.Size(103, 27)
        btnStartEInvCnt.TabIndex = 50
        btnStartEInvCnt.TabStop = False
        btnStartEInvCnt.Text = "eInv. Count"
        btnStartEInvCnt.UseVisualStyleBackColor = False
        '
        'GridContact
        '
        GridContact.AllowUserToAddRows = False
        GridContact.AllowUserToDeleteRows = False
        GridContact.BackgroundColor = System.Drawing.Color.LightGray
        GridContact.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        GridContact.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridContact.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        GridContact.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GridContact.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {mName, Mobile, Email})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GridContact.DefaultCellStyle = DataGridViewCellStyle9
        GridContact.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        GridContact.EnableHeadersVisualStyles = False
        GridContact.GridColor = System.Drawing.Color.Black
        GridContact.Location = New System.Drawing.Point(4, 21)
        GridContact.MultiSelect = False
        GridContact.Name = "GridContact"
        GridContact.RowHeadersVisible = False
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        GridContact.RowsDefaultCellStyle = DataGridViewCellStyle10
        GridContact.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        GridContact.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        GridContact.Size = New System.Drawing.Size(729, 133)
        GridContact.TabIndex = 0
        '
        'mName
        '
        mName.HeaderText = "NAME"
        mName.Name = "mName"
        mName.Width = 250
        '
        'Mobile
        '
        Mobile.HeaderText = "MOBILE"
        Mobile.Name = "Mobile"
        Mobile.Width = 110
        '
        'Email
        '
        Email.HeaderText = "EMAIL"
        Email.Name = "Email"
        Email.Width = 350
        '
        'btnSale
        '
        btnSale.BackColor = System.Drawing.Color.White
        btnSale.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        btnSale.FlatAppearance.BorderSize = 3
        btnSale.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        btnSale.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        btnSale.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnSale.ForeColor = System.Drawing.Color.Purple
        btnSale.Location = New System.Drawing.Point(1053, 753)
        btnSale.Name = "btnSale"
        btnSale.Size = New System.Drawing.Size(83, 25)
        btnSale.TabIndex = 15
        btnSale.TabStop = False
        btnSale.Text = "Sale (F7)"
        btnSale.UseVisualStyleBackColor = False
        '
        'btnReceipt
        '
        btnReceipt.BackColor = System.Drawing.Color.White
        btnReceipt.FlatAppearance.BorderColor = System.Drawing.Color.DarkGreen
        btnReceipt.FlatAppearance.BorderSize = 3
        btnReceipt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Lime
        btnReceipt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        btnReceipt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnReceipt.ForeColor = System.Drawing.Color.Purple
        btnReceipt.Location = New System.Drawing.Point(1134, 753)
        btnReceipt.Name = "btnReceipt"
        btnReceipt.Size = New System.Drawing.Size(106, 25)
        btnReceipt.TabIndex = 16
        btnReceipt.TabStop = False
        btnReceipt.Text = "Receipt (F8)"
        btnReceipt.UseVisualStyleBackColor = False
        '
        'btnDueList
        '
        btnDueList.BackColor = System.Drawing.Color.White
        btnDueList.DialogResult = System.Windows.Forms.DialogResult.Cancel
        btnDueList.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnDueList.ForeColor = System.Drawing.Color.Purple
        btnDueList.Location = New System.Drawing.Point(331, 753)
        btnDueList.Name = "btnDueList"
        btnDueList.Size = New System.Drawing.Size(111, 25)
        btnDueList.TabIndex = 13
        btnDueList.TabStop = False
        btnDueList.Text = "Due List (F5)"
        btnDueList.UseVisualStyleBackColor = False
        '
        'gbFilters
        '
        gbFilters.BackColor = System.Drawing.Color.SeaShell
        gbFilters.Controls.Add(lblOpenedBy)
        gbFilters.Controls.Add(btnSMan)
        gbFilters.Controls.Add(lblRemarksMsg)
        gbFilters.Controls.Add(lblRemDate)
        gbFilters.Controls.Add(lblSupportCat)
        gbFilters.Controls.Add(chkExpired)
        gbFilters.Controls.Add(lblRemark)
        gbFilters.Controls.Add(chkPendingSrl)
        gbFilters.Controls.Add(btnState)
        gbFilters.Controls.Add(chkunverified)
        gbFilters.Controls.Add(chkDueOnly)
        gbFilters.Controls.Add(btnArea)
        gbFilters.Controls.Add(btnDealer)
        gbFilters.Controls.Add(btnType)
        gbFilters.Controls.Add(btnSupportCat)
        gbFilters.Controls.Add(btnServices)
        gbFilters.Controls.Add(btnCity)
        gbFilters.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        gbFilters.ForeColor = System.Drawing.Color.Maroon
        gbFilters.Location = New System.Drawing.Point(5, 781)
        gbFilters.Name = "gbFilters"
        gbFilters.Size = New System.Drawing.Size(1271, 139)
        gbFilters.TabIndex = 17
        gbFilters.TabStop = False
        gbFilters.Text = "Filters"
        '
        'lblOpenedBy
        '
        lblOpenedBy.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblOpenedBy.ForeColor = System.Drawing.Color.DarkGreen
        lblOpenedBy.Location = New System.Drawing.Point(1097, 115)
        lblOpenedBy.Name = "lblOpenedBy"
        lblOpenedBy.Size = New System.Drawing.Size(173, 17)
        lblOpenedBy.TabIndex = 45
        lblOpenedBy.Text = "Opened By"
        lblOpenedBy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSMan
        '
        btnSMan.BackColor = System.Drawing.Color.White
        btnSMan.FlatAppearance.BorderColor = System.Drawing.Color.White
        btnSMan.FlatAppearance.BorderSize = 3
        btnSMan.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnSMan.ForeColor = System.Drawing.Color.Purple
        btnSMan.Location = New System.Drawing.Point(4, 17)
        btnSMan.Name = "btnSMan"
        btnSMan.Size = New System.Drawing.Size(89, 25)
        btnSMan.TabIndex = 3
        btnSMan.TabStop = False
        btnSMan.Text = "Sales Man"
        btnSMan.UseVisualStyleBackColor = True
        '
        'lblSupportCat
        '
        lblSupportCat.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblSupportCat.ForeColor = System.Drawing.Color.Red
        lblSupportCat.Location = New System.Drawing.Point(278, 50)
        lblSupportCat.Name = "lblSupportCat"
        lblSupportCat.Size = New System.Drawing.Size(110, 24)
        lblSupportCat.TabIndex = 29
        lblSupportCat.Text = "Supp. Cat."
        lblSupportCat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkExpired
        '
        chkExpired.ForeColor = System.Drawing.Color.BlueViolet
        chkExpired.Location = New System.Drawing.Point(1124, 3)
        chkExpired.Name = "chkExpired"
        chkExpired.Size = New System.Drawing.Size(80, 22)
        chkExpired.TabIndex = 28
        chkExpired.TabStop = False
        chkExpired.Text = "Expired"
        chkExpired.UseVisualStyleBackColor = True
        '
        'chkPendingSrl
        '
        chkPendingSrl.ForeColor = System.Drawing.Color.BlueViolet
        chkPendingSrl.Location = New System.Drawing.Point(1124, 42)
        chkPendingSrl.Name = "chkPendingSrl"
        chkPendingSrl.Size = New System.Drawing.Size(108, 23)
        chkPendingSrl.TabIndex = 10
        chkPendingSrl.TabStop = False
        chkPendingSrl.Text = "Pending Srl."
        chkPendingSrl.UseVisualStyleBackColor = True
        '
        'btnState
        '
        btnState.BackColor = System.Drawing.Color.White
        btnState.FlatAppearance.BorderColor = System.Drawing.Color.White
        btnState.FlatAppearance.BorderSize = 3
        btnState.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnState.ForeColor = System.Drawing.Color.Purple
        btnState.Location = New System.Drawing.Point(139, 41)
        btnState.Name = "btnState"
        btnState.Size = New System.Drawing.Size(55, 25)
        btnState.TabIndex = 27
        btnState.TabStop = False
        btnState.Text = "State"
        btnState.UseVisualStyleBackColor = False
        '
        'chkunverified
        '
        chkunverified.ForeColor = System.Drawing.Color.BlueViolet
        chkunverified.Location = New System.Drawing.Point(1124, 61)
        chkunverified.Name = "chkunverified"
        chkunverified.Size = New System.Drawing.Size(98, 23)
        chkunverified.TabIndex = 13
        chkunverified.TabStop = False
        chkunverified.Text = "Unverified"
        chkunverified.UseVisualStyleBackColor = True
        '
        'chkDueOnly
        '
        chkDueOnly.ForeColor = System.Drawing.Color.BlueViolet
        chkDueOnly.Location = New System.Drawing.Point(1124, 22)
        chkDueOnly.Name = "chkDueOnly"
        chkDueOnly.Size = New System.Drawing.Size(92, 23)
        chkDueOnly.TabIndex = 11
        chkDueOnly.TabStop = False
        chkDueOnly.Text = "Due Only"
        chkDueOnly.UseVisualStyleBackColor = True
        '
        'btnArea
        '
        btnArea.BackColor = System.Drawing.Color.White
        btnArea.FlatAppearance.BorderColor = System.Drawing.Color.White
        btnArea.FlatAppearance.BorderSize = 3
        btnArea.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnArea.ForeColor = System.Drawing.Color.Purple
        btnArea.Location = New System.Drawing.Point(91, 17)
        btnArea.Name = "btnArea"
        btnArea.Size = New System.Drawing.Size(51, 25)
        btnArea.TabIndex = 0
        btnArea.TabStop = False
        btnArea.Text = "Area"
        btnArea.UseVisualStyleBackColor = False
        '
        'btnDealer
        '
        btnDealer.BackColor = System.Drawing.Color.White
        btnDealer.FlatAppearance.BorderColor = System.Drawing.Color.White
        btnDealer.FlatAppearance.BorderSize = 3
        btnDealer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnDealer.ForeColor = System.Drawing.Color.Purple
        btnDealer.Location = New System.Drawing.Point(4, 41)
        btnDealer.Name = "btnDealer"
        btnDealer.Size = New System.Drawing.Size(89, 25)
        btnDealer.TabIndex = 4
        btnDealer.TabStop = False
        btnDealer.Text = "Dealer"
        btnDealer.UseVisualStyleBackColor = False
        '
        'btnType
        '
        btnType.BackColor = System.Drawing.Color.White
        btnType.FlatAppearance.BorderColor = System.Drawing.Color.White
        btnType.FlatAppearance.BorderSize = 3
        btnType.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnType.ForeColor = System.Drawing.Color.Purple
        btnType.Location = New System.Drawing.Point(91, 41)
        btnType.Name = "btnType"
        btnType.Size = New System.Drawing.Size(51, 25)
        btnType.TabIndex = 2
        btnType.TabStop = False
        btnType.Text = "Type"
        btnType.UseVisualStyleBackColor = False
        '
        'btnSupportCat
        '
        btnSupportCat.BackColor = System.Drawing.Color.White
        btnSupportCat.FlatAppearance.BorderColor = System.Drawing.Color.White
        btnSupportCat.FlatAppearance.BorderSize = 3
        btnSupportCat.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnSupportCat.ForeColor = System.Drawing.Color.Purple
        btnSupportCat.Location = New System.Drawing.Point(268, 17)
        btnSupportCat.Name = "btnSupportCat"
        btnSupportCat.Size = New System.Drawing.Size(107, 25)
        btnSupportCat.TabIndex = 1
        btnSupportCat.TabStop = False
        btnSupportCat.Text = "Support Cat."
        btnSupportCat.UseVisualStyleBackColor = False
        '
        'btnServices
        '
        btnServices.BackColor = System.Drawing.Color.White
        btnServices.FlatAppearance.BorderColor = System.Drawing.Color.White
        btnServices.FlatAppearance.BorderSize = 3
        btnServices.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnServices.ForeColor = System.Drawing.Color.Purple
        btnServices.Location = New System.Drawing.Point(192, 17)
        btnServices.Name = "btnServices"
        btnServices.Size = New System.Drawing.Size(78, 25)
        btnServices.TabIndex = 1
        btnServices.TabStop = False
        btnServices.Text = "Services"
        btnServices.UseVisualStyleBackColor = False
        '
        'btnCity
        '
        btnCity.BackColor = System.Drawing.Color.White
        btnCity.FlatAppearance.BorderColor = System.Drawing.Color.White
        btnCity.FlatAppearance.BorderSize = 3
        btnCity.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnCity.ForeColor = System.Drawing.Color.Purple
        btnCity.Location = New System.Drawing.Point(139, 17)
        btnCity.Name = "btnCity"
        btnCity.Size = New System.Drawing.Size(55, 25)
        btnCity.TabIndex = 1
        btnCity.TabStop = False
        btnCity.Text = "City"
        btnCity.UseVisualStyleBackColor = False
        '
        'lblEsVersion
        '
        lblEsVersion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblEsVersion.ForeColor = System.Drawing.Color.Blue
        lblEsVersion.Location = New System.Drawing.Point(741, 565)
        lblEsVersion.Name = "lblEsVersion"
        lblEsVersion.Size = New System.Drawing.Size(79, 21)
        lblEsVersion.TabIndex = 29
        lblEsVersion.Text = "lblEsVersion"
        lblEsVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDataSep
        '
        lblDataSep.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblDataSep.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        lblDataSep.Location = New System.Drawing.Point(2, 701)
        lblDataSep.Name = "lblDataSep"
        lblDataSep.Size = New System.Drawing.Size(207, 17)
        lblDataSep.TabIndex = 32
        lblDataSep.Text = "lblDataSep"
        lblDataSep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbSearch
        '
        gbSearch.BackColor = System.Drawing.Color.DarkSlateBlue
        gbSearch.Controls.Add(btnInvNo)
        gbSearch.Controls.Add(Label2)
        gbSearch.Controls.Add(rbGSTIN)
        gbSearch.Controls.Add(rbCMobile)
        gbSearch.Controls.Add(rbCName)
        gbSearch.Controls.Add(rbPhone)
        gbSearch.Controls.Add(rbAddress)
        gbSearch.Controls.Add(rbSplitName)
        gbSearch.Controls.Add(rbCode)
        gbSearch.Controls.Add(rbName)
        gbSearch.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        gbSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        gbSearch.Location = New System.Drawing.Point(5, -7)
        gbSearch.Name = "gbSearch"
        gbSearch.Size = New System.Drawing.Size(1270, 34)
        gbSearch.TabIndex = 2
        gbSearch.TabStop = False
        '
        'btnInvNo
        '
        btnInvNo.BackColor = System.Drawing.Color.White
        btnInvNo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnInvNo.ForeColor = System.Drawing.Color.Purple
        btnInvNo.Location = New System.Drawing.Point(1194, 11)
        btnInvNo.Name = "btnInvNo"
        btnInvNo.Size = New System.Drawing.Size(73, 21)
        btnInvNo.TabIndex = 54
        btnInvNo.TabStop = False
        btnInvNo.Text = "&Inv. No."
        btnInvNo.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Yellow
        Label2.Location = New System.Drawing.Point(8, 10)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(90, 18)
        Label2.TabIndex = 6
        Label2.Text = "Search By"
        '
        'rbGSTIN
        '
        rbGSTIN.AutoSize = True
        rbGSTIN.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rbGSTIN.ForeColor = System.Drawing.Color.Yellow
        rbGSTIN.Location = New System.Drawing.Point(1073, 10)
        rbGSTIN.Name = "rbGSTIN"
        rbGSTIN.Size = New System.Drawing.Size(69, 20)
        rbGSTIN.TabIndex = 5
        rbGSTIN.Text = "GSTIN"
        rbGSTIN.UseVisualStyleBackColor = True
        '
        'rbCMobile
        '
        rbCMobile.AutoSize = True
        rbCMobile.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rbCMobile.ForeColor = System.Drawing.Color.Yellow
        rbCMobile.Location = New System.Drawing.Point(911, 10)
        rbCMobile.Name = "rbCMobile"
        rbCMobile.Size = New System.Drawing.Size(138, 20)
        rbCMobile.TabIndex = 5
        rbCMobile.Text = " Contact Mobile"
        rbCMobile.UseVisualStyleBackColor = True
        '
        'rbCName
        '
        rbCName.AutoSize = True
        rbCName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rbCName.ForeColor = System.Drawing.Color.Yellow
        rbCName.Location = New System.Drawing.Point(746, 10)
        rbCName.Name = "rbCName"
        rbCName.Size = New System.Drawing.Size(129, 20)
        rbCName.TabIndex = 4
        rbCName.Text = "Contact Name"
        rbCName.UseVisualStyleBackColor = True
        '
        'rbPhone
        '
        rbPhone.AutoSize = True
        rbPhone.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rbPhone.ForeColor = System.Drawing.Color.Yellow
        rbPhone.Location = New System.Drawing.Point(636, 10)
        rbPhone.Name = "rbPhone"
        rbPhone.Size = New System.Drawing.Size(71, 20)
        rbPhone.TabIndex = 3
        rbPhone.Text = "Phone"
        rbPhone.UseVisualStyleBackColor = True
        '
        'rbAddress
        '
        rbAddress.AutoSize = True
        rbAddress.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rbAddress.ForeColor = System.Drawing.Color.Yellow
        rbAddress.Location = New System.Drawing.Point(512, 10)
        rbAddress.Name = "rbAddress"
        rbAddress.Size = New System.Drawing.Size(89, 20)
        rbAddress.TabIndex = 2
        rbAddress.Text = " Address"
        rbAddress.UseVisualStyleBackColor = True
        '
        'rbSplitName
        '
        rbSplitName.AutoSize = True
        rbSplitName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rbSplitName.ForeColor = System.Drawing.Color.Yellow
        rbSplitName.Location = New System.Drawing.Point(271, 10)
        rbSplitName.Name = "rbSplitName"
        rbSplitName.Size = New System.Drawing.Size(108, 20)
        rbSplitName.TabIndex = 1
        rbSplitName.Text = " Split Name"
        rbSplitName.UseVisualStyleBackColor = True
        '
        'rbCode
        '
        rbCode.AutoSize = True
        rbCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rbCode.ForeColor = System.Drawing.Color.Yellow
        rbCode.Location = New System.Drawing.Point(416, 10)
        rbCode.Name = "rbCode"
        rbCode.Size = New System.Drawing.Size(63, 20)
        rbCode.TabIndex = 0
        rbCode.Text = "Code"
        rbCode.UseVisualStyleBackColor = True
        '
        'rbName
        '
        rbName.AutoSize = True
        rbName.Checked = True
        rbName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rbName.ForeColor = System.Drawing.Color.Yellow
        rbName.Location = New System.Drawing.Point(164, 10)
        rbName.Name = "rbName"
        rbName.Size = New System.Drawing.Size(72, 20)
        rbName.TabIndex = 0
        rbName.TabStop = True
        rbName.Text = " Name"
        rbName.UseVisualStyleBackColor = True
        '
        'btnSerialName
        '
        btnSerialName.BackColor = System.Drawing.Color.White
        btnSerialName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnSerialName.ForeColor = System.Drawing.Color.Purple
        btnSerialName.Location = New System.Drawing.Point(5, 400)
        btnSerialName.Name = "btnSerialName"
        btnSerialName.Size = New System.Drawing.Size(94, 25)
        btnSerialName.TabIndex = 18
        btnSerialName.TabStop = False
        btnSerialName.Text = "Sr. [Name]"
        btnSerialName.UseVisualStyleBackColor = False
        '
        'btnSerialServices
        '
        btnSerialServices.BackColor = System.Drawing.Color.White
        btnSerialServices.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnSerialServices.ForeColor = System.Drawing.Color.Purple
        btnSerialServices.Location = New System.Drawing.Point(177, 400)
        btnSerialServices.Name = "btnSerialServices"
        btnSerialServices.Size = New System.Drawing.Size(114, 25)
        btnSerialServices.TabIndex = 19
        btnSerialServices.TabStop = False
        btnSerialServices.Text = "Sr. [Services]"
        btnSerialServices.UseVisualStyleBackColor = False
        '
        'BtnMu
        '
        BtnMu.BackColor = System.Drawing.Color.White
        BtnMu.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnMu.ForeColor = System.Drawing.Color.Purple
        BtnMu.Location = New System.Drawing.Point(1119, 400)
        BtnMu.Name = "BtnMu"
        BtnMu.Size = New System.Drawing.Size(83, 25)
        BtnMu.TabIndex = 21
        BtnMu.TabStop = False
        BtnMu.Text = "Main Unit"
        BtnMu.UseVisualStyleBackColor = False
        '
        'BtnSu
        '
        BtnSu.BackColor = System.Drawing.Color.White
        BtnSu.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnSu.ForeColor = System.Drawing.Color.Purple
        BtnSu.Location = New System.Drawing.Point(1200, 400)
        BtnSu.Name = "BtnSu"
        BtnSu.Size = New System.Drawing.Size(76, 25)
        BtnSu.TabIndex = 22
        BtnSu.TabStop = False
        BtnSu.Text = "Sub Unit"
        BtnSu.UseVisualStyleBackColor = False
        '
        'Btntree
        '
        Btntree.BackColor = System.Drawing.Color.White
        Btntree.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Btntree.ForeColor = System.Drawing.Color.Purple
        Btntree.Location = New System.Drawing.Point(1038, 400)
        Btntree.Name = "Btntree"
        Btntree.Size = New System.Drawing.Size(84, 25)
        Btntree.TabIndex = 23
        Btntree.TabStop = False
        Btntree.Text = "Tree (F2)"
        Btntree.UseVisualStyleBackColor = False
        '
        'btnSuperPW
        '
        btnSuperPW.BackColor = System.Drawing.Color.White
        btnSuperPW.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnSuperPW.ForeColor = System.Drawing.Color.Purple
        btnSuperPW.Location = New System.Drawing.Point(289, 400)
        btnSuperPW.Name = "btnSuperPW"
        btnSuperPW.Size = New System.Drawing.Size(85, 25)
        btnSuperPW.TabIndex = 24
        btnSuperPW.TabStop = False
        btnSuperPW.Text = "Super PW"
        btnSuperPW.UseVisualStyleBackColor = False
        '
        'cmbMaxUser
        '
        cmbMaxUser.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmbMaxUser.FormattingEnabled = True
        cmbMaxUser.Items.AddRange(New Object() {"ONE", "TWO", "THREE", "FOUR", "FIVE", "SIX", "SEVEN", "EIGHT", "NINE", "TEN", "ELEVN", "TWELV", "THRTN", "FORTN", "FIFTN", "SIXTN", "SVNTN", "EGHTN", "NINTN", "TWNTY", "20ONE", "20TWO", "2THRE", "2FOUR", "2FIVE", "THRTY", "3FIVE", "FORTY", "4FIVE", "FIFTY", "5FIVE", "SIXTY", "6FIVE", "SVNTY", "7FIVE", "EGHTY", "8FIVE", "NINTY", "9FIVE", "MAX", "#Null"})
        cmbMaxUser.Location = New System.Drawing.Point(374, 400)
        cmbMaxUser.Name = "cmbMaxUser"
        cmbMaxUser.Size = New System.Drawing.Size(78, 24)
        cmbMaxUser.TabIndex = 25
        '
        'btnMaxUser
        '
        btnMaxUser.BackColor = System.Drawing.Color.White
        btnMaxUser.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnMaxUser.ForeColor = System.Drawing.Color.Purple
        btnMaxUser.Location = New System.Drawing.Point(451, 400)
        btnMaxUser.Name = "btnMaxUser"
        btnMaxUser.Size = New System.Drawing.Size(83, 25)
        btnMaxUser.TabIndex = 26
        btnMaxUser.TabStop = False
        btnMaxUser.Text = "Max User"
        btnMaxUser.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        btnClose.BackColor = System.Drawing.Color.White
        btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        btnClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnClose.ForeColor = System.Drawing.Color.Purple
        btnClose.Location = New System.Drawing.Point(1229, 777)
        btnClose.Name = "btnClose"
        btnClose.Size = New System.Drawing.Size(48, 94)
        btnClose.TabIndex = 14
        btnClose.TabStop = False
        btnClose.Text = "Exit"
        btnClose.UseVisualStyleBackColor = False
        '
        'lblInactiveDate
        '
        lblInactiveDate.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblInactiveDate.ForeColor = System.Drawing.Color.Red
        lblInactiveDate.Location = New System.Drawing.Point(734, 423)
        lblInactiveDate.Name = "lblInactiveDate"
        lblInactiveDate.Size = New System.Drawing.Size(132, 21)
        lblInactiveDate.TabIndex = 27
        lblInactiveDate.Text = "Status"
        lblInactiveDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCount
        '
        lblCount.BackColor = System.Drawing.Color.Beige
        lblCount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblCount.ForeColor = System.Drawing.Color.Purple
        lblCount.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblCount.Location = New System.Drawing.Point(203, 28)
        lblCount.Name = "lblCount"
        lblCount.Size = New System.Drawing.Size(57, 15)
        lblCount.TabIndex = 31
        lblCount.Text = "Count"
        lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnNoteBook
        '
        btnNoteBook.BackColor = System.Drawing.Color.White
        btnNoteBook.DialogResult = System.Windows.Forms.DialogResult.Cancel
        btnNoteBook.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnNoteBook.ForeColor = System.Drawing.Color.Purple
        btnNoteBook.Location = New System.Drawing.Point(439, 753)
        btnNoteBook.Name = "btnNoteBook"
        btnNoteBook.Size = New System.Drawing.Size(136, 25)
        btnNoteBook.TabIndex = 33
        btnNoteBook.TabStop = False
        btnNoteBook.Text = "&Note Book"
        btnNoteBook.UseVisualStyleBackColor = False
        '
        'btnEsMember
        '
        btnEsMember.BackColor = System.Drawing.Color.White
        btnEsMember.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnEsMember.ForeColor = System.Drawing.Color.Purple
        btnEsMember.Location = New System.Drawing.Point(645, 400)
        btnEsMember.Name = "btnEsMember"
        btnEsMember.Size = New System.Drawing.Size(92, 25)
        btnEsMember.TabIndex = 36
        btnEsMember.TabStop = False
        btnEsMember.Text = "EsMember"
        btnEsMember.UseVisualStyleBackColor = False
        '
        'btnCallReport
        '
        btnCallReport.BackColor = System.Drawing.Color.White
        btnCallReport.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        btnCallReport.FlatAppearance.BorderSize = 3
        btnCallReport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        btnCallReport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        btnCallReport.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnCallReport.ForeColor = System.Drawing.Color.Purple
        btnCallReport.Location = New System.Drawing.Point(573, 753)
        btnCallReport.Name = "btnCallReport"
        btnCallReport.Size = New System.Drawing.Size(128, 25)
        btnCallReport.TabIndex = 37
        btnCallReport.TabStop = False
        btnCallReport.Text = "Call Report(F6)"
        btnCallReport.UseVisualStyleBackColor = False
        '
        'lblSale
        '
        lblSale.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblSale.ForeColor = System.Drawing.Color.Blue
        lblSale.Location = New System.Drawing.Point(739, 758)
        lblSale.Name = "lblSale"
        lblSale.Size = New System.Drawing.Size(271, 20)
        lblSale.TabIndex = 21
        lblSale.Text = "SALE Amount"
        lblSale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OpDG
        '
        OpDG.Filter = "(All Picture files)|"
        OpDG.FilterIndex = 0
        OpDG.SupportMultiDottedExtensions = True
        '
        'cmdcustReceipt
        '
        cmdcustReceipt.BackColor = System.Drawing.Color.White
        cmdcustReceipt.BackgroundImage = CType(resources.GetObject("cmdcustReceipt.BackgroundImage"), System.Drawing.Image)
        cmdcustReceipt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        cmdcustReceipt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdcustReceipt.ForeColor = System.Drawing.Color.Purple
        cmdcustReceipt.Location = New System.Drawing.Point(1237, 753)
        cmdcustReceipt.Name = "cmdcustReceipt"
        cmdcustReceipt.Size = New System.Drawing.Size(40, 25)
        cmdcustReceipt.TabIndex = 34
        cmdcustReceipt.TabStop = False
        cmdcustReceipt.UseVisualStyleBackColor = False
        '
        'BtnExportToExcel
        '
        BtnExportToExcel.BackColor = System.Drawing.Color.White
        BtnExportToExcel.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        BtnExportToExcel.FlatAppearance.BorderSize = 3
        BtnExportToExcel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        BtnExportToExcel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        BtnExportToExcel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnExportToExcel.ForeColor = System.Drawing.Color.Purple
        BtnExportToExcel.Image = CType(resources.GetObject("BtnExportToExcel.Image"), System.Drawing.Image)
        BtnExportToExcel.Location = New System.Drawing.Point(700, 753)
        BtnExportToExcel.Name = "BtnExportToExcel"
        BtnExportToExcel.Size = New System.Drawing.Size(38, 25)
        BtnExportToExcel.TabIndex = 32
        BtnExportToExcel.TabStop = False
        BtnExportToExcel.UseVisualStyleBackColor = False
        '
        'lblCalls
        '
        lblCalls.BackColor = System.Drawing.Color.White
        lblCalls.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lblCalls.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblCalls.ForeColor = System.Drawing.Color.Blue
        lblCalls.Location = New System.Drawing.Point(1199, 29)
        lblCalls.Name = "lblCalls"
        lblCalls.Size = New System.Drawing.Size(75, 37)
        lblCalls.TabIndex = 39
        lblCalls.Text = "Calls"
        lblCalls.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbSubUnit
        '
        gbSubUnit.BackColor = System.Drawing.Color.MistyRose
        gbSubUnit.Controls.Add(btnExitSU)
        gbSubUnit.Controls.Add(gbSuDetails)
        gbSubUnit.Controls.Add(Label30)
        gbSubUnit.Controls.Add(GridSuDet)
        gbSubUnit.Controls.Add(GridSU)
        gbSubUnit.Controls.Add(txtSuSearch)
        gbSubUnit.Controls.Add(lblSUName)
        gbSubUnit.Location = New System.Drawing.Point(12, 266)
        gbSubUnit.Name = "gbSubUnit"
        gbSubUnit.Size = New System.Drawing.Size(387, 121)
        gbSubUnit.TabIndex = 41
        gbSubUnit.TabStop = False
        gbSubUnit.Visible = False
        '
        'btnExitSU
        '
        btnExitSU.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        btnExitSU.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnExitSU.Location = New System.Drawing.Point(571, 370)
        btnExitSU.Name = "btnExitSU"
        btnExitSU.Size = New System.Drawing.Size(75, 31)
        btnExitSU.TabIndex = 23
        btnExitSU.TabStop = False
    End Sub

End Class
