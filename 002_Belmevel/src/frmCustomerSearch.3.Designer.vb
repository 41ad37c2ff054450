Partial Class frmCustomerSearch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.gbGroupName.BackColor = System.Drawing.Color.Thistle
        Me.gbGroupName.Controls.Add(Me.btnGrNameUpdate)
        Me.gbGroupName.Controls.Add(Me.btnGrNameSearch)
        Me.gbGroupName.Controls.Add(Me.btnGrNameExit)
        Me.gbGroupName.Controls.Add(Me.GridGroupName)
        Me.gbGroupName.Location = New System.Drawing.Point(487, 98)
        Me.gbGroupName.Name = "gbGroupName"
        Me.gbGroupName.Size = New System.Drawing.Size(121, 116)
        Me.gbGroupName.TabIndex = 57
        Me.gbGroupName.TabStop = False
        Me.gbGroupName.Visible = False
        '
        'btnGrNameUpdate
        '
        Me.btnGrNameUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnGrNameUpdate.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrNameUpdate.Location = New System.Drawing.Point(118, 262)
        Me.btnGrNameUpdate.Name = "btnGrNameUpdate"
        Me.btnGrNameUpdate.Size = New System.Drawing.Size(82, 30)
        Me.btnGrNameUpdate.TabIndex = 3
        Me.btnGrNameUpdate.Text = "Update"
        Me.btnGrNameUpdate.UseVisualStyleBackColor = False
        '
        'btnGrNameSearch
        '
        Me.btnGrNameSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnGrNameSearch.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrNameSearch.Location = New System.Drawing.Point(217, 262)
        Me.btnGrNameSearch.Name = "btnGrNameSearch"
        Me.btnGrNameSearch.Size = New System.Drawing.Size(82, 30)
        Me.btnGrNameSearch.TabIndex = 2
        Me.btnGrNameSearch.Text = "Search"
        Me.btnGrNameSearch.UseVisualStyleBackColor = False
        '
        'btnGrNameExit
        '
        Me.btnGrNameExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnGrNameExit.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrNameExit.Location = New System.Drawing.Point(14, 262)
        Me.btnGrNameExit.Name = "btnGrNameExit"
        Me.btnGrNameExit.Size = New System.Drawing.Size(82, 30)
        Me.btnGrNameExit.TabIndex = 1
        Me.btnGrNameExit.Text = "Exit"
        Me.btnGrNameExit.UseVisualStyleBackColor = False
        '
        'GridGroupName
        '
        Me.GridGroupName.AllowUserToAddRows = False
        Me.GridGroupName.AllowUserToDeleteRows = False
        Me.GridGroupName.AllowUserToResizeColumns = False
        Me.GridGroupName.AllowUserToResizeRows = False
        Me.GridGroupName.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.GridGroupName.BackgroundColor = System.Drawing.Color.White
        Me.GridGroupName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridGroupName.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridGroupName.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridGroupName.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridGroupName.GridColor = System.Drawing.Color.White
        Me.GridGroupName.Location = New System.Drawing.Point(95, 35)
        Me.GridGroupName.MultiSelect = False
        Me.GridGroupName.Name = "GridGroupName"
        Me.GridGroupName.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridGroupName.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridGroupName.RowHeadersVisible = False
        Me.GridGroupName.Size = New System.Drawing.Size(121, 213)
        Me.GridGroupName.TabIndex = 0
        Me.GridGroupName.TabStop = False
        '
        'gbAliasName
        '
        Me.gbAliasName.BackColor = System.Drawing.Color.Thistle
        Me.gbAliasName.Controls.Add(Me.GridCustList)
        Me.gbAliasName.Controls.Add(Me.gbNewTotal)
        Me.gbAliasName.Controls.Add(Me.gbInactiveTotal)
        Me.gbAliasName.Controls.Add(Me.btnAliasSearch)
        Me.gbAliasName.Controls.Add(Me.btnAliasExit)
        Me.gbAliasName.Controls.Add(Me.GridNewCustSumm)
        Me.gbAliasName.Controls.Add(Me.GridNewTypeSumm)
        Me.gbAliasName.Controls.Add(Me.GridAliasName)
        Me.gbAliasName.Controls.Add(Me.GridInactiveTypeSumm)
        Me.gbAliasName.Controls.Add(Me.GridIncGroupSum)
        Me.gbAliasName.Controls.Add(Me.GridNewGroupSumm)
        Me.gbAliasName.Controls.Add(Me.GridAreaSumm)
        Me.gbAliasName.Controls.Add(Me.GridStateSumm)
        Me.gbAliasName.Location = New System.Drawing.Point(637, 99)
        Me.gbAliasName.Name = "gbAliasName"
        Me.gbAliasName.Size = New System.Drawing.Size(250, 122)
        Me.gbAliasName.TabIndex = 58
        Me.gbAliasName.TabStop = False
        Me.gbAliasName.Visible = False
        '
        'GridCustList
        '
        Me.GridCustList.AllowUserToAddRows = False
        Me.GridCustList.AllowUserToDeleteRows = False
        Me.GridCustList.AllowUserToResizeColumns = False
        Me.GridCustList.AllowUserToResizeRows = False
        Me.GridCustList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.GridCustList.BackgroundColor = System.Drawing.Color.Beige
        Me.GridCustList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridCustList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.GridCustList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.Beige
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridCustList.DefaultCellStyle = DataGridViewCellStyle22
        Me.GridCustList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridCustList.EnableHeadersVisualStyles = False
        Me.GridCustList.GridColor = System.Drawing.Color.White
        Me.GridCustList.Location = New System.Drawing.Point(209, 43)
        Me.GridCustList.MultiSelect = False
        Me.GridCustList.Name = "GridCustList"
        Me.GridCustList.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridCustList.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.GridCustList.RowHeadersVisible = False
        Me.GridCustList.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridCustList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridCustList.Size = New System.Drawing.Size(255, 239)
        Me.GridCustList.TabIndex = 18
        Me.GridCustList.TabStop = False
        Me.GridCustList.Visible = False
        '
        'gbNewTotal
        '
        Me.gbNewTotal.Controls.Add(Me.lblTotalNewRegAmt)
        Me.gbNewTotal.Controls.Add(Me.lblTotalNewAmcAmt)
        Me.gbNewTotal.Controls.Add(Me.lblTotalNewCount)
        Me.gbNewTotal.Controls.Add(Me.Label36)
        Me.gbNewTotal.Controls.Add(Me.Label37)
        Me.gbNewTotal.Controls.Add(Me.Label38)
        Me.gbNewTotal.Location = New System.Drawing.Point(669, 838)
        Me.gbNewTotal.Name = "gbNewTotal"
        Me.gbNewTotal.Size = New System.Drawing.Size(229, 69)
        Me.gbNewTotal.TabIndex = 15
        Me.gbNewTotal.TabStop = False
        '
        'lblTotalNewRegAmt
        '
        Me.lblTotalNewRegAmt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalNewRegAmt.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblTotalNewRegAmt.Location = New System.Drawing.Point(121, 47)
        Me.lblTotalNewRegAmt.Name = "lblTotalNewRegAmt"
        Me.lblTotalNewRegAmt.Size = New System.Drawing.Size(101, 13)
        Me.lblTotalNewRegAmt.TabIndex = 14
        Me.lblTotalNewRegAmt.Text = "Total Reg Amt"
        Me.lblTotalNewRegAmt.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTotalNewAmcAmt
        '
        Me.lblTotalNewAmcAmt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalNewAmcAmt.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblTotalNewAmcAmt.Location = New System.Drawing.Point(121, 30)
        Me.lblTotalNewAmcAmt.Name = "lblTotalNewAmcAmt"
        Me.lblTotalNewAmcAmt.Size = New System.Drawing.Size(101, 13)
        Me.lblTotalNewAmcAmt.TabIndex = 13
        Me.lblTotalNewAmcAmt.Text = "Total AMC Amt"
        Me.lblTotalNewAmcAmt.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTotalNewCount
        '
        Me.lblTotalNewCount.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalNewCount.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblTotalNewCount.Location = New System.Drawing.Point(121, 13)
        Me.lblTotalNewCount.Name = "lblTotalNewCount"
        Me.lblTotalNewCount.Size = New System.Drawing.Size(101, 13)
        Me.lblTotalNewCount.TabIndex = 12
        Me.lblTotalNewCount.Text = "Total Count"
        Me.lblTotalNewCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.Location = New System.Drawing.Point(13, 30)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(109, 13)
        Me.Label36.TabIndex = 11
        Me.Label36.Text = "Total AMC Amt.:"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.Location = New System.Drawing.Point(16, 47)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(106, 13)
        Me.Label37.TabIndex = 10
        Me.Label37.Text = "Total Reg.Amt.:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Blue
        Me.Label38.Location = New System.Drawing.Point(6, 13)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(116, 13)
        Me.Label38.TabIndex = 9
        Me.Label38.Text = "Total New Count:"
        '
        'gbInactiveTotal
        '
        Me.gbInactiveTotal.Controls.Add(Me.lblTotalIncRegAmt)
        Me.gbInactiveTotal.Controls.Add(Me.lblTotalIncAmcAmt)
        Me.gbInactiveTotal.Controls.Add(Me.lblTotalIncCount)
        Me.gbInactiveTotal.Controls.Add(Me.Label32)
        Me.gbInactiveTotal.Controls.Add(Me.Label31)
        Me.gbInactiveTotal.Controls.Add(Me.Label4)
        Me.gbInactiveTotal.Location = New System.Drawing.Point(145, 838)
        Me.gbInactiveTotal.Name = "gbInactiveTotal"
        Me.gbInactiveTotal.Size = New System.Drawing.Size(255, 69)
        Me.gbInactiveTotal.TabIndex = 9
        Me.gbInactiveTotal.TabStop = False
        '
        'lblTotalIncRegAmt
        '
        Me.lblTotalIncRegAmt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIncRegAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotalIncRegAmt.Location = New System.Drawing.Point(147, 47)
        Me.lblTotalIncRegAmt.Name = "lblTotalIncRegAmt"
        Me.lblTotalIncRegAmt.Size = New System.Drawing.Size(101, 13)
        Me.lblTotalIncRegAmt.TabIndex = 14
        Me.lblTotalIncRegAmt.Text = "Total Reg Amt"
        Me.lblTotalIncRegAmt.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTotalIncAmcAmt
        '
        Me.lblTotalIncAmcAmt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIncAmcAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotalIncAmcAmt.Location = New System.Drawing.Point(147, 30)
        Me.lblTotalIncAmcAmt.Name = "lblTotalIncAmcAmt"
        Me.lblTotalIncAmcAmt.Size = New System.Drawing.Size(101, 13)
        Me.lblTotalIncAmcAmt.TabIndex = 13
        Me.lblTotalIncAmcAmt.Text = "Total AMC Amt"
        Me.lblTotalIncAmcAmt.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTotalIncCount
        '
        Me.lblTotalIncCount.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIncCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotalIncCount.Location = New System.Drawing.Point(147, 13)
        Me.lblTotalIncCount.Name = "lblTotalIncCount"
        Me.lblTotalIncCount.Size = New System.Drawing.Size(101, 13)
        Me.lblTotalIncCount.TabIndex = 12
        Me.lblTotalIncCount.Text = "Total Count"
        Me.lblTotalIncCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(39, 30)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(109, 13)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "Total AMC Amt.:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.Location = New System.Drawing.Point(42, 47)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(106, 13)
        Me.Label31.TabIndex = 10
        Me.Label31.Text = "Total Reg.Amt.:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(5, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(143, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Total Inactive Count:"
        '
        'btnAliasSearch
        '
        Me.btnAliasSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAliasSearch.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAliasSearch.Location = New System.Drawing.Point(457, 861)
        Me.btnAliasSearch.Name = "btnAliasSearch"
        Me.btnAliasSearch.Size = New System.Drawing.Size(82, 30)
        Me.btnAliasSearch.TabIndex = 2
        Me.btnAliasSearch.Text = "Search"
        Me.btnAliasSearch.UseVisualStyleBackColor = False
        '
        'btnAliasExit
        '
        Me.btnAliasExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAliasExit.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAliasExit.Location = New System.Drawing.Point(15, 861)
        Me.btnAliasExit.Name = "btnAliasExit"
        Me.btnAliasExit.Size = New System.Drawing.Size(82, 30)
        Me.btnAliasExit.TabIndex = 1
        Me.btnAliasExit.Text = "Exit"
        Me.btnAliasExit.UseVisualStyleBackColor = False
        '
        'GridNewCustSumm
        '
        Me.GridNewCustSumm.AllowUserToAddRows = False
        Me.GridNewCustSumm.AllowUserToDeleteRows = False
        Me.GridNewCustSumm.AllowUserToResizeColumns = False
        Me.GridNewCustSumm.AllowUserToResizeRows = False
        Me.GridNewCustSumm.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.GridNewCustSumm.BackgroundColor = System.Drawing.Color.White
        Me.GridNewCustSumm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.Green
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridNewCustSumm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridNewCustSumm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridNewCustSumm.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridNewCustSumm.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridNewCustSumm.EnableHeadersVisualStyles = False
        Me.GridNewCustSumm.GridColor = System.Drawing.Color.White
        Me.GridNewCustSumm.Location = New System.Drawing.Point(550, 15)
        Me.GridNewCustSumm.MultiSelect = False
        Me.GridNewCustSumm.Name = "GridNewCustSumm"
        Me.GridNewCustSumm.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridNewCustSumm.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridNewCustSumm.RowHeadersVisible = False
        Me.GridNewCustSumm.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridNewCustSumm.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridNewCustSumm.Size = New System.Drawing.Size(460, 290)
        Me.GridNewCustSumm.TabIndex = 10
        Me.GridNewCustSumm.TabStop = False
        '
        'GridNewTypeSumm
        '
        Me.GridNewTypeSumm.AllowUserToAddRows = False
        Me.GridNewTypeSumm.AllowUserToDeleteRows = False
        Me.GridNewTypeSumm.AllowUserToResizeColumns = False
        Me.GridNewTypeSumm.AllowUserToResizeRows = False
        Me.GridNewTypeSumm.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.GridNewTypeSumm.BackgroundColor = System.Drawing.Color.White
        Me.GridNewTypeSumm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.Green
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridNewTypeSumm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridNewTypeSumm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridNewTypeSumm.DefaultCellStyle = DataGridViewCellStyle17
        Me.GridNewTypeSumm.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridNewTypeSumm.EnableHeadersVisualStyles = False
        Me.GridNewTypeSumm.GridColor = System.Drawing.Color.White
        Me.GridNewTypeSumm.Location = New System.Drawing.Point(550, 315)
        Me.GridNewTypeSumm.MultiSelect = False
        Me.GridNewTypeSumm.Name = "GridNewTypeSumm"
        Me.GridNewTypeSumm.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridNewTypeSumm.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.GridNewTypeSumm.RowHeadersVisible = False
        Me.GridNewTypeSumm.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridNewTypeSumm.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridNewTypeSumm.Size = New System.Drawing.Size(460, 300)
        Me.GridNewTypeSumm.TabIndex = 17
        Me.GridNewTypeSumm.TabStop = False
        '
        'GridAliasName
        '
        Me.GridAliasName.AllowUserToAddRows = False
        Me.GridAliasName.AllowUserToDeleteRows = False
        Me.GridAliasName.AllowUserToResizeColumns = False
        Me.GridAliasName.AllowUserToResizeRows = False
        Me.GridAliasName.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.GridAliasName.BackgroundColor = System.Drawing.Color.White
        Me.GridAliasName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridAliasName.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridAliasName.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridAliasName.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridAliasName.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridAliasName.EnableHeadersVisualStyles = False
        Me.GridAliasName.GridColor = System.Drawing.Color.White
        Me.GridAliasName.Location = New System.Drawing.Point(15, 15)
        Me.GridAliasName.MultiSelect = False
        Me.GridAliasName.Name = "GridAliasName"
        Me.GridAliasName.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridAliasName.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridAliasName.RowHeadersVisible = False
        Me.GridAliasName.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridAliasName.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridAliasName.Size = New System.Drawing.Size(525, 290)
        Me.GridAliasName.TabIndex = 0
        Me.GridAliasName.TabStop = False
        '
        'GridInactiveTypeSumm
        '
        Me.GridInactiveTypeSumm.AllowUserToAddRows = False
        Me.GridInactiveTypeSumm.AllowUserToDeleteRows = False
        Me.GridInactiveTypeSumm.AllowUserToResizeColumns = False
        Me.GridInactiveTypeSumm.AllowUserToResizeRows = False
        Me.GridInactiveTypeSumm.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.GridInactiveTypeSumm.BackgroundColor = System.Drawing.Color.White
        Me.GridInactiveTypeSumm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridInactiveTypeSumm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridInactiveTypeSumm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridInactiveTypeSumm.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridInactiveTypeSumm.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridInactiveTypeSumm.EnableHeadersVisualStyles = False
        Me.GridInactiveTypeSumm.GridColor = System.Drawing.Color.White
        Me.GridInactiveTypeSumm.Location = New System.Drawing.Point(15, 315)
        Me.GridInactiveTypeSumm.MultiSelect = False
        Me.GridInactiveTypeSumm.Name = "GridInactiveTypeSumm"
        Me.GridInactiveTypeSumm.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridInactiveTypeSumm.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GridInactiveTypeSumm.RowHeadersVisible = False
        Me.GridInactiveTypeSumm.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridInactiveTypeSumm.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridInactiveTypeSumm.Size = New System.Drawing.Size(525, 300)
        Me.GridInactiveTypeSumm.TabIndex = 16
        Me.GridInactiveTypeSumm.TabStop = False
        '
        'GridIncGroupSum
        '
        Me.GridIncGroupSum.AllowUserToAddRows = False
        Me.GridIncGroupSum.AllowUserToDeleteRows = False
        Me.GridIncGroupSum.AllowUserToResizeColumns = False
        Me.GridIncGroupSum.AllowUserToResizeRows = False
        Me.GridIncGroupSum.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.GridIncGroupSum.BackgroundColor = System.Drawing.Color.White
        Me.GridIncGroupSum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridIncGroupSum.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.GridIncGroupSum.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridIncGroupSum.DefaultCellStyle = DataGridViewCellStyle6
        Me.GridIncGroupSum.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridIncGroupSum.EnableHeadersVisualStyles = False
        Me.GridIncGroupSum.GridColor = System.Drawing.Color.White
        Me.GridIncGroupSum.Location = New System.Drawing.Point(15, 625)
        Me.GridIncGroupSum.MultiSelect = False
        Me.GridIncGroupSum.Name = "GridIncGroupSum"
        Me.GridIncGroupSum.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridIncGroupSum.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridIncGroupSum.RowHeadersVisible = False
        Me.GridIncGroupSum.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridIncGroupSum.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridIncGroupSum.Size = New System.Drawing.Size(525, 210)
        Me.GridIncGroupSum.TabIndex = 21
        Me.GridIncGroupSum.TabStop = False
        '
        'GridNewGroupSumm
        '
        Me.GridNewGroupSumm.AllowUserToAddRows = False
        Me.GridNewGroupSumm.AllowUserToDeleteRows = False
        Me.GridNewGroupSumm.AllowUserToResizeColumns = False
        Me.GridNewGroupSumm.AllowUserToResizeRows = False
        Me.GridNewGroupSumm.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.GridNewGroupSumm.BackgroundColor = System.Drawing.Color.White
        Me.GridNewGroupSumm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Green
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridNewGroupSumm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.GridNewGroupSumm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridNewGroupSumm.DefaultCellStyle = DataGridViewCellStyle24
        Me.GridNewGroupSumm.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridNewGroupSumm.EnableHeadersVisualStyles = False
        Me.GridNewGroupSumm.GridColor = System.Drawing.Color.White
        Me.GridNewGroupSumm.Location = New System.Drawing.Point(550, 625)
        Me.GridNewGroupSumm.MultiSelect = False
        Me.GridNewGroupSumm.Name = "GridNewGroupSumm"
        Me.GridNewGroupSumm.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridNewGroupSumm.RowHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.GridNewGroupSumm.RowHeadersVisible = False
        Me.GridNewGroupSumm.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridNewGroupSumm.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridNewGroupSumm.Size = New System.Drawing.Size(460, 210)
        Me.GridNewGroupSumm.TabIndex = 22
        Me.GridNewGroupSumm.TabStop = False
        '
        'GridAreaSumm
        '
        Me.GridAreaSumm.AllowUserToAddRows = False
        Me.GridAreaSumm.AllowUserToDeleteRows = False
        Me.GridAreaSumm.AllowUserToResizeColumns = False
        Me.GridAreaSumm.AllowUserToResizeRows = False
        Me.GridAreaSumm.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.GridAreaSumm.BackgroundColor = System.Drawing.Color.White
        Me.GridAreaSumm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridAreaSumm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.GridAreaSumm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridAreaSumm.DefaultCellStyle = DataGridViewCellStyle27
        Me.GridAreaSumm.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridAreaSumm.EnableHeadersVisualStyles = False
        Me.GridAreaSumm.GridColor = System.Drawing.Color.White
        Me.GridAreaSumm.Location = New System.Drawing.Point(1020, 15)
        Me.GridAreaSumm.MultiSelect = False
        Me.GridAreaSumm.Name = "GridAreaSumm"
        Me.GridAreaSumm.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridAreaSumm.RowHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.GridAreaSumm.RowHeadersVisible = False
        Me.GridAreaSumm.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridAreaSumm.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridAreaSumm.Size = New System.Drawing.Size(525, 438)
        Me.GridAreaSumm.TabIndex = 19
        Me.GridAreaSumm.TabStop = False
        '
        'GridStateSumm
        '
        Me.GridStateSumm.AllowUserToAddRows = False
        Me.GridStateSumm.AllowUserToDeleteRows = False
        Me.GridStateSumm.AllowUserToResizeColumns = False
        Me.GridStateSumm.AllowUserToResizeRows = False
        Me.GridStateSumm.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.GridStateSumm.BackgroundColor = System.Drawing.Color.White
        Me.GridStateSumm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.ActiveCaption
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridStateSumm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.GridStateSumm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridStateSumm.DefaultCellStyle = DataGridViewCellStyle30
        Me.GridStateSumm.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridStateSumm.EnableHeadersVisualStyles = False
        Me.GridStateSumm.GridColor = System.Drawing.Color.White
        Me.GridStateSumm.Location = New System.Drawing.Point(1020, 464)
        Me.GridStateSumm.MultiSelect = False
        Me.GridStateSumm.Name = "GridStateSumm"
        Me.GridStateSumm.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
    End Sub
End Class
