Partial Public Class frmSalary
    Inherits System.Windows.Forms.Form

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        'use for escape from entry!
        Select Case mFlag
            Case "E"
                ' The grid must be enabled before it can take focus below.
                Grid.Enabled = True
                ClearEdit()
                Grid.Focus()
                gbEdit.Enabled = False
                mFlag = ""
            Case "P"
                Grid.Enabled = True
                ClearPayment()
                Grid.Focus()
                gbEntry.Enabled = False
                mFlag = ""
            Case "G"
                Grid.Enabled = True
                ClearEmpDetails()
                Grid.Focus()
                gbEmpDetails.Enabled = False
                ' Only the employee details box is also hidden. The edit and payment boxes stay
                ' visible, just disabled.
                gbEmpDetails.Visible = False
                mFlag = ""
            Case Else
                ' A disabled month picker means a month is loaded. The first exit clears it and
                ' returns to picking a month, and the next exit closes the form.
                If dtMonth.Enabled = False Then
                    Grid.Rows.Clear()
                    ClearForm()
                    dtMonth.Enabled = True
                    dtMonth.Focus()
                Else
                    Me.Close()
                End If

        End Select
    End Sub
    Private Sub ClearForm()
        SetMonth()
        InitGrid()
        ClearEdit()
        ClearPayment()
    End Sub
    Private Sub SetMonth()
        ' On the last day of a month, adding a day crosses into the next month, so the month just
        ' ending is offered. On the 31st of March this gives 1 April, then 1 March. On the 15th it
        ' gives the 16th, then the 16th of February.
        dtMonth.Value = DateAdd(DateInterval.Day, 1, gServerDate)
        dtMonth.Value = DateAdd(DateInterval.Month, -1, dtMonth.Value)
        ' Moves the date to the first of the chosen month.
        dtMonth.Value = "01/" & Format(dtMonth.Value, "MMM/yyyy")
    End Sub
    Private Sub ClearEdit()
        ESPLTBOp.Text = ""
        ESPLTBLAccrued.Text = ""
        ESPLTBLAvailed.Text = ""
        ESPLTBLWP.Text = ""
        ESPLTBBal.Text = ""
        ESPLTBConvReim.Text = ""
        ESPLTBDeduction.Text = ""
        EsplTDS.Text = ""
        lblCD.Text = ""
        lblCM.Text = ""
    End Sub
    Private Sub ClearEmpDetails()
        txtgbBasic.Text = ""
        txtgbCca.Text = ""
        txtgbConv.Text = ""
        txtgbHra.Text = ""
        chkPF.Checked = False
        chkESI.Checked = False
    End Sub
    Private Sub ClearPayment()
        ESPLTBNo.Text = ""
        rbCash.Enabled = True
        rbCredit.Enabled = True
        ' Resets the bank selection held for the payment, so the next payment starts with none
        ' chosen.
        mBank = 0
        ESPLTBAmount.Text = ""
    End Sub

    ''' <summary>
    ''' Enter and the arrow keys move focus like Tab and Shift+Tab on these check boxes and radio
    ''' buttons.
    ''' </summary>
    Private Sub AllCtrlKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkESI.KeyDown, chkPF.KeyDown, rbCash.KeyDown, rbCredit.KeyDown, rbTrf.KeyDown
        Select Case e.KeyCode
            Case Keys.Return : SendKeys.Send("{TAB}")
            ' Suppressing the arrow keys stops them from also changing which radio button is
            ' checked.
            Case Keys.Up : SendKeys.Send("+{TAB}") : e.SuppressKeyPress = True
            Case Keys.Down : SendKeys.Send("{TAB}") : e.SuppressKeyPress = True

        End Select
    End Sub

    Private Sub frmSalary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ClearForm()
    End Sub

    Private Sub dtMonth_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtMonth.KeyDown
        If e.KeyCode = Keys.Enter Then btnGenerate.Focus()
    End Sub

    Private Sub dtMonth_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtMonth.Validating
        ' Salary goes by month, so any day picked stands for the 1st of its month.
        dtMonth.Value = New Date(dtMonth.Value.Year, dtMonth.Value.Month, 1)
    End Sub

    Private Sub dtMonth_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtMonth.Validated
        ' A loaded month disables the picker; focus leaving it then must not empty the grid.
        If dtMonth.Enabled Then InitGrid()
    End Sub

    ''' <summary>
    ''' Loads the month in dtMonth. Staff in service during the month without a SalaryTrn row for it
    ''' get one from their master (pay parts, leaves per month, deduction, TDS, "#" cash mode), worked
    ''' out as an edit with no LWP; then every row of the month is shown with the totals and the state
    ''' of its PF/ESI JV.
    ''' </summary>
    Private Sub btnGenerate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Dim lNew As New DataTable
        Dim lRows As New DataTable
        Dim lRow As Integer
        Dim lPFVno As Long
        Dim lWhere As String = "from acm where slcd = 'GL' and gltype = 'S' and joindt <= @To and (leavedt is null or leavedt >= @From) " &
                               "and code not in (select acno from SalaryTrn where mMonth = @From and slcd = 'GL')"

        InitGrid()
        dtMonth.Enabled = False
        lNew.Load(ParamCommand("select code " & lWhere, "@From", mStartDt, "@To", mEndDt).ExecuteReader)
        ExecuteBCA("B", "", 0)
        ExecuteBCAWithParams("insert into SalaryTrn(mMonth,slcd,acno,mode,Basic,HRA,CCA,Conveyance,LAccrued,Deduction,TDSPybl) " &
                             "select @From,slcd,code,case when creditcard = '#' then '#' else '' end,Basic,HRA,CCA,Conveyance,CCCharges,Deduction,TDS " & lWhere,
                             BCAParam("@From", mStartDt), BCAParam("@To", mEndDt))
        ExecuteBCA("C", "", 0)

        lRows.Load(ParamCommand("select s.acno,s.slcd,s.PFVno,s.PFAdminChg from SalaryTrn s inner join acm a on a.code = s.acno and a.slcd = s.slcd " &
                                "where s.mMonth = @From order by a.ChqClearType,a.name", "@From", mStartDt).ExecuteReader)
        If lRows.Rows.Count > Grid.RowCount Then Grid.RowCount = lRows.Rows.Count
        For Each lDr As DataRow In lRows.Rows
            PickSalary(lDr("acno"), lDr("slcd").ToString, lRow)
            ResetCols(lRow)
            If lNew.Select("code = " & lDr("acno")).Length > 0 Then
                FillEdit(lRow)
                mFlag = "E"
                LWP_EMPCalculation()
            End If
            If Val(lDr("PFVno").ToString) > 0 Then
                lPFVno = lDr("PFVno")
                txtAdminchg.Text = Val(lDr("PFAdminChg").ToString)
            End If
            lRow = lRow + 1
        Next
        GridTotal(0)
        ' As cmdGenerate leaves it: "Delete" in red once the month's PF/ESI JV is posted.
        cmdGenerate.Text = IIf(lPFVno > 0, "Delete", "Generate")
        For Each lCtrl As Control In New Control() {txtComPF, txtCompESI, txtCompPFamt, txtCompESIamt, txtAdminchg}
            lCtrl.ForeColor = IIf(lPFVno > 0, Color.Red, Color.Blue)
        Next
        pickmstdetails()
        Grid.Focus()
    End Sub

    ''' <summary>
    ''' Puts grid row lRow's leaves and amounts in the edit box.
    ''' </summary>
    Private Sub FillEdit(ByVal lRow As Integer)
        ESPLTBOp.Text = Grid.Item(7, lRow).Value
        ESPLTBLAccrued.Text = Grid.Item(8, lRow).Value
        ESPLTBLAvailed.Text = Grid.Item(9, lRow).Value
        ESPLTBLWP.Text = Grid.Item(10, lRow).Value
        ESPLTBBal.Text = Grid.Item(11, lRow).Value
        ESPLTBConvReim.Text = Grid.Item(13, lRow).Value
        EsplTDS.Text = Grid.Item(14, lRow).Value
        ESPLTBDeduction.Text = Grid.Item(15, lRow).Value
        lblCD.Text = Grid.Item("GrConvD", lRow).Value
        lblCM.Text = Grid.Item("GrConvM", lRow).Value
    End Sub

    Private Sub Grid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellClick
        pickmstdetails()
    End Sub

    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        pickmstdetails()
    End Sub

    ''' <summary>
    ''' On a staff row: Enter edits its leaves and amounts, F9 pays it (once), F3 opens its salary
    ''' structure and Delete takes its salary vouchers back.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If Grid.CurrentRow Is Nothing Then Exit Sub
        Dim lRow As Integer = Grid.CurrentRow.Index
        If Trim(Grid.Item(4, lRow).Value) = "" Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Enter
                e.Handled = True
                ' Mono's grid still moves down on Enter once this handler is done: the row is put back.
                BeginInvoke(New MethodInvoker(Sub() ResetCols(lRow)))
                mFlag = "E"
                FillEdit(lRow)
                gbEdit.Enabled = True
                Grid.Enabled = False
                ESPLTBLAccrued.Focus()
            Case Keys.F9
                If Trim(Grid.Item(17, lRow).Value) <> "" Then Exit Sub
                mFlag = "P"
                ClearPayment()
                dtDate.Value = mEndDt
                gbEntry.Enabled = True
                Grid.Enabled = False
                rbCash.Checked = True
                chkBnkTrf.Checked = False
                AllRadioButtonClick(rbCash, e)
                dtDate.Focus()
            Case Keys.F3
                mFlag = "G"
                txtgbBasic.Text = Val(Grid.Item(5, lRow).Value)
                txtgbHra.Text = Val(Grid.Item(29, lRow).Value)
                txtgbCca.Text = Val(Grid.Item(30, lRow).Value)
                txtgbConv.Text = Val(Grid.Item(32, lRow).Value)
                chkPF.Checked = (Trim(Grid.Item(38, lRow).Value) = "Y")
                chkESI.Checked = (Trim(Grid.Item(39, lRow).Value) = "Y")
                gbEmpDetails.Visible = True
                gbEmpDetails.Enabled = True
                gbEmpDetails.BringToFront()
                Grid.Enabled = False
                txtgbBasic.Focus()
            Case Keys.Delete
                btnDelete.PerformClick()
        End Select
    End Sub

    Private Sub ESPLTBLAccrued_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ESPLTBLAccrued.GotFocus, ESPLTBLAvailed.GotFocus, ESPLTBLWP.GotFocus
        SelText(sender)
    End Sub

    ''' <summary>
    ''' The leave balance is the opening plus the leaves accrued less those availed.
    ''' </summary>
    Private Sub ESPLTBLAvailed_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ESPLTBLAvailed.TextChanged, ESPLTBLAccrued.Validating, ESPLTBLAvailed.Validating, ESPLTBLWP.Validating
        ESPLTBBal.Text = Val(ESPLTBOp.Text) + Val(ESPLTBLAccrued.Text) - Val(ESPLTBLAvailed.Text)
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        LWP_EMPCalculation()
    End Sub

    ''' <summary>
    ''' Saves the salary structure box to the staff master and to the month's row, then works the row
    ''' out again as an edit does.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim lRow As Integer = Grid.CurrentRow.Index
        Dim lAcno As Long = Val(Grid.Item(0, lRow).Value)
        Dim lSlcd As String = Grid.Item(1, lRow).Value

        ExecuteBCA("B", "", 0)
        ExecuteBCAWithParams("update acm set Basic = @Basic,HRA = @HRA,CCA = @CCA,Conveyance = @Conv,PF = @PF,ESI = @ESI where slcd = @Slcd and code = @Acno",
                             BCAParam("@Basic", Val(txtgbBasic.Text)), BCAParam("@HRA", Val(txtgbHra.Text)), BCAParam("@CCA", Val(txtgbCca.Text)), BCAParam("@Conv", Val(txtgbConv.Text)),
                             BCAParam("@PF", IIf(chkPF.Checked, "Y", "N")), BCAParam("@ESI", IIf(chkESI.Checked, "Y", "N")), BCAParam("@Slcd", lSlcd), BCAParam("@Acno", lAcno))
        ExecuteBCAWithParams("update SalaryTrn set Basic = @Basic,HRA = @HRA,CCA = @CCA,Conveyance = @Conv where mMonth = @Month and slcd = @Slcd and acno = @Acno",
                             BCAParam("@Basic", Val(txtgbBasic.Text)), BCAParam("@HRA", Val(txtgbHra.Text)), BCAParam("@CCA", Val(txtgbCca.Text)), BCAParam("@Conv", Val(txtgbConv.Text)),
                             BCAParam("@Month", mStartDt), BCAParam("@Slcd", lSlcd), BCAParam("@Acno", lAcno))
        ExecuteBCA("C", "", 0)
        PickSalary(lAcno, lSlcd, lRow)
        FillEdit(lRow)
        LWP_EMPCalculation()
    End Sub

    ''' <summary>
    ''' Posts the current staff's salary of the month: the salary JV (salary Dr, staff Cr, net amount)
    ''' on the month's last day unless posted, and the payment PV (staff Dr, cash or bank Cr) for the
    ''' amount entered; the payment mode goes to SalaryTrn.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim lRow As Integer = Grid.CurrentRow.Index
        Dim lAcno As Long = Val(Grid.Item(0, lRow).Value)
        Dim lSlcd As String = Grid.Item(1, lRow).Value
        Dim lNarr As String = "SALARY FOR " & UCase(Format(dtMonth.Value, "MMM-yyyy"))
        Dim lMode As String
        Dim lSql As String = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,srlno,Cash) values(@Vtype,@Vno,@Vdt,@Slcd,@Acno,@Amt,@Dc,@Narr,'S',@CrSlcd,@CrAcno,@Srlno,'N')"
        Dim lVno As Long
        Dim lCrAcno As Long = IIf(mBank = 0, -500, mBank)

        If CheckInvalidDt() = True Then Exit Sub
        If rbCash.Checked Then
            lMode = IIf(Trim(Grid.Item(25, lRow).Value) = "#", "#C#", "Cash")
        ElseIf rbTrf.Checked Then
            lMode = "Trf."
        Else
            lMode = "Cr"
        End If

        ExecuteBCA("B", "", 0)
        If Trim(Grid.Item(20, lRow).Value) = "" Then
            lVno = GenVno("JV", mEndDt)
            For i As Integer = 0 To 1
                ExecuteBCAWithParams(lSql, BCAParam("@Vtype", "JV"), BCAParam("@Vno", lVno), BCAParam("@Vdt", mEndDt), BCAParam("@Slcd", IIf(i = 0, "GL", lSlcd)),
                                     BCAParam("@Acno", IIf(i = 0, -63, lAcno)), BCAParam("@Amt", Val(Grid.Item(16, lRow).Value)), BCAParam("@Dc", IIf(i = 0, "Dr", "Cr")),
                                     BCAParam("@Narr", lNarr), BCAParam("@CrSlcd", IIf(i = 0, lSlcd, "GL")), BCAParam("@CrAcno", IIf(i = 0, lAcno, -63)), BCAParam("@Srlno", i + 1))
            Next
        End If
        If Val(ESPLTBAmount.Text) > 0 Then
            For i As Integer = 0 To 1
                ExecuteBCAWithParams(lSql, BCAParam("@Vtype", "PV"), BCAParam("@Vno", mVno), BCAParam("@Vdt", dtDate.Value.Date), BCAParam("@Slcd", IIf(i = 0, lSlcd, "GL")),
                                     BCAParam("@Acno", IIf(i = 0, lAcno, lCrAcno)), BCAParam("@Amt", Val(ESPLTBAmount.Text)), BCAParam("@Dc", IIf(i = 0, "Dr", "Cr")),
                                     BCAParam("@Narr", lNarr), BCAParam("@CrSlcd", IIf(i = 0, "GL", lSlcd)), BCAParam("@CrAcno", IIf(i = 0, lCrAcno, lAcno)), BCAParam("@Srlno", i + 1))
            Next
        End If
        ExecuteBCAWithParams("update SalaryTrn set Mode = @Mode where mMonth = @Month and slcd = @Slcd and acno = @Acno",
                             BCAParam("@Mode", lMode), BCAParam("@Month", mStartDt), BCAParam("@Slcd", lSlcd), BCAParam("@Acno", lAcno))
        ExecuteBCA("C", "", 0)

        PickSalary(lAcno, lSlcd, lRow)
        GridTotal(lRow)
        ResetCols(lRow)
        btnExit.PerformClick()
    End Sub

    Private Sub chkBnkTrf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBnkTrf.Click
        ' A bank transfer pays from the bank, as the Trf. mode does; unticked, the payment goes back to cash.
        If chkBnkTrf.Checked Then rbTrf.Checked = True Else rbCash.Checked = True
        AllRadioButtonClick(IIf(chkBnkTrf.Checked, rbTrf, rbCash), e)
    End Sub

    ''' <summary>
    ''' Takes back the current staff's salary posting of the month (delete password): its salary JV
    ''' and payment PV go and the payment mode is cleared, so the salary can be edited and saved again.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If Grid.CurrentRow Is Nothing Then Exit Sub
        Dim lRow As Integer = Grid.CurrentRow.Index
        Dim lAcno As Long = Val(Grid.Item(0, lRow).Value)
        Dim lSlcd As String = Grid.Item(1, lRow).Value

        If Trim(Grid.Item(17, lRow).Value) = "" And Trim(Grid.Item(20, lRow).Value) = "" Then Exit Sub
        If MsgBox("Want to delete the salary vouchers of " & Grid.Item(4, lRow).Value & " ...", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = vbNo Then Exit Sub
        If CheckDeletePassword() = False Then Exit Sub

        ExecuteBCA("B", "", 0)
        ' Columns 17-19 hold the PV, 20-22 the JV.
        For i As Integer = 17 To 20 Step 3
            If Trim(Grid.Item(i, lRow).Value) <> "" Then
                ExecuteBCAWithParams("delete from Trn where vtype = @Vtype and vdt = @Vdt and vno = @Vno", BCAParam("@Vtype", Grid.Item(i, lRow).Value),
                                     BCAParam("@Vdt", CDate(Grid.Item(i + 1, lRow).Value)), BCAParam("@Vno", Val(Grid.Item(i + 2, lRow).Value)))
            End If
        Next
        ExecuteBCAWithParams("update SalaryTrn set Mode = case when Mode like '#%' then '#' else '' end where mMonth = @Month and slcd = @Slcd and acno = @Acno",
                             BCAParam("@Month", mStartDt), BCAParam("@Slcd", lSlcd), BCAParam("@Acno", lAcno))
        ExecuteBCA("C", "", 0)

        PickSalary(lAcno, lSlcd, lRow)
        GridTotal(lRow)
        ResetCols(lRow)
        pickmstdetails()
    End Sub

    Private Sub btnExcelForBank_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcelForBank.Click
        mbtn = "ExcelBankToMail"
        Mail()
    End Sub

    Private Sub txtAdminchg_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdminchg.TextChanged
        ' The PF total is the employees' PF, the company share and the admin charges.
        txtComPF.Text = Format(Val(txtTotPFAmt.Text) + Val(txtCompPFamt.Text) + Val(txtAdminchg.Text), "#0")
    End Sub
End Class
