' Builds a two-sided trading account view. PickDetails reads group 3 balances into the purchase
' grid and sign-flipped group 4 balances into the sale grid, and sums each side into its total
' label. It then adds the gross profit or loss carried under code -2 of groupmstbsheet. Columns 2
' and 3 of each row keep the code and sub-ledger code, which GridKeydown uses on Enter to open a
' ledger or a group display for the DtFrom–DtTo range, while column 4 marks expanded rows for
' Add/Subtract. Printing copies both grids side by side into TempReportTable, keyed by machine and
' form name, and those rows are deleted again when the form is disposed.
Imports System.Data.SqlClient

Public Class frmTradingAc
    ''' <summary>
    ''' Label that Timer1 blinks; it starts as the purchase caption and the GotFocus handlers switch
    ''' it to the caption of the grid that last took focus.
    ''' </summary>
    Private mObject As Control
    Private mCode As Long
    Private mSlcd As String
    Private mAssets As Boolean
    Private mDtFrom As Date
    Private mDtTo As Date

    ''' <summary>
    ''' The setter empties both total labels because PickDetails adds each balance onto Val(label
    ''' text); Val of an empty text is 0, so a new load starts its sums from zero instead of from
    ''' the previous totals.
    ''' </summary>
    Public Property Code() As Long
        Get
            Code = mCode
        End Get
        Set(ByVal value As Long)
            mCode = value
            lblSale.Text = ""
            lblPurchase.Text = ""
        End Set
    End Property

    Public Property Slcd() As String
        Get
            Slcd = mSlcd
        End Get
        Set(ByVal value As String)
            mSlcd = value
        End Set
    End Property

    Public Property Assets() As Boolean
        Get
            Assets = mAssets
        End Get
        Set(ByVal value As Boolean)
            mAssets = value
        End Set
    End Property

    ''' <summary>
    ''' DtFrom and DtTo are not used for the queries here; GridKeydown hands them to the ledger and
    ''' group display forms it opens.
    ''' </summary>
    Public Property DtFrom() As Date
        Get
            DtFrom = mDtFrom
        End Get
        Set(ByVal value As Date)
            mDtFrom = value
        End Set
    End Property

    Public Property DtTo() As Date
        Get
            DtTo = mDtTo
        End Get
        Set(ByVal value As Date)
            mDtTo = value
        End Set
    End Property

    Private Sub AllCtrlKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Turns Enter into Tab so focus moves to the next control.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub InitGrid()
        With Gridpurchase
            .ColumnCount = 5
            ' Row count only grows. A grid with 10 rows becomes 34, while one already filled to 40
            ' rows keeps 40, so calling InitGrid again after PickDetails does not cut off loaded
            ' rows.
            .RowCount = IIf(.RowCount < 34, 34, .RowCount)
            .Columns(0).HeaderText = "Purchase & Direct Expenses"
            .Columns(0).Width = 400
            .Columns(1).HeaderText = "Amount"
            .Columns(1).Width = 200
            ' Columns 2 and 3 carry the code and sub-ledger code that Enter uses. The minimum
            ' width (Windows clamps a width of 0 to it, Mono refuses 0) keeps them nearly off screen.
            .Columns(2).Width = .Columns(2).MinimumWidth
            .Columns(3).Width = .Columns(3).MinimumWidth
            .Columns(0).DefaultCellStyle.Font = New Font(Gridpurchase.Font, FontStyle.Bold)
            .Columns(1).DefaultCellStyle.Font = New Font(Gridpurchase.Font, FontStyle.Bold)
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            ' Moves the current cell back to the top-left, which also happens when InitGrid runs
            ' at the end of PickDetails.
            .CurrentCell = Gridpurchase(0, 0)
        End With
        With GridSale
            .ColumnCount = 5
            .RowCount = IIf(.RowCount < 34, 34, .RowCount)
            .Columns(0).HeaderText = "Sale & Direct Income"
            .Columns(0).Width = 400
            .Columns(1).HeaderText = "Amount"
            .Columns(1).Width = 200
            .Columns(2).Width = .Columns(2).MinimumWidth
            .Columns(3).Width = .Columns(3).MinimumWidth
            .Columns(0).DefaultCellStyle.Font = New Font(GridSale.Font, FontStyle.Bold)
            .Columns(1).DefaultCellStyle.Font = New Font(GridSale.Font, FontStyle.Bold)
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            .CurrentCell = GridSale(0, 0)
        End With
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PickDetails()
    End Sub

    ''' <summary>
    ''' Writes rows by index into the grids, so InitGrid must already have created them (done at
    ''' load). The totals must start empty (done by the Code setter), because this method only adds
    ''' onto the label values.
    ''' </summary>
    Public Sub PickDetails()
        Dim lrsTemp As SqlDataReader
        Dim lnTransfer As Double
        Dim lnRowNo As Integer

        ShowHideMessage(True, "D", "")
        ' When several rows match, the last one read wins; when none match, lnTransfer stays 0 and
        ' neither gross line is added below.
        gStrSql = "Select balance from groupmstbsheet where code = -2 "
        lrsTemp = gClsDA.GetRecords(gStrSql)
        Do While lrsTemp.Read
            lnTransfer = lrsTemp!Balance
        Loop
        lrsTemp.Close()

        lnRowNo = 0
        ' Combines sub-groups from the group master (tagged 'G' as sub-ledger code) with accounts
        ' of the group, skipping zero balances.
        gStrSql = "Select name,balance as Balance,code,'G' as slcd from groupmstbsheet where under = 3 and balance <> 0 union " & _
                    "Select name,netbal as Balance,code,slcd from acmbal where groupcode = 3 and netbal <> 0 order by slcd "
        lrsTemp = gClsDA.GetRecords(gStrSql)

        Do While lrsTemp.Read
            Gridpurchase(0, lnRowNo).Value = lrsTemp!Name.ToString
            Gridpurchase(1, lnRowNo).Value = Format(lrsTemp!Balance, "#0.00")
            Gridpurchase(2, lnRowNo).Value = lrsTemp!Code.ToString
            Gridpurchase(3, lnRowNo).Value = lrsTemp!SLcd.ToString
            Gridpurchase(4, lnRowNo).Value = ""
            lnRowNo = lnRowNo + 1
            ' Keeps one spare empty row at the bottom. With 34 rows, writing row 32 makes lnRowNo
            ' 33 = 34 - 1, so the grid grows to 35 rows.
            If lnRowNo = Gridpurchase.RowCount - 1 Then Gridpurchase.RowCount = Gridpurchase.RowCount + 1
            ' Running total kept as label text; it is formatted to two decimals only at the end.
            lblPurchase.Text = Val(lblPurchase.Text) + lrsTemp!Balance
        Loop
        lrsTemp.Close()

        ' Balances are negated so that credit balances, stored as negatives, show as positive
        ' amounts; a balance of -750 appears as 750.00.
        gStrSql = "Select name,-balance as Balance,code,'G' as slcd from groupmstbsheet where under = 4 and balance <> 0 union " & _
                    "Select name,-netbal as Balance,code,slcd from acmbal where groupcode = 4 and netbal <> 0 order by slcd"
        lrsTemp = gClsDA.GetRecords(gStrSql)

        Do While lrsTemp.Read
            GridSale(0, lnRowNo).Value = lrsTemp!Name.ToString
            GridSale(1, lnRowNo).Value = Format(lrsTemp!Balance, "#0.00")
            GridSale(2, lnRowNo).Value = lrsTemp!Code.ToString
            GridSale(3, lnRowNo).Value = lrsTemp!SLcd.ToString
            GridSale(4, lnRowNo).Value = ""
            lnRowNo = lnRowNo + 1
            If lnRowNo = GridSale.RowCount - 1 Then GridSale.RowCount = GridSale.RowCount + 1
            lblSale.Text = Val(lblSale.Text) + lrsTemp!Balance
        Loop
        lrsTemp.Close()

        ' A negative transfer is placed as gross profit on the purchase side, and a positive one
        ' as gross loss on the sale side. In both cases the absolute amount is shown and added to
        ' that side's total: -1200 gives GROSS PROFIT (C/F) 1200.00. Column 2 gets -2, the source
        ' code of the figure.
        If lnTransfer < 0 Then
            Gridpurchase(0, lnRowNo).Value = "GROSS PROFIT (C/F)"
            Gridpurchase(1, lnRowNo).Value = Format(Math.Abs(lnTransfer), "#0.00")
            Gridpurchase(2, lnRowNo).Value = -2
            lnRowNo = lnRowNo + 1
            If lnRowNo = Gridpurchase.RowCount - 1 Then Gridpurchase.RowCount = Gridpurchase.RowCount + 1
            lblPurchase.Text = Val(lblPurchase.Text) + Math.Abs(lnTransfer)
        End If
        lnRowNo = 0
        If lnTransfer > 0 Then
            GridSale(0, lnRowNo).Value = "GROSS LOSS (C/F)"
            GridSale(1, lnRowNo).Value = Format(Math.Abs(lnTransfer), "#0.00")
            GridSale(2, lnRowNo).Value = -2
            lnRowNo = lnRowNo + 1
            If lnRowNo = GridSale.RowCount - 1 Then GridSale.RowCount = GridSale.RowCount + 1
            lblSale.Text = Val(lblSale.Text) + Math.Abs(lnTransfer)
        End If
        ' Formatting the total labels here, after all additions, turns a sum such as 1234.5 into
        ' 1234.50.
        lblPurchase.Text = Format(Val(lblPurchase.Text), "#0.00")
        lblSale.Text = Format(Val(lblSale.Text), "#0.00")


        ' Reapplies headers, widths and fonts. Rows written above are kept because InitGrid never
        ' lowers the row count.
        InitGrid()
        frmBalanceSheet.Gridcolor(GridSale)
        frmBalanceSheet.Gridcolor(Gridpurchase)
        Gridpurchase.Focus()

        ShowHideMessage(False, "D", "")
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        gRPT.FileName = My.Application.Info.DirectoryPath & "\ReportsStnd\BalanceSheet.rpt"
        ShowHideMessage(True, "R", "")
        ' The button stays disabled while the temp table is filled, so a second click cannot start
        ' another fill; each exit path enables it again.
        btnPrint.Enabled = False

        ' On failure, the busy message is hidden and printing stops before the report is set up.
        If Not FillData() Then
            btnPrint.Enabled = True
            ShowHideMessage(False, "D", "")
            Exit Sub
        End If

        GenDsn()
        ' Limits the report to the temp rows that FillData wrote for this machine and this form.
        gRPT.RecordSelectionFormula = "{TempReportTable.SysMark} = '" & gMachineName & sysip & "' and " & _
                                     "{TempReportTable.RepMark} = '" & Me.Name & "'"
        CType(gRPT.ReportDefinition.ReportObjects("CompName"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = gCompName
        CType(gRPT.ReportDefinition.ReportObjects("CompAddress"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = gCompAddress
        CType(gRPT.ReportDefinition.ReportObjects("TelNo"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = gCompTel
        CType(gRPT.ReportDefinition.ReportObjects("Caption"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = lblAsOn.Text

        gRPT.DataDefinition.FormulaFields("Liabilities").Text = "'PURCHASE & DIRECT EXPENSES'"
        gRPT.DataDefinition.FormulaFields("Assets").Text = "'SALE & DIRECT INCOME'"
        ' The totals go in as quoted strings because the formula fields take text literals.
        gRPT.DataDefinition.FormulaFields("atotal").Text = "'" & lblPurchase.Text & "'"
        gRPT.DataDefinition.FormulaFields("ltotal").Text = "'" & lblSale.Text & "'"


        btnPrint.Enabled = True
        With frmViewReport
            .crvView.ReportSource = gRPT
            ShowForm(frmViewReport, Me.MdiParent)
        End With

        ShowHideMessage(False, "D", "")
    End Sub

    Private Sub frmTradingAc_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Removes this form's temp report rows, using the same machine and form key that FillData
        ' and the report filter use.
        gStrSql = "delete from TempReportTable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & "'"
        ExecuteBCA("A", gStrSql, 0)
    End Sub

    Private Sub frmTradingAc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mObject = lblPurchaseCaption

        InitGrid()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Blinks the caption of the active grid.
        mObject.Visible = Not mObject.Visible
    End Sub

    Private Sub Gridpurchase_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
                                        Handles Gridpurchase.DoubleClick, GridSale.DoubleClick
        Dim lobj As DataGridView

        lobj = sender
        With lobj
            ' An empty column 4 means the row is not expanded, so a double-click expands it;
            ' otherwise it collapses.
            If .Item(4, .CurrentRow.Index).Value = "" Then
                GridKeydown(lobj, Keys.Add)
            Else
                GridKeydown(lobj, Keys.Subtract)
            End If
        End With
    End Sub

    Private Sub GridPurchase_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gridpurchase.GotFocus
        mObject = lblPurchaseCaption
        ' Only the focused grid shows a visible selection colour; the other grid's selection is
        ' set to white.
        GridSale.DefaultCellStyle.SelectionBackColor = Color.White
        Gridpurchase.DefaultCellStyle.SelectionBackColor = Color.Moccasin
    End Sub

    Private Sub GridSale_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridSale.GotFocus
        mObject = lblSaleCaption
        Gridpurchase.DefaultCellStyle.SelectionBackColor = Color.White
        GridSale.DefaultCellStyle.SelectionBackColor = Color.Moccasin
    End Sub

    Private Sub ALLGridKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Gridpurchase.KeyDown, GridSale.KeyDown
        Dim lobj As DataGridView

        lobj = sender
        GridKeydown(lobj, e.KeyCode)
        ' Suppressing Enter stops the grid's default move to the next row, so the current row
        ' stays on the one just opened.
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True
    End Sub

    Private Sub GridKeydown(ByVal lobj As DataGridView, ByVal Keycode As System.Windows.Forms.Keys)
        Dim lfrmGroup As frmGroupDisplay
        Dim lintI As Integer
        Dim lSpace As String


        Select Case Keycode
            Case Keys.F7
                btnPrint.PerformClick()
            Case Keys.Enter
                ' Codes below 1 open the ledger, but only when a sub-ledger code is present; such
                ' a row with an empty column 3 does nothing. Codes of 1 or more open a group
                ' display.
                If lobj(2, lobj.CurrentRow.Index).Value < 1 Then
                    If lobj(3, lobj.CurrentRow.Index).Value <> "" Then
                        With frmLedger
                            .Code = Val(lobj.CurrentRow.Cells(2).Value.ToString)
                            .mSlcd = Trim(lobj.CurrentRow.Cells(3).Value.ToString)
                            .Caption = Trim(lobj.CurrentRow.Cells(0).Value.ToString)
                            .Type = ""
                            .pWithValues = True
                            .MdiParent = MainScreen

                            .dtpFrom.Value = DtFrom
                            .dtpTo.Value = DtTo
                            .Show()
                        End With
                    End If
                Else
                    lfrmGroup = New frmGroupDisplay
                    With lfrmGroup
                        .lblGroup.Text = Trim(lobj(0, lobj.CurrentRow.Index).Value).ToUpper

                        ' Mid from position 4 drops the first three characters of the caption of
                        ' the grid the row came from.
                        .lblUnder.Text = Mid(IIf(lobj.Name = Gridpurchase.Name, lblPurchaseCaption.Text, lblSaleCaption.Text), 4).ToUpper

                        .lblTillDate.Text = Format(DtTo, "dd-MMM-yyyy")
                        .Code = lobj(2, lobj.CurrentRow.Index).Value
                        .Slcd = "G"

                        .DtFrom = DtFrom
                        .DtTo = DtTo

                        ' Chooses the debit or credit side. A purchase row of 500 goes to debit,
                        ' while a sale row of 500 goes to credit; a negative sale row of -500 goes
                        ' to debit as 500.00.
                        If (lobj.Name = Gridpurchase.Name And lobj(1, lobj.CurrentRow.Index).Value > 0) Or _
                            (lobj.Name = GridSale.Name And lobj(1, lobj.CurrentRow.Index).Value < 0) Then
                            .lblGroupDebit.Text = Format(Math.Abs(Val(lobj(1, lobj.CurrentRow.Index).Value)), "#0.00")
                        Else
                            .lblGroupCredit.Text = Format(Math.Abs(Val(lobj(1, lobj.CurrentRow.Index).Value)), "#0.00")
                        End If
                        ' True only for rows taken from the sale grid.
                        .Assets = lobj.Name = GridSale.Name
                        ' Called only after Code, Slcd, the date range and the amount are
                        ' assigned.
                        .RetGroupDetails()
                        .MdiParent = MainScreen
                        .Show()
                    End With
                End If
            Case Keys.Add
                With lobj
                    ' Add does nothing on rows already marked as expanded.
                    If .Item(4, .CurrentRow.Index).Value <> "" Then Exit Sub
                    ExpandGrid(lobj)
                End With
            Case Keys.Subtract

                ' Collapse works by indentation. The leading-space count of the current row's name
                ' is taken, then each following row indented deeper is removed. For a row "  Cash"
                ' (2 spaces), the next rows with 4 spaces are removed until a row with 2 or fewer
                ' spaces is reached.
                lintI = lobj.CurrentRow.Index
                If lobj(4, lobj.CurrentRow.Index).Value = "" Then Exit Sub
                lobj(4, lobj.CurrentRow.Index).Value = ""
                lSpace = Len(lobj(0, lintI).Value.ToString) - Len(LTrim(lobj(0, lintI).Value.ToString))
                lintI = lobj.CurrentRow.Index + 1
                Do While Not ((Len(lobj(0, lintI).Value.ToString) - Len(LTrim(lobj(0, lintI).Value.ToString))) <= lSpace)
                    lobj.Rows.RemoveAt(lintI)
                    ' The next row is always read at current index + 1, because each removal
                    ' shifts the rows below up by one.
                    lintI = lobj.CurrentRow.Index + 1
                Loop
        End Select
    End Sub

    ''' <summary>
    ''' Fills TempReportTable with one row per grid index (intField1). The purchase side goes in
    ''' strField1/decField1 and the sale side in strField2/decField2, so the report prints both
    ''' sides line by line.
    ''' </summary>
    Private Function FillData() As Boolean
        Dim lRowNo As Integer

        FillData = False

        If db.State = ConnectionState.Closed Then Connect()

        ' Clears this form's earlier rows first, so a repeated print does not duplicate lines.
        gStrSql = "delete from TempReportTable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & "'"
        ExecuteBCA("B", gStrSql, 0)

        ' The loop runs over the longer grid, so every index of both grids gets a temp row; the
        ' shorter grid is then merged in by update.
        If GridSale.RowCount > Gridpurchase.RowCount Then
            For lRowNo = 0 To GridSale.RowCount - 1
                ' Inserts the sale side with an empty purchase side; a single quote in a name is
                ' doubled to keep the SQL literal valid.
                gStrSql = "insert into TempReportTable(SysMark,RepMark,intField1,strField1,decField1,strField2,decField2) " & _
                             " values('" & gMachineName & sysip & "','" & Me.Name & "'," & lRowNo & ",'',0,'" & _
                             Replace(CStr(IIf(IsDBNull(GridSale(0, lRowNo).Value), "", GridSale(0, lRowNo).Value)), "'", "''") & " ',"
                gStrSql = gStrSql & Val(IIf(IsDBNull(GridSale(1, lRowNo).Value), 0, GridSale(1, lRowNo).Value)) & ")"
                ExecuteBCA("", gStrSql, 0)

                ' Fills the purchase side of the row just inserted, matched by intField1, only
                ' where the purchase grid has that index.
                If Gridpurchase.RowCount > lRowNo Then

                    gStrSql = "Update TempReportTable set strfield1 = '" & _
                                             Replace(CStr(IIf(IsDBNull(Gridpurchase(0, lRowNo).Value), 0, Gridpurchase(0, lRowNo).Value)), "'", "''") & "',"
                    gStrSql = gStrSql & "decfield1 = " & _
                              Val(IIf(IsDBNull(Gridpurchase(1, lRowNo).Value), 0, Gridpurchase(1, lRowNo).Value)) & _
                              " where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & _
                              "' and intField1 = " & lRowNo
                    ExecuteBCA("", gStrSql, 0)
                End If
            Next
        Else
            For lRowNo = 0 To Gridpurchase.RowCount - 1
                gStrSql = "insert into TempReportTable(SysMark,RepMark,intField1,strField1,decField1,strField2,decField2) " & _
                            " values('" & gMachineName & sysip & "','" & Me.Name & "'," & lRowNo & ",'" & _
                            Replace(CStr(IIf(IsDBNull(Gridpurchase(0, lRowNo).Value), 0, Gridpurchase(0, lRowNo).Value)), "'", "''") & "',"
                gStrSql = gStrSql & Val(IIf(IsDBNull(Gridpurchase(1, lRowNo).Value), 0, Gridpurchase(1, lRowNo).Value)) & ",'" & _
                            "',0)"
                ExecuteBCA("", gStrSql, 0)

                ' Same merge in the other direction: the sale side of a row is filled only where
                ' the sale grid reaches that index.
                If GridSale.RowCount > lRowNo Then

                    gStrSql = "Update TempReportTable set strfield2 = '" & _
                                             Replace(CStr(IIf(IsDBNull(GridSale(0, lRowNo).Value), 0, GridSale(0, lRowNo).Value)), "'", "''") & "',"
                    gStrSql = gStrSql & "decfield2 = " & _
                              Val(IIf(IsDBNull(GridSale(1, lRowNo).Value), 0, GridSale(1, lRowNo).Value)) & _
                              " where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & _
                              "' and intField1 = " & lRowNo
                    ExecuteBCA("", gStrSql, 0)
                End If
            Next
        End If
        ' Drops rows where both amounts are zero, which removes the blank padding rows of the
        ' grids from the report.
        gStrSql = "delete from TempReportTable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & _
                              "' and decField1 = 0 and decField2 = 0"
        ExecuteBCA("C", gStrSql, 0)
        ' Returns True whenever the fill runs to the end; btnPrint_Click checks the result before
        ' building the report.
        Return True
    End Function

    Private mfrm As Form
    Private mInvoked As Boolean

    ''' <summary>
    ''' Assigning a form here also sets mInvoked to True.
    ''' </summary>
    Public Property InvokingObject() As Form
        Get
            InvokingObject = mfrm
        End Get
        Set(ByVal value As Form)
            mfrm = value
            mInvoked = True
        End Set
    End Property
End Class
