' Recomputes one employee's salary for leave without pay, stores it in SalaryTrn and reloads the
' grid row; it also prepares a payment voucher when a payment mode is clicked. The grid's current
' row identifies the employee throughout, and the form-level mVtype, mVno and mBank carry the
' voucher setup to later steps.
Partial Public Class frmSalary
    Inherits System.Windows.Forms.Form

    Private Sub LWP_EMPCalculation()
        Dim mPayable As Double
        Dim mLWP As Double
        Dim mBasic As Double
        Dim mHRA As Double
        Dim mCCA As Double
        Dim mConvey As Double
        Dim mFAmount As Double
        Dim mPF As Double
        Dim mESI As Double
        Dim mPFonAmt As Double
        Dim mESIonAmt As Double
        Dim mDeduction As Double
        Dim mConvReim As Double
        Dim mTDS As Double
        Dim mRow As Integer
        Dim mAcNo As Long
        Dim mslcd As String
        Dim mLAccrude As Double
        Dim mLAvailed As Double
        Dim mNoOfDays As Double

        mRow = Grid.CurrentRow.Index

        mAcNo = Val(Grid.Item(0, mRow).Value)
        mslcd = Trim(Grid.Item(1, mRow).Value)


        mLAccrude = Val(ESPLTBLAccrued.Text)
        mLAvailed = Val(ESPLTBLAvailed.Text)
        mLWP = Val(ESPLTBLWP.Text)

        ' Pay components are prorated over days worked: with 30 days and 3 LWP, a basic of 12000
        ' becomes 12000 / 30 * 27 = 10800, rounded to a whole number before formatting.
        mNoOfDays = Val(lblNoOfDays.Text) - mLWP

        mBasic = Format(Math.Round(Val(Grid.Item(5, mRow).Value) / Val(lblNoOfDays.Text) * mNoOfDays), "#0.00")
        mHRA = Format(Math.Round(Val(Grid.Item(29, mRow).Value) / Val(lblNoOfDays.Text) * mNoOfDays), "#0.00")
        mConvey = Format(Math.Round(Val(Grid.Item(32, mRow).Value) / Val(lblNoOfDays.Text) * mNoOfDays), "#0.00")
        mCCA = Format(Math.Round(Val(Grid.Item(30, mRow).Value) / Val(lblNoOfDays.Text) * mNoOfDays), "#0.00")

        mPayable = Format(Math.Round((mHRA + mCCA + mConvey + mBasic)), "#0.00")

        mConvReim = Val(ESPLTBConvReim.Text)
        mDeduction = Val(ESPLTBDeduction.Text)
        mTDS = Val(EsplTDS.Text)

        ' Basic and Payable must be computed first because PF and ESI are derived from them here.
        GenPFnESI(mRow, mBasic, mPayable, mPF, mESI, mPFonAmt, mESIonAmt)

        ' Net pay example: payable 15000, PF 1300, ESI 0, reimbursement 500, deduction 200, TDS 0
        ' gives 14000.
        mFAmount = Format((mPayable - mPF - mESI + mConvReim - mDeduction - mTDS), "#0.00")

        ' The row is matched on month, Slcd and account number, with single quotes in Slcd doubled
        ' to keep the SQL literal intact.
        gStrSql = "Update SalaryTrn Set LAccrued = " & mLAccrude & ",LAvailed = " & mLAvailed & ",LWP = " & mLWP & ",Payable = " & mPayable & " ,HRAPybl = " & mHRA & ",CCAPybl = " & mCCA & ",ConvPybl = " & mConvey & ",BasicPybl = " & mBasic & ",ConvReim  = " & mConvReim & ",Deduction = " & mDeduction & ",FinalAmount = " & mFAmount & "  ,PF = " & mPF & ",ESI = " & mESI & ",PFOnAmt = " & mPFonAmt & ",ESIOnAmt = " & mESIonAmt & ",TDSPybl=" & mTDS & " Where mMonth = '" & dtMonth.Value.ToShortDateString & "' and Slcd =  '" & Replace(mslcd, "'", "''") & "' and Acno = " & mAcNo
        ExecuteBCA("A", gStrSql, 0)

        ' After saving, the row is re-read from the database, totals refreshed, and the dialog
        ' closed through the exit button.
        ColVisible(True)
        PickSalary(mAcNo, mslcd, mRow)
        ColVisible(False)
        GridTotal(mRow)
        ResetCols(mRow)
        pickmstdetails()
        btnExit.PerformClick()
    End Sub

    ''' <summary>
    ''' Each mode starts a new PV voucher number; the amount defaults to column 16, transfer sets a
    ''' fixed bank account, and credit zeroes the amount.
    ''' </summary>
    Private Sub AllRadioButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCash.Click, rbCredit.Click, rbTrf.Click
        mVtype = "PV"
        SetVno()
        Dim gridrow As Integer = Grid.CurrentRow.Index
        If TypeOf sender Is System.Windows.Forms.RadioButton Then
            mBank = 0
            ESPLTBAmount.Text = Val(Grid.Item(16, gridrow).Value)
            Select Case CType(sender, Windows.Forms.RadioButton).Name
                Case rbCash.Name
                Case rbTrf.Name
                    mBank = 3170
                Case rbCredit.Name
                    ESPLTBAmount.Text = 0
            End Select
        End If
    End Sub
    Private Sub SetVno()
        mVno = GenVno(mVtype, dtDate.Value)
        ESPLTBNo.Text = mVno
    End Sub
    ''' <summary>
    ''' Enter on an empty narration jumps to Save; otherwise it moves to the next field.
    ''' </summary>
    Private Sub AllNarrKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Enter
                If TypeOf sender Is TextBox Then
                    Dim txt As TextBox = CType(sender, TextBox)
                    If Trim(txt.Text) = "" Then
                        btnSave.Focus()
                    Else
                        SendKeys.Send("{Tab}")
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Editing the bank code clears the chosen bank account.
    ''' </summary>
    Private Sub ESPLTBBankCode_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        mBank = 0
    End Sub
End Class
