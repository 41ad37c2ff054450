<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHolidaysMaintenance
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.Grid = New HandledKeyGridView()
    Me.ESPLTBDesc = New ESPLTextBox.ESPLTextBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.btnNew = New System.Windows.Forms.Button()
    Me.btnEdit = New System.Windows.Forms.Button()
    Me.btnDelete = New System.Windows.Forms.Button()
    Me.btnExit = New System.Windows.Forms.Button()
    Me.btnOk = New System.Windows.Forms.Button()
    Me.btnCancel = New System.Windows.Forms.Button()
    Me.dtpDate = New System.Windows.Forms.DateTimePicker()
    Me.chkFixed = New System.Windows.Forms.CheckBox()
    Me.mDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Descp = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.hdt = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Fixed = New System.Windows.Forms.DataGridViewTextBoxColumn()
    CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Grid
    '
    Me.Grid.AllowUserToAddRows = False
    Me.Grid.AllowUserToDeleteRows = False
    Me.Grid.BackgroundColor = System.Drawing.Color.White
    Me.Grid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle1.BackColor = System.Drawing.Color.Maroon
    DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Yellow
    DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Navy
    DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Ivory
    DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
    Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.mDate, Me.Descp, Me.hdt, Me.Fixed})
    DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
    DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Grid.DefaultCellStyle = DataGridViewCellStyle4
    Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
    Me.Grid.GridColor = System.Drawing.Color.DarkKhaki
    Me.Grid.Location = New System.Drawing.Point(12, 12)
    Me.Grid.Name = "Grid"
    Me.Grid.RowHeadersVisible = False
    Me.Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.Grid.Size = New System.Drawing.Size(1082, 757)
    Me.Grid.TabIndex = 0
    '
    'ESPLTBDesc
    '
    Me.ESPLTBDesc.BackColor = System.Drawing.Color.LightCyan
    Me.ESPLTBDesc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.ESPLTBDesc.CustomCharacterString = Nothing
    Me.ESPLTBDesc.Enabled = False
    Me.ESPLTBDesc.ErrorMessage = Nothing
    Me.ESPLTBDesc.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ESPLTBDesc.ForeColor = System.Drawing.Color.DarkMagenta
    Me.ESPLTBDesc.Location = New System.Drawing.Point(150, 801)
    Me.ESPLTBDesc.Mandatory = True
    Me.ESPLTBDesc.MaxLength = 255
    Me.ESPLTBDesc.Name = "ESPLTBDesc"
    Me.ESPLTBDesc.RegularExpression = ""
    Me.ESPLTBDesc.Size = New System.Drawing.Size(857, 23)
    Me.ESPLTBDesc.TabIndex = 4
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.Color.Crimson
    Me.Label1.Location = New System.Drawing.Point(13, 780)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(42, 16)
    Me.Label1.TabIndex = 1
    Me.Label1.Text = "Date"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.ForeColor = System.Drawing.Color.Crimson
    Me.Label2.Location = New System.Drawing.Point(147, 780)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(90, 16)
    Me.Label2.TabIndex = 3
    Me.Label2.Text = "Description"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'btnNew
    '
    Me.btnNew.BackColor = System.Drawing.Color.White
    Me.btnNew.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnNew.ForeColor = System.Drawing.Color.Purple
    Me.btnNew.Location = New System.Drawing.Point(1122, 15)
    Me.btnNew.Name = "btnNew"
    Me.btnNew.Size = New System.Drawing.Size(137, 39)
    Me.btnNew.TabIndex = 7
    Me.btnNew.Text = "Add New (F9)"
    Me.btnNew.UseVisualStyleBackColor = False
    '
    'btnEdit
    '
    Me.btnEdit.BackColor = System.Drawing.Color.White
    Me.btnEdit.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnEdit.ForeColor = System.Drawing.Color.Purple
    Me.btnEdit.Location = New System.Drawing.Point(1122, 57)
    Me.btnEdit.Name = "btnEdit"
    Me.btnEdit.Size = New System.Drawing.Size(137, 39)
    Me.btnEdit.TabIndex = 8
    Me.btnEdit.Text = "Edit (F3)"
    Me.btnEdit.UseVisualStyleBackColor = False
    '
    'btnDelete
    '
    Me.btnDelete.BackColor = System.Drawing.Color.White
    Me.btnDelete.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnDelete.ForeColor = System.Drawing.Color.Purple
    Me.btnDelete.Location = New System.Drawing.Point(1122, 99)
    Me.btnDelete.Name = "btnDelete"
    Me.btnDelete.Size = New System.Drawing.Size(137, 39)
    Me.btnDelete.TabIndex = 9
    Me.btnDelete.Text = "&Delete"
    Me.btnDelete.UseVisualStyleBackColor = False
    '
    'btnExit
    '
    Me.btnExit.BackColor = System.Drawing.Color.White
    Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnExit.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnExit.ForeColor = System.Drawing.Color.Purple
    Me.btnExit.Location = New System.Drawing.Point(1122, 143)
    Me.btnExit.Name = "btnExit"
    Me.btnExit.Size = New System.Drawing.Size(137, 39)
    Me.btnExit.TabIndex = 10
    Me.btnExit.Text = "Exit"
    Me.btnExit.UseVisualStyleBackColor = False
    '
    'btnOk
    '
    Me.btnOk.BackColor = System.Drawing.Color.White
    Me.btnOk.Enabled = False
    Me.btnOk.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnOk.ForeColor = System.Drawing.Color.Purple
    Me.btnOk.Location = New System.Drawing.Point(814, 838)
    Me.btnOk.Name = "btnOk"
    Me.btnOk.Size = New System.Drawing.Size(137, 39)
    Me.btnOk.TabIndex = 5
    Me.btnOk.Text = "&Ok"
    Me.btnOk.UseVisualStyleBackColor = False
    '
    'btnCancel
    '
    Me.btnCancel.BackColor = System.Drawing.Color.White
    Me.btnCancel.Enabled = False
    Me.btnCancel.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnCancel.ForeColor = System.Drawing.Color.Purple
    Me.btnCancel.Location = New System.Drawing.Point(957, 838)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(137, 39)
    Me.btnCancel.TabIndex = 6
    Me.btnCancel.Text = "Ca&ncel"
    Me.btnCancel.UseVisualStyleBackColor = False
    '
    'dtpDate
    '
    Me.dtpDate.CustomFormat = "dd-MMM-yyyy"
    Me.dtpDate.Enabled = False
    Me.dtpDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
    Me.dtpDate.Location = New System.Drawing.Point(17, 801)
    Me.dtpDate.Name = "dtpDate"
    Me.dtpDate.ShowUpDown = True
    Me.dtpDate.Size = New System.Drawing.Size(127, 23)
    Me.dtpDate.TabIndex = 2
    '
    'chkFixed
    '
    Me.chkFixed.AutoSize = True
    Me.chkFixed.Enabled = False
    Me.chkFixed.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkFixed.ForeColor = System.Drawing.Color.Crimson
    Me.chkFixed.Location = New System.Drawing.Point(1024, 802)
    Me.chkFixed.Name = "chkFixed"
    Me.chkFixed.Size = New System.Drawing.Size(67, 20)
    Me.chkFixed.TabIndex = 11
    Me.chkFixed.Text = "Fixed"
    Me.chkFixed.UseVisualStyleBackColor = True
    '
    'mDate
    '
    Me.mDate.HeaderText = "Date"
    Me.mDate.Name = "mDate"
    Me.mDate.ReadOnly = True
    Me.mDate.Width = 150
    '
    'Descp
    '
    DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    Me.Descp.DefaultCellStyle = DataGridViewCellStyle3
    Me.Descp.HeaderText = "Description"
    Me.Descp.Name = "Descp"
    Me.Descp.ReadOnly = True
    Me.Descp.Width = 912
    '
    'hdt
    '
    Me.hdt.HeaderText = ""
    Me.hdt.Name = "hdt"
    Me.hdt.Visible = False
    '
    'Fixed
    '
    Me.Fixed.HeaderText = "Fixed"
    Me.Fixed.Name = "Fixed"
    Me.Fixed.Visible = False
    '
    'frmHolidaysMaintenance
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoScroll = True
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.CancelButton = Me.btnExit
    Me.ClientSize = New System.Drawing.Size(1282, 756)
    Me.ControlBox = False
    Me.Controls.Add(Me.chkFixed)
    Me.Controls.Add(Me.Grid)
    Me.Controls.Add(Me.dtpDate)
    Me.Controls.Add(Me.btnCancel)
    Me.Controls.Add(Me.btnOk)
    Me.Controls.Add(Me.btnExit)
    Me.Controls.Add(Me.btnDelete)
    Me.Controls.Add(Me.btnEdit)
    Me.Controls.Add(Me.btnNew)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.ESPLTBDesc)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
    Me.Name = "frmHolidaysMaintenance"
    Me.Text = "Holidays Maintenance"
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Grid As HandledKeyGridView
  Friend WithEvents ESPLTBDesc As ESPLTextBox.ESPLTextBox
  Friend WithEvents Label1 As Label
  Friend WithEvents Label2 As Label
  Friend WithEvents btnNew As Button
  Friend WithEvents btnEdit As Button
  Friend WithEvents btnDelete As Button
  Friend WithEvents btnExit As Button
  Friend WithEvents btnOk As Button
  Friend WithEvents btnCancel As Button
  Friend WithEvents dtpDate As DateTimePicker
  Friend WithEvents chkFixed As CheckBox
  Friend WithEvents mDate As DataGridViewTextBoxColumn
  Friend WithEvents Descp As DataGridViewTextBoxColumn
  Friend WithEvents hdt As DataGridViewTextBoxColumn
  Friend WithEvents Fixed As DataGridViewTextBoxColumn
End Class
