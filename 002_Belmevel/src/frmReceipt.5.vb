Imports System.Data.SqlClient

Partial Public Class frmReceipt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A receipt not opened through OpenTransaction is a new one for the party in Code/Slcd: it starts
    ''' on the receipt date kept last (gReceiptDate), with the party's open bills in GridUF and blank
    ''' rows below them for a receipt on account. An opened receipt with an open balance puts the
    ''' adjustment box on the first bill.
    ''' </summary>
    Private Sub frmReceipt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lRd As SqlDataReader
        Dim i As Integer
        Dim lDue As Double

        lblServerdate.Text = Format(gServerDate, "dd-MMM-yyyy")
        lblDesc.Text = ""
        lblTotalDue.Text = ""
        If mInvoked Then
            If gbAdj.Enabled Then
                GridAdj.CurrentCell = GridAdj(3, 0)
                SetGridText()
            End If
            Exit Sub
        End If

        dtDate.Value = IIf(gReceiptDate = Date.MinValue, gServerDate, gReceiptDate)
        lblDay.Text = WeekdayName(Weekday(dtDate.Value))
        lRd = ParamCommand("Select Name from Acm where Slcd = @Slcd and Code = @Code", "@Slcd", Slcd, "@Code", Code).ExecuteReader
        While lRd.Read
            lblPartyName.Text = lRd("Name").ToString
        End While
        lRd.Close()

        ' The bills are picked, never typed over: a click that began an edit left "" in the picked row's cells.
        GridUF.ReadOnly = True
        GridUF.Rows.Clear()
        gStrSql = "Select Vdt,Vtype,Vno,isnull(BillAmt,0)-isnull(AmtRecd,0) as Due,isnull(BillAmt,0) as BillAmt,isnull(Narr1,'') as Narr1,isnull(EInvCount,0) as EInvCount," &
                  "isnull(Status,'') as Status,isnull(NoOfUser,'') as NoOfUser from Sale1 where Slcd = @Slcd and Acno = @Acno and Vtype in ('SB','S0','DN')" &
                  " and isnull(BillAmt,0)-isnull(AmtRecd,0) > 0 and isnull(Status,'') <> 'C' and isnull(Status,'') <> 'R' order by Vdt,Vno"
        lRd = ParamCommand(gStrSql, "@Slcd", Slcd, "@Acno", Code).ExecuteReader
        Do While lRd.Read
            With GridUF
                If i = .RowCount - 1 Then .RowCount = .RowCount + 1
                .Item(0, i).Value = Format(lRd("Vdt"), "dd-MMM-yyyy")
                .Item(1, i).Value = lRd("Vtype").ToString & "/" & lRd("Vno").ToString
                .Item(2, i).Value = Format(lRd("Due"), "#0.00")
                .Item(3, i).Value = lRd("Vtype").ToString
                .Item(4, i).Value = lRd("Vno")
                .Item(5, i).Value = Format(lRd("BillAmt"), "#0.00")
                .Item(6, i).Value = lRd("Narr1").ToString
                .Item(7, i).Value = lRd("EInvCount")
                .Item(9, i).Value = lRd("Status").ToString
                .Item(10, i).Value = lRd("NoOfUser").ToString
            End With
            lDue = lDue + lRd("Due")
            i = i + 1
        Loop
        lRd.Close()
        If GridUF.RowCount < 5 Then GridUF.RowCount = 5 Else GridUF.RowCount = GridUF.RowCount + 1
        GridUF.CurrentCell = GridUF(0, 0)
        lblTotalDue.Text = Format(lDue, "#,##0.00")
        gbEntry.Enabled = False
        gbAdj.Enabled = False
        Me.ActiveControl = GridUF
    End Sub

    ''' <summary>
    ''' Picks the bill the receipt is against (a blank row: on account) and opens the entry.
    ''' </summary>
    Private Sub GridUF_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridUF.CellClick
        If GridUF.CurrentRow Is Nothing Then Exit Sub
        gbEntry.Enabled = True
        If Val(GridUF(4, GridUF.CurrentRow.Index).Value) <> 0 Then
            ESPLTBAmount.Text = GridUF(2, GridUF.CurrentRow.Index).Value
            lblDesc.Text = "Against " & GridUF(1, GridUF.CurrentRow.Index).Value & " dt. " & GridUF(0, GridUF.CurrentRow.Index).Value
        Else
            ESPLTBAmount.Text = ""
            lblDesc.Text = "On Account"
        End If
        rbCash_Click(Nothing, Nothing)
        dtDate.Focus()
    End Sub

    Private Sub GridUF_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridUF.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.SuppressKeyPress = True
                If GridUF.CurrentRow.Index > 0 Then GridUF.CurrentCell = GridUF(0, GridUF.CurrentRow.Index - 1)
            Case Keys.Down
                e.SuppressKeyPress = True
                If GridUF.CurrentRow.Index < GridUF.RowCount - 1 Then GridUF.CurrentCell = GridUF(0, GridUF.CurrentRow.Index + 1)
            Case Keys.Enter
                e.SuppressKeyPress = True
                GridUF_CellClick(Nothing, Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' The receipt type: a cheque takes a cheque number; the number follows the series of the type,
    ''' R0 for a cancel (petty cash) receipt and RT for the others.
    ''' </summary>
    Private Sub rbCash_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCash.Click, rbCheque.Click, rbAdjustment.Click, rbPettyCash.Click
        ESPLTBChqNo.Enabled = rbCheque.Checked
        If rbCheque.Checked = False Then ESPLTBChqNo.Text = ""
        ESPLTBNo.Text = GenVno(IIf(rbPettyCash.Checked, "R0", "RT"), dtDate.Value)
    End Sub

    Private Sub dtDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDate.LostFocus
        lblDay.Text = WeekdayName(Weekday(dtDate.Value))
        ESPLTBNo.Text = GenVno(IIf(rbPettyCash.Checked, "R0", "RT"), dtDate.Value)
    End Sub

    ''' <summary>
    ''' A date outside the financial year is refused as btnSave refuses it (same petty cash exception).
    ''' </summary>
    Private Sub dtDate_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtDate.Validating
        If rbPettyCash.Checked = False Or gS0UnlockDate <> dtDate.Value Then
            e.Cancel = DtValidation(dtDate.Value, True)
        End If
    End Sub

    ''' <summary>
    ''' Closing validates only the control left last, as on Windows (it was validated when focus left it):
    ''' Mono's close validates every box, and an amount not yet typed kept the form open.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' No amount keeps the focus in the box, as the cash deposit's amount does (a message box here came
    ''' back each time Mono gave the form the focus again, so it could not be left).
    ''' </summary>
    Private Sub ESPLTBAmount_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ESPLTBAmount.Validating
        If Val(ESPLTBAmount.Text) <= 0 Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' A cheque receipt's narration starts "CHQ. " and the cheque number (the cheque return in the
    ''' ledger reads the number back from there).
    ''' </summary>
    Private Sub ESPLTBChqNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ESPLTBChqNo.LostFocus
        If rbCheque.Checked And ESPLTBNarr1.Text = "" And Trim(ESPLTBChqNo.Text) <> "" And Trim(ESPLTBChqNo.Text) <> "NEFT" Then
            ESPLTBNarr1.Text = "CHQ. " & Trim(ESPLTBChqNo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Enter moves on (the text boxes move by themselves); on a narration line with nothing below it,
    ''' Enter goes to Save. Up moves back.
    ''' </summary>
    Private Sub AllCtrlKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ESPLTBAmount.KeyDown, ESPLTBChqNo.KeyDown, dtChq.KeyDown, dtDate.KeyDown,
            rbAdjustment.KeyDown, rbCash.KeyDown, rbCheque.KeyDown, rbPettyCash.KeyDown,
            ESPLTBNarr1.KeyDown, ESPLTBNarr2.KeyDown, ESPLTBNarr3.KeyDown, ESPLTBNarr4.KeyDown, ESPLTBNarr5.KeyDown,
            ESPLTBNarr6.KeyDown, ESPLTBNarr7.KeyDown, ESPLTBNarr8.KeyDown, ESPLTBNarr9.KeyDown, ESPLTBNarr10.KeyDown
        Dim lNarr() As ESPLTextBox.ESPLTextBox = {ESPLTBNarr1, ESPLTBNarr2, ESPLTBNarr3, ESPLTBNarr4, ESPLTBNarr5, ESPLTBNarr6, ESPLTBNarr7, ESPLTBNarr8, ESPLTBNarr9, ESPLTBNarr10}
        Dim i As Integer, lRest As String = ""
        Select Case e.KeyCode
            Case Keys.Enter
                i = Array.IndexOf(lNarr, sender)
                If i > 0 Then
                    For i = i To 9
                        lRest = lRest & Trim(lNarr(i).Text)
                    Next
                    If lRest = "" Then
                        e.SuppressKeyPress = True
                        btnSave.Focus()
                        Exit Sub
                    End If
                End If
                If Not TypeOf sender Is ESPLTextBox.ESPLTextBox Then SendKeys.Send("{Tab}")
            Case Keys.Up
                e.SuppressKeyPress = True
                SendKeys.Send("+{Tab}")
        End Select
    End Sub

    ''' <summary>
    ''' Enter sets the amount on the bill (at most what it owes) and moves to the next bill while
    ''' something of the receipt is left, else saves; Up and Down move between the bills.
    ''' </summary>
    Private Sub ESPLTBAdjEntry_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ESPLTBAdjEntry.KeyDown
        Dim lRow As Integer = GridAdj.CurrentRow.Index
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                If lRow = GridAdj.RowCount - 1 Or Val(GridAdj.Item(5, lRow).Value) = 0 Then Exit Sub
                If Val(ESPLTBAdjEntry.Text) > Val(GridAdj.Item(2, lRow).Value) Then
                    ESPLTBAdjEntry.Text = Format(Val(GridAdj.Item(2, lRow).Value), "#0.00")
                Else
                    lblBalance.Tag = Val(lblBalance.Tag) + Val(GridAdj.Item(3, lRow).Value) - Val(ESPLTBAdjEntry.Text)
                    GridAdj.Item(3, lRow).Value = Format(Val(ESPLTBAdjEntry.Text), "#0.00")
                    If Val(lblBalance.Tag) > 0 Then
                        GridAdj.CurrentCell = GridAdj.Item(3, lRow + 1)
                        SetGridText()
                        If Val(ESPLTBAdjEntry.Text) = 0 Then btnAdjSave.PerformClick()
                    Else
                        btnAdjSave.PerformClick()
                    End If
                End If
            Case Keys.Up
                e.SuppressKeyPress = True
                If lRow = 0 Then Exit Sub
                GridAdj.CurrentCell = GridAdj.Item(3, lRow - 1)
                SetGridText()
            Case Keys.Down
                e.SuppressKeyPress = True
                If lRow = GridAdj.RowCount - 1 Or Val(GridAdj.Item(5, lRow).Value) = 0 Then Exit Sub
                GridAdj.CurrentCell = GridAdj.Item(3, lRow + 1)
                SetGridText()
        End Select
    End Sub

    ''' <summary>
    ''' Sets the receipt against the bills given amounts in GridAdj: each bill and the receipt record
    ''' the amount received, with an Adjustment row from the receipt to the bill.
    ''' </summary>
    Private Sub btnAdjSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdjSave.Click
        Dim lVtype As String = IIf(rbPettyCash.Checked, "R0", "RT")
        Dim lVdt As Date = dtDate.Value.Date
        Dim lVno As Long = Val(ESPLTBNo.Text)
        Dim lAmt As Double
        Dim i As Integer

        ExecuteBCA("B", "", 0)
        For i = 0 To GridAdj.RowCount - 1
            lAmt = Val(GridAdj.Item(3, i).Value)
            If Val(GridAdj.Item(5, i).Value) = 0 Or lAmt = 0 Then Continue For
            gStrSql = "update Sale1 set AmtRecd = isnull(AmtRecd,0) + @Amt where Vtype = @Vtype and Vdt = @Vdt and Vno = @Vno"
            ExecuteBCAWithParams(gStrSql, BCAParam("@Amt", lAmt), BCAParam("@Vtype", lVtype), BCAParam("@Vdt", lVdt), BCAParam("@Vno", lVno))
            gStrSql = "update Sale1 set AmtRecd = isnull(AmtRecd,0) + @Amt where Vtype = @Vtype and Vdt = @Vdt and Vno = @Vno"
            ExecuteBCAWithParams(gStrSql, BCAParam("@Amt", lAmt), BCAParam("@Vtype", GridAdj.Item(4, i).Value), BCAParam("@Vdt", CDate(GridAdj.Item(0, i).Value)), BCAParam("@Vno", Val(GridAdj.Item(5, i).Value)))
            gStrSql = "insert into Adjustment(vtype,vno,vdt,avtype,avno,avdt,amt,slcd,acno,status) values(@Vtype,@Vno,@Vdt,@AVtype,@AVno,@AVdt,@Amt,@Slcd,@Acno,'')"
            ExecuteBCAWithParams(gStrSql, BCAParam("@Vtype", lVtype), BCAParam("@Vno", lVno), BCAParam("@Vdt", lVdt), BCAParam("@AVtype", GridAdj.Item(4, i).Value),
                                 BCAParam("@AVno", Val(GridAdj.Item(5, i).Value)), BCAParam("@AVdt", CDate(GridAdj.Item(0, i).Value)), BCAParam("@Amt", lAmt),
                                 BCAParam("@Slcd", GridAdj.Item(7, i).Value), BCAParam("@Acno", Val(GridAdj.Item(8, i).Value)))
        Next
        ExecuteBCA("C", "", 0)
        If mInvoked Then gLedgerRefresh = True
        MsgBox("Adjustment Saved", vbInformation + vbOKOnly)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the name of the customer whose code is typed in "Add Customer".
    ''' </summary>
    Private Sub ESPLTBCustCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ESPLTBCustCode.TextChanged
        Dim lRd As SqlDataReader
        ESPLTBCustName.Text = ""
        If Val(ESPLTBCustCode.Text) = 0 Then Exit Sub
        lRd = ParamCommand("Select Name from Acm where Slcd = 'CL' and Code = @Code", "@Code", Val(ESPLTBCustCode.Text)).ExecuteReader
        While lRd.Read
            ESPLTBCustName.Text = lRd("Name").ToString
        End While
        lRd.Close()
    End Sub

    ''' <summary>
    ''' Enter adds that customer's open bills below the ones listed, so the receipt can settle them too.
    ''' </summary>
    Private Sub ESPLTBCustCode_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ESPLTBCustCode.KeyDown
        Dim lRow As Integer
        If e.KeyCode <> Keys.Enter Then Exit Sub
        e.SuppressKeyPress = True
        If ESPLTBCustName.Text = "" Then Exit Sub
        Do While lRow < GridAdj.RowCount - 1 AndAlso Val(GridAdj.Item(5, lRow).Value) <> 0
            lRow = lRow + 1
        Loop
        FillAdj(Val(ESPLTBCustCode.Text), "CL", lRow, True)
        GridAdj.CurrentCell = GridAdj.Item(3, lRow)
        SetGridText()
    End Sub

    ''' <summary>
    ''' Deletes the receipt opened: the bills it settled (and those settled out of it from the sale
    ''' side) get back what it paid, then its Adjustment, Trn and Sale1 rows go. A receipt dated before
    ''' the financial year is refused, as the ledger refuses it.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If mVdt < gFyearFrom Then
            MsgBox("Can't Delete, Date locked...")
            btnExit.Focus() : Exit Sub
        End If
        If MsgBox("Want to delete Receipt", vbQuestion + vbYesNo + vbDefaultButton2) = vbNo Then btnExit.Focus() : Exit Sub
        If mInvoked Then gLedgerRefresh = True
        ExecuteBCA("B", "", 0)
        gStrSql = "update s set s.AmtRecd = isnull(s.AmtRecd,0) - a.Amt from Sale1 s inner join (select AVtype,AVdt,AVno,sum(Amt) as Amt from Adjustment where Vtype = @Vtype and Vdt = @Vdt and Vno = @Vno group by AVtype,AVdt,AVno) a on s.Vtype = a.AVtype and s.Vdt = a.AVdt and s.Vno = a.AVno"
        ExecuteBCAWithParams(gStrSql, BCAParam("@Vtype", mVtype), BCAParam("@Vdt", mVdt), BCAParam("@Vno", mVno))
        gStrSql = "update s set s.AmtRecd = isnull(s.AmtRecd,0) - a.Amt from Sale1 s inner join (select Vtype,Vdt,Vno,sum(Amt) as Amt from Adjustment where AVtype = @Vtype and AVdt = @Vdt and AVno = @Vno group by Vtype,Vdt,Vno) a on s.Vtype = a.Vtype and s.Vdt = a.Vdt and s.Vno = a.Vno"
        ExecuteBCAWithParams(gStrSql, BCAParam("@Vtype", mVtype), BCAParam("@Vdt", mVdt), BCAParam("@Vno", mVno))
        gStrSql = "delete from Adjustment where (Vtype = @Vtype and Vdt = @Vdt and Vno = @Vno) or (AVtype = @Vtype and AVdt = @Vdt and AVno = @Vno)"
        ExecuteBCAWithParams(gStrSql, BCAParam("@Vtype", mVtype), BCAParam("@Vdt", mVdt), BCAParam("@Vno", mVno))
        gStrSql = "delete from Trn where Vtype = @Vtype and Vdt = @Vdt and Vno = @Vno"
        ExecuteBCAWithParams(gStrSql, BCAParam("@Vtype", mVtype), BCAParam("@Vdt", mVdt), BCAParam("@Vno", mVno))
        gStrSql = "delete from Sale1 where Vtype = @Vtype and Vdt = @Vdt and Vno = @Vno"
        ExecuteBCAWithParams(gStrSql, BCAParam("@Vtype", mVtype), BCAParam("@Vdt", mVdt), BCAParam("@Vno", mVno))
        ExecuteBCA("C", "", 0)
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
