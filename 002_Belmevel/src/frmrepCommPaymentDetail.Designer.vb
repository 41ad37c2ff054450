<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmrepCommPaymentDetail
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnMail = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.cmbdealer = New System.Windows.Forms.ComboBox()
        Me.cmbsalesman = New System.Windows.Forms.ComboBox()
        Me.lbldealer = New System.Windows.Forms.Label()
        Me.lblsalesman = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnView = New System.Windows.Forms.Button()
        Me.dtpfrom = New System.Windows.Forms.DateTimePicker()
        Me.lblfrom = New System.Windows.Forms.Label()
        Me.lblto = New System.Windows.Forms.Label()
        Me.dtpto = New System.Windows.Forms.DateTimePicker()
        Me.Grid = New HandledKeyGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridDetails = New System.Windows.Forms.DataGridView()
        Me.LDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PNME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrnNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Received = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Percent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.commisionamount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vtype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vdt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblTds = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Beige
        Me.GroupBox1.Controls.Add(Me.btnMail)
        Me.GroupBox1.Controls.Add(Me.btnPrint)
        Me.GroupBox1.Controls.Add(Me.cmbdealer)
        Me.GroupBox1.Controls.Add(Me.cmbsalesman)
        Me.GroupBox1.Controls.Add(Me.lbldealer)
        Me.GroupBox1.Controls.Add(Me.lblsalesman)
        Me.GroupBox1.Controls.Add(Me.btnExit)
        Me.GroupBox1.Controls.Add(Me.btnView)
        Me.GroupBox1.Controls.Add(Me.dtpfrom)
        Me.GroupBox1.Controls.Add(Me.lblfrom)
        Me.GroupBox1.Controls.Add(Me.lblto)
        Me.GroupBox1.Controls.Add(Me.dtpto)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1260, 97)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btnMail
        '
        Me.btnMail.BackColor = System.Drawing.Color.White
        Me.btnMail.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnMail.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMail.ForeColor = System.Drawing.Color.Purple
        Me.btnMail.Location = New System.Drawing.Point(1095, 19)
        Me.btnMail.Name = "btnMail"
        Me.btnMail.Size = New System.Drawing.Size(111, 39)
        Me.btnMail.TabIndex = 11
        Me.btnMail.Text = "Mail"
        Me.btnMail.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.White
        Me.btnPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnPrint.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.Purple
        Me.btnPrint.Location = New System.Drawing.Point(978, 19)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(111, 39)
        Me.btnPrint.TabIndex = 10
        Me.btnPrint.Text = "Print (F7)"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'cmbdealer
        '
        Me.cmbdealer.BackColor = System.Drawing.Color.PaleTurquoise
        Me.cmbdealer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbdealer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbdealer.ForeColor = System.Drawing.Color.Black
        Me.cmbdealer.FormattingEnabled = True
        Me.cmbdealer.Location = New System.Drawing.Point(334, 56)
        Me.cmbdealer.Name = "cmbdealer"
        Me.cmbdealer.Size = New System.Drawing.Size(390, 24)
        Me.cmbdealer.TabIndex = 7
        '
        'cmbsalesman
        '
        Me.cmbsalesman.BackColor = System.Drawing.Color.PaleTurquoise
        Me.cmbsalesman.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsalesman.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbsalesman.ForeColor = System.Drawing.Color.Black
        Me.cmbsalesman.FormattingEnabled = True
        Me.cmbsalesman.Location = New System.Drawing.Point(334, 15)
        Me.cmbsalesman.Name = "cmbsalesman"
        Me.cmbsalesman.Size = New System.Drawing.Size(390, 24)
        Me.cmbsalesman.TabIndex = 5
        '
        'lbldealer
        '
        Me.lbldealer.AutoSize = True
        Me.lbldealer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldealer.ForeColor = System.Drawing.Color.Black
        Me.lbldealer.Location = New System.Drawing.Point(254, 59)
        Me.lbldealer.Name = "lbldealer"
        Me.lbldealer.Size = New System.Drawing.Size(64, 16)
        Me.lbldealer.TabIndex = 6
        Me.lbldealer.Text = "Dealer :"
        '
        'lblsalesman
        '
        Me.lblsalesman.AutoSize = True
        Me.lblsalesman.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsalesman.ForeColor = System.Drawing.Color.Black
        Me.lblsalesman.Location = New System.Drawing.Point(230, 18)
        Me.lblsalesman.Name = "lblsalesman"
        Me.lblsalesman.Size = New System.Drawing.Size(88, 16)
        Me.lblsalesman.TabIndex = 4
        Me.lblsalesman.Text = "Salesman :"
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.White
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Purple
        Me.btnExit.Location = New System.Drawing.Point(860, 19)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(111, 39)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnView
        '
        Me.btnView.BackColor = System.Drawing.Color.White
        Me.btnView.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnView.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnView.ForeColor = System.Drawing.Color.Purple
        Me.btnView.Location = New System.Drawing.Point(743, 19)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(111, 39)
        Me.btnView.TabIndex = 8
        Me.btnView.Text = "&View"
        Me.btnView.UseVisualStyleBackColor = False
        '
        'dtpfrom
        '
        Me.dtpfrom.CustomFormat = "dd-MMM-yyyy"
        Me.dtpfrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpfrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpfrom.Location = New System.Drawing.Point(86, 16)
        Me.dtpfrom.Name = "dtpfrom"
        Me.dtpfrom.Size = New System.Drawing.Size(135, 23)
        Me.dtpfrom.TabIndex = 1
        '
        'lblfrom
        '
        Me.lblfrom.AutoSize = True
        Me.lblfrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfrom.ForeColor = System.Drawing.Color.Black
        Me.lblfrom.Location = New System.Drawing.Point(15, 19)
        Me.lblfrom.Name = "lblfrom"
        Me.lblfrom.Size = New System.Drawing.Size(55, 16)
        Me.lblfrom.TabIndex = 0
        Me.lblfrom.Text = "&From :"
        '
        'lblto
        '
        Me.lblto.AutoSize = True
        Me.lblto.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblto.ForeColor = System.Drawing.Color.Black
        Me.lblto.Location = New System.Drawing.Point(35, 56)
        Me.lblto.Name = "lblto"
        Me.lblto.Size = New System.Drawing.Size(34, 16)
        Me.lblto.TabIndex = 2
        Me.lblto.Text = "&To :"
        '
        'dtpto
        '
        Me.dtpto.CustomFormat = "dd-MMM-yyyy"
        Me.dtpto.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpto.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpto.Location = New System.Drawing.Point(86, 53)
        Me.dtpto.Name = "dtpto"
        Me.dtpto.Size = New System.Drawing.Size(135, 23)
        Me.dtpto.TabIndex = 3
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeColumns = False
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.BackgroundColor = System.Drawing.Color.LightGray
        Me.Grid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.GrEmail})
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle24
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.EnableHeadersVisualStyles = False
        Me.Grid.GridColor = System.Drawing.Color.Black
        Me.Grid.Location = New System.Drawing.Point(12, 124)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersVisible = False
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.Black
        Me.Grid.RowsDefaultCellStyle = DataGridViewCellStyle25
        Me.Grid.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.Grid.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Grid.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(470, 674)
        Me.Grid.TabIndex = 17
        '
        'Column1
        '
        Me.Column1.HeaderText = "Date"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 110
        '
        'Column2
        '
        Me.Column2.HeaderText = "Trn"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 40
        '
        'Column3
        '
        Me.Column3.HeaderText = "Name"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 210
        '
        'Column4
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle26
        Me.Column4.HeaderText = "Comm.Amt"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 91
        '
        'Column5
        '
        Me.Column5.HeaderText = "acno"
        Me.Column5.Name = "Column5"
        '
        'Column6
        '
        Me.Column6.HeaderText = "slcd"
        Me.Column6.Name = "Column6"
        '
        'Column7
        '
        Me.Column7.HeaderText = "Tds"
        Me.Column7.Name = "Column7"
        '
        'GrEmail
        '
        Me.GrEmail.HeaderText = "Email"
        Me.GrEmail.Name = "GrEmail"
        Me.GrEmail.Width = 5
        '
        'GridDetails
        '
        Me.GridDetails.AllowUserToAddRows = False
        Me.GridDetails.AllowUserToDeleteRows = False
        Me.GridDetails.AllowUserToResizeColumns = False
        Me.GridDetails.AllowUserToResizeRows = False
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridDetails.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle27
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.GridDetails.ColumnHeadersHeight = 25
        Me.GridDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LDate, Me.PNME, Me.TrnNo, Me.Amount, Me.Received, Me.Percent, Me.commisionamount, Me.Vtype, Me.Vdt, Me.Vno})
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.Honeydew
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.LemonChiffon
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridDetails.DefaultCellStyle = DataGridViewCellStyle29
        Me.GridDetails.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.GridDetails.Enabled = False
        Me.GridDetails.EnableHeadersVisualStyles = False
        Me.GridDetails.Location = New System.Drawing.Point(489, 124)
        Me.GridDetails.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GridDetails.MultiSelect = False
        Me.GridDetails.Name = "GridDetails"
        Me.GridDetails.RowHeadersVisible = False
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridDetails.RowsDefaultCellStyle = DataGridViewCellStyle30
        Me.GridDetails.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridDetails.Size = New System.Drawing.Size(777, 674)
        Me.GridDetails.TabIndex = 18
        '
        'LDate
        '
        Me.LDate.Frozen = True
        Me.LDate.HeaderText = "Date"
        Me.LDate.Name = "LDate"
        Me.LDate.ReadOnly = True
        Me.LDate.Width = 97
        '
        'PNME
        '
        Me.PNME.Frozen = True
        Me.PNME.HeaderText = "Party Name"
        Me.PNME.Name = "PNME"
        Me.PNME.ReadOnly = True
        Me.PNME.Width = 300
        '
        'TrnNo
        '
        Me.TrnNo.Frozen = True
        Me.TrnNo.HeaderText = "Trn.No."
        Me.TrnNo.Name = "TrnNo"
        Me.TrnNo.ReadOnly = True
        Me.TrnNo.Width = 80
        '
        'Amount
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Amount.DefaultCellStyle = DataGridViewCellStyle31
        Me.Amount.Frozen = True
        Me.Amount.HeaderText = "Inv.Amt."
        Me.Amount.Name = "Amount"
        Me.Amount.ReadOnly = True
        Me.Amount.Width = 75
        '
        'Received
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Received.DefaultCellStyle = DataGridViewCellStyle32
        Me.Received.Frozen = True
        Me.Received.HeaderText = "Amt.Recd."
        Me.Received.Name = "Received"
        Me.Received.ReadOnly = True
        Me.Received.Width = 75
        '
        'Percent
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Percent.DefaultCellStyle = DataGridViewCellStyle1
        Me.Percent.Frozen = True
        Me.Percent.HeaderText = " %"
        Me.Percent.Name = "Percent"
        Me.Percent.ReadOnly = True
        Me.Percent.Width = 42
        '
        'commisionamount
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.NullValue = Nothing
        Me.commisionamount.DefaultCellStyle = DataGridViewCellStyle2
        Me.commisionamount.Frozen = True
        Me.commisionamount.HeaderText = "Comm.Amt."
        Me.commisionamount.Name = "commisionamount"
        Me.commisionamount.ReadOnly = True
        Me.commisionamount.Width = 75
        '
        'Vtype
        '
        Me.Vtype.HeaderText = "Vtype"
        Me.Vtype.Name = "Vtype"
        Me.Vtype.Visible = False
        '
        'Vdt
        '
        Me.Vdt.HeaderText = "Vdt"
        Me.Vdt.Name = "Vdt"
        Me.Vdt.Visible = False
        '
        'Vno
        '
        Me.Vno.HeaderText = "Vno"
        Me.Vno.Name = "Vno"
        Me.Vno.Visible = False
        '
        'lblTds
        '
        Me.lblTds.AutoSize = True
        Me.lblTds.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTds.ForeColor = System.Drawing.Color.Purple
        Me.lblTds.Location = New System.Drawing.Point(42, 833)
        Me.lblTds.Name = "lblTds"
        Me.lblTds.Size = New System.Drawing.Size(56, 16)
        Me.lblTds.TabIndex = 19
        Me.lblTds.Text = "Label1"
        '
        'frmrepCommPaymentDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1284, 750)
        Me.Controls.Add(Me.lblTds)
        Me.Controls.Add(Me.GridDetails)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmrepCommPaymentDetail"
        Me.Text = "Commission Payment Detail"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dtpfrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblfrom As System.Windows.Forms.Label
    Friend WithEvents lblto As System.Windows.Forms.Label
    Friend WithEvents dtpto As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents cmbdealer As System.Windows.Forms.ComboBox
    Friend WithEvents cmbsalesman As System.Windows.Forms.ComboBox
    Friend WithEvents lbldealer As System.Windows.Forms.Label
    Friend WithEvents lblsalesman As System.Windows.Forms.Label
    Friend WithEvents Grid As HandledKeyGridView
    Friend WithEvents GridDetails As System.Windows.Forms.DataGridView
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents lblTds As System.Windows.Forms.Label
    Friend WithEvents LDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PNME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrnNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Received As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Percent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents commisionamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Vtype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Vdt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Vno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnMail As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrEmail As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
