<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStandardSettings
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.tcMain = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtHSNCode = New System.Windows.Forms.TextBox()
        Me.txtGSTNo = New System.Windows.Forms.TextBox()
        Me.txtCinNO = New System.Windows.Forms.TextBox()
        Me.txtOutlook = New System.Windows.Forms.TextBox()
        Me.ESPLTBAddress1 = New ESPLTextBox.ESPLTextBox()
        Me.cmbBackUpDrive = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ESPLTBEmail = New ESPLTextBox.ESPLTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ESPLTBTelNo = New ESPLTextBox.ESPLTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ESPLTBAddress = New ESPLTextBox.ESPLTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.dtpPLock = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtpCurrDate = New System.Windows.Forms.DateTimePicker()
        Me.lblCurrDate = New System.Windows.Forms.Label()
        Me.dtpBankLock = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dtpCashLock = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dtpSPLock = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dtpFYearTo = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtpFYearFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tcMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.BackColor = System.Drawing.Color.White
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel_Button.ForeColor = System.Drawing.Color.Purple
        Me.Cancel_Button.Location = New System.Drawing.Point(103, 34)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(94, 32)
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
        Me.btnSave.Location = New System.Drawing.Point(472, 127)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(99, 32)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'tcMain
        '
        Me.tcMain.Controls.Add(Me.TabPage1)
        Me.tcMain.Controls.Add(Me.TabPage2)
        Me.tcMain.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcMain.Location = New System.Drawing.Point(4, 48)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(1011, 284)
        Me.tcMain.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Beige
        Me.TabPage1.Controls.Add(Me.txtHSNCode)
        Me.TabPage1.Controls.Add(Me.txtGSTNo)
        Me.TabPage1.Controls.Add(Me.txtCinNO)
        Me.TabPage1.Controls.Add(Me.txtOutlook)
        Me.TabPage1.Controls.Add(Me.ESPLTBAddress1)
        Me.TabPage1.Controls.Add(Me.cmbBackUpDrive)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.ESPLTBEmail)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.ESPLTBTelNo)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.ESPLTBAddress)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1003, 253)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Programme Settings"
        '
        'txtHSNCode
        '
        Me.txtHSNCode.BackColor = System.Drawing.Color.LightCyan
        Me.txtHSNCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtHSNCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHSNCode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtHSNCode.Location = New System.Drawing.Point(92, 219)
        Me.txtHSNCode.MaxLength = 10
        Me.txtHSNCode.Name = "txtHSNCode"
        Me.txtHSNCode.Size = New System.Drawing.Size(154, 23)
        Me.txtHSNCode.TabIndex = 18
        '
        'txtGSTNo
        '
        Me.txtGSTNo.BackColor = System.Drawing.Color.LightCyan
        Me.txtGSTNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGSTNo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGSTNo.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtGSTNo.Location = New System.Drawing.Point(628, 185)
        Me.txtGSTNo.MaxLength = 15
        Me.txtGSTNo.Name = "txtGSTNo"
        Me.txtGSTNo.Size = New System.Drawing.Size(173, 23)
        Me.txtGSTNo.TabIndex = 17
        '
        'txtCinNO
        '
        Me.txtCinNO.BackColor = System.Drawing.Color.LightCyan
        Me.txtCinNO.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCinNO.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCinNO.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtCinNO.Location = New System.Drawing.Point(92, 188)
        Me.txtCinNO.MaxLength = 21
        Me.txtCinNO.Name = "txtCinNO"
        Me.txtCinNO.Size = New System.Drawing.Size(334, 23)
        Me.txtCinNO.TabIndex = 16
        '
        'txtOutlook
        '
        Me.txtOutlook.BackColor = System.Drawing.Color.LightCyan
        Me.txtOutlook.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtOutlook.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOutlook.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtOutlook.Location = New System.Drawing.Point(628, 156)
        Me.txtOutlook.MaxLength = 1
        Me.txtOutlook.Name = "txtOutlook"
        Me.txtOutlook.Size = New System.Drawing.Size(33, 23)
        Me.txtOutlook.TabIndex = 15
        Me.txtOutlook.Text = "N"
        Me.txtOutlook.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ESPLTBAddress1
        '
        Me.ESPLTBAddress1.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAddress1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAddress1.CustomCharacterString = Nothing
        Me.ESPLTBAddress1.ErrorMessage = Nothing
        Me.ESPLTBAddress1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAddress1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAddress1.Location = New System.Drawing.Point(92, 36)
        Me.ESPLTBAddress1.MaxLength = 255
        Me.ESPLTBAddress1.Name = "ESPLTBAddress1"
        Me.ESPLTBAddress1.RegularExpression = ""
        Me.ESPLTBAddress1.Size = New System.Drawing.Size(906, 23)
        Me.ESPLTBAddress1.TabIndex = 2
        '
        'cmbBackUpDrive
        '
        Me.cmbBackUpDrive.BackColor = System.Drawing.Color.Pink
        Me.cmbBackUpDrive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBackUpDrive.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBackUpDrive.ForeColor = System.Drawing.Color.Purple
        Me.cmbBackUpDrive.FormattingEnabled = True
        Me.cmbBackUpDrive.Location = New System.Drawing.Point(628, 124)
        Me.cmbBackUpDrive.Name = "cmbBackUpDrive"
        Me.cmbBackUpDrive.Size = New System.Drawing.Size(146, 24)
        Me.cmbBackUpDrive.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(432, 159)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(194, 16)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "Email by Outlook (Y/N)  : "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(509, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Back&Up Drive : "
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(2, 222)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(92, 16)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "HSN Code : "
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(550, 188)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(76, 16)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "GST No. : "
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(19, 191)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(75, 16)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "CIN No. : "
        '
        'ESPLTBEmail
        '
        Me.ESPLTBEmail.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.ESPLTBEmail.CustomCharacterString = Nothing
        Me.ESPLTBEmail.ErrorMessage = Nothing
        Me.ESPLTBEmail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBEmail.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBEmail.Location = New System.Drawing.Point(92, 127)
        Me.ESPLTBEmail.MaxLength = 50
        Me.ESPLTBEmail.Name = "ESPLTBEmail"
        Me.ESPLTBEmail.RegularExpression = ""
        Me.ESPLTBEmail.Size = New System.Drawing.Size(334, 23)
        Me.ESPLTBEmail.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(33, 131)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "&Email : "
        '
        'ESPLTBTelNo
        '
        Me.ESPLTBTelNo.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBTelNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBTelNo.CustomCharacterString = Nothing
        Me.ESPLTBTelNo.ErrorMessage = Nothing
        Me.ESPLTBTelNo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBTelNo.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBTelNo.Location = New System.Drawing.Point(92, 65)
        Me.ESPLTBTelNo.MaxLength = 255
        Me.ESPLTBTelNo.Name = "ESPLTBTelNo"
        Me.ESPLTBTelNo.RegularExpression = ""
        Me.ESPLTBTelNo.Size = New System.Drawing.Size(906, 23)
        Me.ESPLTBTelNo.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(20, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Te&l. No. : "
        '
        'ESPLTBAddress
        '
        Me.ESPLTBAddress.BackColor = System.Drawing.Color.LemonChiffon
        Me.ESPLTBAddress.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAddress.CustomCharacterString = Nothing
        Me.ESPLTBAddress.ErrorMessage = Nothing
        Me.ESPLTBAddress.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAddress.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAddress.Location = New System.Drawing.Point(92, 12)
        Me.ESPLTBAddress.MaxLength = 255
        Me.ESPLTBAddress.Name = "ESPLTBAddress"
        Me.ESPLTBAddress.RegularExpression = ""
        Me.ESPLTBAddress.Size = New System.Drawing.Size(906, 23)
        Me.ESPLTBAddress.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(15, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "&Address : "
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Beige
        Me.TabPage2.Controls.Add(Me.dtpPLock)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.dtpCurrDate)
        Me.TabPage2.Controls.Add(Me.lblCurrDate)
        Me.TabPage2.Controls.Add(Me.dtpBankLock)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.dtpCashLock)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.dtpSPLock)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.dtpFYearTo)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.dtpFYearFrom)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1003, 253)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Financial Year Settings"
        '
        'dtpPLock
        '
        Me.dtpPLock.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpPLock.CustomFormat = "dd-MMM-yyyy"
        Me.dtpPLock.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpPLock.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPLock.Location = New System.Drawing.Point(844, 46)
        Me.dtpPLock.Name = "dtpPLock"
        Me.dtpPLock.Size = New System.Drawing.Size(140, 23)
        Me.dtpPLock.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(663, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(175, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "GST Return Lock Upto : "
        '
        'dtpCurrDate
        '
        Me.dtpCurrDate.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpCurrDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtpCurrDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpCurrDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCurrDate.Location = New System.Drawing.Point(846, 187)
        Me.dtpCurrDate.Name = "dtpCurrDate"
        Me.dtpCurrDate.Size = New System.Drawing.Size(140, 23)
        Me.dtpCurrDate.TabIndex = 6
        '
        'lblCurrDate
        '
        Me.lblCurrDate.AutoSize = True
        Me.lblCurrDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrDate.ForeColor = System.Drawing.Color.Black
        Me.lblCurrDate.Location = New System.Drawing.Point(726, 190)
        Me.lblCurrDate.Name = "lblCurrDate"
        Me.lblCurrDate.Size = New System.Drawing.Size(114, 16)
        Me.lblCurrDate.TabIndex = 10
        Me.lblCurrDate.Text = "Current &Date : "
        '
        'dtpBankLock
        '
        Me.dtpBankLock.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpBankLock.CustomFormat = "dd-MMM-yyyy"
        Me.dtpBankLock.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpBankLock.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBankLock.Location = New System.Drawing.Point(844, 110)
        Me.dtpBankLock.Name = "dtpBankLock"
        Me.dtpBankLock.Size = New System.Drawing.Size(140, 23)
        Me.dtpBankLock.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(618, 113)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(221, 16)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "&Bank Transaction Lock Upto : "
        '
        'dtpCashLock
        '
        Me.dtpCashLock.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpCashLock.CustomFormat = "dd-MMM-yyyy"
        Me.dtpCashLock.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpCashLock.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCashLock.Location = New System.Drawing.Point(844, 143)
        Me.dtpCashLock.Name = "dtpCashLock"
        Me.dtpCashLock.Size = New System.Drawing.Size(140, 23)
        Me.dtpCashLock.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(618, 146)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(221, 16)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "&Cash Transaction Lock Upto : "
        '
        'dtpSPLock
        '
        Me.dtpSPLock.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSPLock.CustomFormat = "dd-MMM-yyyy"
        Me.dtpSPLock.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSPLock.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSPLock.Location = New System.Drawing.Point(844, 13)
        Me.dtpSPLock.Name = "dtpSPLock"
        Me.dtpSPLock.Size = New System.Drawing.Size(140, 23)
        Me.dtpSPLock.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(624, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(216, 16)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "S&ale Transaction Lock Upto : "
        '
        'dtpFYearTo
        '
        Me.dtpFYearTo.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFYearTo.CustomFormat = "dd-MMM-yyyy"
        Me.dtpFYearTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFYearTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFYearTo.Location = New System.Drawing.Point(213, 46)
        Me.dtpFYearTo.Name = "dtpFYearTo"
        Me.dtpFYearTo.Size = New System.Drawing.Size(135, 23)
        Me.dtpFYearTo.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(52, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(155, 16)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Financial Year &End : "
        '
        'dtpFYearFrom
        '
        Me.dtpFYearFrom.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFYearFrom.CustomFormat = "dd-MMM-yyyy"
        Me.dtpFYearFrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFYearFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFYearFrom.Location = New System.Drawing.Point(213, 13)
        Me.dtpFYearFrom.Name = "dtpFYearFrom"
        Me.dtpFYearFrom.Size = New System.Drawing.Size(135, 23)
        Me.dtpFYearFrom.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(43, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(164, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Financial Year &Start : "
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Beige
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Verdana", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Purple
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(1018, 43)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "STANDARD SETTINGS"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdSave, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(785, 343)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(226, 41)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Purple
        Me.Button1.Location = New System.Drawing.Point(119, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(101, 32)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Cancel"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdSave.BackColor = System.Drawing.Color.White
        Me.cmdSave.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.Purple
        Me.cmdSave.Location = New System.Drawing.Point(7, 4)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(99, 32)
        Me.cmdSave.TabIndex = 0
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'frmStandardSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(1018, 404)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.tcMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStandardSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tcMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents tcMain As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ESPLTBAddress1 As ESPLTextBox.ESPLTextBox
    Friend WithEvents cmbBackUpDrive As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBEmail As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBTelNo As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBAddress As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents dtpPLock As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtpCurrDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCurrDate As System.Windows.Forms.Label
    Friend WithEvents dtpBankLock As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dtpCashLock As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dtpSPLock As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dtpFYearTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtpFYearFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents txtOutlook As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtCinNO As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtHSNCode As System.Windows.Forms.TextBox
    Friend WithEvents txtGSTNo As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
End Class
