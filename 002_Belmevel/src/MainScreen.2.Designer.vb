Partial Class MainScreen
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainScreen))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.MastersMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomerMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SManMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.DealerMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AreaMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TypeMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CityMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.LedgerMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.AllLedgerMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.GeneralLedgerMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CashBankBooksMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.IncomeMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ExpenceMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.FixedAssetsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.StaffMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.SaleLedgerMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PurchaseLedgerMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.BalanceSheetGroupsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PersonalDirectoryMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.GeneralRemindersMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewRemindersToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.TransactionsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.AMCBillGenarationMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SalaryGenerationMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.VoucherEntryMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CashDepositedWithdrawnFromBankMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CommisionDueListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MultiVoucherEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LeaveEncashmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SaleReportsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SaleBookMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SaleBillPrintingMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.MonthlySaleSummaryMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.yearlySaleSummToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.MonthlyAmcReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PerformaInvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ManagementReportsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.DueListMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.StaffAttendenceToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.SrlUptoReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomerSummaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CommisionPaymentDueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SalarySummaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FinancialReportsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.BalanceSheetMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.SundryDebtorsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SundryCreditorsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.VoucherPrintingMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.LedgerPrintingMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.LedgerSummaryMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.BankReconciliationMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CashDepositWithdrawnPrintingMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.MonthlyLedgerReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.YearlyLdgrSummToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.VATReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Annxre2BToolStripMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.AdministratorMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SendMailToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.UserMaintenanceMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.AttendanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.MergeAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GeneralLedgerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomerLedgerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MergeAccToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JVNarrationsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.HolidaysMaintenanceMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.InvalidGSTINMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.DataSeparationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TroubleshootingMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.RunSqlStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MisMatchTrnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegenerateTrimNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CalculatorMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowsMenu1 = New System.Windows.Forms.ToolStripMenuItem
        Me.NewWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ArrangeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PersonalMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PLedger = New System.Windows.Forms.ToolStripMenuItem
        Me.PTransactionBooks = New System.Windows.Forms.ToolStripMenuItem
        Me.PVoucherEntry = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.stsUser = New System.Windows.Forms.ToolStripStatusLabel
        Me.stsLocks = New System.Windows.Forms.ToolStripStatusLabel
        Me.stsMessage = New System.Windows.Forms.ToolStripStatusLabel
        Me.stsVersion = New System.Windows.Forms.ToolStripStatusLabel
        Me.stsDateTime = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.StaffToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.DueListToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ExecutiveSummaryToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.PendingReportToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonTP = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonSP = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.SalesPerformanceToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonMS = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonYS = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonGS = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonAM = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonCS = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonSA = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonSB = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonBP = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonTB = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonBS = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonML = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonYL = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonBR = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonCD = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonOLC = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonDirectory = New System.Windows.Forms.ToolStripButton
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MastersMenu, Me.TransactionsMenu, Me.ReportsMenu, Me.AdministratorMenu, Me.TroubleshootingMenu, Me.ViewMenu, Me.ToolsMenu, Me.WindowsMenu1, Me.PersonalMenu, Me.WindowsMenu, Me.ExitMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu1
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1537, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'MastersMenu
        '
        Me.MastersMenu.BackColor = System.Drawing.Color.CornflowerBlue
        Me.MastersMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomerMenu, Me.SManMenu, Me.DealerMenuItem, Me.AreaMenuItem, Me.TypeMenuItem, Me.CityMenuItem, Me.StateToolStripMenuItem, Me.ToolStripMenuItem1, Me.LedgerMenu, Me.BalanceSheetGroupsMenu, Me.PersonalDirectoryMenu, Me.GeneralRemindersMenu, Me.ViewRemindersToolStrip})
        Me.MastersMenu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MastersMenu.Name = "MastersMenu"
        Me.MastersMenu.Size = New System.Drawing.Size(60, 20)
        Me.MastersMenu.Text = "Masters"
        '
        'CustomerMenu
        '
        Me.CustomerMenu.Name = "CustomerMenu"
        Me.CustomerMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys)
        Me.CustomerMenu.Size = New System.Drawing.Size(247, 22)
        Me.CustomerMenu.Text = "Customer"
        '
        'SManMenu
        '
        Me.SManMenu.Name = "SManMenu"
        Me.SManMenu.Size = New System.Drawing.Size(247, 22)
        Me.SManMenu.Text = "SalesMan"
        '
        'DealerMenuItem
        '
        Me.DealerMenuItem.Name = "DealerMenuItem"
        Me.DealerMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.DealerMenuItem.Text = "Dealer"
        '
        'AreaMenuItem
        '
        Me.AreaMenuItem.Name = "AreaMenuItem"
        Me.AreaMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.AreaMenuItem.Text = "Area"
        '
        'TypeMenuItem
        '
        Me.TypeMenuItem.Name = "TypeMenuItem"
        Me.TypeMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.TypeMenuItem.Text = "Type"
        '
        'CityMenuItem
        '
        Me.CityMenuItem.Name = "CityMenuItem"
        Me.CityMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.CityMenuItem.Text = "City"
        '
        'StateToolStripMenuItem
        '
        Me.StateToolStripMenuItem.Name = "StateToolStripMenuItem"
        Me.StateToolStripMenuItem.Size = New System.Drawing.Size(247, 22)
        Me.StateToolStripMenuItem.Text = "State"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(244, 6)
        '
        'LedgerMenu
        '
        Me.LedgerMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllLedgerMenu, Me.GeneralLedgerMenu, Me.CashBankBooksMenu, Me.IncomeMenu, Me.ExpenceMenu, Me.FixedAssetsMenu, Me.StaffMenu, Me.ToolStripMenuItem2, Me.SaleLedgerMenu, Me.PurchaseLedgerMenu})
        Me.LedgerMenu.Name = "LedgerMenu"
        Me.LedgerMenu.Size = New System.Drawing.Size(247, 22)
        Me.LedgerMenu.Text = "Ledger"
        '
        'AllLedgerMenu
        '
        Me.AllLedgerMenu.Name = "AllLedgerMenu"
        Me.AllLedgerMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.AllLedgerMenu.Size = New System.Drawing.Size(221, 22)
        Me.AllLedgerMenu.Text = "All Ledger "
        '
        'GeneralLedgerMenu
        '
        Me.GeneralLedgerMenu.Name = "GeneralLedgerMenu"
        Me.GeneralLedgerMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.GeneralLedgerMenu.Size = New System.Drawing.Size(221, 22)
        Me.GeneralLedgerMenu.Text = "General Ledger"
        '
        'CashBankBooksMenu
        '
        Me.CashBankBooksMenu.Name = "CashBankBooksMenu"
        Me.CashBankBooksMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys)
        Me.CashBankBooksMenu.Size = New System.Drawing.Size(221, 22)
        Me.CashBankBooksMenu.Text = "Cash / Bank Books"
        '
        'IncomeMenu
        '
        Me.IncomeMenu.Name = "IncomeMenu"
        Me.IncomeMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.IncomeMenu.Size = New System.Drawing.Size(221, 22)
        Me.IncomeMenu.Text = "Income"
        '
        'ExpenceMenu
        '
        Me.ExpenceMenu.Name = "ExpenceMenu"
        Me.ExpenceMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ExpenceMenu.Size = New System.Drawing.Size(221, 22)
        Me.ExpenceMenu.Text = "Expenses"
        '
        'FixedAssetsMenu
        '
        Me.FixedAssetsMenu.Name = "FixedAssetsMenu"
        Me.FixedAssetsMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FixedAssetsMenu.Size = New System.Drawing.Size(221, 22)
        Me.FixedAssetsMenu.Text = "Fixed Assets"
        '
        'StaffMenu
        '
        Me.StaffMenu.Name = "StaffMenu"
        Me.StaffMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.StaffMenu.Size = New System.Drawing.Size(221, 22)
        Me.StaffMenu.Text = "Staff"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(218, 6)
        '
        'SaleLedgerMenu
        '
        Me.SaleLedgerMenu.Name = "SaleLedgerMenu"
        Me.SaleLedgerMenu.Size = New System.Drawing.Size(221, 22)
        Me.SaleLedgerMenu.Text = "Sale Ledger"
        '
        'PurchaseLedgerMenu
        '
        Me.PurchaseLedgerMenu.Name = "PurchaseLedgerMenu"
        Me.PurchaseLedgerMenu.Size = New System.Drawing.Size(221, 22)
        Me.PurchaseLedgerMenu.Text = "Purchase Ledger"
        Me.PurchaseLedgerMenu.Visible = False
        '
        'BalanceSheetGroupsMenu
        '
        Me.BalanceSheetGroupsMenu.Name = "BalanceSheetGroupsMenu"
        Me.BalanceSheetGroupsMenu.Size = New System.Drawing.Size(247, 22)
        Me.BalanceSheetGroupsMenu.Text = "Balance Sheet G&roups"
        '
        'PersonalDirectoryMenu
        '
        Me.PersonalDirectoryMenu.Name = "PersonalDirectoryMenu"
        Me.PersonalDirectoryMenu.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PersonalDirectoryMenu.Size = New System.Drawing.Size(247, 22)
        Me.PersonalDirectoryMenu.Text = "Personal Directory"
        '
        'GeneralRemindersMenu
        '
        Me.GeneralRemindersMenu.Name = "GeneralRemindersMenu"
        Me.GeneralRemindersMenu.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.GeneralRemindersMenu.Size = New System.Drawing.Size(247, 22)
        Me.GeneralRemindersMenu.Text = "General Reminders"
        '
        'ViewRemindersToolStrip
        '
        Me.ViewRemindersToolStrip.Name = "ViewRemindersToolStrip"
        Me.ViewRemindersToolStrip.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ViewRemindersToolStrip.Size = New System.Drawing.Size(247, 22)
        Me.ViewRemindersToolStrip.Text = "View Reminders"
        '
        'TransactionsMenu
        '
        Me.TransactionsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AMCBillGenarationMenu, Me.SalaryGenerationMenu, Me.ToolStripMenuItem5, Me.VoucherEntryMenu, Me.CashDepositedWithdrawnFromBankMenu, Me.CommisionDueListToolStripMenuItem, Me.MultiVoucherEntryToolStripMenuItem, Me.LeaveEncashmentToolStripMenuItem})
        Me.TransactionsMenu.Name = "TransactionsMenu"
        Me.TransactionsMenu.Size = New System.Drawing.Size(84, 20)
        Me.TransactionsMenu.Text = "Transactions"
        '
        'AMCBillGenarationMenu
        '
        Me.AMCBillGenarationMenu.Name = "AMCBillGenarationMenu"
        Me.AMCBillGenarationMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.AMCBillGenarationMenu.Size = New System.Drawing.Size(283, 22)
        Me.AMCBillGenarationMenu.Text = "AMC Bill Genaration"
        '
        'SalaryGenerationMenu
        '
        Me.SalaryGenerationMenu.Name = "SalaryGenerationMenu"
        Me.SalaryGenerationMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.SalaryGenerationMenu.Size = New System.Drawing.Size(283, 22)
        Me.SalaryGenerationMenu.Text = "Salary Generation"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(280, 6)
        '
        'VoucherEntryMenu
        '
        Me.VoucherEntryMenu.Name = "VoucherEntryMenu"
        Me.VoucherEntryMenu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.NumPad1), System.Windows.Forms.Keys)
        Me.VoucherEntryMenu.Size = New System.Drawing.Size(283, 22)
        Me.VoucherEntryMenu.Text = "Voucher Entry"
        '
        'CashDepositedWithdrawnFromBankMenu
        '
        Me.CashDepositedWithdrawnFromBankMenu.Name = "CashDepositedWithdrawnFromBankMenu"
        Me.CashDepositedWithdrawnFromBankMenu.Size = New System.Drawing.Size(283, 22)
        Me.CashDepositedWithdrawnFromBankMenu.Text = "Cash Deposited / Withdrawn from Bank"
        '
        'CommisionDueListToolStripMenuItem
        '
        Me.CommisionDueListToolStripMenuItem.Name = "CommisionDueListToolStripMenuItem"
        Me.CommisionDueListToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.CommisionDueListToolStripMenuItem.Text = "Commision Due List"
        '
        'MultiVoucherEntryToolStripMenuItem
        '
        Me.MultiVoucherEntryToolStripMenuItem.Name = "MultiVoucherEntryToolStripMenuItem"
        Me.MultiVoucherEntryToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.MultiVoucherEntryToolStripMenuItem.Text = "Multi Voucher Entry"
        '
        'LeaveEncashmentToolStripMenuItem
        '
        Me.LeaveEncashmentToolStripMenuItem.Name = "LeaveEncashmentToolStripMenuItem"
        Me.LeaveEncashmentToolStripMenuItem.Size = New System.Drawing.Size(283, 22)
        Me.LeaveEncashmentToolStripMenuItem.Text = "Leave Encashment"
        '
        'ReportsMenu
        '
        Me.ReportsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaleReportsMenu, Me.ManagementReportsMenu, Me.FinancialReportsMenu, Me.ToolStripMenuItem6, Me.VATReportsToolStripMenuItem})
        Me.ReportsMenu.Name = "ReportsMenu"
        Me.ReportsMenu.Size = New System.Drawing.Size(59, 20)
        Me.ReportsMenu.Text = "Reports"
        '
        'SaleReportsMenu
        '
        Me.SaleReportsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaleBookMenu, Me.SaleBillPrintingMenu, Me.MonthlySaleSummaryMenu, Me.yearlySaleSummToolStrip, Me.MonthlyAmcReportToolStripMenuItem, Me.PerformaInvoiceToolStripMenuItem})
        Me.SaleReportsMenu.Name = "SaleReportsMenu"
        Me.SaleReportsMenu.Size = New System.Drawing.Size(188, 22)
        Me.SaleReportsMenu.Text = "Sale Reports"
        '
        'SaleBookMenu
        '
        Me.SaleBookMenu.Name = "SaleBookMenu"
        Me.SaleBookMenu.Size = New System.Drawing.Size(197, 22)
        Me.SaleBookMenu.Text = "Sale Book"
        '
        'SaleBillPrintingMenu
        '
        Me.SaleBillPrintingMenu.Name = "SaleBillPrintingMenu"
        Me.SaleBillPrintingMenu.Size = New System.Drawing.Size(197, 22)
        Me.SaleBillPrintingMenu.Text = "Sale Bill Printing"
        '
        'MonthlySaleSummaryMenu
        '
        Me.MonthlySaleSummaryMenu.Name = "MonthlySaleSummaryMenu"
        Me.MonthlySaleSummaryMenu.Size = New System.Drawing.Size(197, 22)
        Me.MonthlySaleSummaryMenu.Text = "Monthly Sale Summary"
        '
        'yearlySaleSummToolStrip
        '
        Me.yearlySaleSummToolStrip.Name = "yearlySaleSummToolStrip"
        Me.yearlySaleSummToolStrip.Size = New System.Drawing.Size(197, 22)
        Me.yearlySaleSummToolStrip.Text = "Yearly Sale Comparison"
        '
        'MonthlyAmcReportToolStripMenuItem
        '
        Me.MonthlyAmcReportToolStripMenuItem.Name = "MonthlyAmcReportToolStripMenuItem"
        Me.MonthlyAmcReportToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.MonthlyAmcReportToolStripMenuItem.Text = "Monthly AMC Report"
        '
        'PerformaInvoiceToolStripMenuItem
        '
        Me.PerformaInvoiceToolStripMenuItem.Name = "PerformaInvoiceToolStripMenuItem"
        Me.PerformaInvoiceToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.PerformaInvoiceToolStripMenuItem.Text = "Proforma Invoice"
        '
        'ManagementReportsMenu
        '
        Me.ManagementReportsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DueListMenu, Me.StaffAttendenceToolStripMenuItem7, Me.SrlUptoReportToolStripMenuItem, Me.CustomerSummaryToolStripMenuItem, Me.CommisionPaymentDueToolStripMenuItem, Me.SalarySummaryToolStripMenuItem})
        Me.ManagementReportsMenu.Name = "ManagementReportsMenu"
        Me.ManagementReportsMenu.Size = New System.Drawing.Size(188, 22)
        Me.ManagementReportsMenu.Text = "Management Reports"
        '
        'DueListMenu
        '
        Me.DueListMenu.Name = "DueListMenu"
        Me.DueListMenu.Size = New System.Drawing.Size(210, 22)
        Me.DueListMenu.Text = "Due List"
        '
        'StaffAttendenceToolStripMenuItem7
        '
        Me.StaffAttendenceToolStripMenuItem7.Name = "StaffAttendenceToolStripMenuItem7"
        Me.StaffAttendenceToolStripMenuItem7.Size = New System.Drawing.Size(210, 22)
        Me.StaffAttendenceToolStripMenuItem7.Text = "Staff Attendence "
        '
        'SrlUptoReportToolStripMenuItem
        '
        Me.SrlUptoReportToolStripMenuItem.Name = "SrlUptoReportToolStripMenuItem"
        Me.SrlUptoReportToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.SrlUptoReportToolStripMenuItem.Text = "Serial Upto Report"
        '
        'CustomerSummaryToolStripMenuItem
        '
        Me.CustomerSummaryToolStripMenuItem.Name = "CustomerSummaryToolStripMenuItem"
        Me.CustomerSummaryToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CustomerSummaryToolStripMenuItem.Text = "Customer Summary"
        '
        'CommisionPaymentDueToolStripMenuItem
        '
        Me.CommisionPaymentDueToolStripMenuItem.Name = "CommisionPaymentDueToolStripMenuItem"
        Me.CommisionPaymentDueToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CommisionPaymentDueToolStripMenuItem.Text = "Commision Payment Due"
        '
        'SalarySummaryToolStripMenuItem
        '
        Me.SalarySummaryToolStripMenuItem.Name = "SalarySummaryToolStripMenuItem"
        Me.SalarySummaryToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.SalarySummaryToolStripMenuItem.Text = "Salary Summary"
        '
        'FinancialReportsMenu
        '
        Me.FinancialReportsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.BalanceSheetMenu, Me.ToolStripMenuItem4, Me.SundryDebtorsMenu, Me.SundryCreditorsMenu, Me.VoucherPrintingMenu, Me.LedgerPrintingMenu, Me.LedgerSummaryMenu, Me.BankReconciliationMenu, Me.CashDepositWithdrawnPrintingMenu, Me.MonthlyLedgerReportToolStripMenuItem, Me.ToolStripSeparator5, Me.YearlyLdgrSummToolStrip})
        Me.FinancialReportsMenu.Name = "FinancialReportsMenu"
        Me.FinancialReportsMenu.Size = New System.Drawing.Size(188, 22)
        Me.FinancialReportsMenu.Text = "Financial Reports"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(257, 22)
        Me.ToolStripMenuItem8.Text = "Trial Balance"
        '
        'BalanceSheetMenu
        '
        Me.BalanceSheetMenu.Name = "BalanceSheetMenu"
        Me.BalanceSheetMenu.Size = New System.Drawing.Size(257, 22)
        Me.BalanceSheetMenu.Text = "Balance Sheet"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(254, 6)
        '
        'SundryDebtorsMenu
        '
        Me.SundryDebtorsMenu.Name = "SundryDebtorsMenu"
        Me.SundryDebtorsMenu.Size = New System.Drawing.Size(257, 22)
        Me.SundryDebtorsMenu.Text = "Sundry Debtors"
        '
        'SundryCreditorsMenu
        '
        Me.SundryCreditorsMenu.Name = "SundryCreditorsMenu"
        Me.SundryCreditorsMenu.Size = New System.Drawing.Size(257, 22)
        Me.SundryCreditorsMenu.Text = "Sundry Creditors"
        '
        'VoucherPrintingMenu
        '
        Me.VoucherPrintingMenu.Name = "VoucherPrintingMenu"
        Me.VoucherPrintingMenu.Size = New System.Drawing.Size(257, 22)
        Me.VoucherPrintingMenu.Text = "Voucher Printing"
        '
        'LedgerPrintingMenu
        '
        Me.LedgerPrintingMenu.Name = "LedgerPrintingMenu"
        Me.LedgerPrintingMenu.Size = New System.Drawing.Size(257, 22)
        Me.LedgerPrintingMenu.Text = "Ledger Printing"
        '
        'LedgerSummaryMenu
        '
        Me.LedgerSummaryMenu.Name = "LedgerSummaryMenu"
        Me.LedgerSummaryMenu.Size = New System.Drawing.Size(257, 22)
        Me.LedgerSummaryMenu.Text = "Ledger Summary"
        Me.LedgerSummaryMenu.Visible = False
        '
        'BankReconciliationMenu
        '
        Me.BankReconciliationMenu.Name = "BankReconciliationMenu"
        Me.BankReconciliationMenu.Size = New System.Drawing.Size(257, 22)
        Me.BankReconciliationMenu.Text = "Bank Reconciliation"
        '
        'CashDepositWithdrawnPrintingMenu
        '
        Me.CashDepositWithdrawnPrintingMenu.Name = "CashDepositWithdrawnPrintingMenu"
        Me.CashDepositWithdrawnPrintingMenu.Size = New System.Drawing.Size(257, 22)
        Me.CashDepositWithdrawnPrintingMenu.Text = "Cash Deposit / Withdrawn Printing"
        '
        'MonthlyLedgerReportToolStripMenuItem
        '
        Me.MonthlyLedgerReportToolStripMenuItem.Name = "MonthlyLedgerReportToolStripMenuItem"
        Me.MonthlyLedgerReportToolStripMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.MonthlyLedgerReportToolStripMenuItem.Text = "Monthly Ledger Summary"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(254, 6)
        '
        'YearlyLdgrSummToolStrip
        '
        Me.YearlyLdgrSummToolStrip.Name = "YearlyLdgrSummToolStrip"
        Me.YearlyLdgrSummToolStrip.Size = New System.Drawing.Size(257, 22)
        Me.YearlyLdgrSummToolStrip.Text = "Yearly Ledger Summary"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(185, 6)
        '
        'VATReportsToolStripMenuItem
        '
        Me.VATReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Annxre2BToolStripMenu})
        Me.VATReportsToolStripMenuItem.Name = "VATReportsToolStripMenuItem"
        Me.VATReportsToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.VATReportsToolStripMenuItem.Text = "VAT Reports"
        '
        'Annxre2BToolStripMenu
        '
        Me.Annxre2BToolStripMenu.Name = "Annxre2BToolStripMenu"
        Me.Annxre2BToolStripMenu.Size = New System.Drawing.Size(141, 22)
        Me.Annxre2BToolStripMenu.Text = "Annexure 2B"
        '
        'AdministratorMenu
        '
        Me.AdministratorMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SendMailToolStripMenuItem7, Me.ToolStripMenuItem7, Me.UserMaintenanceMenu, Me.SettingsMenu, Me.AttendanceToolStripMenuItem, Me.ToolStripMenuItem3, Me.MergeAccountToolStripMenuItem, Me.JVNarrationsMenu, Me.HolidaysMaintenanceMenu, Me.InvalidGSTINMenu, Me.DataSeparationToolStripMenuItem})
        Me.AdministratorMenu.Name = "AdministratorMenu"
        Me.AdministratorMenu.Size = New System.Drawing.Size(98, 20)
        Me.AdministratorMenu.Text = "Administration"
        '
        'SendMailToolStripMenuItem7
        '
        Me.SendMailToolStripMenuItem7.Name = "SendMailToolStripMenuItem7"
        Me.SendMailToolStripMenuItem7.Size = New System.Drawing.Size(195, 22)
        Me.SendMailToolStripMenuItem7.Text = "Send Mail"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(195, 22)
        Me.ToolStripMenuItem7.Text = "Backup"
        '
        'UserMaintenanceMenu
        '
        Me.UserMaintenanceMenu.Image = CType(resources.GetObject("UserMaintenanceMenu.Image"), System.Drawing.Image)
        Me.UserMaintenanceMenu.Name = "UserMaintenanceMenu"
        Me.UserMaintenanceMenu.Size = New System.Drawing.Size(195, 22)
        Me.UserMaintenanceMenu.Text = "User Maintenance"
        '
        'SettingsMenu
        '
        Me.SettingsMenu.Image = CType(resources.GetObject("SettingsMenu.Image"), System.Drawing.Image)
        Me.SettingsMenu.Name = "SettingsMenu"
        Me.SettingsMenu.Size = New System.Drawing.Size(195, 22)
        Me.SettingsMenu.Text = "Settings"
        '
        'AttendanceToolStripMenuItem
        '
        Me.AttendanceToolStripMenuItem.Name = "AttendanceToolStripMenuItem"
        Me.AttendanceToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.AttendanceToolStripMenuItem.Text = "Attendance"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(192, 6)
        '
        'MergeAccountToolStripMenuItem
        '
        Me.MergeAccountToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GeneralLedgerToolStripMenuItem, Me.CustomerLedgerToolStripMenuItem, Me.MergeAccToolStripMenuItem})
        Me.MergeAccountToolStripMenuItem.Name = "MergeAccountToolStripMenuItem"
        Me.MergeAccountToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.MergeAccountToolStripMenuItem.Text = "Merge Account Ledger"
        '
        'GeneralLedgerToolStripMenuItem
        '
        Me.GeneralLedgerToolStripMenuItem.Name = "GeneralLedgerToolStripMenuItem"
        Me.GeneralLedgerToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.GeneralLedgerToolStripMenuItem.Text = "General Ledger"
        '
        'CustomerLedgerToolStripMenuItem
        '
        Me.CustomerLedgerToolStripMenuItem.Name = "CustomerLedgerToolStripMenuItem"
        Me.CustomerLedgerToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.CustomerLedgerToolStripMenuItem.Text = "Customer Ledger"
        '
        'MergeAccToolStripMenuItem
        '
        Me.MergeAccToolStripMenuItem.Name = "MergeAccToolStripMenuItem"
        Me.MergeAccToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MergeAccToolStripMenuItem.Text = "Merge Area"
        '
        'JVNarrationsMenu
        '
        Me.JVNarrationsMenu.Name = "JVNarrationsMenu"
        Me.JVNarrationsMenu.Size = New System.Drawing.Size(195, 22)
        Me.JVNarrationsMenu.Text = "Standard Narrations"
        '
        'HolidaysMaintenanceMenu
        '
        Me.HolidaysMaintenanceMenu.Image = CType(resources.GetObject("HolidaysMaintenanceMenu.Image"), System.Drawing.Image)
        Me.HolidaysMaintenanceMenu.Name = "HolidaysMaintenanceMenu"
        Me.HolidaysMaintenanceMenu.Size = New System.Drawing.Size(195, 22)
        Me.HolidaysMaintenanceMenu.Text = "Holidays Maintenance"
        '
        'InvalidGSTINMenu
        '
        Me.InvalidGSTINMenu.Name = "InvalidGSTINMenu"
        Me.InvalidGSTINMenu.Size = New System.Drawing.Size(195, 22)
        Me.InvalidGSTINMenu.Text = "Invalid GSTIN"
        '
        'DataSeparationToolStripMenuItem
        '
        Me.DataSeparationToolStripMenuItem.Name = "DataSeparationToolStripMenuItem"
        Me.DataSeparationToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.DataSeparationToolStripMenuItem.Text = "Data Separation"
        '
        'TroubleshootingMenu
        '
        Me.TroubleshootingMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RunSqlStatementToolStripMenuItem, Me.MisMatchTrnToolStripMenuItem, Me.RegenerateTrimNameToolStripMenuItem})
        Me.TroubleshootingMenu.Name = "TroubleshootingMenu"
        Me.TroubleshootingMenu.Size = New System.Drawing.Size(105, 20)
        Me.TroubleshootingMenu.Text = "Troubleshooting"
        '
        'RunSqlStatementToolStripMenuItem
        '
        Me.RunSqlStatementToolStripMenuItem.Name = "RunSqlStatementToolStripMenuItem"
        Me.RunSqlStatementToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.RunSqlStatementToolStripMenuItem.Text = "Run Sql Statement"
        '
        'MisMatchTrnToolStripMenuItem
        '
        Me.MisMatchTrnToolStripMenuItem.Name = "MisMatchTrnToolStripMenuItem"
        Me.MisMatchTrnToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.MisMatchTrnToolStripMenuItem.Text = "Trial Mismatch"
        '
        'RegenerateTrimNameToolStripMenuItem
        '
        Me.RegenerateTrimNameToolStripMenuItem.Name = "RegenerateTrimNameToolStripMenuItem"
        Me.RegenerateTrimNameToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.RegenerateTrimNameToolStripMenuItem.Text = "Regenerate TrimName"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(44, 20)
        Me.ViewMenu.Text = "View"
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ToolBarToolStripMenuItem.Text = "Toolbar"
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.StatusBarToolStripMenuItem.Text = "Status Bar"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsMenu, Me.CalculatorMenu})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(46, 20)
        Me.ToolsMenu.Text = "Tools"
        '
        'OptionsMenu
        '
        Me.OptionsMenu.Name = "OptionsMenu"
        Me.OptionsMenu.Size = New System.Drawing.Size(153, 22)
        Me.OptionsMenu.Text = "Options"
        Me.OptionsMenu.Visible = False
        '
        'CalculatorMenu
        '
        Me.CalculatorMenu.Image = CType(resources.GetObject("CalculatorMenu.Image"), System.Drawing.Image)
        Me.CalculatorMenu.Name = "CalculatorMenu"
        Me.CalculatorMenu.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.CalculatorMenu.Size = New System.Drawing.Size(153, 22)
        Me.CalculatorMenu.Text = "Calculator"
        '
        'WindowsMenu1
        '
        Me.WindowsMenu1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewWindowToolStripMenuItem, Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem, Me.ArrangeIconsToolStripMenuItem})
        Me.WindowsMenu1.Name = "WindowsMenu1"
        Me.WindowsMenu1.Size = New System.Drawing.Size(68, 20)
        Me.WindowsMenu1.Text = "Windows"
        Me.WindowsMenu1.Visible = False
        '
        'NewWindowToolStripMenuItem
        '
        Me.NewWindowToolStripMenuItem.Name = "NewWindowToolStripMenuItem"
        Me.NewWindowToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.NewWindowToolStripMenuItem.Text = "New Window"
        Me.NewWindowToolStripMenuItem.Visible = False
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.CascadeToolStripMenuItem.Text = "Cascade"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Tile Vertical"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Tile Horizontal"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.CloseAllToolStripMenuItem.Text = "Close All"
        '
        'ArrangeIconsToolStripMenuItem
        '
        Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
        Me.ArrangeIconsToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.ArrangeIconsToolStripMenuItem.Text = "Arrange Icons"
        '
        'PersonalMenu
        '
        Me.PersonalMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PLedger, Me.PTransactionBooks, Me.PVoucherEntry})
        Me.PersonalMenu.Name = "PersonalMenu"
        Me.PersonalMenu.Size = New System.Drawing.Size(33, 20)
        Me.PersonalMenu.Text = "PA"
        '
        'PLedger
        '
        Me.PLedger.Name = "PLedger"
        Me.PLedger.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PLedger.Size = New System.Drawing.Size(234, 22)
        Me.PLedger.Text = "Ledger"
        '
        'PTransactionBooks
        '
        Me.PTransactionBooks.Name = "PTransactionBooks"
        Me.PTransactionBooks.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys)
        Me.PTransactionBooks.Size = New System.Drawing.Size(234, 22)
        Me.PTransactionBooks.Text = "Transaction Books"
        '
        'PVoucherEntry
        '
        Me.PVoucherEntry.Name = "PVoucherEntry"
        Me.PVoucherEntry.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.NumPad2), System.Windows.Forms.Keys)
        Me.PVoucherEntry.Size = New System.Drawing.Size(234, 22)
        Me.PVoucherEntry.Text = "Voucher Entry"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(68, 20)
        Me.WindowsMenu.Text = "Windows"
        '
        'ExitMenu
        '
        Me.ExitMenu.Name = "ExitMenu"
        Me.ExitMenu.Size = New System.Drawing.Size(38, 20)
        Me.ExitMenu.Text = "Exit"
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.PrintToolStripButton, Me.PrintPreviewToolStripButton, Me.ToolStripSeparator2, Me.HelpToolStripButton})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(1284, 25)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        Me.ToolStrip.Visible = False
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton.Text = "New"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "Open"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "Save"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintToolStripButton.Text = "Print"
        '
        'PrintPreviewToolStripButton
        '
        Me.PrintPreviewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintPreviewToolStripButton.Image = CType(resources.GetObject("PrintPreviewToolStripButton.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintPreviewToolStripButton.Name = "PrintPreviewToolStripButton"
        Me.PrintPreviewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintPreviewToolStripButton.Text = "Print Preview"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton.Text = "Help"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stsUser, Me.stsLocks, Me.stsMessage, Me.stsVersion, Me.stsDateTime})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 741)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1537, 29)
        Me.StatusStrip.SizingGrip = False
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'stsUser
        '
        Me.stsUser.ActiveLinkColor = System.Drawing.Color.White
        Me.stsUser.AutoSize = False
        Me.stsUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.stsUser.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.stsUser.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.stsUser.Font = New System.Drawing.Font("Baskerville Old Face", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stsUser.ForeColor = System.Drawing.Color.White
        Me.stsUser.Name = "stsUser"
        Me.stsUser.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.stsUser.Size = New System.Drawing.Size(150, 24)
        Me.stsUser.Text = "User"
        '
        'stsLocks
        '
        Me.stsLocks.ActiveLinkColor = System.Drawing.Color.White
        Me.stsLocks.AutoSize = False
        Me.stsLocks.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.stsLocks.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.stsLocks.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.stsLocks.Font = New System.Drawing.Font("Baskerville Old Face", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stsLocks.ForeColor = System.Drawing.Color.White
        Me.stsLocks.Name = "stsLocks"
        Me.stsLocks.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.stsLocks.Size = New System.Drawing.Size(150, 24)
        Me.stsLocks.Text = "Lock Status"
        '
        'stsMessage
        '
        Me.stsMessage.AutoSize = False
        Me.stsMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.stsMessage.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.stsMessage.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.stsMessage.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stsMessage.ForeColor = System.Drawing.Color.White
        Me.stsMessage.Name = "stsMessage"
        Me.stsMessage.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.stsMessage.Size = New System.Drawing.Size(770, 24)
        '
        'stsVersion
        '
        Me.stsVersion.ActiveLinkColor = System.Drawing.Color.Red
        Me.stsVersion.AutoSize = False
        Me.stsVersion.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.stsVersion.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.stsVersion.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.stsVersion.Font = New System.Drawing.Font("Baskerville Old Face", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stsVersion.ForeColor = System.Drawing.Color.White
        Me.stsVersion.Name = "stsVersion"
        Me.stsVersion.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.stsVersion.Size = New System.Drawing.Size(100, 24)
        Me.stsVersion.Text = "Version"
        '
        'stsDateTime
        '
        Me.stsDateTime.AccessibleRole = System.Windows.Forms.AccessibleRole.Clock
        Me.stsDateTime.AutoSize = False
        Me.stsDateTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.stsDateTime.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.stsDateTime.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedInner
        Me.stsDateTime.Font = New System.Drawing.Font("Baskerville Old Face", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stsDateTime.ForeColor = System.Drawing.Color.White
        Me.stsDateTime.Name = "stsDateTime"
        Me.stsDateTime.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.stsDateTime.Size = New System.Drawing.Size(110, 24)
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(1262, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(10, 17)
        Me.Button1.TabIndex = 9
        Me.Button1.TabStop = False
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(1234, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(12, 18)
        Me.Button2.TabIndex = 11
        Me.Button2.UseVisualStyleBackColor = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Black
        Me.ToolStrip1.BackgroundImage = CType(resources.GetObject("ToolStrip1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StaffToolStripButton8, Me.DueListToolStripButton7, Me.ToolStripSeparator7, Me.ToolStripSeparator8, Me.ToolStripSeparator3, Me.ExecutiveSummaryToolStripButton1, Me.PendingReportToolStripButton, Me.ToolStripButtonTP, Me.ToolStripButtonSP, Me.ToolStripSeparator30, Me.ToolStripSeparator31, Me.SalesPerformanceToolStripButton, Me.ToolStripSeparator4, Me.ToolStripSeparator13, Me.ToolStripSeparator14, Me.ToolStripButtonMS, Me.ToolStripSeparator6, Me.ToolStripButtonYS, Me.ToolStripSeparator9, Me.ToolStripButtonGS, Me.ToolStripSeparator32, Me.ToolStripButtonAM, Me.ToolStripSeparator28, Me.ToolStripButtonCS, Me.ToolStripSeparator10, Me.ToolStripSeparator18, Me.ToolStripSeparator19, Me.ToolStripButtonSA, Me.ToolStripSeparator20, Me.ToolStripButtonSB, Me.ToolStripSeparator21, Me.ToolStripButtonBP, Me.ToolStripSeparator22, Me.ToolStripSeparator23, Me.ToolStripSeparator24, Me.ToolStripButtonTB, Me.ToolStripSeparator11, Me.ToolStripButtonBS, Me.ToolStripSeparator15, Me.ToolStripButtonML, Me.ToolStripSeparator12, Me.ToolStripButtonYL, Me.ToolStripSeparator27, Me.ToolStripSeparator25, Me.ToolStripSeparator26, Me.ToolStripButtonBR, Me.ToolStripSeparator16, Me.ToolStripButtonCD, Me.ToolStripSeparator17, Me.ToolStripButtonOLC, Me.ToolStripSeparator29, Me.ToolStripButtonDirectory})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(1537, 27)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 14
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'StaffToolStripButton8
        '
        Me.StaffToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StaffToolStripButton8.Image = CType(resources.GetObject("StaffToolStripButton8.Image"), System.Drawing.Image)
        Me.StaffToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StaffToolStripButton8.Name = "StaffToolStripButton8"
        Me.StaffToolStripButton8.Size = New System.Drawing.Size(24, 24)
        Me.StaffToolStripButton8.Text = "StaffAttendence"
        '
        'DueListToolStripButton7
        '
        Me.DueListToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DueListToolStripButton7.Image = CType(resources.GetObject("DueListToolStripButton7.Image"), System.Drawing.Image)
        Me.DueListToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DueListToolStripButton7.Name = "DueListToolStripButton7"
        Me.DueListToolStripButton7.Size = New System.Drawing.Size(24, 24)
        Me.DueListToolStripButton7.Text = "DueList"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'ExecutiveSummaryToolStripButton1
        '
        Me.ExecutiveSummaryToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExecutiveSummaryToolStripButton1.Image = CType(resources.GetObject("ExecutiveSummaryToolStripButton1.Image"), System.Drawing.Image)
        Me.ExecutiveSummaryToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExecutiveSummaryToolStripButton1.Name = "ExecutiveSummaryToolStripButton1"
        Me.ExecutiveSummaryToolStripButton1.Size = New System.Drawing.Size(24, 24)
        Me.ExecutiveSummaryToolStripButton1.Text = "Executive Summary"
        '
        'PendingReportToolStripButton
        '
        Me.PendingReportToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PendingReportToolStripButton.Image = CType(resources.GetObject("PendingReportToolStripButton.Image"), System.Drawing.Image)
        Me.PendingReportToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PendingReportToolStripButton.Name = "PendingReportToolStripButton"
        Me.PendingReportToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.PendingReportToolStripButton.Text = "Pending Report"
        Me.PendingReportToolStripButton.Visible = False
        '
        'ToolStripButtonTP
        '
        Me.ToolStripButtonTP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonTP.Image = My.Resources.Resources.TP2
        Me.ToolStripButtonTP.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonTP.Name = "ToolStripButtonTP"
        Me.ToolStripButtonTP.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButtonTP.Text = "Today Password"
        '
        'ToolStripButtonSP
        '
        Me.ToolStripButtonSP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSP.Image = My.Resources.Resources.SP
        Me.ToolStripButtonSP.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSP.Name = "ToolStripButtonSP"
        Me.ToolStripButtonSP.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButtonSP.Text = "Set Password"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(6, 27)
        '
        'SalesPerformanceToolStripButton
        '
        Me.SalesPerformanceToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SalesPerformanceToolStripButton.Image = CType(resources.GetObject("SalesPerformanceToolStripButton.Image"), System.Drawing.Image)
        Me.SalesPerformanceToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SalesPerformanceToolStripButton.Name = "SalesPerformanceToolStripButton"
        Me.SalesPerformanceToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.SalesPerformanceToolStripButton.Text = "Sales Performance"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonMS
        '
        Me.ToolStripButtonMS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonMS.Image = CType(resources.GetObject("ToolStripButtonMS.Image"), System.Drawing.Image)
        Me.ToolStripButtonMS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonMS.Name = "ToolStripButtonMS"
        Me.ToolStripButtonMS.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButtonMS.Text = "Monthly Sale Summary"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonYS
        '
        Me.ToolStripButtonYS.AutoSize = False
        Me.ToolStripButtonYS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonYS.Image = CType(resources.GetObject("ToolStripButtonYS.Image"), System.Drawing.Image)
        Me.ToolStripButtonYS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonYS.Name = "ToolStripButtonYS"
        Me.ToolStripButtonYS.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButtonYS.Text = "Yearly Sale Summary"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonGS
        '
        Me.ToolStripButtonGS.AutoSize = False
        Me.ToolStripButtonGS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonGS.Image = My.Resources.Resources.GS
        Me.ToolStripButtonGS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonGS.Name = "ToolStripButtonGS"
        Me.ToolStripButtonGS.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButtonGS.Text = "Yearly Group Summary"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonAM
        '
        Me.ToolStripButtonAM.AutoSize = False
        Me.ToolStripButtonAM.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonAM.Image = CType(resources.GetObject("ToolStripButtonAM.Image"), System.Drawing.Image)
        Me.ToolStripButtonAM.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonAM.Name = "ToolStripButtonAM"
        Me.ToolStripButtonAM.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButtonAM.Text = "Amc Report"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonCS
        '
        Me.ToolStripButtonCS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonCS.Image = My.Resources.Resources.CS2
        Me.ToolStripButtonCS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonCS.Name = "ToolStripButtonCS"
        Me.ToolStripButtonCS.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButtonCS.Text = "Customer Summary"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonSA
        '
        Me.ToolStripButtonSA.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSA.Image = CType(resources.GetObject("ToolStripButtonSA.Image"), System.Drawing.Image)
        Me.ToolStripButtonSA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSA.Name = "ToolStripButtonSA"
        Me.ToolStripButtonSA.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButtonSA.Text = "Staff Attendence"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonSB
        '
        Me.ToolStripButtonSB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSB.Image = CType(resources.GetObject("ToolStripButtonSB.Image"), System.Drawing.Image)
        Me.ToolStripButtonSB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSB.Name = "ToolStripButtonSB"
        Me.ToolStripButtonSB.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButtonSB.Text = "Sale Book"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonBP
        '
        Me.ToolStripButtonBP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonBP.Image = CType(resources.GetObject("ToolStripButtonBP.Image"), System.Drawing.Image)
        Me.ToolStripButtonBP.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBP.Name = "ToolStripButtonBP"
        Me.ToolStripButtonBP.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButtonBP.Text = "Sale Bill Printing"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonTB
        '
        Me.ToolStripButtonTB.AutoSize = False
        Me.ToolStripButtonTB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonTB.Image = CType(resources.GetObject("ToolStripButtonTB.Image"), System.Drawing.Image)
        Me.ToolStripButtonTB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonTB.Name = "ToolStripButtonTB"
        Me.ToolStripButtonTB.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButtonTB.Text = "Trial Balance "
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonBS
        '
        Me.ToolStripButtonBS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonBS.Image = CType(resources.GetObject("ToolStripButtonBS.Image"), System.Drawing.Image)
        Me.ToolStripButtonBS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBS.Name = "ToolStripButtonBS"
        Me.ToolStripButtonBS.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButtonBS.Text = "Balance Sheet"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonML
        '
        Me.ToolStripButtonML.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonML.Image = CType(resources.GetObject("ToolStripButtonML.Image"), System.Drawing.Image)
        Me.ToolStripButtonML.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonML.Name = "ToolStripButtonML"
        Me.ToolStripButtonML.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButtonML.Text = "Monthly Ledger Summary"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonYL
        '
        Me.ToolStripButtonYL.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonYL.Image = CType(resources.GetObject("ToolStripButtonYL.Image"), System.Drawing.Image)
        Me.ToolStripButtonYL.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonYL.Name = "ToolStripButtonYL"
        Me.ToolStripButtonYL.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButtonYL.Text = "Yearly Ledger Summary"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonBR
        '
        Me.ToolStripButtonBR.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonBR.Image = CType(resources.GetObject("ToolStripButtonBR.Image"), System.Drawing.Image)
        Me.ToolStripButtonBR.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBR.Name = "ToolStripButtonBR"
        Me.ToolStripButtonBR.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButtonBR.Text = "Bank Reconciliation"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonCD
        '
        Me.ToolStripButtonCD.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonCD.Image = CType(resources.GetObject("ToolStripButtonCD.Image"), System.Drawing.Image)
        Me.ToolStripButtonCD.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonCD.Name = "ToolStripButtonCD"
        Me.ToolStripButtonCD.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButtonCD.Text = "Cash Deposit / Withdrawn From Bank"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonOLC
        '
        Me.ToolStripButtonOLC.AutoSize = False
        Me.ToolStripButtonOLC.BackColor = System.Drawing.Color.Blue
        Me.ToolStripButtonOLC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripButtonOLC.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonOLC.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonOLC.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonOLC.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripButtonOLC.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonOLC.Name = "ToolStripButtonOLC"
        Me.ToolStripButtonOLC.Size = New System.Drawing.Size(170, 24)
        Me.ToolStripButtonOLC.Text = "Online Complaints"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(6, 27)
        '
        'ToolStripButtonDirectory
        '
        Me.ToolStripButtonDirectory.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolStripButtonDirectory.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonDirectory.Font = New System.Drawing.Font("Elephant", 8.999999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButtonDirectory.ForeColor = System.Drawing.Color.White
        Me.ToolStripButtonDirectory.Image = CType(resources.GetObject("ToolStripButtonDirectory.Image"), System.Drawing.Image)
        Me.ToolStripButtonDirectory.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDirectory.Name = "ToolStripButtonDirectory"
        Me.ToolStripButtonDirectory.Size = New System.Drawing.Size(78, 24)
        Me.ToolStripButtonDirectory.Text = "Directory"
        '
        'MainScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.CornflowerBlue
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(1537, 770)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MainScreen"
        Me.Text = "MainScreen"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
