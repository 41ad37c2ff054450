Imports System.Data.SqlClient

Partial Public Class frmRepMonthlySalesSumm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The rows of lSql as a table, with this machine's @SysMark and this form's @RepMark and the
    ''' values that follow (name, value, ...).
    ''' </summary>
    Private Function RepTable(ByVal lSql As String, ByVal ParamArray lParams() As Object) As DataTable
        ' The marks identifying this machine's and this form's rows in tempreporttable come first,
        ' followed by the caller's pairs, so every query built here can use @SysMark and @RepMark.
        ' The array alternates name, value, name, value, as ParamCommand receives it.
        Dim lAll As New List(Of Object)(New Object() {"@SysMark", gMachineName & sysip, "@RepMark", Name})
        lAll.AddRange(lParams)
        RepTable = New DataTable
        ' The adapter opens the command, runs it and creates the table's columns from the result
        ' set, so callers get the columns named in their select list.
        Call New SqlDataAdapter(ParamCommand(lSql, lAll.ToArray())).Fill(RepTable)
    End Function

    ''' <summary>
    ''' Up and Down move the row by hand, as GridBankGroupby_KeyDown does, so the caller can refresh
    ''' what hangs on the row; True when the key was one of them.
    ''' </summary>
    Private Function MoveRow(ByVal lGrid As DataGridView, ByVal e As KeyEventArgs) As Boolean
        ' Any other key, or a grid with no current row, is left for the grid's own handling and
        ' reports False, so the caller skips its refresh.
        If (e.KeyCode <> Keys.Up And e.KeyCode <> Keys.Down) Or lGrid.CurrentRow Is Nothing Then Return False
        ' Suppressing the key stops the grid from also moving the row, which would otherwise make
        ' it move twice.
        e.SuppressKeyPress = True
        ' Up subtracts one and Down adds one. For example, row 3 with Down becomes row 4.
        Dim lRow As Integer = lGrid.CurrentRow.Index + IIf(e.KeyCode = Keys.Up, -1, 1)
        ' At the first or last row the target falls outside 0 to RowCount-1, so the row stays put.
        ' The method still returns True, and the caller refreshes the same row.
        If lRow >= 0 And lRow < lGrid.RowCount Then lGrid.CurrentCell = lGrid.Item(lGrid.CurrentCell.ColumnIndex, lRow)
        Return True
    End Function

    ''' <summary>The code or month number in column 0 of the grid's row, 0 on a padding row.</summary>
    Private Function RowCode(ByVal lGrid As DataGridView) As Integer
        If lGrid.CurrentRow Is Nothing Then Return 0
        ' Padding rows added to fill twelve months have an empty first cell. Concatenating an
        ' empty string turns Nothing into "", and Val("") gives 0, which callers treat as no row.
        Return Val(lGrid.Item(0, lGrid.CurrentRow.Index).Value & "")
    End Function

    Private Sub dtpfrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpfrom.ValueChanged
        ' The end date is one day before the same day twelve months on. A from date on the 15th
        ' gives the 14th of the month twelve months later. FillTempTable later resets both ends to
        ' whole months.
        dtpto.Value = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 12, dtpfrom.Value))
    End Sub

#Region "Month, date and bill"
    Private Sub GridMonth_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridMonth.CellClick
        ' The same month number drives both side panels, so clicking a padding row passes 0 to
        ' each.
        FillGridDetails1(RowCode(GridMonth))
        FillGridVtype(RowCode(GridMonth))
    End Sub

    ''' <summary>Enter opens the month's bills day by day.</summary>
    Private Sub GridMonth_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridMonth.KeyDown
        ' Up and Down refresh the side panels exactly as a click would. The Enter check below then
        ' sees a key other than Enter and exits.
        If MoveRow(GridMonth, e) Then GridMonth_CellClick(Nothing, Nothing)
        ' Padding rows (code 0) do not open a detail view.
        If e.KeyCode <> Keys.Enter Or RowCode(GridMonth) = 0 Then Exit Sub
        e.SuppressKeyPress = True
        ' mmonth is shared with FillGrid and the date grid. Only the month number is kept, which
        ' is enough because the period spans exactly twelve consecutive months, so each month
        ' number occurs once.
        mmonth = RowCode(GridMonth)
        SetgbDetSize()
        gbDet.Text = GridMonth.Item(1, GridMonth.CurrentRow.Index).Value
        gbDet.Visible = True
        gbDet.BringToFront()
        ' One row per bill date within the month, giving the count and the total of decfield1 (the
        ' bill amount column).
        Dim lTable As DataTable = RepTable("select dtfield1 as Dt,count(*) as Rec,sum(decfield1) as Amt from tempreporttable" _
            & " where SysMark = @SysMark and RepMark = @RepMark and month(dtfield1) = @Month group by dtfield1 order by dtfield1", "@Month", mmonth)
        ' The blank row below the days stands for the whole month.
        GridDate.RowCount = 0
        ' Setting RowCount to 0 first clears the old rows. The extra row left blank has no date,
        ' and GridDate_CellClick maps it to day 0, meaning the whole month.
        GridDate.RowCount = lTable.Rows.Count + 1
        For i As Integer = 0 To lTable.Rows.Count - 1
            GridDate.Item("GrDate", i).Value = Format(lTable.Rows(i)("Dt"), "dd-MMM-yyyy")
            GridDate.Item("GrRec", i).Value = lTable.Rows(i)("Rec")
            GridDate.Item("GrAmt", i).Value = lTable.Rows(i)("Amt")
        Next
        SetGrid(GridDate)
        ' The bills grid opens on the whole month before any date is picked.
        FillGrid(0)
        GridDate.Focus()
    End Sub

    ''' <summary>The month's bills in Grid, of one day when lDay is not 0, with their totals.</summary>
    Private Sub FillGrid(ByVal lDay As Integer)
        ' @Day = 0 matches every day of the month. Any other value keeps only that day.
        Dim lWhere As String = " where SysMark = @SysMark and RepMark = @RepMark and month(dtfield1) = @Month and (@Day = 0 or day(dtfield1) = @Day)"
        ' Balance is bill amount less received (decfield5 - decfield6), not Amt. less received, so
        ' the two totals below need not add up to Amt.
        Dim lTable As DataTable = RepTable("select strfield1 as [Party Name],strfield2 as Area,strfield12 as State,strfield5 + '/' + strfield6 as [Sman/Dealer]," _
            & "strfield9 as Type,dtfield2 as [Reg.Date],decfield1 as [Amt.],decfield6 as Received,decfield5 - decfield6 as Balance,strfield14 as SCA," _
            & "intfield2 as [Bill No.],dtfield1 as [Bill Date],strfield18 as Narr1,strfield15 as Narr2,strfield16 as Narr3,strfield17 as Narr4,intfield1 as code" _
            & " from tempreporttable" & lWhere & " order by dtfield1,intfield2", "@Month", mmonth, "@Day", lDay)
        Grid.DataSource = lTable
        SetGrid(Grid)
        ' The hidden code column is still read by Grid_KeyDown to open the ledger.
        Grid.Columns("code").Visible = False
        Grid.Columns("Reg.Date").DefaultCellStyle.Format = "dd-MMM-yyyy"
        Grid.Columns("Bill Date").DefaultCellStyle.Format = "dd-MMM-yyyy"
        ' Compute returns DBNull on an empty table. Appending "" and applying Val turns that into
        ' 0, so an empty month shows 0 instead of failing.
        lblTotDet.Text = Format(Val(lTable.Compute("sum([Amt.])", "") & ""), "#,##0")
        lblTotRcvd.Text = Format(Val(lTable.Compute("sum(Received)", "") & ""), "#,##0")
        lblTotBal.Text = Format(Val(lTable.Compute("sum(Balance)", "") & ""), "#,##0")
        lblTotRec.Text = lTable.Rows.Count

        ' Per-kind totals for the same filter. Sorting strfield13 descending lists Sale before CS.
        GridTotal.DataSource = RepTable("select strfield13 as vtype,count(*) as RecNo,sum(decfield1) as [Amt.],sum(decfield6) as Received,sum(decfield5 - decfield6) as Balance" _
            & " from tempreporttable" & lWhere & " group by strfield13 order by strfield13 desc", "@Month", mmonth, "@Day", lDay)
        SetGrid(GridTotal)
        ' Refreshes the narration labels for whatever row is now current after the rebind.
        Grid_CellClick(Nothing, Nothing)
    End Sub

    Private Sub GridDate_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridDate.CellClick
        If GridDate.CurrentRow Is Nothing Then Exit Sub
        Dim lDate As String = GridDate.Item("GrDate", GridDate.CurrentRow.Index).Value & ""
        ' The date is read back from its dd-MMM-yyyy text. The blank whole-month row yields day 0.
        FillGrid(If(lDate = "", 0, Microsoft.VisualBasic.Day(CDate(lDate))))
    End Sub

    Private Sub GridDate_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridDate.KeyDown
        If MoveRow(GridDate, e) Then GridDate_CellClick(Nothing, Nothing)
        ' Enter moves focus to the bills grid instead of going to the next row.
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : Grid.Focus()
    End Sub

    ''' <summary>The bill's narrations under the grid.</summary>
    Private Sub Grid_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Grid.CellClick
        For i As Integer = 1 To 4
            ' Labels lblNarr1 to lblNarr4 inside gbDet are matched by name to the Narr1 to Narr4
            ' columns. With no current row, all four are blanked.
            gbDet.Controls("lblNarr" & i).Text = If(Grid.CurrentRow Is Nothing, "", Grid.Item("Narr" & i, Grid.CurrentRow.Index).Value & "")
        Next
    End Sub

    ''' <summary>Enter opens the party's ledger over the report's period.</summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Grid.KeyDown
        If MoveRow(Grid, e) Then Grid_CellClick(Nothing, Nothing)
        If e.KeyCode <> Keys.Enter Or Grid.CurrentRow Is Nothing Then Exit Sub
        e.SuppressKeyPress = True
        ' The customer code comes from the hidden column, and the ledger is opened on the CL
        ' ledger.
        frmLedger.Code = Val(Grid.Item("code", Grid.CurrentRow.Index).Value & "")
        frmLedger.mSlcd = "CL"
        frmLedger.Caption = Grid.Item("Party Name", Grid.CurrentRow.Index).Value & ""
        frmLedger.Type = ""
        ' The ledger starts at the date as picked in dtpfrom, not at the first of its month, and
        ' ends at the period end mDtTo.
        frmLedger.dtpFrom.Value = dtpfrom.Value
        frmLedger.dtpTo.Value = mDtTo
        frmLedger.pWithValues = True
        ShowForm(frmLedger, MainScreen)
    End Sub
#End Region

#Region "Dealer and salesman"
    Private Sub GridDealer_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridDealer.CellClick
        ' Column 0 holds the dealer code, and 0 on a padding row.
        FillGridDetails2(RowCode(GridDealer))
    End Sub

    Private Sub GridDealer_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridDealer.KeyDown
        If MoveRow(GridDealer, e) Then GridDealer_CellClick(Nothing, Nothing)
    End Sub

    Private Sub GridSMan_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridSMan.CellClick
        FillGridDetails3(RowCode(GridSMan))
    End Sub

    Private Sub GridSMan_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridSMan.KeyDown
        If MoveRow(GridSMan, e) Then GridSMan_CellClick(Nothing, Nothing)
    End Sub
#End Region

#Region "Receipts, cash deposited and withdrawn"
    ''' <summary>The month's receipts by mode beside GridRT.</summary>
    Private Sub GridRT_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridRT.CellClick
        ' The empty first column fills the grid's leading slot. Ordering by Rec lists Cheque (1)
        ' before Cash (2).
        Dim lTable As DataTable = RepTable("select '',Status as vtype,COUNT(*) as Records,sum(Amt) as Amt from zzTmpReceipt where month(Vdt) = @Month group by Status,Rec order by Rec", "@Month", RowCode(GridRT))
        ' Pads the table to at least two rows: none found adds two, one mode adds one, two modes
        ' add none.
        For n As Integer = lTable.Rows.Count To 1
            lTable.Rows.Add(lTable.NewRow)
        Next
        GridVtypeRT.DataSource = lTable
        InitGrid(GridVtypeRT)
    End Sub

    Private Sub GridRT_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridRT.KeyDown
        If MoveRow(GridRT, e) Then GridRT_CellClick(Nothing, Nothing)
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : GridRT_CellContentClick(Nothing, Nothing)
    End Sub

    ''' <summary>The month's receipts one by one.</summary>
    Private Sub GridRT_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridRT.CellContentClick
        ' Padding rows have month 0 and open nothing.
        If RowCode(GridRT) = 0 Then Exit Sub
        mmonth = RowCode(GridRT)
        SetgbDetRTSize()
        gbdetRT.Text = "Receipts : " & GridRT.Item(1, GridRT.CurrentRow.Index).Value
        gbdetRT.Visible = True
        gbdetRT.BringToFront()
        Dim lTable As DataTable = RepTable("select Vdt as Date,Vno as [Trn. No.],Name as [Party Name],Status as Mode,Amt as [Amt.],Acno as code from zzTmpReceipt" _
            & " where month(Vdt) = @Month order by Vdt,Vno", "@Month", mmonth)
        GridDetRT.DataSource = lTable
        SetGrid(GridDetRT)
        GridDetRT.Columns("Date").DefaultCellStyle.Format = "dd-MMM-yyyy"
        lblTotDet1.Text = Format(Val(lTable.Compute("sum([Amt.])", "") & ""), "#,##0")
        GridDetRT.Focus()
    End Sub

    ''' <summary>The cash deposited into (CD, bank debited) or withdrawn from (CW) bank 3170 over the period.</summary>
    Private Sub lblCD_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCD.DoubleClick, lblCW.DoubleClick
        ' Cash deposited is the bank's debit side and cash withdrawn its credit side, matching the
        ' CD and CW sums in FillGridRT.
        mDC = IIf(sender Is lblCD, "Dr", "Cr")
        SetgbDetRTSize()
        gbdetRT.Text = IIf(sender Is lblCD, "Cash Deposited", "Cash Withdrawn")
        gbdetRT.Visible = True
        gbdetRT.BringToFront()
        Dim lTable As New DataTable
        Call New SqlDataAdapter(ParamCommand("select t.vdt as Date,t.vno as [Trn. No.],t.amt as [Amt.],a.name as Name,'' as Blank from trn t" _
            & " left join acm a on a.code = t.acno and a.slcd = t.slcd where t.vtype = 'CV' and t.acno = 3170 and t.cracno = -500 and t.dc = @DC" _
            & " and t.vdt between @From and @To order by t.vdt,t.vno", "@DC", mDC, "@From", New Date(dtpfrom.Value.Year, dtpfrom.Value.Month, 1), "@To", mDtTo)).Fill(lTable)
        GridDetRT.DataSource = lTable
        ' The flag is raised only around this SetGrid call, so SetGrid sees it for this column set
        ' alone and not for receipts shown in the same grid.
        mSetGridCDCW = True
        SetGrid(GridDetRT)
        mSetGridCDCW = False
        GridDetRT.Columns("Date").DefaultCellStyle.Format = "dd-MMM-yyyy"
        ' The total is reused from FillGridRT's CD/CW figures instead of being summed from the
        ' rows.
        lblTotDet1.Text = Format(IIf(mDC = "Dr", mTotCD, mTotCW), "#,##0")
        GridDetRT.Focus()
    End Sub
