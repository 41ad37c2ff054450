<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAreaMaster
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
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ESPLTBAltercode = New ESPLTextBox.ESPLTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ESPLTBName = New ESPLTextBox.ESPLTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ESPLTBCityCode = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBCityName = New ESPLTextBox.ESPLTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ESPLTBPin1 = New ESPLTextBox.ESPLTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ESPLTBPin2 = New ESPLTextBox.ESPLTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ESPLTBBasicAMC = New ESPLTextBox.ESPLTextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ESPLTBNodeAMC = New ESPLTextBox.ESPLTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ESPLTBStatus = New ESPLTextBox.ESPLTextBox()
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
        Me.Label3.Location = New System.Drawing.Point(240, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(260, 42)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Area Master"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(10, 103)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(145, 16)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Code :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBAltercode
        '
        Me.ESPLTBAltercode.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAltercode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAltercode.CustomCharacterString = Nothing
        Me.ESPLTBAltercode.ErrorMessage = Nothing
        Me.ESPLTBAltercode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAltercode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAltercode.Location = New System.Drawing.Point(160, 100)
        Me.ESPLTBAltercode.MaxLength = 15
        Me.ESPLTBAltercode.Name = "ESPLTBAltercode"
        Me.ESPLTBAltercode.RegularExpression = ""
        Me.ESPLTBAltercode.Size = New System.Drawing.Size(175, 23)
        Me.ESPLTBAltercode.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(10, 140)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(145, 16)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Name :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBName
        '
        Me.ESPLTBName.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBName.CustomCharacterString = Nothing
        Me.ESPLTBName.ErrorMessage = Nothing
        Me.ESPLTBName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBName.Location = New System.Drawing.Point(160, 137)
        Me.ESPLTBName.Mandatory = True
        Me.ESPLTBName.MaxLength = 50
        Me.ESPLTBName.Name = "ESPLTBName"
        Me.ESPLTBName.RegularExpression = ""
        Me.ESPLTBName.Size = New System.Drawing.Size(519, 23)
        Me.ESPLTBName.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(10, 177)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(145, 16)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "City :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBCityCode
        '
        Me.ESPLTBCityCode.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBCityCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBCityCode.CustomCharacterString = Nothing
        Me.ESPLTBCityCode.ErrorMessage = Nothing
        Me.ESPLTBCityCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBCityCode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBCityCode.Location = New System.Drawing.Point(160, 174)
        Me.ESPLTBCityCode.MaxLength = 15
        Me.ESPLTBCityCode.Name = "ESPLTBCityCode"
        Me.ESPLTBCityCode.RegularExpression = ""
        Me.ESPLTBCityCode.Size = New System.Drawing.Size(175, 23)
        Me.ESPLTBCityCode.TabIndex = 6
        '
        'ESPLTBCityName
        '
        Me.ESPLTBCityName.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBCityName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBCityName.CustomCharacterString = Nothing
        Me.ESPLTBCityName.Enabled = False
        Me.ESPLTBCityName.ErrorMessage = Nothing
        Me.ESPLTBCityName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBCityName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBCityName.Location = New System.Drawing.Point(345, 174)
        Me.ESPLTBCityName.MaxLength = 50
        Me.ESPLTBCityName.Name = "ESPLTBCityName"
        Me.ESPLTBCityName.RegularExpression = ""
        Me.ESPLTBCityName.Size = New System.Drawing.Size(334, 23)
        Me.ESPLTBCityName.TabIndex = 7
        Me.ESPLTBCityName.TabStop = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(10, 214)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(145, 16)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Pin Code 1 :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBPin1
        '
        Me.ESPLTBPin1.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBPin1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBPin1.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBPin1.CustomCharacterString = Nothing
        Me.ESPLTBPin1.ErrorMessage = Nothing
        Me.ESPLTBPin1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBPin1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBPin1.Location = New System.Drawing.Point(160, 211)
        Me.ESPLTBPin1.MaxLength = 6
        Me.ESPLTBPin1.Name = "ESPLTBPin1"
        Me.ESPLTBPin1.RegularExpression = ""
        Me.ESPLTBPin1.Size = New System.Drawing.Size(90, 23)
        Me.ESPLTBPin1.TabIndex = 9
        Me.ESPLTBPin1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(10, 251)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(145, 16)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "Pin Code 2 :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBPin2
        '
        Me.ESPLTBPin2.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBPin2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBPin2.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Number
        Me.ESPLTBPin2.CustomCharacterString = Nothing
        Me.ESPLTBPin2.ErrorMessage = Nothing
        Me.ESPLTBPin2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBPin2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBPin2.Location = New System.Drawing.Point(160, 248)
        Me.ESPLTBPin2.MaxLength = 6
        Me.ESPLTBPin2.Name = "ESPLTBPin2"
        Me.ESPLTBPin2.RegularExpression = ""
        Me.ESPLTBPin2.Size = New System.Drawing.Size(90, 23)
        Me.ESPLTBPin2.TabIndex = 11
        Me.ESPLTBPin2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(10, 288)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(145, 16)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "Basic AMC :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBBasicAMC
        '
        Me.ESPLTBBasicAMC.AllowDecimalSeparator = True
        Me.ESPLTBBasicAMC.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBBasicAMC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBBasicAMC.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Decimal
        Me.ESPLTBBasicAMC.CustomCharacterString = Nothing
        Me.ESPLTBBasicAMC.ErrorMessage = Nothing
        Me.ESPLTBBasicAMC.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBBasicAMC.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBBasicAMC.Location = New System.Drawing.Point(160, 285)
        Me.ESPLTBBasicAMC.MaxLength = 10
        Me.ESPLTBBasicAMC.Name = "ESPLTBBasicAMC"
        Me.ESPLTBBasicAMC.RegularExpression = ""
        Me.ESPLTBBasicAMC.Size = New System.Drawing.Size(110, 23)
        Me.ESPLTBBasicAMC.TabIndex = 13
        Me.ESPLTBBasicAMC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(10, 325)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(145, 16)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "Node AMC :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBNodeAMC
        '
        Me.ESPLTBNodeAMC.AllowDecimalSeparator = True
        Me.ESPLTBNodeAMC.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNodeAMC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNodeAMC.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Decimal
        Me.ESPLTBNodeAMC.CustomCharacterString = Nothing
        Me.ESPLTBNodeAMC.ErrorMessage = Nothing
        Me.ESPLTBNodeAMC.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNodeAMC.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNodeAMC.Location = New System.Drawing.Point(160, 322)
        Me.ESPLTBNodeAMC.MaxLength = 10
        Me.ESPLTBNodeAMC.Name = "ESPLTBNodeAMC"
        Me.ESPLTBNodeAMC.RegularExpression = ""
        Me.ESPLTBNodeAMC.Size = New System.Drawing.Size(110, 23)
        Me.ESPLTBNodeAMC.TabIndex = 15
        Me.ESPLTBNodeAMC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(10, 362)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(145, 16)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "Status :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBStatus
        '
        Me.ESPLTBStatus.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBStatus.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBStatus.CustomCharacterString = Nothing
        Me.ESPLTBStatus.ErrorMessage = Nothing
        Me.ESPLTBStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBStatus.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBStatus.Location = New System.Drawing.Point(160, 359)
        Me.ESPLTBStatus.MaxLength = 5
        Me.ESPLTBStatus.Name = "ESPLTBStatus"
        Me.ESPLTBStatus.RegularExpression = ""
        Me.ESPLTBStatus.Size = New System.Drawing.Size(76, 23)
        Me.ESPLTBStatus.TabIndex = 17
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Purple
        Me.btnSave.Location = New System.Drawing.Point(206, 411)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(156, 39)
        Me.btnSave.TabIndex = 18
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
        Me.btnClose.Location = New System.Drawing.Point(368, 411)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(156, 39)
        Me.btnClose.TabIndex = 19
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Beige
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.ESPLTBAltercode)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.ESPLTBName)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.ESPLTBCityCode)
        Me.GroupBox1.Controls.Add(Me.ESPLTBCityName)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.ESPLTBPin1)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.ESPLTBPin2)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.ESPLTBBasicAMC)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.ESPLTBNodeAMC)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.ESPLTBStatus)
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Location = New System.Drawing.Point(300, 150)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(740, 480)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        '
        'frmAreaMaster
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
        Me.Name = "frmAreaMaster"
        Me.Text = "Area Master"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBAltercode As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBName As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBCityCode As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBCityName As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBPin1 As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBPin2 As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBBasicAMC As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBNodeAMC As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBStatus As ESPLTextBox.ESPLTextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
