<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVoucherEntry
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gbType = New System.Windows.Forms.GroupBox()
        Me.rbJV = New System.Windows.Forms.RadioButton()
        Me.rbPV = New System.Windows.Forms.RadioButton()
        Me.rbRV = New System.Windows.Forms.RadioButton()
        Me.rbCV = New System.Windows.Forms.RadioButton()
        Me.chkPA = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtDate = New System.Windows.Forms.DateTimePicker()
        Me.lblDay = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ESPLTBNo = New ESPLTextBox.ESPLTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ESPLTBDC = New ESPLTextBox.ESPLTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ESPLTBCode = New ESPLTextBox.ESPLTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ESPLTBName = New ESPLTextBox.ESPLTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ESPLTBAmount = New ESPLTextBox.ESPLTextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.Grid = New HandledKeyGridView()
        Me.GrDC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrSlcd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrAcno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrGLType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblTotDebit = New System.Windows.Forms.Label()
        Me.lblTotCredit = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ESPLTBNarration = New ESPLTextBox.ESPLTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.gbType.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Label2.Location = New System.Drawing.Point(540, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(250, 29)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "VOUCHER ENTRY"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Beige
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.gbType)
        Me.Panel1.Controls.Add(Me.chkPA)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.dtDate)
        Me.Panel1.Controls.Add(Me.lblDay)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.ESPLTBNo)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.ESPLTBDC)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.ESPLTBCode)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.ESPLTBName)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.ESPLTBAmount)
        Me.Panel1.Controls.Add(Me.btnAdd)
        Me.Panel1.Controls.Add(Me.Grid)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.lblTotDebit)
        Me.Panel1.Controls.Add(Me.lblTotCredit)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.ESPLTBNarration)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnDelete)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Location = New System.Drawing.Point(297, 90)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(689, 530)
        Me.Panel1.TabIndex = 1
        '
        'gbType
        '
        Me.gbType.Controls.Add(Me.rbJV)
        Me.gbType.Controls.Add(Me.rbPV)
        Me.gbType.Controls.Add(Me.rbRV)
        Me.gbType.Controls.Add(Me.rbCV)
        Me.gbType.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbType.Location = New System.Drawing.Point(5, 3)
        Me.gbType.Name = "gbType"
        Me.gbType.Size = New System.Drawing.Size(430, 45)
        Me.gbType.TabIndex = 1
        Me.gbType.TabStop = False
        Me.gbType.Text = "Type"
        '
        'rbJV
        '
        Me.rbJV.AutoSize = True
        Me.rbJV.Checked = True
        Me.rbJV.Location = New System.Drawing.Point(8, 18)
        Me.rbJV.Name = "rbJV"
        Me.rbJV.Size = New System.Drawing.Size(80, 20)
        Me.rbJV.TabIndex = 0
        Me.rbJV.TabStop = True
        Me.rbJV.Text = "&Journal"
        Me.rbJV.UseVisualStyleBackColor = True
        '
        'rbPV
        '
        Me.rbPV.AutoSize = True
        Me.rbPV.Location = New System.Drawing.Point(110, 18)
        Me.rbPV.Name = "rbPV"
        Me.rbPV.Size = New System.Drawing.Size(90, 20)
        Me.rbPV.TabIndex = 1
        Me.rbPV.Text = "&Payment"
        Me.rbPV.UseVisualStyleBackColor = True
        '
        'rbRV
        '
        Me.rbRV.AutoSize = True
        Me.rbRV.Location = New System.Drawing.Point(220, 18)
        Me.rbRV.Name = "rbRV"
        Me.rbRV.Size = New System.Drawing.Size(80, 20)
        Me.rbRV.TabIndex = 2
        Me.rbRV.Text = "&Receipt"
        Me.rbRV.UseVisualStyleBackColor = True
        '
        'rbCV
        '
        Me.rbCV.AutoSize = True
        Me.rbCV.Location = New System.Drawing.Point(330, 18)
        Me.rbCV.Name = "rbCV"
        Me.rbCV.Size = New System.Drawing.Size(75, 20)
        Me.rbCV.TabIndex = 3
        Me.rbCV.Text = "C&ontra"
        Me.rbCV.UseVisualStyleBackColor = True
        '
        'chkPA
        '
        Me.chkPA.AutoSize = True
        Me.chkPA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPA.Location = New System.Drawing.Point(450, 22)
        Me.chkPA.Name = "chkPA"
        Me.chkPA.Size = New System.Drawing.Size(46, 20)
        Me.chkPA.TabIndex = 2
        Me.chkPA.Text = "PA"
        Me.chkPA.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Date"
        '
        'dtDate
        '
        Me.dtDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDate.Location = New System.Drawing.Point(49, 58)
        Me.dtDate.Name = "dtDate"
        Me.dtDate.Size = New System.Drawing.Size(140, 23)
        Me.dtDate.TabIndex = 4
        '
        'lblDay
        '
        Me.lblDay.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDay.ForeColor = System.Drawing.Color.Blue
        Me.lblDay.Location = New System.Drawing.Point(197, 62)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(143, 22)
        Me.lblDay.TabIndex = 5
        Me.lblDay.Text = "DAY"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(400, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "No."
        '
        'ESPLTBNo
        '
        Me.ESPLTBNo.AutoSkip = False
        Me.ESPLTBNo.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNo.CustomCharacterString = ""
        Me.ESPLTBNo.Enabled = False
        Me.ESPLTBNo.ErrorMessage = Nothing
        Me.ESPLTBNo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNo.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNo.Location = New System.Drawing.Point(440, 58)
        Me.ESPLTBNo.Name = "ESPLTBNo"
        Me.ESPLTBNo.RegularExpression = ""
        Me.ESPLTBNo.Size = New System.Drawing.Size(120, 23)
        Me.ESPLTBNo.TabIndex = 7
        Me.ESPLTBNo.TabStop = False
        Me.ESPLTBNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "D/C"
        '
        'ESPLTBDC
        '
        Me.ESPLTBDC.AutoSkip = False
        Me.ESPLTBDC.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBDC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBDC.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.[Custom]
        Me.ESPLTBDC.CustomCharacterString = "DC"
        Me.ESPLTBDC.ErrorMessage = Nothing
        Me.ESPLTBDC.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBDC.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBDC.Location = New System.Drawing.Point(5, 120)
        Me.ESPLTBDC.Mandatory = True
        Me.ESPLTBDC.MaxLength = 1
        Me.ESPLTBDC.Name = "ESPLTBDC"
        Me.ESPLTBDC.RegularExpression = ""
        Me.ESPLTBDC.Size = New System.Drawing.Size(40, 23)
        Me.ESPLTBDC.TabIndex = 9
        Me.ESPLTBDC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(50, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Code"
        '
        'ESPLTBCode
        '
        Me.ESPLTBCode.AutoSkip = False
        Me.ESPLTBCode.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBCode.CustomCharacterString = ""
        Me.ESPLTBCode.ErrorMessage = Nothing
        Me.ESPLTBCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBCode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBCode.Location = New System.Drawing.Point(50, 120)
        Me.ESPLTBCode.MaxLength = 15
        Me.ESPLTBCode.Name = "ESPLTBCode"
        Me.ESPLTBCode.RegularExpression = ""
        Me.ESPLTBCode.Size = New System.Drawing.Size(100, 23)
        Me.ESPLTBCode.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(155, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 16)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Account"
        '
        'ESPLTBName
        '
        Me.ESPLTBName.AutoSkip = False
        Me.ESPLTBName.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBName.CustomCharacterString = ""
        Me.ESPLTBName.Enabled = False
        Me.ESPLTBName.ErrorMessage = Nothing
        Me.ESPLTBName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBName.Location = New System.Drawing.Point(155, 120)
        Me.ESPLTBName.MaxLength = 50
        Me.ESPLTBName.Name = "ESPLTBName"
        Me.ESPLTBName.RegularExpression = ""
        Me.ESPLTBName.Size = New System.Drawing.Size(300, 23)
        Me.ESPLTBName.TabIndex = 13
        Me.ESPLTBName.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(460, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Amount"
        '
        'ESPLTBAmount
        '
        Me.ESPLTBAmount.AllowDecimalSeparator = True
        Me.ESPLTBAmount.AutoSkip = False
        Me.ESPLTBAmount.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAmount.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Numeric
        Me.ESPLTBAmount.CustomCharacterString = ""
        Me.ESPLTBAmount.ErrorMessage = Nothing
        Me.ESPLTBAmount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAmount.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAmount.Location = New System.Drawing.Point(460, 120)
        Me.ESPLTBAmount.Mandatory = True
        Me.ESPLTBAmount.Name = "ESPLTBAmount"
        Me.ESPLTBAmount.RegularExpression = ""
        Me.ESPLTBAmount.Size = New System.Drawing.Size(130, 23)
        Me.ESPLTBAmount.TabIndex = 15
        Me.ESPLTBAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.White
        Me.btnAdd.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Purple
        Me.btnAdd.Location = New System.Drawing.Point(595, 117)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(80, 28)
        Me.btnAdd.TabIndex = 16
        Me.btnAdd.Text = "&Add"
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Ivory
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrDC, Me.GrCode, Me.GrName, Me.GrDebit, Me.GrCredit, Me.GrSlcd, Me.GrAcno, Me.GrGLType})
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle2
        Me.Grid.EnableHeadersVisualStyles = False
        Me.Grid.Location = New System.Drawing.Point(5, 155)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.ReadOnly = True
        Me.Grid.RowHeadersVisible = False
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(670, 230)
        Me.Grid.TabIndex = 17
        '
        'GrDC
        '
        Me.GrDC.HeaderText = "Dr/Cr"
        Me.GrDC.Name = "GrDC"
        Me.GrDC.Width = 55
        '
        'GrCode
        '
        Me.GrCode.HeaderText = "Code"
        Me.GrCode.Name = "GrCode"
        Me.GrCode.Width = 90
        '
        'GrName
        '
        Me.GrName.HeaderText = "Account Name"
        Me.GrName.Name = "GrName"
        Me.GrName.Width = 300
        '
        'GrDebit
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GrDebit.DefaultCellStyle = DataGridViewCellStyle3
        Me.GrDebit.HeaderText = "Debit"
        Me.GrDebit.Name = "GrDebit"
        Me.GrDebit.Width = 100
        '
        'GrCredit
        '
        Me.GrCredit.DefaultCellStyle = DataGridViewCellStyle3
        Me.GrCredit.HeaderText = "Credit"
        Me.GrCredit.Name = "GrCredit"
        Me.GrCredit.Width = 100
        '
        'GrSlcd
        '
        Me.GrSlcd.HeaderText = "Slcd"
        Me.GrSlcd.Name = "GrSlcd"
        Me.GrSlcd.Visible = False
        '
        'GrAcno
        '
        Me.GrAcno.HeaderText = "Acno"
        Me.GrAcno.Name = "GrAcno"
        Me.GrAcno.Visible = False
        '
        'GrGLType
        '
        Me.GrGLType.HeaderText = "GLType"
        Me.GrGLType.Name = "GrGLType"
        Me.GrGLType.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(390, 392)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Total"
        '
        'lblTotDebit
        '
        Me.lblTotDebit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotDebit.ForeColor = System.Drawing.Color.Blue
        Me.lblTotDebit.Location = New System.Drawing.Point(450, 392)
        Me.lblTotDebit.Name = "lblTotDebit"
        Me.lblTotDebit.Size = New System.Drawing.Size(100, 16)
        Me.lblTotDebit.TabIndex = 19
        Me.lblTotDebit.Text = "0.00"
        Me.lblTotDebit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotCredit
        '
        Me.lblTotCredit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotCredit.ForeColor = System.Drawing.Color.Blue
        Me.lblTotCredit.Location = New System.Drawing.Point(555, 392)
        Me.lblTotCredit.Name = "lblTotCredit"
        Me.lblTotCredit.Size = New System.Drawing.Size(100, 16)
        Me.lblTotCredit.TabIndex = 20
        Me.lblTotCredit.Text = "0.00"
        Me.lblTotCredit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 425)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 16)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Narration"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBNarration
        '
        Me.ESPLTBNarration.AutoSkip = False
        Me.ESPLTBNarration.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarration.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarration.CustomCharacterString = ""
        Me.ESPLTBNarration.ErrorMessage = Nothing
        Me.ESPLTBNarration.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarration.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarration.Location = New System.Drawing.Point(83, 422)
        Me.ESPLTBNarration.Mandatory = True
        Me.ESPLTBNarration.MaxLength = 250
        Me.ESPLTBNarration.Name = "ESPLTBNarration"
        Me.ESPLTBNarration.RegularExpression = ""
        Me.ESPLTBNarration.Size = New System.Drawing.Size(590, 23)
        Me.ESPLTBNarration.TabIndex = 22
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(83, 448)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(200, 13)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "F2 - F9 : Standard Narrations"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Purple
        Me.btnSave.Location = New System.Drawing.Point(190, 478)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(102, 33)
        Me.btnSave.TabIndex = 24
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.White
        Me.btnDelete.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Purple
        Me.btnDelete.Location = New System.Drawing.Point(298, 478)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(102, 33)
        Me.btnDelete.TabIndex = 25
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = False
        Me.btnDelete.Visible = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Purple
        Me.btnClose.Location = New System.Drawing.Point(406, 478)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(102, 33)
        Me.btnClose.TabIndex = 26
        Me.btnClose.Text = "Exit"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'frmVoucherEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1282, 756)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmVoucherEntry"
        Me.Text = "Voucher Entry"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gbType.ResumeLayout(False)
        Me.gbType.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents gbType As System.Windows.Forms.GroupBox
    Friend WithEvents rbJV As System.Windows.Forms.RadioButton
    Friend WithEvents rbPV As System.Windows.Forms.RadioButton
    Friend WithEvents rbRV As System.Windows.Forms.RadioButton
    Friend WithEvents rbCV As System.Windows.Forms.RadioButton
    Friend WithEvents chkPA As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDay As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBNo As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBDC As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBCode As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBName As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBAmount As ESPLTextBox.ESPLTextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents Grid As HandledKeyGridView
    Friend WithEvents GrDC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrSlcd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrAcno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrGLType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblTotDebit As System.Windows.Forms.Label
    Friend WithEvents lblTotCredit As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBNarration As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
