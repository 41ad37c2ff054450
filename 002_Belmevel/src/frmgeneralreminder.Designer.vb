<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmgeneralreminder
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.dtp1 = New System.Windows.Forms.DateTimePicker
        Me.txtinterval = New ESPLTextBox.ESPLTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdcancel = New System.Windows.Forms.Button
        Me.cmdsave = New System.Windows.Forms.Button
        Me.txtstatus = New ESPLTextBox.ESPLTextBox
        Me.txtaltercode = New ESPLTextBox.ESPLTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtname = New ESPLTextBox.ESPLTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Purple
        Me.Label1.Location = New System.Drawing.Point(292, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(369, 54)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "GENERAL REMINDER"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Beige
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.dtp1)
        Me.GroupBox1.Controls.Add(Me.txtinterval)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmdcancel)
        Me.GroupBox1.Controls.Add(Me.cmdsave)
        Me.GroupBox1.Controls.Add(Me.txtstatus)
        Me.GroupBox1.Controls.Add(Me.txtaltercode)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtname)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(166, 135)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(953, 363)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(35, 227)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 23)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Reminder Date"
        '
        'dtp1
        '
        Me.dtp1.CalendarFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp1.CustomFormat = "dd-MMM-yy"
        Me.dtp1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp1.Location = New System.Drawing.Point(158, 224)
        Me.dtp1.Name = "dtp1"
        Me.dtp1.Size = New System.Drawing.Size(135, 23)
        Me.dtp1.TabIndex = 9
        '
        'txtinterval
        '
        Me.txtinterval.BackColor = System.Drawing.Color.LightCyan
        Me.txtinterval.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtinterval.CheckKey = ESPLTextBox.ESPLTextBox._CheckKey.Numbers
        Me.txtinterval.CustomCharacterString = Nothing
        Me.txtinterval.DateSeparator = ESPLTextBox.ESPLTextBox._DateSeparator.DefaultSeparator
        Me.txtinterval.ErrorMessage = Nothing
        Me.txtinterval.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinterval.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtinterval.Location = New System.Drawing.Point(426, 223)
        Me.txtinterval.Name = "txtinterval"
        Me.txtinterval.RegularExpression = ""
        Me.txtinterval.Size = New System.Drawing.Size(39, 23)
        Me.txtinterval.TabIndex = 11
        Me.txtinterval.Text = "0"
        Me.txtinterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(326, 227)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 23)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Extension"
        '
        'cmdcancel
        '
        Me.cmdcancel.BackColor = System.Drawing.Color.White
        Me.cmdcancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdcancel.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdcancel.ForeColor = System.Drawing.Color.Purple
        Me.cmdcancel.Location = New System.Drawing.Point(477, 315)
        Me.cmdcancel.Name = "cmdcancel"
        Me.cmdcancel.Size = New System.Drawing.Size(156, 39)
        Me.cmdcancel.TabIndex = 13
        Me.cmdcancel.Text = "Cancel"
        Me.cmdcancel.UseVisualStyleBackColor = False
        '
        'cmdsave
        '
        Me.cmdsave.BackColor = System.Drawing.Color.White
        Me.cmdsave.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsave.ForeColor = System.Drawing.Color.Purple
        Me.cmdsave.Location = New System.Drawing.Point(315, 315)
        Me.cmdsave.Name = "cmdsave"
        Me.cmdsave.Size = New System.Drawing.Size(156, 39)
        Me.cmdsave.TabIndex = 12
        Me.cmdsave.Text = "&Save"
        Me.cmdsave.UseVisualStyleBackColor = False
        '
        'txtstatus
        '
        Me.txtstatus.BackColor = System.Drawing.Color.LightCyan
        Me.txtstatus.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtstatus.CustomCharacterString = Nothing
        Me.txtstatus.ErrorMessage = Nothing
        Me.txtstatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstatus.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtstatus.Location = New System.Drawing.Point(107, 183)
        Me.txtstatus.MaxLength = 2
        Me.txtstatus.Name = "txtstatus"
        Me.txtstatus.RegularExpression = ""
        Me.txtstatus.Size = New System.Drawing.Size(35, 23)
        Me.txtstatus.TabIndex = 7
        '
        'txtaltercode
        '
        Me.txtaltercode.BackColor = System.Drawing.Color.LightCyan
        Me.txtaltercode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtaltercode.CustomCharacterString = Nothing
        Me.txtaltercode.ErrorMessage = Nothing
        Me.txtaltercode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtaltercode.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtaltercode.Location = New System.Drawing.Point(107, 144)
        Me.txtaltercode.MaxLength = 10
        Me.txtaltercode.Name = "txtaltercode"
        Me.txtaltercode.RegularExpression = ""
        Me.txtaltercode.Size = New System.Drawing.Size(104, 23)
        Me.txtaltercode.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(35, 183)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Status"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(35, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Code"
        '
        'txtname
        '
        Me.txtname.BackColor = System.Drawing.Color.LightCyan
        Me.txtname.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtname.CustomCharacterString = Nothing
        Me.txtname.ErrorMessage = Nothing
        Me.txtname.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtname.ForeColor = System.Drawing.Color.DarkMagenta
        Me.txtname.Location = New System.Drawing.Point(107, 102)
        Me.txtname.MaxLength = 100
        Me.txtname.Name = "txtname"
        Me.txtname.RegularExpression = ""
        Me.txtname.Size = New System.Drawing.Size(815, 23)
        Me.txtname.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(35, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Name"
        '
        'frmgeneralreminder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelButton = Me.cmdcancel
        Me.ClientSize = New System.Drawing.Size(1284, 750)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmgeneralreminder"
        Me.Text = "General Reminder"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtstatus As ESPLTextBox.ESPLTextBox
    Friend WithEvents txtaltercode As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtname As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdcancel As System.Windows.Forms.Button
    Friend WithEvents cmdsave As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtinterval As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtp1 As System.Windows.Forms.DateTimePicker
End Class
