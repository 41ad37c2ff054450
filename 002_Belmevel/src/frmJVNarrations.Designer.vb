<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJVNarrations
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
        Me.ESPLTBF2 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBF3 = New ESPLTextBox.ESPLTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ESPLTBF4 = New ESPLTextBox.ESPLTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ESPLTBF5 = New ESPLTextBox.ESPLTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ESPLTBF6 = New ESPLTextBox.ESPLTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ESPLTBF7 = New ESPLTextBox.ESPLTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ESPLTBF8 = New ESPLTextBox.ESPLTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ESPLTBF9 = New ESPLTextBox.ESPLTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(11, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "F&2"
        '
        'ESPLTBF2
        '
        Me.ESPLTBF2.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBF2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBF2.CustomCharacterString = Nothing
        Me.ESPLTBF2.ErrorMessage = Nothing
        Me.ESPLTBF2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBF2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBF2.Location = New System.Drawing.Point(48, 66)
        Me.ESPLTBF2.MaxLength = 200
        Me.ESPLTBF2.Name = "ESPLTBF2"
        Me.ESPLTBF2.RegularExpression = ""
        Me.ESPLTBF2.Size = New System.Drawing.Size(938, 23)
        Me.ESPLTBF2.TabIndex = 1
        '
        'ESPLTBF3
        '
        Me.ESPLTBF3.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBF3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBF3.CustomCharacterString = Nothing
        Me.ESPLTBF3.ErrorMessage = Nothing
        Me.ESPLTBF3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBF3.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBF3.Location = New System.Drawing.Point(48, 99)
        Me.ESPLTBF3.MaxLength = 200
        Me.ESPLTBF3.Name = "ESPLTBF3"
        Me.ESPLTBF3.RegularExpression = ""
        Me.ESPLTBF3.Size = New System.Drawing.Size(938, 23)
        Me.ESPLTBF3.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(11, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "F&3"
        '
        'ESPLTBF4
        '
        Me.ESPLTBF4.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBF4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBF4.CustomCharacterString = Nothing
        Me.ESPLTBF4.ErrorMessage = Nothing
        Me.ESPLTBF4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBF4.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBF4.Location = New System.Drawing.Point(48, 133)
        Me.ESPLTBF4.MaxLength = 200
        Me.ESPLTBF4.Name = "ESPLTBF4"
        Me.ESPLTBF4.RegularExpression = ""
        Me.ESPLTBF4.Size = New System.Drawing.Size(938, 23)
        Me.ESPLTBF4.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(11, 133)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "F&4"
        '
        'ESPLTBF5
        '
        Me.ESPLTBF5.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBF5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBF5.CustomCharacterString = Nothing
        Me.ESPLTBF5.ErrorMessage = Nothing
        Me.ESPLTBF5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBF5.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBF5.Location = New System.Drawing.Point(48, 167)
        Me.ESPLTBF5.MaxLength = 200
        Me.ESPLTBF5.Name = "ESPLTBF5"
        Me.ESPLTBF5.RegularExpression = ""
        Me.ESPLTBF5.Size = New System.Drawing.Size(938, 23)
        Me.ESPLTBF5.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(11, 167)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "F&5"
        '
        'ESPLTBF6
        '
        Me.ESPLTBF6.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBF6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBF6.CustomCharacterString = Nothing
        Me.ESPLTBF6.ErrorMessage = Nothing
        Me.ESPLTBF6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBF6.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBF6.Location = New System.Drawing.Point(48, 201)
        Me.ESPLTBF6.MaxLength = 200
        Me.ESPLTBF6.Name = "ESPLTBF6"
        Me.ESPLTBF6.RegularExpression = ""
        Me.ESPLTBF6.Size = New System.Drawing.Size(938, 23)
        Me.ESPLTBF6.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(11, 201)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "F&6"
        '
        'ESPLTBF7
        '
        Me.ESPLTBF7.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBF7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBF7.CustomCharacterString = Nothing
        Me.ESPLTBF7.ErrorMessage = Nothing
        Me.ESPLTBF7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBF7.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBF7.Location = New System.Drawing.Point(48, 235)
        Me.ESPLTBF7.MaxLength = 200
        Me.ESPLTBF7.Name = "ESPLTBF7"
        Me.ESPLTBF7.RegularExpression = ""
        Me.ESPLTBF7.Size = New System.Drawing.Size(938, 23)
        Me.ESPLTBF7.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(11, 235)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "F&7"
        '
        'ESPLTBF8
        '
        Me.ESPLTBF8.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBF8.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBF8.CustomCharacterString = Nothing
        Me.ESPLTBF8.ErrorMessage = Nothing
        Me.ESPLTBF8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBF8.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBF8.Location = New System.Drawing.Point(48, 269)
        Me.ESPLTBF8.MaxLength = 200
        Me.ESPLTBF8.Name = "ESPLTBF8"
        Me.ESPLTBF8.RegularExpression = ""
        Me.ESPLTBF8.Size = New System.Drawing.Size(938, 23)
        Me.ESPLTBF8.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(11, 269)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(26, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "F&8"
        '
        'ESPLTBF9
        '
        Me.ESPLTBF9.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBF9.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBF9.CustomCharacterString = Nothing
        Me.ESPLTBF9.ErrorMessage = Nothing
        Me.ESPLTBF9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBF9.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBF9.Location = New System.Drawing.Point(48, 303)
        Me.ESPLTBF9.MaxLength = 200
        Me.ESPLTBF9.Name = "ESPLTBF9"
        Me.ESPLTBF9.RegularExpression = ""
        Me.ESPLTBF9.Size = New System.Drawing.Size(938, 23)
        Me.ESPLTBF9.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(11, 303)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(26, 16)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "F&9"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Purple
        Me.btnSave.Location = New System.Drawing.Point(798, 338)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(91, 34)
        Me.btnSave.TabIndex = 16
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
        Me.btnClose.Location = New System.Drawing.Point(895, 338)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(91, 34)
        Me.btnClose.TabIndex = 17
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Beige
        Me.Label9.Font = New System.Drawing.Font("Century", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Purple
        Me.Label9.Location = New System.Drawing.Point(-2, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(1003, 50)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "JV NARRATIONS"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmJVNarrations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(998, 384)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.ESPLTBF9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ESPLTBF8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ESPLTBF7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ESPLTBF6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ESPLTBF5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ESPLTBF4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ESPLTBF3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ESPLTBF2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmJVNarrations"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBF2 As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBF3 As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBF4 As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBF5 As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBF6 As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBF7 As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBF8 As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBF9 As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
