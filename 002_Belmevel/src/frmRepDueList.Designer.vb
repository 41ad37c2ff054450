<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRepDueList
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
        Me.btnArea = New System.Windows.Forms.Button()
        Me.lblArea = New System.Windows.Forms.Label()
        Me.btnCity = New System.Windows.Forms.Button()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.btnDealer = New System.Windows.Forms.Button()
        Me.lblDealer = New System.Windows.Forms.Label()
        Me.btnSMan = New System.Windows.Forms.Button()
        Me.lblSMan = New System.Windows.Forms.Label()
        Me.btnType = New System.Windows.Forms.Button()
        Me.lblType = New System.Windows.Forms.Label()
        Me.chkDate = New System.Windows.Forms.CheckBox()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.chkClearDues = New System.Windows.Forms.CheckBox()
        Me.btnShow = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Label2.Location = New System.Drawing.Point(560, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 29)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "DUE LIST"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Beige
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnArea)
        Me.Panel1.Controls.Add(Me.lblArea)
        Me.Panel1.Controls.Add(Me.btnCity)
        Me.Panel1.Controls.Add(Me.lblCity)
        Me.Panel1.Controls.Add(Me.btnDealer)
        Me.Panel1.Controls.Add(Me.lblDealer)
        Me.Panel1.Controls.Add(Me.btnSMan)
        Me.Panel1.Controls.Add(Me.lblSMan)
        Me.Panel1.Controls.Add(Me.btnType)
        Me.Panel1.Controls.Add(Me.lblType)
        Me.Panel1.Controls.Add(Me.chkDate)
        Me.Panel1.Controls.Add(Me.dtpFrom)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.dtpTo)
        Me.Panel1.Controls.Add(Me.chkClearDues)
        Me.Panel1.Controls.Add(Me.btnShow)
        Me.Panel1.Controls.Add(Me.btnClear)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Location = New System.Drawing.Point(337, 126)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(600, 400)
        Me.Panel1.TabIndex = 1
        '
        'btnArea
        '
        Me.btnArea.BackColor = System.Drawing.Color.SteelBlue
        Me.btnArea.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArea.ForeColor = System.Drawing.Color.White
        Me.btnArea.Location = New System.Drawing.Point(20, 20)
        Me.btnArea.Name = "btnArea"
        Me.btnArea.Size = New System.Drawing.Size(130, 30)
        Me.btnArea.TabIndex = 2
        Me.btnArea.Text = "&Area"
        Me.btnArea.UseVisualStyleBackColor = False
        '
        'lblArea
        '
        Me.lblArea.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArea.ForeColor = System.Drawing.Color.Blue
        Me.lblArea.Location = New System.Drawing.Point(165, 26)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(400, 18)
        Me.lblArea.TabIndex = 3
        Me.lblArea.Text = "ALL"
        '
        'btnCity
        '
        Me.btnCity.BackColor = System.Drawing.Color.SteelBlue
        Me.btnCity.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCity.ForeColor = System.Drawing.Color.White
        Me.btnCity.Location = New System.Drawing.Point(20, 62)
        Me.btnCity.Name = "btnCity"
        Me.btnCity.Size = New System.Drawing.Size(130, 30)
        Me.btnCity.TabIndex = 4
        Me.btnCity.Text = "&City"
        Me.btnCity.UseVisualStyleBackColor = False
        '
        'lblCity
        '
        Me.lblCity.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.ForeColor = System.Drawing.Color.Blue
        Me.lblCity.Location = New System.Drawing.Point(165, 68)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(400, 18)
        Me.lblCity.TabIndex = 5
        Me.lblCity.Text = "ALL"
        '
        'btnDealer
        '
        Me.btnDealer.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDealer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDealer.ForeColor = System.Drawing.Color.White
        Me.btnDealer.Location = New System.Drawing.Point(20, 104)
        Me.btnDealer.Name = "btnDealer"
        Me.btnDealer.Size = New System.Drawing.Size(130, 30)
        Me.btnDealer.TabIndex = 6
        Me.btnDealer.Text = "&Dealer"
        Me.btnDealer.UseVisualStyleBackColor = False
        '
        'lblDealer
        '
        Me.lblDealer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDealer.ForeColor = System.Drawing.Color.Blue
        Me.lblDealer.Location = New System.Drawing.Point(165, 110)
        Me.lblDealer.Name = "lblDealer"
        Me.lblDealer.Size = New System.Drawing.Size(400, 18)
        Me.lblDealer.TabIndex = 7
        Me.lblDealer.Text = "ALL"
        '
        'btnSMan
        '
        Me.btnSMan.BackColor = System.Drawing.Color.SteelBlue
        Me.btnSMan.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSMan.ForeColor = System.Drawing.Color.White
        Me.btnSMan.Location = New System.Drawing.Point(20, 146)
        Me.btnSMan.Name = "btnSMan"
        Me.btnSMan.Size = New System.Drawing.Size(130, 30)
        Me.btnSMan.TabIndex = 8
        Me.btnSMan.Text = "Sales&man"
        Me.btnSMan.UseVisualStyleBackColor = False
        '
        'lblSMan
        '
        Me.lblSMan.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSMan.ForeColor = System.Drawing.Color.Blue
        Me.lblSMan.Location = New System.Drawing.Point(165, 152)
        Me.lblSMan.Name = "lblSMan"
        Me.lblSMan.Size = New System.Drawing.Size(400, 18)
        Me.lblSMan.TabIndex = 9
        Me.lblSMan.Text = "ALL"
        '
        'btnType
        '
        Me.btnType.BackColor = System.Drawing.Color.SteelBlue
        Me.btnType.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnType.ForeColor = System.Drawing.Color.White
        Me.btnType.Location = New System.Drawing.Point(20, 188)
        Me.btnType.Name = "btnType"
        Me.btnType.Size = New System.Drawing.Size(130, 30)
        Me.btnType.TabIndex = 10
        Me.btnType.Text = "&Type"
        Me.btnType.UseVisualStyleBackColor = False
        '
        'lblType
        '
        Me.lblType.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.ForeColor = System.Drawing.Color.Blue
        Me.lblType.Location = New System.Drawing.Point(165, 194)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(400, 18)
        Me.lblType.TabIndex = 11
        Me.lblType.Text = "ALL"
        '
        'chkDate
        '
        Me.chkDate.AutoSize = True
        Me.chkDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDate.Location = New System.Drawing.Point(20, 234)
        Me.chkDate.Name = "chkDate"
        Me.chkDate.Size = New System.Drawing.Size(130, 20)
        Me.chkDate.TabIndex = 12
        Me.chkDate.Text = "Bill &Date"
        Me.chkDate.UseVisualStyleBackColor = True
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = "dd-MMM-yyyy"
        Me.dtpFrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrom.Location = New System.Drawing.Point(165, 232)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(140, 23)
        Me.dtpFrom.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(315, 236)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 18)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "To"
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = "dd-MMM-yyyy"
        Me.dtpTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.Location = New System.Drawing.Point(350, 232)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(140, 23)
        Me.dtpTo.TabIndex = 15
        '
        'chkClearDues
        '
        Me.chkClearDues.AutoSize = True
        Me.chkClearDues.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClearDues.Location = New System.Drawing.Point(20, 272)
        Me.chkClearDues.Name = "chkClearDues"
        Me.chkClearDues.Size = New System.Drawing.Size(250, 20)
        Me.chkClearDues.TabIndex = 16
        Me.chkClearDues.Text = "Clear Cash Challans"
        Me.chkClearDues.UseVisualStyleBackColor = True
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.White
        Me.btnShow.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShow.ForeColor = System.Drawing.Color.Purple
        Me.btnShow.Location = New System.Drawing.Point(120, 322)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(102, 33)
        Me.btnShow.TabIndex = 17
        Me.btnShow.Text = "S&how"
        Me.btnShow.UseVisualStyleBackColor = False
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.White
        Me.btnClear.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ForeColor = System.Drawing.Color.Purple
        Me.btnClear.Location = New System.Drawing.Point(240, 322)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(102, 33)
        Me.btnClear.TabIndex = 18
        Me.btnClear.Text = "C&lear"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Purple
        Me.btnClose.Location = New System.Drawing.Point(360, 322)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(102, 33)
        Me.btnClose.TabIndex = 19
        Me.btnClose.Text = "E&xit"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'frmRepDueList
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
        Me.Name = "frmRepDueList"
        Me.Text = "Due List"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnArea As System.Windows.Forms.Button
    Friend WithEvents lblArea As System.Windows.Forms.Label
    Friend WithEvents btnCity As System.Windows.Forms.Button
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents btnDealer As System.Windows.Forms.Button
    Friend WithEvents lblDealer As System.Windows.Forms.Label
    Friend WithEvents btnSMan As System.Windows.Forms.Button
    Friend WithEvents lblSMan As System.Windows.Forms.Label
    Friend WithEvents btnType As System.Windows.Forms.Button
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents chkDate As System.Windows.Forms.CheckBox
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkClearDues As System.Windows.Forms.CheckBox
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
