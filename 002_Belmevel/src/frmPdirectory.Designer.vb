<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPdirectory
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtmobile1 = New ESPLTextBox.ESPLTextBox()
        Me.txtchild2 = New ESPLTextBox.ESPLTextBox()
        Me.txtchild1 = New ESPLTextBox.ESPLTextBox()
        Me.txtsname = New ESPLTextBox.ESPLTextBox()
        Me.txtstatus = New ESPLTextBox.ESPLTextBox()
        Me.txtmail = New ESPLTextBox.ESPLTextBox()
        Me.txtmobile = New ESPLTextBox.ESPLTextBox()
        Me.txtsydevik = New ESPLTextBox.ESPLTextBox()
        Me.txtcname = New ESPLTextBox.ESPLTextBox()
        Me.txtadd3 = New ESPLTextBox.ESPLTextBox()
        Me.txtadd2 = New ESPLTextBox.ESPLTextBox()
        Me.txtadd1 = New ESPLTextBox.ESPLTextBox()
        Me.txtname = New ESPLTextBox.ESPLTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpchild1 = New System.Windows.Forms.DateTimePicker()
        Me.dtpchild2 = New System.Windows.Forms.DateTimePicker()
        Me.dtpspouse = New System.Windows.Forms.DateTimePicker()
        Me.dtpaday = New System.Windows.Forms.DateTimePicker()
        Me.dtpbday = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdsave = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtcname1 = New ESPLTextBox.ESPLTextBox()
        Me.txtcname2 = New ESPLTextBox.ESPLTextBox()
        Me.txtmobile2 = New ESPLTextBox.ESPLTextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Lucida Calligraphy", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(121, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1036, 59)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Personal Directory"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Thistle
        Me.GroupBox1.Controls.Add(Me.txtmobile2)
        Me.GroupBox1.Controls.Add(Me.txtcname2)
        Me.GroupBox1.Controls.Add(Me.txtcname1)
        Me.GroupBox1.Controls.Add(Me.txtmobile1)
        Me.GroupBox1.Controls.Add(Me.txtchild2)
        Me.GroupBox1.Controls.Add(Me.txtchild1)
        Me.GroupBox1.Controls.Add(Me.txtsname)
        Me.GroupBox1.Controls.Add(Me.txtstatus)
        Me.GroupBox1.Controls.Add(Me.txtmail)
        Me.GroupBox1.Controls.Add(Me.txtmobile)
        Me.GroupBox1.Controls.Add(Me.txtsydevik)
        Me.GroupBox1.Controls.Add(Me.txtcname)
        Me.GroupBox1.Controls.Add(Me.txtadd3)
        Me.GroupBox1.Controls.Add(Me.txtadd2)
        Me.GroupBox1.Controls.Add(Me.txtadd1)
        Me.GroupBox1.Controls.Add(Me.txtname)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtpchild1)
        Me.GroupBox1.Controls.Add(Me.dtpchild2)
        Me.GroupBox1.Controls.Add(Me.dtpspouse)
        Me.GroupBox1.Controls.Add(Me.dtpaday)
        Me.GroupBox1.Controls.Add(Me.dtpbday)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Yellow
        Me.GroupBox1.Location = New System.Drawing.Point(118, 125)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1040, 408)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'txtmobile1
        '
        Me.txtmobile1.BackColor = System.Drawing.Color.LightCyan
        Me.txtmobile1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtmobile1.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.TelephoneKey
        Me.txtmobile1.CustomCharacterString = Nothing
        Me.txtmobile1.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.NoSeparator
        Me.txtmobile1.ErrorMessage = Nothing
        Me.txtmobile1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmobile1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtmobile1.Location = New System.Drawing.Point(428, 182)
        Me.txtmobile1.MaxLength = 10
        Me.txtmobile1.Name = "txtmobile1"
        Me.txtmobile1.RegularExpression = ""
        Me.txtmobile1.Size = New System.Drawing.Size(106, 23)
        Me.txtmobile1.TabIndex = 12
        '
        'txtchild2
        '
        Me.txtchild2.BackColor = System.Drawing.Color.LightCyan
        Me.txtchild2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtchild2.CustomCharacterString = Nothing
        Me.txtchild2.ErrorMessage = Nothing
        Me.txtchild2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtchild2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtchild2.Location = New System.Drawing.Point(621, 361)
        Me.txtchild2.MaxLength = 30
        Me.txtchild2.Name = "txtchild2"
        Me.txtchild2.RegularExpression = ""
        Me.txtchild2.Size = New System.Drawing.Size(254, 23)
        Me.txtchild2.TabIndex = 35
        Me.txtchild2.TabStop = False
        '
        'txtchild1
        '
        Me.txtchild1.BackColor = System.Drawing.Color.LightCyan
        Me.txtchild1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtchild1.CustomCharacterString = Nothing
        Me.txtchild1.ErrorMessage = Nothing
        Me.txtchild1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtchild1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtchild1.Location = New System.Drawing.Point(621, 334)
        Me.txtchild1.MaxLength = 30
        Me.txtchild1.Name = "txtchild1"
        Me.txtchild1.RegularExpression = ""
        Me.txtchild1.Size = New System.Drawing.Size(254, 23)
        Me.txtchild1.TabIndex = 33
        Me.txtchild1.TabStop = False
        '
        'txtsname
        '
        Me.txtsname.BackColor = System.Drawing.Color.LightCyan
        Me.txtsname.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtsname.CustomCharacterString = Nothing
        Me.txtsname.ErrorMessage = Nothing
        Me.txtsname.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsname.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtsname.Location = New System.Drawing.Point(621, 307)
        Me.txtsname.MaxLength = 30
        Me.txtsname.Name = "txtsname"
        Me.txtsname.RegularExpression = ""
        Me.txtsname.Size = New System.Drawing.Size(254, 23)
        Me.txtsname.TabIndex = 31
        Me.txtsname.TabStop = False
        '
        'txtstatus
        '
        Me.txtstatus.BackColor = System.Drawing.Color.LightCyan
        Me.txtstatus.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtstatus.CustomCharacterString = Nothing
        Me.txtstatus.ErrorMessage = Nothing
        Me.txtstatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstatus.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtstatus.Location = New System.Drawing.Point(134, 270)
        Me.txtstatus.MaxLength = 2
        Me.txtstatus.Name = "txtstatus"
        Me.txtstatus.RegularExpression = ""
        Me.txtstatus.Size = New System.Drawing.Size(38, 23)
        Me.txtstatus.TabIndex = 16
        '
        'txtmail
        '
        Me.txtmail.BackColor = System.Drawing.Color.LightCyan
        Me.txtmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtmail.CustomCharacterString = Nothing
        Me.txtmail.ErrorMessage = Nothing
        Me.txtmail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmail.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtmail.Location = New System.Drawing.Point(134, 246)
        Me.txtmail.MaxLength = 100
        Me.txtmail.Name = "txtmail"
        Me.txtmail.RegularExpression = ""
        Me.txtmail.Size = New System.Drawing.Size(630, 23)
        Me.txtmail.TabIndex = 15
        '
        'txtmobile
        '
        Me.txtmobile.BackColor = System.Drawing.Color.LightCyan
        Me.txtmobile.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtmobile.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.TelephoneKey
        Me.txtmobile.CustomCharacterString = Nothing
        Me.txtmobile.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.NoSeparator
        Me.txtmobile.ErrorMessage = Nothing
        Me.txtmobile.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmobile.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtmobile.Location = New System.Drawing.Point(428, 158)
        Me.txtmobile.MaxLength = 10
        Me.txtmobile.Name = "txtmobile"
        Me.txtmobile.RegularExpression = ""
        Me.txtmobile.Size = New System.Drawing.Size(106, 23)
        Me.txtmobile.TabIndex = 10
        '
        'txtsydevik
        '
        Me.txtsydevik.BackColor = System.Drawing.Color.LightCyan
        Me.txtsydevik.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtsydevik.CustomCharacterString = Nothing
        Me.txtsydevik.ErrorMessage = Nothing
        Me.txtsydevik.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsydevik.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtsydevik.Location = New System.Drawing.Point(901, 63)
        Me.txtsydevik.MaxLength = 10
        Me.txtsydevik.Name = "txtsydevik"
        Me.txtsydevik.RegularExpression = ""
        Me.txtsydevik.Size = New System.Drawing.Size(132, 23)
        Me.txtsydevik.TabIndex = 4
        Me.txtsydevik.TabStop = False
        '
        'txtcname
        '
        Me.txtcname.BackColor = System.Drawing.Color.LightCyan
        Me.txtcname.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcname.CustomCharacterString = Nothing
        Me.txtcname.ErrorMessage = Nothing
        Me.txtcname.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcname.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtcname.Location = New System.Drawing.Point(134, 158)
        Me.txtcname.MaxLength = 30
        Me.txtcname.Name = "txtcname"
        Me.txtcname.RegularExpression = ""
        Me.txtcname.Size = New System.Drawing.Size(287, 23)
        Me.txtcname.TabIndex = 9
        '
        'txtadd3
        '
        Me.txtadd3.BackColor = System.Drawing.Color.LightCyan
        Me.txtadd3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtadd3.CustomCharacterString = Nothing
        Me.txtadd3.ErrorMessage = Nothing
        Me.txtadd3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtadd3.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtadd3.Location = New System.Drawing.Point(134, 109)
        Me.txtadd3.MaxLength = 50
        Me.txtadd3.Name = "txtadd3"
        Me.txtadd3.RegularExpression = ""
        Me.txtadd3.Size = New System.Drawing.Size(455, 23)
        Me.txtadd3.TabIndex = 8
        '
        'txtadd2
        '
        Me.txtadd2.BackColor = System.Drawing.Color.LightCyan
        Me.txtadd2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtadd2.CustomCharacterString = Nothing
        Me.txtadd2.ErrorMessage = Nothing
        Me.txtadd2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtadd2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtadd2.Location = New System.Drawing.Point(134, 85)
        Me.txtadd2.MaxLength = 50
        Me.txtadd2.Name = "txtadd2"
        Me.txtadd2.RegularExpression = ""
        Me.txtadd2.Size = New System.Drawing.Size(455, 23)
        Me.txtadd2.TabIndex = 7
        '
        'txtadd1
        '
        Me.txtadd1.BackColor = System.Drawing.Color.LightCyan
        Me.txtadd1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtadd1.CustomCharacterString = Nothing
        Me.txtadd1.ErrorMessage = Nothing
        Me.txtadd1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtadd1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtadd1.Location = New System.Drawing.Point(134, 61)
        Me.txtadd1.MaxLength = 50
        Me.txtadd1.Name = "txtadd1"
        Me.txtadd1.RegularExpression = ""
        Me.txtadd1.Size = New System.Drawing.Size(455, 23)
        Me.txtadd1.TabIndex = 6
        '
        'txtname
        '
        Me.txtname.BackColor = System.Drawing.Color.LightCyan
        Me.txtname.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtname.CustomCharacterString = Nothing
        Me.txtname.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.NoSeparator
        Me.txtname.ErrorMessage = Nothing
        Me.txtname.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtname.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtname.Location = New System.Drawing.Point(134, 31)
        Me.txtname.MaxLength = 100
        Me.txtname.Name = "txtname"
        Me.txtname.RegularExpression = ""
        Me.txtname.Size = New System.Drawing.Size(899, 23)
        Me.txtname.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(67, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Name :"
        '
        'dtpchild1
        '
        Me.dtpchild1.Checked = False
        Me.dtpchild1.CustomFormat = "dd-MMM-yy"
        Me.dtpchild1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpchild1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpchild1.Location = New System.Drawing.Point(880, 334)
        Me.dtpchild1.Name = "dtpchild1"
        Me.dtpchild1.ShowCheckBox = True
        Me.dtpchild1.Size = New System.Drawing.Size(131, 23)
        Me.dtpchild1.TabIndex = 34
        Me.dtpchild1.TabStop = False
        '
        'dtpchild2
        '
        Me.dtpchild2.Checked = False
        Me.dtpchild2.CustomFormat = "dd-MMM-yy"
        Me.dtpchild2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpchild2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpchild2.Location = New System.Drawing.Point(880, 361)
        Me.dtpchild2.Name = "dtpchild2"
        Me.dtpchild2.ShowCheckBox = True
        Me.dtpchild2.Size = New System.Drawing.Size(131, 23)
        Me.dtpchild2.TabIndex = 36
        Me.dtpchild2.TabStop = False
        '
        'dtpspouse
        '
        Me.dtpspouse.Checked = False
        Me.dtpspouse.CustomFormat = "dd-MMM-yy"
        Me.dtpspouse.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpspouse.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpspouse.Location = New System.Drawing.Point(880, 307)
        Me.dtpspouse.Name = "dtpspouse"
        Me.dtpspouse.ShowCheckBox = True
        Me.dtpspouse.Size = New System.Drawing.Size(131, 23)
        Me.dtpspouse.TabIndex = 32
        Me.dtpspouse.TabStop = False
        '
        'dtpaday
        '
        Me.dtpaday.Checked = False
        Me.dtpaday.CustomFormat = "dd-MMM-yy"
        Me.dtpaday.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpaday.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpaday.Location = New System.Drawing.Point(134, 334)
        Me.dtpaday.Name = "dtpaday"
        Me.dtpaday.ShowCheckBox = True
        Me.dtpaday.Size = New System.Drawing.Size(131, 23)
        Me.dtpaday.TabIndex = 30
        Me.dtpaday.TabStop = False
        '
        'dtpbday
        '
        Me.dtpbday.Checked = False
        Me.dtpbday.CustomFormat = "dd-MMM-yy"
        Me.dtpbday.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpbday.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpbday.Location = New System.Drawing.Point(134, 307)
        Me.dtpbday.Name = "dtpbday"
        Me.dtpbday.ShowCheckBox = True
        Me.dtpbday.Size = New System.Drawing.Size(131, 23)
        Me.dtpbday.TabIndex = 29
        Me.dtpbday.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(880, 285)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(101, 16)
        Me.Label18.TabIndex = 31
        Me.Label18.Text = "Date Of Birth"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(551, 337)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(66, 16)
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "Child 1 :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(21, 337)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(105, 16)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "Anniversary :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(62, 274)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 16)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "Status :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(64, 250)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 16)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "E-Mail :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(428, 138)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 16)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "Mobile"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(819, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 16)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Alt Code :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(547, 310)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 16)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "Spouse :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(47, 310)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 16)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "Birthday :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(134, 138)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(119, 16)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Contact Person"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(551, 364)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 16)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Child 2 :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(50, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Address :"
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Stencil", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.Color.White
        Me.cmdCancel.Location = New System.Drawing.Point(535, 15)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(122, 39)
        Me.cmdCancel.TabIndex = 38
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdsave
        '
        Me.cmdsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdsave.Font = New System.Drawing.Font("Stencil", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsave.ForeColor = System.Drawing.Color.White
        Me.cmdsave.Location = New System.Drawing.Point(411, 15)
        Me.cmdsave.Name = "cmdsave"
        Me.cmdsave.Size = New System.Drawing.Size(122, 39)
        Me.cmdsave.TabIndex = 37
        Me.cmdsave.Text = "&Save"
        Me.cmdsave.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Thistle
        Me.GroupBox2.Controls.Add(Me.cmdsave)
        Me.GroupBox2.Controls.Add(Me.cmdCancel)
        Me.GroupBox2.Location = New System.Drawing.Point(118, 533)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1040, 65)
        Me.GroupBox2.TabIndex = 46
        Me.GroupBox2.TabStop = False
        '
        'txtcname1
        '
        Me.txtcname1.BackColor = System.Drawing.Color.LightCyan
        Me.txtcname1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcname1.CustomCharacterString = Nothing
        Me.txtcname1.ErrorMessage = Nothing
        Me.txtcname1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcname1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtcname1.Location = New System.Drawing.Point(134, 182)
        Me.txtcname1.MaxLength = 30
        Me.txtcname1.Name = "txtcname1"
        Me.txtcname1.RegularExpression = ""
        Me.txtcname1.Size = New System.Drawing.Size(287, 23)
        Me.txtcname1.TabIndex = 11
        '
        'txtcname2
        '
        Me.txtcname2.BackColor = System.Drawing.Color.LightCyan
        Me.txtcname2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcname2.CustomCharacterString = Nothing
        Me.txtcname2.ErrorMessage = Nothing
        Me.txtcname2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcname2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtcname2.Location = New System.Drawing.Point(134, 206)
        Me.txtcname2.MaxLength = 30
        Me.txtcname2.Name = "txtcname2"
        Me.txtcname2.RegularExpression = ""
        Me.txtcname2.Size = New System.Drawing.Size(287, 23)
        Me.txtcname2.TabIndex = 13
        '
        'txtmobile2
        '
        Me.txtmobile2.BackColor = System.Drawing.Color.LightCyan
        Me.txtmobile2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtmobile2.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.TelephoneKey
        Me.txtmobile2.CustomCharacterString = Nothing
        Me.txtmobile2.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.NoSeparator
        Me.txtmobile2.ErrorMessage = Nothing
        Me.txtmobile2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmobile2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtmobile2.Location = New System.Drawing.Point(428, 206)
        Me.txtmobile2.MaxLength = 10
        Me.txtmobile2.Name = "txtmobile2"
        Me.txtmobile2.RegularExpression = ""
        Me.txtmobile2.Size = New System.Drawing.Size(106, 23)
        Me.txtmobile2.TabIndex = 14
        '
        'frmPdirectory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LavenderBlush
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(1282, 756)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmPdirectory"
        Me.Text = "Personal Directory"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dtpchild1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpchild2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpspouse As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpaday As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpbday As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdsave As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtchild2 As ESPLTextBox.ESPLTextBox
    Friend WithEvents txtchild1 As ESPLTextBox.ESPLTextBox
    Friend WithEvents txtsname As ESPLTextBox.ESPLTextBox
    Friend WithEvents txtstatus As ESPLTextBox.ESPLTextBox
    Friend WithEvents txtmail As ESPLTextBox.ESPLTextBox
    Friend WithEvents txtmobile As ESPLTextBox.ESPLTextBox
    Friend WithEvents txtsydevik As ESPLTextBox.ESPLTextBox
    Friend WithEvents txtcname As ESPLTextBox.ESPLTextBox
    Friend WithEvents txtadd3 As ESPLTextBox.ESPLTextBox
    Friend WithEvents txtadd2 As ESPLTextBox.ESPLTextBox
    Friend WithEvents txtadd1 As ESPLTextBox.ESPLTextBox
    Friend WithEvents txtname As ESPLTextBox.ESPLTextBox
    Friend WithEvents txtmobile1 As ESPLTextBox.ESPLTextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtcname2 As ESPLTextBox.ESPLTextBox
    Friend WithEvents txtcname1 As ESPLTextBox.ESPLTextBox
    Friend WithEvents txtmobile2 As ESPLTextBox.ESPLTextBox
End Class
