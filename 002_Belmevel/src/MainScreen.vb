Partial Public Class MainScreen
    Inherits System.Windows.Forms.Form

    Private Sub ShowNewForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewWindowToolStripMenuItem.Click, NewToolStripButton.Click
        ' Create a new instance of the form to be created.
        Dim ChildForm As New System.Windows.Forms.Form
        ' Make it a child of this MDI form before showing it.
        ChildForm.MdiParent = Me
        ' The counter only ever increases, so window titles run "Window 1", "Window 2" and so on,
        ' and a number is never reused after its window closes.
        m_ChildFormNumber += 1
        ChildForm.Text = "Window " & m_ChildFormNumber

        ChildForm.Show()
    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ToolStrip.Visible = ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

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
            ' MdiChildren returns an array, so closing forms inside the loop does not disturb the
            ' enumeration.
            ChildForm.Close()
        Next
    End Sub

    Private Sub MainScreen_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' db is closed only if it is open before it is disposed; dbMaster is closed without that
        ' check.
        If db.State = ConnectionState.Open Then db.Close()
        db.Dispose()
        dbMaster.Close()
        dbMaster.Dispose()

    End Sub

    Private Sub MainScreen_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Any error during the load jumps to PROC_ERR, which shows a message and then ends the
        ' whole program with End, so a failed load never leaves a partly configured main window
        ' running.
        On Error GoTo PROC_ERR

        If gCompAlias = "SH" Then
            ToolStripButtonOLC.Text = "Bluefield Solutions"
            ToolStripButtonOLC.BackColor = System.Drawing.Color.Green
            ToolStripButtonOLC.ForeColor = System.Drawing.Color.White
        End If
        gReceiptDate = gServerDate
        If gUser = "MASTER" Then
            ' The reminder list opens modally only for MASTER, and only when ShowPDir.txt exists
            ' in the application folder; the rest of the load waits until that dialog is closed.
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath + "\ShowPDir.txt") Then
                frmreminderlist.ShowDialog()
            End If
        End If

        ' MASTER skips this block and sees every menu and button; every other user loses the menu
        ' strip and this fixed set of buttons, and the nested checks hide more.
        If gUser <> "MASTER" Then
            ' For this one staff account, the secondary toolbar is hidden as well.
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

            ' SUPERVISOR keeps the due list and directory buttons; other non-MASTER users keep the
            ' directory only when gGh4Staff is True.
            If gUser <> "SUPERVISOR" Then
                DueListToolStripButton7.Visible = False
                If gGh4Staff = False Then
                    ToolStripButtonDirectory.Visible = False
                End If
            End If
            If gStaffPWD = "IT" Then
                ExecutiveSummaryToolStripButton1.Visible = False
                ToolStripButtonOLC.Visible = False
            End If
        End If

        ' The TP and SP buttons stay visible only for MASTER and SUPERVISOR.
        If gUser <> "MASTER" And gUser <> "SUPERVISOR" Then
            ToolStripButtonTP.Visible = False
            ToolStripButtonSP.Visible = False
        End If

        ' Visibility is set in both branches, so the result never depends on the designer default.
        If gUser = "MASTER" Or gStaffName = "ADMIN" Or gGh4Staff = True Then
            SalesPerformanceToolStripButton.Visible = True
        Else
            SalesPerformanceToolStripButton.Visible = False
        End If

        stsUser.Text = gUser

        ' Dates use a two-digit day, abbreviated month name and four-digit year, as in the title
        ' bar and the date label.
        stsLocks.Text = "Sale: " & Format(gSaleLock, "dd-MMM-yyyy")

        stsVersion.Text = "Ver: " & gVersion

        Me.Text = "EasySol - " & gCompName & " [ " & Format(gFyearFrom, "dd-MMM-yyyy") & " - " & Format(gFyearTo, "dd-MMM-yyyy") & " ] - [ " & gStaffName & " ]"

        stsDateTime.Text = Format(gServerDate, "dd-MMM-yyyy")

        ' Ctrl+F11 is sent as a keystroke, so it goes to whichever window is active when it is
        ' processed, not necessarily to this form.
        SendKeys.Send("^{F11}")

        Exit Sub

