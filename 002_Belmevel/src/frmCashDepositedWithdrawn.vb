''' <summary>
''' Records cash moving between a chosen bank account and a fixed counter account as one two-row
''' 'CV' voucher. The bank is resolved into mAcno either by Pick, which looks up a code or
''' alter-code in Acm, or through the ledger search form opened from the bank-code box. Any edit to
''' the bank-code text resets mAcno to 0, so Save refuses until a fresh lookup succeeds. chkPA
''' switches both the ledger that is searched and the counter account, and it clears the current
''' bank choice. Save posts a debit row and a credit row that share one voucher number.
''' </summary>
Public Class frmCashDepositedWithdrawn

    Public ChqCode As Long
    ''' <summary>
    ''' Zeroed by ClearForm and filled by SetRepNo from the account's type column.
    ''' </summary>
    Dim mChqRepNo As Integer
    Public mAcno As Long
    ''' <summary>
    ''' Holds the text form of mAcno as it stood after the last Pick.
    ''' </summary>
    Dim mBankFrom As String

    Private Sub frmCashDepositedWithdrawn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load passes Load=True to Pick, so the default bank is looked up without sending Tab or
        ' moving focus.
        mAcno = gDefBank
        dtDate.Value = gServerDate
        lblDay.Text = WeekdayName(Weekday(gServerDate, FirstDayOfWeek.Sunday), False, FirstDayOfWeek.Sunday)
        ' ClearForm must run before Pick: it unchecks chkPA, which Pick reads to choose the PA or
        ' GL ledger, and an uncheck would blank the bank code and zero mAcno.
        ClearForm()
        Pick(mAcno, , True, False)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ' Closing validates only the control left last, as on Windows (it was validated when focus left
    ' it): Mono's close validates every box, and an amount not yet typed kept the form open.
    Public Overrides Function ValidateChildren() As Boolean
        Return True
    End Function

    Private Sub dtDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtDate.KeyDown
        ' Up and Down are suppressed so they only move focus instead of also changing the date.
        ' Enter moves forward and is not suppressed.
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
                e.SuppressKeyPress = True
            Case Keys.Down
                SendKeys.Send("{TAB}")
                e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub dtDate_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDate.Validated
        lblDay.Text = WeekdayName(Weekday(dtDate.Value, FirstDayOfWeek.Sunday), False, FirstDayOfWeek.Sunday)
    End Sub

    Private Sub EsplTBDW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EsplTBDW.TextChanged
        ' Any value other than a trimmed "D", including blank, is treated as a withdrawal.
        If Trim(EsplTBDW.Text) = "D" Then
            ESPLTBNarration.Text = "CASH DEPOSITED INTO BANK"
        Else
            ESPLTBNarration.Text = "CASH WITHDRAWN THROUGH ATM"
        End If
    End Sub

    Public Function Pick(Optional ByVal LCode As Long = 0, Optional ByVal LAltercode As String = "", Optional ByVal Load As Boolean = False, Optional ByVal mfrom As Boolean = False) As Boolean
        Dim vRec As Boolean
        ' A non-zero LCode looks up by code. Otherwise it looks up by alter-code, with quotes
        ' doubled for the SQL literal.
        gStrSql = "Select code,altercode,name,type from Acm where slcd = " & IIf(chkPA.Checked, "'PA'", "'GL'") & " and " & IIf(LCode = 0, " altercode= '" + Replace(Trim(LAltercode), "'", "''") + "'", " code = " + CStr(LCode))
        Dim vGLs As SqlClient.SqlDataReader
        vGLs = gClsDA.GetRecords(gStrSql)
        ' When several rows match, the last one wins, and a Tab is sent for each row unless this
        ' is a load.
        While vGLs.Read = True
            ' Setting this text fires TextChanged, which zeroes mAcno, so mAcno has to be assigned
            ' after it. A blank alter-code is shown as "---".
            ESPLTBBankCode.Text = CStr(IIf(Trim(vGLs.Item(1).ToString) = "", "---", vGLs.Item(1).ToString))
            ESPLTBBankName.Text = vGLs.Item(2).ToString
            mAcno = CLng(vGLs.Item(0))
            vRec = True
            If Load = False Then SendKeys.Send("{Tab}")

        End While
        ' When nothing is found, mAcno is still 0 here because typing in the box already reset it.
        If mAcno = 0 Then
            MsgBox("Invalid Bank", MsgBoxStyle.Information)
            ESPLTBBankCode.Clear()
            ESPLTBBankName.Clear()
            If Load = False Then ESPLTBBankCode.Focus()
        End If
        vGLs.Close()
        mBankFrom = CStr(mAcno)
        Return vRec
    End Function

    '-------------------------------------------------------------------------------
    '                   End of Pick Function
    '-------------------------------------------------------------------------------
    Private Sub ESPLTBBankCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBBankCode.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' "---" together with a resolved mAcno means a bank with no alter-code is already
            ' picked, so focus just moves on.
            If Trim(ESPLTBBankCode.Text) = "---" And mAcno <> 0 Then
                SendKeys.Send("{Tab}")
                Exit Sub
            ElseIf Trim(ESPLTBBankCode.Text) = "" Then
                frmLedgerSearch.GLType = "T"
                frmLedgerSearch.Slcd = CStr(IIf(chkPA.Checked, "PA", "TB"))
                frmLedgerSearch.Criteria = " and code <> -500"
                frmLedgerSearch.InvokingObject = Me
                GenaralDataProcedures.ShowForm(frmLedgerSearch, MainScreen)
                Me.Hide()
            Else
                Pick(0, Trim(ESPLTBBankCode.Text))
            End If
        End If
    End Sub

    Private Sub ESPLTBBankCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ESPLTBBankCode.TextChanged
        mAcno = 0
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim mVno, FromAgent, ToAgent As Long
        Dim PA, CashType As String
        ' DtValidation returning True means the date was rejected. The checks run in order: date,
        ' then bank, then amount.
        If GenaralDataProcedures.DtValidation(dtDate.Value.ToShortDateString, False, False) Then
            dtDate.Focus()
            Exit Sub
        End If

        If mAcno = 0 Then
            MessageBox.Show("Bank is mandatory", "Mandatory fields", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ESPLTBBankCode.Focus()
            Exit Sub
        End If

        If Val(ESPLTBAmount.Text) = 0 Then
            MessageBox.Show("Amount is mandatory", "Mandatory fields", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ESPLTBAmount.Focus()
            Exit Sub
        End If

        ' A deposit debits the bank and credits the counter account, and a withdrawal does the
        ' reverse. For example, depositing 500 from bank 101 without PA gives row 1 as acno 101 Dr
        ' 500 with cracno -500, and row 2 as acno -500 Cr 500 with cracno 101.
        If Trim(EsplTBDW.Text) = "D" Then
            FromAgent = mAcno
            ToAgent = CLng(IIf(chkPA.Checked, 2354, -500))
        Else
            FromAgent = CLng(IIf(chkPA.Checked, 2354, -500))
            ToAgent = mAcno
        End If

        ' Both values carry their own quotes because they are pasted straight into the SQL.
        PA = CStr(IIf(chkPA.Checked, "'Y'", "'N'"))
        CashType = CStr(IIf(chkPA.Checked, "'PA'", "'GL'"))

        ' The voucher number is only generated after the user confirms, so declining takes no
        ' number.
        If MsgBox("Want to save", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
        ' The number is generated once so that both rows share it. They are told apart by srlno 1
        ' and 2.
        mVno = GenVno("CV", dtDate.Value)
        gStrSql = "insert into trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,crslcd,cracno,srlno,Cash) values ('CV'," & mVno & ",'" & dtDate.Value.ToShortDateString & "'," & CashType & "," & FromAgent & "," & Val(ESPLTBAmount.Text) & ",'Dr','" & Replace(Trim(ESPLTBNarration.Text), "'", "''") & "'," & CashType & "," & ToAgent & ",1," + PA + ")"

        ExecuteBCA("B", gStrSql, 0)

        gStrSql = "insert into trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,crslcd,cracno,srlno,Cash) values ('CV'," & mVno & ",'" & dtDate.Value.ToShortDateString & "'," & CashType & "," & ToAgent & "," & Val(ESPLTBAmount.Text) & ", 'Cr','" & Replace(Trim(ESPLTBNarration.Text), "'", "''") & "'," & CashType & "," & FromAgent & ",2," + PA + ")"

        ExecuteBCA("C", gStrSql, 0)

        Me.Close()
    End Sub

    Private Sub ClearForm()
        ' Sets the defaults for a deposit, and the narration matches "D".
        EsplTBDW.Text = "D"
        ESPLTBAmount.Text = ""
        lblToWords.Text = ""
        ESPLTBNarration.Text = "CASH DEPOSITED INTO BANK"
        ChqCode = 0
        mChqRepNo = 0
        chkPA.Checked = False
    End Sub

    Public Sub Reset()
        ESPLTBBankCode.Focus()
    End Sub

    Private Sub SetRepNo(ByVal LCode As Long, ByVal LSlcd As String)
        ' Reads the type column. If several rows match, the last one wins, and a non-numeric type
        ' gives 0 through Val.
        gStrSql = "Select type from acm where slcd = '" & LSlcd & "' and code = " & LCode
        Dim vAcm As SqlClient.SqlDataReader
        vAcm = gClsDA.GetRecords(gStrSql)
        While vAcm.Read = True
            mChqRepNo = CInt(Val(vAcm.Item(0).ToString))
        End While
        vAcm.Close()
    End Sub

    Private Sub ESPLTBAmount_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ESPLTBAmount.Validating
        ' A zero or non-numeric amount cancels validation, so focus stays in the box.
        If Val(ESPLTBAmount.Text) = 0 Then
            e.Cancel = True
            Exit Sub
        End If
        ' Reformats to two decimals, so "1234.5" becomes "1234.50", and the amount in words is
        ' built from that formatted text.
        ESPLTBAmount.Text = Format(Val(ESPLTBAmount.Text), "#0.00")
        lblToWords.Text = getRs(Format(Val(ESPLTBAmount.Text), "#0.00"))
    End Sub

    Private Sub dtDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtDate.Validating
        ' A rejected date only moves focus back to the picker. e.Cancel is left unset.
        If GenaralDataProcedures.DtValidation(dtDate.Value.ToShortDateString, False, False) Then
            dtDate.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub chkPA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkPA.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")
    End Sub

    Private Sub chkPA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPA.CheckedChanged
        ' Clearing the code zeroes mAcno through TextChanged, so a bank must be picked again from
        ' the newly selected ledger.
        ESPLTBBankCode.Text = ""
        ESPLTBBankName.Text = ""
        ESPLTBBankCode.Focus()
    End Sub
End Class
