' Builds a balance sheet as on a chosen date in two side-by-side grids, liabilities and assets,
' and lets the user drill down, print or leave. The OK button runs a fixed chain. Opening balances
' are netted into GL codes 1 and 2, and BalancesheetCal rebuilds the TempTrnBal and GroupmstBsheet
' work tables. GPCal and NetPLCal then write the gross and net results into group rows -2 and -1,
' and the assign methods fill the grids and totals in that order. Liabilityassign must run before
' Assetassign and NetPLAssign, because it creates lds1, whose table 0 holds liabilities and table
' 1 assets for the later steps. Grid rows carry name, amount, code, type, slcd and an expand
' marker in columns 0 to 5, which the key and double-click handlers read to expand groups or open
' P&L, group and monthly ledger screens.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Text.RegularExpressions

Public Class frmBalanceSheet
#Region ":: Declare Section"
    ''' <summary>
    ''' Holds "D" once the As On picker has lost focus, and "" after From gets focus or the screen
    ''' is reset; btnClose asks before closing only while it is "D".
    ''' </summary>
    Dim mFlag As String
    ''' <summary>
    ''' Caption label that Timer1 blinks; each grid points it at its own caption when it gets focus.
    ''' </summary>
    Private mObject As Control
    Private mfrm As Form
    Private mInvoked As Boolean
    ''' <summary>
    ''' Latest grid query result; in Load and in the Close reset, one of its tables backs both grids
    ''' at once.
    ''' </summary>
    Private lds As DataSet
    ''' <summary>
    ''' Unpadded copies of the two sides, table 0 liabilities and table 1 assets, created by
    ''' Liabilityassign and Assetassign and later extended by NetPLAssign and Collapse.
    ''' </summary>
    Private lds1 As DataSet
    Private ltable As DataTable
    ''' <summary>
    ''' Row the key handlers act on; gridKeydown puts the current cell back on it at Out.
    ''' </summary>
    Private mGridrow As Integer
    Private mTotalrec As Long
    ''' <summary>
    ''' mDefFromDt is the earliest From date that dtpFrom_Validating accepts.
    ''' </summary>
    Private mFromDt, mDefFromDt As Date

    Private Sub dtpFrom_GotFocus(sender As Object, e As System.EventArgs) Handles dtpFrom.GotFocus
        mFlag = ""
    End Sub
    ''' <summary>
    ''' Enter and Down move to the next control and Up to the previous one; Up and Down are
    ''' suppressed so the picker does not also step its date.
    ''' </summary>
    Private Sub AllCtrlKeyDown(sender As Object, e As KeyEventArgs) Handles dtpTo.KeyDown, dtpFrom.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
                e.SuppressKeyPress = True
            Case Keys.Down
                SendKeys.Send("{TAB}")
                e.SuppressKeyPress = True
        End Select
    End Sub
    Private Sub dtpTo_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles dtpTo.Validating
        Exit Sub
    End Sub
    Private Sub dtpTo_LostFocus(sender As Object, e As System.EventArgs) Handles dtpTo.LostFocus
        mFlag = "D"
    End Sub
    ''' <summary>
    ''' Closes at once unless mFlag is "D". In that case a Yes wipes the results back to the blank
    ''' start screen instead of closing, and a No returns focus to the assets grid.
    ''' </summary>
    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Select Case mFlag
            Case "D"

            Case Else
                Me.Close()
                Exit Sub
        End Select
        If MsgBox("Want to exit", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = (MsgBoxResult.Yes) Then
            mFlag = ""
            lblLiabilities.Text = "0.00"
            lblAssets.Text = "0.00"
            ' The select yields one row of six empty columns and the loop adds 35 more, giving 36
            ' blank rows shared by both grids.
            lds = gClsDA.GetRecordsGrid("select '' as name,'' as Amount,'','','','' ")
            For I As Integer = 0 To 34
                lds.Tables(0).Rows.Add("", "", "", "", "", "")
            Next

            GridAssets.DataSource = lds.Tables(0)
            GridLiabilities.DataSource = lds.Tables(0)
            InitGrid()
            ' The assets caption becomes the one Timer1 blinks after the reset.
            mObject = lblAssetsCaption
            lblAssetsCaption.Visible = True
            lblLiabilitiesCaption.Visible = True
            lblDiffA.Text = ""
            lblDiffA.Visible = False
            lblDiffL.Text = ""
            lblDiffL.Visible = False
            dtpTo.Focus()
        Else
            GridAssets.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Sets headers, widths, bold fonts and right-aligned amounts, and turns off sorting so rows
    ''' keep their group order. It needs at least three columns and one row in each grid, since it
    ''' selects cell (0, 0).
    ''' </summary>
    Private Sub InitGrid()
        With GridLiabilities
            .Columns(0).HeaderText = "Liabilities"
            .Columns(0).Width = 475
            .Columns(1).HeaderText = "Amount"
            .Columns(1).Width = 125
            .Columns(2).Width = 200
            .Columns(0).DefaultCellStyle.Font = New Font(GridLiabilities.Font, FontStyle.Bold)
            .Columns(1).DefaultCellStyle.Font = New Font(GridLiabilities.Font, FontStyle.Bold)
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            .CurrentCell = GridLiabilities(0, 0)
        End With
        With GridAssets
            .Columns(0).HeaderText = "Assets"
            .Columns(0).Width = 475
            .Columns(1).HeaderText = "Amount"
            .Columns(1).Width = 125
            .Columns(2).Width = .Columns(2).MinimumWidth
            .Columns(0).DefaultCellStyle.Font = New Font(GridAssets.Font, FontStyle.Bold)
            .Columns(1).DefaultCellStyle.Font = New Font(GridAssets.Font, FontStyle.Bold)
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            .CurrentCell = GridAssets(0, 0)
        End With
    End Sub
    ''' <summary>
    ''' Runs the whole calculation for the chosen dates, then fills both grids, their totals and the
    ''' difference labels.
    ''' </summary>
    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
        ' This statement opens a run with ExecuteBCA "B" that ends with the "C" call; the readers
        ' inside the run are given gSqlTransaction.
        gStrSql = "update acm set abop = isnull(cccharges,0) where slcd = 'PU' and code = 100"
        ExecuteBCA("B", gStrSql, 0)
        ' Ledgers with codes above 1000 that have a zero root or group code are put under code 1,
        ' so the group totals below include them.
        gStrSql = "update acm set rootcode = 1 where rootcode =0 and code >1000"
        ExecuteBCA("", gStrSql, 0)
        gStrSql = "update acm set groupcode = 1 where groupcode =0 and code >1000"
        ExecuteBCA("", gStrSql, 0)
        ' Nets the opening balances of all CL ledgers, with debit positive. Example: debit 800 and
        ' credit 300 give 500, written to GL code 1 as 500 with Dc 'D'. A zero net is written with
        ' 'C', and so is the null sum of a company without customers, read as 0.
        gStrSql = "select sum(isnull(case when acm.dc='D' then abop else -abop end,0)) AS NetAbop,case when sum(case when acm.dc='D' then abop else -abop end) > 0 then 'D' else 'C' end  as DrCr " &
       " from acm where acm.slcd = 'CL'"
        Dim dr As SqlDataReader
        dr = gClsDA.GetRecords(gStrSql, gSqlTransaction)
        While dr.Read
            ' Only the absolute net is stored, with its side in Dc. Example: a net of -700 gives
            ' abop 700 with 'C'.
            gStrSql = "update acm set abop = " & Math.Abs(Val(dr("NetAbop").ToString)) & ",Dc = '" & dr("DrCr") & "' where code = 1 and slcd = 'GL'"
            ExecuteBCA("", gStrSql, 0)
        End While
        ' Unlike the CL query, isnull wraps the whole sum here, so an empty SL set yields 0 rather
        ' than null.
        gStrSql = "select isnull(sum(case when acm.dc='D' then abop else -abop end),0) AS NetAbop,case when sum(case when acm.dc='D' then abop else -abop end) > 0 then 'D' else 'C' end as DrCr " &
      " from acm where acm.slcd = 'SL'"
        dr = gClsDA.GetRecords(gStrSql, gSqlTransaction)
        While dr.Read
            gStrSql = "update acm set abop = " & Math.Abs(Val(dr("NetAbop"))) & ",Dc = '" & dr("DrCr") & "' where code = 2 and slcd = 'GL'"
            ExecuteBCA("", gStrSql, 0)
        End While
        ' Commits the opening-balance updates before BalancesheetCal reads acm.
        ExecuteBCA("C", "", 0)
        dr.Close()
        ' The As On date is passed as a short date string, and the From picker's value as a full
        ' string.
        BalancesheetCal(dtpTo.Value.ToShortDateString(), dtpFrom.Value.ToString())
        GPCal()
        NetPLCal()
        Liabilityassign()
        Assetassign()
        NetPLAssign()
        ' The label texts are read with Val (an empty total counts 0). A positive result means assets
        ' exceed liabilities, and the gap is shown under liabilities. Zero or negative is shown
        ' under assets. Example: assets 1500.00 and liabilities 1200.00 give 300, shown as
        ' "Difference : 300" on the liabilities side.
        lblDiffL.Text = Val(lblAssets.Text) - Val(lblLiabilities.Text)
        If lblDiffL.Text > 0 Then
            lblDiffL.Text = "Difference : " & Math.Abs(Val(lblDiffL.Text))
            lblDiffL.Visible = True
            lblDiffA.Visible = False
        Else
            lblDiffA.Text = "Difference : " & Math.Abs(Val(lblDiffL.Text))
            lblDiffA.Visible = True
            lblDiffL.Visible = False
        End If
        ' The grids were rebound to new tables, so headers and widths are applied again.
        InitGrid()
        GridLiabilities.Focus()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Adds the net result row from GroupmstBsheet code -1 to one side, shown as an absolute amount
    ''' with code -111. A zero or negative balance goes to liabilities (lds1 table 0) and a positive
    ''' one to assets (table 1). That side's grid is rebound to the lds1 table and its total is
    ''' recomputed. Example: balance -3000 adds "NET PROFIT (B/F)" 3000 to liabilities.
    ''' </summary>
    Private Sub NetPLAssign()
        gStrSql = "select name,balance from groupmstbsheet where code = -1"
        Dim dr As SqlDataReader
        dr = gClsDA.GetRecords(gStrSql)
        Dim mI As Integer = 1
        dr.Read()
        If dr("balance") <= 0 Then
            mI = lds1.Tables(0).Rows.Count
            Dim dr1 As DataRow
            dr1 = lds1.Tables(0).NewRow
            dr1(0) = dr(0)
            dr1(1) = Math.Abs(Val(dr(1)))
            dr1(2) = "-111"
            dr1(3) = ""
            dr1(4) = ""
            dr1(5) = ""
            ' mI is the row count, so mI + 1 lies past the end and InsertAt appends the row at the
            ' bottom.
            lds1.Tables(0).Rows.InsertAt(dr1, mI + 1)
            ' A blank row after the result; its null amount does not count in the Sum.
            lds1.Tables(0).Rows.Add("")
            lblLiabilities.Text = lds1.Tables(0).Compute("Sum(Column1)", "").ToString
            ' A table under 34 rows is padded to 35. Example: with 10 rows, J runs from 10 to 34
            ' and adds 25 rows.
            If lds1.Tables(0).Rows.Count < 34 Then
                Dim LNoRows = lds1.Tables(0).Rows.Count
                For J As Integer = LNoRows To 34
                    lds1.Tables(0).Rows.Add("")
                Next
            End If
            GridLiabilities.DataSource = lds1.Tables(0)
            Gridcolor(GridLiabilities)
        Else
            mI = lds1.Tables(1).Rows.Count
            Dim dr1 As DataRow
            dr1 = lds1.Tables(1).NewRow
            dr1(0) = dr(0)
            dr1(1) = Math.Abs(Val(dr(1)))
            dr1(2) = "-111"
            dr1(3) = ""
            dr1(4) = ""
            dr1(5) = ""
            lds1.Tables(1).Rows.InsertAt(dr1, mI + 1)
            lds1.Tables(1).Rows.Add("")
            lblAssets.Text = lds1.Tables(1).Compute("Sum(Column1)", "").ToString
            If lds1.Tables(1).Rows.Count < 34 Then
                Dim LNoRows = lds1.Tables(1).Rows.Count
                For J As Integer = LNoRows To 34
                    lds1.Tables(1).Rows.Add("")
                Next
            End If
            GridAssets.DataSource = lds1.Tables(1)
            Gridcolor(GridAssets)
        End If

        dr.Close()
        dr = Nothing
    End Sub
    Private Sub UpdOpbal()
    End Sub
    ''' <summary>
    ''' Rebuilds the work tables for a balance sheet as on ldate. TempTrnBal comes from the TrnBal
    ''' procedure, and accounts under root codes 3 to 6 are reduced by their opening balance.
    ''' GroupmstBsheet is recreated from groupmst with the balances from GroupmstBalBsheet, then
    ''' UpdateGroupMst is called for each top-level group.
    ''' </summary>
    Public Sub BalancesheetCal(ByVal ldate As String, Optional ByVal LFromdate As String = "")
        Dim dr As SqlDataReader

        Dim LFrmDt As Date
        Dim lBal As Double
        On Error GoTo Err

        ' The old work table is dropped before TrnBal runs; these two calls use ExecuteBCA "A",
        ' ahead of the "B" to "C" run that follows.
        gStrSql = "Drop Table TempTrnBal"
        ExecuteBCA("A", gStrSql, 0)

        gStrSql = "TrnBal '" & ldate & "'"
        ExecuteBCA("A", gStrSql, 0)
        ExecuteBCA("B", "", 0)

        LFrmDt = IIf(Trim(LFromdate) = "", IIf(Date.Compare(CDate(gServerDate), CDate("01-Apr-" & FinancialYear(ldate))) = 0, LFromdate, LFromdate), LFromdate)
        ' Each account under acm root code 3, 4, 5 or 6 has its opening balance as at the From
        ' picker subtracted from mamt. Example: mamt 1000 and an opening balance of 200 leave 800.
        gStrSql = "Select temptrnbal.* from temptrnbal inner join acm on temptrnbal.acno = acm.code and temptrnbal.slcd = acm.slcd where acm.rootcode in (3,4,5,6)"
        dr = gClsDA.GetRecords(gStrSql, gSqlTransaction)
        While dr.Read
            lBal = GenaralDataProcedures.GetOpBal(dr("SLCD"), CLng(dr.Item("acno")), dtpFrom.Value, False, False, False, False, True)
            gStrSql = "update temptrnbal set mamt=mamt-(" & lBal & ")" & " where slcd= '" & dr("SLCD") & "' and acno = " & dr("Acno")
            ExecuteBCA("", gStrSql, 0)
        End While
        dr.Close()
        ' Zero counts as Dr; only a negative amount is Cr.
        gStrSql = "update temptrnbal set type = case when mAmt<0 then 'Cr' else 'Dr' end"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "drop table GroupmstBsheet"
        ExecuteBCA("", gStrSql, 0)
        ' Select into recreates GroupmstBsheet, so the table must be dropped first. Every balance
        ' is then zeroed, so groups missing from GroupmstBalBsheet stay at 0.
        gStrSql = "select * into GroupmstBsheet from groupmst"
        ExecuteBCA("", gStrSql, 0)
        gStrSql = "update GroupmstBsheet set balance = 0"
        ExecuteBCA("", gStrSql, 0)
        gStrSql = "select code,netamt from GroupmstBalBsheet"
        dr = gClsDA.GetRecords(gStrSql, gSqlTransaction)
        While dr.Read
            ' A null netamt is written as 0.
            gStrSql = "update GroupmstBsheet set balance = " & IIf(IsDBNull(dr("netamt")), 0, dr("netamt")) & " where code = " & dr("Code")
            ExecuteBCA("", gStrSql, 0)
        End While
        ExecuteBCA("C", "", 0)

        ' This read runs after the commit and is not given the transaction.
        gStrSql = "select distinct code from GroupmstBsheet where under = 0 "
        dr = gClsDA.GetRecords(gStrSql)
        While dr.Read
            ' UpdateGroupMst is called once per group with under = 0, passing "Bsheet".
            UpdateGroupMst(dr("Code"), "Bsheet")
        End While
        Exit Sub
