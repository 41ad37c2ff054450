<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLedgerMasterOD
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAcName = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtAddress1 = New ESPLTextBox.ESPLTextBox()
        Me.txtAddress2 = New ESPLTextBox.ESPLTextBox()
        Me.txtAddress3 = New ESPLTextBox.ESPLTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPhone1 = New ESPLTextBox.ESPLTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtPhone2 = New ESPLTextBox.ESPLTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtMobile = New ESPLTextBox.ESPLTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtEmail = New ESPLTextBox.ESPLTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtPan = New ESPLTextBox.ESPLTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtAadhar = New ESPLTextBox.ESPLTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtBank = New ESPLTextBox.ESPLTextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtBranch = New ESPLTextBox.ESPLTextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtReference = New ESPLTextBox.ESPLTextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Purple
        Me.Label3.Location = New System.Drawing.Point(150, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(500, 42)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Other Details"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAcName
        '
        Me.lblAcName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcName.ForeColor = System.Drawing.Color.Maroon
        Me.lblAcName.Location = New System.Drawing.Point(60, 75)
        Me.lblAcName.Name = "lblAcName"
        Me.lblAcName.Size = New System.Drawing.Size(680, 24)
        Me.lblAcName.TabIndex = 1
        Me.lblAcName.Text = "Account"
        Me.lblAcName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(10, 118)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(145, 16)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Address :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAddress1
        '
        Me.txtAddress1.BackColor = System.Drawing.Color.LightCyan
        Me.txtAddress1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAddress1.CustomCharacterString = Nothing
        Me.txtAddress1.ErrorMessage = Nothing
        Me.txtAddress1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtAddress1.Location = New System.Drawing.Point(160, 115)
        Me.txtAddress1.MaxLength = 50
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.RegularExpression = ""
        Me.txtAddress1.Size = New System.Drawing.Size(519, 23)
        Me.txtAddress1.TabIndex = 3
        '
        'txtAddress2
        '
        Me.txtAddress2.BackColor = System.Drawing.Color.LightCyan
        Me.txtAddress2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAddress2.CustomCharacterString = Nothing
        Me.txtAddress2.ErrorMessage = Nothing
        Me.txtAddress2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtAddress2.Location = New System.Drawing.Point(160, 149)
        Me.txtAddress2.MaxLength = 50
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.RegularExpression = ""
        Me.txtAddress2.Size = New System.Drawing.Size(519, 23)
        Me.txtAddress2.TabIndex = 4
        '
        'txtAddress3
        '
        Me.txtAddress3.BackColor = System.Drawing.Color.LightCyan
        Me.txtAddress3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAddress3.CustomCharacterString = Nothing
        Me.txtAddress3.ErrorMessage = Nothing
        Me.txtAddress3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress3.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtAddress3.Location = New System.Drawing.Point(160, 183)
        Me.txtAddress3.MaxLength = 50
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.RegularExpression = ""
        Me.txtAddress3.Size = New System.Drawing.Size(519, 23)
        Me.txtAddress3.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(10, 220)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(145, 16)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Phone :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPhone1
        '
        Me.txtPhone1.BackColor = System.Drawing.Color.LightCyan
        Me.txtPhone1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPhone1.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.TelephoneKey
        Me.txtPhone1.CustomCharacterString = Nothing
        Me.txtPhone1.ErrorMessage = Nothing
        Me.txtPhone1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtPhone1.Location = New System.Drawing.Point(160, 217)
        Me.txtPhone1.MaxLength = 20
        Me.txtPhone1.Name = "txtPhone1"
        Me.txtPhone1.RegularExpression = ""
        Me.txtPhone1.Size = New System.Drawing.Size(180, 23)
        Me.txtPhone1.TabIndex = 7
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(10, 254)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(145, 16)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "Phone 2 :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPhone2
        '
        Me.txtPhone2.BackColor = System.Drawing.Color.LightCyan
        Me.txtPhone2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPhone2.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.TelephoneKey
        Me.txtPhone2.CustomCharacterString = Nothing
        Me.txtPhone2.ErrorMessage = Nothing
        Me.txtPhone2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtPhone2.Location = New System.Drawing.Point(160, 251)
        Me.txtPhone2.MaxLength = 20
        Me.txtPhone2.Name = "txtPhone2"
        Me.txtPhone2.RegularExpression = ""
        Me.txtPhone2.Size = New System.Drawing.Size(180, 23)
        Me.txtPhone2.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(10, 288)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(145, 16)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "Mobile :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMobile
        '
        Me.txtMobile.BackColor = System.Drawing.Color.LightCyan
        Me.txtMobile.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMobile.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.txtMobile.CustomCharacterString = Nothing
        Me.txtMobile.ErrorMessage = Nothing
        Me.txtMobile.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobile.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtMobile.Location = New System.Drawing.Point(160, 285)
        Me.txtMobile.MaxLength = 10
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.RegularExpression = ""
        Me.txtMobile.Size = New System.Drawing.Size(120, 23)
        Me.txtMobile.TabIndex = 11
        Me.txtMobile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(10, 322)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(145, 16)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "E-Mail :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.LightCyan
        Me.txtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.txtEmail.CustomCharacterString = Nothing
        Me.txtEmail.ErrorMessage = Nothing
        Me.txtEmail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtEmail.Location = New System.Drawing.Point(160, 319)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.RegularExpression = ""
        Me.txtEmail.Size = New System.Drawing.Size(400, 23)
        Me.txtEmail.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(10, 356)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(145, 16)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "Pan No. :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPan
        '
        Me.txtPan.BackColor = System.Drawing.Color.LightCyan
        Me.txtPan.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPan.CustomCharacterString = Nothing
        Me.txtPan.ErrorMessage = Nothing
        Me.txtPan.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPan.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtPan.Location = New System.Drawing.Point(160, 353)
        Me.txtPan.MaxLength = 10
        Me.txtPan.Name = "txtPan"
        Me.txtPan.RegularExpression = ""
        Me.txtPan.Size = New System.Drawing.Size(150, 23)
        Me.txtPan.TabIndex = 15
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(10, 390)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(145, 16)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Aadhar :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAadhar
        '
        Me.txtAadhar.BackColor = System.Drawing.Color.LightCyan
        Me.txtAadhar.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAadhar.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.txtAadhar.CustomCharacterString = Nothing
        Me.txtAadhar.ErrorMessage = Nothing
        Me.txtAadhar.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAadhar.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtAadhar.Location = New System.Drawing.Point(160, 387)
        Me.txtAadhar.MaxLength = 12
        Me.txtAadhar.Name = "txtAadhar"
        Me.txtAadhar.RegularExpression = ""
        Me.txtAadhar.Size = New System.Drawing.Size(150, 23)
        Me.txtAadhar.TabIndex = 17
        Me.txtAadhar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(10, 424)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(145, 16)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "Bank :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBank
        '
        Me.txtBank.BackColor = System.Drawing.Color.LightCyan
        Me.txtBank.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBank.CustomCharacterString = Nothing
        Me.txtBank.ErrorMessage = Nothing
        Me.txtBank.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBank.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtBank.Location = New System.Drawing.Point(160, 421)
        Me.txtBank.MaxLength = 50
        Me.txtBank.Name = "txtBank"
        Me.txtBank.RegularExpression = ""
        Me.txtBank.Size = New System.Drawing.Size(300, 23)
        Me.txtBank.TabIndex = 19
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(10, 458)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(145, 16)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "Branch :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBranch
        '
        Me.txtBranch.BackColor = System.Drawing.Color.LightCyan
        Me.txtBranch.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBranch.CustomCharacterString = Nothing
        Me.txtBranch.ErrorMessage = Nothing
        Me.txtBranch.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBranch.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtBranch.Location = New System.Drawing.Point(160, 455)
        Me.txtBranch.MaxLength = 50
        Me.txtBranch.Name = "txtBranch"
        Me.txtBranch.RegularExpression = ""
        Me.txtBranch.Size = New System.Drawing.Size(300, 23)
        Me.txtBranch.TabIndex = 21
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(10, 492)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(145, 16)
        Me.Label20.TabIndex = 22
        Me.Label20.Text = "Ref. :"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReference
        '
        Me.txtReference.BackColor = System.Drawing.Color.LightCyan
        Me.txtReference.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtReference.CustomCharacterString = Nothing
        Me.txtReference.ErrorMessage = Nothing
        Me.txtReference.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReference.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtReference.Location = New System.Drawing.Point(160, 489)
        Me.txtReference.MaxLength = 50
        Me.txtReference.Name = "txtReference"
        Me.txtReference.RegularExpression = ""
        Me.txtReference.Size = New System.Drawing.Size(400, 23)
        Me.txtReference.TabIndex = 23
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Purple
        Me.btnSave.Location = New System.Drawing.Point(240, 533)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(156, 39)
        Me.btnSave.TabIndex = 24
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Purple
        Me.btnClose.Location = New System.Drawing.Point(402, 533)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(156, 39)
        Me.btnClose.TabIndex = 25
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Beige
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblAcName)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtAddress1)
        Me.GroupBox1.Controls.Add(Me.txtAddress2)
        Me.GroupBox1.Controls.Add(Me.txtAddress3)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtPhone1)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtPhone2)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtMobile)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtEmail)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txtPan)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txtAadhar)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.txtBank)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtBranch)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.txtReference)
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Location = New System.Drawing.Point(250, 90)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(800, 588)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        '
        'frmLedgerMasterOD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1282, 756)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmLedgerMasterOD"
        Me.Text = "Other Details"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblAcName As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtAddress1 As ESPLTextBox.ESPLTextBox
    Friend WithEvents txtAddress2 As ESPLTextBox.ESPLTextBox
    Friend WithEvents txtAddress3 As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtPhone1 As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtPhone2 As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtPan As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtAadhar As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtBank As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtBranch As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtReference As ESPLTextBox.ESPLTextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
