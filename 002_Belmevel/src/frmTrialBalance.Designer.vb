<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrialBalance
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblCaption = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.chkOpening = New System.Windows.Forms.CheckBox()
        Me.chkTransactions = New System.Windows.Forms.CheckBox()
        Me.cmbTrialHead = New System.Windows.Forms.ComboBox()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Grid = New HandledKeyGridView()
        Me.GrCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrOpDr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrOpCr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrTrnDr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrTrnCr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrClDr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrClCr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblRecords = New System.Windows.Forms.Label()
        Me.lblOpDr = New System.Windows.Forms.Label()
        Me.lblOpCr = New System.Windows.Forms.Label()
        Me.lblTrnDr = New System.Windows.Forms.Label()
        Me.lblTrnCr = New System.Windows.Forms.Label()
        Me.lblClDr = New System.Windows.Forms.Label()
        Me.lblClCr = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Monotype Corsiva", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Yellow
        Me.lblTitle.Location = New System.Drawing.Point(520, 4)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(340, 36)
        Me.lblTitle.TabIndex = 10
        Me.lblTitle.Text = "Trial Balance"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCaption
        '
        Me.lblCaption.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaption.ForeColor = System.Drawing.Color.Khaki
        Me.lblCaption.Location = New System.Drawing.Point(520, 42)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(340, 22)
        Me.lblCaption.TabIndex = 11
        Me.lblCaption.Text = ""
        Me.lblCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dtpFrom)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtpTo)
        Me.GroupBox1.Controls.Add(Me.chkOpening)
        Me.GroupBox1.Controls.Add(Me.chkTransactions)
        Me.GroupBox1.Controls.Add(Me.cmbTrialHead)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Yellow
        Me.GroupBox1.Location = New System.Drawing.Point(5, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(500, 72)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(6, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "&From :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = "dd-MMM-yyyy"
        Me.dtpFrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrom.Location = New System.Drawing.Point(70, 14)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(141, 23)
        Me.dtpFrom.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(6, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "&To :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = "dd-MMM-yyyy"
        Me.dtpTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.Location = New System.Drawing.Point(70, 43)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(141, 23)
        Me.dtpTo.TabIndex = 3
        '
        'chkOpening
        '
        Me.chkOpening.AutoSize = True
        Me.chkOpening.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOpening.Checked = True
        Me.chkOpening.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpening.ForeColor = System.Drawing.Color.Yellow
        Me.chkOpening.Location = New System.Drawing.Point(222, 15)
        Me.chkOpening.Name = "chkOpening"
        Me.chkOpening.Size = New System.Drawing.Size(80, 20)
        Me.chkOpening.TabIndex = 4
        Me.chkOpening.Text = "&Opening"
        Me.chkOpening.UseVisualStyleBackColor = True
        '
        'chkTransactions
        '
        Me.chkTransactions.AutoSize = True
        Me.chkTransactions.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTransactions.Checked = True
        Me.chkTransactions.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTransactions.ForeColor = System.Drawing.Color.Yellow
        Me.chkTransactions.Location = New System.Drawing.Point(222, 44)
        Me.chkTransactions.Name = "chkTransactions"
        Me.chkTransactions.Size = New System.Drawing.Size(112, 20)
        Me.chkTransactions.TabIndex = 5
        Me.chkTransactions.Text = "T&ransactions"
        Me.chkTransactions.UseVisualStyleBackColor = True
        '
        'cmbTrialHead
        '
        Me.cmbTrialHead.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTrialHead.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTrialHead.FormattingEnabled = True
        Me.cmbTrialHead.Location = New System.Drawing.Point(340, 28)
        Me.cmbTrialHead.Name = "cmbTrialHead"
        Me.cmbTrialHead.Size = New System.Drawing.Size(150, 24)
        Me.cmbTrialHead.TabIndex = 6
        Me.cmbTrialHead.Items.AddRange(New Object() {"All Balances", "Debit Balances", "Credit Balances"})
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOk.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnOk.Location = New System.Drawing.Point(1060, 20)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(94, 37)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnExit.Location = New System.Drawing.Point(1160, 20)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(94, 37)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'Grid
        '
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrCode, Me.GrName, Me.GrOpDr, Me.GrOpCr, Me.GrTrnDr, Me.GrTrnCr, Me.GrClDr, Me.GrClCr})
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.BackgroundColor = System.Drawing.Color.CadetBlue
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        ' Mono starts editing on a click or key despite EditProgrammatically; read-only keeps
        ' the keys for the form, as on Windows.
        Me.Grid.ReadOnly = True
        Me.Grid.EnableHeadersVisualStyles = False
        Me.Grid.Location = New System.Drawing.Point(5, 80)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersVisible = False
        Me.Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(1250, 620)
        Me.Grid.TabIndex = 2
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle2
        '
        'GrCode
        '
        Me.GrCode.HeaderText = "Code"
        Me.GrCode.Name = "GrCode"
        Me.GrCode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrCode.Visible = False
        Me.GrCode.Width = 60
        '
        'GrName
        '
        Me.GrName.HeaderText = "Name"
        Me.GrName.Name = "GrName"
        Me.GrName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrName.Width = 420
        '
        'GrOpDr
        '
        Me.GrOpDr.HeaderText = "Op. Debit"
        Me.GrOpDr.Name = "GrOpDr"
        Me.GrOpDr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrOpDr.Width = 135
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GrOpDr.DefaultCellStyle = DataGridViewCellStyle3
        '
        'GrOpCr
        '
        Me.GrOpCr.HeaderText = "Op. Credit"
        Me.GrOpCr.Name = "GrOpCr"
        Me.GrOpCr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrOpCr.Width = 135
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GrOpCr.DefaultCellStyle = DataGridViewCellStyle4
        '
        'GrTrnDr
        '
        Me.GrTrnDr.HeaderText = "Debit"
        Me.GrTrnDr.Name = "GrTrnDr"
        Me.GrTrnDr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrTrnDr.Width = 135
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GrTrnDr.DefaultCellStyle = DataGridViewCellStyle5
        '
        'GrTrnCr
        '
        Me.GrTrnCr.HeaderText = "Credit"
        Me.GrTrnCr.Name = "GrTrnCr"
        Me.GrTrnCr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrTrnCr.Width = 135
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GrTrnCr.DefaultCellStyle = DataGridViewCellStyle6
        '
        'GrClDr
        '
        Me.GrClDr.HeaderText = "Cl. Debit"
        Me.GrClDr.Name = "GrClDr"
        Me.GrClDr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrClDr.Width = 135
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GrClDr.DefaultCellStyle = DataGridViewCellStyle7
        '
        'GrClCr
        '
        Me.GrClCr.HeaderText = "Cl. Credit"
        Me.GrClCr.Name = "GrClCr"
        Me.GrClCr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrClCr.Width = 135
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GrClCr.DefaultCellStyle = DataGridViewCellStyle8
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.lblRecords)
        Me.GroupBox2.Controls.Add(Me.lblOpDr)
        Me.GroupBox2.Controls.Add(Me.lblOpCr)
        Me.GroupBox2.Controls.Add(Me.lblTrnDr)
        Me.GroupBox2.Controls.Add(Me.lblTrnCr)
        Me.GroupBox2.Controls.Add(Me.lblClDr)
        Me.GroupBox2.Controls.Add(Me.lblClCr)
        Me.GroupBox2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GroupBox2.Location = New System.Drawing.Point(5, 702)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1250, 44)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label3.Location = New System.Drawing.Point(10, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 18)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Total :"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(120, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 18)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Records :"
        '
        'lblRecords
        '
        Me.lblRecords.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecords.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblRecords.Location = New System.Drawing.Point(210, 16)
        Me.lblRecords.Name = "lblRecords"
        Me.lblRecords.Size = New System.Drawing.Size(70, 18)
        Me.lblRecords.TabIndex = 2
        Me.lblRecords.Text = "0"
        '
        'lblOpDr
        '
        Me.lblOpDr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpDr.ForeColor = System.Drawing.Color.Blue
        Me.lblOpDr.Location = New System.Drawing.Point(422, 16)
        Me.lblOpDr.Name = "lblOpDr"
        Me.lblOpDr.Size = New System.Drawing.Size(133, 18)
        Me.lblOpDr.TabIndex = 3
        Me.lblOpDr.Text = "0.00"
        Me.lblOpDr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOpCr
        '
        Me.lblOpCr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpCr.ForeColor = System.Drawing.Color.Blue
        Me.lblOpCr.Location = New System.Drawing.Point(557, 16)
        Me.lblOpCr.Name = "lblOpCr"
        Me.lblOpCr.Size = New System.Drawing.Size(133, 18)
        Me.lblOpCr.TabIndex = 3
        Me.lblOpCr.Text = "0.00"
        Me.lblOpCr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTrnDr
        '
        Me.lblTrnDr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrnDr.ForeColor = System.Drawing.Color.Blue
        Me.lblTrnDr.Location = New System.Drawing.Point(692, 16)
        Me.lblTrnDr.Name = "lblTrnDr"
        Me.lblTrnDr.Size = New System.Drawing.Size(133, 18)
        Me.lblTrnDr.TabIndex = 3
        Me.lblTrnDr.Text = "0.00"
        Me.lblTrnDr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTrnCr
        '
        Me.lblTrnCr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrnCr.ForeColor = System.Drawing.Color.Blue
        Me.lblTrnCr.Location = New System.Drawing.Point(827, 16)
        Me.lblTrnCr.Name = "lblTrnCr"
        Me.lblTrnCr.Size = New System.Drawing.Size(133, 18)
        Me.lblTrnCr.TabIndex = 3
        Me.lblTrnCr.Text = "0.00"
        Me.lblTrnCr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblClDr
        '
        Me.lblClDr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClDr.ForeColor = System.Drawing.Color.Blue
        Me.lblClDr.Location = New System.Drawing.Point(962, 16)
        Me.lblClDr.Name = "lblClDr"
        Me.lblClDr.Size = New System.Drawing.Size(133, 18)
        Me.lblClDr.TabIndex = 3
        Me.lblClDr.Text = "0.00"
        Me.lblClDr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblClCr
        '
        Me.lblClCr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClCr.ForeColor = System.Drawing.Color.Blue
        Me.lblClCr.Location = New System.Drawing.Point(1097, 16)
        Me.lblClCr.Name = "lblClCr"
        Me.lblClCr.Size = New System.Drawing.Size(133, 18)
        Me.lblClCr.TabIndex = 3
        Me.lblClCr.Text = "0.00"
        Me.lblClCr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkRed
        Me.Label5.Location = New System.Drawing.Point(8, 752)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(400, 18)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Enter / Double Click : Ledger"
        '
        'frmTrialBalance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1262, 780)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblCaption)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmTrialBalance"
        Me.Text = "Trial Balance"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkOpening As System.Windows.Forms.CheckBox
    Friend WithEvents chkTransactions As System.Windows.Forms.CheckBox
    Friend WithEvents cmbTrialHead As System.Windows.Forms.ComboBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Grid As HandledKeyGridView
    Friend WithEvents GrCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrOpDr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrOpCr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrTrnDr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrTrnCr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrClDr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrClCr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblRecords As System.Windows.Forms.Label
    Friend WithEvents lblOpDr As System.Windows.Forms.Label
    Friend WithEvents lblOpCr As System.Windows.Forms.Label
    Friend WithEvents lblTrnDr As System.Windows.Forms.Label
    Friend WithEvents lblTrnCr As System.Windows.Forms.Label
    Friend WithEvents lblClDr As System.Windows.Forms.Label
    Friend WithEvents lblClCr As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
