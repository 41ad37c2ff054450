' The program's main MDI window: it decides at load time which menus and toolbar buttons the
' signed-in user sees, and it routes every menu and toolbar click to a child form or to a task it
' runs itself. Load reads global state (gUser, gStaffName, gStaffPWD, gGh4Staff, company and year
' values) to hide controls and fill the caption and status strip. Most handlers first refuse
' anyone but MASTER, then set public fields on a default form instance and pass it to ShowForm
' with this window as parent, so those fields must be set before ShowForm. A few handlers work on
' the database directly: AMC challans, ledger merge, staff attendance, GSTIN checking, ad hoc SQL
' and backup. The two connections, db and dbMaster, are released when the window closes.
Partial Public Class MainScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens a blank child form; shared by the New menu item and the New toolbar button through its
    ''' Handles list.
    ''' </summary>
    Private Sub ShowNewForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewWindowToolStripMenuItem.Click, NewToolStripButton.Click
        ' Create a new instance of the form to be created.
        Dim ChildForm As New System.Windows.Forms.Form
        ' Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ' The counter is raised before it is used and is never lowered, so closing windows frees
        ' no numbers: after Window 1 and Window 2 are closed, the next one is still Window 3.
        m_ChildFormNumber += 1
        ChildForm.Text = "Window " & m_ChildFormNumber

        ChildForm.Show()
    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ' The toolbar follows the item's Checked state as it stands when Click runs; the status
        ' bar handler below works the same way.
        ToolStrip.Visible = ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    ''' <summary>
    ''' The four layout handlers pass a different MdiLayout value to LayoutMdi, which arranges only
    ''' this window's MDI children.
    ''' </summary>
    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        ' Close all child forms of the parent.
        For Each ChildForm As Form In Me.MdiChildren
            ' Close raises each child's FormClosing, so a child that cancels there stays open
            ' while the loop moves on to the rest.
            ChildForm.Close()
        Next
    End Sub

    ''' <summary>
    ''' db is closed only when its State is Open, while dbMaster is closed without a check; calling
    ''' Close on an SqlConnection that is already closed raises no error, and each connection is
    ''' disposed after it is closed.
    ''' </summary>
    Private Sub MainScreen_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If db.State = ConnectionState.Open Then db.Close()
        db.Dispose()
        dbMaster.Close()
        dbMaster.Dispose()

    End Sub

    Private Sub MainScreen_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Any runtime error in Load jumps to PROC_ERR, which shows the message and ends the whole
        ' program, so the main window never opens half set up.
        On Error GoTo PROC_ERR

        ' With company alias "SH" the OLC toolbar button gets a different caption and green and
        ' white colours; its Click handler stays the same.
        If gCompAlias = "SH" Then
            ToolStripButtonOLC.Text = "Bluefield Solutions"
            ToolStripButtonOLC.BackColor = System.Drawing.Color.Green
            ToolStripButtonOLC.ForeColor = System.Drawing.Color.White
        End If
        ' The receipt date used elsewhere starts each session at the server's date, not the PC
        ' clock.
        gReceiptDate = gServerDate
        ' For MASTER only, the reminder list opens modally before the main window shows, and only
        ' when a ShowPDir.txt file sits in the program's folder.
        If gUser = "MASTER" Then
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath + "\ShowPDir.txt") Then
                frmreminderlist.ShowDialog()
            End If
        End If

        ' Every user other than MASTER loses the whole menu strip and the admin toolbar buttons
        ' listed here; the blocks below then hide or show more by role.
        If gUser <> "MASTER" Then
            If gStaffName = "ANIL-K" Then
                ToolStrip1.Visible = False
            End If
            MenuStrip.Visible = False
            ViewMenu.Visible = False
            AdministratorMenu.Visible = False
            TroubleshootingMenu.Visible = False
            ToolsMenu.Visible = False
            PersonalMenu.Visible = False
            PersonalDirectoryMenu.Visible = False
            GeneralRemindersMenu.Visible = False
            ToolStripButtonMS.Visible = False
            ToolStripButtonYS.Visible = False
            ToolStripButtonGS.Visible = False
            ToolStripButtonAM.Visible = False
            ToolStripButtonSB.Visible = False
            ToolStripButtonSA.Visible = False

            ToolStripButtonTB.Visible = False
            ToolStripButtonBS.Visible = False
            ToolStripButtonML.Visible = False
            ToolStripButtonBR.Visible = False
            ToolStripButtonCD.Visible = False
            ToolStripButtonYL.Visible = False
            ToolStripButtonBP.Visible = False
            ViewRemindersToolStrip.Visible = False
            ToolStripButtonCS.Visible = False

            ' SUPERVISOR keeps the due list and the directory button; any other user loses the due
            ' list, and loses the directory too unless gGh4Staff is True.
            If gUser <> "SUPERVISOR" Then
                DueListToolStripButton7.Visible = False
                If gGh4Staff = False Then
                    ToolStripButtonDirectory.Visible = False
                End If
            End If
            ' Applied on top of the role checks above: a staff password of "IT" also hides the
            ' executive summary and OLC buttons.
            If gStaffPWD = "IT" Then
                ExecutiveSummaryToolStripButton1.Visible = False
                ToolStripButtonOLC.Visible = False
            End If
        End If

        ' The TP and SP password buttons are kept only for MASTER and SUPERVISOR; their handlers
        ' do not check the user again.
        If gUser <> "MASTER" And gUser <> "SUPERVISOR" Then
            ToolStripButtonTP.Visible = False
            ToolStripButtonSP.Visible = False
        End If

        ' Both branches set Visible, so the sales performance button ends up shown or hidden for
        ' every user, MASTER included, whatever the designer set.
        If gUser = "MASTER" Or gStaffName = "ADMIN" Or gGh4Staff = True Then
            SalesPerformanceToolStripButton.Visible = True
        Else
            SalesPerformanceToolStripButton.Visible = False
        End If

        stsUser.Text = gUser

        ' The "dd-MMM-yyyy" pattern gives a two-digit day, a three-letter month and a four-digit
        ' year; the caption and date panel below use the same pattern.
        stsLocks.Text = "Sale: " & Format(gSaleLock, "dd-MMM-yyyy")

        stsVersion.Text = "Ver: " & gVersion

        ' The caption combines the company name, the financial year's From and To dates in square
        ' brackets, and the staff name.
        Me.Text = "EasySol - " & gCompName & " [ " & Format(gFyearFrom, "dd-MMM-yyyy") & " - " & Format(gFyearTo, "dd-MMM-yyyy") & " ] - [ " & gStaffName & " ]"

        stsDateTime.Text = Format(gServerDate, "dd-MMM-yyyy")

        ' Ctrl+F11 is queued as a keystroke to the active window, so whatever shortcut answers to
        ' it runs once message processing resumes after Load.
        SendKeys.Send("^{F11}")

        ' Without this Exit Sub, the normal path would fall through into the error block and end
        ' the program.
        Exit Sub

PROC_ERR:
        ' A "File not found." error is shown with the name of an executable before it, and every
        ' other error is shown as it is; either way the End that follows stops the program at
        ' once, without raising FormClosing.
        If Err.Description = "File not found." Then
            MsgBox("< RandomNum.exe > " & Err.Description)
        Else
            MsgBox(Err.Description)
        End If
        End

    End Sub

    ''' <summary>
    ''' This is the pattern most handlers below follow: a silent Exit Sub for anyone but MASTER, so
    ''' a shortcut or hidden item still does nothing for other users.
    ''' </summary>
    Private Sub BalanceSheetGroupsMenu_Click(sender As Object, e As EventArgs) Handles BalanceSheetGroupsMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmGroupMstSearch, Me)
    End Sub

    Private Sub GeneralLedgerMenu_Click(sender As Object, e As EventArgs) Handles GeneralLedgerMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ' frmLedgerSearch is one shared default instance, and each menu sets GLType and Slcd right
        ' before ShowForm; the menus that open it give the pairs G/GL, T/TB, blank/SA, blank/PU,
        ' blank/GL, I/GL, E/GL, F/GL, S/GL, blank/PA and T/PA.
        frmLedgerSearch.GLType = "G"
        frmLedgerSearch.Slcd = "GL"
        ShowForm(frmLedgerSearch, Me)
    End Sub

    Private Sub CashBankBooksMenu_Click(sender As Object, e As EventArgs) Handles CashBankBooksMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        frmLedgerSearch.GLType = "T"
        frmLedgerSearch.Slcd = "TB"
        ShowForm(frmLedgerSearch, Me)
    End Sub

    Private Sub SaleLedgerMenu_Click(sender As Object, e As EventArgs) Handles SaleLedgerMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        frmLedgerSearch.GLType = ""
        frmLedgerSearch.Slcd = "SA"
        ShowForm(frmLedgerSearch, Me)
    End Sub

    Private Sub PurchaseLedgerMenu_Click(sender As Object, e As EventArgs) Handles PurchaseLedgerMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        frmLedgerSearch.GLType = ""
        frmLedgerSearch.Slcd = "PU"
        ShowForm(frmLedgerSearch, Me)
    End Sub

    Private Sub VoucherEntryMenu_Click(sender As Object, e As EventArgs) Handles VoucherEntryMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ' Mode is set to "A" before every opening of voucher entry, from this menu, the PA one and
        ' the multi-voucher one.
        frmVoucherEntry.Mode = "A"
        ShowForm(frmVoucherEntry, Me)
    End Sub

    Private Sub CalculatorMenu_Click(sender As Object, e As EventArgs) Handles CalculatorMenu.Click


    End Sub

    Private Sub SettingsMenu_Click(sender As Object, e As EventArgs) Handles SettingsMenu.Click

        If gUser = "MASTER" Then

            ShowForm(frmSettings, Me)

        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Exit asks for confirmation first; only a Yes reaches Me.Close, which then raises the
        ' FormClosing handler above.
        If MsgBox("Want to exit", vbYesNo + vbQuestion) = vbYes Then
            Me.Close()
        End If

    End Sub
    Private Sub ExitMenu_Click(sender As Object, e As EventArgs) Handles ExitMenu.Click
        ' The Exit menu item reuses the button's confirmation through PerformClick, so both paths
        ' ask the same question.
        Button1.PerformClick()
    End Sub

    ' Closing validates only the active control, as on Windows: Mono's close of the MDI parent
    ' validates every open form's boxes, and an amount not yet typed kept the program open.
    Public Overrides Function ValidateChildren() As Boolean
        Return True
    End Function

    Private Sub AboutMenu_Click(sender As Object, e As EventArgs)
        frmAboutBox.ShowDialog()
    End Sub

    Private Sub UserMaintenanceMenu_Click(sender As Object, e As EventArgs) Handles UserMaintenanceMenu.Click
        ' Same MASTER check as the other handlers, written as an If block instead of an early
        ' exit.
        If gUser = "MASTER" Then

            ShowForm(frmUserMaintenance, Me)
        End If

    End Sub

    Private Sub CashDepositedWithdrawnFromBankMenu_Click(sender As Object, e As EventArgs) Handles CashDepositedWithdrawnFromBankMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmCashDepositedWithdrawn, Me)
    End Sub

    Private Sub HolidaysMaintenanceMenu_Click(sender As Object, e As EventArgs) Handles HolidaysMaintenanceMenu.Click

        If gUser = "MASTER" Then

            ShowForm(frmHolidaysMaintenance, Me)
        End If

    End Sub

    Private Sub VoucherPrintingMenu_Click(sender As Object, e As EventArgs) Handles VoucherPrintingMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmVoucherPrinting, Me)
    End Sub

    Private Sub CashDepositWithdrawnPrintingMenu_Click(sender As Object, e As EventArgs) Handles CashDepositWithdrawnPrintingMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmCashDepositWithdrawnPrinting, Me)
    End Sub

    Private Sub BalanceSheetMenu_Click(sender As Object, e As EventArgs) Handles BalanceSheetMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmBalanceSheet, Me)
    End Sub

    Private Sub LedgerPrintingMenu_Click(sender As Object, e As EventArgs) Handles LedgerPrintingMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmLedgerPrinting, Me)
    End Sub


    Private Sub CustomerMenu_Click(sender As Object, e As EventArgs) Handles CustomerMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmCustomerSearch, Me)
    End Sub

    Private Sub AreaMenuItem_Click(sender As Object, e As EventArgs) Handles AreaMenuItem.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmAreaSearch, Me)
    End Sub

    Private Sub CityMenuItem_Click(sender As Object, e As EventArgs) Handles CityMenuItem.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmCitySearch, Me)
    End Sub

    Private Sub DealerMenuItem_Click(sender As Object, e As EventArgs) Handles DealerMenuItem.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmDealerSearch, Me)
    End Sub

    Private Sub SManMenu_Click(sender As Object, e As EventArgs) Handles SManMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmSManSearch, Me)
    End Sub

    Private Sub StateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StateToolStripMenuItem.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmStateSearch, Me)
    End Sub

    Private Sub TypeMenuItem_Click(sender As Object, e As EventArgs) Handles TypeMenuItem.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmTypeSearch, Me)
    End Sub

    Private Sub AllLedgerMenu_Click(sender As Object, e As EventArgs) Handles AllLedgerMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        frmLedgerSearch.GLType = ""
        frmLedgerSearch.Slcd = "GL"
        ShowForm(frmLedgerSearch, Me)
    End Sub

    Private Sub IncomeMenu_Click(sender As Object, e As EventArgs) Handles IncomeMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        frmLedgerSearch.GLType = "I"
        frmLedgerSearch.Slcd = "GL"
        ShowForm(frmLedgerSearch, Me)
    End Sub

    Private Sub ExpenceMenu_Click(sender As Object, e As EventArgs) Handles ExpenceMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        frmLedgerSearch.GLType = "E"
        frmLedgerSearch.Slcd = "GL"
        ShowForm(frmLedgerSearch, Me)
    End Sub

    Private Sub FixedAssetsMenu_Click(sender As Object, e As EventArgs) Handles FixedAssetsMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        frmLedgerSearch.GLType = "F"
        frmLedgerSearch.Slcd = "GL"
        ShowForm(frmLedgerSearch, Me)
    End Sub

    Private Sub StaffMenu_Click(sender As Object, e As EventArgs) Handles StaffMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        frmLedgerSearch.GLType = "S"
        frmLedgerSearch.Slcd = "GL"
        ShowForm(frmLedgerSearch, Me)
    End Sub

    Private Sub PLedger_Click(sender As Object, e As EventArgs) Handles PLedger.Click
        If gUser <> "MASTER" Then Exit Sub

        frmLedgerSearch.GLType = ""
        frmLedgerSearch.Slcd = "PA"
        ShowForm(frmLedgerSearch, Me)
    End Sub

    Private Sub PTransactionBooks_Click(sender As Object, e As EventArgs) Handles PTransactionBooks.Click
        If gUser <> "MASTER" Then Exit Sub

        frmLedgerSearch.GLType = "T"
        frmLedgerSearch.Slcd = "PA"
        ShowForm(frmLedgerSearch, Me)
    End Sub

    Private Sub PVoucherEntry_Click(sender As Object, e As EventArgs) Handles PVoucherEntry.Click
        If gUser <> "MASTER" Then Exit Sub

        frmVoucherEntry.Mode = "A"
        ' mSLCD is set on every opening, while the clear-and-tick on the next line runs only when
        ' the PA box is unticked.
        frmVoucherEntry.mSLCD = "PA"
        ' Load ticks PA on a new form; an open one in the other books starts a new voucher in PA.
        If Not frmVoucherEntry.chkPA.Checked Then frmVoucherEntry.ClearForm() : frmVoucherEntry.chkPA.Checked = True
        ShowForm(frmVoucherEntry, Me)
    End Sub

    Private Sub MergeAccToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MergeAccToolStripMenuItem.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmAreaMerge, Me)
    End Sub

    Private Sub Annxre2BToolStripMenu_Click(sender As Object, e As EventArgs) Handles Annxre2BToolStripMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmRepDVat3031, Me)
    End Sub

    Private Sub SrlUptoReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SrlUptoReportToolStripMenuItem.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(FrmRepSrl, Me)
    End Sub

    ''' <summary>
    ''' Shared by the menu item and the MS toolbar button; several other handlers below also open
    ''' this report form.
    ''' </summary>
    Private Sub MonthlySaleSummaryMenu_Click(sender As Object, e As EventArgs) Handles MonthlySaleSummaryMenu.Click, ToolStripButtonMS.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmRepMonthlySalesSumm, Me)
    End Sub

    Private Sub MisMatchTrnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MisMatchTrnToolStripMenuItem.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmTrialMisMatch, Me)
    End Sub

    Private Sub RegenerateTrimNameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegenerateTrimNameToolStripMenuItem.Click
        If gUser <> "MASTER" Then Exit Sub

        ' Runs GenTrimName straight away, with no form and no confirmation.
        GenTrimName()
    End Sub

    Private Sub JVNarrationsMenu_Click(sender As Object, e As EventArgs) Handles JVNarrationsMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmJVNarrations, Me)
    End Sub

    Private Sub ViewRemindersToolStrip_Click(sender As Object, e As EventArgs) Handles ViewRemindersToolStrip.Click
        If gUser <> "MASTER" Then Exit Sub

        ' As MainScreen_Load opens it: the list closes itself in Load when nothing is due.
        frmreminderlist.ShowDialog()
    End Sub

    Private Sub GeneralRemindersMenu_Click(sender As Object, e As EventArgs) Handles GeneralRemindersMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmgremindersearch, Me)
    End Sub

    Private Sub SalaryGenerationMenu_Click(sender As Object, e As EventArgs) Handles SalaryGenerationMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmSalary, Me)
    End Sub

    ''' <summary>
    ''' No user check here, because Load leaves this toolbar button visible for SUPERVISOR as well.
    ''' </summary>
    Private Sub DueListMenu_Click(sender As Object, e As EventArgs) Handles DueListMenu.Click, DueListToolStripButton7.Click
        ShowForm(frmRepDueList, Me)
    End Sub

    Private Sub ToolStripButtonBS_Click(sender As Object, e As EventArgs) Handles ToolStripButtonBS.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmBalanceSheet, Me)
    End Sub

    Private Sub ToolStripButtonTB_Click(sender As Object, e As EventArgs) Handles ToolStripButtonTB.Click, ToolStripMenuItem8.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmTrialGroupwise, Me)
    End Sub

    Private Sub ToolStripButtonCD_Click(sender As Object, e As EventArgs) Handles ToolStripButtonCD.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmCashDepositedWithdrawn, Me)
    End Sub

    Private Sub CommisionPaymentDueToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CommisionPaymentDueToolStripMenuItem.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmrepCommPaymentDetail, Me)
    End Sub

    Private Sub ToolStripButtonOLC_Click(sender As Object, e As EventArgs) Handles ToolStripButtonOLC.Click
        ' No user check; whether a user sees this button is decided only in Load.
        ShowForm(frmCallReportHistory, Me)
    End Sub

    Private Sub ToolStripButtonTP_Click(sender As Object, e As EventArgs) Handles ToolStripButtonTP.Click
        ' mPswd tells the shared password dialog which of its two uses is wanted, and it must be
        ' set before ShowDialog.
        frmPassword.mPswd = "TP"
        frmPassword.ShowDialog()
        ' frmPassword disposes itself while closing, and Mono then leaves this window and its open forms disabled.
        Me.Enabled = True
        For Each lChild As Form In MdiChildren
            lChild.Enabled = True
        Next
    End Sub

    Private Sub ToolStripButtonSP_Click(sender As Object, e As EventArgs) Handles ToolStripButtonSP.Click
        frmPassword.mPswd = "SP"
        frmPassword.ShowDialog()
        ' frmPassword disposes itself while closing, and Mono then leaves this window and its open forms disabled.
        Me.Enabled = True
        For Each lChild As Form In MdiChildren
            lChild.Enabled = True
        Next
    End Sub

    Private Sub SundryDebtorsMenu_Click(sender As Object, e As EventArgs) Handles SundryDebtorsMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ' RepType must be set before ShowForm; the two sundry menus differ only in this value,
        ' "CL" here and "SL" for creditors.
        frmTrialBalance.RepType = "CL"
        ShowForm(frmTrialBalance, Me)
    End Sub

    Private Sub SundryCreditorsMenu_Click(sender As Object, e As EventArgs) Handles SundryCreditorsMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        frmTrialBalance.RepType = "SL"
        ShowForm(frmTrialBalance, Me)
    End Sub

    Private Sub AMCBillGenarationMenu_Click(sender As Object, e As EventArgs) Handles AMCBillGenarationMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ' A challan (GenerateChallan) for the AMC amount of every customer whose AMC falls in this
        ' month and whom frmSale marked to be billed for AMC in future (SCA 'A'); a half-yearly AMC
        ' (GLType 'Y', running from April) is billed half in April and half in October. A customer
        ' who already has an AMC challan this month gets none.
        Dim lRd As SqlClient.SqlDataReader
        ' lFrom is the first day of the server month; the query's @To is lFrom plus one month
        ' minus one day, the last day of that month, which limits the already-billed check to the
        ' current month.
        Dim lFrom As Date = New Date(gServerDate.Year, gServerDate.Month, 1)
        Dim lAcno As New List(Of Long), lRate As New List(Of Double)
        If MsgBox("Want to Generate AMC Bills for " & Format(gServerDate, "MMM-yyyy"), MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' Half-yearly example: an amcamount of 12000 with gltype 'Y' and an amcdate in month 4
        ' gives a rate of 6000, picked up when @Month is 4 and again when it is 10 (4 + 6); a
        ' month(amcdate) of 7 or more plus 6 exceeds 12, so only the direct month matches then.
        lRd = ParamCommand("Select code,case when gltype = 'Y' then amcamount / 2 else amcamount end as rate from acm" &
                           " where slcd = 'CL' and sca = 'A' and isnull(status,'') <> '*' and amcamount > 0" &
                           " and (month(amcdate) = @Month or (gltype = 'Y' and month(amcdate) + 6 = @Month))" &
                           " and not exists (select * from sale1 s where s.vtype = 'S0' and s.slcd = 'CL' and s.acno = acm.code and s.status = 'AMC' and s.vdt between @From and @To)",
                           "@Month", gServerDate.Month, "@From", lFrom, "@To", lFrom.AddMonths(1).AddDays(-1)).ExecuteReader
        ' The code and rate columns go into two parallel lists, and the reader is closed before
        ' any challan is written, so no reader stays open while GenerateChallan runs.
        While lRd.Read
            lAcno.Add(lRd("code"))
            lRate.Add(lRd("rate"))
        End While
        lRd.Close()

        ' Every challan is generated between ExecuteBCA "B" and ExecuteBCA "C", the same bracket
        ' the ledger merge below puts around its updates.
        ExecuteBCA("B", "", 0)
        For i As Integer = 0 To lAcno.Count - 1
            GenerateChallan(lAcno(i), lRate(i), "AMC", "AMC")
        Next
        ExecuteBCA("C", "", 0)
        ' The count is the number of customers the query returned, one GenerateChallan call each.
        MsgBox(lAcno.Count & " AMC Bills Generated .....")
    End Sub

    Private Sub BankReconciliationMenu_Click(sender As Object, e As EventArgs) Handles BankReconciliationMenu.Click, ToolStripButtonBR.Click
        If gUser <> "MASTER" Then Exit Sub

        ' The default bank's book, where Pass / UnPass reconciles each entry.
        frmLedger.Code = gDefBank
        ' All four frmLedger fields are set before ShowForm; the sale book, bill printing and
        ' salary menus below set the same four fields with other values.
        frmLedger.mSlcd = "GL"
        frmLedger.Caption = ""
        frmLedger.Type = "T"
        ShowForm(frmLedger, Me)
    End Sub

    Private Sub MonthlyLedgerReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MonthlyLedgerReportToolStripMenuItem.Click, ToolStripButtonML.Click, YearlyLdgrSummToolStrip.Click, ToolStripButtonYL.Click
        If gUser <> "MASTER" Then Exit Sub

        ' Month by month over the financial year, the whole customer ledger, as the balance sheet
        ' opens it for Sundry Debtors.
        With frmMonthyLedger
            .lblLedger.Text = "SUNDRY DEBTORS"
            .lblUnder.Text = ""
            .lblTillDate.Text = Format(gServerDate, "dd-MMM-yyyy")
            ' Code, Slcd, the date range and Assets are set first, and PickDetails then loads the
            ' figures before the form is shown.
            .Code = -1
            .Slcd = "GL"
            .DtFrom = gFinYearStartDt
            .DtTo = gServerDate
            .Assets = True
            .PickDetails()
            ' This form is made a child directly rather than through ShowForm.
            .MdiParent = Me
            .Show()
        End With
    End Sub

    Private Sub SaleBookMenu_Click(sender As Object, e As EventArgs) Handles SaleBookMenu.Click, ToolStripButtonSB.Click
        If gUser <> "MASTER" Then Exit Sub

        ' The sale book opens frmLedger with mSlcd "SA" and a blank Type; only Code and mSlcd
        ' differ from the other frmLedger menus.
        frmLedger.Code = -20
        frmLedger.mSlcd = "SA"
        frmLedger.Caption = ""
        frmLedger.Type = ""
        ShowForm(frmLedger, Me)
    End Sub

    Private Sub SaleBillPrintingMenu_Click(sender As Object, e As EventArgs) Handles SaleBillPrintingMenu.Click, ToolStripButtonBP.Click
        If gUser <> "MASTER" Then Exit Sub

        ' Every customer's bills; a bill opens in frmSale (OpenTransaction), which prints it.
        frmLedger.Code = -1
        frmLedger.mSlcd = "GL"
        frmLedger.Caption = ""
        frmLedger.Type = ""
        ShowForm(frmLedger, Me)
    End Sub

    Private Sub PerformaInvoiceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PerformaInvoiceToolStripMenuItem.Click
        If gUser <> "MASTER" Then Exit Sub

        ' A proforma invoice is made in frmSale, opened for the customer picked here.
        frmCustomerSearch.pProforma = True
        ' pProforma is set on the shared search form before it is shown; nothing in this window
        ' resets it afterwards.
        ShowForm(frmCustomerSearch, Me)
    End Sub

    Private Sub yearlySaleSummToolStrip_Click(sender As Object, e As EventArgs) Handles yearlySaleSummToolStrip.Click, ToolStripButtonYS.Click
        If gUser <> "MASTER" Then Exit Sub

        ' The twelve months from the From date chosen there.
        ShowForm(frmRepMonthlySalesSumm, Me)
    End Sub

    Private Sub MonthlyAmcReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MonthlyAmcReportToolStripMenuItem.Click, ToolStripButtonAM.Click
        If gUser <> "MASTER" Then Exit Sub

        ' The monthly sale summary of the AMC bills alone.
        ShowForm(frmRepMonthlySalesSumm, Me)
        ' Runs after ShowForm, so it works on the list as the shown form holds it, ticking only
        ' the "AMC" item and unticking every other one.
        For i As Integer = 0 To frmRepMonthlySalesSumm.ChklistNew.Items.Count - 1
            frmRepMonthlySalesSumm.ChklistNew.SetItemChecked(i, frmRepMonthlySalesSumm.ChklistNew.Items(i).ToString = "AMC")
        Next
    End Sub

    Private Sub SalesPerformanceToolStripButton_Click(sender As Object, e As EventArgs) Handles SalesPerformanceToolStripButton.Click
        ' Sales by month, salesman and dealer.
        ShowForm(frmRepMonthlySalesSumm, Me)
    End Sub

    Private Sub CustomerSummaryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CustomerSummaryToolStripMenuItem.Click, ToolStripButtonCS.Click
        If gUser <> "MASTER" Then Exit Sub

        ' Opens the same customer search as the Customer master menu, without setting pProforma.
        ShowForm(frmCustomerSearch, Me)
    End Sub

    Private Sub ToolStripButtonGS_Click(sender As Object, e As EventArgs) Handles ToolStripButtonGS.Click
        If gUser <> "MASTER" Then Exit Sub

        ' The year's balances group by group.
        ShowForm(frmTrialGroupwise, Me)
    End Sub

    Private Sub SalarySummaryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalarySummaryToolStripMenuItem.Click
        If gUser <> "MASTER" Then Exit Sub

        ' The salary ledger, whose Summary shows each staff month by month.
        frmLedger.Code = -63
        frmLedger.mSlcd = "GL"
        frmLedger.Caption = ""
        frmLedger.Type = ""
        ShowForm(frmLedger, Me)
    End Sub

    Private Sub LeaveEncashmentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LeaveEncashmentToolStripMenuItem.Click
        If gUser <> "MASTER" Then Exit Sub

        ' The salary sheet, which carries each staff's leaves accrued, availed and without pay.
        ShowForm(frmSalary, Me)
    End Sub

    Private Sub MultiVoucherEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MultiVoucherEntryToolStripMenuItem.Click
        If gUser <> "MASTER" Then Exit Sub

        ' Voucher entry stays open for the next voucher after each save.
        frmVoucherEntry.Mode = "A"
        ' Opens voucher entry with Mode "A" in the same way as VoucherEntryMenu.
        ShowForm(frmVoucherEntry, Me)
    End Sub

    Private Sub CommisionDueListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CommisionDueListToolStripMenuItem.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmrepCommPaymentDetail, Me)
    End Sub

    Private Sub PersonalDirectoryMenu_Click(sender As Object, e As EventArgs) Handles PersonalDirectoryMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ' One list form serves both directories, and pSlcd is read when it loads.
        If frmPdirSearch.pSlcd <> "PD" Then frmPdirSearch.Dispose()
        ' Accessing a disposed default form instance through My.Forms makes a new one, so the
        ' Dispose above lets Load run again with the new pSlcd, while a form already in "PD" mode
        ' is reused as it is.
        frmPdirSearch.pSlcd = "PD"
        ShowForm(frmPdirSearch, Me)
    End Sub

    Private Sub ToolStripButtonDirectory_Click(sender As Object, e As EventArgs) Handles ToolStripButtonDirectory.Click
        ' The same switch for the general directory ("GD"); this button has no MASTER check, and
        ' Load decides who sees it.
        If frmPdirSearch.pSlcd <> "GD" Then frmPdirSearch.Dispose()
        frmPdirSearch.pSlcd = "GD"
        ShowForm(frmPdirSearch, Me)
    End Sub

    Private Sub ExecutiveSummaryToolStripButton1_Click(sender As Object, e As EventArgs) Handles ExecutiveSummaryToolStripButton1.Click
        ' The calls by category and region, with each call's executive.
        ShowForm(frmCallReportHistory, Me)
    End Sub

    Private Sub PendingReportToolStripButton_Click(sender As Object, e As EventArgs) Handles PendingReportToolStripButton.Click
        ' mPending is set to True before the form is shown and is not set back to False anywhere
        ' in this window.
        frmCallReportHistory.mPending = True
        ShowForm(frmCallReportHistory, Me)
    End Sub

    Private Sub StaffToolStripButton8_Click(sender As Object, e As EventArgs) Handles StaffToolStripButton8.Click
        ' The staff member signed in with his staff password (found as LoginForm.CheckStaffPwd
        ' finds him) marks his attendance for today.
        Dim lAcno As Long
        ' With no staff password the lookup is skipped and lAcno stays 0; an unmatched password
        ' gives Nothing, which & "" turns into "" and Val turns into 0, so both cases reach the
        ' message below.
        If gStaffPWD <> "" Then lAcno = Val(ParamCommand("Select code from acm where slcd = 'GL' and gltype = 'S' and status <> '*' and GSTNo = @Pwd", "@Pwd", gStaffPWD).ExecuteScalar & "")
        If lAcno = 0 Then
            MsgBox("No Staff Signed in", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The count is checked first, so pressing the button again on the same day adds no second
        ' row; the confirmation message is shown either way.
        If Val(ParamCommand("Select count(*) from StaffAttendence where acno = @Acno and vdt = @Vdt", "@Acno", lAcno, "@Vdt", gServerDate).ExecuteScalar & "") = 0 Then
            ExecuteBCAWithParams("insert into StaffAttendence(acno,vdt) values(@Acno,@Vdt)", BCAParam("@Acno", lAcno), BCAParam("@Vdt", gServerDate))
        End If
        MsgBox("Attendence of " & gStaffName & " marked for " & Format(gServerDate, "dd-MMM-yyyy"), MsgBoxStyle.Information)
    End Sub

    Private Sub StaffAttendenceToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles StaffAttendenceToolStripMenuItem7.Click, ToolStripButtonSA.Click, AttendanceToolStripMenuItem.Click
        If gUser <> "MASTER" Then Exit Sub

        ' Today's attendance of the staff in service, as StaffToolStripButton8 marks it.
        Dim lRd As SqlClient.SqlDataReader
        Dim lPresent As String = "", lNotMarked As String = ""
        ' For each staff ledger not marked '*', the subquery counts that staff's attendance rows
        ' for today, and the rows come back ordered by name.
        lRd = ParamCommand("Select a.name,(select count(*) from StaffAttendence s where s.acno = a.code and s.vdt = @Vdt) as present from acm a" &
                           " where a.slcd = 'GL' and a.gltype = 'S' and isnull(a.status,'') <> '*' order by a.name", "@Vdt", gServerDate).ExecuteReader
        While lRd.Read
            ' A count above zero puts the name under Present and zero puts it under Not Marked;
            ' each name starts on a new line, so an empty group shows only its heading.
            If lRd("present") > 0 Then lPresent = lPresent & vbCrLf & lRd("name").ToString Else lNotMarked = lNotMarked & vbCrLf & lRd("name").ToString
        End While
        lRd.Close()
        MsgBox("Staff Attendence " & Format(gServerDate, "dd-MMM-yyyy") & vbCrLf & vbCrLf & "Present :" & lPresent & vbCrLf & vbCrLf & "Not Marked :" & lNotMarked, MsgBoxStyle.Information)
    End Sub

    Private Sub InvalidGSTINMenu_Click(sender As Object, e As EventArgs) Handles InvalidGSTINMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ' Customers whose GSTIN CheckValidGSTIN refuses.
        Dim lRd As SqlClient.SqlDataReader
        Dim lList As String = ""
        ' Only customers with a GSTNo that is not blank are read; blank numbers are never passed
        ' to CheckValidGSTIN.
        lRd = gClsDA.GetRecords("Select name,GSTNo from acm where slcd = 'CL' and isnull(GSTNo,'') <> '' order by name")
        While lRd.Read
            If Not CheckValidGSTIN(lRd("GSTNo").ToString) Then lList = lList & vbCrLf & lRd("name").ToString & " - " & lRd("GSTNo").ToString
        End While
        lRd.Close()
        ' With no refused numbers the message reads "No Invalid GSTIN"; otherwise it lists one
        ' "name - GSTIN" line per customer.
        MsgBox(IIf(lList = "", "No Invalid GSTIN", "Invalid GSTIN :" & vbCrLf & lList), MsgBoxStyle.Information)
    End Sub

    Private Sub GeneralLedgerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GeneralLedgerToolStripMenuItem.Click
        If gUser <> "MASTER" Then Exit Sub

        ' Moves every posting and the opening balance of one general ledger into another and marks
        ' the first one "*".
        Dim lSource, lDest As Long
        Dim lSourceName, lDestName As String
        Dim lBal As Double
        ' Val of a blank or cancelled InputBox is 0, which ends the merge here, and also below
        ' when the destination is 0 or equals the source.
        lSource = Val(InputBox("General Ledger Code to Merge", "Merge Account Ledger"))
        If lSource = 0 Then Exit Sub
        lDest = Val(InputBox("Merge into General Ledger Code", "Merge Account Ledger"))
        If lDest = 0 Or lDest = lSource Then Exit Sub
        ' Both names are looked up among GL accounts only; an unknown code gives Nothing, which &
        ' "" turns into "", and that leads to the "Invalid Code" message.
        lSourceName = ParamCommand("Select name from acm where slcd = 'GL' and code = @Code", "@Code", lSource).ExecuteScalar & ""
        lDestName = ParamCommand("Select name from acm where slcd = 'GL' and code = @Code", "@Code", lDest).ExecuteScalar & ""
        If lSourceName = "" Or lDestName = "" Then
            MsgBox("Invalid Code", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If MsgBox("Want to Merge " & lSourceName & " into " & lDestName, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub
        ' Credits count as negative: a source of 500 D and a destination of 200 C give 500 - 200 =
        ' 300, which the destination then takes as 300 D; a total of exactly 0 is stored as 0 with
        ' dc "D".
        lBal = Val(ParamCommand("Select sum(case when dc = 'C' then -abop else abop end) from acm where slcd = 'GL' and code in (@Source,@Dest)", "@Source", lSource, "@Dest", lDest).ExecuteScalar & "")

        ExecuteBCA("B", "", 0)
        ' Postings are moved on both sides: acno where the GL ledger is the debit side, and cracno
        ' where it is the credit side.
        ExecuteBCAWithParams("update trn set acno = @Dest where slcd = 'GL' and acno = @Source", BCAParam("@Dest", lDest), BCAParam("@Source", lSource))
        ExecuteBCAWithParams("update trn set cracno = @Dest where crslcd = 'GL' and cracno = @Source", BCAParam("@Dest", lDest), BCAParam("@Source", lSource))
        ExecuteBCAWithParams("update acm set abop = @Abop, dc = @Dc where slcd = 'GL' and code = @Dest", BCAParam("@Abop", Math.Abs(lBal)), BCAParam("@Dc", IIf(lBal < 0, "C", "D")), BCAParam("@Dest", lDest))
        ' The source keeps its code but is set to abop 0 and status '*', which the queries in this
        ' window skip through status <> '*'.
        ExecuteBCAWithParams("update acm set abop = 0, status = '*' where slcd = 'GL' and code = @Source", BCAParam("@Source", lSource))
        ExecuteBCA("C", "", 0)
        MsgBox("Merged .....")
    End Sub

    Private Sub RunSqlStatementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RunSqlStatementToolStripMenuItem.Click
        If gUser <> "MASTER" Then Exit Sub

        ' The trimmed text runs as it is after a Yes on the confirmation, and the row count shown
        ' is whatever ExecuteBCA leaves in lRows.
        Dim lSql As String = Trim(InputBox("Sql Statement", "Run Sql Statement"))
        Dim lRows As Long
        If lSql = "" Then Exit Sub
        If MsgBox("Want to Run" & vbCrLf & lSql, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub
        ExecuteBCA("A", lSql, lRows)
        MsgBox(lRows & " Row(s) Affected")
    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        If gUser <> "MASTER" Then Exit Sub

        ' A full backup of the company database on the backup drive of Control, one file a day.
        Dim lFile As String = gBackupDrive & ":\" & gDBaseName & "_" & Format(gServerDate, "dd-MMM-yyyy") & ".bak"
        If MsgBox("Want to Backup Database to " & lFile, MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ' The backup runs synchronously on the UI thread, so the wait cursor stays on and the
        ' window does not respond until SQL Server finishes.
        ParamCommand("backup database [" & gDBaseName & "] to disk = @File with init", "@File", lFile).ExecuteNonQuery()
        Me.Cursor = Cursors.Default
        MsgBox("Backup Completed ..... " & lFile)
    End Sub

    ''' <summary>
    ''' Cascades the children every time the Windows menu itself is clicked, before any item in it
    ''' is chosen.
    ''' </summary>
    Private Sub WindowsMenu_Click(sender As Object, e As EventArgs) Handles WindowsMenu.Click
        ' Brings every open window into view.
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

End Class
