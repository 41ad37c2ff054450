' Lays out and fills the form's pop-up panels and side grids: a full-size summary panel with a row
' of total labels, a month-wise popup for the selected GL type, type and module breakdown grids,
' and a bank-wise popup whose month grid follows the selected bank row. Data moves from SQL
' queries into DataGridViews, either through a bound DataTable padded with blank rows to a fixed
' minimum, or by writing reader values cell by cell. The queries read shared form state (mstr,
' mstr1, mstr2, mDC, mDtTo, dtpfrom, gMachineName, sysip), so these must be set before the buttons
' or fill routines run. Exit buttons hide whichever popup lies on top and return focus to the grid
' beneath it.
Partial Public Class frmRepMonthlySalesSumm
    Inherits System.Windows.Forms.Form

#Region "Set gb Summary"
    ''' <summary>
    ''' Sizes the summary panel to nearly fill the form and styles GridSumm. It then places twelve
    ''' total labels in one row below the grid, in four groups of three, and formats the grid's
    ''' numeric columns.
    ''' </summary>
    Private Sub SetgbSummary()
        gbSumm.Visible = True
        GridSumm.ColumnHeadersDefaultCellStyle.Font = New Font("Times New Roman", 12, FontStyle.Bold)
        GridSumm.ColumnHeadersDefaultCellStyle.BackColor = Color.Maroon
        GridSumm.ColumnHeadersDefaultCellStyle.ForeColor = Color.White

        GridSumm.RowsDefaultCellStyle.Font = New Font("Verdana", 10, FontStyle.Bold)
        GridSumm.DefaultCellStyle.SelectionBackColor = Color.Pink
        GridSumm.DefaultCellStyle.SelectionForeColor = Color.Maroon
        GridSumm.RowsDefaultCellStyle.ForeColor = Color.Black

        gbSumm.Width = 1245
        gbSumm.Height = 760
        gbSumm.Left = 11
        gbSumm.Top = 11

        GridSumm.Height = 292
        GridSumm.Width = 1235
        GridSumm.Left = 5
        GridSumm.Top = 19

        ' The grid runs from Top 19 to 19 + 292 = 311, so the totals row at 320 sits just under
        ' it.
        lblTotCaption.Left = 5
        lblTotCaption.Top = 320

        lblNewP.Visible = True
        lblNewC.Visible = True
        lblNewV.Visible = True
        lblOthP.Visible = True
        lblOthC.Visible = True
        lblOthV.Visible = True
        lblAmcP.Visible = True
        lblAmcC.Visible = True
        lblAmcV.Visible = True
        lblTotP.Visible = True
        lblTotC.Visible = True
        lblTotV.Visible = True

        ' Each label is 90 wide and they step roughly 100 pixels apart; the last one spans 1150 to
        ' 1240, which matches the grid's right edge at 5 + 1235 = 1240.
        lblNewP.Left = 78
        lblNewP.Top = 320
        lblNewP.Width = 90
        lblNewC.Left = 175
        lblNewC.Top = 320
        lblNewC.Width = 90
        lblNewV.Left = 275
        lblNewV.Top = 320
        lblNewV.Width = 90

        lblOthP.Left = 370
        lblOthP.Top = 320
        lblOthP.Width = 90
        lblOthC.Left = 470
        lblOthC.Top = 320
        lblOthC.Width = 90
        lblOthV.Left = 570
        lblOthV.Top = 320
        lblOthV.Width = 90

        lblAmcP.Left = 668
        lblAmcP.Top = 320
        lblAmcP.Width = 90
        lblAmcC.Left = 765
        lblAmcC.Top = 320
        lblAmcC.Width = 90
        lblAmcV.Left = 863
        lblAmcV.Top = 320
        lblAmcV.Width = 90

        lblTotP.Left = 960
        lblTotP.Top = 320
        lblTotP.Width = 90
        lblTotC.Left = 1060
        lblTotC.Top = 320
        lblTotC.Width = 90
        lblTotV.Left = 1150
        lblTotV.Top = 320
        lblTotV.Width = 90

        lblNewV.ForeColor = Color.Maroon
        lblOthV.ForeColor = Color.Maroon
        lblAmcV.ForeColor = Color.Maroon
        lblTotV.ForeColor = Color.Maroon

        ' Sorting is turned off so rows stay in the order they were loaded.
        GridSumm.Columns("GrSummMonth").SortMode = DataGridViewColumnSortMode.NotSortable
        GridSumm.Columns("GrSummMonth").Width = 60
        ' The loop starts at index 2, so it treats only columns from index 2 on as numeric.
        For i = 2 To GridSumm.Columns.Count - 1
            GridSumm.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            GridSumm.Columns(i).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            GridSumm.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' "N0" rounds to whole numbers and adds group separators, so 1234567.8 is shown as
            ' 1,234,568 under the current culture.
            GridSumm.Columns(i).DefaultCellStyle.Format = "N0"
            GridSumm.Columns(i).Width = 98
        Next
    End Sub


#End Region
    ''' <summary>
    ''' One exit button serves two layers: if the month-wise popup is open it closes just that,
    ''' otherwise it hides gbDetPT.
    ''' </summary>
    Private Sub btnExitgb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExitgb.Click
        If gbMonthlySumm.Visible = True Then
            gbMonthlySumm.Visible = False
        Else
            gbDetPT.Visible = False
        End If
    End Sub

    Private Sub btnMonthlySumm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMonthlySumm.Click
        SetgbMonthlySumm()
        ' mstr2 is the GL type's month-wise query; its values are the type (mstr1) and the mode (mstr).
        Dim ds As New DataSet
        ' The adapter runs the parameterised command and loads the first result into ds.Tables(0).
        Call New SqlClient.SqlDataAdapter(ParamCommand(mstr2, "@GLType", mstr1, "@Status", mstr)).Fill(ds)
        ' Pads the result to 12 rows. With 5 rows the loop runs from 5 to 11 and adds 7 blank
        ' rows; with 12 or more nothing is added.
        If ds.Tables(0).Rows.Count <= 11 Then
            For i = ds.Tables(0).Rows.Count To 11
                ds.Tables(0).Rows.Add(ds.Tables(0).NewRow())
            Next
        End If
        ' The query must return a column named amt (DataTable column lookup ignores case); it is
        ' renamed so the grid header reads "Amt.".
        ds.Tables(0).Columns("amt").ColumnName = "Amt."
        GridMonthlySumm.DataSource = ds.Tables(0)
        ' Only the local reference is dropped; the table stays alive through the grid's
        ' DataSource.
        ds = Nothing
        SetGrid(GridMonthlySumm)
    End Sub

    ''' <summary>
    ''' Shows the month-wise popup above the other panels. The grid sits at Left 55 with width 190,
    ''' ending at 245, which leaves 55 pixels on each side of the 300-wide box.
    ''' </summary>
    Private Sub SetgbMonthlySumm()
        gbMonthlySumm.Visible = True
        gbMonthlySumm.Width = 300
        gbMonthlySumm.Height = 355
        gbMonthlySumm.Location = New Point(500, 200)
        gbMonthlySumm.BringToFront()

        GridMonthlySumm.Height = 292
        GridMonthlySumm.Width = 190
        GridMonthlySumm.Left = 55

        btnExitgbMonthlySumm.Top = 320
        btnExitgbMonthlySumm.Left = 180
        GridMonthlySumm.Focus()
    End Sub

    ''' <summary>
    ''' Hides the popup and returns focus to the GL type grid.
    ''' </summary>
    Private Sub btnExitgbMonthlySumm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExitgbMonthlySumm.Click
        gbMonthlySumm.Visible = False
        GridGltype.Focus()
    End Sub

    ''' <summary>
    ''' Same layering as btnExitgb: the bank-wise popup closes first if it is open, otherwise
    ''' gbdetRT is hidden.
    ''' </summary>
    Private Sub btnExitgbRT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExitgbRT.Click
        If gbBankWise.Visible = True Then
            gbBankWise.Visible = False
        Else
            gbdetRT.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Lists each strfield11 value with its row count and DecField1 total. It reads only the
    ''' temp-table rows tagged for this machine and this form.
    ''' </summary>
    Private Sub FillGridType()
        Dim mcnt As Integer, drow As SqlClient.SqlDataReader
        mcnt = 0
        GridType.ColumnHeadersDefaultCellStyle.Font = New Font("Times New Roman", 12, FontStyle.Bold)
        GridType.ColumnHeadersDefaultCellStyle.BackColor = Color.Maroon
        GridType.ColumnHeadersDefaultCellStyle.ForeColor = Color.White

        GridType.RowsDefaultCellStyle.Font = New Font("Verdana", 10, FontStyle.Bold)
        GridType.DefaultCellStyle.SelectionBackColor = Color.Pink
        GridType.DefaultCellStyle.SelectionForeColor = Color.Maroon
        GridType.RowsDefaultCellStyle.ForeColor = Color.Black

        GridType.Height = 400
        GridType.Width = 285
        GridType.Left = 5
        GridType.Top = 350
        ' Dropping to 0 rows and back to 20 clears values left from an earlier fill.
        GridType.RowCount = 0
        GridType.RowCount = 20

        ' Single quotes in the tag values are doubled so the SQL string literals stay closed.
        gStrSql = "select strfield11 as type,COUNT(*) as Records,sum(DecField1) as Amt" _
                & " from tempreporttable where SysMark = '" & (gMachineName & sysip).Replace("'", "''") & "' and RepMark = '" & Me.Name.Replace("'", "''") & "'" _
                & " group by strfield11"
        drow = gClsDA.GetRecords(gStrSql)
        If drow.HasRows = True Then
            While drow.Read = True
                ' Adds a row whenever the last row is about to be used, so a blank row always
                ' remains at the end. With 20 rows, writing index 19 first raises the count to 21.
                If mcnt = GridType.RowCount - 1 Then GridType.RowCount = GridType.RowCount + 1
                GridType.Item("GrTypeName", mcnt).Value = drow.Item("type")
                GridType.Item("GrTypeRec", mcnt).Value = drow.Item("Records")
                GridType.Item("GrTypeAmt", mcnt).Value = drow.Item("Amt")
                mcnt = mcnt + 1
            End While
        End If
        ' The reader is closed on both paths, including when no rows were returned.
        drow.Close()
        GridType.Columns("GrTypeAmt").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub
    ''' <summary>
    ''' Same steps as FillGridType, grouped on strfield18. The grid is placed at Left 295, which is
    ''' GridType's 5 + 285 plus a 5-pixel gap.
    ''' </summary>
    Private Sub FillGridModule()
        Dim mcnt As Integer, drow As SqlClient.SqlDataReader
        mcnt = 0

        GridModule.ColumnHeadersDefaultCellStyle.Font = New Font("Times New Roman", 12, FontStyle.Bold)
        GridModule.ColumnHeadersDefaultCellStyle.BackColor = Color.Maroon
        GridModule.ColumnHeadersDefaultCellStyle.ForeColor = Color.White

        GridModule.RowsDefaultCellStyle.Font = New Font("Verdana", 10, FontStyle.Bold)
        GridModule.DefaultCellStyle.SelectionBackColor = Color.Pink
        GridModule.DefaultCellStyle.SelectionForeColor = Color.Maroon
        GridModule.RowsDefaultCellStyle.ForeColor = Color.Black

        GridModule.Height = 400
        GridModule.Width = 250
        GridModule.Left = 295
        GridModule.Top = 350
        GridModule.RowCount = 0
        GridModule.RowCount = 20

        gStrSql = "select strfield18 as Module,COUNT(*) as Records,sum(DecField1) as Amt" _
                & " from tempreporttable where SysMark = '" & (gMachineName & sysip).Replace("'", "''") & "' and RepMark = '" & Me.Name.Replace("'", "''") & "'" _
                & " group by strfield18"
        drow = gClsDA.GetRecords(gStrSql)
        If drow.HasRows = True Then
            While drow.Read = True
                If mcnt = GridModule.RowCount - 1 Then GridModule.RowCount = GridModule.RowCount + 1
                GridModule.Item("GrModuleName", mcnt).Value = drow.Item("Module")
                GridModule.Item("GrModuleRec", mcnt).Value = drow.Item("Records")
                GridModule.Item("GrModuleAmt", mcnt).Value = drow.Item("Amt")
                mcnt = mcnt + 1
            End While
        End If
        drow.Close()
        GridModule.Columns("GrModuleAmt").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub

    ''' <summary>
    ''' Opens the bank-wise popup and lists per-account totals for the fixed voucher and account
    ''' filter and the current DC value. It then loads the month grid for the first row, or clears
    ''' it if there are no rows.
    ''' </summary>
    Private Sub btndetRTSumm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndetRTSumm.Click
        SetgbBankWise()

        ' The start date is snapped to the first of dtpfrom's month (a 17th becomes the 01st of
        ' that month), and isnull makes null amounts count as 0 in the sum.
        gStrSql = " select t.acno,a.name as Name,sum(isnull(t.amt,0)) as Amt" _
                        & " from trn t inner join Acm a on a.Code = t.acno where t.vtype = 'CV' and t.acno = 3170 and t.cracno = -500" _
                        & " and t.DC = '" & Replace(mDC, "'", "''") & "'" _
                        & " and t.vdt between '" & Format(dtpfrom.Value, "yyyy/MM/01") & "' and  '" & mDtTo & "'" _
                        & " group by t.acno,a.name "

        Dim ds As DataSet = gClsDA.GetRecordsGrid(gStrSql)
        ' Pads to at least 5 rows: with 2 rows the loop runs 2 to 4 and adds 3.
        If ds.Tables(0).Rows.Count <= 4 Then
            For i = ds.Tables(0).Rows.Count To 4
                ds.Tables(0).Rows.Add(ds.Tables(0).NewRow())
            Next
        End If
        ds.Tables(0).Columns("amt").ColumnName = "Amt."
        GridBankGroupby.DataSource = ds.Tables(0)
        ds = Nothing
        mSetGridCDCW = False
        SetGrid(GridBankGroupby)
        ' Selecting row 0 sets CurrentRow, which FillGridBankMonthwise reads to find the account.
        GridBankGroupby.CurrentCell = GridBankGroupby.Item(1, 0)
        ' A padded blank row holds DBNull, whose ToString is empty, so an empty first row means
        ' the query found nothing.
        If GridBankGroupby.Item(1, 0).Value.ToString = "" Then
            GridBankMonthwise.Rows.Clear()
        Else
            FillGridBankMonthwise()
        End If
    End Sub
    ''' <summary>
    ''' Builds a 12-row month grid and runs one query per row for the selected account, so switching
    ''' accounts costs twelve round trips.
    ''' </summary>
    Private Sub FillGridBankMonthwise()
        GridBankMonthwise.ColumnHeadersDefaultCellStyle.Font = New Font("Times New Roman", 12, FontStyle.Bold)
        GridBankMonthwise.ColumnHeadersDefaultCellStyle.BackColor = Color.Maroon
        GridBankMonthwise.ColumnHeadersDefaultCellStyle.ForeColor = Color.White
        GridBankMonthwise.RowsDefaultCellStyle.Font = New Font("Verdana", 10, FontStyle.Bold)
        GridBankMonthwise.DefaultCellStyle.SelectionBackColor = Color.Pink
        GridBankMonthwise.DefaultCellStyle.SelectionForeColor = Color.Maroon
        GridBankMonthwise.RowsDefaultCellStyle.ForeColor = Color.Black
        GridBankMonthwise.Rows.Clear()
        GridBankMonthwise.RowCount = 12
        ' FillMonth fills the two month columns; the GrBankMonthint value is used as the month
        ' number in each query.
        FillMonth(GridBankMonthwise, "GrBankMonthint", "GrBankMonthName")
        Dim mRow As Integer, dRow As SqlClient.SqlDataReader
        mRow = 0

        ' The month test uses month(t.vdt) only, so if the date range spans more than a year, the
        ' same month of each year is summed together.
        While mRow < GridBankMonthwise.RowCount
            gStrSql = " select sum(isnull(t.amt,0)) as Amt" _
                & " from trn t where t.vtype = 'CV' and t.acno = 3170 and t.cracno = -500" _
                & " and t.DC = '" & Replace(mDC, "'", "''") & "'" _
                & " and t.vdt between '" & Format(dtpfrom.Value, "yyyy/MM/01") & "' and  '" & mDtTo & "'" _
                & " and month(t.vdt)=" & GridBankMonthwise.Item("GrBankMonthint", mRow).Value _
                & " and t.acno =" & GridBankGroupby.Item("acno", GridBankGroupby.CurrentRow.Index).Value _
                & " group by datename(month,t.vdt),month(t.vdt) "
            dRow = gClsDA.GetRecords(gStrSql)
            ' Read is called before HasRows; with no rows Read returns False and the else branch
            ' writes "-".
            dRow.Read()
            If dRow.HasRows = True Then
                ' A zero total is also shown as "-", so empty and zero months look the same.
                GridBankMonthwise.Item("GrBankAmt", mRow).Value = IIf(dRow.Item("Amt") = 0, "-", dRow.Item("Amt"))
            Else
                GridBankMonthwise.Item("GrBankAmt", mRow).Value = "-"
            End If
            mRow = mRow + 1
            dRow.Close()
        End While
        GridBankMonthwise.Columns("GrBankAmt").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub

    ''' <summary>
    ''' Stacks the account grid (height 118) above the month grid, which starts at 145 and ends at
    ''' 437, with the exit button just below at 440.
    ''' </summary>
    Private Sub SetgbBankWise()
        gbBankWise.Visible = True
        gbBankWise.BringToFront()
        gbBankWise.Width = 310
        gbBankWise.Height = 475
        gbBankWise.Location = New Point(480, 60)

        GridBankGroupby.Height = 118
        GridBankGroupby.Width = 300
        GridBankMonthwise.Height = 292
        GridBankMonthwise.Width = 280
        GridBankMonthwise.Top = 145

        btnExitgbBankwise.Top = 440
        btnExitgbBankwise.Left = 5
        GridBankGroupby.Focus()
    End Sub

    ''' <summary>
    ''' Closes the popup only if it is showing and returns focus to GridDetRT.
    ''' </summary>
    Private Sub btnExitgbBankwise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExitgbBankwise.Click
        If gbBankWise.Visible = True Then
            gbBankWise.Visible = False
            GridDetRT.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the grid's own arrow handling with a manual one-row move plus a refresh of the
    ''' month grid. At the first or last row the move is skipped but the refresh still runs.
    ''' </summary>
    Private Sub GridBankGroupby_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridBankGroupby.KeyDown
        If e.KeyCode = Keys.Up Then
            e.SuppressKeyPress = True
            If GridBankGroupby.CurrentRow.Index > 0 Then GridBankGroupby.CurrentCell = GridBankGroupby.Item(1, GridBankGroupby.CurrentRow.Index - 1)
            ' Nothing is passed because the click handler ignores its arguments.
            GridBankGroupby_CellClick(Nothing, Nothing)
        ElseIf e.KeyCode = Keys.Down Then
            e.SuppressKeyPress = True
            If GridBankGroupby.CurrentRow.Index < GridBankGroupby.RowCount - 1 Then GridBankGroupby.CurrentCell = GridBankGroupby.Item(1, GridBankGroupby.CurrentRow.Index + 1)
            GridBankGroupby_CellClick(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Blank padded rows are skipped so no query runs against an empty account.
    ''' </summary>
    Private Sub GridBankGroupby_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridBankGroupby.CellClick
        If GridBankGroupby.Item(1, GridBankGroupby.CurrentRow.Index).Value.ToString = "" Then Exit Sub
        FillGridBankMonthwise()
    End Sub

    Private Sub GridDetRT_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridDetRT.DoubleClick
        'Added on 02/03/2010 for sending Bank,Pvt.Bank,Cash and Others details to Ledger
        frmLedger.Code = Val(GridDetRT.Item("code", GridDetRT.CurrentRow.Index).Value)
        ' Opens the ledger form for the double-clicked row, passing its code and party name and
        ' the report's date range.
        frmLedger.mSlcd = "CL"
        frmLedger.Caption = GridDetRT.Item("Party Name", GridDetRT.CurrentRow.Index).Value
        frmLedger.Type = ""
        ' The ledger gets dtpfrom as set, not snapped to the first of the month as in the bank
        ' queries.
        frmLedger.dtpFrom.Value = dtpfrom.Value
        frmLedger.dtpTo.Value = mDtTo
        frmLedger.pWithValues = True
        ShowForm(frmLedger, MainScreen)
    End Sub

    ''' <summary>
    ''' Any change among the four radio buttons reruns the report. CheckedChanged fires both for the
    ''' button losing its check and the one gaining it, so one switch clicks cmdOk twice.
    ''' </summary>
    Private Sub rdState_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdDealer.CheckedChanged, rdCity.CheckedChanged, rdState.CheckedChanged, rdType.CheckedChanged
        cmdOk.PerformClick()
    End Sub

#Region " Variables "
#End Region

End Class
