<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAreaSearch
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gbFilters = New System.Windows.Forms.GroupBox()
        Me.btnCity = New System.Windows.Forms.Button()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.mname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.maltercode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.City = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mrec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mtag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrPin1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrPin2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BasicAMC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NodeAMC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbFilters.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Purple
        Me.btnClose.Location = New System.Drawing.Point(505, 809)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(156, 39)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.White
        Me.btnDelete.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Purple
        Me.btnDelete.Location = New System.Drawing.Point(343, 809)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(156, 39)
        Me.btnDelete.TabIndex = 7
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'btnEdit
        '
        Me.btnEdit.BackColor = System.Drawing.Color.White
        Me.btnEdit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEdit.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.ForeColor = System.Drawing.Color.Purple
        Me.btnEdit.Location = New System.Drawing.Point(180, 809)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(156, 39)
        Me.btnEdit.TabIndex = 6
        Me.btnEdit.Text = "Edit (F3)"
        Me.btnEdit.UseVisualStyleBackColor = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.White
        Me.btnAdd.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Purple
        Me.btnAdd.Location = New System.Drawing.Point(18, 809)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(156, 39)
        Me.btnAdd.TabIndex = 5
        Me.btnAdd.Text = "New (F9)"
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.ForeColor = System.Drawing.Color.DarkOrchid
        Me.lblCode.Location = New System.Drawing.Point(898, 771)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(56, 16)
        Me.lblCode.TabIndex = 4
        Me.lblCode.Text = "Label3"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Black
        Me.lblStatus.Location = New System.Drawing.Point(15, 771)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(55, 16)
        Me.lblStatus.TabIndex = 3
        Me.lblStatus.Text = "Status"
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.White
        Me.txtSearch.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.ForeColor = System.Drawing.Color.Maroon
        Me.txtSearch.Location = New System.Drawing.Point(18, 46)
        Me.txtSearch.MaxLength = 50
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(1236, 23)
        Me.txtSearch.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label1.Location = New System.Drawing.Point(14, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select Area"
        '
        'gbFilters
        '
        Me.gbFilters.BackColor = System.Drawing.Color.DarkSlateGray
        Me.gbFilters.Controls.Add(Me.btnCity)
        Me.gbFilters.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbFilters.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbFilters.Location = New System.Drawing.Point(936, 798)
        Me.gbFilters.Name = "gbFilters"
        Me.gbFilters.Size = New System.Drawing.Size(318, 73)
        Me.gbFilters.TabIndex = 9
        Me.gbFilters.TabStop = False
        Me.gbFilters.Text = "Filters"
        '
        'btnCity
        '
        Me.btnCity.BackColor = System.Drawing.Color.SteelBlue
        Me.btnCity.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnCity.FlatAppearance.BorderSize = 3
        Me.btnCity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCity.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCity.ForeColor = System.Drawing.Color.White
        Me.btnCity.Location = New System.Drawing.Point(101, 21)
        Me.btnCity.Name = "btnCity"
        Me.btnCity.Size = New System.Drawing.Size(156, 39)
        Me.btnCity.TabIndex = 0
        Me.btnCity.Text = "&City"
        Me.btnCity.UseVisualStyleBackColor = False
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeColumns = False
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.mname, Me.maltercode, Me.City, Me.mcode, Me.Mrec, Me.Mtag, Me.GrPin1, Me.GrPin2, Me.BasicAMC, Me.NodeAMC})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle10
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Grid.EnableHeadersVisualStyles = False
        Me.Grid.GridColor = System.Drawing.Color.Black
        Me.Grid.Location = New System.Drawing.Point(18, 80)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersVisible = False
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(1236, 688)
        Me.Grid.TabIndex = 10
        '
        'mname
        '
        Me.mname.HeaderText = "Name"
        Me.mname.Name = "mname"
        Me.mname.Width = 300
        '
        'maltercode
        '
        Me.maltercode.HeaderText = "Alter Code"
        Me.maltercode.Name = "maltercode"
        Me.maltercode.Width = 150
        '
        'City
        '
        Me.City.HeaderText = "City"
        Me.City.Name = "City"
        Me.City.Width = 385
        '
        'mcode
        '
        Me.mcode.HeaderText = "code"
        Me.mcode.MinimumWidth = 2
        Me.mcode.Name = "mcode"
        Me.mcode.Visible = False
        Me.mcode.Width = 2
        '
        'Mrec
        '
        Me.Mrec.HeaderText = "REC"
        Me.Mrec.MinimumWidth = 2
        Me.Mrec.Name = "Mrec"
        Me.Mrec.Visible = False
        Me.Mrec.Width = 2
        '
        'Mtag
        '
        Me.Mtag.HeaderText = "Tag"
        Me.Mtag.MinimumWidth = 2
        Me.Mtag.Name = "Mtag"
        Me.Mtag.Width = 2
        '
        'GrPin1
        '
        Me.GrPin1.HeaderText = "Pincode1"
        Me.GrPin1.Name = "GrPin1"
        Me.GrPin1.Width = 80
        '
        'GrPin2
        '
        Me.GrPin2.HeaderText = "Pincode2"
        Me.GrPin2.Name = "GrPin2"
        Me.GrPin2.Width = 80
        '
        'BasicAMC
        '
        Me.BasicAMC.HeaderText = "Basic AMC"
        Me.BasicAMC.Name = "BasicAMC"
        Me.BasicAMC.Width = 110
        '
        'NodeAMC
        '
        Me.NodeAMC.HeaderText = "Node AMC"
        Me.NodeAMC.Name = "NodeAMC"
        Me.NodeAMC.Width = 110
        '
        'frmAreaSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1282, 756)
        Me.ControlBox = False
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.gbFilters)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmAreaSearch"
        Me.Text = "Area Search"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gbFilters.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnClose As Button
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnEdit As Button
    Friend WithEvents btnAdd As Button
    Friend WithEvents lblCode As Label
    Friend WithEvents lblStatus As Label
    Friend WithEvents txtSearch As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents gbFilters As GroupBox
    Friend WithEvents btnCity As Button
    Friend WithEvents Grid As DataGridView
    Friend WithEvents mname As DataGridViewTextBoxColumn
    Friend WithEvents maltercode As DataGridViewTextBoxColumn
    Friend WithEvents City As DataGridViewTextBoxColumn
    Friend WithEvents mcode As DataGridViewTextBoxColumn
    Friend WithEvents Mrec As DataGridViewTextBoxColumn
    Friend WithEvents Mtag As DataGridViewTextBoxColumn
    Friend WithEvents GrPin1 As DataGridViewTextBoxColumn
    Friend WithEvents GrPin2 As DataGridViewTextBoxColumn
    Friend WithEvents BasicAMC As DataGridViewTextBoxColumn
    Friend WithEvents NodeAMC As DataGridViewTextBoxColumn
End Class
