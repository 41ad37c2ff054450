' Shows a group-wise trial balance in a grid as a tree of account groups and ledgers. The data
' comes from Groupmst and from this session's rows of Zztrialbalance. Pressing Enter on a group
' replaces the grid with that group's contents through pickdetail, and the previous levels are
' kept in lLevel, lLvlRow and lUnderGroup. Plus and Minus instead expand and collapse a group in
' place: PickDetailNew inserts indented child rows into lds1's table, and collapse deletes them by
' indentation. Keyboard and double-click input all go through GridKeydown, which also opens ledger
' or trial-balance forms via Ledger. Expanded state is kept both in grid column 13 and in
' Groupmst.tempCode, which load and collapse reset to 0 and OpenGroups reads back.
Imports ESPLTextBox
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Public Class frmTrialGroupwise
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts every summary label back to zero and unbinds the grid so no stale figures remain.
    ''' </summary>
    Private Sub ClearForm()
        lblTR.Text = "0"
        lblTotalDr.Text = "0.00"
        lblTotalCr.Text = "0.00"
        Label20.Text = "0.00"
        Label19.Text = "0.00"
        lblDff.Text = "0.00"
        Label24.Text = "0.00"
        Label22.Text = "0.00"
        Label21.Text = "0.00"
        Label23.Text = "0.00"
        Grid.DataSource = Nothing
        lblIncome.Text = "0"
        lblExpense.Text = "0"
        lblProfit.Text = "0"
    End Sub
    Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DoubleClick
        ' Rows with a null code or a blank name, such as padding rows, ignore the double-click.
        If IsDBNull(Grid.Item(8, Grid.CurrentRow.Index).Value) = True Then Exit Sub
        If Grid.Item(1, Grid.CurrentRow.Index).Value = "" Then Exit Sub
        ' Key codes 107 and 109 are Keys.Add and Keys.Subtract. A double-click therefore acts like
        ' Plus on an unexpanded row (column 13 is 0 or blank) and like Minus on an expanded one,
        ' toggling it.
        If Val(Grid.Item(13, Grid.CurrentRow.Index).Value) = 0 Then
            GridKeydown(107, False)
        Else
            GridKeydown(109, False)
        End If
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' mCtrl is true only when Control is the sole modifier. It reaches GridKeydown as its
        ' mShift flag, so Ctrl+Plus opens all groups and Ctrl+Minus goes to PickParties.
        mCtrl = e.Modifiers = Keys.Control
        ' And binds tighter than Or, so this reads (Enter on a non-group row) Or End. Enter is
        ' marked handled again after GridKeydown in every case.
        If (e.KeyCode = Keys.Enter And Trim(Grid.Item(11, Grid.CurrentRow.Index).Value.ToString) <> "G" Or e.KeyCode = Keys.End) Then e.Handled = True
        GridKeydown(e.KeyCode, mCtrl)
        If e.KeyCode = Keys.Enter Then e.Handled = True
    End Sub
    Private Sub pickdetail()
        Dim i, j As Integer
        On Error GoTo ErrHandler
        ' Column layout shared by both halves of the union and by PickDetailNew: 1 name, 2-3
        ' opening Dr/Cr, 4-5 period Dr/Cr, 6-7 closing Dr/Cr, 8 group code or acno, 9 blank or
        ' openingdc (read as mSlcd), 10 parent, 11 'G' or 'L', 12 0 or RootCode, 13 blank (later
        ' the child count), 14 tempcode. Amounts come back as text and are blank for zero. Group
        ' credit closings are stored negative and shown with the sign flipped. Ordering by the G/L
        ' column lists groups before ledgers.
        gStrSql = "select '---',G.name,case when SUM(g.debitop) <> 0 then convert(nvarchar,SUM(g.debitop)) else ''" & _
                    " end as [DrOP] " & _
                    " , case when SUM(g.creditop) <> 0 then convert(nvarchar,SUM(g.creditop)) else '' end as CrOP " & _
                    " ,case when SUM(debittrn) <> 0 then convert(nvarchar,SUM(debittrn)) else ''" & _
                    " end, " & _
                    " case when sum(credittrn) <> 0 then convert(nvarchar,SUM(credittrn)) else ''" & _
                    " end " & _
                    " ,case when G.debitcl <= 0 then '' else cast(convert(decimal(18,2),G.debitcl) as Varchar(20)) end " & _
                    " ,case when G.creditcl >= 0 then '' else cast(convert(decimal(18,2),G.creditcl * -1) as Varchar(20)) end " & _
                    " ,G.Code,'',G.Under,'G' as LType,0,'',G.tempcode" & _
                    " from Groupmst G  " & _
                    " where Under=" & LUnder & " and (abs(debittrn)+abs(credittrn)+ABS(DebitCL)+ABS(CreditCL)+ABS(DebitOP)+ABS(CreditOP) <> 0  or g.name is null) " & _
                    " group by  g.debitcl,g.creditcl,g.code,g.Under,g.TempCode,GroupOrder,G.name " & _
                    " Union" & _
                    " select zz.code,zz.name,case when  debitabop <> 0 then convert(nvarchar,debitabop) else ''" & _
                    " end  , case when  creditabop <> 0 then convert(nvarchar,creditabop) else '' end " & _
                    " , case when  debittrn <> 0 then convert(nvarchar,debittrn) else '' end " & _
                    " , case when  credittrn <> 0   then convert(nvarchar,credittrn) else '' end " & _
                    " , case when debit = 0 then '' else cast(convert(decimal(18,2),debit) as Varchar(15)) end " & _
                    " , case when Credit = 0 then '' else cast(convert(decimal(18,2),Credit) as Varchar(15)) end  " & _
                    " , acno,openingdc,groupcode,'L',RootCode as LType,'','' from Zztrialbalance zz where sysip  = '" & Replace(sysip, "'", "''") & "' and groupcode =" & LUnder & " order by ltype"

        lds = gClsDA.GetRecordsGrid(gStrSql)
        ' Pads the table to at least 31 rows and always adds one more blank row. For example, 5
        ' result rows get 26 blanks (indices 5 to 30) plus one, giving 32. Blank names end the
        ' scans in OpenGroups and OpenAllGroups.
        If lds.Tables(0).Rows.Count < 30 Then
            For i = lds.Tables(0).Rows.Count To 30
                lds.Tables(0).Rows.Add("", "")
            Next
        End If
        lds.Tables(0).Rows.Add("", "")
        Grid.DataSource = Nothing
        Grid.DataSource = lds.Tables(0)
        ' lds1 keeps the bound table so that PickDetailNew can insert child rows into it.
        lds1 = lds
        lds = Nothing
        Grid.CurrentCell = Grid(1, 0)
        Grid.Focus()
        InitGrid()
        GridTotal()
        mGridrow = Grid.CurrentRow.Index
        btnExit.Text = "<< Back"
        Exit Sub
ErrHandler:
        ' Error -2147217865 resumes at the statement after the failing one. Any other error is
        ' shown with its number and ends the method.
        Select Case Err.Number
            Case -2147217865
                Resume Next
        End Select
        MsgBox(Err.Description & " " & Err.Number)
    End Sub

    Private Sub frmTrialGroupwise_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error GoTo ErrHandler

        ' Drops the temp table named at load from gMachineName. Error 5 is skipped so that the
        ' checkbox states are still saved.
        gStrSql = "Drop Table " & lTempTblName
        GeneralProcedures.ExecuteBCA("A", gStrSql, 0)

        ' Checkbox states saved here are restored by PickDefaults at load.
        GenaralDataProcedures.UpdateDefaults(Me, CheckBox1, CheckBox1.CheckState)
        GenaralDataProcedures.UpdateDefaults(Me, CheckBox2, CheckBox2.CheckState)
        Exit Sub
ErrHandler:
        Select Case Err.Number
            Case 5
                Resume Next
        End Select
        MsgBox(Err.Description & " " & Err.Number)
    End Sub
    Private Sub frmTrialGroupwise_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        LblUnder.Text = "" 'Header label

        lTempTblName = "TempGMst" & gMachineName

        ' Clears this session's Zztrialbalance rows and zeroes every group's tempCode, so
        ' OpenGroups finds no group marked as expanded.
        gStrSql = "Delete from zztrialbalance where Zztrialbalance.sysip= '" & Replace(sysip, "'", "''") & "'"
        GeneralProcedures.ExecuteBCA("B", gStrSql, 0)
        gStrSql = "update groupmst set tempCode = 0"
        GeneralProcedures.ExecuteBCA("C", gStrSql, 0)


        ' -1 is the starting level; Enter later pushes lPreUnder onto the level arrays.
        lPreUnder = -1
        LUnder = -1
        Grid.Rows.Clear()
        GenaralDataProcedures.PickDefaults(Me, CheckBox1, CheckBox1.CheckState)
        GenaralDataProcedures.PickDefaults(Me, CheckBox2, CheckBox2.CheckState)

        ' The From date defaults to 1 April of the financial year returned for the server date,
        ' the same rule dtpTo_Validated applies.
        dtpFrom.Value = "01-Apr-" & GenaralDataProcedures.FinancialYear(gServerDate)
        dtpTo.Value = gServerDate
        lPreUnder = -1
        LUnder = -1

        ' Builds a placeholder table of nine blank columns: one query row plus 26 added (0 to 25),
        ' giving 27 blank rows until real data loads.
        lds = gClsDA.GetRecordsGrid("select '','','','','','','','','' ")
        For i = 0 To 25
            lds.Tables(0).Rows.Add("", "", "", "", "", "", "", "", "")
        Next
        Grid.DataSource = lds.Tables(0)
        InitGrid()
    End Sub
    Private Sub dtpTo_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpTo.Validated
        ' Changing To resets From to 1 April of that date's financial year and makes it the
        ' earliest From that dtpFrom_Validating accepts.
        mFromDt = "01-Apr-" & GenaralDataProcedures.FinancialYear(dtpTo.Value)

        dtpFrom.Value = mFromDt
        mDefFromDt = mFromDt
    End Sub
    Private Sub dtpFrom_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtpFrom.Validating
        mFromDt = dtpFrom.Value
        ' A From date after To, or before mDefFromDt, is reverted, and cancelling holds focus on
        ' the picker.
        If dtpFrom.Value > dtpTo.Value Or dtpFrom.Value < mDefFromDt Then
            MsgBox("Invalid Date")
            dtpFrom.Value = mDefFromDt
            e.Cancel = True
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Reopens rows whose tempcode (column 14) is non-zero, as PickDetailNew recorded it. Only
    ''' names not starting with two spaces qualify, which excludes inserted children because they
    ''' carry at least a three-space prefix.
    ''' </summary>
    Public Sub OpenGroups()
        Dim i As Integer
        Dim M As Integer

        M = Grid.Rows.Count - 1

        While Grid.Item(1, i).Value.ToString <> ""
            If Grid.Item(1, i).Value = "" Then Exit While

            If Val(Grid.Item(14, i).Value) <> 0 And Trim(Mid(Grid.Item(1, i).Value.ToString, 1, 2)) <> "" Then
                Grid.CurrentCell = Grid.Item(1, i)
                GridKeydown(107, False)
                ' PickDetailNew leaves the child count in mTotalRec, so the net step of mTotalRec
                ' lands on the last inserted child, which is indented and skipped. For example,
                ' row 2 with 4 children at rows 3-6 gives next i = 6, then 7.
                i = i + mTotalRec - 1
            End If
            i = i + 1
        End While
        mGridrow = 0
        Grid.CurrentCell = Grid.Item(1, mGridrow)

    End Sub
    ''' <summary>
    ''' Expands each group row at the level shown. Stepping mTotalRec + 1 jumps past the rows just
    ''' inserted, so groups among those children are not expanded. mTotalRec is zeroed first so that
    ''' ledger rows advance by one; a group at row 0 with 3 children moves i to 4.
    ''' </summary>
    Public Sub OpenAllGroups()
        Dim i As Integer
        i = 0

        While Grid.Item(1, i).Value <> ""
            mTotalRec = 0
            If Grid.Item(11, i).Value = "G" Then
                Grid.CurrentCell = Grid.Item(1, i)
                PickDetailNew()

            End If

            i = i + mTotalRec + 1
        End While
        mGridrow = 0
    End Sub
    ''' <summary>
    ''' Enter drills into a group (replacing the grid) or opens a ledger, Add expands and Subtract
    ''' collapses. mShift carries the Control flag.
    ''' </summary>
    Private Sub GridKeydown(ByVal KeyCode As Integer, ByVal mShift As Boolean)
        Dim mSlcd As String
        Dim mCode As Long, temCode As Integer
        Dim I As Integer, J As Integer

        mGridrow = Grid.CurrentRow.Index
        Select Case KeyCode
            Case Keys.Enter 'Enter

                If Trim(Grid.Item(11, mGridrow).Value.ToString) = "" Then
                    Exit Sub
                Else
                    If Trim(Grid.Item(11, mGridrow).Value.ToString) = "L" Then
                        mSlcd = Grid.Item(9, mGridrow).Value.ToString
                        mCode = Val(Grid.Item(8, mGridrow).Value.ToString)
                        Ledger()
                        Exit Sub
                    Else
                        ' Pushes the current parent code, row and group name onto the level arrays
                        ' before descending. LUnder then becomes the chosen group's code, and
                        ' pickdetail reloads the grid with its contents.
                        lLevel(lLvlIndex) = lPreUnder
                        lLvlRow(lLvlIndex) = mGridrow
                        lUnderGroup(lLvlIndex) = Grid.Item(1, mGridrow).Value.ToString
                        LblUnder.Text = lUnderGroup(lLvlIndex)

                        lLvlIndex = lLvlIndex + 1
                        lPreUnder = LUnder
                        LUnder = Val(Grid.Item(8, mGridrow).Value.ToString)
                        pickdetail()
                    End If
                End If
            Case Keys.Add  'Plus
                ' Ctrl+Plus opens all groups once; mAllGrpOpened blocks a repeat until a Minus
                ' clears it. Otherwise an unexpanded group gets its children inserted, and any
                ' other row goes to Ledger. For an expanded group row, whose column 9 is blank,
                ' Ledger only refocuses the grid.
                If mShift = True And mAllGrpOpened = False Then
                    mAllGrpOpened = True
                    OpenAllGroups()
                Else
                    If Grid.Item(11, mGridrow).Value.ToString = "G" And Val(Grid.Item(13, mGridrow).Value.ToString) = 0 Then
                        mGridrow = Grid.CurrentRow.Index
                        PickDetailNew()
                    Else
                        Ledger()
                    End If
                End If

            Case Keys.Subtract  'Minus
                If IsDBNull(Grid.Item(8, Grid.CurrentRow.Index).Value) = True Then Exit Sub
                If mShift = True Then
                    ' Ctrl+Minus calls PickParties, then zeroes tempCode on every group and clears
                    ' the all-open flag.
                    FromOK = False


                    PickParties()
                    gStrSql = "update groupmst set tempCode = 0"
                    GeneralProcedures.ExecuteBCA("A", gStrSql, 0)
                    mAllGrpOpened = False
                Else
                    ' Collapse clears the group's tempCode and column 13 so that it counts as
                    ' unexpanded again. It then deletes each following row indented deeper than
                    ' this one. Indentation is the number of leading spaces in column 1, which
                    ' PickDetailNew increases by three per level.
                    gStrSql = "update groupmst set tempCode = 0 where code = " & Val(Grid.Item(8, Grid.CurrentRow.Index).Value)
                    GeneralProcedures.ExecuteBCA("A", gStrSql, 0)
                    I = Val(Grid.Item(13, Grid.CurrentRow.Index).Value)
                    Grid.Item(13, Grid.CurrentRow.Index).Value = ""
                    J = Grid.CurrentRow.Index
                    temCode = Len(Grid.Item(1, J).Value.ToString) - Len(LTrim(Grid.Item(1, J).Value.ToString))
                    J = Grid.CurrentRow.Index + 1
                    While ((Len(Grid.Item(1, J).Value.ToString) - Len(LTrim(Grid.Item(1, J).Value.ToString))) > temCode)
                        ' The bound row goes through its DataRowView, as Windows' RemoveAt does (Mono's
                        ' RemoveAt leaves a bound row in place).
                        CType(Grid.Rows(J).DataBoundItem, DataRowView).Delete()
                        ' Deleting shifts the next row up, so J is recomputed from the current row
                        ' each time. The loop stops at the first row at the same or a shallower
                        ' indent, including blank padding rows.
                        J = Grid.CurrentRow.Index + 1
                    End While
                    mAllGrpOpened = False
                End If
            Case Else
        End Select
        ' Selection returns to the row where the key was pressed, although PickDetailNew left the
        ' current cell on its last inserted row.
        Grid.CurrentCell = Grid.Item(1, mGridrow)


    End Sub
    ''' <summary>
    ''' Rows with column 9 "GL" and code -1 or -2 open frmTrialBalance as report type "CL" or "SL"
    ''' for the same dates and run it. Other rows with a code and a non-blank column 9 open
    ''' frmLedger, unless column 12 is 0. Anything else only refocuses the grid.
    ''' </summary>
    Private Sub Ledger()
        On Error GoTo L1
        Dim mCode As Long
        mSlcd = Grid.Item(9, mGridrow).Value.ToString
        mCode = Val(Grid.Item(8, mGridrow).Value.ToString)
        If (mSlcd = "GL" And mCode = -1) Or (mSlcd = "GL" And mCode = -2) Then
            With frmTrialBalance
                .InvokingObject = Me
                .RepType = IIf(mCode = -1, "CL", "SL")
                .mSlcd = IIf(mCode = -1, "CL", "SL")
                .dtpFrom.Value = dtpFrom.Value
                .dtpTo.Value = dtpTo.Value
                .dtpFrom.Enabled = False
                ShowForm(frmTrialBalance, Me.MdiParent)
                .btnOk.PerformClick()
            End With
        ElseIf mCode <> 0 And mSlcd <> "" Then
            mSetFoc = "Grid"
            If Val(Grid.CurrentRow.Cells(12).Value.ToString) = 0 Then Exit Sub
            frmLedger.pWithValues = True
            frmLedger.dtpFrom.Value = Format(Me.dtpFrom.Value, "dd-MMM-yyyy")
            frmLedger.dtpTo.Value = Format(Me.dtpTo.Value, "dd-MMM-yyyy")
            frmLedger.Code = mCode
            frmLedger.mSlcd = mSlcd
            frmLedger.Caption = ""
            frmLedger.pInvName = ""
            ShowForm(frmLedger, Me.MdiParent)

        Else
            Grid.Focus()
        End If

        Exit Sub
