<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGroupDisplay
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
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.lblGroup = New System.Windows.Forms.Label()
    Me.lblUnder = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.lblTillDate = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Grid = New HandledKeyGridView()
    Me.lblItems = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.lblDebit = New System.Windows.Forms.Label()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.lblCredit = New System.Windows.Forms.Label()
    Me.lblGroupCredit = New System.Windows.Forms.Label()
    Me.lblGroupDebit = New System.Windows.Forms.Label()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.btnPrint = New System.Windows.Forms.Button()
    Me.btnClose = New System.Windows.Forms.Button()
    CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.Color.NavajoWhite
    Me.Label1.Location = New System.Drawing.Point(12, 9)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(51, 19)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "Group"
    '
    'lblGroup
    '
    Me.lblGroup.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblGroup.ForeColor = System.Drawing.Color.NavajoWhite
    Me.lblGroup.Location = New System.Drawing.Point(64, 9)
    Me.lblGroup.Name = "lblGroup"
    Me.lblGroup.Size = New System.Drawing.Size(343, 22)
    Me.lblGroup.TabIndex = 1
    Me.lblGroup.Text = "Group"
    '
    'lblUnder
    '
    Me.lblUnder.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblUnder.ForeColor = System.Drawing.Color.NavajoWhite
    Me.lblUnder.Location = New System.Drawing.Point(577, 9)
    Me.lblUnder.Name = "lblUnder"
    Me.lblUnder.Size = New System.Drawing.Size(343, 22)
    Me.lblUnder.TabIndex = 3
    Me.lblUnder.Text = "Under"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.ForeColor = System.Drawing.Color.NavajoWhite
    Me.Label3.Location = New System.Drawing.Point(525, 9)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(50, 19)
    Me.Label3.TabIndex = 2
    Me.Label3.Text = "Under"
    '
    'lblTillDate
    '
    Me.lblTillDate.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTillDate.ForeColor = System.Drawing.Color.NavajoWhite
    Me.lblTillDate.Location = New System.Drawing.Point(1113, 9)
    Me.lblTillDate.Name = "lblTillDate"
    Me.lblTillDate.Size = New System.Drawing.Size(96, 22)
    Me.lblTillDate.TabIndex = 5
    Me.lblTillDate.Text = "TillDate"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.ForeColor = System.Drawing.Color.NavajoWhite
    Me.Label4.Location = New System.Drawing.Point(1045, 9)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(68, 19)
    Me.Label4.TabIndex = 4
    Me.Label4.Text = "Till Date"
    '
    'Grid
    '
    Me.Grid.AllowUserToAddRows = False
    Me.Grid.AllowUserToDeleteRows = False
    Me.Grid.BackgroundColor = System.Drawing.Color.DarkSlateBlue
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
    Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Grid.DefaultCellStyle = DataGridViewCellStyle2
    Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
    ' Mono starts editing on a click or key despite EditProgrammatically; read-only keeps
    ' the keys for the form, as on Windows.
    Me.Grid.ReadOnly = True
    Me.Grid.Location = New System.Drawing.Point(12, 37)
    Me.Grid.MultiSelect = False
    Me.Grid.Name = "Grid"
    DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle3.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.Grid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
    Me.Grid.RowHeadersVisible = False
    Me.Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    Me.Grid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.Grid.Size = New System.Drawing.Size(1254, 732)
    Me.Grid.TabIndex = 6
    '
    'lblItems
    '
    Me.lblItems.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblItems.ForeColor = System.Drawing.Color.NavajoWhite
    Me.lblItems.Location = New System.Drawing.Point(13, 785)
    Me.lblItems.Name = "lblItems"
    Me.lblItems.Size = New System.Drawing.Size(53, 22)
    Me.lblItems.TabIndex = 8
    Me.lblItems.Text = "Items"
    Me.lblItems.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label6
    '
    Me.Label6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label6.ForeColor = System.Drawing.Color.NavajoWhite
    Me.Label6.Location = New System.Drawing.Point(67, 785)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(59, 22)
    Me.Label6.TabIndex = 7
    Me.Label6.Text = "Item(s)"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblDebit
    '
    Me.lblDebit.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblDebit.ForeColor = System.Drawing.Color.NavajoWhite
    Me.lblDebit.Location = New System.Drawing.Point(646, 785)
    Me.lblDebit.Name = "lblDebit"
    Me.lblDebit.Size = New System.Drawing.Size(300, 22)
    Me.lblDebit.TabIndex = 10
    Me.lblDebit.Text = "Debit"
    Me.lblDebit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label7.ForeColor = System.Drawing.Color.NavajoWhite
    Me.Label7.Location = New System.Drawing.Point(594, 785)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(43, 19)
    Me.Label7.TabIndex = 9
    Me.Label7.Text = "Total"
    '
    'lblCredit
    '
    Me.lblCredit.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblCredit.ForeColor = System.Drawing.Color.NavajoWhite
    Me.lblCredit.Location = New System.Drawing.Point(952, 785)
    Me.lblCredit.Name = "lblCredit"
    Me.lblCredit.Size = New System.Drawing.Size(300, 22)
    Me.lblCredit.TabIndex = 11
    Me.lblCredit.Text = "Credit"
    Me.lblCredit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lblGroupCredit
    '
    Me.lblGroupCredit.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblGroupCredit.ForeColor = System.Drawing.Color.NavajoWhite
    Me.lblGroupCredit.Location = New System.Drawing.Point(952, 807)
    Me.lblGroupCredit.Name = "lblGroupCredit"
    Me.lblGroupCredit.Size = New System.Drawing.Size(300, 22)
    Me.lblGroupCredit.TabIndex = 14
    Me.lblGroupCredit.Text = "Credit"
    Me.lblGroupCredit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lblGroupDebit
    '
    Me.lblGroupDebit.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblGroupDebit.ForeColor = System.Drawing.Color.NavajoWhite
    Me.lblGroupDebit.Location = New System.Drawing.Point(646, 807)
    Me.lblGroupDebit.Name = "lblGroupDebit"
    Me.lblGroupDebit.Size = New System.Drawing.Size(300, 22)
    Me.lblGroupDebit.TabIndex = 13
    Me.lblGroupDebit.Text = "Debit"
    Me.lblGroupDebit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label9.ForeColor = System.Drawing.Color.NavajoWhite
    Me.Label9.Location = New System.Drawing.Point(529, 804)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(109, 19)
    Me.Label9.TabIndex = 12
    Me.Label9.Text = "Group Balance"
    '
    'btnPrint
    '
    Me.btnPrint.BackColor = System.Drawing.Color.Azure
    Me.btnPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnPrint.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnPrint.ForeColor = System.Drawing.Color.DarkBlue
    Me.btnPrint.Location = New System.Drawing.Point(1049, 840)
    Me.btnPrint.Name = "btnPrint"
    Me.btnPrint.Size = New System.Drawing.Size(105, 37)
    Me.btnPrint.TabIndex = 16
    Me.btnPrint.Text = "Print (F7)"
    Me.btnPrint.UseVisualStyleBackColor = False
    '
    'btnClose
    '
    Me.btnClose.BackColor = System.Drawing.Color.Azure
    Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnClose.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnClose.ForeColor = System.Drawing.Color.DarkBlue
    Me.btnClose.Location = New System.Drawing.Point(1154, 840)
    Me.btnClose.Name = "btnClose"
    Me.btnClose.Size = New System.Drawing.Size(94, 37)
    Me.btnClose.TabIndex = 15
    Me.btnClose.Text = "Close"
    Me.btnClose.UseVisualStyleBackColor = False
    '
    'frmGroupDisplay
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoScroll = True
    Me.BackColor = System.Drawing.Color.DarkSlateBlue
    Me.CancelButton = Me.btnClose
    Me.ClientSize = New System.Drawing.Size(1282, 756)
    Me.ControlBox = False
    Me.Controls.Add(Me.btnPrint)
    Me.Controls.Add(Me.btnClose)
    Me.Controls.Add(Me.lblGroupCredit)
    Me.Controls.Add(Me.lblGroupDebit)
    Me.Controls.Add(Me.Label9)
    Me.Controls.Add(Me.lblCredit)
    Me.Controls.Add(Me.lblDebit)
    Me.Controls.Add(Me.Label7)
    Me.Controls.Add(Me.lblItems)
    Me.Controls.Add(Me.Label6)
    Me.Controls.Add(Me.Grid)
    Me.Controls.Add(Me.lblTillDate)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.lblUnder)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.lblGroup)
    Me.Controls.Add(Me.Label1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
    Me.Name = "frmGroupDisplay"
    Me.Text = "Group Display"
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents lblGroup As System.Windows.Forms.Label
  Friend WithEvents lblUnder As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents lblTillDate As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Grid As HandledKeyGridView
  Friend WithEvents lblItems As System.Windows.Forms.Label
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents lblDebit As System.Windows.Forms.Label
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents lblCredit As System.Windows.Forms.Label
  Friend WithEvents lblGroupCredit As System.Windows.Forms.Label
  Friend WithEvents lblGroupDebit As System.Windows.Forms.Label
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents btnPrint As System.Windows.Forms.Button
  Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
