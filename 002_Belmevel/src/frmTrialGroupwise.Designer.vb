Partial Class frmTrialGroupwise
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.LblUnder = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Grid = New HandledKeyGridView()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblT = New System.Windows.Forms.Label()
        Me.lblTotR = New System.Windows.Forms.Label()
        Me.lblTR = New System.Windows.Forms.Label()
        Me.lblTotalDr = New System.Windows.Forms.Label()
        Me.lblTotalCr = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblD = New System.Windows.Forms.Label()
        Me.lblDff = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lblIncome = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblExpense = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.lblProfit = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.gbPrint = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.gbPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Monotype Corsiva", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Yellow
        Me.Label34.Location = New System.Drawing.Point(480, 2)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(320, 36)
        Me.Label34.TabIndex = 20
        Me.Label34.Text = "Trial Balance"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblUnder
        '
        Me.LblUnder.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnder.ForeColor = System.Drawing.Color.Khaki
        Me.LblUnder.Location = New System.Drawing.Point(330, 40)
        Me.LblUnder.Name = "LblUnder"
        Me.LblUnder.Size = New System.Drawing.Size(620, 30)
        Me.LblUnder.TabIndex = 21
        Me.LblUnder.Text = ""
        Me.LblUnder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.dtpTo)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.dtpFrom)
        Me.GroupBox2.Controls.Add(Me.btnOk)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Yellow
        Me.GroupBox2.Location = New System.Drawing.Point(5, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(310, 72)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = ""
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Yellow
        Me.Label4.Location = New System.Drawing.Point(8, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "&As On :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = "dd-MMM-yyyy"
        Me.dtpTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.Location = New System.Drawing.Point(80, 14)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(141, 23)
        Me.dtpTo.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(8, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "&From :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = "dd-MMM-yyyy"
        Me.dtpFrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrom.Location = New System.Drawing.Point(80, 43)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(141, 23)
        Me.dtpFrom.TabIndex = 3
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOk.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnOk.Location = New System.Drawing.Point(230, 22)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(70, 37)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label2.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(5, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(400, 42)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label3.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Yellow
        Me.Label3.Location = New System.Drawing.Point(405, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(276, 21)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Opening"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label5.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Yellow
        Me.Label5.Location = New System.Drawing.Point(681, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(276, 21)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Transactions"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label6.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Yellow
        Me.Label6.Location = New System.Drawing.Point(957, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(276, 21)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Closing"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Yellow
        Me.Label7.Location = New System.Drawing.Point(405, 99)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(138, 21)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Debit"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Yellow
        Me.Label8.Location = New System.Drawing.Point(543, 99)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(138, 21)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Credit"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Yellow
        Me.Label9.Location = New System.Drawing.Point(681, 99)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(138, 21)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Debit"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Yellow
        Me.Label10.Location = New System.Drawing.Point(819, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(138, 21)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "Credit"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Yellow
        Me.Label11.Location = New System.Drawing.Point(957, 99)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(138, 21)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Debit"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Yellow
        Me.Label12.Location = New System.Drawing.Point(1095, 99)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(138, 21)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Credit"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(404, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(2, 42)
        Me.Label15.TabIndex = 27
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(680, 78)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(2, 42)
        Me.Label16.TabIndex = 27
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(956, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(2, 42)
        Me.Label17.TabIndex = 27
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(1232, 78)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(2, 42)
        Me.Label18.TabIndex = 27
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.BackgroundColor = System.Drawing.Color.CadetBlue
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.ColumnHeadersVisible = False
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        ' Mono starts editing on a click or key despite EditProgrammatically; read-only keeps
        ' the keys for the form, as on Windows.
        Me.Grid.ReadOnly = True
        Me.Grid.EnableHeadersVisualStyles = False
        Me.Grid.Location = New System.Drawing.Point(5, 120)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersVisible = False
        Me.Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(1250, 560)
        Me.Grid.TabIndex = 5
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
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblT)
        Me.GroupBox4.Controls.Add(Me.lblTotR)
        Me.GroupBox4.Controls.Add(Me.lblTR)
        Me.GroupBox4.Controls.Add(Me.lblTotalDr)
        Me.GroupBox4.Controls.Add(Me.lblTotalCr)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.lblD)
        Me.GroupBox4.Controls.Add(Me.lblDff)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GroupBox4.Location = New System.Drawing.Point(5, 682)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1250, 70)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = ""
        '
        'lblT
        '
        Me.lblT.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblT.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblT.Location = New System.Drawing.Point(10, 14)
        Me.lblT.Name = "lblT"
        Me.lblT.Size = New System.Drawing.Size(90, 18)
        Me.lblT.TabIndex = 0
        Me.lblT.Text = "Total :"
        '
        'lblTotR
        '
        Me.lblTotR.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotR.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblTotR.Location = New System.Drawing.Point(130, 14)
        Me.lblTotR.Name = "lblTotR"
        Me.lblTotR.Size = New System.Drawing.Size(90, 18)
        Me.lblTotR.TabIndex = 1
        Me.lblTotR.Text = "Records :"
        '
        'lblTR
        '
        Me.lblTR.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTR.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblTR.Location = New System.Drawing.Point(220, 14)
        Me.lblTR.Name = "lblTR"
        Me.lblTR.Size = New System.Drawing.Size(70, 18)
        Me.lblTR.TabIndex = 2
        Me.lblTR.Text = "0"
        '
        'lblTotalDr
        '
        Me.lblTotalDr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalDr.ForeColor = System.Drawing.Color.Blue
        Me.lblTotalDr.Location = New System.Drawing.Point(400, 14)
        Me.lblTotalDr.Name = "lblTotalDr"
        Me.lblTotalDr.Size = New System.Drawing.Size(134, 18)
        Me.lblTotalDr.TabIndex = 3
        Me.lblTotalDr.Text = "0.00"
        Me.lblTotalDr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalCr
        '
        Me.lblTotalCr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCr.ForeColor = System.Drawing.Color.Blue
        Me.lblTotalCr.Location = New System.Drawing.Point(538, 14)
        Me.lblTotalCr.Name = "lblTotalCr"
        Me.lblTotalCr.Size = New System.Drawing.Size(134, 18)
        Me.lblTotalCr.TabIndex = 3
        Me.lblTotalCr.Text = "0.00"
        Me.lblTotalCr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(676, 14)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(134, 18)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "0.00"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(814, 14)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(134, 18)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "0.00"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(952, 14)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(134, 18)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "0.00"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(1090, 14)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(134, 18)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "0.00"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblD
        '
        Me.lblD.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblD.ForeColor = System.Drawing.Color.DarkRed
        Me.lblD.Location = New System.Drawing.Point(10, 42)
        Me.lblD.Name = "lblD"
        Me.lblD.Size = New System.Drawing.Size(120, 18)
        Me.lblD.TabIndex = 4
        Me.lblD.Text = "Difference :"
        Me.lblD.Visible = False
        '
        'lblDff
        '
        Me.lblDff.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDff.ForeColor = System.Drawing.Color.DarkRed
        Me.lblDff.Location = New System.Drawing.Point(400, 42)
        Me.lblDff.Name = "lblDff"
        Me.lblDff.Size = New System.Drawing.Size(134, 18)
        Me.lblDff.TabIndex = 5
        Me.lblDff.Text = "0.00"
        Me.lblDff.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDff.Visible = False
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DarkRed
        Me.Label24.Location = New System.Drawing.Point(676, 42)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(134, 18)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "0.00"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.Visible = False
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DarkRed
        Me.Label23.Location = New System.Drawing.Point(952, 42)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(134, 18)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "0.00"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label23.Visible = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(398, 36)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(840, 1)
        Me.Label25.TabIndex = 8
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(397, 10)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(1, 55)
        Me.Label26.TabIndex = 9
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(673, 10)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(1, 55)
        Me.Label27.TabIndex = 9
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(949, 10)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(1, 55)
        Me.Label28.TabIndex = 9
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(1225, 10)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(1, 55)
        Me.Label29.TabIndex = 9
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Yellow
        Me.Label35.Location = New System.Drawing.Point(8, 760)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(80, 18)
        Me.Label35.TabIndex = 28
        Me.Label35.Text = "Income :"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIncome
        '
        Me.lblIncome.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncome.ForeColor = System.Drawing.Color.Khaki
        Me.lblIncome.Location = New System.Drawing.Point(90, 760)
        Me.lblIncome.Name = "lblIncome"
        Me.lblIncome.Size = New System.Drawing.Size(120, 18)
        Me.lblIncome.TabIndex = 29
        Me.lblIncome.Text = "0"
        Me.lblIncome.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Yellow
        Me.Label36.Location = New System.Drawing.Point(220, 760)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(90, 18)
        Me.Label36.TabIndex = 30
        Me.Label36.Text = "Expense :"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblExpense
        '
        Me.lblExpense.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpense.ForeColor = System.Drawing.Color.Khaki
        Me.lblExpense.Location = New System.Drawing.Point(312, 760)
        Me.lblExpense.Name = "lblExpense"
        Me.lblExpense.Size = New System.Drawing.Size(120, 18)
        Me.lblExpense.TabIndex = 31
        Me.lblExpense.Text = "0"
        Me.lblExpense.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Yellow
        Me.Label37.Location = New System.Drawing.Point(442, 760)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(80, 18)
        Me.Label37.TabIndex = 32
        Me.Label37.Text = "Profit :"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProfit
        '
        Me.lblProfit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfit.ForeColor = System.Drawing.Color.Khaki
        Me.lblProfit.Location = New System.Drawing.Point(524, 760)
        Me.lblProfit.Name = "lblProfit"
        Me.lblProfit.Size = New System.Drawing.Size(120, 18)
        Me.lblProfit.TabIndex = 33
        Me.lblProfit.Text = "0"
        Me.lblProfit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkRed
        Me.Label14.Location = New System.Drawing.Point(8, 790)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(210, 18)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "Enter : Open / Ledger"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DarkRed
        Me.Label30.Location = New System.Drawing.Point(220, 790)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(110, 18)
        Me.Label30.TabIndex = 35
        Me.Label30.Text = " Expand (+)"
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DarkRed
        Me.Label32.Location = New System.Drawing.Point(330, 790)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(120, 18)
        Me.Label32.TabIndex = 36
        Me.Label32.Text = " Shrink  ( - )"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DarkRed
        Me.Label33.Location = New System.Drawing.Point(450, 790)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(250, 18)
        Me.Label33.TabIndex = 37
        Me.Label33.Text = "Expand / Shrink All (Ctrl +-)"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DarkRed
        Me.Label13.Location = New System.Drawing.Point(700, 790)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(170, 18)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "Esc : Back / Exit"
        '
        'gbPrint
        '
        Me.gbPrint.Controls.Add(Me.CheckBox1)
        Me.gbPrint.Controls.Add(Me.CheckBox2)
        Me.gbPrint.Controls.Add(Me.btnPrint)
        Me.gbPrint.Controls.Add(Me.Button1)
        Me.gbPrint.Enabled = False
        Me.gbPrint.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbPrint.ForeColor = System.Drawing.Color.Yellow
        Me.gbPrint.Location = New System.Drawing.Point(660, 752)
        Me.gbPrint.Name = "gbPrint"
        Me.gbPrint.Size = New System.Drawing.Size(370, 36)
        Me.gbPrint.TabIndex = 7
        Me.gbPrint.TabStop = False
        Me.gbPrint.Text = ""
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Yellow
        Me.CheckBox1.Location = New System.Drawing.Point(8, 11)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(80, 20)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Opening"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.ForeColor = System.Drawing.Color.Yellow
        Me.CheckBox2.Location = New System.Drawing.Point(96, 11)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(112, 20)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "Transactions"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnPrint.Location = New System.Drawing.Point(214, 6)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(72, 27)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.DarkGreen
        Me.Button1.Location = New System.Drawing.Point(290, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 27)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "&Excel"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.DarkGreen
        Me.Button2.Location = New System.Drawing.Point(1040, 756)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(105, 37)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Ope&n"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnExit.Location = New System.Drawing.Point(1150, 756)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(105, 37)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'frmTrialGroupwise
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1262, 815)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.LblUnder)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.lblIncome)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.lblExpense)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.lblProfit)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.gbPrint)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = False
        Me.Name = "frmTrialGroupwise"
        Me.Text = "Trial Balance (Group-wise)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.gbPrint.ResumeLayout(False)
        Me.gbPrint.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
