''' <summary>
''' Lists groups from groupmst filtered by a name prefix typed in the search box, and lets the user
''' add, rename, delete or re-parent them through frmGroupMst. Each change of the search text
''' rebuilds the grid in PickDetails. PickDetails ends by calling Grid_Click, which stores the
''' selected row's name and code in fields. Grid_Click then calls PickMstDetails, which loads the
''' parent's code and name for btnCName_Click to pass on. When InvokingObject is set to
''' frmLedgerMaster, Enter hands the selected code back to that form and closes this one.
''' </summary>
Public Class frmGroupMstSearch
    ''' <summary>
    ''' mInvoked becomes True only through the InvokingObject setter. mUnder and mUnderName hold the
    ''' selected group's parent as read by PickMstDetails.
    ''' </summary>
    Dim mFrm As Form, mInvoked As Boolean, mUnder As Long, mUnderName As String
    ''' <summary>
    ''' mGroupName and mGroupCode are copied from the selected row by Grid_Click. mRootCode is
    ''' handed to frmLedgerMaster when Enter is pressed.
    ''' </summary>
    Dim mbooUnder As Boolean, mbooFromAdd As Boolean, mLevel As Short, mGroupName As String, mGroupCode As Long, mRootCode As Long

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The ledger form is shown and reset only when it opened this search; otherwise the form
        ' just closes.
        If mInvoked Then
            Select Case mFrm.Name
                Case CStr(frmLedgerMaster.Name)
                    frmLedgerMaster.Show()
                    frmLedgerMaster.Reset()
            End Select
        End If
        Me.Close()
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        ' Errors are ignored so the arrow keys and Enter do not fail on an empty grid; the
        ' statement after a failing one still runs.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.F9 : btnAdd.PerformClick()
            Case Keys.F3 : btnCName.PerformClick()
            Case Keys.F5 : btnCUnder.PerformClick()
            Case Keys.Up
                ' Moving CurrentCell changes the selected row while focus stays in the search box.
                ' Grid_Click then refreshes the stored name, code and parent.
                If Grid.CurrentRow.Index > 0 Then Grid.CurrentCell = Grid.Item(0, Grid.CurrentRow.Index - 1)
                Grid_Click(Nothing, Nothing)
            Case Keys.Down
                If Grid.CurrentRow.Index < Grid.RowCount - 1 Then Grid.CurrentCell = Grid.Item(0, Grid.CurrentRow.Index + 1)
                Grid_Click(Nothing, Nothing)
            Case Keys.Home : txtSearch.Text = ""
            Case Keys.Enter
                If mInvoked Then
                    Select Case mFrm.Name
                        Case CStr(frmLedgerMaster.Name)
                            frmLedgerMaster.Show()
                            frmLedgerMaster.mRootCode = mRootCode
                            ' Column 1 holds the code, which is converted with Val. Enter does
                            ' nothing when the form was not invoked.
                            frmLedgerMaster.Pick(Val(Grid.CurrentRow.Cells(1).Value.ToString))
                    End Select
                    Me.Close()
                End If
        End Select
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        PickDetails()
    End Sub

    Private Sub frmGroupMstSearch_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If mInvoked Then
            txtSearch.Focus()
        End If
    End Sub

    Private Sub frmGroupMstSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearLabels()
        PickDetails()
    End Sub

    Private Sub InitGrid()
        With Grid
            .Columns(0).HeaderText = "NAME"
            .Columns(0).Width = 747
            ' Column 1 holds the group code. It is narrowed to its minimum width (Windows clamps a
            ' width of 0 to it, Mono refuses 0) but is still read through Cells(1) everywhere.
            .Columns(1).Width = .Columns(1).MinimumWidth
            ' Sorting is turned off so the grid keeps the SQL order, with real groups before the
            ' blank padding rows.
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        End With
    End Sub

    Public Sub PickDetails()
        ' The number of matches is counted first so the list can be padded to 35 rows.
        gStrSql = "Select count(code) from groupmst where code>0 "
        Dim mKount As Long
        ' Doubling single quotes keeps the typed text inside the SQL literal. The filter matches
        ' names that begin with the cleaned-up search text.
        If Trim(txtSearch.Text) <> "" Then gStrSql &= " and trimname like '" & Replace(TrimText(txtSearch.Text, ""), "'", "''") & "%'"
        mKount = gClsDA.GetRecordsScalar(gStrSql)
        gStrSql = "Select name,code,1 as Rec,mLevel,Leaf from groupmst where code>0 "
        If Trim(txtSearch.Text) <> "" Then gStrSql &= " and trimname like '" & Replace(TrimText(txtSearch.Text, ""), "'", "''") & "%'"
        ' Padding takes blank rows from acm with Rec = 2, so they sort after real groups. For
        ' example, 12 matches give "top 23", for 35 rows in all; 40 matches give "top 0".
        gStrSql &= " union all Select top " & IIf(mKount < 35, 35 - mKount, 0) & " '','',2,0,'' as Rec from acm "
        gStrSql &= " order by Rec,mlevel,name"
        Grid.DataSource = gClsDA.GetRecordsGrid(gStrSql).Tables(0)
        ' Column settings are applied after binding, because the binding recreates the columns.
        InitGrid()
        Grid_Click(Nothing, Nothing)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        txtSearch.Focus()
        If Trim(txtSearch.Text) = "" Then
            Exit Sub
        End If
        ' CheckName compares the trimmed name with trimname and reports a duplicate itself, so
        ' nothing is opened for a name that already exists.
        If CheckName(Trim(txtSearch.Text)) = True Then
            Exit Sub
        End If
        With frmGroupMst
            .mode = "A"
            .txtGroup.Text = txtSearch.Text
            .ShowDialog()
        End With
    End Sub

    Private Sub btnCName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCName.Click
        txtSearch.Focus()
        ' Codes below 7 are treated as system groups and cannot be edited.
        If Val(Grid.CurrentRow.Cells(1).Value.ToString) < 7 Then
            MsgBox("Can't edit system account", MsgBoxStyle.Information)
            Exit Sub
        End If
        With frmGroupMst
            .mode = "E"
            .mGroupCode = mGroupCode
            .txtGroup.Text = mGroupName
            .txtUnder.Text = mUnderName
            .mUnder = mUnder
            .mOldUnderCode = mUnder
            .ShowDialog()
        End With
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        txtSearch.Focus()
        If Val(Grid.CurrentRow.Cells(1).Value.ToString) < 7 Then
            MsgBox("Can't delete system account", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' A group is not deleted while other groups sit under it or accounts have it as their
        ' rootcode.
        gStrSql = "Select count(*) from groupmst where under = " & Val(Grid.CurrentRow.Cells(1).Value.ToString)
        If gClsDA.GetRecordsScalar(gStrSql) > 0 Then
            MsgBox("Group associated with other group", MsgBoxStyle.Information)
            Exit Sub
        End If

        gStrSql = "Select count(*) from acm where rootcode = " & Val(Grid.CurrentRow.Cells(1).Value.ToString)
        If gClsDA.GetRecordsScalar(gStrSql) > 0 Then
            MsgBox("Group associated with A/c", MsgBoxStyle.Information)
        Else
            ' The default button is No, so pressing Enter cancels the delete.
            If MsgBox("Want to delete " & Grid.CurrentRow.Cells(0).Value.ToString, MsgBoxStyle.Question + vbYesNo + vbDefaultButton2) = vbNo Then Exit Sub
            gStrSql = "delete from groupmst where code = " & Val(Grid.CurrentRow.Cells(1).Value.ToString)
            GeneralProcedures.ExecuteBCA("A", gStrSql, 0)
            PickDetails()
            ' Clearing the text raises TextChanged, which reloads the full list.
            txtSearch.Text = ""
        End If
    End Sub

    Public Sub PickMstDetails()
        On Error Resume Next
        lblCode.Text = Grid.CurrentRow.Cells(1).Value.ToString
        Dim mUnderCode As Long = Val(lblCode.Text), mRootCode As Long = Val(Grid.CurrentRow.Cells(1).Value.ToString)
        Dim mRow As SqlClient.SqlDataReader
        GenaralDataProcedures.Findingroot(mUnderCode, mRootCode, False, lbxUnder, 0, False)
        ' This query uses mGroupCode set by Grid_Click. If no row is found, mUnder keeps its
        ' previous value, and mUnderName does the same in the next query.
        gStrSql = "select under from groupmst where code=" & CStr(mGroupCode)
        mRow = gClsDA.GetRecords(gStrSql)
        While mRow.Read
            mUnder = mRow("under")
        End While
        mRow.Close()
        gStrSql = "select name from groupmst where code=" & CStr(mUnder)
        mRow = gClsDA.GetRecords(gStrSql)
        While mRow.Read
            mUnderName = mRow("name").ToString
        End While
        mRow.Close()
    End Sub

    Private Sub ClearLabels()
        lblCode.Text = ""
    End Sub

    Public Property InvokingObject() As Form
        Get
            Return mFrm
        End Get
        Set(ByVal Value As Form)
            mFrm = Value
            mInvoked = True
        End Set
    End Property

    Private Sub btnCUnder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCUnder.Click
        ' Outside add mode, the selected row is checked and confirmed, and its code and level
        ' (column 3) are recorded before selection mode starts.
        If mbooFromAdd = False Then
            If Val(Grid.CurrentRow.Cells(1).Value.ToString) < 7 Then
                MsgBox("Can't edit system account", MsgBoxStyle.Information)
                Exit Sub
            End If
            If MsgBox("Want to change head account " & Grid.CurrentRow.Cells(0).Value.ToString, MsgBoxStyle.Question + vbYesNo + vbDefaultButton2) = vbNo Then Exit Sub
            mUnder = Val(lblCode.Text)
            mLevel = Val(Grid.CurrentRow.Cells(3).Value.ToString)
        End If
        ' mbooUnder marks that the next pick chooses a head account, so the edit buttons stay
        ' disabled until then.
        mbooUnder = True
        btnAdd.Enabled = False
        btnCName.Enabled = False
        btnCUnder.Enabled = False
        btnDelete.Enabled = False
        Label1.Text = "Select Head Account"
        Label1.ForeColor = Color.Red
        MsgBox("Select head account", MsgBoxStyle.Critical)
    End Sub

    Private Function CheckName(ByVal LName As String) As Boolean
        ' The function returns False by default when no matching trimname exists.
        gStrSql = "Select count(*) from groupmst where trimname = '" & Replace(TrimText(LName, ""), "'", "''") & "'"
        If gClsDA.GetRecordsScalar(gStrSql) > 0 Then
            CheckName = True
            MsgBox("Group already exists", MsgBoxStyle.Information)
        End If
    End Function

    Private Sub Grid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid.Click
        txtSearch.Focus()
        ' Rows with a null name leave the previous name and code in place, but the parent details
        ' are still reloaded.
        If Not IsDBNull(Grid.Item(0, Grid.CurrentRow.Index).Value) Then
            mGroupName = Grid.Item(0, Grid.CurrentRow.Index).Value.ToString
            mGroupCode = Grid.Item(1, Grid.CurrentRow.Index).Value
        End If
        PickMstDetails()
    End Sub
End Class
