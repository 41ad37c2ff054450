<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransactionsNarrations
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ESPLTBR3 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBR2 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBA3 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBA2 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBC3 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBC2 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBS3 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBS2 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBR1 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBA1 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBC1 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBS1 = New ESPLTextBox.ESPLTextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(33, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "&Sale :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(45, 153)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "&CS :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(33, 247)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "&Amc :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 342)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "&Receipt :"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Purple
        Me.btnSave.Location = New System.Drawing.Point(798, 432)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(91, 34)
        Me.btnSave.TabIndex = 17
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
        Me.btnClose.Location = New System.Drawing.Point(895, 432)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(91, 34)
        Me.btnClose.TabIndex = 18
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Beige
        Me.Label9.Font = New System.Drawing.Font("Verdana", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Purple
        Me.Label9.Location = New System.Drawing.Point(0, -1)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(998, 51)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "TRANSACTIONS NARRATIONS"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ESPLTBR3
        '
        Me.ESPLTBR3.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBR3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBR3.CustomCharacterString = Nothing
        Me.ESPLTBR3.ErrorMessage = Nothing
        Me.ESPLTBR3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBR3.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBR3.Location = New System.Drawing.Point(89, 394)
        Me.ESPLTBR3.MaxLength = 50
        Me.ESPLTBR3.Name = "ESPLTBR3"
        Me.ESPLTBR3.RegularExpression = ""
        Me.ESPLTBR3.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBR3.TabIndex = 16
        '
        'ESPLTBR2
        '
        Me.ESPLTBR2.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBR2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBR2.CustomCharacterString = Nothing
        Me.ESPLTBR2.ErrorMessage = Nothing
        Me.ESPLTBR2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBR2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBR2.Location = New System.Drawing.Point(89, 368)
        Me.ESPLTBR2.MaxLength = 50
        Me.ESPLTBR2.Name = "ESPLTBR2"
        Me.ESPLTBR2.RegularExpression = ""
        Me.ESPLTBR2.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBR2.TabIndex = 15
        '
        'ESPLTBA3
        '
        Me.ESPLTBA3.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBA3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBA3.CustomCharacterString = Nothing
        Me.ESPLTBA3.ErrorMessage = Nothing
        Me.ESPLTBA3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBA3.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBA3.Location = New System.Drawing.Point(89, 299)
        Me.ESPLTBA3.MaxLength = 50
        Me.ESPLTBA3.Name = "ESPLTBA3"
        Me.ESPLTBA3.RegularExpression = ""
        Me.ESPLTBA3.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBA3.TabIndex = 12
        '
        'ESPLTBA2
        '
        Me.ESPLTBA2.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBA2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBA2.CustomCharacterString = Nothing
        Me.ESPLTBA2.ErrorMessage = Nothing
        Me.ESPLTBA2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBA2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBA2.Location = New System.Drawing.Point(89, 273)
        Me.ESPLTBA2.MaxLength = 50
        Me.ESPLTBA2.Name = "ESPLTBA2"
        Me.ESPLTBA2.RegularExpression = ""
        Me.ESPLTBA2.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBA2.TabIndex = 11
        '
        'ESPLTBC3
        '
        Me.ESPLTBC3.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBC3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBC3.CustomCharacterString = Nothing
        Me.ESPLTBC3.ErrorMessage = Nothing
        Me.ESPLTBC3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBC3.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBC3.Location = New System.Drawing.Point(89, 203)
        Me.ESPLTBC3.MaxLength = 50
        Me.ESPLTBC3.Name = "ESPLTBC3"
        Me.ESPLTBC3.RegularExpression = ""
        Me.ESPLTBC3.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBC3.TabIndex = 8
        '
        'ESPLTBC2
        '
        Me.ESPLTBC2.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBC2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBC2.CustomCharacterString = Nothing
        Me.ESPLTBC2.ErrorMessage = Nothing
        Me.ESPLTBC2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBC2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBC2.Location = New System.Drawing.Point(89, 178)
        Me.ESPLTBC2.MaxLength = 50
        Me.ESPLTBC2.Name = "ESPLTBC2"
        Me.ESPLTBC2.RegularExpression = ""
        Me.ESPLTBC2.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBC2.TabIndex = 7
        '
        'ESPLTBS3
        '
        Me.ESPLTBS3.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBS3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBS3.CustomCharacterString = Nothing
        Me.ESPLTBS3.Enabled = False
        Me.ESPLTBS3.ErrorMessage = Nothing
        Me.ESPLTBS3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBS3.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBS3.Location = New System.Drawing.Point(89, 112)
        Me.ESPLTBS3.MaxLength = 50
        Me.ESPLTBS3.Name = "ESPLTBS3"
        Me.ESPLTBS3.RegularExpression = ""
        Me.ESPLTBS3.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBS3.TabIndex = 4
        '
        'ESPLTBS2
        '
        Me.ESPLTBS2.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBS2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBS2.CustomCharacterString = Nothing
        Me.ESPLTBS2.Enabled = False
        Me.ESPLTBS2.ErrorMessage = Nothing
        Me.ESPLTBS2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBS2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBS2.Location = New System.Drawing.Point(89, 87)
        Me.ESPLTBS2.MaxLength = 50
        Me.ESPLTBS2.Name = "ESPLTBS2"
        Me.ESPLTBS2.RegularExpression = ""
        Me.ESPLTBS2.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBS2.TabIndex = 3
        '
        'ESPLTBR1
        '
        Me.ESPLTBR1.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBR1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBR1.CustomCharacterString = Nothing
        Me.ESPLTBR1.ErrorMessage = Nothing
        Me.ESPLTBR1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBR1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBR1.Location = New System.Drawing.Point(89, 342)
        Me.ESPLTBR1.MaxLength = 50
        Me.ESPLTBR1.Name = "ESPLTBR1"
        Me.ESPLTBR1.RegularExpression = ""
        Me.ESPLTBR1.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBR1.TabIndex = 14
        '
        'ESPLTBA1
        '
        Me.ESPLTBA1.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBA1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBA1.CustomCharacterString = Nothing
        Me.ESPLTBA1.ErrorMessage = Nothing
        Me.ESPLTBA1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBA1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBA1.Location = New System.Drawing.Point(89, 247)
        Me.ESPLTBA1.MaxLength = 50
        Me.ESPLTBA1.Name = "ESPLTBA1"
        Me.ESPLTBA1.RegularExpression = ""
        Me.ESPLTBA1.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBA1.TabIndex = 10
        '
        'ESPLTBC1
        '
        Me.ESPLTBC1.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBC1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBC1.CustomCharacterString = Nothing
        Me.ESPLTBC1.ErrorMessage = Nothing
        Me.ESPLTBC1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBC1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBC1.Location = New System.Drawing.Point(89, 153)
        Me.ESPLTBC1.MaxLength = 50
        Me.ESPLTBC1.Name = "ESPLTBC1"
        Me.ESPLTBC1.RegularExpression = ""
        Me.ESPLTBC1.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBC1.TabIndex = 6
        '
        'ESPLTBS1
        '
        Me.ESPLTBS1.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBS1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBS1.CustomCharacterString = Nothing
        Me.ESPLTBS1.ErrorMessage = Nothing
        Me.ESPLTBS1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBS1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBS1.Location = New System.Drawing.Point(89, 62)
        Me.ESPLTBS1.MaxLength = 50
        Me.ESPLTBS1.Name = "ESPLTBS1"
        Me.ESPLTBS1.RegularExpression = ""
        Me.ESPLTBS1.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBS1.TabIndex = 2
        '
        'frmTransactionsNarrations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(998, 482)
        Me.ControlBox = False
        Me.Controls.Add(Me.ESPLTBR3)
        Me.Controls.Add(Me.ESPLTBR2)
        Me.Controls.Add(Me.ESPLTBA3)
        Me.Controls.Add(Me.ESPLTBA2)
        Me.Controls.Add(Me.ESPLTBC3)
        Me.Controls.Add(Me.ESPLTBC2)
        Me.Controls.Add(Me.ESPLTBS3)
        Me.Controls.Add(Me.ESPLTBS2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.ESPLTBR1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ESPLTBA1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ESPLTBC1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ESPLTBS1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmTransactionsNarrations"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents ESPLTBS1 As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBC1 As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents ESPLTBA1 As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents ESPLTBR1 As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents btnSave As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents ESPLTBS2 As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBS3 As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBC2 As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBC3 As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBA2 As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBA3 As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBR2 As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBR3 As ESPLTextBox.ESPLTextBox
End Class
