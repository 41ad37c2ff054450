<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInvoiceNarrations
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
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ESPLTBNarr8 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBNarr6 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBNarr5 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBNarr3 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBNarr2 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBNarr7 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBNarr4 = New ESPLTextBox.ESPLTextBox()
        Me.ESPLTBNarr1 = New ESPLTextBox.ESPLTextBox()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Purple
        Me.btnSave.Location = New System.Drawing.Point(726, 283)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(91, 34)
        Me.btnSave.TabIndex = 9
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
        Me.btnClose.Location = New System.Drawing.Point(818, 283)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(91, 34)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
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
        Me.Label9.Text = "INVOICE NARRATIONS"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ESPLTBNarr8
        '
        Me.ESPLTBNarr8.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr8.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr8.CustomCharacterString = Nothing
        Me.ESPLTBNarr8.ErrorMessage = Nothing
        Me.ESPLTBNarr8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr8.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr8.Location = New System.Drawing.Point(12, 232)
        Me.ESPLTBNarr8.MaxLength = 200
        Me.ESPLTBNarr8.Name = "ESPLTBNarr8"
        Me.ESPLTBNarr8.RegularExpression = ""
        Me.ESPLTBNarr8.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBNarr8.TabIndex = 8
        '
        'ESPLTBNarr6
        '
        Me.ESPLTBNarr6.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr6.CustomCharacterString = Nothing
        Me.ESPLTBNarr6.ErrorMessage = Nothing
        Me.ESPLTBNarr6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr6.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr6.Location = New System.Drawing.Point(12, 180)
        Me.ESPLTBNarr6.MaxLength = 200
        Me.ESPLTBNarr6.Name = "ESPLTBNarr6"
        Me.ESPLTBNarr6.RegularExpression = ""
        Me.ESPLTBNarr6.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBNarr6.TabIndex = 6
        '
        'ESPLTBNarr5
        '
        Me.ESPLTBNarr5.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr5.CustomCharacterString = Nothing
        Me.ESPLTBNarr5.ErrorMessage = Nothing
        Me.ESPLTBNarr5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr5.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr5.Location = New System.Drawing.Point(12, 155)
        Me.ESPLTBNarr5.MaxLength = 200
        Me.ESPLTBNarr5.Name = "ESPLTBNarr5"
        Me.ESPLTBNarr5.RegularExpression = ""
        Me.ESPLTBNarr5.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBNarr5.TabIndex = 5
        '
        'ESPLTBNarr3
        '
        Me.ESPLTBNarr3.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr3.CustomCharacterString = Nothing
        Me.ESPLTBNarr3.ErrorMessage = Nothing
        Me.ESPLTBNarr3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr3.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr3.Location = New System.Drawing.Point(12, 105)
        Me.ESPLTBNarr3.MaxLength = 200
        Me.ESPLTBNarr3.Name = "ESPLTBNarr3"
        Me.ESPLTBNarr3.RegularExpression = ""
        Me.ESPLTBNarr3.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBNarr3.TabIndex = 3
        '
        'ESPLTBNarr2
        '
        Me.ESPLTBNarr2.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr2.CustomCharacterString = Nothing
        Me.ESPLTBNarr2.ErrorMessage = Nothing
        Me.ESPLTBNarr2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr2.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr2.Location = New System.Drawing.Point(12, 80)
        Me.ESPLTBNarr2.MaxLength = 200
        Me.ESPLTBNarr2.Name = "ESPLTBNarr2"
        Me.ESPLTBNarr2.RegularExpression = ""
        Me.ESPLTBNarr2.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBNarr2.TabIndex = 2
        '
        'ESPLTBNarr7
        '
        Me.ESPLTBNarr7.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr7.CustomCharacterString = Nothing
        Me.ESPLTBNarr7.ErrorMessage = Nothing
        Me.ESPLTBNarr7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr7.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr7.Location = New System.Drawing.Point(12, 206)
        Me.ESPLTBNarr7.MaxLength = 200
        Me.ESPLTBNarr7.Name = "ESPLTBNarr7"
        Me.ESPLTBNarr7.RegularExpression = ""
        Me.ESPLTBNarr7.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBNarr7.TabIndex = 7
        '
        'ESPLTBNarr4
        '
        Me.ESPLTBNarr4.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr4.CustomCharacterString = Nothing
        Me.ESPLTBNarr4.ErrorMessage = Nothing
        Me.ESPLTBNarr4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr4.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr4.Location = New System.Drawing.Point(12, 130)
        Me.ESPLTBNarr4.MaxLength = 200
        Me.ESPLTBNarr4.Name = "ESPLTBNarr4"
        Me.ESPLTBNarr4.RegularExpression = ""
        Me.ESPLTBNarr4.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBNarr4.TabIndex = 4
        '
        'ESPLTBNarr1
        '
        Me.ESPLTBNarr1.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBNarr1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBNarr1.CustomCharacterString = Nothing
        Me.ESPLTBNarr1.ErrorMessage = Nothing
        Me.ESPLTBNarr1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBNarr1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBNarr1.Location = New System.Drawing.Point(12, 55)
        Me.ESPLTBNarr1.MaxLength = 200
        Me.ESPLTBNarr1.Name = "ESPLTBNarr1"
        Me.ESPLTBNarr1.RegularExpression = ""
        Me.ESPLTBNarr1.Size = New System.Drawing.Size(897, 23)
        Me.ESPLTBNarr1.TabIndex = 1
        '
        'frmInvoiceNarrations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(920, 344)
        Me.ControlBox = False
        Me.Controls.Add(Me.ESPLTBNarr8)
        Me.Controls.Add(Me.ESPLTBNarr6)
        Me.Controls.Add(Me.ESPLTBNarr5)
        Me.Controls.Add(Me.ESPLTBNarr3)
        Me.Controls.Add(Me.ESPLTBNarr2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.ESPLTBNarr7)
        Me.Controls.Add(Me.ESPLTBNarr4)
        Me.Controls.Add(Me.ESPLTBNarr1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmInvoiceNarrations"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ESPLTBNarr1 As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBNarr4 As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBNarr7 As ESPLTextBox.ESPLTextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBNarr2 As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBNarr3 As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBNarr5 As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBNarr6 As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBNarr8 As ESPLTextBox.ESPLTextBox
End Class
