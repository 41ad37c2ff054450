' Builds a monthly sales summary from rows in tempreporttable tagged with this machine
' (gMachineName plus sysip) and this form's Name. The OK button runs the fill routines in a fixed
' order: a month grid, a grid grouped by state, city, dealer or type (chosen by the checked radio
' button) and a salesman grid. Each of these selects its first row and passes that row's column-0
' code to a routine that loads a matching detail grid. Every query is built into the shared
' gStrSql, run through gClsDA.GetRecordsGrid, and padded with blank rows to a fixed height.
' SetGrid holds the per-grid styling, keyed by grid Name.
Partial Public Class frmRepMonthlySalesSumm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Styles any grid on the form: common header and row fonts and colours first, then widths and
    ''' formats picked by the grid's Name, then every column made unsortable.
    ''' </summary>
    Private Sub SetGrid(ByVal lGrid As DataGridView)

        lGrid.ColumnHeadersDefaultCellStyle.Font = New Font("Times New Roman", 12, FontStyle.Bold)
        lGrid.ColumnHeadersDefaultCellStyle.BackColor = Color.Maroon
        lGrid.ColumnHeadersDefaultCellStyle.ForeColor = Color.White
        lGrid.DefaultCellStyle.SelectionBackColor = Color.Pink
        lGrid.DefaultCellStyle.SelectionForeColor = Color.Black
        lGrid.RowsDefaultCellStyle.Font = New Font("Verdana", 9, FontStyle.Bold)

        ' The blue row text is set on the GridDate field itself, not on lGrid, so this only takes
        ' effect when lGrid is that same control.
        If lGrid.Name = "GridDate" Then
            GridDate.RowsDefaultCellStyle.ForeColor = Color.Blue
        End If
        ' The If/ElseIf chain is checked top to bottom, so a grid gets only the first matching
        ' branch.
        If lGrid.Name = "Grid" Then
            lGrid.Columns("Party Name").Width = 185
            lGrid.Columns("Area").Width = 100
            lGrid.Columns("State").Width = 80
            lGrid.Columns("Sman/Dealer").Width = 100
            lGrid.Columns("Type").Width = 80
            lGrid.Columns("Reg.Date").Width = 90
            lGrid.Columns("Amt.").Width = 80
            ' The Received column is still given right alignment and N0 format below, so those
            ' settings show if it is made visible elsewhere.
            lGrid.Columns("Received").Visible = False
            lGrid.Columns("Balance").Width = 80
            lGrid.Columns("SCA").Width = 40
            lGrid.Columns("Bill No.").Width = 90
            lGrid.Columns("Bill Date").Width = 90
            lGrid.Columns("SCA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            lGrid.Columns("Received").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            lGrid.Columns("Received").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            lGrid.Columns("Received").DefaultCellStyle.Format = "N0"
            lGrid.Columns("Balance").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            lGrid.Columns("Balance").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            lGrid.Columns("Balance").DefaultCellStyle.Format = "N0"
            lGrid.Columns("Narr1").Visible = False
            lGrid.Columns("Narr2").Visible = False
            lGrid.Columns("Narr3").Visible = False
            lGrid.Columns("Narr4").Visible = False

        ElseIf (lGrid.Name = "GridDetRT" Or lGrid.Name = "GridDetPT") And mSetGridCDCW = False Then
            lGrid.Columns("Date").Width = 105
            lGrid.Columns("Trn. No.").Width = 90
            lGrid.Columns("Party Name").Width = 300
            lGrid.Columns("Mode").Width = 55
            lGrid.Columns("Amt.").Width = 95
            If lGrid.Name = "GridDetRT" Then lGrid.Columns("code").Visible = False
        ElseIf lGrid.Name = "GridGltype" Then
            lGrid.Columns("gltype").Width = 5
            lGrid.Columns("Type").Width = 310
            lGrid.Columns("Amt.").Width = 330
        ElseIf mSetGridCDCW = True Then
            lGrid.Columns("Date").Width = 105
            lGrid.Columns("Trn. No.").Width = 90
            lGrid.Columns("Amt.").Width = 75
            lGrid.Columns("Name").Width = 375
            lGrid.Columns("Blank").Visible = False
        ElseIf lGrid.Name = "GridTotal" Then
            lGrid.DefaultCellStyle.SelectionBackColor = Color.White
            ' Selection colours match normal cell colours, taking the foreground from the main
            ' Grid control, so a selected totals row looks unselected.
            lGrid.DefaultCellStyle.SelectionForeColor = Grid.DefaultCellStyle.ForeColor
            lGrid.Columns("vtype").Width = 50
            lGrid.Columns("RecNo").Width = 50
            lGrid.Columns("Amt.").Width = 100
            lGrid.Columns("Received").Width = 100
            lGrid.Columns("Balance").Width = 100
            lGrid.Columns("RecNo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            lGrid.Columns("Received").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            lGrid.Columns("Received").DefaultCellStyle.Format = "N0"
            lGrid.Columns("Balance").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            lGrid.Columns("Balance").DefaultCellStyle.Format = "N0"
        ElseIf lGrid.Name = "GridDate" Then
            lGrid.Columns("GrDate").Width = 90
            lGrid.Columns("GrRec").Width = 40
            lGrid.Columns("GrRec").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            lGrid.Columns("GrAmt").Width = 100
            lGrid.Columns("GrAmt").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            lGrid.Columns("GrAmt").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            lGrid.Columns("GrAmt").DefaultCellStyle.Format = "N0"
        ElseIf lGrid.Name = "GridMonthlySumm" Then
            lGrid.Columns("Month").Width = 90
            lGrid.Columns("Amt.").Width = 100
        ElseIf lGrid.Name = "GridBankGroupby" Then
            lGrid.Columns("acno").Visible = False
            lGrid.Columns("Name").Width = 160
            lGrid.Columns("Amt.").Width = 120
        End If

        ' Turning off sorting on every column keeps the padded blank rows and the month order from
        ' being rearranged by a header click.
        For x As Integer = 0 To lGrid.Columns.Count - 1
            lGrid.Columns(x).SortMode = DataGridViewColumnSortMode.NotSortable
        Next x
        ' Every grid except GridDate must have an "Amt." column, because it is looked up by name
        ' here with no check.
        If lGrid.Name <> "GridDate" Then
            lGrid.Columns("Amt.").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            lGrid.Columns("Amt.").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            lGrid.Columns("Amt.").DefaultCellStyle.Format = "N0"
        End If
    End Sub
    ''' <summary>
    ''' Loads GridDetails1 with the breakdown for a single month number, grouped the same way as
    ''' FillGridDealer. It filters on month(dtfield1) only, so the same month from different years
    ''' is counted together.
    ''' </summary>
    Private Sub FillGridDetails1(ByVal lmonth As Integer)
        ' If none of the four options is checked, gStrSql keeps the last query built elsewhere and
        ' that query is run instead.
        If rdState.Checked = True Then
            gStrSql = "select intfield7 as scode,strfield12 as State,Count(*) as Records,sum(decfield1) as Amt" _
            & " from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Name & "' and month(dtfield1) = " & lmonth _
            & " group by intfield7,strfield12 order by strfield12"
        ElseIf rdCity.Checked = True Then
            gStrSql = "select intfield10 as ccode,strfield10 as City,Count(*) as Records,sum(decfield1) as Amt" _
            & " from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Name & "' and month(dtfield1) = " & lmonth _
            & " group by intfield10,strfield10 order by strfield10"

        ElseIf rdDealer.Checked = True Then
            gStrSql = "select intfield6 as dcode,strfield6 as Dealer,Count(*) as Records,sum(decfield1) as Amt" _
            & " from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Name & "' and month(dtfield1) = " & lmonth _
            & " group by intfield6,strfield6 order by strfield6"

        ElseIf rdType.Checked = True Then
            gStrSql = "select intfield4 as tcode,strfield9 as Type,Count(*) as Records,sum(decfield1) as Amt" _
            & " from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Name & "' and month(dtfield1) = " & lmonth _
           & " group by intfield4,strfield9 order by strfield9"

        End If
        Dim RsTemp As DataSet = gClsDA.GetRecordsGrid(gStrSql)
        ' The loop runs from the current count up to 12 inclusive. For example, 5 result rows gain
        ' 8 blank rows, giving 13; no rows at all gives 13 blank rows.
        If RsTemp.Tables(0).Rows.Count < 12 Then
            Dim n As Integer = RsTemp.Tables(0).Rows.Count
            For n = n To 12
                RsTemp.Tables(0).Rows.Add(RsTemp.Tables(0).NewRow)
            Next n
        End If
        ' GridDetails1 is bound to the padded table, and InitGrid is applied after binding so it
        ' sees the final columns.
        GridDetails1.DataSource = RsTemp.Tables(0)
        InitGrid(GridDetails1)

    End Sub

    ''' <summary>
    ''' Fills the month grid and the summary labels, then loads GridDetails1 and the vtype grid for
    ''' the first month shown.
    ''' </summary>
    Private Sub FillGridMonth()
        ' Grouping by year and month and sorting the same way keeps months in date order, so a
        ' span across a year end lists each year's months separately and in sequence.
        gStrSql = "select month(dtfield1) as mnum,datename(month,dtfield1) as Month,COUNT(*) as Records,sum(decfield1) as Amt,sum(decfield6) as AmtRecvd,sum(decfield7) as VatAmt" _
        & " from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Name & "' group by datename(month,dtfield1),year(dtField1),month(dtfield1) order by year(dtField1),month(dtfield1)"
        Dim RsTemp As DataSet = gClsDA.GetRecordsGrid(gStrSql)
        Dim TempSum As Double
        Dim TempRecVd As Double
        Dim TempVatSum As Double
        Dim TempBillSum As Double
        Dim TempRec As Integer
        ' Pads up to exactly 12 rows with blank rows; a result that already has 12 or more rows is
        ' left as is.
        If RsTemp.Tables(0).Rows.Count < 12 Then
            Dim n As Integer = RsTemp.Tables(0).Rows.Count
            For n = n To 11
                RsTemp.Tables(0).Rows.Add(RsTemp.Tables(0).NewRow)
            Next n
        End If
        GridMonth.DataSource = RsTemp.Tables(0)
        ' A padded blank row holds DBNull, whose ToString is empty. So when the first row is blank
        ' there is no data, the sums are skipped and every label shows 0.
        If GridMonth.Item("mnum", 0).Value.ToString <> "" Then
            ' DataTable.Compute sums the bound table, and sum ignores the DBNull values in padded
            ' rows. Its Object result is converted implicitly to the Double or Integer variable.
            TempSum = RsTemp.Tables(0).Compute("sum(Amt)", "")
            TempRec = RsTemp.Tables(0).Compute("sum(Records)", "")
            TempRecVd = RsTemp.Tables(0).Compute("sum(AmtRecvd)", "")
            TempVatSum = RsTemp.Tables(0).Compute("sum(VatAmt)", "")
        End If
        lblSum.Text = Format(TempSum, "#,##0")
        lblRecords.Text = Format(TempRec, "#,##0")
        lblAmtRvd.Text = Format(TempRecVd, "#,##0")
        lblVatAmt.Text = Format(TempVatSum, "#,##0")
        ' Bill amount is sales plus VAT, and pending is bill minus received. For example, Amt
        ' 100,000, VAT 5,000 and received 60,000 give a bill of 105,000 and 45,000 pending.
        TempBillSum = TempVatSum + TempSum
        lblBillAmt.Text = Format(TempBillSum, "#,##0")
        lblAmtPen.Text = Format(TempBillSum - TempRecVd, "#,##0")
        ' Column 1 is used because column 0 holds mnum. Selecting row 0 makes CurrentRow the first
        ' month for the two detail calls that follow.
        GridMonth.CurrentCell = GridMonth(1, 0)
        ' Column 0 is mnum. A blank first row gives DBNull, which is replaced by 0, so the detail
        ' query asks for month 0 and returns no data rows.
        FillGridDetails1(IIf(IsDBNull(GridMonth.Item(0, GridMonth.CurrentRow.Index).Value), 0, GridMonth.Item(0, GridMonth.CurrentRow.Index).Value))
        FillGridVtype(IIf(IsDBNull(GridMonth.Item(0, GridMonth.CurrentRow.Index).Value), 0, GridMonth.Item(0, GridMonth.CurrentRow.Index).Value))
        InitGrid(GridMonth)

    End Sub

    ''' <summary>
    ''' Given a state, city, dealer or type code (matching the checked option), lists that code's
    ''' totals month by month in date order in GridDetails2.
    ''' </summary>
    Private Sub FillGridDetails2(ByVal ldcode As Integer)
        If rdState.Checked = True Then
            gStrSql = "select month(dtfield1) as mnum,datename(month,dtfield1) as Month,Count(*) as Records,sum(decfield1) as Amt" _
            & " from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Name & "' and intfield7 = " & ldcode _
            & " group by datename(month,dtfield1),month(dtfield1),year(dtField1) order by year(dtField1),month(dtfield1)"
        ElseIf rdCity.Checked = True Then
            gStrSql = "select month(dtfield1) as mnum,datename(month,dtfield1) as Month,Count(*) as Records,sum(decfield1) as Amt" _
            & " from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Name & "' and intfield10 = " & ldcode _
            & " group by datename(month,dtfield1),month(dtfield1),year(dtField1) order by year(dtField1),month(dtfield1)"

        ElseIf rdDealer.Checked = True Then
            gStrSql = "select month(dtfield1) as mnum,datename(month,dtfield1) as Month,Count(*) as Records,sum(decfield1) as Amt" _
            & " from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Name & "' and intfield6 = " & ldcode _
            & " group by datename(month,dtfield1),month(dtfield1),year(dtField1) order by year(dtField1),month(dtfield1)"

        ElseIf rdType.Checked = True Then
            gStrSql = "select month(dtfield1) as mnum,datename(month,dtfield1) as Month,Count(*) as Records,sum(decfield1) as Amt" _
            & " from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Name & "' and intfield4 = " & ldcode _
            & " group by datename(month,dtfield1),month(dtfield1),year(dtField1) order by year(dtField1),month(dtfield1)"

        End If

        Dim RsTemp As DataSet = gClsDA.GetRecordsGrid(gStrSql)

        ' As in FillGridMonth, the result is padded to 12 rows in total.
        If RsTemp.Tables(0).Rows.Count < 12 Then
            Dim n As Integer = RsTemp.Tables(0).Rows.Count
            For n = n To 11
                RsTemp.Tables(0).Rows.Add(RsTemp.Tables(0).NewRow)
            Next n
        End If
        GridDetails2.DataSource = RsTemp.Tables(0)

        InitGrid(GridDetails2)
    End Sub

    ''' <summary>
    ''' Fills GridDealer with totals grouped by state, city, dealer or type, depending on the
    ''' checked option. Column 0 always carries the numeric code, which FillGridDetails2 filters on.
    ''' </summary>
    Private Sub FillGridDealer()

        If rdState.Checked = True Then
            gStrSql = "select intfield7 as scode,strfield12 as State,COUNT(*) as Records,sum(decfield1) as Amt" _
           & " from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Name _
           & "' group by strfield12,intfield7 order by strfield12"
        ElseIf rdCity.Checked = True Then
            gStrSql = "select intfield10 as ccode,strfield10 as City,COUNT(*) as Records,sum(decfield1) as Amt" _
           & " from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Name _
           & "' group by strfield10,intfield10 order by strfield10"

        ElseIf rdDealer.Checked = True Then
            gStrSql = "select intfield6 as dcode,strfield6 as Dealer,COUNT(*) as Records,sum(decfield1) as Amt" _
           & " from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Name _
           & "' group by strfield6,intfield6 order by strfield6"

        ElseIf rdType.Checked = True Then
            gStrSql = "select intfield4 as tcode,strfield9 as Type,COUNT(*) as Records,sum(decfield1) as Amt" _
           & " from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Name _
           & "' group by strfield9,intfield4 order by strfield9"

        End If
        Dim RsTemp As DataSet = gClsDA.GetRecordsGrid(gStrSql)
        ' The loop runs to 12 inclusive, so a short result is padded to 13 rows; for example, 3
        ' rows become 13.
        If RsTemp.Tables(0).Rows.Count < 12 Then
            Dim n As Integer = RsTemp.Tables(0).Rows.Count
            For n = n To 12
                RsTemp.Tables(0).Rows.Add(RsTemp.Tables(0).NewRow)
            Next n
        End If
        GridDealer.DataSource = RsTemp.Tables(0)
        ' Row 0 is selected, so the detail grid opens on the first group in name order.
        GridDealer.CurrentCell = GridDealer(1, 0)
        ' A blank first row yields DBNull, which is turned into code 0 for the detail query.
        FillGridDetails2(IIf(IsDBNull(GridDealer.Item(0, GridDealer.CurrentRow.Index).Value), 0, GridDealer.Item(0, GridDealer.CurrentRow.Index).Value))
        InitGrid(GridDealer)
    End Sub

    ''' <summary>
    ''' Lists one salesman's totals month by month in GridDetails3 and leaves the cursor on the most
    ''' recent real month.
    ''' </summary>
    Private Sub FillGridDetails3(ByVal lsmcode As Integer)
        Dim Rstemp As DataSet
        Dim lrowcount As Integer = 1
        gStrSql = "select month(dtfield1)as mnint,datename(month,dtfield1) as Month,COUNT(*) as Records,sum(decfield1) as Amt" _
        & " from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Name _
        & "' and intfield5 = " & lsmcode & " group by datename(month,dtfield1),month(dtfield1),year(dtField1) order by year(dtField1),month(dtfield1)"
        Rstemp = gClsDA.GetRecordsGrid(gStrSql)
        ' The real row count is taken before padding, so it can locate the last real month
        ' afterwards.
        lrowcount = Rstemp.Tables(0).Rows.Count
        If (Rstemp.Tables(0).Rows.Count < 12) Then
            Dim n As Integer = Rstemp.Tables(0).Rows.Count
            For n = n To 11
                Rstemp.Tables(0).Rows.Add(Rstemp.Tables(0).NewRow)
            Next n
        End If
        GridDetails3.DataSource = Rstemp.Tables(0)
        ' With 4 real months the cursor lands on row 3, the latest month. With none it lands on
        ' row 1, which is a padded blank row.
        GridDetails3.CurrentCell = GridDetails3(1, IIf(lrowcount = 0, 1, lrowcount - 1))
        InitGrid(GridDetails3)
    End Sub

    ''' <summary>
    ''' Fills GridSMan with one row per salesman code and name in name order, then loads that first
    ''' salesman's months into GridDetails3.
    ''' </summary>
    Private Sub FillGridSman()

        gStrSql = "select intfield5 as smcode,strfield5 as Salesman,COUNT(*) as Records,sum(decfield1) as Amt" _
        & " from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Name _
        & "' group by strfield5,intfield5 order by strfield5"

        Dim RsTemp As DataSet = gClsDA.GetRecordsGrid(gStrSql)
        ' Pads to exactly 13 rows; 13 or more result rows are left alone.
        If RsTemp.Tables(0).Rows.Count < 13 Then
            Dim n As Integer = RsTemp.Tables(0).Rows.Count
            For n = n To 12
                RsTemp.Tables(0).Rows.Add(RsTemp.Tables(0).NewRow)
            Next n
        End If
        GridSMan.DataSource = RsTemp.Tables(0)
        GridSMan.CurrentCell = GridSMan(1, 0)
        ' Column 0 is smcode. DBNull from a padded row becomes 0 before it is passed to
        ' FillGridDetails3.
        FillGridDetails3(IIf(IsDBNull(GridSMan.Item(0, GridSMan.CurrentRow.Index).Value), 0, GridSMan.Item(0, GridSMan.CurrentRow.Index).Value))
        InitGrid(GridSMan)
    End Sub

    ''' <summary>
    ''' Rebuilds the whole report on each click. The month grid is filled before the grouped and
    ''' salesman grids, so the labels and first-month details are current when the others load.
    ''' </summary>
    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        ' Every Fill routine below queries tempreporttable rows tagged with this machine and form,
        ' so FillTempTable is called ahead of all of them.
        FillTempTable()
        FillGridMonth()
        FillGridDealer()
        FillGridSman()
        FillSaleTotals()
        FillRTPTtotals()
        FillGridRT()
        FillGridPT()
        ' Focus ends on the month grid, whose first row was selected during FillGridMonth.
        GridMonth.Focus()
    End Sub
End Class