L1:
        ' Error 364, like any other error, ends the method without a message.
        Select Case Err.Number
            Case Is = 364
                Exit Sub
        End Select
    End Sub



    ''' <summary>
    ''' Walks the group tree depth-first below mCode, giving each descendant GrpRoot = mRoot and a
    ''' GrpLevel one deeper than its parent's. Called with level 0, children get 1 and grandchildren
    ''' 2. Each level's reader stays open while its children are processed.
    ''' </summary>
    Private Sub SetGroupLevel(ByVal mTable As String, ByVal mCode As Integer, ByVal mRoot As Integer, ByVal mLevel As Integer)
        Dim mSREader As SqlDataReader
        gStrSql = "Select Code From " & mTable & " Where Under=" & mCode
        mSREader = gClsDA.GetRecords(gStrSql)
        If mSREader.HasRows Then
            Do While mSREader.Read
                gStrSql = "Update " & mTable & " Set GrpRoot=" & mRoot & ",GrpLevel=" & mLevel + 1 & " Where Code=" & mSREader.Item("Code")
                ' Without a transaction of its own: "A" closes db, and with it the reader still walking
                ' this level.
                GeneralProcedures.ExecuteBCA("", gStrSql, 0)
                SetGroupLevel(mTable, mSREader.Item("Code"), mRoot, mLevel + 1)
            Loop
        End If
        mSREader.Close()
        mSREader = Nothing

    End Sub

    ''' <summary>
    ''' Expands the current group row in place. The query mirrors pickdetail for the row's code
    ''' (column 8), but it blanks column 0 and prefixes each name with three spaces. The parent's
    ''' leading spaces are then added, so a parent indented 3 gets children indented 6. Closing
    ''' amounts here are blank only when exactly zero.
    ''' </summary>
    Private Sub PickDetailNew(Optional ByVal lWhere As String = "", Optional ByVal Lwhere1 As String = "")
        Dim mSREader As SqlDataReader  'Datareader
        Dim i, j As Integer, mRow As Integer
        Dim iRow As DataRow
        Dim mDt As DataTable = New DataTable
        Dim mlen As Integer
        On Error GoTo ErrHandler


        gStrSql = "select '','   '+G.name,case when SUM(g.debitop) <> 0 then convert(nvarchar,SUM(g.debitop)) else ''" & _
                " end as [DrOP] " & _
                " , case when SUM(g.creditop) <> 0 then convert(nvarchar,SUM(g.creditop)) else '' end as CrOP " & _
                " ,case when SUM(debittrn) <> 0 then convert(nvarchar,SUM(debittrn)) else ''" & _
                " end, " & _
                " case when sum(credittrn) <> 0 then convert(nvarchar,SUM(credittrn)) else ''" & _
                " end " & _
                " ,case when G.debitcl = 0 then '' else cast(convert(decimal(18,2),G.debitcl) as Varchar(20)) end " & _
                " ,case when G.creditcl = 0 then '' else cast(convert(decimal(18,2),G.creditcl * -1) as Varchar(20)) end " & _
                " ,G.Code,'',G.Under,'G' as LType,0,'',G.tempcode" & _
                " from Groupmst G  " & _
                " where Under=" & Val(Grid.Item(8, Grid.CurrentRow.Index).Value) & " and (abs(debittrn)+abs(credittrn)+ABS(DebitCL)+ABS(CreditCL)+ABS(DebitOP)+ABS(CreditOP) <> 0  or g.name is null) " & _
                " group by g.debitcl,g.creditcl,g.code,g.Under,g.TempCode,GroupOrder,G.name " & _
                " Union" & _
                " select '','   '+zz.name,case when  debitabop <> 0 then convert(nvarchar,debitabop) else ''" & _
                " end, " & _
                " case when  creditabop <> 0 then convert(nvarchar,creditabop) else '' end," & _
                " case when  debittrn <> 0 then convert(nvarchar,debittrn) else '' end " & _
                " , case when  credittrn <> 0   then convert(nvarchar,credittrn) else '' end " & _
                " , case when debit = 0 then '' else cast(convert(decimal(18,2),debit) as Varchar(15)) end " & _
                " , case when Credit = 0 then '' else cast(convert(decimal(18,2),Credit) as Varchar(15)) end  " & _
                " , acno,openingdc,groupcode,'L',RootCode as LType,'','' from Zztrialbalance zz where sysip  = '" & Replace(sysip, "'", "''") & "' and groupcode =" & Val(Grid.Item(8, Grid.CurrentRow.Index).Value) & " order by ltype"

        mSREader = gClsDA.GetRecords(gStrSql)
        mlen = Len(Grid.Item(1, Grid.CurrentRow.Index).Value.ToString) - Len(LTrim(Grid.Item(1, Grid.CurrentRow.Index).Value.ToString))
        Dim mSpace As String

        mSpace = Space(mlen)
        mDt.Load(mSREader)
        mSREader.Close()
        mSREader = Nothing

        ' The child count is written to Groupmst.tempCode (read back by OpenGroups via column 14)
        ' and to the row's column 13 (checked by Plus, Minus and double-click). It is also left in
        ' mTotalRec for the open-all scans.
        mTotalRec = mDt.Rows.Count
        gStrSql = "update groupmst set tempCode = " & mTotalRec & " where code = " & Val(Grid.Item(8, Grid.CurrentRow.Index).Value)
        GeneralProcedures.ExecuteBCA("A", gStrSql, 0)

        If Grid.ColumnCount < 14 Then Grid.ColumnCount = 14
        Grid.Item(13, Grid.CurrentRow.Index).Value = mTotalRec
        mRow = Grid.CurrentRow.Index + 1

        ' Each child is copied field by field into a new row of lds1's table, so the query's
        ' column order must match that table's. Rows are inserted in order directly after the
        ' parent. Each one becomes the current cell so that its row can be coloured blue for a
        ' group or black for a ledger.
        For i = 0 To mDt.Rows.Count - 1
            iRow = lds1.Tables(0).NewRow
            For j = 0 To mDt.Columns.Count - 1
                If j = 1 Then
                    iRow(j) = mSpace & mDt.Rows(i).Item(j)
                Else
                    iRow(j) = mDt.Rows(i).Item(j)
                End If
            Next
            lds1.Tables(0).Rows.InsertAt(iRow, mRow)

            Grid.CurrentCell = Grid.Item(1, mRow)
            If Grid.Item(11, mRow).Value = "G" Then
                Grid.CurrentRow.DefaultCellStyle.ForeColor = Color.Blue
                Grid.CurrentRow.DefaultCellStyle.SelectionForeColor = Color.Blue
            Else
                Grid.CurrentRow.DefaultCellStyle.ForeColor = Color.Black
                Grid.CurrentRow.DefaultCellStyle.SelectionForeColor = Color.Black
            End If


            mRow = mRow + 1
        Next

        ' Rebinding, then InitGrid and GridTotal, refresh the layout and totals with the new rows.
        Grid.DataSource = lds1.Tables(0)

        Grid.Focus()
        InitGrid()

        GridTotal()

        If gEditFlag = 1 Then
            mGridrow = Grid.CurrentRow.Index
        End If

        Exit Sub
ErrHandler:
        Select Case Err.Number
            ' As in pickdetail, -2147217865 resumes at the next statement, while other errors are
            ' shown and end the method.
            Case -2147217865
                Resume Next
        End Select
        MsgBox(Err.Description & " " & Err.Number)

    End Sub
End Class