Err:
        ' Errors numbered -2147217865 or 5 close db and resume at the next statement. Any other
        ' error shows its number and text, and then End stops the whole application.
        Select Case Err.Number
            Case -2147217865, 5
                db.Close()
                Resume Next
        End Select
        MsgBox(Err.Number & "  " & Err.Description)
        End
    End Sub
    ''' <summary>
    ''' Writes the gross result into GroupmstBsheet row -2: the summed balance of groups 3 and 4,
    ''' with a name chosen by its sign. A negative sum is named GROSS PROFIT, and zero or positive
    ''' is named GROSS LOSS. Example: a sum of -5000 stores -5000 named GROSS PROFIT.
    ''' </summary>
    Public Sub GPCal()
        gStrSql = "select isnull(sum(balance),0) from groupmstbsheet where code=4 or code=3"
        Dim dr As SqlDataReader
        dr = gClsDA.GetRecords(gStrSql)
        dr.Read()
        Dim Gp As String
        If dr(0) < 0 Then
            Gp = "GROSS PROFIT"
        Else
            Gp = "GROSS LOSS"
        End If

        gStrSql = "update groupmstbsheet set balance=" & dr(0) & ",name='" & Gp & "' where code=-2"
        ExecuteBCA("A", gStrSql, 0)
        dr.Close()
    End Sub
    ''' <summary>
    ''' Sums groups 5 and 6 together with the gross row -2, so GPCal must run first, and stores the
    ''' result in row -1, which NetPLAssign reads. Example: gross -5000 with group 5 and 6 balances
    ''' of 2000 gives -3000, NET PROFIT (B/F). As in GPCal, zero counts as a loss.
    ''' </summary>
    Public Sub NetPLCal()
        gStrSql = "select sum(balance) from groupmstbsheet where code=5 or code=6 or code=-2"
        Dim dr As SqlDataReader
        dr = gClsDA.GetRecords(gStrSql)
        dr.Read()
        Dim Gp As String
        If dr(0) < 0 Then
            Gp = "NET PROFIT (B/F)"
        Else
            Gp = "NET LOSS"
        End If

        gStrSql = "update groupmstbsheet set balance=" & dr(0) & ",name='" & Gp & "' where code=-1"
        ExecuteBCA("A", gStrSql, 0)
        dr.Close()
    End Sub
    ''' <summary>
    ''' Fills TempReportTable, points the BalanceSheet report at this machine's and form's rows, and
    ''' opens it in frmViewReport; F7 in either grid clicks this button.
    ''' </summary>
    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        gRPT.FileName = My.Application.Info.DirectoryPath & "\ReportsStnd\BalanceSheet.rpt"
        ShowHideMessage(True, "R", "")
        btnPrint.Enabled = False
        If Not FillData() Then
            btnPrint.Enabled = True
            ShowHideMessage(False, "D", "")
            Exit Sub
        End If
        GenDsn()
        ' The same SysMark and RepMark key is written by FillData and deleted by Disposed, so rows
        ' from other machines or forms do not mix in.
        gRPT.RecordSelectionFormula = "{TempReportTable.SysMark} = '" & gMachineName & sysip & "' and {TempReportTable.RepMark} = '" & Me.Name & "'"

        DirectCast(gRPT.ReportDefinition.ReportObjects("CompName"), TextObject).Text = gCompName
        DirectCast(gRPT.ReportDefinition.ReportObjects("CompAddress"), TextObject).Text = gCompAddress
        DirectCast(gRPT.ReportDefinition.ReportObjects("TelNo"), TextObject).Text = gCompTel
        DirectCast(gRPT.ReportDefinition.ReportObjects("Caption"), TextObject).Text = "BALANCE SHEET AS ON " & Format(dtpTo.Value, "dd-MMM-yyyy")
        ' Formula fields take formula text, so the values are wrapped in single quotes as string
        ' literals.
        gRPT.DataDefinition.FormulaFields("Liabilities").Text = "'LIABILITIES'"
        gRPT.DataDefinition.FormulaFields("Assets").Text = "'ASSETS'"
        gRPT.DataDefinition.FormulaFields("atotal").Text = "'" & lblAssets.Text & "'"
        gRPT.DataDefinition.FormulaFields("ltotal").Text = "'" & lblLiabilities.Text & "'"
        btnPrint.Enabled = True
        With frmViewReport
            .crvView.ReportSource = gRPT
            ShowForm(frmViewReport, Me.MdiParent)
        End With
        ShowHideMessage(False, "D", "")
    End Sub
    ''' <summary>
    ''' Removes this form's report rows when the form is disposed.
    ''' </summary>
    Private Sub frmBalanceSheet_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        gStrSql = "delete from TempReportTable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & "'"
        ExecuteBCA("A", gStrSql, 0)
    End Sub
    ''' <summary>
    ''' Sets From to 1 April of the server date's financial year, which also becomes the earliest
    ''' allowed From, sets As On to the server date, and shows blank grids.
    ''' </summary>
    Private Sub frmBalanceSheet_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        dtpFrom.Value = gFyearFrom
        mObject = lblAssetsCaption
        lds = gClsDA.GetRecordsGrid("select '' as name,'' as Amount,'','','','' ")
        ' Overrides the gFyearFrom value set above.
        dtpFrom.Value = "01-Apr-" & FinancialYear(gServerDate)
        mDefFromDt = dtpFrom.Value
        dtpTo.Value = gServerDate
        For I As Integer = 0 To 34
            lds.Tables(0).Rows.Add("", "", "", "", "", "")
        Next

        GridAssets.DataSource = lds.Tables(0)
        GridLiabilities.DataSource = lds.Tables(0)
        InitGrid()
        dtpFrom.Focus()
    End Sub
    ''' <summary>
    ''' Blinks the caption of the side that has focus.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        mObject.Visible = Not mObject.Visible
    End Sub
    ''' <summary>
    ''' Double-click toggles a row. An empty marker in column 5 expands it as Add does, and any
    ''' other value collapses it as Subtract does; padding rows have a null marker and are ignored.
    ''' </summary>
    Private Sub GridAssets_DoubleClick(sender As Object, e As System.EventArgs) Handles GridAssets.DoubleClick, GridLiabilities.DoubleClick
        Dim Grid As DataGridView
        Grid = CType(sender, DataGridView)
        If IsDBNull(Grid.Item(5, Grid.CurrentRow.Index).Value) Then Exit Sub
        mGridrow = Grid.CurrentRow.Index
        If Grid.Item(5, Grid.CurrentRow.Index).Value = "" Then
            gridKeydown(Keys.Add, False, CType(sender, DataGridView))
        Else
            gridKeydown(Keys.Subtract, False, CType(sender, DataGridView))
        End If
    End Sub
    ''' <summary>
    ''' Makes assets the active side: its caption blinks, the liabilities caption is made visible in
    ''' case the timer left it hidden, and only this grid shows the Moccasin selection.
    ''' </summary>
    Private Sub GridAssets_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAssets.GotFocus
        mObject = lblAssetsCaption
        lblLiabilitiesCaption.Visible = True
        GridLiabilities.DefaultCellStyle.SelectionBackColor = Color.White
        GridAssets.DefaultCellStyle.SelectionBackColor = Color.Moccasin
    End Sub
    Private Sub GridLiabilities_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridLiabilities.GotFocus
        mObject = lblLiabilitiesCaption
        lblAssetsCaption.Visible = True
        GridAssets.DefaultCellStyle.SelectionBackColor = Color.White
        GridLiabilities.DefaultCellStyle.SelectionBackColor = Color.Moccasin
    End Sub
    ''' <summary>
    ''' Keys.Return and Keys.Enter share one key code, so Return reaches the Enter case of
    ''' gridKeydown.
    ''' </summary>
    Private Sub ALLGridKeyDown(sender As Object, e As KeyEventArgs) Handles GridLiabilities.KeyDown, GridAssets.KeyDown
        mGridrow = CType(sender, DataGridView).CurrentRow.Index
        Select Case e.KeyCode
            Case Keys.Return
                e.Handled = True
        End Select
        gridKeydown(e.KeyCode, False, CType(sender, DataGridView))
    End Sub
    ''' <summary>
    ''' Holds the key logic shared by both grids. Enter opens a ledger screen, Add expands a group
    ''' or opens the monthly ledger, Subtract collapses and F7 prints. The -111 row opens the profit
    ''' and loss screen placed after the Select, and every path that does not exit early ends at
    ''' Out.
    ''' </summary>
    Private Sub gridKeydown(ByVal KeyCode As Integer, ByVal mShift As Boolean, ByRef Grid As DataGridView)
        mGridrow = Grid.CurrentRow.Index
        Select Case KeyCode
            Case Keys.F7
                btnPrint.PerformClick()
                GoTo Out

            Case Keys.Enter
                ' A null or empty code means a padding row. Codes 0 and -300 do nothing, and -111
                ' falls past the Select to the profit and loss screen. Every other row goes to Ledger.
                If Grid.Item(2, Grid.CurrentRow.Index).Value.ToString = "" Then
                    Exit Sub
                ElseIf Grid.Item(2, Grid.CurrentRow.Index).Value = 0 Or Grid.Item(2, Grid.CurrentRow.Index).Value = -300 Then
                    Exit Sub
                ElseIf Grid.Item(2, Grid.CurrentRow.Index).Value = -111 Then
                Else
                    GoTo Ledger
                End If

            ' A row with an empty code does nothing.
            Case Keys.Add
                If Grid.Item(2, Grid.CurrentRow.Index).Value.ToString = "" Then Exit Sub
                ' Only a group row whose column 5 marker reads as 0 is expanded. An expanded group
                ' or a ledger row goes on to the monthly ledger, and the -111 row goes to the
                ' profit and loss screen.
                If (Grid.Item(3, mGridrow).Value.ToString = "G" And Val(Grid.Item(5, mGridrow).Value.ToString) = 0) Then
                    ' The children are the subgroups and ledgers of this code with non-zero
                    ' balances, shown as absolute amounts. Their names are indented by four
                    ' spaces, which Collapse uses to tell levels apart.
                    gStrSql = "select '    '+name,convert(decimal(15,2),abs(balance)),code,'G' as type,'' as mslcd,'' " &
                        " from groupmstbsheet where under = " & Grid.Item(2, Grid.CurrentRow.Index).Value & " and groupmstbsheet.balance<>0 union select '    '+name," &
                        " convert(decimal(15,2),abs(NetBal)) ,code,'A' as type,slcd as mslcd,'' from " &
                        " acmbal where groupcode= " & Grid.Item(2, Grid.CurrentRow.Index).Value & " and acmbal.netbal<>0 order by  code"
                    ExpandShrinkGrid(Grid, lds1, mGridrow, gStrSql)
                    Gridcolor(Grid)
                    GoTo Out
                Else
                    If Grid.Item(2, Grid.CurrentRow.Index).Value = -111 Then
                    Else
                        GoTo MonthlyLedger
                    End If
                End If
            Case Keys.Subtract
                GoTo Collapse
            Case Else
                GoTo Out
        End Select

        ' Reached from Enter or Add on the -111 row; opens the GridPurchase default form for that
        ' code as a group, with the side taken from the grid that was used.
        Dim lProfitLoss As GridPurchase
        lProfitLoss = GridPurchase
        lProfitLoss.lblAsOn.Text = "Profit && Loss A/c As On " & dtpTo.Value.DayOfWeek.ToString & " " & Format(dtpTo.Value, "MMM dd yyyy")
        lProfitLoss.Tag = "Profit & Loss A/c As On " & dtpTo.Value.DayOfWeek.ToString & " " & Format(dtpTo.Value, "MMM dd yyyy")
        lProfitLoss.Code = Grid.Item(2, Grid.CurrentRow.Index).Value
        lProfitLoss.Slcd = "G"
        lProfitLoss.DtFrom = dtpFrom.Value
        lProfitLoss.DtTo = dtpTo.Value.Date
        lProfitLoss.Assets = Grid.Name = GridAssets.Name
        lProfitLoss.MdiParent = MainScreen
        lProfitLoss.Show()
        lProfitLoss.PickDetails()
        lProfitLoss.btnClose.Text = "<< Back"
        GoTo Out

Ledger:
        ' Group rows open a new frmGroupDisplay; ledger rows fall through to MonthlyLedger.
        If Grid.Item(3, Grid.CurrentRow.Index).Value.ToString = "G" Then
            Dim frmgrp As New frmGroupDisplay()

            With frmgrp
                .lblGroup.Text = Trim(Grid.Item(0, Grid.CurrentRow.Index).Value).ToUpper
                ' Mid from position 4 drops the first three characters of that side's caption.
                .lblUnder.Text = Mid(IIf(Grid.Name = GridLiabilities.Name, lblLiabilitiesCaption.Text, lblAssetsCaption.Text), 4).ToUpper
                .lblTillDate.Text = Format(dtpTo.Value, "dd-MMM-yyyy")
                .Code = Grid.Item(2, Grid.CurrentRow.Index).Value
                .Slcd = "G"
                .DtFrom = dtpFrom.Value
                .DtTo = dtpTo.Value.Date
                ' The amount counts as debit when a liabilities amount is negative or an assets
                ' amount is positive. Example: assets 250 shows debit 250.00, and liabilities 250
                ' shows credit 250.00.
                If (Grid.Name = GridLiabilities.Name And Grid.Item(1, Grid.CurrentRow.Index).Value < 0) Or (Grid.Name = GridAssets.Name And Grid.Item(1, Grid.CurrentRow.Index).Value > 0) Then
                    .lblGroupDebit.Text = Format(Math.Abs(Val(Grid.Item(1, Grid.CurrentRow.Index).Value)), "#0.00")
                Else
                    .lblGroupCredit.Text = Format(Math.Abs(Val(Grid.Item(1, Grid.CurrentRow.Index).Value)), "#0.00")
                End If
                .Assets = Grid.Name = GridAssets.Name
                .RetGroupDetails()
                .MdiParent = MainScreen
                .Show()
            End With
            GoTo Out
        End If

MonthlyLedger:
        ' frmMonthyLedger is used through its default instance, so repeated opens reuse one form.
        With frmMonthyLedger
            .lblLedger.Text = Trim(Grid.Item(0, Grid.CurrentRow.Index).Value).ToUpper
            .lblUnder.Text = Grid.Text
            .lblTillDate.Text = Format(dtpTo.Value, "dd-MMM-yyyy")
            .Code = Grid.Item(2, Grid.CurrentRow.Index).Value
            .Slcd = Grid.Item(4, Grid.CurrentRow.Index).Value
            .DtFrom = dtpFrom.Value
            .DtTo = dtpTo.Value
            ' The amount is column 1 (column 2 is the code), on its side as for a group above.
            If (Grid.Name = GridLiabilities.Name And Grid.Item(1, Grid.CurrentRow.Index).Value < 0) Or (Grid.Name = GridAssets.Name And Grid.Item(1, Grid.CurrentRow.Index).Value > 0) Then
                .lblGroupDebit.Text = Format(Math.Abs(Val(Grid.Item(1, Grid.CurrentRow.Index).Value)), "#0.00")
            Else
                .lblGroupCredit.Text = Format(Math.Abs(Val(Grid.Item(1, Grid.CurrentRow.Index).Value)), "#0.00")
            End If
            .Assets = Grid.Name = GridAssets.Name
            .PickDetails()
            .MdiParent = MainScreen
            .Show()
        End With

        GoTo Out

Collapse:
        ' Collapse clears the marker, then deletes each following row indented deeper than the
        ' current one. Example: a row named "    Cash" has indent 4, so the rows under it with 8
        ' leading spaces go, and the next row with 4 stops the loop.
        Dim KCol As Integer
        KCol = CInt(Val(Grid.Item(5, Grid.CurrentRow.Index).Value))
        Grid.Item(5, Grid.CurrentRow.Index).Value = ""
        Dim I As Integer, mKCol As Integer, Fno As Integer
        I = Grid.CurrentRow.Index
        mKCol = Len(Grid.Item(0, I).Value.ToString) - Len(LTrim(Grid.Item(0, I).Value.ToString))
        I = Grid.CurrentRow.Index + 1
        ' Rows shift up after each delete, so the next candidate is always at the current index +
        ' 1.
        While (Len(Grid.Item(0, I).Value.ToString) - Len(LTrim(Grid.Item(0, I).Value.ToString))) > mKCol
            ' The bound row goes through its DataRowView, as Windows' RemoveAt does (Mono's RemoveAt
            ' leaves a bound row in place).
            CType(Grid.Rows(I).DataBoundItem, DataRowView).Delete()
            I = Grid.CurrentRow.Index + 1
        End While
        ' The lds1 table for this side is padded back to 35 rows if collapsing left it under 34.
        Fno = IIf(Grid.Name = "GridLiabilities", 0, 1)
        If lds1.Tables(Fno).Rows.Count < 34 Then
            Dim LNoRows = lds1.Tables(Fno).Rows.Count
            For J As Integer = LNoRows To 34
                lds1.Tables(Fno).Rows.Add("")
            Next
        End If

Out:
        ' Puts the current cell back on column 0 of the row the key acted on.
        Grid.CurrentCell = Grid.Item(0, mGridrow)
        Exit Sub
    End Sub
    ''' <summary>
    ''' Writes one TempReportTable row per grid row index, with liabilities in strField1/decField1
    ''' and assets in strField2/decField2. The longer grid drives the insert loop, and the other
    ''' side is filled in by update where it has a row. Null amounts count as 0, and quotes in names
    ''' are doubled for the SQL literal.
    ''' </summary>
    Private Function FillData() As Boolean
        gStrSql = "delete from TempReportTable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & "'"
        ExecuteBCA("B", gStrSql, 0)
        ' On this branch assets are longer, so the IIf bound comes out as the asset row count.
        If GridAssets.RowCount > GridLiabilities.RowCount Then
            For I As Integer = 0 To IIf(GridLiabilities.RowCount > GridAssets.RowCount, GridLiabilities.RowCount, GridAssets.RowCount) - 1
                gStrSql = "insert into TempReportTable(SysMark,RepMark,intField1,strField1,decField1,strField2,decField2) " & _
                    " values('" & gMachineName & sysip & "','" & Me.Name & "'," & I & ",'',0,'" & Replace(CStr(IIf(IsDBNull(GridAssets.Item(0, I).Value), "", GridAssets.Item(0, I).Value)), "'", "''") & " '," & Val(IIf(IsDBNull(GridAssets.Item(1, I).Value), 0, GridAssets.Item(1, I).Value)) & ")"
                ExecuteBCA("", gStrSql, 0)
                If GridLiabilities.RowCount > I Then
                    gStrSql = "Update TempReportTable set strfield1 = '" & Replace(CStr(IIf(IsDBNull(GridLiabilities.Item(0, I).Value), 0, GridLiabilities.Item(0, I).Value)), "'", "''") & "'" & _
                        ",decfield1 = " & Val(IIf(IsDBNull(GridLiabilities.Item(1, I).Value), 0, GridLiabilities.Item(1, I).Value)) & _
                        " where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & "' and intField1 = " & I
                    ExecuteBCA("", gStrSql, 0)
                End If
            Next
        Else
            For I As Integer = 0 To GridLiabilities.RowCount - 1
                gStrSql = "insert into TempReportTable(SysMark,RepMark,intField1,strField1,decField1,strField2,decField2) " & _
                    " values('" & gMachineName & sysip & "','" & Me.Name & "'," & I & ",'" & Replace(CStr(IIf(IsDBNull(GridLiabilities.Item(0, I).Value), 0, GridLiabilities.Item(0, I).Value)), "'", "''") & _
                    "'," & Val(IIf(IsDBNull(GridLiabilities.Item(1, I).Value), 0, GridLiabilities.Item(1, I).Value)) & ",'" & "',0)"
                ExecuteBCA("", gStrSql, 0)
                If GridAssets.RowCount > I Then
                    gStrSql = "Update TempReportTable set strfield2 = '" & Replace(CStr(IIf(IsDBNull(GridAssets.Item(0, I).Value), 0, GridAssets.Item(0, I).Value)), "'", "''") & "'" & _
                        ",decfield2 = " & Val(IIf(IsDBNull(GridAssets.Item(1, I).Value), 0, GridAssets.Item(1, I).Value)) & _
                        " where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & "' and intField1 = " & I
                    ExecuteBCA("", gStrSql, 0)
                End If
            Next
        End If
        ' Rows whose two amounts are both 0 are dropped, which removes padding and blank lines.
        gStrSql = "delete from TempReportTable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & "' and decField1 = 0 and decField2 = 0"
        ExecuteBCA("C", gStrSql, 0)

        ' Returns True whenever the method finishes.
        Return True
    End Function
    ''' <summary>
    ''' Setting the invoking form also sets mInvoked.
    ''' </summary>
    Public Property InvokingObject() As Form
        Get
            Return mfrm
        End Get
        Set(ByVal ValueSent As Form)
            mfrm = ValueSent
            mInvoked = True
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Fills the asset side from groups under 1 and ledgers with group code 1 that have non-zero
    ''' balances, keeping the stored signs. Groups come first because their mslcd is '' and the sort
    ''' is by mslcd, then code. A copy is added as lds1 table 1, so this must run after
    ''' Liabilityassign creates lds1.
    ''' </summary>
    Private Sub Assetassign()
        gStrSql = "select name,convert(decimal(15,2),balance),code,'G' as type,'' as mslcd,''" &
