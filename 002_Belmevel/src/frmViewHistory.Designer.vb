<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewHistory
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
        Me.lblVoucher = New System.Windows.Forms.Label()
        Me.lblParty = New System.Windows.Forms.Label()
        Me.lblAmount = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GridTrn = New System.Windows.Forms.DataGridView()
        Me.TrAccount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrDebit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrCredit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrNarr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrPassdt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GridAdj = New System.Windows.Forms.DataGridView()
        Me.AdVdt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdVoucher = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdAgainst = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdAvdt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdParty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblBill = New System.Windows.Forms.Label()
        Me.txtNarr = New System.Windows.Forms.TextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        CType(Me.GridTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAdj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        '
        'lblVoucher
        '
        Me.lblVoucher.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVoucher.ForeColor = System.Drawing.Color.Purple
        Me.lblVoucher.Location = New System.Drawing.Point(12, 10)
        Me.lblVoucher.Name = "lblVoucher"
        Me.lblVoucher.Size = New System.Drawing.Size(600, 20)
        Me.lblVoucher.TabIndex = 0
        Me.lblVoucher.Text = "Voucher"
        '
        'lblParty
        '
        Me.lblParty.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParty.ForeColor = System.Drawing.Color.Blue
        Me.lblParty.Location = New System.Drawing.Point(12, 34)
        Me.lblParty.Name = "lblParty"
        Me.lblParty.Size = New System.Drawing.Size(600, 20)
        Me.lblParty.TabIndex = 1
        Me.lblParty.Text = "Party"
        '
        'lblAmount
        '
        Me.lblAmount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.ForeColor = System.Drawing.Color.Blue
        Me.lblAmount.Location = New System.Drawing.Point(720, 10)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(190, 20)
        Me.lblAmount.TabIndex = 2
        Me.lblAmount.Text = "Amount"
        Me.lblAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Ledger Rows"
        '
        'GridTrn
        '
        Me.GridTrn.AllowUserToAddRows = False
        Me.GridTrn.AllowUserToDeleteRows = False
        Me.GridTrn.AllowUserToResizeRows = False
        Me.GridTrn.BackgroundColor = System.Drawing.Color.White
        Me.GridTrn.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridTrn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridTrn.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TrAccount, Me.TrDebit, Me.TrCredit, Me.TrNarr, Me.TrPassdt})
        Me.GridTrn.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridTrn.EnableHeadersVisualStyles = False
        Me.GridTrn.Location = New System.Drawing.Point(12, 82)
        Me.GridTrn.MultiSelect = False
        Me.GridTrn.Name = "GridTrn"
        Me.GridTrn.ReadOnly = True
        Me.GridTrn.RowHeadersVisible = False
        Me.GridTrn.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridTrn.Size = New System.Drawing.Size(910, 160)
        Me.GridTrn.TabIndex = 4
        '
        'TrAccount
        '
        Me.TrAccount.HeaderText = "Account"
        Me.TrAccount.Name = "TrAccount"
        Me.TrAccount.Width = 300
        '
        'TrDebit
        '
        Me.TrDebit.DefaultCellStyle = DataGridViewCellStyle3
        Me.TrDebit.HeaderText = "Debit"
        Me.TrDebit.Name = "TrDebit"
        Me.TrDebit.Width = 110
        '
        'TrCredit
        '
        Me.TrCredit.DefaultCellStyle = DataGridViewCellStyle3
        Me.TrCredit.HeaderText = "Credit"
        Me.TrCredit.Name = "TrCredit"
        Me.TrCredit.Width = 110
        '
        'TrNarr
        '
        Me.TrNarr.HeaderText = "Narration"
        Me.TrNarr.Name = "TrNarr"
        Me.TrNarr.Width = 280
        '
        'TrPassdt
        '
        Me.TrPassdt.HeaderText = "Pass Dt"
        Me.TrPassdt.Name = "TrPassdt"
        Me.TrPassdt.Width = 105
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 252)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Adjustments"
        '
        'GridAdj
        '
        Me.GridAdj.AllowUserToAddRows = False
        Me.GridAdj.AllowUserToDeleteRows = False
        Me.GridAdj.AllowUserToResizeRows = False
        Me.GridAdj.BackgroundColor = System.Drawing.Color.White
        Me.GridAdj.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridAdj.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridAdj.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AdVdt, Me.AdVoucher, Me.AdAgainst, Me.AdAvdt, Me.AdAmt, Me.AdStatus, Me.AdParty})
        Me.GridAdj.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridAdj.EnableHeadersVisualStyles = False
        Me.GridAdj.Location = New System.Drawing.Point(12, 272)
        Me.GridAdj.MultiSelect = False
        Me.GridAdj.Name = "GridAdj"
        Me.GridAdj.ReadOnly = True
        Me.GridAdj.RowHeadersVisible = False
        Me.GridAdj.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridAdj.Size = New System.Drawing.Size(910, 150)
        Me.GridAdj.TabIndex = 6
        '
        'AdVdt
        '
        Me.AdVdt.HeaderText = "Date"
        Me.AdVdt.Name = "AdVdt"
        Me.AdVdt.Width = 105
        '
        'AdVoucher
        '
        Me.AdVoucher.HeaderText = "Voucher"
        Me.AdVoucher.Name = "AdVoucher"
        Me.AdVoucher.Width = 120
        '
        'AdAgainst
        '
        Me.AdAgainst.HeaderText = "Against"
        Me.AdAgainst.Name = "AdAgainst"
        Me.AdAgainst.Width = 120
        '
        'AdAvdt
        '
        Me.AdAvdt.HeaderText = "Dated"
        Me.AdAvdt.Name = "AdAvdt"
        Me.AdAvdt.Width = 105
        '
        'AdAmt
        '
        Me.AdAmt.DefaultCellStyle = DataGridViewCellStyle3
        Me.AdAmt.HeaderText = "Amount"
        Me.AdAmt.Name = "AdAmt"
        Me.AdAmt.Width = 110
        '
        'AdStatus
        '
        Me.AdStatus.HeaderText = "Status"
        Me.AdStatus.Name = "AdStatus"
        Me.AdStatus.Width = 70
        '
        'AdParty
        '
        Me.AdParty.HeaderText = "Party"
        Me.AdParty.Name = "AdParty"
        Me.AdParty.Width = 270
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 432)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Bill / Receipt"
        '
        'lblBill
        '
        Me.lblBill.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBill.ForeColor = System.Drawing.Color.Maroon
        Me.lblBill.Location = New System.Drawing.Point(12, 452)
        Me.lblBill.Name = "lblBill"
        Me.lblBill.Size = New System.Drawing.Size(910, 20)
        Me.lblBill.TabIndex = 8
        Me.lblBill.Text = ""
        '
        'txtNarr
        '
        Me.txtNarr.BackColor = System.Drawing.Color.White
        Me.txtNarr.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNarr.Location = New System.Drawing.Point(12, 476)
        Me.txtNarr.Multiline = True
        Me.txtNarr.Name = "txtNarr"
        Me.txtNarr.ReadOnly = True
        Me.txtNarr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNarr.Size = New System.Drawing.Size(910, 100)
        Me.txtNarr.TabIndex = 9
        Me.txtNarr.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Purple
        Me.btnClose.Location = New System.Drawing.Point(410, 586)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(102, 33)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "E&xit"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'frmViewHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(934, 630)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtNarr)
        Me.Controls.Add(Me.lblBill)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GridAdj)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GridTrn)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblAmount)
        Me.Controls.Add(Me.lblParty)
        Me.Controls.Add(Me.lblVoucher)
        Me.Name = "frmViewHistory"
        Me.Text = "Voucher History"
        CType(Me.GridTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAdj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblVoucher As System.Windows.Forms.Label
    Friend WithEvents lblParty As System.Windows.Forms.Label
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GridTrn As System.Windows.Forms.DataGridView
    Friend WithEvents TrAccount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrNarr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrPassdt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GridAdj As System.Windows.Forms.DataGridView
    Friend WithEvents AdVdt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdVoucher As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdAgainst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdAvdt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdParty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblBill As System.Windows.Forms.Label
    Friend WithEvents txtNarr As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
