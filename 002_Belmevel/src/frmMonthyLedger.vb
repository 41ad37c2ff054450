''' <summary>
''' Shows one account's debits, credits and running balance month by month from April to March, with
''' a bar graph of that balance. A caller sets Code, Slcd, DtFrom and DtTo, then calls PickDetails.
''' PickDetails builds the grid, reads the opening balance and sums the Trn rows per month. It then
''' runs SetTotals and SetGraph in that order, because the graph is scaled to the largest balance
''' that SetTotals finds. The hidden sixth grid column holds each row's calendar month number, which
''' key handling, totals and report filling use to tell month rows from blank ones. Enter on a month
''' drills into a ledger or trial balance, and printing copies the grid into TempReportTable.
''' </summary>
Public Class frmMonthyLedger

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private mAssets As Boolean
    ''' <summary>
    ''' Account number. The values -1 and -2 are not accounts: in PickDetails they select every CL
    ''' or SL transaction, and they switch the Enter drill-down to a trial balance.
    ''' </summary>
    Private mCode As Long
    Private mSlcd As String
    Private mDtFrom As Date
    Private mDtTo As Date
    ''' <summary>
    ''' Largest absolute running balance found by SetTotals; SetGraph divides each month's balance
    ''' by it to size the bars.
    ''' </summary>
    Private mMaxBalance As Double 'added on 18/10/2006 for real graphing

    Public Property Code() As Long
        Get
            Code = mCode
        End Get
        Set(ByVal Value As Long)
            ' Blanking the labels matters because PickDetails fills only one of the two opening
            ' labels while SetTotals reads both, so a value left from an earlier account would be
            ' added in.
            mCode = Value
            lblDebit.Text = ""
            lblCredit.Text = ""
            lblOpeningDebit.Text = ""
            lblOpeningCredit.Text = ""
            lblGroupDebit.Text = ""
            lblGroupCredit.Text = ""
        End Set
    End Property
    Public Property Slcd() As String
        Get
            Slcd = mSlcd
        End Get
        Set(ByVal Value As String)
            mSlcd = Value
        End Set
    End Property


    Public Property Assets() As Boolean
        Get
            Assets = mAssets
        End Get
        Set(ByVal Value As Boolean)
            mAssets = Value
        End Set
    End Property
    Public Property DtFrom() As Date
        Get
            DtFrom = mDtFrom
        End Get
        Set(ByVal Value As Date)
            mDtFrom = Value
        End Set
    End Property
    Public Property DtTo() As Date
        Get
            DtTo = mDtTo
        End Get
        Set(ByVal Value As Date)
            mDtTo = Value
        End Set
    End Property
    Public Sub PickDetails()
        InitGrid()
        'get the opening balance upto from date
        Dim TempDr As SqlClient.SqlDataReader
        Dim mOpBal As Double
        ' The opening balance is signed. A positive value is shown as a debit, and anything else,
        ' zero included, as a credit, so a zero balance shows 0.00 in the credit label.
        mOpBal = GetOpBal(Slcd, Code, DtFrom, False, True, True, False, False)
        'now prepare the grid for fetching month transactions etc
        If mOpBal > 0 Then
            lblOpeningDebit.Text = Format((mOpBal), "#0.00")
        Else
            lblOpeningCredit.Text = Format(Math.Abs(mOpBal), "#0.00")
        End If
        ' Sums the debit and credit amounts of transactions with Cash = 'N' per calendar month
        ' between the two dates. Grouping is by month number only, so the same month in two
        ' different years would be summed into one row.
        gStrSql = "Select month(vdt), " & _
                              "sum(case when Dc = 'Dr' then amt else 0 end), " & _
                             "sum(case when Dc = 'Cr' then amt else 0 end) " & _
                             "from Trn where Cash = 'N' and vdt between '" & DtFrom & "' and '" & DtTo
        ' Codes -2 and -1 filter by ledger type alone, so every account of that type is summed.
        ' Any other code filters by both Slcd, with single quotes doubled, and the account number.
        Select Case Code
            Case -2
                gStrSql = gStrSql & "' and slcd = 'SL'"
            Case -1
                gStrSql = gStrSql & "' and slcd = 'CL'"
            Case Else
                gStrSql = gStrSql & "' and slcd = '" & Replace(Slcd, "'", "''") & "' and acno = " & Code
        End Select
        gStrSql = gStrSql & " group by month(vdt)"
        TempDr = gClsDA.GetRecords(gStrSql)
        Do While TempDr.Read
            ' Maps calendar months onto the April-first rows. April (4) to December (12) go to
            ' rows 0 to 8 via month - 4, and January (1) to March (3) go to rows 9 to 11 via month
            ' + 8. A zero sum is left blank rather than written as 0.00.
            If TempDr.Item(0) > 3 Then
                If Val(TempDr.Item(1)) <> 0 Then
                    Grid.Item(1, TempDr.Item(0) - 4).Value = Format(TempDr.Item(1), "#0.00")
                End If
                If Val(TempDr.Item(2)) <> 0 Then
                    Grid.Item(2, TempDr.Item(0) - 4).Value = Format(TempDr.Item(2), "#0.00")
                End If
            Else
                If Val(TempDr.Item(1)) <> 0 Then
                    Grid.Item(1, TempDr.Item(0) + 8).Value = Format(TempDr.Item(1), "#0.00")
                End If
                If Val(TempDr.Item(2)) <> 0 Then
                    Grid.Item(2, TempDr.Item(0) + 8).Value = Format(TempDr.Item(2), "#0.00")
                End If
            End If
        Loop
        TempDr.Close()

        ' SetTotals must run first because it fills the balance and Dr/Cr columns and mMaxBalance,
        ' which SetGraph reads.
        SetTotals()
        SetGraph()

    End Sub
    Private Sub InitGrid()
        With Grid
            ' Only rows 0 to 11 get a month. Rows 12 to 14 keep an empty month number, which
            ' SetTotals and the key handler treat as the end of the data.
            .RowCount = 15
            .ColumnCount = 6
            .Columns(0).HeaderText = "Months"
            .Columns(0).Width = 255
            .Columns(1).HeaderText = "Debit"
            .Columns(1).Width = 310
            .Columns(2).HeaderText = "Credit"
            .Columns(2).Width = 310
            .Columns(3).HeaderText = "Balance"
            .Columns(3).Width = 310
            .Columns(4).HeaderText = "Dr/Cr"
            .Columns(4).Width = 50

            ' Column 5 is shrunk to its minimum width. It carries the calendar month number (April
            ' = 4 through March = 3), which other methods read instead of the month name.
            .Columns(5).Width = .Columns(5).MinimumWidth
            .Columns(0).DefaultCellStyle.Font = New Font(Grid.Font, FontStyle.Bold)
            .Columns(1).DefaultCellStyle.Font = New Font(Grid.Font, FontStyle.Bold)
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(2).DefaultCellStyle.Font = New Font(Grid.Font, FontStyle.Bold)
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(3).DefaultCellStyle.Font = New Font(Grid.Font, FontStyle.Bold)
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(4).DefaultCellStyle.Font = New Font(Grid.Font, FontStyle.Bold)
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
            .Item(0, 0).Value = "APRIL"
            .Item(5, 0).Value = 4
            .Item(0, 1).Value = "MAY"
            .Item(5, 1).Value = 5
            .Item(0, 2).Value = "JUNE"
            .Item(5, 2).Value = 6
            .Item(0, 3).Value = "JULY"
            .Item(5, 3).Value = 7
            .Item(0, 4).Value = "AUGUST"
            .Item(5, 4).Value = 8
            .Item(0, 5).Value = "SEPTEMBER"
            .Item(5, 5).Value = 9
            .Item(0, 6).Value = "OCTOBER"
            .Item(5, 6).Value = 10
            .Item(0, 7).Value = "NOVEMBER"
            .Item(5, 7).Value = 11
            .Item(0, 8).Value = "DECEMBER"
            .Item(5, 8).Value = 12
            .Item(0, 9).Value = "JANUARY"
            .Item(5, 9).Value = 1
            .Item(0, 10).Value = "FEBRUARY"
            .Item(5, 10).Value = 2
            .Item(0, 11).Value = "MARCH"
            .Item(5, 11).Value = 3

            .CurrentCell = Grid.Item(0, 0)
        End With
        SetGridLayout(Grid, "M", 10)
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                ' Blank rows have no month number, so Enter does nothing there.
                If Val(Grid.Item(5, Grid.CurrentRow.Index).Value) = 0 Then Exit Sub
                Dim dtF As Date, dtT As Date
                Select Case Code
                    Case -2, -1
                        With frmTrialBalance
                            ' For the CL/SL totals, any earlier 'MONTHLEDGER' rows for this
                            ' machine are deleted, then the acm accounts with a non-zero TempAbop
                            ' after GenAllAbop are copied in. The trial balance opens over the
                            ' whole DtFrom to DtTo range, not the selected month, and its OK
                            ' button is clicked so it runs at once.
                            GenAllAbop(DtFrom, True)
                            gStrSql = "delete from TempReportTable where SysMark = '" & gMachineName & sysip & _
                                        "' and RepMark = 'MONTHLEDGER'"
                            ExecuteBCA("B", gStrSql, 0)
                            gStrSql = "insert into TempReportTable(SysMark,RepMark,intField1,strField1,decField1,strField2) select '" & _
                                        gMachineName & sysip & "','MONTHLEDGER',code,slcd,Tempabop,TempDc from acm where TempAbop <> 0"
                            ExecuteBCA("C", gStrSql, 0)
                            If Code = -1 Then
                                .RepType = "CL"
                            Else
                                .RepType = "SL"
                            End If
                            .Tag = "ML"
                            .dtpFrom.Value = DtFrom
                            .dtpTo.Value = DtTo
                            .chkOpening.Checked = True
                            .chkTransactions.Checked = True
                            .cmbTrialHead.SelectedIndex = 0
                            .MdiParent = MainScreen
                            .Show()
                            .btnOk.PerformClick()
                        End With
                    Case Else
                        With frmLedger
                            .Code = Code
                            .mSlcd = Slcd
                            .Caption = Me.lblLedger.Text
                            .Type = ""
                            .pWithValues = True
                            .MdiParent = MainScreen

                            ' Each date falls back to the month boundary unless the range itself
                            ' starts or ends in the selected month; only the month is compared,
                            ' not the year. With FinancialYear(DtFrom) returning Y and February
                            ' selected, dtF becomes 1 Feb of Y+1.
                            If Month(DtFrom) = Val(Grid.Item(5, Grid.CurrentRow.Index).Value) Then
                                dtF = DtFrom
                            Else
                                ' The first of the month; January to March fall in the next
                                ' calendar year of the financial year.
                                dtF = DateSerial(FinancialYear(DtFrom) + IIf(Val(Grid.Item(5, Grid.CurrentRow.Index).Value) < 4, 1, 0), Val(Grid.Item(5, Grid.CurrentRow.Index).Value), 1)
                            End If
                            If Month(DtTo) = Val(Grid.Item(5, Grid.CurrentRow.Index).Value) Then
                                dtT = DtTo
                            Else
                                ' The end date is the first of the following month minus one day.
                                ' For June this is 1 Jul Y less a day, giving 30 Jun Y. December
                                ' rolls to 1 Jan Y+1, giving 31 Dec Y, and March uses 1 Apr Y+1,
                                ' giving 31 Mar Y+1.
                                dtT = DateSerial(FinancialYear(DtFrom) + IIf((Val(Grid.Item(5, Grid.CurrentRow.Index).Value) = 12 Or Val(Grid.Item(5, Grid.CurrentRow.Index).Value) < 4), 1, 0), IIf(Val(Grid.Item(5, Grid.CurrentRow.Index).Value) = 12, 1, Val(Grid.Item(5, Grid.CurrentRow.Index).Value) + 1), 1)
                                dtT = DateAdd(DateInterval.Day, -1, dtT)
                            End If
                            .dtpFrom.Value = dtF
                            .dtpTo.Value = dtT
                            .Show()
                        End With
                End Select
            Case Keys.F7
                btnPrint.PerformClick()
            ' PageDown is blocked everywhere, and Down is blocked on the March row, the last month
            ' row, so the cursor cannot move into the blank rows.
            Case Keys.PageDown
                e.SuppressKeyPress = True
            Case Keys.Down
                If Val(Grid.Item(5, Grid.CurrentRow.Index).Value) = 3 Then
                    e.SuppressKeyPress = True
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Computes the running balance using the debit and credit labels as accumulators. They start
    ''' from the opening amounts and gain each month's debit and credit in April-to-March order.
    ''' Example: opening debit 100 with April debit 50 and credit 200 gives totals of 150 and 200,
    ''' so April shows 50.00 Cr.
    ''' </summary>
    Private Sub SetTotals()
        'sets the total values in the form for each of the months
        lblDebit.Text = Val(lblOpeningDebit.Text)
        lblCredit.Text = Val(lblOpeningCredit.Text)
        For iCount As Integer = 0 To Grid.RowCount - 1
            ' Stops at the first row without a month number, which is row 12.
            If Val(Grid.Item(5, iCount).Value) = 0 Then Exit For
            lblDebit.Text = Val(lblDebit.Text) + Val(Grid.Item(1, iCount).Value)
            lblCredit.Text = Val(lblCredit.Text) + Val(Grid.Item(2, iCount).Value)
            Grid.Item(3, iCount).Value = Format(Math.Abs(Val(lblDebit.Text) - Val(lblCredit.Text)), "#0.00")
            ' A zero balance is marked Dr, because only a negative difference gives Cr.
            Grid.Item(4, iCount).Value = IIf((Val(lblDebit.Text) - Val(lblCredit.Text)) < 0, "Cr", "Dr")
            If Val(Grid.Item(3, iCount).Value) > mMaxBalance Then
                mMaxBalance = Val(Grid.Item(3, iCount).Value)
            End If
        Next iCount

        ' After the loop the labels hold cumulative totals that include the opening balance; here
        ' they are reformatted to two decimals.
        lblDebit.Text = Format(Val(lblDebit.Text), "#0.00")
        lblCredit.Text = Format(Val(lblCredit.Text), "#0.00")

    End Sub

    ''' <summary>
    ''' Builds the report data first. It then points the Crystal report at this machine's rows for
    ''' this form and fills the header text objects before showing the viewer.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        gRPT.FileName = My.Application.Info.DirectoryPath & "\ReportsStnd\MonthLedger.rpt"
        ShowHideMessage(True, "R", "")
        btnPrint.Enabled = False
        If FillData() = False Then
            btnPrint.Enabled = True
            ShowHideMessage(False, "D", "")
            Exit Sub
        End If

        GenDsn()
        ' The selection formula matches the SysMark and RepMark that FillData wrote, so rows
        ' belonging to other machines in the same table are not printed.
        gRPT.RecordSelectionFormula = "{TempReportTable.SysMark} = '" & gMachineName & sysip & "' and {TempReportTable.RepMark} = '" & Me.Name & "'"
        DirectCast(gRPT.ReportDefinition.ReportObjects("CompName"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = gCompName
        DirectCast(gRPT.ReportDefinition.ReportObjects("CompAddress"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = gCompAddress
        DirectCast(gRPT.ReportDefinition.ReportObjects("TelNo"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = gCompTel
        DirectCast(gRPT.ReportDefinition.ReportObjects("Caption"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = lblLedger.Text
        DirectCast(gRPT.ReportDefinition.ReportObjects("AsOn"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = "From : " & Format(DtFrom, "dd-MMM-yyyy") & "   To : " & Format(DtTo, "dd-MMM-yyyy")

        btnPrint.Enabled = True
        With frmViewReport
            .crvView.ReportSource = gRPT
            ShowForm(frmViewReport, MdiParent)
        End With
        ShowHideMessage(False, "D", "")
    End Sub
    ''' <summary>
    ''' Refills TempReportTable for this machine and form. Earlier rows are deleted, then an opening
    ''' row is written with intField1 0, one row per month with 1 to 12 in April-to-March order, and
    ''' a TOTAL row with 13. The ExecuteBCA markers run B, then empty, then C, as in the trial
    ''' balance drill-down.
    ''' </summary>
    Private Function FillData() As Boolean
        gStrSql = "delete from TempReportTable where SysMark = '" & gMachineName & sysip & _
                    "' and RepMark = '" & Me.Name & "'"
        ExecuteBCA("B", gStrSql, 0)

        ' Only one opening label holds a value, so debit plus credit in decField3 equals the
        ' absolute opening balance.
        gStrSql = "insert into TempReportTable(SysMark,RepMark,intField1,strField1,decField1,decField2,decField3,strField2) " & _
                    " values('" & gMachineName & sysip & "','" & Me.Name & "',0,'OPENING BALANCE'," & Val(lblOpeningDebit.Text) & "," & Val(lblOpeningCredit.Text) & "," & (Val(lblOpeningDebit.Text) + Val(lblOpeningCredit.Text)) & ",'" & IIf((Val(lblOpeningDebit.Text) - Val(lblOpeningCredit.Text)) < 0, "Cr", "Dr") & "')"
        ExecuteBCA("", gStrSql, 0)

        Dim i As Integer
        For i = 0 To 11
            If Val(Grid.Item(5, i).Value) = 0 Then Continue For

            gStrSql = "insert into TempReportTable(SysMark,RepMark,intField1,strField1,decField1,decField2,decField3,strField2) " & _
                        " values('" & gMachineName & sysip & "','" & Me.Name & _
                        "'," & i + 1 & ",'" & Trim(Grid.Item(0, i).Value) & "'," & _
                        Val(Grid.Item(1, i).Value) & "," & _
                        Val(Grid.Item(2, i).Value) & "," & _
                        Val(Grid.Item(3, i).Value) & ",'" & _
                        Trim(Grid.Item(4, i).Value) & "')"
            ExecuteBCA("", gStrSql, 0)
        Next
        gStrSql = "insert into TempReportTable(SysMark,RepMark,intField1,strField1,decField1,decField2,decField3,strField2) " & _
                        " values('" & gMachineName & sysip & "','" & Me.Name & "',13,'TOTAL'," & Val(lblDebit.Text) & "," & Val(lblCredit.Text) & "," & (Val(lblGroupDebit.Text) + Val(lblGroupCredit.Text)) & ",'" & IIf((Val(lblGroupDebit.Text) - Val(lblGroupCredit.Text)) < 0, "Cr", "Dr") & "')"
        ExecuteBCA("C", gStrSql, 0)
        Return True
    End Function

    ''' <summary>
    ''' When the form is disposed, removes the rows that the Enter drill-down wrote under
    ''' 'MONTHLEDGER' for this machine.
    ''' </summary>
    Private Sub frmMonthyLedger_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        gStrSql = "delete from TempReportTable where SysMark = '" & gMachineName & sysip & _
                    "' and RepMark = 'MONTHLEDGER'"
        ExecuteBCA("A", gStrSql, 0)
    End Sub
    ''' <summary>
    ''' Draws a bar chart in gridGraph, with one column per month. Each column shows the month's
    ''' name and a bar of up to ten cells for its running balance, coloured by Dr or Cr.
    ''' </summary>
    Private Sub SetGraph()
        Dim BackGroundColor As Color
        With gridGraph
            .RowCount = 10

            ' Month names are written one letter per cell down each column so the last letter sits
            ' on row 9. Columns 0 to 11 follow the main grid's April-to-March row order.
            .Item(0, 5).Value = "A"
            .Item(0, 6).Value = "P"
            .Item(0, 7).Value = "R"
            .Item(0, 8).Value = "I"
            .Item(0, 9).Value = "L"
            .Item(1, 7).Value = "M"
            .Item(1, 8).Value = "A"
            .Item(1, 9).Value = "Y"
            .Item(2, 6).Value = "J"
            .Item(2, 7).Value = "U"
            .Item(2, 8).Value = "N"
            .Item(2, 9).Value = "E"
            .Item(3, 6).Value = "J"
            .Item(3, 7).Value = "U"
            .Item(3, 8).Value = "L"
            .Item(3, 9).Value = "Y"
            .Item(4, 4).Value = "A"
            .Item(4, 5).Value = "U"
            .Item(4, 6).Value = "G"
            .Item(4, 7).Value = "U"
            .Item(4, 8).Value = "S"
            .Item(4, 9).Value = "T"
            .Item(5, 1).Value = "S"
            .Item(5, 2).Value = "E"
            .Item(5, 3).Value = "P"
            .Item(5, 4).Value = "T"
            .Item(5, 5).Value = "E"
            .Item(5, 6).Value = "M"
            .Item(5, 7).Value = "B"
            .Item(5, 8).Value = "E"
            .Item(5, 9).Value = "R"
            .Item(6, 3).Value = "O"
            .Item(6, 4).Value = "C"
            .Item(6, 5).Value = "T"
            .Item(6, 6).Value = "O"
            .Item(6, 7).Value = "B"
            .Item(6, 8).Value = "E"
            .Item(6, 9).Value = "R"
            .Item(7, 2).Value = "N"
            .Item(7, 3).Value = "O"
            .Item(7, 4).Value = "V"
            .Item(7, 5).Value = "E"
            .Item(7, 6).Value = "M"
            .Item(7, 7).Value = "B"
            .Item(7, 8).Value = "E"
            .Item(7, 9).Value = "R"
            .Item(8, 2).Value = "D"
            .Item(8, 3).Value = "E"
            .Item(8, 4).Value = "C"
            .Item(8, 5).Value = "E"
            .Item(8, 6).Value = "M"
            .Item(8, 7).Value = "B"
            .Item(8, 8).Value = "E"
            .Item(8, 9).Value = "R"
            .Item(9, 3).Value = "J"
            .Item(9, 4).Value = "A"
            .Item(9, 5).Value = "N"
            .Item(9, 6).Value = "U"
            .Item(9, 7).Value = "A"
            .Item(9, 8).Value = "R"
            .Item(9, 9).Value = "Y"
            .Item(10, 2).Value = "F"
            .Item(10, 3).Value = "E"
            .Item(10, 4).Value = "B"
            .Item(10, 5).Value = "R"
            .Item(10, 6).Value = "U"
            .Item(10, 7).Value = "A"
            .Item(10, 8).Value = "R"
            .Item(10, 9).Value = "Y"
            .Item(11, 5).Value = "M"
            .Item(11, 6).Value = "A"
            .Item(11, 7).Value = "R"
            .Item(11, 8).Value = "C"
            .Item(11, 9).Value = "H"

            ' Aqua marks a debit balance and SpringGreen a credit balance; a zero balance counts
            ' as Dr.
            For iCount As Integer = 0 To 11
                If Trim(Grid.Item(4, iCount).Value) = "Dr" Then
                    BackGroundColor = Color.Aqua
                Else
                    BackGroundColor = Color.SpringGreen
                End If
                Dim noOfCells As Short
                ' Bar height is the balance as a share of mMaxBalance, times ten, rounded with
                ' Math.Round's default half-to-even rule. For example, a maximum of 5000 and a
                ' balance of 2600 give 5.2, so 5 cells, and the largest month gets 10. A maximum
                ' of zero is replaced by 1, so every bar is then empty instead of dividing by
                ' zero.
                noOfCells = Math.Round((Val(Grid.Item(3, iCount).Value) / IIf(mMaxBalance = 0, 1, mMaxBalance)) * 10)
                If noOfCells <> 0 Then
                    For iCell As Byte = 1 To noOfCells
                        ' Cells are filled from row 9 upward (10 - iCell), so bars rise from the
                        ' bottom over the letters. SelectionBackColor gets the same colour because
                        ' making a cell current selects it.
                        .CurrentCell = gridGraph.Item(iCount, 10 - iCell)
                        .CurrentCell.Style.BackColor = BackGroundColor
                        .CurrentCell.Style.SelectionBackColor = BackGroundColor
                    Next
                End If
            Next
        End With
    End Sub

    Private Sub btnMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMail.Click
        Dim TDirectory As String
        ' Hands the mail form the report file path and this form as its caller, then shows it
        ' modally.
        TDirectory = My.Application.Info.DirectoryPath & "\ReportsStnd\MonthLedger.rpt"
        My.Forms.frmEmail.LPath = TDirectory
        My.Forms.frmEmail.InvokingObject = Me
        My.Forms.frmEmail.ShowDialog()

    End Sub

    Private Sub frmMonthyLedger_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the MASTER user keeps the mail button.
        If Not gUser = "MASTER" Then
            btnMail.Visible = False
        End If
    End Sub
End Class
