<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLedgerSearch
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
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.mName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mBalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrGltype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gbDet = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblAltercode = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblBranch = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblBank = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblpan = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblMobile = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblPhone2 = New System.Windows.Forms.Label()
        Me.lblPhone1 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblReference = New System.Windows.Forms.Label()
        Me.lblOpening = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblAddress3 = New System.Windows.Forms.Label()
        Me.lblAddress2 = New System.Windows.Forms.Label()
        Me.lblAddress1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbxUnder = New System.Windows.Forms.ListBox()
        Me.btnLedger = New System.Windows.Forms.Button()
        Me.btnOtherDet = New System.Windows.Forms.Button()
        Me.lblPersonal = New System.Windows.Forms.Label()
        Me.btnNoteBook = New System.Windows.Forms.Button()
        Me.lblInActive = New System.Windows.Forms.Label()
        Me.lblTot = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDet.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnClose.ForeColor = System.Drawing.Color.Purple
        Me.btnClose.Location = New System.Drawing.Point(345, 836)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(101, 39)
        Me.btnClose.TabIndex = 17
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.White
        Me.btnDelete.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnDelete.ForeColor = System.Drawing.Color.Purple
        Me.btnDelete.Location = New System.Drawing.Point(245, 836)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(94, 39)
        Me.btnDelete.TabIndex = 16
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'btnEdit
        '
        Me.btnEdit.BackColor = System.Drawing.Color.White
        Me.btnEdit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEdit.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.ForeColor = System.Drawing.Color.Purple
        Me.btnEdit.Location = New System.Drawing.Point(135, 836)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(103, 39)
        Me.btnEdit.TabIndex = 15
        Me.btnEdit.Text = "Edit (F3)"
        Me.btnEdit.UseVisualStyleBackColor = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.White
        Me.btnAdd.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Purple
        Me.btnAdd.Location = New System.Drawing.Point(18, 836)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(108, 39)
        Me.btnAdd.TabIndex = 14
        Me.btnAdd.Text = "New (F9)"
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.ForeColor = System.Drawing.Color.DarkOrchid
        Me.lblCode.Location = New System.Drawing.Point(534, 807)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(63, 20)
        Me.lblCode.TabIndex = 13
        Me.lblCode.Text = "Label3"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeColumns = False
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.mName, Me.mBalance, Me.mcode, Me.Column1, Me.Column2, Me.Column3, Me.GrGltype})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle2
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.GridColor = System.Drawing.Color.Black
        Me.Grid.Location = New System.Drawing.Point(18, 88)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersVisible = False
        Me.Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(569, 708)
        Me.Grid.TabIndex = 11
        '
        'mName
        '
        Me.mName.HeaderText = "Name"
        Me.mName.Name = "mName"
        Me.mName.Width = 400
        '
        'mBalance
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.mBalance.DefaultCellStyle = DataGridViewCellStyle3
        Me.mBalance.HeaderText = "Balance"
        Me.mBalance.Name = "mBalance"
        Me.mBalance.Width = 150
        '
        'mcode
        '
        Me.mcode.HeaderText = "Code"
        Me.mcode.Name = "mcode"
        Me.mcode.Visible = False
        '
        'Column1
        '
        Me.Column1.HeaderText = "opbal"
        Me.Column1.Name = "Column1"
        Me.Column1.Visible = False
        '
        'Column2
        '
        Me.Column2.HeaderText = "dc"
        Me.Column2.Name = "Column2"
        Me.Column2.Visible = False
        '
        'Column3
        '
        Me.Column3.HeaderText = "Status"
        Me.Column3.Name = "Column3"
        Me.Column3.Visible = False
        '
        'GrGltype
        '
        Me.GrGltype.HeaderText = "Gltype"
        Me.GrGltype.MinimumWidth = 2
        Me.GrGltype.Name = "GrGltype"
        Me.GrGltype.Visible = False
        Me.GrGltype.Width = 2
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.White
        Me.txtSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.ForeColor = System.Drawing.Color.Maroon
        Me.txtSearch.Location = New System.Drawing.Point(18, 46)
        Me.txtSearch.MaxLength = 50
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(1238, 26)
        Me.txtSearch.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label1.Location = New System.Drawing.Point(14, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 24)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Select Ledger"
        '
        'gbDet
        '
        Me.gbDet.BackColor = System.Drawing.Color.Beige
        Me.gbDet.Controls.Add(Me.Label19)
        Me.gbDet.Controls.Add(Me.Label18)
        Me.gbDet.Controls.Add(Me.lblAltercode)
        Me.gbDet.Controls.Add(Me.Label7)
        Me.gbDet.Controls.Add(Me.lblBranch)
        Me.gbDet.Controls.Add(Me.Label15)
        Me.gbDet.Controls.Add(Me.lblBank)
        Me.gbDet.Controls.Add(Me.Label13)
        Me.gbDet.Controls.Add(Me.lblpan)
        Me.gbDet.Controls.Add(Me.Label8)
        Me.gbDet.Controls.Add(Me.lblMobile)
        Me.gbDet.Controls.Add(Me.Label6)
        Me.gbDet.Controls.Add(Me.Label3)
        Me.gbDet.Controls.Add(Me.lblPhone2)
        Me.gbDet.Controls.Add(Me.lblPhone1)
        Me.gbDet.Controls.Add(Me.Label17)
        Me.gbDet.Controls.Add(Me.lblEmail)
        Me.gbDet.Controls.Add(Me.Label9)
        Me.gbDet.Controls.Add(Me.lblFax)
        Me.gbDet.Controls.Add(Me.Label12)
        Me.gbDet.Controls.Add(Me.lblReference)
        Me.gbDet.Controls.Add(Me.lblOpening)
        Me.gbDet.Controls.Add(Me.Label10)
        Me.gbDet.Controls.Add(Me.lblAddress3)
        Me.gbDet.Controls.Add(Me.lblAddress2)
        Me.gbDet.Controls.Add(Me.lblAddress1)
        Me.gbDet.Controls.Add(Me.Label5)
        Me.gbDet.Location = New System.Drawing.Point(596, 386)
        Me.gbDet.Name = "gbDet"
        Me.gbDet.Size = New System.Drawing.Size(660, 415)
        Me.gbDet.TabIndex = 18
        Me.gbDet.TabStop = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(2, 297)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(656, 1)
        Me.Label19.TabIndex = 47
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(2, 71)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(656, 1)
        Me.Label18.TabIndex = 47
        '
        'lblAltercode
        '
        Me.lblAltercode.AutoSize = True
        Me.lblAltercode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltercode.ForeColor = System.Drawing.Color.Crimson
        Me.lblAltercode.Location = New System.Drawing.Point(505, 19)
        Me.lblAltercode.Name = "lblAltercode"
        Me.lblAltercode.Size = New System.Drawing.Size(88, 16)
        Me.lblAltercode.TabIndex = 46
        Me.lblAltercode.Text = "Alter Code "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(406, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 16)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = "Alter Code :"
        '
        'lblBranch
        '
        Me.lblBranch.AutoSize = True
        Me.lblBranch.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBranch.ForeColor = System.Drawing.Color.Crimson
        Me.lblBranch.Location = New System.Drawing.Point(100, 387)
        Me.lblBranch.Name = "lblBranch"
        Me.lblBranch.Size = New System.Drawing.Size(59, 16)
        Me.lblBranch.TabIndex = 43
        Me.lblBranch.Text = "Branch"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(26, 387)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 16)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "Branch :"
        '
        'lblBank
        '
        Me.lblBank.AutoSize = True
        Me.lblBank.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBank.ForeColor = System.Drawing.Color.Crimson
        Me.lblBank.Location = New System.Drawing.Point(100, 361)
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Size = New System.Drawing.Size(44, 16)
        Me.lblBank.TabIndex = 41
        Me.lblBank.Text = "Bank"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(41, 361)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 16)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "Bank :"
        '
        'lblpan
        '
        Me.lblpan.AutoSize = True
        Me.lblpan.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpan.ForeColor = System.Drawing.Color.Crimson
        Me.lblpan.Location = New System.Drawing.Point(100, 336)
        Me.lblpan.Name = "lblpan"
        Me.lblpan.Size = New System.Drawing.Size(63, 16)
        Me.lblpan.TabIndex = 39
        Me.lblpan.Text = "Pan No."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(22, 336)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "Pan No. :"
        '
        'lblMobile
        '
        Me.lblMobile.AutoSize = True
        Me.lblMobile.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobile.ForeColor = System.Drawing.Color.Crimson
        Me.lblMobile.Location = New System.Drawing.Point(100, 218)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(55, 16)
        Me.lblMobile.TabIndex = 35
        Me.lblMobile.Text = "Mobile"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(30, 218)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Mobile :"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Ref. :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPhone2
        '
        Me.lblPhone2.AutoSize = True
        Me.lblPhone2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhone2.ForeColor = System.Drawing.Color.Crimson
        Me.lblPhone2.Location = New System.Drawing.Point(100, 192)
        Me.lblPhone2.Name = "lblPhone2"
        Me.lblPhone2.Size = New System.Drawing.Size(62, 16)
        Me.lblPhone2.TabIndex = 32
        Me.lblPhone2.Text = "Phone2"
        '
        'lblPhone1
        '
        Me.lblPhone1.AutoSize = True
        Me.lblPhone1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhone1.ForeColor = System.Drawing.Color.Crimson
        Me.lblPhone1.Location = New System.Drawing.Point(100, 165)
        Me.lblPhone1.Name = "lblPhone1"
        Me.lblPhone1.Size = New System.Drawing.Size(62, 16)
        Me.lblPhone1.TabIndex = 31
        Me.lblPhone1.Text = "Phone1"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(32, 165)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(62, 16)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Phone :"
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.ForeColor = System.Drawing.Color.Crimson
        Me.lblEmail.Location = New System.Drawing.Point(100, 270)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(48, 16)
        Me.lblEmail.TabIndex = 21
        Me.lblEmail.Text = "Email"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(37, 270)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 16)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Email :"
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFax.ForeColor = System.Drawing.Color.Crimson
        Me.lblFax.Location = New System.Drawing.Point(100, 310)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(35, 16)
        Me.lblFax.TabIndex = 19
        Me.lblFax.Text = "Fax"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(25, 310)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 16)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Aadhar :"
        '
        'lblReference
        '
        Me.lblReference.AutoSize = True
        Me.lblReference.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReference.ForeColor = System.Drawing.Color.Crimson
        Me.lblReference.Location = New System.Drawing.Point(100, 49)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(68, 16)
        Me.lblReference.TabIndex = 13
        Me.lblReference.Text = "Opening"
        '
        'lblOpening
        '
        Me.lblOpening.AutoSize = True
        Me.lblOpening.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpening.ForeColor = System.Drawing.Color.Crimson
        Me.lblOpening.Location = New System.Drawing.Point(98, 19)
        Me.lblOpening.Name = "lblOpening"
        Me.lblOpening.Size = New System.Drawing.Size(68, 16)
        Me.lblOpening.TabIndex = 13
        Me.lblOpening.Text = "Opening"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(17, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 16)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Opening :"
        '
        'lblAddress3
        '
        Me.lblAddress3.AutoSize = True
        Me.lblAddress3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress3.ForeColor = System.Drawing.Color.Crimson
        Me.lblAddress3.Location = New System.Drawing.Point(100, 137)
        Me.lblAddress3.Name = "lblAddress3"
        Me.lblAddress3.Size = New System.Drawing.Size(76, 16)
        Me.lblAddress3.TabIndex = 5
        Me.lblAddress3.Text = "Address3"
        '
        'lblAddress2
        '
        Me.lblAddress2.AutoSize = True
        Me.lblAddress2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress2.ForeColor = System.Drawing.Color.Crimson
        Me.lblAddress2.Location = New System.Drawing.Point(100, 109)
        Me.lblAddress2.Name = "lblAddress2"
        Me.lblAddress2.Size = New System.Drawing.Size(76, 16)
        Me.lblAddress2.TabIndex = 4
        Me.lblAddress2.Text = "Address2"
        '
        'lblAddress1
        '
        Me.lblAddress1.AutoSize = True
        Me.lblAddress1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress1.ForeColor = System.Drawing.Color.Crimson
        Me.lblAddress1.Location = New System.Drawing.Point(100, 82)
        Me.lblAddress1.Name = "lblAddress1"
        Me.lblAddress1.Size = New System.Drawing.Size(76, 16)
        Me.lblAddress1.TabIndex = 3
        Me.lblAddress1.Text = "Address1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(18, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 16)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Address :"
        '
        'lbxUnder
        '
        Me.lbxUnder.BackColor = System.Drawing.Color.Beige
        Me.lbxUnder.Font = New System.Drawing.Font("Georgia", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbxUnder.ForeColor = System.Drawing.Color.Crimson
        Me.lbxUnder.FormattingEnabled = True
        Me.lbxUnder.ItemHeight = 18
        Me.lbxUnder.Location = New System.Drawing.Point(596, 88)
        Me.lbxUnder.Name = "lbxUnder"
        Me.lbxUnder.Size = New System.Drawing.Size(660, 292)
        Me.lbxUnder.TabIndex = 19
        '
        'btnLedger
        '
        Me.btnLedger.BackColor = System.Drawing.Color.White
        Me.btnLedger.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnLedger.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnLedger.ForeColor = System.Drawing.Color.Purple
        Me.btnLedger.Location = New System.Drawing.Point(775, 836)
        Me.btnLedger.Name = "btnLedger"
        Me.btnLedger.Size = New System.Drawing.Size(151, 39)
        Me.btnLedger.TabIndex = 21
        Me.btnLedger.Text = "Ledger (F10)"
        Me.btnLedger.UseVisualStyleBackColor = False
        '
        'btnOtherDet
        '
        Me.btnOtherDet.BackColor = System.Drawing.Color.White
        Me.btnOtherDet.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnOtherDet.ForeColor = System.Drawing.Color.Purple
        Me.btnOtherDet.Location = New System.Drawing.Point(622, 836)
        Me.btnOtherDet.Name = "btnOtherDet"
        Me.btnOtherDet.Size = New System.Drawing.Size(147, 39)
        Me.btnOtherDet.TabIndex = 20
        Me.btnOtherDet.Text = "&Other Details"
        Me.btnOtherDet.UseVisualStyleBackColor = False
        '
        'lblPersonal
        '
        Me.lblPersonal.AutoSize = True
        Me.lblPersonal.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPersonal.ForeColor = System.Drawing.Color.Red
        Me.lblPersonal.Location = New System.Drawing.Point(1060, 9)
        Me.lblPersonal.Name = "lblPersonal"
        Me.lblPersonal.Size = New System.Drawing.Size(193, 25)
        Me.lblPersonal.TabIndex = 22
        Me.lblPersonal.Text = "Personal Account"
        '
        'btnNoteBook
        '
        Me.btnNoteBook.BackColor = System.Drawing.Color.White
        Me.btnNoteBook.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnNoteBook.ForeColor = System.Drawing.Color.Purple
        Me.btnNoteBook.Location = New System.Drawing.Point(452, 836)
        Me.btnNoteBook.Name = "btnNoteBook"
        Me.btnNoteBook.Size = New System.Drawing.Size(164, 39)
        Me.btnNoteBook.TabIndex = 26
        Me.btnNoteBook.Text = "NoteBook(F11)"
        Me.btnNoteBook.UseVisualStyleBackColor = False
        '
        'lblInActive
        '
        Me.lblInActive.AutoSize = True
        Me.lblInActive.BackColor = System.Drawing.Color.Transparent
        Me.lblInActive.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInActive.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblInActive.Location = New System.Drawing.Point(216, 804)
        Me.lblInActive.Name = "lblInActive"
        Me.lblInActive.Size = New System.Drawing.Size(157, 23)
        Me.lblInActive.TabIndex = 28
        Me.lblInActive.Text = "**InActive**"
        Me.lblInActive.Visible = False
        '
        'lblTot
        '
        Me.lblTot.AutoSize = True
        Me.lblTot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot.ForeColor = System.Drawing.Color.Blue
        Me.lblTot.Location = New System.Drawing.Point(81, 808)
        Me.lblTot.Name = "lblTot"
        Me.lblTot.Size = New System.Drawing.Size(49, 20)
        Me.lblTot.TabIndex = 13
        Me.lblTot.Text = "Total"
        Me.lblTot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTot.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(20, 808)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 20)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "Total :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label20.Visible = False
        '
        'frmLedgerSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1272, 740)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbDet)
        Me.Controls.Add(Me.lblInActive)
        Me.Controls.Add(Me.btnNoteBook)
        Me.Controls.Add(Me.lblPersonal)
        Me.Controls.Add(Me.btnLedger)
        Me.Controls.Add(Me.btnOtherDet)
        Me.Controls.Add(Me.lbxUnder)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.lblTot)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmLedgerSearch"
        Me.Text = "Ledger Search"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDet.ResumeLayout(False)
        Me.gbDet.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gbDet As System.Windows.Forms.GroupBox
    Friend WithEvents lblAddress3 As System.Windows.Forms.Label
    Friend WithEvents lblAddress2 As System.Windows.Forms.Label
    Friend WithEvents lblAddress1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblOpening As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblPhone2 As System.Windows.Forms.Label
    Friend WithEvents lblPhone1 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbxUnder As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblMobile As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnLedger As System.Windows.Forms.Button
    Friend WithEvents btnOtherDet As System.Windows.Forms.Button
    Friend WithEvents lblBranch As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblBank As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblpan As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblAltercode As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblPersonal As System.Windows.Forms.Label
    Friend WithEvents btnNoteBook As System.Windows.Forms.Button
    Friend WithEvents lblInActive As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblTot As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents mName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mBalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrGltype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblReference As System.Windows.Forms.Label
End Class
