<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmSupportCategory
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Grid = New HandledKeyGridView()
        Me.Grcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gbSuppCat = New System.Windows.Forms.GroupBox()
        Me.gbMacID = New System.Windows.Forms.GroupBox()
        Me.btnMacIDClose = New System.Windows.Forms.Button()
        Me.btnMacIDSave = New System.Windows.Forms.Button()
        Me.txtMacID = New System.Windows.Forms.TextBox()
        Me.txtMacName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GridMacID = New HandledKeyGridView()
        Me.MacCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MacName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MacID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnMacIDDel = New System.Windows.Forms.Button()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSuppCat.SuspendLayout()
        Me.gbMacID.SuspendLayout()
        CType(Me.GridMacID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToOrderColumns = True
        Me.Grid.AllowUserToResizeColumns = False
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Grcode, Me.Grname})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle10
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.EnableHeadersVisualStyles = False
        Me.Grid.Location = New System.Drawing.Point(13, 36)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersVisible = False
        Me.Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(314, 685)
        Me.Grid.TabIndex = 0
        '
        'Grcode
        '
        Me.Grcode.HeaderText = "Code"
        Me.Grcode.Name = "Grcode"
        Me.Grcode.Width = 50
        '
        'Grname
        '
        Me.Grname.HeaderText = "NAME"
        Me.Grname.Name = "Grname"
        Me.Grname.Width = 245
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(72, 732)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(253, 22)
        Me.txtName.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(11, 735)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Name :"
        '
        'btnsave
        '
        Me.btnsave.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsave.ForeColor = System.Drawing.Color.Purple
        Me.btnsave.Location = New System.Drawing.Point(171, 760)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(70, 27)
        Me.btnsave.TabIndex = 2
        Me.btnsave.Text = "Save"
        Me.btnsave.UseVisualStyleBackColor = True
        '
        'btnclose
        '
        Me.btnclose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnclose.ForeColor = System.Drawing.Color.Purple
        Me.btnclose.Location = New System.Drawing.Point(247, 760)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(74, 27)
        Me.btnclose.TabIndex = 3
        Me.btnclose.Text = "Close"
        Me.btnclose.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Century", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Label2.Location = New System.Drawing.Point(16, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(310, 22)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "SUPPORT CATEGORY"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbSuppCat
        '
        Me.gbSuppCat.Controls.Add(Me.Grid)
        Me.gbSuppCat.Controls.Add(Me.Label2)
        Me.gbSuppCat.Controls.Add(Me.txtName)
        Me.gbSuppCat.Controls.Add(Me.btnclose)
        Me.gbSuppCat.Controls.Add(Me.Label1)
        Me.gbSuppCat.Controls.Add(Me.btnsave)
        Me.gbSuppCat.Location = New System.Drawing.Point(12, 2)
        Me.gbSuppCat.Name = "gbSuppCat"
        Me.gbSuppCat.Size = New System.Drawing.Size(340, 793)
        Me.gbSuppCat.TabIndex = 11
        Me.gbSuppCat.TabStop = False
        Me.gbSuppCat.Visible = False
        '
        'gbMacID
        '
        Me.gbMacID.Controls.Add(Me.btnMacIDDel)
        Me.gbMacID.Controls.Add(Me.btnMacIDClose)
        Me.gbMacID.Controls.Add(Me.btnMacIDSave)
        Me.gbMacID.Controls.Add(Me.txtMacID)
        Me.gbMacID.Controls.Add(Me.txtMacName)
        Me.gbMacID.Controls.Add(Me.Label5)
        Me.gbMacID.Controls.Add(Me.Label4)
        Me.gbMacID.Controls.Add(Me.GridMacID)
        Me.gbMacID.Controls.Add(Me.Label3)
        Me.gbMacID.Location = New System.Drawing.Point(359, 2)
        Me.gbMacID.Name = "gbMacID"
        Me.gbMacID.Size = New System.Drawing.Size(595, 793)
        Me.gbMacID.TabIndex = 12
        Me.gbMacID.TabStop = False
        Me.gbMacID.Visible = False
        '
        'btnMacIDClose
        '
        Me.btnMacIDClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnMacIDClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacIDClose.ForeColor = System.Drawing.Color.Purple
        Me.btnMacIDClose.Location = New System.Drawing.Point(512, 759)
        Me.btnMacIDClose.Name = "btnMacIDClose"
        Me.btnMacIDClose.Size = New System.Drawing.Size(74, 27)
        Me.btnMacIDClose.TabIndex = 16
        Me.btnMacIDClose.Text = "Close"
        Me.btnMacIDClose.UseVisualStyleBackColor = True
        '
        'btnMacIDSave
        '
        Me.btnMacIDSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacIDSave.ForeColor = System.Drawing.Color.Purple
        Me.btnMacIDSave.Location = New System.Drawing.Point(436, 760)
        Me.btnMacIDSave.Name = "btnMacIDSave"
        Me.btnMacIDSave.Size = New System.Drawing.Size(70, 27)
        Me.btnMacIDSave.TabIndex = 15
        Me.btnMacIDSave.Text = "Save"
        Me.btnMacIDSave.UseVisualStyleBackColor = True
        '
        'txtMacID
        '
        Me.txtMacID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMacID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMacID.Location = New System.Drawing.Point(329, 732)
        Me.txtMacID.Name = "txtMacID"
        Me.txtMacID.Size = New System.Drawing.Size(253, 22)
        Me.txtMacID.TabIndex = 14
        '
        'txtMacName
        '
        Me.txtMacName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMacName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMacName.Location = New System.Drawing.Point(70, 732)
        Me.txtMacName.Name = "txtMacName"
        Me.txtMacName.Size = New System.Drawing.Size(223, 22)
        Me.txtMacName.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(298, 735)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "ID :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(10, 735)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Name :"
        '
        'GridMacID
        '
        Me.GridMacID.AllowUserToAddRows = False
        Me.GridMacID.AllowUserToDeleteRows = False
        Me.GridMacID.AllowUserToOrderColumns = True
        Me.GridMacID.AllowUserToResizeColumns = False
        Me.GridMacID.AllowUserToResizeRows = False
        Me.GridMacID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridMacID.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridMacID.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.GridMacID.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridMacID.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MacCode, Me.MacName, Me.MacID})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridMacID.DefaultCellStyle = DataGridViewCellStyle12
        Me.GridMacID.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GridMacID.EnableHeadersVisualStyles = False
        Me.GridMacID.Location = New System.Drawing.Point(13, 36)
        Me.GridMacID.MultiSelect = False
        Me.GridMacID.Name = "GridMacID"
        Me.GridMacID.RowHeadersVisible = False
        Me.GridMacID.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridMacID.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridMacID.Size = New System.Drawing.Size(569, 685)
        Me.GridMacID.TabIndex = 7
        '
        'MacCode
        '
        Me.MacCode.HeaderText = "Code"
        Me.MacCode.Name = "MacCode"
        Me.MacCode.Width = 50
        '
        'MacName
        '
        Me.MacName.HeaderText = "MacName"
        Me.MacName.Name = "MacName"
        Me.MacName.Width = 250
        '
        'MacID
        '
        Me.MacID.HeaderText = "MacID"
        Me.MacID.Name = "MacID"
        Me.MacID.Width = 250
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Century", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Purple
        Me.Label3.Location = New System.Drawing.Point(15, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(515, 22)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "MacID Master"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMacIDDel
        '
        Me.btnMacIDDel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMacIDDel.ForeColor = System.Drawing.Color.Purple
        Me.btnMacIDDel.Location = New System.Drawing.Point(153, 760)
        Me.btnMacIDDel.Name = "btnMacIDDel"
        Me.btnMacIDDel.Size = New System.Drawing.Size(75, 27)
        Me.btnMacIDDel.TabIndex = 17
        Me.btnMacIDDel.Text = "Delete"
        Me.btnMacIDDel.UseVisualStyleBackColor = True
        '
        'FrmSupportCategory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.CancelButton = Me.btnclose
        Me.ClientSize = New System.Drawing.Size(972, 800)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbMacID)
        Me.Controls.Add(Me.gbSuppCat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmSupportCategory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Support Category"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSuppCat.ResumeLayout(False)
        Me.gbSuppCat.PerformLayout()
        Me.gbMacID.ResumeLayout(False)
        Me.gbMacID.PerformLayout()
        CType(Me.GridMacID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grid As HandledKeyGridView
    Friend WithEvents txtName As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btnsave As Button
    Friend WithEvents btnclose As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Grcode As DataGridViewTextBoxColumn
    Friend WithEvents Grname As DataGridViewTextBoxColumn
    Friend WithEvents gbSuppCat As GroupBox
    Friend WithEvents gbMacID As GroupBox
    Friend WithEvents GridMacID As HandledKeyGridView
    Friend WithEvents Label3 As Label
    Friend WithEvents MacCode As DataGridViewTextBoxColumn
    Friend WithEvents MacName As DataGridViewTextBoxColumn
    Friend WithEvents MacID As DataGridViewTextBoxColumn
    Friend WithEvents btnMacIDClose As Button
    Friend WithEvents btnMacIDSave As Button
    Friend WithEvents txtMacID As TextBox
    Friend WithEvents txtMacName As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents btnMacIDDel As Button
End Class
