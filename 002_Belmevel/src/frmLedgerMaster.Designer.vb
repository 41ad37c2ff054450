<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLedgerMaster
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
        Me.txtName = New ESPLTextBox.ESPLTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtAltercode = New ESPLTextBox.ESPLTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtGroup = New ESPLTextBox.ESPLTextBox()
        Me.lbxUnder = New System.Windows.Forms.ListBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtOpening = New ESPLTextBox.ESPLTextBox()
        Me.cmbDC = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtStatus = New ESPLTextBox.ESPLTextBox()
        Me.lblAcNo = New System.Windows.Forms.Label()
        Me.txtAcNo = New ESPLTextBox.ESPLTextBox()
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
        Me.Label3.Location = New System.Drawing.Point(150, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(500, 42)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Ledger Master"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(10, 103)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(145, 16)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Name :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.LightCyan
        Me.txtName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtName.CustomCharacterString = Nothing
        Me.txtName.ErrorMessage = Nothing
        Me.txtName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtName.Location = New System.Drawing.Point(160, 100)
        Me.txtName.Mandatory = True
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.RegularExpression = ""
        Me.txtName.Size = New System.Drawing.Size(519, 23)
        Me.txtName.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(10, 140)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(145, 16)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Code :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAltercode
        '
        Me.txtAltercode.BackColor = System.Drawing.Color.LightCyan
        Me.txtAltercode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAltercode.CustomCharacterString = Nothing
        Me.txtAltercode.ErrorMessage = Nothing
        Me.txtAltercode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAltercode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtAltercode.Location = New System.Drawing.Point(160, 137)
        Me.txtAltercode.MaxLength = 15
        Me.txtAltercode.Name = "txtAltercode"
        Me.txtAltercode.RegularExpression = ""
        Me.txtAltercode.Size = New System.Drawing.Size(175, 23)
        Me.txtAltercode.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(10, 177)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(145, 16)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "Group :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGroup
        '
        Me.txtGroup.BackColor = System.Drawing.Color.LightCyan
        Me.txtGroup.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGroup.CustomCharacterString = Nothing
        Me.txtGroup.ErrorMessage = Nothing
        Me.txtGroup.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGroup.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtGroup.Location = New System.Drawing.Point(160, 174)
        Me.txtGroup.MaxLength = 50
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.RegularExpression = ""
        Me.txtGroup.Size = New System.Drawing.Size(400, 23)
        Me.txtGroup.TabIndex = 6
        '
        'lbxUnder
        '
        Me.lbxUnder.BackColor = System.Drawing.Color.Beige
        Me.lbxUnder.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbxUnder.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbxUnder.ForeColor = System.Drawing.Color.Maroon
        Me.lbxUnder.FormattingEnabled = True
        Me.lbxUnder.ItemHeight = 16
        Me.lbxUnder.Location = New System.Drawing.Point(160, 204)
        Me.lbxUnder.Name = "lbxUnder"
        Me.lbxUnder.Size = New System.Drawing.Size(400, 68)
        Me.lbxUnder.TabIndex = 7
        Me.lbxUnder.TabStop = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(10, 282)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(145, 16)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Opening :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOpening
        '
        Me.txtOpening.AllowDecimalSeparator = True
        Me.txtOpening.BackColor = System.Drawing.Color.LightCyan
        Me.txtOpening.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtOpening.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Decimal
        Me.txtOpening.CustomCharacterString = Nothing
        Me.txtOpening.ErrorMessage = Nothing
        Me.txtOpening.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOpening.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtOpening.Location = New System.Drawing.Point(160, 279)
        Me.txtOpening.MaxLength = 12
        Me.txtOpening.Name = "txtOpening"
        Me.txtOpening.RegularExpression = ""
        Me.txtOpening.Size = New System.Drawing.Size(130, 23)
        Me.txtOpening.TabIndex = 9
        Me.txtOpening.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbDC
        '
        Me.cmbDC.BackColor = System.Drawing.Color.LightCyan
        Me.cmbDC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDC.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDC.ForeColor = System.Drawing.Color.DarkMagenta
        Me.cmbDC.FormattingEnabled = True
        Me.cmbDC.Items.AddRange(New Object() {"Dr", "Cr"})
        Me.cmbDC.Location = New System.Drawing.Point(295, 279)
        Me.cmbDC.Name = "cmbDC"
        Me.cmbDC.Size = New System.Drawing.Size(50, 24)
        Me.cmbDC.TabIndex = 10
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(10, 319)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(145, 16)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "Status :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStatus
        '
        Me.txtStatus.BackColor = System.Drawing.Color.LightCyan
        Me.txtStatus.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtStatus.CustomCharacterString = Nothing
        Me.txtStatus.ErrorMessage = Nothing
        Me.txtStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtStatus.Location = New System.Drawing.Point(160, 316)
        Me.txtStatus.MaxLength = 5
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.RegularExpression = ""
        Me.txtStatus.Size = New System.Drawing.Size(76, 23)
        Me.txtStatus.TabIndex = 12
        '
        'lblAcNo
        '
        Me.lblAcNo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcNo.Location = New System.Drawing.Point(10, 356)
        Me.lblAcNo.Name = "lblAcNo"
        Me.lblAcNo.Size = New System.Drawing.Size(145, 16)
        Me.lblAcNo.TabIndex = 13
        Me.lblAcNo.Text = "A/c No. :"
        Me.lblAcNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAcNo
        '
        Me.txtAcNo.BackColor = System.Drawing.Color.LightCyan
        Me.txtAcNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAcNo.CustomCharacterString = Nothing
        Me.txtAcNo.ErrorMessage = Nothing
        Me.txtAcNo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcNo.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtAcNo.Location = New System.Drawing.Point(160, 353)
        Me.txtAcNo.MaxLength = 50
        Me.txtAcNo.Name = "txtAcNo"
        Me.txtAcNo.RegularExpression = ""
        Me.txtAcNo.Size = New System.Drawing.Size(300, 23)
        Me.txtAcNo.TabIndex = 14
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Purple
        Me.btnSave.Location = New System.Drawing.Point(240, 398)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(156, 39)
        Me.btnSave.TabIndex = 15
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
        Me.btnClose.Location = New System.Drawing.Point(402, 398)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(156, 39)
        Me.btnClose.TabIndex = 16
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Beige
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtName)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtAltercode)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtGroup)
        Me.GroupBox1.Controls.Add(Me.lbxUnder)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtOpening)
        Me.GroupBox1.Controls.Add(Me.cmbDC)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtStatus)
        Me.GroupBox1.Controls.Add(Me.lblAcNo)
        Me.GroupBox1.Controls.Add(Me.txtAcNo)
        Me.GroupBox1.Controls.Add(Me.btnSave)
        Me.GroupBox1.Controls.Add(Me.btnClose)
        Me.GroupBox1.Location = New System.Drawing.Point(250, 120)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(800, 458)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        '
        'frmLedgerMaster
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
        Me.Name = "frmLedgerMaster"
        Me.Text = "Ledger Master"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtName As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtAltercode As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtGroup As ESPLTextBox.ESPLTextBox
    Friend WithEvents lbxUnder As System.Windows.Forms.ListBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtOpening As ESPLTextBox.ESPLTextBox
    Friend WithEvents cmbDC As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtStatus As ESPLTextBox.ESPLTextBox
    Friend WithEvents lblAcNo As System.Windows.Forms.Label
    Friend WithEvents txtAcNo As ESPLTextBox.ESPLTextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
