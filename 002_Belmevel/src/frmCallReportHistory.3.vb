Partial Public Class frmCallReportHistory
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The date is set before the first fill because FillGrid filters on dtpDate.
    ''' </summary>
    Private Sub frmCallReportHistory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        dtpDate.Value = gServerDate
        SetGrid()
        FillGrid()
    End Sub

    ''' <summary>
    ''' Lists the calls of dtpDate (of the year up to it with 365), or of every date for Show All, a
    ''' complaint number searched, the customer the form was opened for (mCustCode) or the pending
    ''' report (mPending: calls not closed); Prominent keeps the corporate calls, South India the
    ''' customers of its states. The counts show the calls not closed and the calls of the date by
    ''' type. The row of lCompNo, else the row at mCurrRow, is chosen.
    ''' </summary>
    Private Sub FillGrid(Optional ByVal lCompNo As Long = 0)
        Dim lRd As SqlClient.SqlDataReader
        Dim i As Integer
        ' The customer filter applies only after the label double-click set mLblDoubleClk. The
        ' complaint filter applies only while a search is active. Otherwise each parameter is 0,
        ' which turns its condition off.
        Dim lCust As Long = IIf(mLblDoubleClk, mCustCode, 0)
        Dim lSearch As Long = IIf(mSearchComplaintNo, Val(txtCompNo.Text), 0)
        ' A customer, a complaint search, Show All or the pending report each drops the date
        ' condition entirely.
        Dim lAllDates As Boolean = mShowAllClick Or lCust <> 0 Or lSearch <> 0 Or mPending
        ' Grid column, CallReport field.
        Dim lFields() As String = {"GrAcno", "acno", "GrCallTime", "CallTime", "GrSMName", "name", "GrProblemType", "ProblemType", "GrCallStatus", "CallStatus",
                                   "GrComplaintNo", "ComplaintNo", "GrMobile1", "Mobile1", "GrMobile2", "Mobile2", "GrCallFor", "CallFor", "GrRemark", "Remark",
                                   "GrProjectTyp", "ProjectType", "GrOffline", "Offline", "GrBranch", "Branch", "GrCompName", "CompName", "GrCallTypeVal", "CallType",
                                   "GrExecName", "ExecName", "GrCloseTime", "CloseTime", "GrState", "StateName"}

        ' Each 0/1 flag disables its own condition; for example, @Cust = 0 makes the first test
        ' true for every row. Names come from accounts with slcd 'CL'. With 365 ticked and dtpDate
        ' on the 10th, the range runs from 365 days before the 10th up to the 10th.
        lRd = ParamCommand("select c.*,isnull(a.name,'') as name,isnull(st.name,'') as StateName from CallReport c" _
            & " left join acm a on a.slcd = 'CL' and a.code = c.acno left join state st on st.code = a.state" _
            & " where (@Cust = 0 or c.acno = @Cust) and (@CompNo = 0 or c.ComplaintNo = @CompNo) and (@AllDates = 1 or c.CallDate between @From and @To)" _
            & " and (@Pending = 0 or isnull(c.CallStatus,'') <> 'C') and (@Corporate = 0 or c.CallType = 3)" _
            & " and (@South = 0 or st.name in ('ANDHRA PRADESH','KARNATAKA','KERALA','LAKSHADWEEP','PUDUCHERRY','TAMIL NADU','TELANGANA'))" _
            & " order by c.CallDate,c.ComplaintNo",
            "@Cust", lCust, "@CompNo", lSearch, "@AllDates", IIf(lAllDates, 1, 0), "@From", IIf(chk365.Checked, dtpDate.Value.Date.AddDays(-365), dtpDate.Value.Date),
            "@To", dtpDate.Value.Date, "@Pending", IIf(mPending, 1, 0), "@Corporate", IIf(mProminent, 1, 0), "@South", IIf(chkSouthIndia.Checked, 1, 0)).ExecuteReader
        ' Setting RowCount to 0 removes the old rows, and the grid then grows by one row per
        ' record read.
        Grid.RowCount = 0
        While lRd.Read
            Grid.RowCount = i + 1
            Grid.Item("GrSrlno", i).Value = i + 1
            Grid.Item("GrCallDate", i).Value = Format(lRd("CallDate"), "dd-MMM-yyyy")
            ' Choose returns Nothing for an index outside 1–3. A blank or unknown CallType (Val
            ' gives 0, or say 4) therefore leaves the cell empty.
            Grid.Item("GrCallType", i).Value = Choose(Val(lRd("CallType") & ""), "Online", "CallBack", "Corporate")
            Grid.Item("GrCloseDate", i).Value = If(IsDBNull(lRd("CloseDate")), "", Format(lRd("CloseDate"), "dd-MMM-yyyy"))
            ' lFields holds pairs: each even entry is a grid column and the next entry is the
            ' CallReport field copied into it as text.
            For j As Integer = 0 To lFields.Length - 1 Step 2
                Grid.Item(lFields(j), i).Value = lRd(lFields(j + 1)).ToString
            Next
            ' mCurrRow moves only when the requested complaint is found. Otherwise it keeps the
            ' row chosen before the refill.
            If Val(lRd("ComplaintNo") & "") = lCompNo And lCompNo <> 0 Then mCurrRow = i
            i = i + 1
        End While
        lRd.Close()

        ' The first three labels hold the not-closed counts and the last three the counts of the
        ' date, each indexed by CallType. Type 2, for example, fills lblCount1 and lblCount4.
        ' Types with no rows keep the "0" set here.
        Dim lCounts() As Label = {lblCount, lblCount1, lblCount2, lblCount3, lblCount4, lblCount5}
        For Each lLabel As Label In lCounts
            lLabel.Text = "0"
        Next
        ' The counts run over the whole CallReport table, not just the rows the current filters
        ' list.
        lRd = ParamCommand("select CallType,sum(case when isnull(CallStatus,'') <> 'C' then 1 else 0 end) as Waiting," _
            & "sum(case when CallDate = @Date then 1 else 0 end) as OfDate from CallReport group by CallType", "@Date", dtpDate.Value.Date).ExecuteReader
        While lRd.Read
            Dim lType As Integer = Val(lRd("CallType") & "")
            If lType >= 1 And lType <= 3 Then
                lCounts(lType - 1).Text = lRd("Waiting")
                lCounts(lType + 2).Text = lRd("OfDate")
            End If
        End While
        lRd.Close()

        ' The saved row is clamped to the list's end. If mCurrRow is 9 and only 5 rows remain, row
        ' 4 is chosen.
        If Grid.RowCount > 0 Then Grid.CurrentCell = Grid.Item("GrCallDate", Math.Min(mCurrRow, Grid.RowCount - 1))
        ' Called directly so the detail panel follows the new selection. With no rows it just
        ' clears the panel.
        Grid_CellClick(Nothing, Nothing)
    End Sub

    ''' <summary>The chosen call's customer, remarks and the calls back made on it.</summary>
    Private Sub Grid_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Grid.CellClick
        Dim lRd As SqlClient.SqlDataReader
        Dim lCompNo As Long
        lblName.Text = "" : lblAddress.Text = "" : lblAdd.Text = "" : lblContactNo.Text = "" : lblMob1.Text = "" : lblMob2.Text = ""
        lblCustRemarks.Text = "" : lblExecRemarks.Text = "" : lblCallBackOn.Text = "" : lblBranch.Text = "" : lblComplaintNo.Text = "" : lblStartExec.Text = ""
        GridUnattndCalls.RowCount = 0
        If Grid.CurrentRow Is Nothing Then Exit Sub
        mCurrRow = Grid.CurrentRow.Index
        lCompNo = Val(Grid.Item("GrComplaintNo", mCurrRow).Value & "")
        lRd = ParamCommand("select c.*,isnull(a.name,'') as name,isnull(a.address,'') as address,isnull(a.address1,'') as address1,isnull(a.address2,'') as address2," _
            & "isnull(a.telephone,'') as telephone from CallReport c left join acm a on a.slcd = 'CL' and a.code = c.acno where c.ComplaintNo = @CompNo", "@CompNo", lCompNo).ExecuteReader
        ' Only the first row with this complaint number is shown.
        If lRd.Read Then
            lblName.Text = lRd("name").ToString
            lblAddress.Text = lRd("address").ToString
            lblAdd.Text = Trim(lRd("address").ToString & " " & lRd("address1").ToString & " " & lRd("address2").ToString)
            lblContactNo.Text = lRd("telephone").ToString
            lblMob1.Text = lRd("Mobile1").ToString
            lblMob2.Text = lRd("Mobile2").ToString
            lblCustRemarks.Text = lRd("Remark").ToString
            lblExecRemarks.Text = lRd("ExecRemarks").ToString
            lblBranch.Text = lRd("Branch").ToString
            lblComplaintNo.Text = lCompNo
            lblStartExec.Text = lRd("StartExec").ToString
        End If
        lRd.Close()

        lRd = ParamCommand("select acno,ComplaintNo,CallDate,CallTime,Executive,Description from CallBackDt where ComplaintNo = @CompNo order by CallDate,CallTime", "@CompNo", lCompNo).ExecuteReader
        While lRd.Read
            GridUnattndCalls.RowCount = GridUnattndCalls.RowCount + 1
            For j As Integer = 0 To 5
                ' Column 2 is CallDate, formatted as a date. The other five are copied as text, in
                ' the same order as the SELECT.
                GridUnattndCalls.Item(j, GridUnattndCalls.RowCount - 1).Value = If(j = 2, Format(lRd(j), "dd-MMM-yyyy"), lRd(j).ToString)
            Next
            ' Rows come ordered by date and time, so after the loop this shows the latest call
            ' back.
            lblCallBackOn.Text = Format(lRd("CallDate"), "dd-MMM-yyyy") & " " & lRd("CallTime").ToString
        End While
        lRd.Close()
    End Sub

    ''' <summary>Up and Down show the next call's details; Delete deletes the call.</summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Grid.KeyDown
        If Grid.CurrentRow Is Nothing Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Up, Keys.Down
                ' The key is suppressed so the grid does not move the row a second time. At the
                ' first or last row the selection stays put, but the details are still refreshed.
                e.SuppressKeyPress = True
                Dim lRow As Integer = Grid.CurrentRow.Index + IIf(e.KeyCode = Keys.Up, -1, 1)
                If lRow >= 0 And lRow < Grid.RowCount Then Grid.CurrentCell = Grid.Item("GrCallDate", lRow)
                Grid_CellClick(Nothing, Nothing)
            Case Keys.Delete
                btnDelete.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' The chosen call, if still waiting, is started by this executive; otherwise a new call (a call
    ''' back) is started for the customer the form was opened for, or the chosen call's customer.
    ''' </summary>
    Private Sub btnStartCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartCall.Click
        Dim lCompNo As Long
        ' An empty status means the call is still waiting. Starting it sets 'S' and records this
        ' executive, and closing later sets 'C'.
        If Grid.CurrentRow IsNot Nothing AndAlso Grid.Item("GrCallStatus", Grid.CurrentRow.Index).Value & "" = "" Then
            lCompNo = Val(Grid.Item("GrComplaintNo", Grid.CurrentRow.Index).Value & "")
            ParamCommand("update CallReport set CallStatus = 'S',StartExec = @Exec where ComplaintNo = @CompNo", "@Exec", gStaffName, "@CompNo", lCompNo).ExecuteNonQuery()
        Else
            Dim lAcno As Long = mCustCode
            If lAcno = 0 And Grid.CurrentRow IsNot Nothing Then lAcno = Val(Grid.Item("GrAcno", Grid.CurrentRow.Index).Value & "")
            If lAcno = 0 Then
                MsgBox("Select the customer's call", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' The next complaint number is one more than the highest, or 1 when the table is
            ' empty.
            lCompNo = Val(ParamCommand("select isnull(max(ComplaintNo),0) + 1 from CallReport").ExecuteScalar & "")
            ' Type 2 is the value listed as "CallBack". The call is dated on the server date and
            ' timed as HH:mm from the local clock.
            ParamCommand("insert into CallReport(acno,CallDate,ComplaintNo,CallTime,CallType,CallStatus,StartExec) values(@Acno,@Date,@CompNo,@Time,2,'S',@Exec)",
                         "@Acno", lAcno, "@Date", gServerDate.Date, "@CompNo", lCompNo, "@Time", Format(Now, "HH:mm"), "@Exec", gStaffName).ExecuteNonQuery()
            ' The list is moved back to the server date with the search cleared so that the new
            ' call can appear, and FillGrid then selects it by number.
            dtpDate.Value = gServerDate
            mSearchComplaintNo = False
        End If
        FillGrid(lCompNo)
    End Sub

    ''' <summary>Closing asks who closes the call (his staff password), when and what was done.</summary>
    Private Sub btnCloseCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseCall.Click
        If Grid.CurrentRow Is Nothing Then Exit Sub
        If Grid.Item("GrCallStatus", Grid.CurrentRow.Index).Value & "" = "C" Then
            MsgBox("Call already closed", MsgBoxStyle.Information)
            Exit Sub
        End If
        lblCustName.Text = Grid.Item("GrSMName", Grid.CurrentRow.Index).Value & ""
        ' lblStartExec was filled by Grid_CellClick for the chosen call.
        lblCallStartBy.Text = lblStartExec.Text
        dtpClose.Value = gServerDate
        dtpCloseTime.Value = Now
        txtUserPwd.Text = ""
        lblUserName.Text = ""
        txtDesc.Text = ""
        gbPending.Visible = True
        gbPending.BringToFront()
        txtUserPwd.Focus()
    End Sub

    ''' <summary>The staff member whose password (as LoginForm checks it) is in txtUserPwd, or "".</summary>
    Private Function StaffName() As String
        ' The password is matched, trimmed and upper-cased, against the GSTNo column of active
        ' staff accounts. When nothing matches, Nothing & "" yields "", which callers treat as
        ' invalid.
        Return ParamCommand("Select name from acm where slcd = 'GL' and gltype = 'S' and status <> '*' and GSTNo = @Pwd", "@Pwd", UCase(Trim(txtUserPwd.Text))).ExecuteScalar & ""
    End Function

    Private Sub txtUserPwd_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtUserPwd.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        lblUserName.Text = StaffName()
        If lblUserName.Text = "" Then MsgBox("Invalid Password", MsgBoxStyle.Information) Else txtDesc.Focus()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The password is checked again on OK because it may have been edited after Enter was
        ' pressed.
        lblUserName.Text = StaffName()
        If lblUserName.Text = "" Then
            MsgBox("Invalid Password", MsgBoxStyle.Information)
            txtUserPwd.Focus()
            Exit Sub
        End If
        If Trim(txtDesc.Text) = "" Then txtDesc.Focus() : Exit Sub
        ' The complaint comes from lblComplaintNo. While this box is open the timer does not
        ' refill the grid, so the label still holds the call that was chosen when the box opened.
        ParamCommand("update CallReport set CallStatus = 'C',ExecName = @Exec,CloseDate = @Date,CloseTime = @Time,ExecRemarks = @Remarks where ComplaintNo = @CompNo",
                     "@Exec", lblUserName.Text, "@Date", dtpClose.Value.Date, "@Time", Format(dtpCloseTime.Value, "HH:mm"), "@Remarks", Trim(txtDesc.Text),
                     "@CompNo", Val(lblComplaintNo.Text)).ExecuteNonQuery()
        gbPending.Visible = False
        ' Without a number, FillGrid reselects the row at mCurrRow.
        FillGrid()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        gbPending.Visible = False
        Grid.Focus()
    End Sub

    ''' <summary>A call back to the customer on the chosen complaint that went unattended.</summary>
    Private Sub btnunattndCalls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnunattndCalls.Click
        If Grid.CurrentRow Is Nothing Then Exit Sub
        lblPartyName.Text = Grid.Item("GrSMName", Grid.CurrentRow.Index).Value & ""
        lblCompNo.Text = lblComplaintNo.Text
        dtpCallDate.Value = gServerDate
        dtpCallTime.Value = Now
        txtunattndDesc.Text = ""
        ' Shown where and as large as the close-call box; the designer leaves it small, below the form.
        gbunattndCall.Bounds = gbPending.Bounds
        gbunattndCall.Visible = True
        gbunattndCall.BringToFront()
        txtunattndDesc.Focus()
    End Sub

    Private Sub btnattndOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnattndOk.Click
        If Trim(txtunattndDesc.Text) = "" Then txtunattndDesc.Focus() : Exit Sub
        ' The customer is read from the row at mCurrRow and the complaint from the box's own
        ' label, both set when the box was opened.
        ParamCommand("insert into CallBackDt(acno,CallDate,ComplaintNo,CallTime,Executive,Description) values(@Acno,@Date,@CompNo,@Time,@Exec,@Desc)",
                     "@Acno", Val(Grid.Item("GrAcno", mCurrRow).Value & ""), "@Date", dtpCallDate.Value.Date, "@CompNo", Val(lblCompNo.Text),
                     "@Time", Format(dtpCallTime.Value, "HH:mm"), "@Exec", gStaffName, "@Desc", Trim(txtunattndDesc.Text)).ExecuteNonQuery()
        gbunattndCall.Visible = False
        ' Re-reading the details shows the new call back in the lower grid and in lblCallBackOn.
        Grid_CellClick(Nothing, Nothing)
    End Sub

    Private Sub btnunattndCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnunattndCancel.Click
        gbunattndCall.Visible = False
        Grid.Focus()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If Grid.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("Want to delete complaint " & lblComplaintNo.Text, MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub
        ' The call backs are deleted before their report so that no CallBackDt rows are left
        ' pointing at a missing complaint.
        ParamCommand("delete from CallBackDt where ComplaintNo = @CompNo", "@CompNo", Val(lblComplaintNo.Text)).ExecuteNonQuery()
        ParamCommand("delete from CallReport where ComplaintNo = @CompNo", "@CompNo", Val(lblComplaintNo.Text)).ExecuteNonQuery()
        FillGrid()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        ' Show All stays in force through later refills until Refresh clears it.
        mShowAllClick = True
        FillGrid()
    End Sub

    ''' <summary>Back to the calls of dtpDate, with the filters ticked.</summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        mShowAllClick = False
        mSearchComplaintNo = False
        FillGrid()
    End Sub

    Private Sub btnCompOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompOk.Click
        ' A zero or non-numeric entry turns the search off. The number is still passed on, but
        ' only a non-zero one selects a row.
        mSearchComplaintNo = Val(txtCompNo.Text) <> 0
        FillGrid(Val(txtCompNo.Text))
    End Sub

    Private Sub txtCompNo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCompNo.KeyDown
        If e.KeyCode = Keys.Enter Then btnCompOk.PerformClick()
    End Sub

    Private Sub ChkProminent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkProminent.CheckedChanged
        ' With Prominent ticked, only CallType 3 (corporate) calls are listed.
        mProminent = ChkProminent.Checked
        FillGrid()
    End Sub

    Private Sub chk365_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk365.CheckedChanged, chkSouthIndia.CheckedChanged
        FillGrid()
    End Sub

    ''' <summary>New calls show up while the form stays open, unless a call is being closed or called back.</summary>
    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ' The refill is skipped while either entry box is open, so the chosen row and the labels
        ' those boxes use do not change under them.
        If gbPending.Visible = False And gbunattndCall.Visible = False Then FillGrid()
    End Sub

    Private Sub dtpClose_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dtpClose.KeyDown, dtpCloseTime.KeyDown, dtpCallDate.KeyDown, dtpCallTime.KeyDown, txtDesc.KeyDown, txtunattndDesc.KeyDown
        Checkkeyvalue(e)
    End Sub

End Class