" from  groupmstbsheet where under=1 and groupmstbsheet.balance<>0 UNION select name,convert(decimal(15,2),netbal),code,'A' as type,slcd as mslcd,''  from acmbal where groupcode = 1 and acmbal.netbal<>0 ORDER BY mslcd,code"
        lds = gClsDA.GetRecordsGrid(gStrSql)
        ' Table 0 gets a fixed name so the copy added next cannot clash with it if both tables
        ' came back under the same name.
        lds1.Tables(0).TableName = "tbl1"
        lds1.Tables.Add(lds.Tables(0).Copy())
        If lds.Tables(0).Rows.Count < 34 Then
            Dim LNoRows = lds.Tables(0).Rows.Count
            For J As Integer = LNoRows To 34
                lds.Tables(0).Rows.Add("")
            Next
        End If
        GridAssets.DataSource = lds.Tables(0)
        ' Column1 is the query's unnamed amount column; padding rows hold null there, and Sum
        ' skips them.
        lblAssets.Text = lds.Tables(0).Compute("Sum(Column1)", "").ToString
        Gridcolor(GridAssets)
    End Sub
    ''' <summary>
    ''' Fills the liability side from groups under 2 and ledgers with group code 2, ordered by code.
    ''' It replaces lds1 with a new DataSet holding an unpadded copy as table 0.
    ''' </summary>
    Private Sub Liabilityassign()
        ' Signs are flipped so credit balances show as positive. Example: -4500 shows 4500, and a
        ' debit of 300 shows -300.
        gStrSql = "select name,convert(decimal(15,2),case when balance<0 then abs(balance) else balance*-1 end),code,'G' as type,'' as mslcd,'' " &
       " from groupmstbsheet where under = 2 and groupmstbsheet.balance<>0 union select name, convert(decimal(15,2),case when netbal<0 then abs(NetBal) else netbal*-1 end) ,code,'A' as type,slcd as mslcd,''" &
       " from  acmbal where groupcode=2 and acmbal.netbal<>0 order by code"
        lds = gClsDA.GetRecordsGrid(gStrSql)
        lds1 = New DataSet()
        lds1.Tables.Add(lds.Tables(0).Copy())
        If lds.Tables(0).Rows.Count < 34 Then
            Dim LNoRows = lds.Tables(0).Rows.Count
            For J As Integer = LNoRows To 34
                lds.Tables(0).Rows.Add("")
            Next
        End If
        GridLiabilities.DataSource = lds.Tables(0)
        lblLiabilities.Text = lds.Tables(0).Compute("Sum(Column1)", "").ToString
        Gridcolor(GridLiabilities)
    End Sub
    ''' <summary>
    ''' Colours rows by column 3: group rows blue, all other rows black, except the -111 and -2
    ''' result rows. Those are dark green if the name contains "C/F" and dark red otherwise, so "NET
    ''' LOSS" is red. The loop stops at the first row with a null type, such as a padding row added
    ''' with a single empty value.
    ''' </summary>
    Public Sub Gridcolor(ByRef LGRID As DataGridView)
        Dim mypattern As String = "C/F"
        Dim myregex As New Regex(mypattern)
        With LGRID
            For I As Integer = 0 To .Rows.Count - 1
                If IsDBNull(.Item(3, I).Value) Then
                    Exit Sub
                ElseIf .Item(3, I).Value = "G" Then
                    .Rows(I).DefaultCellStyle.ForeColor = Color.Blue
                    .Rows(I).DefaultCellStyle.SelectionForeColor = Color.Blue
                ElseIf (.Item(2, I).Value = "-111" Or .Item(2, I).Value = "-2") Then
                    If myregex.IsMatch(CStr(.Item(0, I).Value)) Then
                        .Rows(I).DefaultCellStyle.ForeColor = Color.DarkGreen
                        .Rows(I).DefaultCellStyle.SelectionForeColor = Color.DarkGreen
                    Else
                        .Rows(I).DefaultCellStyle.ForeColor = Color.DarkRed
                        .Rows(I).DefaultCellStyle.SelectionForeColor = Color.DarkRed
                    End If
                Else
                    .Rows(I).DefaultCellStyle.ForeColor = Color.Black
                    .Rows(I).DefaultCellStyle.SelectionForeColor = Color.Black
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Opens a drill-down screen for mGridrow, using the slcd in column 4 and the code in column 2.
    ''' GL rows -111 and -2 open the trial balance for CL or SL. Other rows with a non-zero code and
    ''' an slcd open frmLedger for the picker dates, and anything else returns focus to the grid.
    ''' </summary>
    Private Sub Ledger(ByRef Grid As DataGridView)
        Dim LSLCD As String, LCODE As Long
        On Error GoTo Err
        LSLCD = Grid.Item(4, mGridrow).Value.ToString
        LCODE = Val(Grid.Item(2, mGridrow).Value.ToString)
        If (LSLCD = "GL" And LCODE = -111) Or (LSLCD = "GL" And LCODE = -2) Then
            Dim frmTrial As frmTrialBalance
            frmTrial = frmTrialBalance
            frmTrial.RepType = IIf(LCODE = -111, "CL", "SL")
            ' The trial balance form is handed this form's From picker object itself, so disabling
            ' it there disables it here too.
            frmTrial.dtpFrom = dtpFrom
            frmTrial.dtpFrom.Enabled = False

            ShowForm(frmTrialBalance, Me.MdiParent)
            frmTrial.btnOk.PerformClick()
            Exit Sub
        End If
        If LCODE <> 0 And LSLCD <> "" Then
            frmLedger.pWithValues = True

            frmLedger.dtpFrom.Value = Format(dtpFrom.Value, "dd-MMM-yyyy")
            frmLedger.dtpTo.Value = Format(dtpTo.Value, "dd-MMM-yyyy")
            frmLedger.Code = LCODE
            frmLedger.mSlcd = LSLCD
            frmLedger.Caption = ""
            frmLedger.pInvName = ""

            ShowForm(frmLedger, Me.MdiParent)
        Else
            Grid.Focus()
        End If
        Exit Sub
Err:
        ' Error 364 leaves quietly; since the Select has no other case, every other error also
        ' ends the method without a message.
        Select Case Err.Number
            Case 364
                Exit Sub
        End Select
    End Sub
    Private Sub GridAssets_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridAssets.CellContentClick
    End Sub

    Private Sub dtpTo_GotFocus(sender As Object, e As System.EventArgs) Handles dtpTo.GotFocus
    End Sub

    ''' <summary>
    ''' A validated As On date resets From, and its lower bound, to 1 April of that date's financial
    ''' year.
    ''' </summary>
    Private Sub dtpTo_Validated(sender As Object, e As System.EventArgs) Handles dtpTo.Validated
        mFromDt = "01-Apr-" & FinancialYear(dtpTo.Value)
        dtpFrom.Value = mFromDt
        mDefFromDt = mFromDt
    End Sub

    Private Sub dtpFrom_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles dtpFrom.Validating
        mFromDt = dtpFrom.Value
        ' From must lie between that earliest date (set by Load for the server date until As On is
        ' validated) and As On; otherwise it is reset and focus stays.
        If Date.Compare(dtpFrom.Value, dtpTo.Value) > 0 Or Date.Compare(dtpFrom.Value, mDefFromDt) < 0 Then
            MsgBox("Invalid Date")
            dtpFrom.Value = mDefFromDt
            e.Cancel = True
        End If
    End Sub
End Class