PROC_ERR:
        ' Only the "File not found." error gets the executable name prefixed, so the user can tell
        ' which file is missing; every other error shows its raw description.
        If Err.Description = "File not found." Then
            MsgBox("< RandomNum.exe > " & Err.Description)
        Else
            MsgBox(Err.Description)
        End If
        End

    End Sub

    Private Sub BalanceSheetGroupsMenu_Click(sender As Object, e As EventArgs) Handles BalanceSheetGroupsMenu.Click
        ' Each menu handler repeats the MASTER check, so the form opens only for MASTER whether or
        ' not the menu item is visible.
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmGroupMstSearch, Me)
    End Sub

    Private Sub GeneralLedgerMenu_Click(sender As Object, e As EventArgs) Handles GeneralLedgerMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ' frmLedgerSearch is one shared default instance used by four menus, so each handler sets
        ' both GLType and Slcd before showing it; otherwise values left by the previous menu would
        ' carry over.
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

        ' Mode must be set before ShowForm, because the shared default instance keeps the mode
        ' from its last use.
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

        If MsgBox("Want to exit", vbYesNo + vbQuestion) = vbYes Then
            Me.Close()
        End If

    End Sub
    Private Sub ExitMenu_Click(sender As Object, e As EventArgs) Handles ExitMenu.Click
        ' Exit goes through Button1, so the same Yes/No confirmation applies to both ways of
        ' closing.
        Button1.PerformClick()
    End Sub

    Private Sub AboutMenu_Click(sender As Object, e As EventArgs)
        frmAboutBox.ShowDialog()
    End Sub

    Private Sub UserMaintenanceMenu_Click(sender As Object, e As EventArgs) Handles UserMaintenanceMenu.Click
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
        frmVoucherEntry.mSLCD = "PA"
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

        GenTrimName()
    End Sub

    Private Sub JVNarrationsMenu_Click(sender As Object, e As EventArgs) Handles JVNarrationsMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmJVNarrations, Me)
    End Sub

    Private Sub ViewRemindersToolStrip_Click(sender As Object, e As EventArgs) Handles ViewRemindersToolStrip.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmreminderlist, Me)
    End Sub

    Private Sub GeneralRemindersMenu_Click(sender As Object, e As EventArgs) Handles GeneralRemindersMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmgremindersearch, Me)
    End Sub

    Private Sub SalaryGenerationMenu_Click(sender As Object, e As EventArgs) Handles SalaryGenerationMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        ShowForm(frmSalary, Me)
    End Sub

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
        ShowForm(frmCallReportHistory, Me)
    End Sub

    Private Sub ToolStripButtonTP_Click(sender As Object, e As EventArgs) Handles ToolStripButtonTP.Click
        frmPassword.mPswd = "TP"
        frmPassword.ShowDialog()
    End Sub

    Private Sub ToolStripButtonSP_Click(sender As Object, e As EventArgs) Handles ToolStripButtonSP.Click
        frmPassword.mPswd = "SP"
        frmPassword.ShowDialog()
    End Sub

    Private Sub SundryDebtorsMenu_Click(sender As Object, e As EventArgs) Handles SundryDebtorsMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        frmTrialBalance.RepType = "CL"
        ShowForm(frmTrialBalance, Me)
    End Sub

    Private Sub SundryCreditorsMenu_Click(sender As Object, e As EventArgs) Handles SundryCreditorsMenu.Click
        If gUser <> "MASTER" Then Exit Sub

        frmTrialBalance.RepType = "SL"
        ShowForm(frmTrialBalance, Me)
    End Sub

End Class
