<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBalanceSheet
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
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.gbLiabilities = New System.Windows.Forms.GroupBox()
        Me.lblLiabilitiesCaption = New System.Windows.Forms.Label()
        Me.lblLiabilities = New System.Windows.Forms.Label()
        Me.GridLiabilities = New HandledKeyGridView()
        Me.gbAssets = New System.Windows.Forms.GroupBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.lblAssetsCaption = New System.Windows.Forms.Label()
        Me.GridAssets = New HandledKeyGridView()
        Me.lblAssets = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblAsOn = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblDiffL = New System.Windows.Forms.Label()
        Me.lblDiffA = New System.Windows.Forms.Label()
        Me.gbLiabilities.SuspendLayout()
        CType(Me.GridLiabilities, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAssets.SuspendLayout()
        CType(Me.GridAssets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOk.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnOk.Location = New System.Drawing.Point(1072, 12)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(94, 37)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "&Ok"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnClose.Location = New System.Drawing.Point(1166, 12)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(94, 37)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Exit"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'gbLiabilities
        '
        Me.gbLiabilities.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gbLiabilities.Controls.Add(Me.lblDiffL)
        Me.gbLiabilities.Controls.Add(Me.Label33)
        Me.gbLiabilities.Controls.Add(Me.Label32)
        Me.gbLiabilities.Controls.Add(Me.Label30)
        Me.gbLiabilities.Controls.Add(Me.lblLiabilitiesCaption)
        Me.gbLiabilities.Controls.Add(Me.lblLiabilities)
        Me.gbLiabilities.Controls.Add(Me.GridLiabilities)
        Me.gbLiabilities.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbLiabilities.ForeColor = System.Drawing.Color.MidnightBlue
        Me.gbLiabilities.Location = New System.Drawing.Point(3, 70)
        Me.gbLiabilities.Name = "gbLiabilities"
        Me.gbLiabilities.Size = New System.Drawing.Size(631, 799)
        Me.gbLiabilities.TabIndex = 7
        Me.gbLiabilities.TabStop = False
        '
        'lblLiabilitiesCaption
        '
        Me.lblLiabilitiesCaption.AutoSize = True
        Me.lblLiabilitiesCaption.Font = New System.Drawing.Font("Monotype Corsiva", 20.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiabilitiesCaption.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblLiabilitiesCaption.Location = New System.Drawing.Point(6, 0)
        Me.lblLiabilitiesCaption.Name = "lblLiabilitiesCaption"
        Me.lblLiabilitiesCaption.Size = New System.Drawing.Size(187, 33)
        Me.lblLiabilitiesCaption.TabIndex = 0
        Me.lblLiabilitiesCaption.Text = "&1) LIABILITIES"
        '
        'lblLiabilities
        '
        Me.lblLiabilities.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiabilities.ForeColor = System.Drawing.Color.Blue
        Me.lblLiabilities.Location = New System.Drawing.Point(425, 722)
        Me.lblLiabilities.Name = "lblLiabilities"
        Me.lblLiabilities.Size = New System.Drawing.Size(187, 19)
        Me.lblLiabilities.TabIndex = 2
        Me.lblLiabilities.Text = "0.00"
        Me.lblLiabilities.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GridLiabilities
        '
        Me.GridLiabilities.AllowUserToAddRows = False
        Me.GridLiabilities.AllowUserToDeleteRows = False
        Me.GridLiabilities.BackgroundColor = System.Drawing.Color.CadetBlue
        Me.GridLiabilities.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridLiabilities.DefaultCellStyle = DataGridViewCellStyle1
        Me.GridLiabilities.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        ' Mono starts editing on a click or key despite EditProgrammatically; read-only keeps
        ' the keys for the form, as on Windows.
        Me.GridLiabilities.ReadOnly = True
        Me.GridLiabilities.Location = New System.Drawing.Point(6, 44)
        Me.GridLiabilities.MultiSelect = False
        Me.GridLiabilities.Name = "GridLiabilities"
        Me.GridLiabilities.RowHeadersVisible = False
        Me.GridLiabilities.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridLiabilities.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridLiabilities.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridLiabilities.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridLiabilities.Size = New System.Drawing.Size(620, 665)
        Me.GridLiabilities.TabIndex = 1
        '
        'gbAssets
        '
        Me.gbAssets.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gbAssets.Controls.Add(Me.lblDiffA)
        Me.gbAssets.Controls.Add(Me.btnPrint)
        Me.gbAssets.Controls.Add(Me.lblAssetsCaption)
        Me.gbAssets.Controls.Add(Me.GridAssets)
        Me.gbAssets.Controls.Add(Me.lblAssets)
        Me.gbAssets.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbAssets.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbAssets.Location = New System.Drawing.Point(635, 70)
        Me.gbAssets.Name = "gbAssets"
        Me.gbAssets.Size = New System.Drawing.Size(631, 799)
        Me.gbAssets.TabIndex = 8
        Me.gbAssets.TabStop = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.btnPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnPrint.Location = New System.Drawing.Point(508, 754)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(105, 37)
        Me.btnPrint.TabIndex = 7
        Me.btnPrint.Text = "Print (F7)"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'lblAssetsCaption
        '
        Me.lblAssetsCaption.AutoSize = True
        Me.lblAssetsCaption.Font = New System.Drawing.Font("Monotype Corsiva", 20.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssetsCaption.ForeColor = System.Drawing.Color.Blue
        Me.lblAssetsCaption.Location = New System.Drawing.Point(6, 0)
        Me.lblAssetsCaption.Name = "lblAssetsCaption"
        Me.lblAssetsCaption.Size = New System.Drawing.Size(123, 33)
        Me.lblAssetsCaption.TabIndex = 0
        Me.lblAssetsCaption.Text = "&2) ASSETS"
        '
        'GridAssets
        '
        Me.GridAssets.AllowUserToAddRows = False
        Me.GridAssets.AllowUserToDeleteRows = False
        Me.GridAssets.BackgroundColor = System.Drawing.Color.CadetBlue
        Me.GridAssets.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridAssets.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridAssets.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        ' Mono starts editing on a click or key despite EditProgrammatically; read-only keeps
        ' the keys for the form, as on Windows.
        Me.GridAssets.ReadOnly = True
        Me.GridAssets.Location = New System.Drawing.Point(5, 43)
        Me.GridAssets.MultiSelect = False
        Me.GridAssets.Name = "GridAssets"
        Me.GridAssets.RowHeadersVisible = False
        Me.GridAssets.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridAssets.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridAssets.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridAssets.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridAssets.Size = New System.Drawing.Size(620, 665)
        Me.GridAssets.TabIndex = 1
        '
        'lblAssets
        '
        Me.lblAssets.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssets.ForeColor = System.Drawing.Color.Blue
        Me.lblAssets.Location = New System.Drawing.Point(426, 722)
        Me.lblAssets.Name = "lblAssets"
        Me.lblAssets.Size = New System.Drawing.Size(187, 19)
        Me.lblAssets.TabIndex = 2
        Me.lblAssets.Text = "0.00"
        Me.lblAssets.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'lblAsOn
        '
        Me.lblAsOn.AutoSize = True
        Me.lblAsOn.Font = New System.Drawing.Font("Monotype Corsiva", 24.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAsOn.ForeColor = System.Drawing.Color.Yellow
        Me.lblAsOn.Location = New System.Drawing.Point(564, 12)
        Me.lblAsOn.Name = "lblAsOn"
        Me.lblAsOn.Size = New System.Drawing.Size(175, 39)
        Me.lblAsOn.TabIndex = 11
        Me.lblAsOn.Text = "Balance Sheet"
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = "dd-MMM-yyyy"
        Me.dtpTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.Location = New System.Drawing.Point(79, 12)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(141, 23)
        Me.dtpTo.TabIndex = 0
        Me.dtpTo.Value = New Date(2013, 8, 7, 0, 0, 0, 0)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(23, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 16)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "&From :"
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = "dd-MMM-yyyy"
        Me.dtpFrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrom.Location = New System.Drawing.Point(79, 41)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(141, 23)
        Me.dtpFrom.TabIndex = 1
        Me.dtpFrom.TabStop = False
        Me.dtpFrom.Value = New Date(2013, 8, 7, 0, 0, 0, 0)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Yellow
        Me.Label4.Location = New System.Drawing.Point(19, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 16)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "&As On :"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DarkRed
        Me.Label33.Location = New System.Drawing.Point(171, 771)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(240, 18)
        Me.Label33.TabIndex = 36
        Me.Label33.Text = "Expand / Shrink All (Ctrl +-)"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DarkRed
        Me.Label32.Location = New System.Drawing.Point(275, 746)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(108, 18)
        Me.Label32.TabIndex = 35
        Me.Label32.Text = " Shrink  ( - )"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DarkRed
        Me.Label30.Location = New System.Drawing.Point(166, 746)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(107, 18)
        Me.Label30.TabIndex = 34
        Me.Label30.Text = " Expand (+)"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDiffL
        '
        Me.lblDiffL.AutoSize = True
        Me.lblDiffL.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiffL.ForeColor = System.Drawing.Color.DarkRed
        Me.lblDiffL.Location = New System.Drawing.Point(10, 722)
        Me.lblDiffL.Name = "lblDiffL"
        Me.lblDiffL.Size = New System.Drawing.Size(36, 17)
        Me.lblDiffL.TabIndex = 37
        Me.lblDiffL.Text = "0.00"
        Me.lblDiffL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiffL.Visible = False
        '
        'lblDiffA
        '
        Me.lblDiffA.AutoSize = True
        Me.lblDiffA.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiffA.ForeColor = System.Drawing.Color.DarkRed
        Me.lblDiffA.Location = New System.Drawing.Point(10, 722)
        Me.lblDiffA.Name = "lblDiffA"
        Me.lblDiffA.Size = New System.Drawing.Size(36, 17)
        Me.lblDiffA.TabIndex = 38
        Me.lblDiffA.Text = "0.00"
        Me.lblDiffA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDiffA.Visible = False
        '
        'frmBalanceSheet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.CadetBlue
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1282, 897)
        Me.ControlBox = False
        Me.Controls.Add(Me.dtpTo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpFrom)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblAsOn)
        Me.Controls.Add(Me.gbAssets)
        Me.Controls.Add(Me.gbLiabilities)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmBalanceSheet"
        Me.Text = "Balance Sheet"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gbLiabilities.ResumeLayout(False)
        Me.gbLiabilities.PerformLayout()
        CType(Me.GridLiabilities, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbAssets.ResumeLayout(False)
        Me.gbAssets.PerformLayout()
        CType(Me.GridAssets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents gbLiabilities As System.Windows.Forms.GroupBox
    Friend WithEvents lblLiabilities As System.Windows.Forms.Label
    Friend WithEvents GridLiabilities As HandledKeyGridView
    Friend WithEvents gbAssets As System.Windows.Forms.GroupBox
    Friend WithEvents GridAssets As HandledKeyGridView
    Friend WithEvents lblAssets As System.Windows.Forms.Label
    Friend WithEvents lblLiabilitiesCaption As System.Windows.Forms.Label
    Friend WithEvents lblAssetsCaption As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents lblAsOn As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblDiffL As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lblDiffA As System.Windows.Forms.Label
End Class
