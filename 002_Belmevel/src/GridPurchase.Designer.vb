<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPurchase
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.gbExpenses = New System.Windows.Forms.GroupBox()
        Me.GridExpenses = New HandledKeyGridView()
        Me.lblExpensesCaption = New System.Windows.Forms.Label()
        Me.lblExpenses = New System.Windows.Forms.Label()
        Me.gbIncome = New System.Windows.Forms.GroupBox()
        Me.GridIncome = New HandledKeyGridView()
        Me.lblIncomeCaption = New System.Windows.Forms.Label()
        Me.lblIncome = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblAsOn = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.gbExpenses.SuspendLayout()
        CType(Me.GridExpenses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbIncome.SuspendLayout()
        CType(Me.GridIncome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnPrint.Location = New System.Drawing.Point(1065, 10)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(105, 37)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "Print (F7)"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnClose.Location = New System.Drawing.Point(1171, 10)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(94, 37)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'gbExpenses
        '
        Me.gbExpenses.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gbExpenses.Controls.Add(Me.Label33)
        Me.gbExpenses.Controls.Add(Me.Label32)
        Me.gbExpenses.Controls.Add(Me.Label30)
        Me.gbExpenses.Controls.Add(Me.GridExpenses)
        Me.gbExpenses.Controls.Add(Me.lblExpensesCaption)
        Me.gbExpenses.Controls.Add(Me.lblExpenses)
        Me.gbExpenses.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbExpenses.ForeColor = System.Drawing.Color.MidnightBlue
        Me.gbExpenses.Location = New System.Drawing.Point(2, 59)
        Me.gbExpenses.Name = "gbExpenses"
        Me.gbExpenses.Size = New System.Drawing.Size(631, 813)
        Me.gbExpenses.TabIndex = 7
        Me.gbExpenses.TabStop = False
        '
        'GridExpenses
        '
        Me.GridExpenses.AllowUserToAddRows = False
        Me.GridExpenses.AllowUserToDeleteRows = False
        Me.GridExpenses.BackgroundColor = System.Drawing.Color.CadetBlue
        Me.GridExpenses.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridExpenses.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridExpenses.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        ' Mono starts editing on a click or key despite EditProgrammatically; read-only keeps
        ' the keys for the form, as on Windows.
        Me.GridExpenses.ReadOnly = True
        Me.GridExpenses.Location = New System.Drawing.Point(6, 52)
        Me.GridExpenses.MultiSelect = False
        Me.GridExpenses.Name = "GridExpenses"
        Me.GridExpenses.RowHeadersVisible = False
        Me.GridExpenses.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridExpenses.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridExpenses.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridExpenses.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridExpenses.Size = New System.Drawing.Size(620, 665)
        Me.GridExpenses.TabIndex = 4
        '
        'lblExpensesCaption
        '
        Me.lblExpensesCaption.AutoSize = True
        Me.lblExpensesCaption.Font = New System.Drawing.Font("Monotype Corsiva", 20.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpensesCaption.Location = New System.Drawing.Point(6, 0)
        Me.lblExpensesCaption.Name = "lblExpensesCaption"
        Me.lblExpensesCaption.Size = New System.Drawing.Size(127, 33)
        Me.lblExpensesCaption.TabIndex = 0
        Me.lblExpensesCaption.Text = "&1) Expenses"
        '
        'lblExpenses
        '
        Me.lblExpenses.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpenses.ForeColor = System.Drawing.Color.Blue
        Me.lblExpenses.Location = New System.Drawing.Point(422, 730)
        Me.lblExpenses.Name = "lblExpenses"
        Me.lblExpenses.Size = New System.Drawing.Size(187, 19)
        Me.lblExpenses.TabIndex = 2
        Me.lblExpenses.Text = "0.00"
        Me.lblExpenses.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbIncome
        '
        Me.gbIncome.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gbIncome.Controls.Add(Me.GridIncome)
        Me.gbIncome.Controls.Add(Me.lblIncomeCaption)
        Me.gbIncome.Controls.Add(Me.lblIncome)
        Me.gbIncome.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbIncome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbIncome.Location = New System.Drawing.Point(634, 58)
        Me.gbIncome.Name = "gbIncome"
        Me.gbIncome.Size = New System.Drawing.Size(631, 814)
        Me.gbIncome.TabIndex = 8
        Me.gbIncome.TabStop = False
        '
        'GridIncome
        '
        Me.GridIncome.AllowUserToAddRows = False
        Me.GridIncome.AllowUserToDeleteRows = False
        Me.GridIncome.BackgroundColor = System.Drawing.Color.CadetBlue
        Me.GridIncome.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridIncome.DefaultCellStyle = DataGridViewCellStyle1
        Me.GridIncome.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        ' Mono starts editing on a click or key despite EditProgrammatically; read-only keeps
        ' the keys for the form, as on Windows.
        Me.GridIncome.ReadOnly = True
        Me.GridIncome.Location = New System.Drawing.Point(6, 52)
        Me.GridIncome.MultiSelect = False
        Me.GridIncome.Name = "GridIncome"
        Me.GridIncome.RowHeadersVisible = False
        Me.GridIncome.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridIncome.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridIncome.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridIncome.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridIncome.Size = New System.Drawing.Size(620, 665)
        Me.GridIncome.TabIndex = 3
        '
        'lblIncomeCaption
        '
        Me.lblIncomeCaption.AutoSize = True
        Me.lblIncomeCaption.Font = New System.Drawing.Font("Monotype Corsiva", 20.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncomeCaption.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblIncomeCaption.Location = New System.Drawing.Point(6, 0)
        Me.lblIncomeCaption.Name = "lblIncomeCaption"
        Me.lblIncomeCaption.Size = New System.Drawing.Size(107, 33)
        Me.lblIncomeCaption.TabIndex = 0
        Me.lblIncomeCaption.Text = "&2) Income"
        '
        'lblIncome
        '
        Me.lblIncome.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncome.ForeColor = System.Drawing.Color.Blue
        Me.lblIncome.Location = New System.Drawing.Point(423, 730)
        Me.lblIncome.Name = "lblIncome"
        Me.lblIncome.Size = New System.Drawing.Size(187, 19)
        Me.lblIncome.TabIndex = 2
        Me.lblIncome.Text = "0.00"
        Me.lblIncome.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'lblAsOn
        '
        Me.lblAsOn.AutoSize = True
        Me.lblAsOn.Font = New System.Drawing.Font("Monotype Corsiva", 20.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAsOn.ForeColor = System.Drawing.Color.Yellow
        Me.lblAsOn.Location = New System.Drawing.Point(12, 9)
        Me.lblAsOn.Name = "lblAsOn"
        Me.lblAsOn.Size = New System.Drawing.Size(0, 33)
        Me.lblAsOn.TabIndex = 10
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DarkRed
        Me.Label33.Location = New System.Drawing.Point(173, 781)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(240, 18)
        Me.Label33.TabIndex = 39
        Me.Label33.Text = "Expand / Shrink All (Ctrl +-)"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DarkRed
        Me.Label32.Location = New System.Drawing.Point(277, 756)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(108, 18)
        Me.Label32.TabIndex = 38
        Me.Label32.Text = " Shrink  ( - )"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DarkRed
        Me.Label30.Location = New System.Drawing.Point(168, 756)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(107, 18)
        Me.Label30.TabIndex = 37
        Me.Label30.Text = " Expand (+)"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GridPurchase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1282, 882)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAsOn)
        Me.Controls.Add(Me.gbIncome)
        Me.Controls.Add(Me.gbExpenses)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "GridPurchase"
        Me.Text = "Profit & Loss A/c"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gbExpenses.ResumeLayout(False)
        Me.gbExpenses.PerformLayout()
        CType(Me.GridExpenses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbIncome.ResumeLayout(False)
        Me.gbIncome.PerformLayout()
        CType(Me.GridIncome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents gbExpenses As System.Windows.Forms.GroupBox
    Friend WithEvents lblExpenses As System.Windows.Forms.Label
    Friend WithEvents gbIncome As System.Windows.Forms.GroupBox
    Friend WithEvents lblIncome As System.Windows.Forms.Label
    Friend WithEvents lblExpensesCaption As System.Windows.Forms.Label
    Friend WithEvents lblIncomeCaption As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblAsOn As System.Windows.Forms.Label
    Friend WithEvents GridExpenses As HandledKeyGridView
    Friend WithEvents GridIncome As HandledKeyGridView
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label

End Class
