<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStateMaster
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ESPLTBAltercode = New ESPLTextBox.ESPLTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ESPLTBName = New ESPLTextBox.ESPLTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ESPLTBStateCode = New ESPLTextBox.ESPLTextBox()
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
        Me.Label3.Location = New System.Drawing.Point(200, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(260, 42)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "State Master"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Code :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBAltercode
        '
        Me.ESPLTBAltercode.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBAltercode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBAltercode.CustomCharacterString = Nothing
        Me.ESPLTBAltercode.ErrorMessage = Nothing
        Me.ESPLTBAltercode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBAltercode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBAltercode.Location = New System.Drawing.Point(160, 111)
        Me.ESPLTBAltercode.MaxLength = 10
        Me.ESPLTBAltercode.Name = "ESPLTBAltercode"
        Me.ESPLTBAltercode.RegularExpression = ""
        Me.ESPLTBAltercode.Size = New System.Drawing.Size(175, 23)
        Me.ESPLTBAltercode.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(145, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Name :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBName
        '
        Me.ESPLTBName.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBName.CustomCharacterString = Nothing
        Me.ESPLTBName.ErrorMessage = Nothing
        Me.ESPLTBName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBName.Location = New System.Drawing.Point(160, 148)
        Me.ESPLTBName.Mandatory = True
        Me.ESPLTBName.MaxLength = 50
        Me.ESPLTBName.Name = "ESPLTBName"
        Me.ESPLTBName.RegularExpression = ""
        Me.ESPLTBName.Size = New System.Drawing.Size(450, 23)
        Me.ESPLTBName.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 188)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(145, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "State Code :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ESPLTBStateCode
        '
        Me.ESPLTBStateCode.BackColor = System.Drawing.Color.LightCyan
        Me.ESPLTBStateCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ESPLTBStateCode.CustomCharacterString = Nothing
        Me.ESPLTBStateCode.ErrorMessage = Nothing
        Me.ESPLTBStateCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ESPLTBStateCode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.ESPLTBStateCode.Location = New System.Drawing.Point(160, 185)
        Me.ESPLTBStateCode.MaxLength = 5
        Me.ESPLTBStateCode.Name = "ESPLTBStateCode"
        Me.ESPLTBStateCode.RegularExpression = ""
        Me.ESPLTBStateCode.Size = New System.Drawing.Size(76, 23)
        Me.ESPLTBStateCode.TabIndex = 6
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Purple
        Me.btnSave.Location = New System.Drawing.Point(160, 270)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(156, 39)
        Me.btnSave.TabIndex = 7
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
        Me.btnClose.Location = New System.Drawing.Point(322, 270)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(156, 39)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Beige
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ESPLTBAltercode)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.ESPLTBName)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ESPLTBStateCode)
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Location = New System.Drawing.Point(348, 225)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(637, 330)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'frmStateMaster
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
        Me.Name = "frmStateMaster"
        Me.Text = "State Master"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBAltercode As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBName As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBStateCode As ESPLTextBox.ESPLTextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
