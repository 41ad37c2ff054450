' Shows a two-sided statement with expenses in one grid and income in the other, filled from group
' and account balance tables, and can print it or open drill-down forms for a chosen row.
' PickDetails fills both grids and keeps running totals in two labels, adding gross and net result
' rows taken from two special balance records. Printing copies both grids, row index by row index,
' into a temporary table keyed by machine mark and form name; the report filters on that key, and
' disposing the form deletes those rows. Key presses and double clicks all route through
' gridKeydown, which expands, collapses or drills into rows.
Imports CrystalDecisions.CrystalReports.Engine

Public Class GridPurchase

    ''' <summary>
    ''' Caption label that Timer1 blinks; the GotFocus handlers point it at the caption of whichever
    ''' grid has focus.
    ''' </summary>
    Dim mObject As Control
    Dim mCode As Long
    Dim mSlcd As String, mAssets As Boolean
    Dim mDtFrom As Date, mDtTo As Date

    ''' <summary>
    ''' Setting the code also empties both total labels, and PickDetails adds onto whatever those
    ''' labels already hold, so set Code before calling PickDetails again.
    ''' </summary>
    Public Property Code() As Long
        Get
            Return mCode
        End Get
        Set(ByVal value As Long)
            mCode = value
            lblIncome.Text = ""
            lblExpenses.Text = ""
        End Set
    End Property
    ''' <summary>
    ''' Slcd, Assets, DtFrom and DtTo are only stored here; gridKeydown passes the dates and the
    ''' Assets flag on to the drill-down forms and uses DtTo in their captions.
    ''' </summary>
    Public Property Slcd() As String
        Get
            Return mSlcd
        End Get
        Set(ByVal value As String)
            mSlcd = value
        End Set
    End Property
    Public Property Assets() As Boolean
        Get
            Return mAssets
        End Get
        Set(ByVal value As Boolean)
            mAssets = value
        End Set
    End Property
    Public Property DtFrom() As Date
        Get
            Return mDtFrom
        End Get
        Set(ByVal value As Date)
            mDtFrom = value
        End Set
    End Property
    Public Property DtTo() As Date
        Get
            Return mDtTo
        End Get
        Set(ByVal value As Date)
            mDtTo = value
        End Set
    End Property

    ''' <summary>
    ''' Enter moves to the next control; ALLGridKeyDown also handles the same KeyDown events and
    ''' marks Enter as suppressed.
    ''' </summary>
    Private Sub AllCtrlKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridExpenses.KeyDown, GridIncome.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Applies layout only and is safe to call after data is loaded, since it keeps row content.
    ''' Columns 2 to 4 hold the code, the slcd and the expansion marker and are shrunk to minimum
    ''' width. RowCount is raised to 34 when lower but never reduced.
    ''' </summary>
    Private Sub InitGrid()

        With GridExpenses
            .ColumnCount = 5
            .RowCount = IIf(.RowCount < 34, 34, .RowCount)
            .Columns(0).HeaderText = "Expenses"
            .Columns(0).Width = 400
            .Columns(1).HeaderText = "Amount"
            .Columns(1).Width = 200
            .Columns(2).Width = .Columns(2).MinimumWidth
            .Columns(3).Width = .Columns(3).MinimumWidth
            .Columns(0).DefaultCellStyle.Font = New Font(GridExpenses.Font, FontStyle.Bold)
            .Columns(1).DefaultCellStyle.Font = New Font(GridExpenses.Font, FontStyle.Bold)
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            .CurrentCell = GridExpenses(0, 0)

        End With
        With GridIncome
            .ColumnCount = 5
            .RowCount = IIf(.RowCount < 34, 34, .RowCount)
            .Columns(0).HeaderText = "Income"
            .Columns(0).Width = 400
            .Columns(1).HeaderText = "Amount"
            .Columns(1).Width = 200
            .Columns(2).Width = .Columns(2).MinimumWidth
            .Columns(3).Width = .Columns(3).MinimumWidth
            .Columns(0).DefaultCellStyle.Font = New Font(GridIncome.Font, FontStyle.Bold)
            .Columns(1).DefaultCellStyle.Font = New Font(GridIncome.Font, FontStyle.Bold)
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            .CurrentCell = GridIncome(0, 0)
        End With
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PickDetails()
    End Sub
    ''' <summary>
    ''' Fills the expenses grid, then the income grid, writing rows from index 0 upward over
    ''' whatever the grids held. Column 2 gets the code, column 3 the slcd ('G' for a group) and
    ''' column 4 an empty marker that gridKeydown uses to track expansion.
    ''' </summary>
    Public Sub PickDetails()
        Dim lDrGrp As SqlClient.SqlDataReader
        Dim lProfit As Double, lLoss As Double
        Dim i As Integer

        GenaralDataProcedures.ShowHideMessage(True, "D", "")

        ' Code -1 holds the profit figure and code -2 the loss figure; if a query returns no row
        ' the value stays 0, and if it returns several the last one read is kept.
        DeclarationAndConnect.gStrSql = "Select balance from groupmstbsheet where code = -1 "
        lDrGrp = DeclarationAndConnect.gClsDA.GetRecords(DeclarationAndConnect.gStrSql)
        Do While lDrGrp.Read = True
            lProfit = lDrGrp("Balance")
        Loop
        lDrGrp.Close()

        DeclarationAndConnect.gStrSql = "Select balance from groupmstbsheet where code = -2 "
        lDrGrp = DeclarationAndConnect.gClsDA.GetRecords(DeclarationAndConnect.gStrSql)
        Do While lDrGrp.Read = True
            lLoss = lDrGrp("Balance")
        Loop
        lDrGrp.Close()
        i = 0

        ' Expense side: groups directly under group 5 plus accounts in group 5, skipping zero
        ' balances. Amounts keep their stored sign.
        DeclarationAndConnect.gStrSql = "select name,Convert(Decimal(15,2),balance) as tempabop,code,'G' as slcd from groupmstbsheet where under = 5 and  balance <> 0 union select name,Convert(Decimal(15,2),netbal),code,slcd from acmbal where groupcode = 5 and netbal <>0 "
        lDrGrp = DeclarationAndConnect.gClsDA.GetRecords(DeclarationAndConnect.gStrSql)
        Do While lDrGrp.Read = True
            GridExpenses.Item(0, i).Value = lDrGrp("Name").ToString
            ' "#0.00" has no thousands separator, so Val can later read the whole number back. For
            ' example, 1234.5 becomes "1234.50".
            GridExpenses.Item(1, i).Value = Format(lDrGrp("TempAbop"), "#0.00")
            GridExpenses.Item(2, i).Value = lDrGrp("Code").ToString
            GridExpenses.Item(3, i).Value = lDrGrp("Slcd").ToString
            GridExpenses.Item(4, i).Value = ""
            i = i + 1
            ' Grows the grid whenever the next free row would be the last one, so a spare row
            ' always remains below the data.
            If i = GridExpenses.RowCount - 1 Then GridExpenses.RowCount = GridExpenses.RowCount + 1
            ' The total is kept as label text and re-read with Val; an empty label reads as 0.
            lblExpenses.Text = Val(lblExpenses.Text) + lDrGrp("TempAbop")
        Loop
        lDrGrp.Close()

        ' A positive value under code -2 is shown on the expense side as a brought-forward gross
        ' loss, tagged with code -2 so Enter opens the trading account.
        If lLoss > 0 Then
            GridExpenses.Item(0, i).Value = "GROSS LOSS (B/F)"
            GridExpenses.Item(1, i).Value = Format(lLoss, "#0.00")
            GridExpenses.Item(2, i).Value = -2
            GridExpenses.Item(3, i).Value = "GL"
            GridExpenses.Item(4, i).Value = ""
            i = i + 1
            If i = GridExpenses.RowCount - 1 Then GridExpenses.RowCount = GridExpenses.RowCount + 1
            lblExpenses.Text = Val(lblExpenses.Text) + lLoss
        End If


        ' A negative value under code -1 appears on the expense side as a carried-forward net
        ' profit, shown as its absolute value.
        If lProfit < 0 Then
            GridExpenses.Item(0, i).Value = "NET PROFIT (C/F)"
            GridExpenses.Item(1, i).Value = Format(Math.Abs(lProfit), "#0.00")
            GridExpenses.Item(2, i).Value = -111
            GridExpenses.Item(3, i).Value = "NP"
            GridExpenses.Item(4, i).Value = ""
            i = i + 1
            If i = GridExpenses.RowCount - 1 Then GridExpenses.RowCount = GridExpenses.RowCount + 1
            lblExpenses.Text = Val(lblExpenses.Text) + Math.Abs(lProfit)
        End If

        ' The income grid starts again from row 0.
        i = 0

        '---------------------------------------------------------------

        DeclarationAndConnect.gStrSql = "select name,case when Netbal<0 then convert(Decimal(15,2),abs(netbal)) else Convert(decimal(15,2),netbal*-1) end as balance,code,slcd from acmbal where groupcode = 6 and netbal<>0 union select name,case when Convert(Decimal(15,2),balance) < 0 then abs(Convert(Decimal(15,2),balance)) else Convert(Decimal(15,2),balance*-1) end,code,'G' from groupmstbsheet where under = 6 and Balance <> 0 "

        ' The income query reverses the sign of the stored balance. A netbal of -1500 shows as
        ' 1500.00 and a netbal of 200 shows as -200.00, so credit balances read as positive
        ' income.
        lDrGrp = DeclarationAndConnect.gClsDA.GetRecords(DeclarationAndConnect.gStrSql)

        Do While lDrGrp.Read = True
            GridIncome.Item(0, i).Value = lDrGrp("Name").ToString
            GridIncome.Item(1, i).Value = Format(lDrGrp("Balance"), "#0.00")
            GridIncome.Item(2, i).Value = lDrGrp("Code").ToString
            GridIncome.Item(3, i).Value = lDrGrp("Slcd").ToString
            GridIncome.Item(4, i).Value = ""
            i = i + 1
            If i = GridIncome.RowCount - 1 Then GridIncome.RowCount = GridIncome.RowCount + 1
            ' Negative income rows lower the income total.
            lblIncome.Text = Val(lblIncome.Text) + lDrGrp("Balance")
        Loop
        lDrGrp.Close()

        ' A negative value under code -2 is the other case of the figure tested above: it appears
        ' on the income side as gross profit, with its absolute value and code -2.
        If lLoss < 0 Then
            GridIncome.Item(0, i).Value = "GROSS PROFIT (B/F)"
            GridIncome.Item(1, i).Value = Format(Math.Abs(lLoss), "#0.00")
            GridIncome.Item(2, i).Value = -2
            GridIncome.Item(3, i).Value = "GP"
            GridIncome.Item(4, i).Value = ""
            i = i + 1
            If i = GridIncome.RowCount - 1 Then GridIncome.RowCount = GridIncome.RowCount + 1
            lblIncome.Text = Val(lblIncome.Text) + Math.Abs(lLoss)
        End If


        ' A positive value under code -1 appears on the income side as a carried-forward net loss.
        If lProfit > 0 Then
            GridIncome.Item(0, i).Value = "NET LOSS (C/F)"
            GridIncome.Item(1, i).Value = Format(lProfit, "#0.00")
            GridIncome.Item(2, i).Value = -111
            GridIncome.Item(3, i).Value = "NL"
            GridIncome.Item(4, i).Value = ""
            i = i + 1
            If i = GridIncome.RowCount - 1 Then GridIncome.RowCount = GridIncome.RowCount + 1
            lblIncome.Text = Val(lblIncome.Text) + lProfit
        End If

        '---------------------------------------------------------------
        lblExpenses.Text = Format(Val(lblExpenses.Text), "#0.00")
        ' Both totals are reformatted only once, at the end, so the running sums are not rounded
        ' along the way.
        lblIncome.Text = Format(Val(lblIncome.Text), "#0.00")
        ' Reapplies the column layout and puts the current cell back at the top of each grid after
        ' filling.
        InitGrid()

        GridExpenses.Focus()
        GenaralDataProcedures.ShowHideMessage(False, "D", "")
        ' Colouring runs after InitGrid so it covers the final rows.
        frmBalanceSheet.Gridcolor(GridIncome)
        frmBalanceSheet.Gridcolor(GridExpenses)

    End Sub

    ''' <summary>
    ''' Printing depends on the grids already being filled; the report reads the temporary rows that
    ''' FillData writes, not the grids.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim lfrmViewRpt As frmViewReport
        '------------------------ Declare Report
        gRPT.FileName = My.Application.Info.DirectoryPath & "\ReportsStnd\" & "BalanceSheet.rpt"

        '------------------------ Show SPlash
        GenaralDataProcedures.ShowHideMessage(True, "R", "")
        btnPrint.Enabled = False

        ' As shown, FillData always returns True; the branch re-enables the button and hides the
        ' message if it ever returns False.
        If FillData() = False Then
            btnPrint.Enabled = True
            GenaralDataProcedures.ShowHideMessage(False, "D", "")
            Exit Sub
        End If
        '-------------------------- Assing DSN
        DeclarationAndConnect.GenDsn()
        ' The selection key (machine name plus sysip, plus form name) must match exactly what
        ' FillData writes. This lets several machines or report forms share TempReportTable.
        gRPT.RecordSelectionFormula = "{TempReportTable.SysMark} = '" & DeclarationAndConnect.gMachineName & DeclarationAndConnect.sysip & "' and {TempReportTable.RepMark} = '" & Me.Name & "'"
        '-------------------------- Assing Company Details
        CType(gRPT.ReportDefinition.ReportObjects.Item("CompName"), TextObject).Text = gCompName
        CType(gRPT.ReportDefinition.ReportObjects.Item("CompAddress"), TextObject).Text = gCompAddress
        CType(gRPT.ReportDefinition.ReportObjects.Item("TelNo"), TextObject).Text = gCompTel
        ' The form's Tag supplies the report caption.
        CType(gRPT.ReportDefinition.ReportObjects.Item("Caption"), TextObject).Text = Me.Tag

        '----------------- New------------------
        gRPT.DataDefinition.FormulaFields.Item("Liabilities").Text = "'EXPENSES'"
        ' The report's "Liabilities" and "Assets" captions are relabelled EXPENSES and INCOME. The
        ' totals go in as quoted formula strings, so they print exactly as the labels show them.
        gRPT.DataDefinition.FormulaFields.Item("Assets").Text = "'INCOME'"
        gRPT.DataDefinition.FormulaFields.Item("atotal").Text = "'" & lblExpenses.Text & "'"
        gRPT.DataDefinition.FormulaFields.Item("ltotal").Text = "'" & lblIncome.Text & "'"
        '----------------------- Viewing Report
        btnPrint.Enabled = True
        ' The viewer form's default instance is used, so a report shown earlier in it is replaced.
        lfrmViewRpt = frmViewReport
        lfrmViewRpt.crvView.ReportSource = gRPT

        GenaralDataProcedures.ShowForm(frmViewReport, Me.MdiParent)

        lfrmViewRpt = Nothing
        '---------------------------------  End New------------------------------------------

        GenaralDataProcedures.ShowHideMessage(False, "D", "")
    End Sub

    ''' <summary>
    ''' Removes this form's temporary report rows, using the same key as FillData, once the form is
    ''' disposed.
    ''' </summary>
    Private Sub frmProfitAndLoss_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        DeclarationAndConnect.gStrSql = "delete from TempReportTable where SysMark = '" & DeclarationAndConnect.gMachineName & DeclarationAndConnect.sysip & "' and RepMark = '" & Me.Name & "'"
        ExecuteBCA("A", DeclarationAndConnect.gStrSql, 0)

    End Sub

    ''' <summary>
    ''' The expenses caption blinks first, matching the grid that InitGrid leaves ready for focus.
    ''' </summary>
    Private Sub frmProfitAndLoss_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mObject = lblExpensesCaption
        InitGrid()
    End Sub

    ''' <summary>
    ''' Blinks the caption of the active grid on each tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        mObject.Visible = Not mObject.Visible
    End Sub

    ''' <summary>
    ''' The other caption is forced visible so it is never left hidden halfway through a blink when
    ''' focus moves. The focused grid also gets the highlight selection colour.
    ''' </summary>
    Private Sub GridIncome_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridIncome.GotFocus
        mObject = lblIncomeCaption
        lblExpensesCaption.Visible = True
        GridIncome.DefaultCellStyle.SelectionBackColor = Color.Moccasin
        GridExpenses.DefaultCellStyle.SelectionBackColor = Color.White
    End Sub

    Private Sub GridExpenses_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridExpenses.GotFocus
        mObject = lblExpensesCaption
        lblIncomeCaption.Visible = True
        GridExpenses.DefaultCellStyle.SelectionBackColor = Color.Moccasin
        GridIncome.DefaultCellStyle.SelectionBackColor = Color.White
    End Sub
    ''' <summary>
    ''' Passes every key to gridKeydown; suppressing Enter keeps the grid from moving down a row as
    ''' well.
    ''' </summary>
    Private Sub ALLGridKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridIncome.KeyDown, GridExpenses.KeyDown

        Dim lobj As DataGridView
        lobj = sender
        gridKeydown(lobj, e.KeyCode)
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Writes one TempReportTable row per grid row index, stored in intField1. The expense side
    ''' goes into strField1/decField1 and the income side into strField2/decField2. Whichever grid
    ''' has more rows drives the inserts, and the shorter grid is merged in by updates matched on
    ''' intField1.
    ''' </summary>
    Private Function FillData() As Boolean
        Dim i As Integer
        Dim MaxRows As Integer

        ' Opens the connection first if needed, then clears this form's rows from any earlier
        ' print so indexes do not repeat.
        If DeclarationAndConnect.db.State = ConnectionState.Closed Then DeclarationAndConnect.Connect()
        DeclarationAndConnect.gStrSql = "delete from TempReportTable where SysMark = '" & DeclarationAndConnect.gMachineName & DeclarationAndConnect.sysip & "' and RepMark = '" & Me.Name & "'"
        ExecuteBCA("B", DeclarationAndConnect.gStrSql, 0)

        ' The income grid is longer here, so the IIf below always picks its RowCount. For example,
        ' with 36 income rows and 35 expense rows, indexes 0 to 35 are inserted from income, and
        ' indexes 0 to 34 are then updated with expenses.
        If GridIncome.RowCount > GridExpenses.RowCount Then
            MaxRows = CInt(IIf(GridExpenses.RowCount > GridIncome.RowCount, GridExpenses.RowCount, GridIncome.RowCount) - 1)
            For i = 0 To MaxRows
                DeclarationAndConnect.gStrSql = "insert into TempReportTable(SysMark,RepMark,intField1,strField1,decField1,strField2,decField2) " & _
                                " values('" & DeclarationAndConnect.gMachineName & DeclarationAndConnect.sysip & "','" & Me.Name & "'," & i & ",'',0,'" & Replace(IIf(IsDBNull(GridIncome.Item(0, i).Value) = True, "", GridIncome.Item(0, i).Value), "'", "''") & " ',"
                DeclarationAndConnect.gStrSql = DeclarationAndConnect.gStrSql & Val(IIf(IsDBNull(GridIncome.Item(1, i).Value) = True, 0, GridIncome.Item(1, i).Value)) & ")"
                ExecuteBCA("", DeclarationAndConnect.gStrSql, 0)

                ' Income rows beyond the end of the expenses grid keep the empty left side written
                ' by the insert.
                If GridExpenses.RowCount > i Then

                    DeclarationAndConnect.gStrSql = "Update TempReportTable set strfield1 = '" & Replace(IIf(IsDBNull(GridExpenses.Item(0, i).Value) = True, 0, GridExpenses.Item(0, i).Value), "'", "''") & "',decfield1 = " & Val(IIf(IsDBNull(GridExpenses.Item(1, i).Value) = True, 0, GridExpenses.Item(1, i).Value)) & " where SysMark = '" & DeclarationAndConnect.gMachineName & DeclarationAndConnect.sysip & "' and RepMark = '" & Me.Name & "' and intField1 = " & i
                    ExecuteBCA("", DeclarationAndConnect.gStrSql, 0)

                End If

            Next
        Else
            ' This branch also covers grids of equal length, with expenses driving the inserts.
            MaxRows = GridExpenses.RowCount - 1
            For i = 0 To MaxRows
                DeclarationAndConnect.gStrSql = "insert into TempReportTable(SysMark,RepMark,intField1,strField1,decField1,strField2,decField2) " & _
                                " values('" & DeclarationAndConnect.gMachineName & DeclarationAndConnect.sysip & "','" & Me.Name & "'," & i & ",'" & Replace(IIf(IsDBNull(GridExpenses.Item(0, i).Value) = True, 0, GridExpenses.Item(0, i).Value), "'", "''") & "'," & Val(IIf(IsDBNull(GridExpenses.Item(1, i).Value) = True, 0, GridExpenses.Item(1, i).Value)) & ",'" & "',0)"
                ExecuteBCA("", DeclarationAndConnect.gStrSql, 0)

                ' Expense rows beyond the end of the income grid keep the empty right side written
                ' by the insert.
                If GridIncome.RowCount > i Then

                    DeclarationAndConnect.gStrSql = "Update TempReportTable set strfield2 = '" & Replace(IIf(IsDBNull(GridIncome.Item(0, i).Value) = True, 0, GridIncome.Item(0, i).Value), "'", "''") & "',decfield2 = " & Val(IIf(IsDBNull(GridIncome.Item(1, i).Value) = True, 0, GridIncome.Item(1, i).Value)) & " where SysMark = '" & DeclarationAndConnect.gMachineName & DeclarationAndConnect.sysip & "' and RepMark = '" & Me.Name & "' and intField1 = " & i
                    ExecuteBCA("", DeclarationAndConnect.gStrSql, 0)

                End If
            Next
        End If
        ' Drops rows with a zero amount on both sides, which removes the blank padding rows that
        ' keep each grid at 34 or more rows.
        DeclarationAndConnect.gStrSql = "delete from TempReportTable where SysMark = '" & DeclarationAndConnect.gMachineName & DeclarationAndConnect.sysip & "' and RepMark = '" & Me.Name & "' and decField1 = 0 and decField2 = 0"
        ExecuteBCA("C", DeclarationAndConnect.gStrSql, 0)

        Return True
    End Function

    ''' <summary>
    ''' F7 prints, Enter drills into the current row, Add expands a row and Subtract collapses it.
    ''' Enter decides by the row's code and slcd columns, so the rows PickDetails adds for gross and
    ''' net results follow the same paths as data rows.
    ''' </summary>
    Private Sub gridKeydown(ByVal lobj As DataGridView, ByVal Keycode As System.Windows.Forms.Keys)
        Dim lchrLen As String
        Dim lintRow As Integer
        Dim lIntDetailRowLoop As Integer
        Select Case Keycode
            Case Keys.F7
                btnPrint.PerformClick()
            Case Keys.Enter
                ' Blank padding rows have no slcd, so Enter does nothing on them.
                If lobj.Item(3, lobj.CurrentRow.Index).Value = Nothing Then Exit Sub
                ' Code -2 marks the gross profit or loss row, which opens the trading account
                ' form. That form is shown first and filled afterwards.
                If lobj.Item(2, lobj.CurrentRow.Index).Value = -2 Then
                    With frmTradingAc
                        .lblAsOn.Text = "Trading A/c As On " & DtTo.DayOfWeek.ToString & " " & Format(DtTo, "MMM dd yyyy")
                        .Code = lobj.Item(2, lobj.CurrentRow.Index).Value
                        .Slcd = "G"
                        .DtFrom = DtFrom
                        .DtTo = DtTo.Date
                        .Assets = Assets
                        .MdiParent = MainScreen
                        .Show()
                        .PickDetails()
                        .btnClose.Text = "<< Back"
                    End With
                ElseIf lobj.Item(3, lobj.CurrentRow.Index).Value.ToString = "G" Then
                    ' Each group drill-down creates a new form instance, so several groups can be
                    ' open at once.
                    Dim lFrmGrpView As New frmGroupDisplay
                    With lFrmGrpView
                        .lblGroup.Text = Trim(lobj.Item(0, lobj.CurrentRow.Index).Value).ToUpper
                        ' The parent label is the focused grid's caption with its first three
                        ' characters dropped.
                        .lblUnder.Text = Mid(IIf(lobj.Name = GridExpenses.Name, lblExpensesCaption.Text, lblIncomeCaption.Text), 4).ToUpper()
                        .lblTillDate.Text = Format(CDate(DtTo), "dd-MMM-yyyy")
                        .Code = lobj.Item(2, lobj.CurrentRow.Index).Value
                        .Slcd = "G"
                        .DtFrom = DtFrom
                        .DtTo = DtTo
                        ' Expense amounts above zero and income amounts below zero go on the debit
                        ' side, and the rest go on the credit side. For example, expense 500 gives
                        ' debit 500.00, income -200 gives debit 200.00, and income 1500 gives
                        ' credit 1500.00.
                        If (lobj.Name = GridExpenses.Name And lobj.Item(1, lobj.CurrentRow.Index).Value > 0) Or (lobj.Name = GridIncome.Name And lobj.Item(1, lobj.CurrentRow.Index).Value < 0) Then
                            .lblGroupDebit.Text = Format(Math.Abs(Val(lobj.Item(1, lobj.CurrentRow.Index).Value)), "#0.00")
                        Else
                            .lblGroupCredit.Text = Format(Math.Abs(Val(lobj.Item(1, lobj.CurrentRow.Index).Value)), "#0.00")
                        End If
                        ' Income rows are passed with Assets set to True and expense rows with
                        ' False. RetGroupDetails runs before Show, so the form opens already
                        ' filled.
                        .Assets = (lobj.Name = GridIncome.Name)
                        .RetGroupDetails()
                        .MdiParent = MainScreen
                        .Show()
                    End With
                ElseIf lobj.Item(3, lobj.CurrentRow.Index).Value <> "" Then
                    ' Any other row with a non-empty slcd is treated as an account and opens the
                    ' shared monthly ledger form with the account's own slcd.
                    With frmMonthyLedger
                        .lblLedger.Text = Trim(lobj.Item(0, lobj.CurrentRow.Index).Value).ToUpper
                        ' The ledger's parent label takes the grid's Text, unlike the group view,
                        ' which uses the caption label.
                        .lblUnder.Text = lobj.Text
                        .lblTillDate.Text = Format(CDate(DtTo), "dd-MMM-yyyy")
                        .Code = lobj.Item(2, lobj.CurrentRow.Index).Value
                        .Slcd = lobj.Item(3, lobj.CurrentRow.Index).Value
                        .DtFrom = DtFrom
                        .DtTo = DtTo
                        ' The amount is column 1 (column 2 is the code), on its side as for a group above.
                        If (lobj.Name = GridExpenses.Name And lobj.Item(1, lobj.CurrentRow.Index).Value > 0) Or (lobj.Name = GridIncome.Name And lobj.Item(1, lobj.CurrentRow.Index).Value < 0) Then
                            .lblGroupDebit.Text = Format(Math.Abs(Val(lobj.Item(1, lobj.CurrentRow.Index).Value)), "#0.00")
                        Else
                            .lblGroupCredit.Text = Format(Math.Abs(Val(lobj.Item(1, lobj.CurrentRow.Index).Value)), "#0.00")
                        End If
                        .PickDetails()
                        .MdiParent = MainScreen
                        .Show()
                    End With
                End If

            ' A non-empty column 4 means the row is already expanded, so a second Add is ignored.
            ' After ExpandGrid, the layout and colours are reapplied to both grids.
            Case Keys.Add
                With lobj
                    If .Item(4, .CurrentRow.Index).Value <> "" Then Exit Sub
                    GeneralProcedures.ExpandGrid(lobj)
                    InitGrid()
                    Call frmBalanceSheet.Gridcolor(GridIncome)
                    Call frmBalanceSheet.Gridcolor(GridExpenses)
                End With

            ' Collapsing works only on a row marked as expanded. It clears the marker, then
            ' removes rows below it for as long as their name has more leading spaces than this
            ' row's name. For example, a row with no indent removes every following row indented
            ' by 2 or more spaces.
            Case Keys.Subtract
                lIntDetailRowLoop = lobj.CurrentRow.Index
                If lobj.Item(4, lobj.CurrentRow.Index).Value = "" Then Exit Sub
                lobj.Item(4, lobj.CurrentRow.Index).Value = ""
                lchrLen = Len(lobj.Item(0, lIntDetailRowLoop).Value.ToString) - Len(LTrim(lobj.Item(0, lIntDetailRowLoop).Value.ToString))
                lintRow = lobj.CurrentRow.Index + 1
                ' RemoveAt shifts the later rows up, so the row index is recomputed from the
                ' current row after each removal.
                Do While Len(lobj.Item(0, lintRow).Value.ToString) - Len(LTrim(lobj.Item(0, lintRow).Value.ToString)) > lchrLen
                    lobj.Rows.RemoveAt(lintRow)
                    lintRow = lobj.CurrentRow.Index + 1
                Loop
        End Select
    End Sub

    ''' <summary>
    ''' Double-clicking a group row toggles it: it expands if column 4 is empty and collapses
    ''' otherwise. Any other row is drilled into as if Enter were pressed.
    ''' </summary>
    Private Sub GridExpenses_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridExpenses.DoubleClick, GridIncome.DoubleClick
        Dim lobj As DataGridView
        lobj = sender
        With lobj
            If .Item(4, .CurrentRow.Index).Value = "" And .Item(3, .CurrentRow.Index).Value = "G" Then
                gridKeydown(lobj, Keys.Add)
            ElseIf .Item(4, .CurrentRow.Index).Value <> "" And .Item(3, .CurrentRow.Index).Value = "G" Then
                gridKeydown(lobj, Keys.Subtract)
            Else
                gridKeydown(lobj, Keys.Enter)
            End If
        End With
    End Sub

End Class
