<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCashDepositedWithdrawn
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkPA = New System.Windows.Forms.CheckBox()
        Me.ESPLTBNarration = New ESPLTextBox.ESPLTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblToWords = New System.Windows.Forms.Label()
        Me.ESPLTBAmount = New ESPLTextBox.ESPLTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ESPLTBBankName = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBBankCode = New ESPLTextBox.ESPLTextBox()
        Me.Bank = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.EsplTBDW = New ESPLTextBox.ESPLTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblDay = New System.Windows.Forms.Label()
        Me.dtDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Label2.Location = New System.Drawing.Point(361, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(634, 29)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "CASH DEPOSITED / WITHDRAWN FROM BANK"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Beige
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.chkPA)
        Me.Panel1.Controls.Add(Me.ESPLTBNarration)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lblToWords)
        Me.Panel1.Controls.Add(Me.ESPLTBAmount)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.ESPLTBBankName)
        Me.Panel1.Controls.Add(Me.ESPLTBBankCode)
        Me.Panel1.Controls.Add(Me.Bank)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.EsplTBDW)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.lblDay)
        Me.Panel1.Controls.Add(Me.dtDate)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(337, 126)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(689, 392)
        Me.Panel1.TabIndex = 1
        '
        'chkPA
        '
        Me.chkPA.AutoSize = True
        Me.chkPA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPA.Location = New System.Drawing.Point(224, 58)
        Me.chkPA.Name = "chkPA"
        Me.chkPA.Size = New System.Drawing.Size(46, 20)
        Me.chkPA.TabIndex = 5
        Me.chkPA.Text = "PA"
        Me.chkPA.UseVisualStyleBackColor = True
        '
        'ESPLTBNarration
        '
        Me.ESPLTBNarration.AutoSkip = False
        Me.ESPLTBNarration.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarration.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarration.CustomCharacterString = ""
        Me.ESPLTBNarration.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.DD_MM_YYYY
        Me.ESPLTBNarration.ErrorMessage = Nothing
        Me.ESPLTBNarration.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarration.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarration.Location = New System.Drawing.Point(83, 252)
        Me.ESPLTBNarration.Name = "ESPLTBNarration"
        Me.ESPLTBNarration.RegularExpression = ""
        Me.ESPLTBNarration.Size = New System.Drawing.Size(534, 23)
        Me.ESPLTBNarration.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(4, 255)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Narration"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblToWords
        '
        Me.lblToWords.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToWords.ForeColor = System.Drawing.Color.Blue
        Me.lblToWords.Location = New System.Drawing.Point(83, 197)
        Me.lblToWords.Name = "lblToWords"
        Me.lblToWords.Size = New System.Drawing.Size(527, 45)
        Me.lblToWords.TabIndex = 15
        Me.lblToWords.Text = "TO WORDS"
        '
        'ESPLTBAmount
        '
        Me.ESPLTBAmount.AllowDecimalSeparator = True
        Me.ESPLTBAmount.AutoSkip = False
        Me.ESPLTBAmount.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAmount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAmount.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Numeric
        Me.ESPLTBAmount.CustomCharacterString = ""
        Me.ESPLTBAmount.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.DD_MM_YYYY
        Me.ESPLTBAmount.ErrorMessage = Nothing
        Me.ESPLTBAmount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAmount.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAmount.Location = New System.Drawing.Point(83, 168)
        Me.ESPLTBAmount.Mandatory = True
        Me.ESPLTBAmount.Name = "ESPLTBAmount"
        Me.ESPLTBAmount.RegularExpression = ""
        Me.ESPLTBAmount.Size = New System.Drawing.Size(250, 23)
        Me.ESPLTBAmount.TabIndex = 14
        Me.ESPLTBAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(4, 172)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 16)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Amount"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBBankName
        '
        Me.ESPLTBBankName.AutoSkip = False
        Me.ESPLTBBankName.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBBankName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBBankName.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Alphabet
        Me.ESPLTBBankName.CustomCharacterString = ""
        Me.ESPLTBBankName.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.DD_MM_YYYY
        Me.ESPLTBBankName.Enabled = False
        Me.ESPLTBBankName.ErrorMessage = Nothing
        Me.ESPLTBBankName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBBankName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBBankName.Location = New System.Drawing.Point(211, 114)
        Me.ESPLTBBankName.MaxLength = 50
        Me.ESPLTBBankName.Name = "ESPLTBBankName"
        Me.ESPLTBBankName.RegularExpression = ""
        Me.ESPLTBBankName.Size = New System.Drawing.Size(403, 23)
        Me.ESPLTBBankName.TabIndex = 7
        '
        'ESPLTBBankCode
        '
        Me.ESPLTBBankCode.AdditionalNextKey = ESPLTextBox.ESPLTextBox._AdditionalNextKey.None
        Me.ESPLTBBankCode.AutoSkip = False
        Me.ESPLTBBankCode.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBBankCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBBankCode.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Alphabet
        Me.ESPLTBBankCode.CustomCharacterString = ""
        Me.ESPLTBBankCode.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.DD_MM_YYYY
        Me.ESPLTBBankCode.ErrorMessage = Nothing
        Me.ESPLTBBankCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBBankCode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBBankCode.Location = New System.Drawing.Point(83, 114)
        Me.ESPLTBBankCode.MaxLength = 10
        Me.ESPLTBBankCode.Name = "ESPLTBBankCode"
        Me.ESPLTBBankCode.RegularExpression = ""
        Me.ESPLTBBankCode.Size = New System.Drawing.Size(130, 23)
        Me.ESPLTBBankCode.TabIndex = 6
        '
        'Bank
        '
        Me.Bank.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bank.ForeColor = System.Drawing.Color.Black
        Me.Bank.Location = New System.Drawing.Point(4, 117)
        Me.Bank.Name = "Bank"
        Me.Bank.Size = New System.Drawing.Size(76, 16)
        Me.Bank.TabIndex = 5
        Me.Bank.Text = "Bank"
        Me.Bank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Purple
        Me.btnSave.Location = New System.Drawing.Point(286, 315)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(102, 33)
        Me.btnSave.TabIndex = 18
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'EsplTBDW
        '
        Me.EsplTBDW.AllowDrop = True
        Me.EsplTBDW.AutoSkip = False
        Me.EsplTBDW.BackColor = System.Drawing.Color.LightCyan
        Me.EsplTBDW.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EsplTBDW.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.[Custom]
        Me.EsplTBDW.CustomCharacterString = "DW"
        Me.EsplTBDW.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.DD_MM_YYYY
        Me.EsplTBDW.ErrorMessage = Nothing
        Me.EsplTBDW.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EsplTBDW.ForeColor = System.Drawing.Color.DarkMagenta
        Me.EsplTBDW.Location = New System.Drawing.Point(185, 57)
        Me.EsplTBDW.Mandatory = True
        Me.EsplTBDW.MaxLength = 1
        Me.EsplTBDW.Name = "EsplTBDW"
        Me.EsplTBDW.RegularExpression = ""
        Me.EsplTBDW.Size = New System.Drawing.Size(25, 23)
        Me.EsplTBDW.TabIndex = 4
        Me.EsplTBDW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(5, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Deposited / Withdrawn"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Purple
        Me.btnClose.Location = New System.Drawing.Point(404, 315)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(102, 33)
        Me.btnClose.TabIndex = 19
        Me.btnClose.Text = "Exit"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'lblDay
        '
        Me.lblDay.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDay.ForeColor = System.Drawing.Color.Blue
        Me.lblDay.Location = New System.Drawing.Point(197, 16)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(143, 22)
        Me.lblDay.TabIndex = 2
        Me.lblDay.Text = "DAY"
        '
        'dtDate
        '
        Me.dtDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDate.Location = New System.Drawing.Point(49, 12)
        Me.dtDate.Name = "dtDate"
        Me.dtDate.Size = New System.Drawing.Size(140, 23)
        Me.dtDate.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Date"
        '
        'frmCashDepositedWithdrawn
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
        Me.Name = "frmCashDepositedWithdrawn"
        Me.Text = "Cash Deposited / Withdrawn from Bank"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblDay As System.Windows.Forms.Label
    Friend WithEvents dtDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents EsplTBDW As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents ESPLTBBankName As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBBankCode As ESPLTextBox.ESPLTextBox
    Friend WithEvents Bank As System.Windows.Forms.Label
    Friend WithEvents ESPLTBAmount As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblToWords As System.Windows.Forms.Label
    Friend WithEvents ESPLTBNarration As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkPA As System.Windows.Forms.CheckBox
End Class