#End Region

#Region "Payments by GL type"
    ''' <summary>The month's payments by mode beside GridPT.</summary>
    Private Sub GridPT_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridPT.CellClick
        ' Ordering by Rec lists Cheque (1), then Cash (2), then Dr (3).
        Dim lTable As DataTable = RepTable("select '',Status as vtype,COUNT(*) as Records,sum(Amt) as Amt from zzTmpPayment where month(Vdt) = @Month group by Status,Rec order by Rec", "@Month", RowCode(GridPT))
        ' Pads to at least three rows, one slot per mode. For example, a month with only Cash gets
        ' two blank rows.
        For n As Integer = lTable.Rows.Count To 2
            lTable.Rows.Add(lTable.NewRow)
        Next
        GridVtypePT.DataSource = lTable
        InitGrid(GridVtypePT)
    End Sub

    Private Sub GridPT_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridPT.KeyDown
        If MoveRow(GridPT, e) Then GridPT_CellClick(Nothing, Nothing)
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : GridPT_CellContentClick(Nothing, Nothing)
    End Sub

    Private Sub GridPT_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridPT.CellContentClick
        ' A padding row does nothing. A month row shows that month's payments in every mode.
        If RowCode(GridPT) <> 0 Then ShowDetPT(RowCode(GridPT), "")
    End Sub

    ''' <summary>The period's payments, of one mode when its total is double-clicked.</summary>
    Private Sub lblTotPaymt_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTotPaymt.DoubleClick, lblTotPaymtCash.DoubleClick, lblTotPaymtChq.DoubleClick, lblTotPaymtDr.DoubleClick
        ' The grand total label gives mode "" (any). Each mode label passes its own Status text,
        ' always with month 0 for the whole period.
        ShowDetPT(0, IIf(sender Is lblTotPaymtCash, "Cash", IIf(sender Is lblTotPaymtChq, "Cheque", IIf(sender Is lblTotPaymtDr, "Dr", ""))))
    End Sub

    ''' <summary>Payments of month lMonth (0 the whole period) and mode lStatus ("" any) by GL type in GridGltype.</summary>
    Private Sub ShowDetPT(ByVal lMonth As Integer, ByVal lStatus As String)
        mmonth = lMonth
        mstr = lStatus
        SetgbDetPTSize()
        ' Trim drops the trailing space when no mode is given. For example, mode Cash in month 3
        ' gives "Payments Cash : March", and no mode over the period gives "Payments".
        gbDetPT.Text = Trim("Payments " & lStatus) & If(lMonth = 0, "", " : " & MonthName(lMonth))
        gbDetPT.Visible = True
        gbDetPT.BringToFront()
        Dim lTable As DataTable = RepTable("select isnull(GLType,'') as gltype,'' as Type,sum(Amt) as [Amt.] from zzTmpPayment" _
            & " where (@Month = 0 or month(Vdt) = @Month) and (@Status = '' or Status = @Status) group by isnull(GLType,'') order by isnull(GLType,'')", "@Month", mmonth, "@Status", mstr)
        For Each lRow As DataRow In lTable.Rows
            ' The Type column is filled per row from the GL type code, after the query.
            lRow("Type") = GetGlType(lRow("gltype"))
        Next
        GridGltype.DataSource = lTable
        SetGrid(GridGltype)
        lblTotDet2.Text = Format(Val(lTable.Compute("sum([Amt.])", "") & ""), "#,##0")
        ' Fills the detail grid for the first GL type without waiting for a click.
        GridGltype_CellClick(Nothing, Nothing)
        GridGltype.Focus()
    End Sub

    ''' <summary>The GL type's payments in GridDetPT; mstr2 is its month-wise query for btnMonthlySumm.</summary>
    Private Sub GridGltype_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridGltype.CellClick
        ' mstr1 keeps the chosen GL type for the detail query and for mstr2. With no current row
        ' it is "", which matches payments with no GL type.
        mstr1 = If(GridGltype.CurrentRow Is Nothing, "", GridGltype.Item("gltype", GridGltype.CurrentRow.Index).Value & "")
        Dim lTable As DataTable = RepTable("select Vdt as Date,Vno as [Trn. No.],Name as [Party Name],Status as Mode,Amt as [Amt.] from zzTmpPayment" _
            & " where (@Month = 0 or month(Vdt) = @Month) and (@Status = '' or Status = @Status) and isnull(GLType,'') = @GLType order by Vdt,Vno", "@Month", mmonth, "@Status", mstr, "@GLType", mstr1)
        GridDetPT.DataSource = lTable
        SetGrid(GridDetPT)
        GridDetPT.Columns("Date").DefaultCellStyle.Format = "dd-MMM-yyyy"
        ' The month-wise query covers the whole period regardless of mmonth. Its @Status and
        ' @GLType must be supplied from mstr and mstr1 when it is run.
        mstr2 = "select datename(month,Vdt) as Month,sum(Amt) as amt from zzTmpPayment where (@Status = '' or Status = @Status) and isnull(GLType,'') = @GLType" _
            & " group by year(Vdt),month(Vdt),datename(month,Vdt) order by year(Vdt),month(Vdt)"
    End Sub

    Private Sub GridGltype_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridGltype.KeyDown
        If MoveRow(GridGltype, e) Then GridGltype_CellClick(Nothing, Nothing)
    End Sub
