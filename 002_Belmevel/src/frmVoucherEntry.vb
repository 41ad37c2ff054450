Imports System.Data.SqlClient

''' <summary>
''' Journal, payment, receipt and contra vouchers (JV, PV, RV, CV) in Trn. Mode "A" adds a new
''' voucher; Mode "M", after PickDetails, rewrites or deletes the one picked from a ledger. mSLCD
''' "PA" keeps the voucher in the personal books: PA accounts and cash rows, as the contra entry
''' writes them.
''' </summary>
Public Class frmVoucherEntry
    Public mSLCD As String
    Dim mMode As String
    ''' <summary>
    ''' The account picked on the entry line. Typing a code zeroes mAcno, as in the contra entry.
    ''' </summary>
    Dim mAcno As Long
    Dim mAcSlcd As String
    Dim mAcGLType As String
    Dim mSearchSlcd As String
    ''' <summary>
    ''' The key of the voucher loaded by PickDetails; its rows are replaced on save.
    ''' </summary>
    Dim mOldVtype As String
    Dim mOldVdt As Date
    Dim mOldVno As Long

    Public Property Mode() As String
        Get
            Mode = mMode
        End Get
        Set(ByVal Value As String)
            mMode = Value
            ' Set here, as an open form runs no Load again: the type and the books of a saved voucher
            ' stay as they are, only its lines, date and narration change; a new voucher asked for
            ' leaves a picked one.
            gbType.Enabled = (mMode <> "M")
            btnDelete.Visible = (mMode = "M")
            If mMode <> "M" And mOldVno <> 0 Then ClearForm()
        End Set
    End Property

    Private Sub frmVoucherEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A voucher picked from a ledger is already loaded by PickDetails.
        If mMode <> "M" Then
            ClearForm()
            dtDate.Value = gServerDate
            chkPA.Checked = (mSLCD = "PA")
        End If
        lblDay.Text = WeekdayName(Weekday(dtDate.Value, FirstDayOfWeek.Sunday), False, FirstDayOfWeek.Sunday)
        SetTotals()
    End Sub

    Public Sub PickDetails(ByVal LVtype As String, ByVal LVdt As Date, ByVal LVno As Long)
        Dim lRd As SqlDataReader
        ClearForm()
        mOldVtype = LVtype
        mOldVdt = LVdt
        mOldVno = LVno
        Select Case LVtype
            Case "PV" : rbPV.Checked = True
            Case "RV" : rbRV.Checked = True
            Case "CV" : rbCV.Checked = True
            Case Else : rbJV.Checked = True
        End Select
        dtDate.Value = LVdt
        ESPLTBNo.Text = LVno
        chkPA.Checked = (mSLCD = "PA")

        gStrSql = "Select t.Slcd,t.Acno,t.Amt,t.Dc,isnull(t.Narr,'') as Narr,isnull(t.Cash,'') as Cash,isnull(a.Altercode,'') as Altercode,isnull(a.Name,'') as Name,isnull(a.GLType,'') as GLType" &
                  " from Trn t left join Acm a on t.Slcd = a.Slcd and t.Acno = a.Code where t.Vtype = @Vtype and t.Vdt = @Vdt and t.Vno = @Vno order by t.Srlno"
        lRd = ParamCommand(gStrSql, "@Vtype", LVtype, "@Vdt", LVdt, "@Vno", LVno).ExecuteReader
        While lRd.Read
            AddLine(lRd("Dc").ToString, IIf(lRd("Altercode").ToString = "", "---", lRd("Altercode").ToString), lRd("Name").ToString, lRd("Amt"), lRd("Slcd").ToString, lRd("Acno"), lRd("GLType").ToString)
            If ESPLTBNarration.Text = "" Then ESPLTBNarration.Text = lRd("Narr").ToString
            If lRd("Slcd").ToString = "PA" Or lRd("Cash").ToString = "Y" Then chkPA.Checked = True
        End While
        lRd.Close()
        SetTotals()
    End Sub

    ''' <summary>
    ''' Called back by the ledger search with the chosen account code.
    ''' </summary>
    Public Function Pick(ByVal LCode As Long) As Boolean
        Pick = PickAccount(LCode, "")
    End Function

    Public Sub Reset()
        ESPLTBCode.Focus()
    End Sub

    ''' <summary>
    ''' Finds the entry line's account by code (in the books searched) or by altercode. An altercode
    ''' found in several books prefers GL, then CL.
    ''' </summary>
    Private Function PickAccount(ByVal LCode As Long, ByVal LAltercode As String) As Boolean
        Dim lRd As SqlDataReader
        mAcno = 0
        If LCode <> 0 Then
            lRd = ParamCommand("Select Code,isnull(Altercode,'') as Altercode,Name,Slcd,isnull(GLType,'') as GLType from Acm where Slcd = @Slcd and Code = @Code", "@Slcd", mSearchSlcd, "@Code", LCode).ExecuteReader
        Else
            lRd = ParamCommand("Select Code,isnull(Altercode,'') as Altercode,Name,Slcd,isnull(GLType,'') as GLType from Acm where Altercode = @Altercode and " & IIf(chkPA.Checked, "Slcd = 'PA'", "Slcd <> 'PA'") &
                               " order by case Slcd when 'GL' then 0 when 'CL' then 1 else 2 end", "@Altercode", LAltercode).ExecuteReader
        End If
        If lRd.Read Then
            ' Text is set before mAcno because TextChanged zeroes mAcno.
            ESPLTBCode.Text = IIf(Trim(lRd("Altercode").ToString) = "", "---", lRd("Altercode").ToString)
            ESPLTBName.Text = lRd("Name").ToString
            mAcno = lRd("Code")
            mAcSlcd = lRd("Slcd").ToString
            mAcGLType = lRd("GLType").ToString
            PickAccount = True
        End If
        lRd.Close()
        If mAcno = 0 Then
            MsgBox("Invalid Account", MsgBoxStyle.Information)
            ESPLTBCode.Clear()
            ESPLTBName.Clear()
            ESPLTBCode.Focus()
        Else
            ESPLTBAmount.Focus()
        End If
    End Function

    Private Sub dtDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtDate.KeyDown
        If e.KeyCode = Keys.Enter Then ESPLTBDC.Focus()
    End Sub

    Private Sub dtDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDate.ValueChanged
        lblDay.Text = WeekdayName(Weekday(dtDate.Value, FirstDayOfWeek.Sunday), False, FirstDayOfWeek.Sunday)
    End Sub

    Private Sub ESPLTBDC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBDC.KeyDown
        If e.KeyCode = Keys.Enter Then
            If ESPLTBDC.Text = "D" Or ESPLTBDC.Text = "C" Then ESPLTBCode.Focus()
        End If
    End Sub

    Private Sub ESPLTBCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' "---" is what a blank altercode shows; Enter then keeps the account already picked.
            If Trim(ESPLTBCode.Text) = "---" And mAcno <> 0 Then
                ESPLTBAmount.Focus()
            ElseIf Trim(ESPLTBCode.Text) = "" Then
                mSearchSlcd = IIf(chkPA.Checked, "PA", "GL")
                frmLedgerSearch.GLType = ""
                frmLedgerSearch.Slcd = mSearchSlcd
                frmLedgerSearch.InvokingObject = Me
                GenaralDataProcedures.ShowForm(frmLedgerSearch, MainScreen)
                Me.Hide()
            Else
                PickAccount(0, Trim(ESPLTBCode.Text))
            End If
        End If
    End Sub

    Private Sub ESPLTBCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ESPLTBCode.TextChanged
        mAcno = 0
    End Sub

    Private Sub ESPLTBAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBAmount.KeyDown
        If e.KeyCode = Keys.Enter Then btnAdd.PerformClick()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim lDiff As Double
        If ESPLTBDC.Text <> "D" And ESPLTBDC.Text <> "C" Then ESPLTBDC.Focus() : Exit Sub
        If mAcno = 0 Then
            MessageBox.Show("Account is mandatory", "Mandatory fields", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ESPLTBCode.Focus()
            Exit Sub
        End If
        If Val(ESPLTBAmount.Text) <= 0 Then ESPLTBAmount.Focus() : Exit Sub

        AddLine(IIf(ESPLTBDC.Text = "D", "Dr", "Cr"), ESPLTBCode.Text, ESPLTBName.Text, Val(ESPLTBAmount.Text), mAcSlcd, mAcno, mAcGLType)
        ClearEntry()
        SetTotals()
        ' The next line is offered on the side and for the amount that balance the voucher.
        lDiff = Val(lblTotDebit.Text) - Val(lblTotCredit.Text)
        If lDiff <> 0 Then
            ESPLTBDC.Text = IIf(lDiff > 0, "C", "D")
            ESPLTBAmount.Text = Format(Math.Abs(lDiff), "#0.00")
            ESPLTBDC.Focus()
        Else
            ESPLTBNarration.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Delete removes a line; Enter takes it back to the entry line to be changed and added again.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        If Grid.CurrentRow Is Nothing Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Delete
                Grid.Rows.RemoveAt(Grid.CurrentRow.Index)
                SetTotals()
            Case Keys.Enter
                e.SuppressKeyPress = True
                With Grid.CurrentRow
                    ESPLTBDC.Text = Microsoft.VisualBasic.Left(.Cells(0).Value, 1)
                    ESPLTBCode.Text = .Cells(1).Value
                    ESPLTBName.Text = .Cells(2).Value
                    ESPLTBAmount.Text = Format(Val(.Cells(3).Value) + Val(.Cells(4).Value), "#0.00")
                    mAcSlcd = .Cells(5).Value
                    mAcno = .Cells(6).Value
                    mAcGLType = .Cells(7).Value
                End With
                Grid.Rows.RemoveAt(Grid.CurrentRow.Index)
                SetTotals()
                ESPLTBAmount.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' F2 to F9 bring in the standard narrations kept in JVNarr under those keys.
    ''' </summary>
    Private Sub ESPLTBNarration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBNarration.KeyDown
        Dim lRd As SqlDataReader
        Select Case e.KeyCode
            Case Keys.F2 To Keys.F9
                lRd = ParamCommand("Select Narr from JVNarr where nKey = @Key", "@Key", e.KeyCode.ToString).ExecuteReader
                While lRd.Read
                    ESPLTBNarration.Text = lRd("Narr").ToString
                End While
                lRd.Close()
                e.SuppressKeyPress = True
            Case Keys.Enter
                btnSave.Focus()
        End Select
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim lVtype As String = GetVtype()
        Dim lVno As Long
        Dim i, j, lContra As Integer
        Dim lMax As Double
        Dim lSql As String

        If Grid.RowCount < 2 Then
            MsgBox("Enter at least one debit and one credit line", MsgBoxStyle.Information)
            ESPLTBDC.Focus()
            Exit Sub
        End If
        If Val(lblTotDebit.Text) = 0 Or Val(lblTotDebit.Text) <> Val(lblTotCredit.Text) Then
            MsgBox("Debit and Credit totals don't match", MsgBoxStyle.Information)
            ESPLTBDC.Focus()
            Exit Sub
        End If
        If Trim(ESPLTBNarration.Text) = "" Then ESPLTBNarration.Focus() : Exit Sub

        ' DtValidation returns True when the date is rejected.
        If GenaralDataProcedures.DtValidation(dtDate.Value.Date, mMode = "M", False) Then
            dtDate.Focus()
            Exit Sub
        End If
        If CheckLock(dtDate.Value.Date) Then dtDate.Focus() : Exit Sub
        If mMode = "M" Then
            If CheckLock(mOldVdt) Then Exit Sub
        End If

        If MsgBox("Want to save", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub

        ExecuteBCA("B", "", 0)
        If mMode = "M" Then
            ' The voucher keeps its number; its old rows give way to the lines on screen.
            lVno = mOldVno
            ExecuteBCAWithParams("delete from Trn where Vtype = @Vtype and Vdt = @Vdt and Vno = @Vno", BCAParam("@Vtype", mOldVtype), BCAParam("@Vdt", mOldVdt), BCAParam("@Vno", mOldVno))
        Else
            lVno = GenVno(lVtype, dtDate.Value)
        End If

        ' Each row names in Crslcd/Cracno the largest line on the other side, so a two-line
        ' voucher pairs its rows as the contra entry does.
        ' Kept apart from gStrSql, which ExecuteBCAWithParams clears after each row.
        lSql = "insert into Trn(Vtype,Vno,Vdt,Slcd,Acno,Amt,Dc,Narr,Status,Crslcd,Cracno,Cash,Srlno) values(@Vtype,@Vno,@Vdt,@Slcd,@Acno,@Amt,@Dc,@Narr,'',@Crslcd,@Cracno,@Cash,@Srlno)"
        For i = 0 To Grid.RowCount - 1
            lContra = i : lMax = 0
            For j = 0 To Grid.RowCount - 1
                If Grid.Item(0, j).Value <> Grid.Item(0, i).Value And LineAmt(j) > lMax Then
                    lMax = LineAmt(j)
                    lContra = j
                End If
            Next
            ExecuteBCAWithParams(lSql, BCAParam("@Vtype", lVtype), BCAParam("@Vno", lVno), BCAParam("@Vdt", dtDate.Value.Date), BCAParam("@Slcd", Grid.Item(5, i).Value),
                                 BCAParam("@Acno", CLng(Grid.Item(6, i).Value)), BCAParam("@Amt", LineAmt(i)), BCAParam("@Dc", Grid.Item(0, i).Value), BCAParam("@Narr", Trim(ESPLTBNarration.Text)),
                                 BCAParam("@Crslcd", Grid.Item(5, lContra).Value), BCAParam("@Cracno", CLng(Grid.Item(6, lContra).Value)), BCAParam("@Cash", IIf(chkPA.Checked, "Y", "N")),
                                 BCAParam("@Srlno", i + 1))
        Next
        ExecuteBCA("C", "", 0)

        MsgBox("Voucher " & lVtype & "/" & lVno & " Saved", MsgBoxStyle.Information)
        If mMode = "M" Then
            gLedgerRefresh = True
            Me.Close()
        Else
            ClearForm()
            ESPLTBDC.Focus()
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If mMode <> "M" Then Exit Sub
        If CheckLock(mOldVdt) Then Exit Sub
        If GenaralDataProcedures.DtValidation(mOldVdt, True, False) Then Exit Sub
        If MsgBox("Want to delete voucher " & mOldVtype & "/" & mOldVno, MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub
        If CheckDeletePassword() = False Then Exit Sub
        ExecuteBCA("B", "", 0)
        ExecuteBCAWithParams("delete from Trn where Vtype = @Vtype and Vdt = @Vdt and Vno = @Vno", BCAParam("@Vtype", mOldVtype), BCAParam("@Vdt", mOldVdt), BCAParam("@Vno", mOldVno))
        ExecuteBCA("C", "", 0)
        gLedgerRefresh = True
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' True, with a message, when the date falls in a locked period: any voucher up to the
    ''' miscellaneous lock, cash lines (-500) up to the cash lock, bank lines (GLType "T") up to
    ''' the bank lock.
    ''' </summary>
    Private Function CheckLock(ByVal LDate As Date) As Boolean
        Dim i As Integer
        If LDate <= gMiscTrnLock Then
            MsgBox("Date locked upto " & gMiscTrnLock, MsgBoxStyle.Critical)
            Return True
        End If
        For i = 0 To Grid.RowCount - 1
            If Val(Grid.Item(6, i).Value) = -500 And LDate <= gCashLock Then
                MsgBox("Cash transactions locked upto " & gCashLock, MsgBoxStyle.Critical)
                Return True
            ElseIf Grid.Item(7, i).Value = "T" And Val(Grid.Item(6, i).Value) <> -500 And LDate <= gBankLock Then
                MsgBox("Bank transactions locked upto " & gBankLock, MsgBoxStyle.Critical)
                Return True
            End If
        Next
        Return False
    End Function

    Private Function GetVtype() As String
        If rbPV.Checked Then
            GetVtype = "PV"
        ElseIf rbRV.Checked Then
            GetVtype = "RV"
        ElseIf rbCV.Checked Then
            GetVtype = "CV"
        Else
            GetVtype = "JV"
        End If
    End Function

    Private Function LineAmt(ByVal LRow As Integer) As Double
        LineAmt = Val(Grid.Item(3, LRow).Value) + Val(Grid.Item(4, LRow).Value)
    End Function

    Private Sub AddLine(ByVal LDC As String, ByVal LAltercode As String, ByVal LName As String, ByVal LAmt As Double, ByVal LSlcd As String, ByVal LAcno As Long, ByVal LGLType As String)
        Grid.Rows.Add(LDC, LAltercode, LName, IIf(LDC = "Dr", Format(LAmt, "#0.00"), ""), IIf(LDC = "Dr", "", Format(LAmt, "#0.00")), LSlcd, LAcno, LGLType)
    End Sub

    Private Sub SetTotals()
        Dim i As Integer
        Dim lDr, lCr As Double
        For i = 0 To Grid.RowCount - 1
            lDr = lDr + Val(Grid.Item(3, i).Value)
            lCr = lCr + Val(Grid.Item(4, i).Value)
        Next
        lblTotDebit.Text = Format(lDr, "#0.00")
        lblTotCredit.Text = Format(lCr, "#0.00")
        ' The books can change only while no line is entered.
        chkPA.Enabled = (Grid.RowCount = 0 And mMode <> "M")
    End Sub

    Private Sub ClearEntry()
        ESPLTBDC.Text = "D"
        ESPLTBCode.Text = ""
        ESPLTBName.Text = ""
        ESPLTBAmount.Text = ""
        mAcno = 0
        mAcSlcd = ""
        mAcGLType = ""
    End Sub

    Public Sub ClearForm()
        rbJV.Checked = True
        Grid.Rows.Clear()
        ClearEntry()
        ESPLTBNarration.Text = ""
        ESPLTBNo.Text = ""
        mOldVtype = ""
        mOldVno = 0
        SetTotals()
    End Sub

End Class
