Partial Class frmEInvoice
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEInvoice))
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtCustName = New System.Windows.Forms.TextBox()
        Me.txtCustCode = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnFindOk = New System.Windows.Forms.Button()
        Me.gBMonthInput = New System.Windows.Forms.GroupBox()
        Me.RbError = New System.Windows.Forms.RadioButton()
        Me.lbltype = New System.Windows.Forms.Label()
        Me.CmbEType = New System.Windows.Forms.ComboBox()
        Me.RbPending = New System.Windows.Forms.RadioButton()
        Me.RbAll = New System.Windows.Forms.RadioButton()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TxtSeries = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.chkTagAll = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnFindNext = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.lblEway = New System.Windows.Forms.Label()
        Me.LblRef = New System.Windows.Forms.Label()
        Me.btnUpload = New System.Windows.Forms.Button()
        Me.GBInvoiceDetails = New System.Windows.Forms.GroupBox()
        Me.gbFind = New System.Windows.Forms.GroupBox()
        Me.GridInv = New System.Windows.Forms.DataGridView()
        Me.btnCancelEinvoice = New System.Windows.Forms.Button()
        Me.btnExcel = New System.Windows.Forms.Button()
        Me.lblTotTaxAmt = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblTotTaxable = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblTotInvAmt = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblTotalRec = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblTotIgstAmt = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GridInvoiceDet = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Lblqr = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gBMonthInput.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBInvoiceDetails.SuspendLayout()
        Me.gbFind.SuspendLayout()
        CType(Me.GridInv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridInvoiceDet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtCustName
        '
        resources.ApplyResources(Me.txtCustName, "txtCustName")
        Me.txtCustName.Name = "txtCustName"
        Me.txtCustName.ReadOnly = True
        Me.txtCustName.TabStop = False
        '
        'txtCustCode
        '
        Me.txtCustCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.txtCustCode, "txtCustCode")
        Me.txtCustCode.Name = "txtCustCode"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.Snow
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Step = 15
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'txtFind
        '
        resources.ApplyResources(Me.txtFind, "txtFind")
        Me.txtFind.Name = "txtFind"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnFindOk
        '
        Me.btnFindOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnFindOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.btnFindOk, "btnFindOk")
        Me.btnFindOk.ForeColor = System.Drawing.Color.White
        Me.btnFindOk.Name = "btnFindOk"
        Me.btnFindOk.UseVisualStyleBackColor = False
        '
        'gBMonthInput
        '
        Me.gBMonthInput.BackColor = System.Drawing.Color.BurlyWood
        Me.gBMonthInput.Controls.Add(Me.RbError)
        Me.gBMonthInput.Controls.Add(Me.lbltype)
        Me.gBMonthInput.Controls.Add(Me.CmbEType)
        Me.gBMonthInput.Controls.Add(Me.RbPending)
        Me.gBMonthInput.Controls.Add(Me.RbAll)
        Me.gBMonthInput.Controls.Add(Me.Label60)
        Me.gBMonthInput.Controls.Add(Me.TxtSeries)
        Me.gBMonthInput.Controls.Add(Me.PictureBox2)
        Me.gBMonthInput.Controls.Add(Me.txtCustName)
        Me.gBMonthInput.Controls.Add(Me.txtCustCode)
        Me.gBMonthInput.Controls.Add(Me.Label5)
        Me.gBMonthInput.Controls.Add(Me.chkTagAll)
        Me.gBMonthInput.Controls.Add(Me.Label17)
        Me.gBMonthInput.Controls.Add(Me.btnOk)
        Me.gBMonthInput.Controls.Add(Me.btnFindNext)
        Me.gBMonthInput.Controls.Add(Me.Label16)
        Me.gBMonthInput.Controls.Add(Me.Label2)
        Me.gBMonthInput.Controls.Add(Me.dtpTo)
        Me.gBMonthInput.Controls.Add(Me.dtpFrom)
        resources.ApplyResources(Me.gBMonthInput, "gBMonthInput")
        Me.gBMonthInput.Name = "gBMonthInput"
        Me.gBMonthInput.TabStop = False
        '
        'RbError
        '
        resources.ApplyResources(Me.RbError, "RbError")
        Me.RbError.Name = "RbError"
        Me.RbError.UseVisualStyleBackColor = True
        '
        'lbltype
        '
        resources.ApplyResources(Me.lbltype, "lbltype")
        Me.lbltype.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbltype.Name = "lbltype"
        '
        'CmbEType
        '
        Me.CmbEType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbEType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbEType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CmbEType, "CmbEType")
        Me.CmbEType.FormattingEnabled = True
        Me.CmbEType.Items.AddRange(New Object() {resources.GetString("CmbEType.Items"), resources.GetString("CmbEType.Items1")})
        Me.CmbEType.Name = "CmbEType"
        '
        'RbPending
        '
        resources.ApplyResources(Me.RbPending, "RbPending")
        Me.RbPending.Name = "RbPending"
        Me.RbPending.UseVisualStyleBackColor = True
        '
        'RbAll
        '
        resources.ApplyResources(Me.RbAll, "RbAll")
        Me.RbAll.Checked = True
        Me.RbAll.Name = "RbAll"
        Me.RbAll.TabStop = True
        Me.RbAll.UseVisualStyleBackColor = True
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.Name = "Label60"
        '
        'TxtSeries
        '
        Me.TxtSeries.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.TxtSeries, "TxtSeries")
        Me.TxtSeries.Name = "TxtSeries"
        Me.TxtSeries.TabStop = False
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'chkTagAll
        '
        resources.ApplyResources(Me.chkTagAll, "chkTagAll")
        Me.chkTagAll.Name = "chkTagAll"
        Me.chkTagAll.UseVisualStyleBackColor = True
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.btnOk, "btnOk")
        Me.btnOk.ForeColor = System.Drawing.Color.White
        Me.btnOk.Name = "btnOk"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'btnFindNext
        '
        Me.btnFindNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnFindNext.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.btnFindNext, "btnFindNext")
        Me.btnFindNext.ForeColor = System.Drawing.Color.White
        Me.btnFindNext.Name = "btnFindNext"
        Me.btnFindNext.UseVisualStyleBackColor = False
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'dtpTo
        '
        resources.ApplyResources(Me.dtpTo, "dtpTo")
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Value = New Date(2023, 4, 7, 0, 0, 0, 0)
        '
        'dtpFrom
        '
        resources.ApplyResources(Me.dtpFrom, "dtpFrom")
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Value = New Date(2023, 8, 1, 0, 0, 0, 0)
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.btnExit, "btnExit")
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Name = "btnExit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'lblEway
        '
        resources.ApplyResources(Me.lblEway, "lblEway")
        Me.lblEway.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblEway.Name = "lblEway"
        '
        'LblRef
        '
        resources.ApplyResources(Me.LblRef, "LblRef")
        Me.LblRef.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblRef.Name = "LblRef"
        '
        'btnUpload
        '
        Me.btnUpload.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btnUpload, "btnUpload")
        Me.btnUpload.ForeColor = System.Drawing.Color.White
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.UseVisualStyleBackColor = False
        '
        'GBInvoiceDetails
        '
        Me.GBInvoiceDetails.BackColor = System.Drawing.Color.AntiqueWhite
        Me.GBInvoiceDetails.Controls.Add(Me.Label3)
        Me.GBInvoiceDetails.Controls.Add(Me.gbFind)
        Me.GBInvoiceDetails.Controls.Add(Me.GridInv)
        Me.GBInvoiceDetails.Controls.Add(Me.btnCancelEinvoice)
        Me.GBInvoiceDetails.Controls.Add(Me.btnExcel)
        Me.GBInvoiceDetails.Controls.Add(Me.lblTotTaxAmt)
        Me.GBInvoiceDetails.Controls.Add(Me.Label12)
        Me.GBInvoiceDetails.Controls.Add(Me.lblTotTaxable)
        Me.GBInvoiceDetails.Controls.Add(Me.Label9)
        Me.GBInvoiceDetails.Controls.Add(Me.lblTotInvAmt)
        Me.GBInvoiceDetails.Controls.Add(Me.Label11)
        Me.GBInvoiceDetails.Controls.Add(Me.lblTotalRec)
        Me.GBInvoiceDetails.Controls.Add(Me.Label4)
        Me.GBInvoiceDetails.Controls.Add(Me.lblTotIgstAmt)
        Me.GBInvoiceDetails.Controls.Add(Me.Label20)
        Me.GBInvoiceDetails.Controls.Add(Me.btnExit)
        Me.GBInvoiceDetails.Controls.Add(Me.GridInvoiceDet)
        Me.GBInvoiceDetails.Controls.Add(Me.Label1)
        Me.GBInvoiceDetails.Controls.Add(Me.btnUpload)
        resources.ApplyResources(Me.GBInvoiceDetails, "GBInvoiceDetails")
        Me.GBInvoiceDetails.ForeColor = System.Drawing.Color.Black
        Me.GBInvoiceDetails.Name = "GBInvoiceDetails"
        Me.GBInvoiceDetails.TabStop = False
        '
        'gbFind
        '
        Me.gbFind.Controls.Add(Me.txtFind)
        Me.gbFind.Controls.Add(Me.Label15)
        Me.gbFind.Controls.Add(Me.btnCancel)
        Me.gbFind.Controls.Add(Me.btnFindOk)
        resources.ApplyResources(Me.gbFind, "gbFind")
        Me.gbFind.Name = "gbFind"
        Me.gbFind.TabStop = False
        '
        'GridInv
        '
        Me.GridInv.AllowUserToAddRows = False
        Me.GridInv.AllowUserToDeleteRows = False
        Me.GridInv.AllowUserToResizeColumns = False
        Me.GridInv.AllowUserToResizeRows = False
        Me.GridInv.BackgroundColor = System.Drawing.Color.Bisque
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridInv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridInv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.MistyRose
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridInv.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridInv.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.GridInv.EnableHeadersVisualStyles = False
        resources.ApplyResources(Me.GridInv, "GridInv")
        Me.GridInv.Name = "GridInv"
        Me.GridInv.RowHeadersVisible = False
        Me.GridInv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'btnCancelEinvoice
        '
        Me.btnCancelEinvoice.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btnCancelEinvoice, "btnCancelEinvoice")
        Me.btnCancelEinvoice.ForeColor = System.Drawing.Color.White
        Me.btnCancelEinvoice.Name = "btnCancelEinvoice"
        Me.btnCancelEinvoice.UseVisualStyleBackColor = False
        '
        'btnExcel
        '
        Me.btnExcel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.btnExcel, "btnExcel")
        Me.btnExcel.ForeColor = System.Drawing.Color.White
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.UseVisualStyleBackColor = False
        '
        'lblTotTaxAmt
        '
        resources.ApplyResources(Me.lblTotTaxAmt, "lblTotTaxAmt")
        Me.lblTotTaxAmt.ForeColor = System.Drawing.Color.Blue
        Me.lblTotTaxAmt.Name = "lblTotTaxAmt"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Name = "Label12"
        '
        'lblTotTaxable
        '
        resources.ApplyResources(Me.lblTotTaxable, "lblTotTaxable")
        Me.lblTotTaxable.ForeColor = System.Drawing.Color.Blue
        Me.lblTotTaxable.Name = "lblTotTaxable"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Name = "Label9"
        '
        'lblTotInvAmt
        '
        resources.ApplyResources(Me.lblTotInvAmt, "lblTotInvAmt")
        Me.lblTotInvAmt.ForeColor = System.Drawing.Color.Blue
        Me.lblTotInvAmt.Name = "lblTotInvAmt"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Name = "Label11"
        '
        'lblTotalRec
        '
        resources.ApplyResources(Me.lblTotalRec, "lblTotalRec")
        Me.lblTotalRec.ForeColor = System.Drawing.Color.Blue
        Me.lblTotalRec.Name = "lblTotalRec"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Name = "Label4"
        '
        'lblTotIgstAmt
        '
        resources.ApplyResources(Me.lblTotIgstAmt, "lblTotIgstAmt")
        Me.lblTotIgstAmt.ForeColor = System.Drawing.Color.Blue
        Me.lblTotIgstAmt.Name = "lblTotIgstAmt"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Name = "Label20"
        '
        'GridInvoiceDet
        '
        Me.GridInvoiceDet.AllowUserToAddRows = False
        Me.GridInvoiceDet.AllowUserToDeleteRows = False
        Me.GridInvoiceDet.AllowUserToResizeColumns = False
        Me.GridInvoiceDet.AllowUserToResizeRows = False
        Me.GridInvoiceDet.BackgroundColor = System.Drawing.Color.Bisque
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridInvoiceDet.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridInvoiceDet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.MistyRose
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridInvoiceDet.DefaultCellStyle = DataGridViewCellStyle16
        Me.GridInvoiceDet.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridInvoiceDet.EnableHeadersVisualStyles = False
        resources.ApplyResources(Me.GridInvoiceDet, "GridInvoiceDet")
        Me.GridInvoiceDet.Name = "GridInvoiceDet"
        Me.GridInvoiceDet.RowHeadersVisible = False
        Me.GridInvoiceDet.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Lblqr
        '
        resources.ApplyResources(Me.Lblqr, "Lblqr")
        Me.Lblqr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lblqr.Name = "Lblqr"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.ForeColor = System.Drawing.Color.Maroon
        Me.Label49.Name = "Label49"
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.ForeColor = System.Drawing.Color.Maroon
        Me.Label50.Name = "Label50"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.ForeColor = System.Drawing.Color.Maroon
        Me.Label51.Name = "Label51"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.ForeColor = System.Drawing.Color.Maroon
        Me.Label58.Name = "Label58"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.ForeColor = System.Drawing.Color.Maroon
        Me.Label54.Name = "Label54"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Name = "Label3"
        '
        'frmEInvoice
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelButton = Me.btnExit
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Lblqr)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.gBMonthInput)
        Me.Controls.Add(Me.GBInvoiceDetails)
        Me.Controls.Add(Me.LblRef)
        Me.Controls.Add(Me.lblEway)
        Me.Name = "frmEInvoice"
        Me.ShowIcon = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gBMonthInput.ResumeLayout(False)
        Me.gBMonthInput.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBInvoiceDetails.ResumeLayout(False)
        Me.GBInvoiceDetails.PerformLayout()
        Me.gbFind.ResumeLayout(False)
        Me.gbFind.PerformLayout()
        CType(Me.GridInv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridInvoiceDet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtCustName As TextBox
    Friend WithEvents txtCustCode As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents txtFind As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnFindOk As Button
    Friend WithEvents gBMonthInput As GroupBox
    Friend WithEvents chkTagAll As CheckBox
    Friend WithEvents Label17 As Label
End Class
