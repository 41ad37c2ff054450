<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProgrammeSettings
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtCompPF = New ESPLTextBox.ESPLTextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtCompESI = New ESPLTextBox.ESPLTextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtPFper = New ESPLTextBox.ESPLTextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtESIper = New ESPLTextBox.ESPLTextBox
        Me.txtbasicPF = New ESPLTextBox.ESPLTextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtwage = New ESPLTextBox.ESPLTextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtPrintedInv = New ESPLTextBox.ESPLTextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtPrntDest = New System.Windows.Forms.TextBox
        Me.txtTds = New System.Windows.Forms.TextBox
        Me.txtExmpt = New System.Windows.Forms.TextBox
        Me.txtIGST = New System.Windows.Forms.TextBox
        Me.txtSGST = New System.Windows.Forms.TextBox
        Me.txtCGST = New System.Windows.Forms.TextBox
        Me.txtSmsAPI3 = New System.Windows.Forms.TextBox
        Me.txtSmsAPI2 = New System.Windows.Forms.TextBox
        Me.txtSmsAPI1 = New System.Windows.Forms.TextBox
        Me.txtBackupPath = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtESILimit = New ESPLTextBox.ESPLTextBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSave, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(788, 355)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(226, 41)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.BackColor = System.Drawing.Color.White
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.ForeColor = System.Drawing.Color.Purple
        Me.Cancel_Button.Location = New System.Drawing.Point(119, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(101, 32)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Purple
        Me.btnSave.Location = New System.Drawing.Point(7, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(99, 32)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Beige
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Verdana", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Purple
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(1020, 43)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "PROGRAMME SETTINGS"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.txtCompPF)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.txtCompESI)
        Me.GroupBox2.Location = New System.Drawing.Point(299, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(263, 63)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Company"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(83, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(75, 16)
        Me.Label21.TabIndex = 15
        Me.Label21.Text = "EPF (%):"
        '
        'txtCompPF
        '
        Me.txtCompPF.AllowDecimalSeparator = True
        Me.txtCompPF.BackColor = System.Drawing.Color.LightCyan
        Me.txtCompPF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCompPF.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.DecNumber
        Me.txtCompPF.CustomCharacterString = Nothing
        Me.txtCompPF.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.Automatic
        Me.txtCompPF.ErrorMessage = Nothing
        Me.txtCompPF.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompPF.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtCompPF.Location = New System.Drawing.Point(164, 12)
        Me.txtCompPF.Name = "txtCompPF"
        Me.txtCompPF.RegularExpression = ""
        Me.txtCompPF.Size = New System.Drawing.Size(70, 23)
        Me.txtCompPF.TabIndex = 0
        Me.txtCompPF.Tag = "11"
        Me.txtCompPF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(82, 38)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(76, 16)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "ESI (%) :"
        '
        'txtCompESI
        '
        Me.txtCompESI.AllowDecimalSeparator = True
        Me.txtCompESI.BackColor = System.Drawing.Color.LightCyan
        Me.txtCompESI.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCompESI.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.DecNumber
        Me.txtCompESI.CustomCharacterString = Nothing
        Me.txtCompESI.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.Automatic
        Me.txtCompESI.ErrorMessage = Nothing
        Me.txtCompESI.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompESI.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtCompESI.Location = New System.Drawing.Point(164, 36)
        Me.txtCompESI.Name = "txtCompESI"
        Me.txtCompESI.RegularExpression = ""
        Me.txtCompESI.Size = New System.Drawing.Size(70, 23)
        Me.txtCompESI.TabIndex = 1
        Me.txtCompESI.Tag = "11"
        Me.txtCompESI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txtPFper)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txtESIper)
        Me.GroupBox1.Location = New System.Drawing.Point(23, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(256, 63)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Employee"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(81, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(75, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "EPF (%):"
        '
        'txtPFper
        '
        Me.txtPFper.AllowDecimalSeparator = True
        Me.txtPFper.BackColor = System.Drawing.Color.LightCyan
        Me.txtPFper.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPFper.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.DecNumber
        Me.txtPFper.CustomCharacterString = Nothing
        Me.txtPFper.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.Automatic
        Me.txtPFper.ErrorMessage = Nothing
        Me.txtPFper.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPFper.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtPFper.Location = New System.Drawing.Point(164, 12)
        Me.txtPFper.Name = "txtPFper"
        Me.txtPFper.RegularExpression = ""
        Me.txtPFper.Size = New System.Drawing.Size(70, 23)
        Me.txtPFper.TabIndex = 0
        Me.txtPFper.Tag = "11"
        Me.txtPFper.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(80, 38)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(76, 16)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "ESI (%) :"
        '
        'txtESIper
        '
        Me.txtESIper.AllowDecimalSeparator = True
        Me.txtESIper.BackColor = System.Drawing.Color.LightCyan
        Me.txtESIper.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtESIper.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.DecNumber
        Me.txtESIper.CustomCharacterString = Nothing
        Me.txtESIper.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.Automatic
        Me.txtESIper.ErrorMessage = Nothing
        Me.txtESIper.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtESIper.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtESIper.Location = New System.Drawing.Point(164, 36)
        Me.txtESIper.Name = "txtESIper"
        Me.txtESIper.RegularExpression = ""
        Me.txtESIper.Size = New System.Drawing.Size(70, 23)
        Me.txtESIper.TabIndex = 1
        Me.txtESIper.Tag = "11"
        Me.txtESIper.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtbasicPF
        '
        Me.txtbasicPF.BackColor = System.Drawing.Color.LightCyan
        Me.txtbasicPF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtbasicPF.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.DecNumber
        Me.txtbasicPF.CustomCharacterString = Nothing
        Me.txtbasicPF.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.Automatic
        Me.txtbasicPF.ErrorMessage = Nothing
        Me.txtbasicPF.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbasicPF.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtbasicPF.Location = New System.Drawing.Point(842, 146)
        Me.txtbasicPF.Name = "txtbasicPF"
        Me.txtbasicPF.RegularExpression = ""
        Me.txtbasicPF.Size = New System.Drawing.Size(141, 23)
        Me.txtbasicPF.TabIndex = 17
        Me.txtbasicPF.Tag = ""
        Me.txtbasicPF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(729, 149)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(108, 16)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "Max BasicPF :"
        '
        'txtwage
        '
        Me.txtwage.BackColor = System.Drawing.Color.LightCyan
        Me.txtwage.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtwage.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.DecNumber
        Me.txtwage.CustomCharacterString = Nothing
        Me.txtwage.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.Automatic
        Me.txtwage.ErrorMessage = Nothing
        Me.txtwage.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwage.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtwage.Location = New System.Drawing.Point(504, 146)
        Me.txtwage.Name = "txtwage"
        Me.txtwage.RegularExpression = ""
        Me.txtwage.Size = New System.Drawing.Size(140, 23)
        Me.txtwage.TabIndex = 16
        Me.txtwage.Tag = ""
        Me.txtwage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(411, 149)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 16)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "Min Wage :"
        '
        'txtPrintedInv
        '
        Me.txtPrintedInv.BackColor = System.Drawing.Color.LightCyan
        Me.txtPrintedInv.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPrintedInv.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Alphabets
        Me.txtPrintedInv.CustomCharacterString = "YN"
        Me.txtPrintedInv.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.Automatic
        Me.txtPrintedInv.ErrorMessage = Nothing
        Me.txtPrintedInv.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrintedInv.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtPrintedInv.Location = New System.Drawing.Point(187, 146)
        Me.txtPrintedInv.Name = "txtPrintedInv"
        Me.txtPrintedInv.RegularExpression = ""
        Me.txtPrintedInv.Size = New System.Drawing.Size(50, 23)
        Me.txtPrintedInv.TabIndex = 15
        Me.txtPrintedInv.Text = "N"
        Me.txtPrintedInv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(52, 149)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(127, 16)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "Printed Invoice :"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Beige
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtPrntDest)
        Me.GroupBox3.Controls.Add(Me.txtTds)
        Me.GroupBox3.Controls.Add(Me.txtExmpt)
        Me.GroupBox3.Controls.Add(Me.txtIGST)
        Me.GroupBox3.Controls.Add(Me.txtSGST)
        Me.GroupBox3.Controls.Add(Me.txtCGST)
        Me.GroupBox3.Controls.Add(Me.txtSmsAPI3)
        Me.GroupBox3.Controls.Add(Me.txtSmsAPI2)
        Me.GroupBox3.Controls.Add(Me.txtSmsAPI1)
        Me.GroupBox3.Controls.Add(Me.txtBackupPath)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txtbasicPF)
        Me.GroupBox3.Controls.Add(Me.txtPrintedInv)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.txtESILimit)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.txtwage)
        Me.GroupBox3.Location = New System.Drawing.Point(4, 50)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1011, 297)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(364, 178)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(244, 16)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Print Dest. - 1.Printer/2.Screen :"
        '
        'txtPrntDest
        '
        Me.txtPrntDest.BackColor = System.Drawing.Color.LightCyan
        Me.txtPrntDest.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrntDest.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtPrntDest.Location = New System.Drawing.Point(616, 175)
        Me.txtPrntDest.Name = "txtPrntDest"
        Me.txtPrntDest.Size = New System.Drawing.Size(27, 23)
        Me.txtPrntDest.TabIndex = 19
        Me.txtPrntDest.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTds
        '
        Me.txtTds.BackColor = System.Drawing.Color.LightCyan
        Me.txtTds.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTds.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtTds.Location = New System.Drawing.Point(760, 50)
        Me.txtTds.MaxLength = 10
        Me.txtTds.Name = "txtTds"
        Me.txtTds.Size = New System.Drawing.Size(70, 23)
        Me.txtTds.TabIndex = 8
        Me.txtTds.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExmpt
        '
        Me.txtExmpt.BackColor = System.Drawing.Color.LightCyan
        Me.txtExmpt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExmpt.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtExmpt.Location = New System.Drawing.Point(760, 23)
        Me.txtExmpt.MaxLength = 20
        Me.txtExmpt.Name = "txtExmpt"
        Me.txtExmpt.Size = New System.Drawing.Size(130, 23)
        Me.txtExmpt.TabIndex = 7
        Me.txtExmpt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIGST
        '
        Me.txtIGST.BackColor = System.Drawing.Color.LightCyan
        Me.txtIGST.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIGST.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtIGST.Location = New System.Drawing.Point(842, 116)
        Me.txtIGST.Name = "txtIGST"
        Me.txtIGST.Size = New System.Drawing.Size(70, 23)
        Me.txtIGST.TabIndex = 14
        Me.txtIGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSGST
        '
        Me.txtSGST.BackColor = System.Drawing.Color.LightCyan
        Me.txtSGST.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSGST.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtSGST.Location = New System.Drawing.Point(504, 116)
        Me.txtSGST.Name = "txtSGST"
        Me.txtSGST.Size = New System.Drawing.Size(70, 23)
        Me.txtSGST.TabIndex = 13
        Me.txtSGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCGST
        '
        Me.txtCGST.BackColor = System.Drawing.Color.LightCyan
        Me.txtCGST.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCGST.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtCGST.Location = New System.Drawing.Point(187, 116)
        Me.txtCGST.Name = "txtCGST"
        Me.txtCGST.Size = New System.Drawing.Size(70, 23)
        Me.txtCGST.TabIndex = 12
        Me.txtCGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSmsAPI3
        '
        Me.txtSmsAPI3.BackColor = System.Drawing.Color.LightCyan
        Me.txtSmsAPI3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmsAPI3.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtSmsAPI3.Location = New System.Drawing.Point(101, 263)
        Me.txtSmsAPI3.MaxLength = 250
        Me.txtSmsAPI3.Name = "txtSmsAPI3"
        Me.txtSmsAPI3.Size = New System.Drawing.Size(900, 23)
        Me.txtSmsAPI3.TabIndex = 23
        '
        'txtSmsAPI2
        '
        Me.txtSmsAPI2.BackColor = System.Drawing.Color.LightCyan
        Me.txtSmsAPI2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmsAPI2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtSmsAPI2.Location = New System.Drawing.Point(101, 233)
        Me.txtSmsAPI2.MaxLength = 250
        Me.txtSmsAPI2.Name = "txtSmsAPI2"
        Me.txtSmsAPI2.Size = New System.Drawing.Size(900, 23)
        Me.txtSmsAPI2.TabIndex = 22
        '
        'txtSmsAPI1
        '
        Me.txtSmsAPI1.BackColor = System.Drawing.Color.LightCyan
        Me.txtSmsAPI1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmsAPI1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtSmsAPI1.Location = New System.Drawing.Point(101, 203)
        Me.txtSmsAPI1.MaxLength = 250
        Me.txtSmsAPI1.Name = "txtSmsAPI1"
        Me.txtSmsAPI1.Size = New System.Drawing.Size(900, 23)
        Me.txtSmsAPI1.TabIndex = 21
        '
        'txtBackupPath
        '
        Me.txtBackupPath.BackColor = System.Drawing.Color.LightCyan
        Me.txtBackupPath.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBackupPath.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBackupPath.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtBackupPath.Location = New System.Drawing.Point(187, 175)
        Me.txtBackupPath.MaxLength = 50
        Me.txtBackupPath.Name = "txtBackupPath"
        Me.txtBackupPath.Size = New System.Drawing.Size(128, 23)
        Me.txtBackupPath.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(4, 266)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 16)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "SMS API 3 :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(4, 236)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 16)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "SMS API 2 :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 206)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 16)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "SMS API 1 :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(72, 178)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 16)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Backup Path :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(603, 53)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(151, 16)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "TDS on Salary (%) :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(613, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(141, 16)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Exempted Salary :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(752, 119)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 16)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "IGST (%) :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(410, 119)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(88, 16)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "SGST (%) :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(90, 119)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(89, 16)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "CGST (%) :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(756, 178)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(81, 16)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "ESI Limit :"
        '
        'txtESILimit
        '
        Me.txtESILimit.BackColor = System.Drawing.Color.LightCyan
        Me.txtESILimit.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtESILimit.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.DecNumber
        Me.txtESILimit.CustomCharacterString = Nothing
        Me.txtESILimit.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.Automatic
        Me.txtESILimit.ErrorMessage = Nothing
        Me.txtESILimit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtESILimit.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtESILimit.Location = New System.Drawing.Point(842, 175)
        Me.txtESILimit.Name = "txtESILimit"
        Me.txtESILimit.RegularExpression = ""
        Me.txtESILimit.Size = New System.Drawing.Size(140, 23)
        Me.txtESILimit.TabIndex = 20
        Me.txtESILimit.Tag = ""
        Me.txtESILimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmProgrammeSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(1020, 404)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProgrammeSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtPrintedInv As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtwage As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtESIper As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtPFper As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtbasicPF As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtCompPF As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtCompESI As ESPLTextBox.ESPLTextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtBackupPath As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPrntDest As System.Windows.Forms.TextBox
    Friend WithEvents txtSmsAPI3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSmsAPI2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSmsAPI1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTds As System.Windows.Forms.TextBox
    Friend WithEvents txtExmpt As System.Windows.Forms.TextBox
    Friend WithEvents txtIGST As System.Windows.Forms.TextBox
    Friend WithEvents txtSGST As System.Windows.Forms.TextBox
    Friend WithEvents txtCGST As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtESILimit As ESPLTextBox.ESPLTextBox

End Class