#End Region

    ''' <summary>
    ''' Month by month, for each class of bill (New, Oth., AMC) and in all: V the value billed
    ''' (amount and tax, as lblBillAmt), C the amount collected, P what is pending; with the
    ''' classes and modules of the period below.
    ''' </summary>
    Private Sub btnSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSummary.Click
        SetgbSummary()
        gbSumm.BringToFront()
        GridSumm.RowCount = 0
        ' Clearing first and then setting twelve rows wipes the previous sums before they are
        ' re-accumulated.
        GridSumm.RowCount = 12
        FillMonth(GridSumm, "GrSummMonthint", "GrSummMonth")
        ' V is amount plus tax for each month and class, and C is the amount received.
        Dim lTable As DataTable = RepTable("select month(dtfield1) as mnum,strfield11 as Class,sum(decfield1 + decfield7) as V,sum(decfield6) as C" _
            & " from tempreporttable where SysMark = @SysMark and RepMark = @RepMark group by month(dtfield1),strfield11")
        For Each lRow As DataRow In lTable.Rows
            For i As Integer = 0 To 11
                ' Each result row is placed on the grid row whose month number matches, so a
                ' period starting mid-year still lands correctly.
                If GridSumm.Item("GrSummMonthint", i).Value = lRow("mnum") Then
                    ' The class name maps to a column prefix: New gives GrSummNew, Oth. gives
                    ' GrSummOth after removing the dot, and AMC gives GrSummAmc after
                    ' proper-casing. Every row also adds to GrSummTot.
                    For Each lCol As String In New String() {"GrSumm" & Replace(StrConv(lRow("Class"), VbStrConv.ProperCase), ".", ""), "GrSummTot"}
                        ' An empty cell counts as 0, so the first class for a month starts the
                        ' sum.
                        GridSumm.Item(lCol & "V", i).Value = Val(GridSumm.Item(lCol & "V", i).Value & "") + lRow("V")
                        GridSumm.Item(lCol & "C", i).Value = Val(GridSumm.Item(lCol & "C", i).Value & "") + lRow("C")
                        ' Pending is recomputed after each addition from the running V and C. For
                        ' example, V 1000 and C 600 give P 400.
                        GridSumm.Item(lCol & "P", i).Value = GridSumm.Item(lCol & "V", i).Value - GridSumm.Item(lCol & "C", i).Value
                    Next
                End If
            Next
        Next
        ' Starts at column 2, past the first two columns, and sums every remaining column down the
        ' twelve rows.
        For i As Integer = 2 To GridSumm.Columns.Count - 1
            Dim lTot As Double = 0
            For j As Integer = 0 To 11
                lTot = lTot + Val(GridSumm.Item(i, j).Value & "")
            Next
            ' The label is found from the column name without its first six characters. For
            ' example, GrSummNewV gives lblNewV.
            gbSumm.Controls("lbl" & Mid(GridSumm.Columns(i).Name, 7)).Text = Format(lTot, "#,##0")
        Next
        ' The type and module breakdowns under the summary are refreshed along with it.
        FillGridType()
        FillGridModule()
        GridSumm.Focus()
    End Sub

End Class
