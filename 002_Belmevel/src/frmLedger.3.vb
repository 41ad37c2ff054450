Partial Public Class frmLedger
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets every detail label before reading the current row, so a row whose column 0 is blank
    ''' leaves all of them empty. Salesman, dealer, PT reference and user count are filled only for
    ''' vouchers of type SB or S0 in column 7.
    ''' </summary>
    Private Sub PickGridDetail()
        lblNarration.Text = ""
        lblArea.Text = ""
        LblPassDt.Text = ""
        lblSMan.Text = ""
        lblSManCommPer.Text = ""
        lblDealer.Text = ""
        lblDealerCommPer.Text = ""
        lblPTRef.Text = ""
        lblNoOfUser.Text = ""
        If Grid(0, Grid.CurrentRow.Index).Value <> "" Then
            lblNarration.Text = Grid(6, Grid.CurrentRow.Index).Value
            '================ Farm or Other Information ====================
            lblArea.Text = "Code: " & Grid(14, Grid.CurrentRow.Index).Value
            ' The area part is appended only when GrArea has text, e.g. "Code: 12" or "Code: 12  |
            ' Area: North".
            If Grid("GrArea", Grid.CurrentRow.Index).Value <> "" Then lblArea.Text = lblArea.Text & "  |  Area: " & Grid("GrArea", Grid.CurrentRow.Index).Value
            ' Column 20 holds the pass date. BtnBankReconSave_Click writes a date into it and the
            ' unpass branch of btnBankRecon_Click writes an empty string.
            If Grid(20, Grid.CurrentRow.Index).Value.ToString <> "" Then
                LblPassDt.Text = Format(Grid(20, Grid.CurrentRow.Index).Value, "dd-MMM-yyyy")
            End If
            If (Grid(7, Grid.CurrentRow.Index).Value = "SB" Or Grid(7, Grid.CurrentRow.Index).Value = "S0") Then
                If Grid("SManName", Grid.CurrentRow.Index).Value <> "" Then
                    lblSMan.Text = Grid("SManName", Grid.CurrentRow.Index).Value
                    ' Int drops the fraction of the commission rate, so 2.75 is shown as "2%".
                    lblSManCommPer.Text = Int(Grid("SManCommPer", Grid.CurrentRow.Index).Value) & "%"
                Else
                    lblSMan.Text = "-" : lblSManCommPer.Text = "-"
                End If
                If Grid("DealerName", Grid.CurrentRow.Index).Value <> "" Then
                    lblDealer.Text = Grid("DealerName", Grid.CurrentRow.Index).Value
                    lblDealerCommPer.Text = Int(Grid("DealerCommPer", Grid.CurrentRow.Index).Value) & "%"
                Else
                    lblDealer.Text = "-" : lblDealerCommPer.Text = "-"
                End If
                If Grid("PTVtype", Grid.CurrentRow.Index).Value = "PT" Then
                    lblPTRef.Text = Grid("PTVtype", Grid.CurrentRow.Index).Value & "/" & Grid("PTVno", Grid.CurrentRow.Index).Value & "    Date: " & Grid("PTVdt", Grid.CurrentRow.Index).Value
                Else
                    lblPTRef.Text = ""
                End If
                If Grid("NoOfUser", Grid.CurrentRow.Index).Value <> "" Then
                    lblNoOfUser.Text = "Users: " & Grid("NoOfUser", Grid.CurrentRow.Index).Value
                End If
            End If
        End If
        ' The MASTER user gets ButtonEnableDisable on every row change.
        If gUser = "MASTER" Then ButtonEnableDisable()
    End Sub
    ''' <summary>
    ''' Colours columns 0 to 5 of the row only when the trimmed value in column 17 differs from the
    ''' form caption. The selection colour is set too, so the colour stays visible while the row is
    ''' selected.
    ''' </summary>
    Private Sub ChangeColorNameDiff(ByVal lrow As Integer, ByVal col As System.Drawing.Color)
        Dim i As Integer = 0
        If Trim(Grid(17, lrow).Value) <> Trim(Caption) Then
            While i < 6
                Grid(i, lrow).Style.ForeColor = col : Grid(i, lrow).Style.SelectionForeColor = col
                i = i + 1
            End While
        End If

    End Sub
    ''' <summary>
    ''' Same colouring as ChangeColorNameDiff but without the column 17 check. The bank
    ''' reconciliation code uses black for a passed row and green for an unpassed one.
    ''' </summary>
    Private Sub ChangeColor(ByVal lrow As Integer, ByVal col As System.Drawing.Color)
        Dim i As Integer = 0
        While i < 6
            Grid(i, lrow).Style.ForeColor = col : Grid(i, lrow).Style.SelectionForeColor = col
            i = i + 1
        End While
    End Sub
    Private Sub DTp1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DTp1.Validating
        ' Dates later than column 16 of the current row are accepted. Any other date sends focus
        ' back to the picker, but the validation itself is not cancelled.
        If DTp1.Value > CDate(Grid(16, Grid.CurrentRow.Index).Value) Then Exit Sub
        DTp1.Focus()
    End Sub
    Private Sub BtnBankReconSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBankReconSave.Click
        ' Stamps the pass date on the voucher identified by date, type and number, first for the
        ' account in column 11 and then for the account in column 14. Both updates are needed so
        ' both sides of the entry agree.
        gStrSql = "update trn set Passdt='" & dtpBankRecon.Value.ToShortDateString & "' where vdt='" & Grid(8, Grid.CurrentRow.Index).Value & "' and vtype='" & Grid(7, Grid.CurrentRow.Index).Value.ToString & "' and vno=" & Val(Grid(9, Grid.CurrentRow.Index).Value) & " and acno=" & Grid(11, Grid.CurrentRow.Index).Value
        ExecuteBCA("B", gStrSql, 0)
        gStrSql = "update trn set Passdt='" & dtpBankRecon.Value.ToShortDateString & "' where vdt='" & Grid(8, Grid.CurrentRow.Index).Value & "' and vtype='" & Grid(7, Grid.CurrentRow.Index).Value.ToString & "' and vno=" & Val(Grid(9, Grid.CurrentRow.Index).Value) & " and acno=" & Grid(14, Grid.CurrentRow.Index).Value
        ExecuteBCA("C", gStrSql, 0)
        ' Keeps the grid in step with the database without a reload, so PickGridDetail and
        ' btnBankRecon_Click see the row as passed.
        Grid(20, Grid.CurrentRow.Index).Value = dtpBankRecon.Value
        ChangeColor(Grid.CurrentRow.Index, Color.Black)
        LblPassDt.Text = Format(Grid(20, Grid.CurrentRow.Index).Value, "dd-MMM-yyyy")
        GpbBankRecon.Visible = False
        ' Moves to the next row after saving so consecutive entries can be passed quickly.
        Grid.Focus() : Call SendKeys.Send("{down}")
    End Sub
    Private Sub btnBankRecon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBankRecon.Click
        Grid.Focus()
        ' Only the MASTER user may pass or unpass, and only on a row with a value in column 0.
        If (gUser <> "MASTER" Or Grid(0, Grid.CurrentRow.Index).Value = "") Then Exit Sub
        If Grid(20, Grid.CurrentRow.Index).Value.ToString = "" Then
            ' The button text must be set before the panel becomes visible, because
            ' GpbBankRecon_VisibleChanged reads it to decide what to show. The date picker starts
            ' at the voucher date from column 8.
            BtnBankReconSave.Text = "Pass" : GpbBankRecon.Visible = True : dtpBankRecon.Value = Format(CDate(Grid(8, Grid.CurrentRow.Index).Value), "dd-MMM-yyyy") : BtnBankReconSave.Focus() : Call SendKeys.Send("{Enter}")
        Else
            ' DefaultButton2 makes No the default, so pressing Enter does not clear a pass date by
            ' accident.
            If (MsgBox("Want to UnPass", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then
                gStrSql = "update trn set Passdt=null where vdt='" & Grid(8, Grid.CurrentRow.Index).Value & "' and vtype='" & Grid(7, Grid.CurrentRow.Index).Value.ToString & "' and vno=" & Val(Grid(9, Grid.CurrentRow.Index).Value) & " and acno=" & Grid(11, Grid.CurrentRow.Index).Value
                ExecuteBCA("B", gStrSql, 0)
                gStrSql = "update trn set Passdt=null where vdt='" & Grid(8, Grid.CurrentRow.Index).Value & "' and vtype='" & Grid(7, Grid.CurrentRow.Index).Value.ToString & "' and vno=" & Val(Grid(9, Grid.CurrentRow.Index).Value) & " and acno=" & Grid(14, Grid.CurrentRow.Index).Value
                ExecuteBCA("C", gStrSql, 0)
                ' Clearing column 20 makes the next click take the pass branch again.
                Grid(20, Grid.CurrentRow.Index).Value = ""
                ChangeColor(Grid.CurrentRow.Index, Color.Green)
            End If
        End If
    End Sub
    Private Sub dtpBankRecon_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpBankRecon.KeyDown
        If e.KeyCode = Keys.Enter Then BtnBankReconSave.Focus()
    End Sub
    Private Sub GpbBankRecon_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GpbBankRecon.VisibleChanged
        ' Only reacts when the panel is shown; hiding it changes nothing here.
        If GpbBankRecon.Visible = True Then
            If BtnBankReconSave.Text = "Pass" Then
                dtpBankRecon.Visible = True
                Label11.Text = "Date"
            Else
                dtpBankRecon.Visible = False
                Label11.Text = "Want to UnPass"
            End If
        End If
    End Sub
    Private Sub btnExitBankRecon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExitBankRecon.Click
        GpbBankRecon.Visible = False : Grid.Focus()
    End Sub
    Private Sub btnExitBankRecon_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnExitBankRecon.KeyDown
    End Sub
    Private Sub cmdSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSummary.Click
        Grid.Focus()
        ' mBtn is set before FillTempTable runs, then the summary form for the account type is
        ' opened.
        mBtn = "Summary"
        FillTempTable()
        ' When mCode is -63 the salary summary form is used and opened through ShowForm with this
        ' form's MDI parent. Every other code uses the ledger summary form, shown directly.
        If mCode = -63 Then
            frmSalaryLdgrPartyWiseSumm.lblDebitOp.Text = lblDebitOp.Text
            ' The credit opening balance is copied into the summary form's lblCropBal label.
            frmSalaryLdgrPartyWiseSumm.lblCropBal.Text = lblCreditOp.Text
            frmSalaryLdgrPartyWiseSumm.Text = "Salary Summary [" & lblAcName.Text & "]"
            frmSalaryLdgrPartyWiseSumm.BringToFront()
            ShowForm(frmSalaryLdgrPartyWiseSumm, Me.MdiParent)
        Else
            frmLdgrPartyWiseSumm.lblDebitOp.Text = lblDebitOp.Text
            frmLdgrPartyWiseSumm.lblCropBal.Text = lblCreditOp.Text
            frmLdgrPartyWiseSumm.Text = "Ledger  Summary [" & lblAcName.Text & "]"
            frmLdgrPartyWiseSumm.BringToFront()
            frmLdgrPartyWiseSumm.Show()
        End If

    End Sub
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' A range whose end is before its start is rejected and nothing is reloaded.
        If dtpTo.Value < dtpFrom.Value Then
            MsgBox("Please Select a Valid Date !!! ", vbInformation) : dtpTo.Focus()
        Else
            PickDetails() : Grid.Focus()
        End If
    End Sub
    Private Sub lblSubtract_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSubtract.Click
        Call AddSubtract(Keys.Subtract)
    End Sub
    ''' <summary>
    ''' Steps the From date back or the To date forward, then reloads through PickDetails. Only the
    ''' MASTER user or ADMIN staff can do this.
    ''' </summary>
    Private Sub AddSubtract(ByRef LKey As Keys)
        Dim LDate As DateTime
        ' Only true when Ctrl is the sole modifier key held down.
        Dim LCtrl As Boolean = Control.ModifierKeys = Keys.Control
        If gUser = "MASTER" Or gStaffName = "ADMIN" Then
            If LKey = Keys.Subtract Then
                ' With Ctrl held, or when mCode is 3170, the step is one month. For example,
                ' 15-Aug-2023 becomes 01-Aug-2023 and then 01-Jul-2023.
                If LCtrl Or mCode = 3170 Then  '=========== Month SUb +/-
                    LDate = dtpFrom.Value
                    LDate = CDate("01" & "-" & MonthName(LDate.Month, True) & "-" & LDate.Year.ToString)
                    LDate = DateAdd(DateInterval.Month, -1, LDate)
                Else    '======================= Year Subtract in +/- 
                    ' Going back one day first means a From date already on 1 April moves to the
                    ' previous 1 April rather than staying put.
                    LDate = dtpFrom.Value.AddDays(-1)
                    LDate = CDate("01-Apr" & "-" & FinancialYear(LDate))
                End If
                dtpFrom.Value = LDate
            ElseIf LKey = Keys.Add Then
                If LCtrl Then '========================= Month Add +/-
                    ' If To is before the 28th, it moves to the end of its own month: 15-Aug goes
                    ' to 15-Sep, then 01-Sep, then 31-Aug. From the 28th on, it is treated as a
                    ' month end and goes to the end of the next month: 31-Aug goes to 31-Oct, then
                    ' 01-Oct, then 30-Sep.
                    If DateAndTime.Day(dtpTo.Value) < 28 Then
                        LDate = DateAdd(DateInterval.Month, 1, dtpTo.Value)
                    Else
                        LDate = DateAdd(DateInterval.Month, 2, dtpTo.Value)
                    End If
                    LDate = CDate("01" & "-" & MonthName((LDate.Month), True) & "-" & LDate.Year.ToString)
                    dtpTo.Value = DateAdd(DateInterval.Day, -1, LDate)
                Else '================================= Year Add +/-
                    ' A To date already on 31 March moves a full year, so 31-Mar-2024 becomes
                    ' 31-Mar-2025. The addition is done before the string concatenation.
                    If Month(dtpTo.Value) = 3 And DateAndTime.Day(dtpTo.Value) = 31 Then
                        LDate = CDate("31-Mar-" & Year(dtpTo.Value) + 1)
                    Else
                        LDate = CDate("31-Mar-" & FinancialYear(dtpTo.Value) + 1)
                    End If
                    dtpTo.Value = LDate
                End If
            End If
            ' Reloads even when the key was neither Add nor Subtract, as long as the user check
            ' passed.
            PickDetails()
        End If

    End Sub
    Private Sub lblAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAdd.Click
        Call AddSubtract(Keys.Add)
    End Sub
End Class
