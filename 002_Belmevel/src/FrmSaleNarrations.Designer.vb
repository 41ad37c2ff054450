<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSaleNarrations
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
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblNarr1 = New System.Windows.Forms.Label()
        Me.ESPLTBNarr1 = New ESPLTextBox.ESPLTextBox()
        Me.lblNarr2 = New System.Windows.Forms.Label()
        Me.ESPLTBNarr2 = New ESPLTextBox.ESPLTextBox()
        Me.lblNarr3 = New System.Windows.Forms.Label()
        Me.ESPLTBNarr3 = New ESPLTextBox.ESPLTextBox()
        Me.lblNarr4 = New System.Windows.Forms.Label()
        Me.ESPLTBNarr4 = New ESPLTextBox.ESPLTextBox()
        Me.lblNarr5 = New System.Windows.Forms.Label()
        Me.ESPLTBNarr5 = New ESPLTextBox.ESPLTextBox()
        Me.lblNarr6 = New System.Windows.Forms.Label()
        Me.ESPLTBNarr6 = New ESPLTextBox.ESPLTextBox()
        Me.lblNarr7 = New System.Windows.Forms.Label()
        Me.ESPLTBNarr7 = New ESPLTextBox.ESPLTextBox()
        Me.lblNarr8 = New System.Windows.Forms.Label()
        Me.ESPLTBNarr8 = New ESPLTextBox.ESPLTextBox()
        Me.lblNarr9 = New System.Windows.Forms.Label()
        Me.ESPLTBNarr9 = New ESPLTextBox.ESPLTextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Beige
        Me.Label9.Font = New System.Drawing.Font("Verdana", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Purple
        Me.Label9.Location = New System.Drawing.Point(0, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(907, 43)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "SALES NARRATIONS"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblNarr1
        '
        Me.lblNarr1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNarr1.ForeColor = System.Drawing.Color.Purple
        Me.lblNarr1.Location = New System.Drawing.Point(8, 60)
        Me.lblNarr1.Name = "lblNarr1"
        Me.lblNarr1.Size = New System.Drawing.Size(110, 16)
        Me.lblNarr1.TabIndex = 30
        Me.lblNarr1.Text = ""
        Me.lblNarr1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBNarr1
        '
        Me.ESPLTBNarr1.AutoSkip = False
        Me.ESPLTBNarr1.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ESPLTBNarr1.CustomCharacterString = Nothing
        Me.ESPLTBNarr1.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBNarr1.ErrorMessage = Nothing
        Me.ESPLTBNarr1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr1.Location = New System.Drawing.Point(122, 57)
        Me.ESPLTBNarr1.MaxLength = 200
        Me.ESPLTBNarr1.Name = "ESPLTBNarr1"
        Me.ESPLTBNarr1.RegularExpression = ""
        Me.ESPLTBNarr1.Size = New System.Drawing.Size(785, 23)
        Me.ESPLTBNarr1.TabIndex = 1
        '
        'lblNarr2
        '
        Me.lblNarr2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNarr2.ForeColor = System.Drawing.Color.Purple
        Me.lblNarr2.Location = New System.Drawing.Point(8, 87)
        Me.lblNarr2.Name = "lblNarr2"
        Me.lblNarr2.Size = New System.Drawing.Size(110, 16)
        Me.lblNarr2.TabIndex = 31
        Me.lblNarr2.Text = ""
        Me.lblNarr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBNarr2
        '
        Me.ESPLTBNarr2.AutoSkip = False
        Me.ESPLTBNarr2.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr2.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ESPLTBNarr2.CustomCharacterString = Nothing
        Me.ESPLTBNarr2.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBNarr2.ErrorMessage = Nothing
        Me.ESPLTBNarr2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr2.Location = New System.Drawing.Point(122, 84)
        Me.ESPLTBNarr2.MaxLength = 200
        Me.ESPLTBNarr2.Name = "ESPLTBNarr2"
        Me.ESPLTBNarr2.RegularExpression = ""
        Me.ESPLTBNarr2.Size = New System.Drawing.Size(785, 23)
        Me.ESPLTBNarr2.TabIndex = 2
        '
        'lblNarr3
        '
        Me.lblNarr3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNarr3.ForeColor = System.Drawing.Color.Purple
        Me.lblNarr3.Location = New System.Drawing.Point(8, 114)
        Me.lblNarr3.Name = "lblNarr3"
        Me.lblNarr3.Size = New System.Drawing.Size(110, 16)
        Me.lblNarr3.TabIndex = 32
        Me.lblNarr3.Text = ""
        Me.lblNarr3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBNarr3
        '
        Me.ESPLTBNarr3.AutoSkip = False
        Me.ESPLTBNarr3.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr3.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ESPLTBNarr3.CustomCharacterString = Nothing
        Me.ESPLTBNarr3.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBNarr3.ErrorMessage = Nothing
        Me.ESPLTBNarr3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr3.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr3.Location = New System.Drawing.Point(122, 111)
        Me.ESPLTBNarr3.MaxLength = 200
        Me.ESPLTBNarr3.Name = "ESPLTBNarr3"
        Me.ESPLTBNarr3.RegularExpression = ""
        Me.ESPLTBNarr3.Size = New System.Drawing.Size(785, 23)
        Me.ESPLTBNarr3.TabIndex = 3
        '
        'lblNarr4
        '
        Me.lblNarr4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNarr4.ForeColor = System.Drawing.Color.Purple
        Me.lblNarr4.Location = New System.Drawing.Point(8, 141)
        Me.lblNarr4.Name = "lblNarr4"
        Me.lblNarr4.Size = New System.Drawing.Size(110, 16)
        Me.lblNarr4.TabIndex = 33
        Me.lblNarr4.Text = ""
        Me.lblNarr4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBNarr4
        '
        Me.ESPLTBNarr4.AutoSkip = False
        Me.ESPLTBNarr4.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr4.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ESPLTBNarr4.CustomCharacterString = Nothing
        Me.ESPLTBNarr4.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBNarr4.ErrorMessage = Nothing
        Me.ESPLTBNarr4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr4.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr4.Location = New System.Drawing.Point(122, 138)
        Me.ESPLTBNarr4.MaxLength = 200
        Me.ESPLTBNarr4.Name = "ESPLTBNarr4"
        Me.ESPLTBNarr4.RegularExpression = ""
        Me.ESPLTBNarr4.Size = New System.Drawing.Size(785, 23)
        Me.ESPLTBNarr4.TabIndex = 4
        '
        'lblNarr5
        '
        Me.lblNarr5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNarr5.ForeColor = System.Drawing.Color.Purple
        Me.lblNarr5.Location = New System.Drawing.Point(8, 168)
        Me.lblNarr5.Name = "lblNarr5"
        Me.lblNarr5.Size = New System.Drawing.Size(110, 16)
        Me.lblNarr5.TabIndex = 34
        Me.lblNarr5.Text = ""
        Me.lblNarr5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBNarr5
        '
        Me.ESPLTBNarr5.AutoSkip = False
        Me.ESPLTBNarr5.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr5.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ESPLTBNarr5.CustomCharacterString = Nothing
        Me.ESPLTBNarr5.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBNarr5.ErrorMessage = Nothing
        Me.ESPLTBNarr5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr5.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr5.Location = New System.Drawing.Point(122, 165)
        Me.ESPLTBNarr5.MaxLength = 200
        Me.ESPLTBNarr5.Name = "ESPLTBNarr5"
        Me.ESPLTBNarr5.RegularExpression = ""
        Me.ESPLTBNarr5.Size = New System.Drawing.Size(785, 23)
        Me.ESPLTBNarr5.TabIndex = 5
        '
        'lblNarr6
        '
        Me.lblNarr6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNarr6.ForeColor = System.Drawing.Color.Purple
        Me.lblNarr6.Location = New System.Drawing.Point(8, 195)
        Me.lblNarr6.Name = "lblNarr6"
        Me.lblNarr6.Size = New System.Drawing.Size(110, 16)
        Me.lblNarr6.TabIndex = 35
        Me.lblNarr6.Text = ""
        Me.lblNarr6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBNarr6
        '
        Me.ESPLTBNarr6.AutoSkip = False
        Me.ESPLTBNarr6.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr6.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ESPLTBNarr6.CustomCharacterString = Nothing
        Me.ESPLTBNarr6.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBNarr6.ErrorMessage = Nothing
        Me.ESPLTBNarr6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr6.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr6.Location = New System.Drawing.Point(122, 192)
        Me.ESPLTBNarr6.MaxLength = 200
        Me.ESPLTBNarr6.Name = "ESPLTBNarr6"
        Me.ESPLTBNarr6.RegularExpression = ""
        Me.ESPLTBNarr6.Size = New System.Drawing.Size(785, 23)
        Me.ESPLTBNarr6.TabIndex = 6
        '
        'lblNarr7
        '
        Me.lblNarr7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNarr7.ForeColor = System.Drawing.Color.Purple
        Me.lblNarr7.Location = New System.Drawing.Point(8, 222)
        Me.lblNarr7.Name = "lblNarr7"
        Me.lblNarr7.Size = New System.Drawing.Size(110, 16)
        Me.lblNarr7.TabIndex = 36
        Me.lblNarr7.Text = ""
        Me.lblNarr7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBNarr7
        '
        Me.ESPLTBNarr7.AutoSkip = False
        Me.ESPLTBNarr7.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr7.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ESPLTBNarr7.CustomCharacterString = Nothing
        Me.ESPLTBNarr7.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBNarr7.ErrorMessage = Nothing
        Me.ESPLTBNarr7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr7.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr7.Location = New System.Drawing.Point(122, 219)
        Me.ESPLTBNarr7.MaxLength = 200
        Me.ESPLTBNarr7.Name = "ESPLTBNarr7"
        Me.ESPLTBNarr7.RegularExpression = ""
        Me.ESPLTBNarr7.Size = New System.Drawing.Size(785, 23)
        Me.ESPLTBNarr7.TabIndex = 7
        '
        'lblNarr8
        '
        Me.lblNarr8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNarr8.ForeColor = System.Drawing.Color.Purple
        Me.lblNarr8.Location = New System.Drawing.Point(8, 249)
        Me.lblNarr8.Name = "lblNarr8"
        Me.lblNarr8.Size = New System.Drawing.Size(110, 16)
        Me.lblNarr8.TabIndex = 37
        Me.lblNarr8.Text = ""
        Me.lblNarr8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBNarr8
        '
        Me.ESPLTBNarr8.AutoSkip = False
        Me.ESPLTBNarr8.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr8.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ESPLTBNarr8.CustomCharacterString = Nothing
        Me.ESPLTBNarr8.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBNarr8.ErrorMessage = Nothing
        Me.ESPLTBNarr8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr8.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr8.Location = New System.Drawing.Point(122, 246)
        Me.ESPLTBNarr8.MaxLength = 200
        Me.ESPLTBNarr8.Name = "ESPLTBNarr8"
        Me.ESPLTBNarr8.RegularExpression = ""
        Me.ESPLTBNarr8.Size = New System.Drawing.Size(785, 23)
        Me.ESPLTBNarr8.TabIndex = 8
        '
        'lblNarr9
        '
        Me.lblNarr9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNarr9.ForeColor = System.Drawing.Color.Purple
        Me.lblNarr9.Location = New System.Drawing.Point(8, 276)
        Me.lblNarr9.Name = "lblNarr9"
        Me.lblNarr9.Size = New System.Drawing.Size(110, 16)
        Me.lblNarr9.TabIndex = 38
        Me.lblNarr9.Text = ""
        Me.lblNarr9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBNarr9
        '
        Me.ESPLTBNarr9.AutoSkip = False
        Me.ESPLTBNarr9.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr9.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.ESPLTBNarr9.CustomCharacterString = Nothing
        Me.ESPLTBNarr9.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.None
        Me.ESPLTBNarr9.ErrorMessage = Nothing
        Me.ESPLTBNarr9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr9.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr9.Location = New System.Drawing.Point(122, 273)
        Me.ESPLTBNarr9.MaxLength = 200
        Me.ESPLTBNarr9.Name = "ESPLTBNarr9"
        Me.ESPLTBNarr9.RegularExpression = ""
        Me.ESPLTBNarr9.Size = New System.Drawing.Size(785, 23)
        Me.ESPLTBNarr9.TabIndex = 9
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Purple
        Me.btnSave.Location = New System.Drawing.Point(724, 306)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(91, 34)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Purple
        Me.btnClose.Location = New System.Drawing.Point(816, 306)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(91, 34)
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'FrmSaleNarrations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(916, 348)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblNarr1)
        Me.Controls.Add(Me.ESPLTBNarr1)
        Me.Controls.Add(Me.lblNarr2)
        Me.Controls.Add(Me.ESPLTBNarr2)
        Me.Controls.Add(Me.lblNarr3)
        Me.Controls.Add(Me.ESPLTBNarr3)
        Me.Controls.Add(Me.lblNarr4)
        Me.Controls.Add(Me.ESPLTBNarr4)
        Me.Controls.Add(Me.lblNarr5)
        Me.Controls.Add(Me.ESPLTBNarr5)
        Me.Controls.Add(Me.lblNarr6)
        Me.Controls.Add(Me.ESPLTBNarr6)
        Me.Controls.Add(Me.lblNarr7)
        Me.Controls.Add(Me.ESPLTBNarr7)
        Me.Controls.Add(Me.lblNarr8)
        Me.Controls.Add(Me.ESPLTBNarr8)
        Me.Controls.Add(Me.lblNarr9)
        Me.Controls.Add(Me.ESPLTBNarr9)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmSaleNarrations"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Narrations"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblNarr1 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBNarr1 As ESPLTextBox.ESPLTextBox
    Friend WithEvents lblNarr2 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBNarr2 As ESPLTextBox.ESPLTextBox
    Friend WithEvents lblNarr3 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBNarr3 As ESPLTextBox.ESPLTextBox
    Friend WithEvents lblNarr4 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBNarr4 As ESPLTextBox.ESPLTextBox
    Friend WithEvents lblNarr5 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBNarr5 As ESPLTextBox.ESPLTextBox
    Friend WithEvents lblNarr6 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBNarr6 As ESPLTextBox.ESPLTextBox
    Friend WithEvents lblNarr7 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBNarr7 As ESPLTextBox.ESPLTextBox
    Friend WithEvents lblNarr8 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBNarr8 As ESPLTextBox.ESPLTextBox
    Friend WithEvents lblNarr9 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBNarr9 As ESPLTextBox.ESPLTextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
