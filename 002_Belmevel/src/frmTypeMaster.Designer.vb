<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTypeMaster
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
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.ESPLTBAltercode = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBName = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBStatus = New ESPLTextBox.ESPLTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ESPLTBRegAmount = New ESPLTextBox.ESPLTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ESPLTBAMCAmount = New ESPLTextBox.ESPLTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ChkSql = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtGroup = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(96, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Code : "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(92, 142)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Name : "
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Purple
        Me.btnClose.Location = New System.Drawing.Point(394, 348)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(156, 39)
        Me.btnClose.TabIndex = 12
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Purple
        Me.btnSave.Location = New System.Drawing.Point(237, 348)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(156, 39)
        Me.btnSave.TabIndex = 11
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'ESPLTBAltercode
        '
        Me.ESPLTBAltercode.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAltercode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAltercode.CustomCharacterString = Nothing
        Me.ESPLTBAltercode.ErrorMessage = Nothing
        Me.ESPLTBAltercode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAltercode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAltercode.Location = New System.Drawing.Point(168, 105)
        Me.ESPLTBAltercode.MaxLength = 10
        Me.ESPLTBAltercode.Name = "ESPLTBAltercode"
        Me.ESPLTBAltercode.RegularExpression = ""
        Me.ESPLTBAltercode.Size = New System.Drawing.Size(132, 23)
        Me.ESPLTBAltercode.TabIndex = 1
        '
        'ESPLTBName
        '
        Me.ESPLTBName.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBName.CustomCharacterString = Nothing
        Me.ESPLTBName.ErrorMessage = Nothing
        Me.ESPLTBName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBName.Location = New System.Drawing.Point(168, 142)
        Me.ESPLTBName.Mandatory = True
        Me.ESPLTBName.MaxLength = 50
        Me.ESPLTBName.Name = "ESPLTBName"
        Me.ESPLTBName.RegularExpression = ""
        Me.ESPLTBName.Size = New System.Drawing.Size(519, 23)
        Me.ESPLTBName.TabIndex = 3
        '
        'ESPLTBStatus
        '
        Me.ESPLTBStatus.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBStatus.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBStatus.CustomCharacterString = Nothing
        Me.ESPLTBStatus.ErrorMessage = Nothing
        Me.ESPLTBStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBStatus.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBStatus.Location = New System.Drawing.Point(168, 180)
        Me.ESPLTBStatus.MaxLength = 5
        Me.ESPLTBStatus.Name = "ESPLTBStatus"
        Me.ESPLTBStatus.RegularExpression = ""
        Me.ESPLTBStatus.Size = New System.Drawing.Size(76, 23)
        Me.ESPLTBStatus.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(88, 180)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 16)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Status : "
        '
        'ESPLTBRegAmount
        '
        Me.ESPLTBRegAmount.AllowDecimalSeparator = True
        Me.ESPLTBRegAmount.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBRegAmount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBRegAmount.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Decimal
        Me.ESPLTBRegAmount.CustomCharacterString = Nothing
        Me.ESPLTBRegAmount.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBRegAmount.ErrorMessage = Nothing
        Me.ESPLTBRegAmount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBRegAmount.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBRegAmount.Location = New System.Drawing.Point(168, 213)
        Me.ESPLTBRegAmount.Name = "ESPLTBRegAmount"
        Me.ESPLTBRegAmount.RegularExpression = ""
        Me.ESPLTBRegAmount.Size = New System.Drawing.Size(132, 23)
        Me.ESPLTBRegAmount.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(46, 213)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Reg.Amount : "
        '
        'ESPLTBAMCAmount
        '
        Me.ESPLTBAMCAmount.AllowDecimalSeparator = True
        Me.ESPLTBAMCAmount.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAMCAmount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAMCAmount.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Decimal
        Me.ESPLTBAMCAmount.CustomCharacterString = Nothing
        Me.ESPLTBAMCAmount.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBAMCAmount.ErrorMessage = Nothing
        Me.ESPLTBAMCAmount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAMCAmount.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAMCAmount.Location = New System.Drawing.Point(168, 253)
        Me.ESPLTBAMCAmount.Name = "ESPLTBAMCAmount"
        Me.ESPLTBAMCAmount.RegularExpression = ""
        Me.ESPLTBAMCAmount.Size = New System.Drawing.Size(132, 23)
        Me.ESPLTBAMCAmount.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(40, 253)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "AMC Amount : "
        '
        'ChkSql
        '
        Me.ChkSql.AutoSize = True
        Me.ChkSql.Checked = True
        Me.ChkSql.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSql.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSql.Location = New System.Drawing.Point(168, 301)
        Me.ChkSql.Name = "ChkSql"
        Me.ChkSql.Size = New System.Drawing.Size(55, 20)
        Me.ChkSql.TabIndex = 13
        Me.ChkSql.Text = "SQL"
        Me.ChkSql.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Beige
        Me.GroupBox1.Controls.Add(Me.txtGroup)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ESPLTBName)
        Me.GroupBox1.Controls.Add(Me.ChkSql)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ESPLTBAMCAmount)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Controls.Add(Me.ESPLTBRegAmount)
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ESPLTBAltercode)
        Me.GroupBox1.Controls.Add(Me.ESPLTBStatus)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Location = New System.Drawing.Point(299, 100)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(735, 400)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'txtGroup
        '
        Me.txtGroup.BackColor = System.Drawing.Color.LightCyan
        Me.txtGroup.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.txtGroup.Location = New System.Drawing.Point(633, 250)
        Me.txtGroup.MaxLength = 1
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.Size = New System.Drawing.Size(39, 23)
        Me.txtGroup.TabIndex = 10
        Me.txtGroup.Text = "1"
        Me.txtGroup.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Purple
        Me.Label5.Location = New System.Drawing.Point(246, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(278, 46)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Type Master"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(322, 253)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(309, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "1(POS) / 2(Trade) / 3(Mfg) / 9(Others) : "
        '
        'frmTypeMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1280, 756)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmTypeMaster"
        Me.Text = "Type Master"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents ESPLTBAltercode As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBName As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBStatus As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBRegAmount As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBAMCAmount As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ChkSql As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
End Class
