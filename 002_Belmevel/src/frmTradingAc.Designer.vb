<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTradingAc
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.gbPurchase = New System.Windows.Forms.GroupBox()
        Me.Gridpurchase = New HandledKeyGridView()
        Me.lblPurchaseCaption = New System.Windows.Forms.Label()
        Me.lblPurchase = New System.Windows.Forms.Label()
        Me.gbSale = New System.Windows.Forms.GroupBox()
        Me.GridSale = New HandledKeyGridView()
        Me.lblSaleCaption = New System.Windows.Forms.Label()
        Me.lblSale = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblAsOn = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.gbPurchase.SuspendLayout()
        CType(Me.Gridpurchase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSale.SuspendLayout()
        CType(Me.GridSale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnPrint.Location = New System.Drawing.Point(1063, 10)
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
        Me.btnClose.Location = New System.Drawing.Point(1169, 10)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(94, 37)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'gbPurchase
        '
        Me.gbPurchase.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gbPurchase.Controls.Add(Me.Label33)
        Me.gbPurchase.Controls.Add(Me.Label32)
        Me.gbPurchase.Controls.Add(Me.Label30)
        Me.gbPurchase.Controls.Add(Me.Gridpurchase)
        Me.gbPurchase.Controls.Add(Me.lblPurchaseCaption)
        Me.gbPurchase.Controls.Add(Me.lblPurchase)
        Me.gbPurchase.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbPurchase.ForeColor = System.Drawing.Color.MidnightBlue
        Me.gbPurchase.Location = New System.Drawing.Point(2, 59)
        Me.gbPurchase.Name = "gbPurchase"
        Me.gbPurchase.Size = New System.Drawing.Size(631, 802)
        Me.gbPurchase.TabIndex = 7
        Me.gbPurchase.TabStop = False
        '
        'Gridpurchase
        '
        Me.Gridpurchase.AllowUserToAddRows = False
        Me.Gridpurchase.AllowUserToDeleteRows = False
        Me.Gridpurchase.BackgroundColor = System.Drawing.Color.CadetBlue
        Me.Gridpurchase.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Gridpurchase.DefaultCellStyle = DataGridViewCellStyle1
        Me.Gridpurchase.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        ' Mono starts editing on a click or key despite EditProgrammatically; read-only keeps
        ' the keys for the form, as on Windows.
        Me.Gridpurchase.ReadOnly = True
        Me.Gridpurchase.Location = New System.Drawing.Point(5, 46)
        Me.Gridpurchase.MultiSelect = False
        Me.Gridpurchase.Name = "Gridpurchase"
        Me.Gridpurchase.RowHeadersVisible = False
        Me.Gridpurchase.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Gridpurchase.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Gridpurchase.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Gridpurchase.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Gridpurchase.Size = New System.Drawing.Size(620, 665)
        Me.Gridpurchase.TabIndex = 4
        '
        'lblPurchaseCaption
        '
        Me.lblPurchaseCaption.AutoSize = True
        Me.lblPurchaseCaption.Font = New System.Drawing.Font("Monotype Corsiva", 20.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurchaseCaption.Location = New System.Drawing.Point(6, 0)
        Me.lblPurchaseCaption.Name = "lblPurchaseCaption"
        Me.lblPurchaseCaption.Size = New System.Drawing.Size(124, 33)
        Me.lblPurchaseCaption.TabIndex = 0
        Me.lblPurchaseCaption.Text = "&1) Purchase"
        '
        'lblPurchase
        '
        Me.lblPurchase.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurchase.ForeColor = System.Drawing.Color.Blue
        Me.lblPurchase.Location = New System.Drawing.Point(424, 723)
        Me.lblPurchase.Name = "lblPurchase"
        Me.lblPurchase.Size = New System.Drawing.Size(187, 19)
        Me.lblPurchase.TabIndex = 2
        Me.lblPurchase.Text = "0.00"
        Me.lblPurchase.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbSale
        '
        Me.gbSale.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gbSale.Controls.Add(Me.GridSale)
        Me.gbSale.Controls.Add(Me.lblSaleCaption)
        Me.gbSale.Controls.Add(Me.lblSale)
        Me.gbSale.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbSale.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbSale.Location = New System.Drawing.Point(634, 59)
        Me.gbSale.Name = "gbSale"
        Me.gbSale.Size = New System.Drawing.Size(631, 802)
        Me.gbSale.TabIndex = 8
        Me.gbSale.TabStop = False
        '
        'GridSale
        '
        Me.GridSale.AllowUserToAddRows = False
        Me.GridSale.AllowUserToDeleteRows = False
        Me.GridSale.BackgroundColor = System.Drawing.Color.CadetBlue
        Me.GridSale.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridSale.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridSale.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        ' Mono starts editing on a click or key despite EditProgrammatically; read-only keeps
        ' the keys for the form, as on Windows.
        Me.GridSale.ReadOnly = True
        Me.GridSale.Location = New System.Drawing.Point(5, 47)
        Me.GridSale.MultiSelect = False
        Me.GridSale.Name = "GridSale"
        Me.GridSale.RowHeadersVisible = False
        Me.GridSale.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridSale.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridSale.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridSale.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridSale.Size = New System.Drawing.Size(620, 665)
        Me.GridSale.TabIndex = 4
        '
        'lblSaleCaption
        '
        Me.lblSaleCaption.AutoSize = True
        Me.lblSaleCaption.Font = New System.Drawing.Font("Monotype Corsiva", 20.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaleCaption.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lblSaleCaption.Location = New System.Drawing.Point(6, 0)
        Me.lblSaleCaption.Name = "lblSaleCaption"
        Me.lblSaleCaption.Size = New System.Drawing.Size(77, 33)
        Me.lblSaleCaption.TabIndex = 0
        Me.lblSaleCaption.Text = "&2) Sale"
        '
        'lblSale
        '
        Me.lblSale.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSale.ForeColor = System.Drawing.Color.Blue
        Me.lblSale.Location = New System.Drawing.Point(425, 723)
        Me.lblSale.Name = "lblSale"
        Me.lblSale.Size = New System.Drawing.Size(187, 19)
        Me.lblSale.TabIndex = 2
        Me.lblSale.Text = "0.00"
        Me.lblSale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.Label33.Location = New System.Drawing.Point(145, 763)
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
        Me.Label32.Location = New System.Drawing.Point(249, 738)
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
        Me.Label30.Location = New System.Drawing.Point(140, 738)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(107, 18)
        Me.Label30.TabIndex = 37
        Me.Label30.Text = " Expand (+)"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmTradingAc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1282, 866)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAsOn)
        Me.Controls.Add(Me.gbSale)
        Me.Controls.Add(Me.gbPurchase)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmTradingAc"
        Me.Text = "Trading A/c"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gbPurchase.ResumeLayout(False)
        Me.gbPurchase.PerformLayout()
        CType(Me.Gridpurchase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSale.ResumeLayout(False)
        Me.gbSale.PerformLayout()
        CType(Me.GridSale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents gbPurchase As System.Windows.Forms.GroupBox
    Friend WithEvents lblPurchase As System.Windows.Forms.Label
    Friend WithEvents gbSale As System.Windows.Forms.GroupBox
    Friend WithEvents lblSale As System.Windows.Forms.Label
    Friend WithEvents lblPurchaseCaption As System.Windows.Forms.Label
    Friend WithEvents lblSaleCaption As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblAsOn As System.Windows.Forms.Label
    Friend WithEvents Gridpurchase As HandledKeyGridView
    Friend WithEvents GridSale As HandledKeyGridView
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
End Class
