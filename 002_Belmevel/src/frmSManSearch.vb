''' <summary>
''' Searches salesman records by name, trimmed name or code, lists them in a grid, and shows the
''' selected salesman's details in side labels. Every change to the search box reruns the query
''' through PickDetails, which fills the grid and then calls PickMstDetails for the current row.
''' Arrow keys move the row and refresh the labels, and Ctrl plus an arrow toggles a tag that is
''' saved to the database. When another form has set InvokingObject, Enter sends the selected code
''' to that form's Pick and closes, and Close calls that form's Reset. Grid column 3 holds the
''' salesman code that the edit, delete, tag and notebook actions read, and column 5 holds the tag
''' flag.
''' </summary>
Public Class frmSManSearch
    ''' <summary>
    ''' Shared reader used by PickDetails and btnDelete_Click, each of which closes it before
    ''' finishing.
    ''' </summary>
    Dim lreader As SqlClient.SqlDataReader
    Private mFrm As Form
    ''' <summary>
    ''' Row index saved by btnEdit_Click so the Activated handler can return to that row after the
    ''' master form closes.
    ''' </summary>
    Dim mCurrRow As Integer
    ''' <summary>
    ''' Set only by the InvokingObject setter and never cleared. It gates the callbacks on Close and
    ''' Enter.
    ''' </summary>
    Dim mInvoked As Boolean
    Dim mCtrl As Boolean
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The caller is matched by Name against three known forms. Any other caller gets no
        ' callback, but this form still closes.
        If mInvoked Then
            Select Case mFrm.Name
                Case frmCustomerMaster.Name
                    frmCustomerMaster.Show()
                    frmCustomerMaster.Reset()
                Case frmCustomerSearch.Name
                    frmCustomerSearch.Show()
                    frmCustomerSearch.Reset()
                Case frmRepDueList.Name
                    frmRepDueList.Show()
                    frmRepDueList.Reset()
            End Select


        End If
        Me.Close()

    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        ' With On Error Resume Next, a failing step, such as reading the current row of an empty
        ' grid, is skipped and the next statement runs.
        On Error Resume Next
        mCtrl = e.Modifiers = Keys.Control
        Select Case e.KeyCode
            Case Keys.F9
                btnAdd.PerformClick()
            Case Keys.F3
                btnEdit.PerformClick()
            Case Keys.Up
                ' The tag is toggled on the row being left, before the move, and only when that
                ' row has a non-zero code. Blank padding rows give Val("") = 0.
                If mCtrl = True And Val(Grid.CurrentRow.Cells(3).Value.ToString()) <> 0 Then
                    SetTag()
                End If
                ' At the first row the selection stays put, but the labels are still refreshed.
                If Grid.CurrentRow.Index > 0 Then
                    Grid.CurrentCell = Grid.Item(0, Grid.CurrentRow.Index - 1)
                End If
                PickMstDetails()
            Case Keys.Down
                If mCtrl = True And Val(Grid.CurrentRow.Cells(3).Value.ToString()) <> 0 Then
                    SetTag()
                End If
                If Grid.CurrentRow.Index < Grid.RowCount - 1 Then
                    Grid.CurrentCell = Grid.Item(0, Grid.CurrentRow.Index + 1)
                End If
                PickMstDetails()
            Case Keys.Home
                ' Clearing the text fires TextChanged, which reloads the unfiltered list.
                txtSearch.Text = ""
            Case Keys.Enter
                ' When the form was not opened through InvokingObject, Enter does nothing.
                If mInvoked Then
                    Select Case mFrm.Name
                        Case frmCustomerMaster.Name
                            frmCustomerMaster.Show()
                            frmCustomerMaster.Pick(Val(Grid.CurrentRow.Cells(3).Value.ToString()))
                        Case frmCustomerSearch.Name
                            frmCustomerSearch.Show()
                            frmCustomerSearch.Pick(Val(Grid.CurrentRow.Cells(3).Value.ToString()))
                        Case frmRepDueList.Name
                            frmRepDueList.Show()
                            frmRepDueList.Pick(Val(Grid.CurrentRow.Cells(3).Value.ToString()))
                    End Select
                    Me.Close()
                End If
            Case Keys.F11
                btnNoteBook.PerformClick()
        End Select

    End Sub
    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress

        ' Search text is forced to upper case as it is typed.
        e.KeyChar = UCase(e.KeyChar)

    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        Call PickDetails()
    End Sub
    Private Sub frmSManSearch_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Call CheckTag()
        ' CheckTag leaves the current cell at row 0, so this restores the row saved by
        ' btnEdit_Click, but only if that row still exists after a reload.
        If mCurrRow < Grid.RowCount Then
            Grid.CurrentCell = Grid.Item(1, mCurrRow)
        End If
        txtSearch.Focus()
    End Sub
    Private Sub frmSManSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Non-MASTER users can browse only. The commission column is hidden for them further down.
        If gUser <> "MASTER" Then
            btnAdd.Enabled = False
            btnEdit.Enabled = False
            btnDelete.Enabled = False
            btnNoteBook.Enabled = False
        End If
        Call ClearLabels()
        Call PickDetails()
        If gUser <> "MASTER" Then
            Grid.Columns("Mcomm").Visible = False
            Grid.Columns("mCode").Width = 367
        End If

    End Sub
    Public Sub PickDetails()
        Dim I As Integer
        Dim mStr As String
        Dim mStr1 As String
        Dim mstrTrim As String
        ' Setting the count to 0 drops old rows along with their colours. The 30 blank rows keep
        ' the grid full even when there are few results.
        Grid.RowCount = 0
        Grid.RowCount = 30
        ' For example, "RAM KU" becomes "RAM KU%", then "RAM% KU%", and mStr1 is "% RAM% KU%", so
        ' names that contain the words from the start of any word also match. mstrTrim runs the
        ' pattern through TrimText and adds a trailing % for the trimname column.
        mStr = Trim(txtSearch.Text) & "%"
        mstrTrim = mStr
        mstrTrim = TrimText(mstrTrim, "") & "%"
        mStr = Replace(mStr, " ", "% ")
        mStr1 = "% " & mStr
        ' The comm column converts commision and sqlcomm to decimal(18,0), which rounds them. For
        ' example, 2.6 and 1.2 show as "3 / 1".
        gStrSql = "Select sman.status,sman.name,sman.acmcode,sman.altercode,sman.notebook as notebook,acm.name as acmname,convert(nvarchar,convert(decimal(18,0),commision)) + ' / ' + convert(nvarchar,convert(decimal(18,0),sqlcomm)) as comm, " _
                & "isnull(sman.code,0) as code,1 as Rec,isnull(sman.mTag,'') as mtag from SMan left join acm on (sman.acmcode=acm.code) "
        ' MASTER sees every positive code. Other users see every code except 59.
        If gUser = "MASTER" Then
            gStrSql = gStrSql & " where sman.code > 0"
        Else
            gStrSql = gStrSql & " where sman.code <> 59"
        End If
        ' Val of non-numeric text is 0, so the code test then matches only a record with code 0,
        ' and the name patterns do the filtering.
        If Trim(txtSearch.Text) <> "" Then
            gStrSql = gStrSql & " and (sman.name like '" & Replace(mStr1, "'", "''") & "' or sman.name like '" & Replace(mStr, "'", "''") & "' or sman.trimname like '" & Replace(mstrTrim, "'", "''") & "' or sman.Code =" & Val(txtSearch.Text) & ")"
        End If
        ' Rows with status '*' sort last. Within each group, trimname matches come before other
        ' matches, and then rows sort by name.
        gStrSql = gStrSql & " order by case when sman.status = '*' then 1 else 0 end,case when sman.trimname like '" & Replace(mstrTrim, "'", "''") & "' then 0 else 1 end,sman.name"
        lreader = gClsDA.GetRecords(gStrSql)
        I = 0
        Do While lreader.Read
            ' A row is added whenever the last row is reached, so one blank row always stays at
            ' the bottom. CheckTag relies on this by skipping the final row.
            If I = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1
            ' Column 0 holds the name padded or cut to 50 characters, " - ", the left-trimmed
            ' acmcode padded or cut to 6 characters, " - ", and then the account name.
            Grid.Item(0, I).Value = Mid(lreader("name").ToString() & Space(50), 1, 50) & " - " & Mid(LTrim(lreader("acmcode").ToString()) & Space(6), 1, 6) & " - " & lreader("acmname").ToString
            Grid.Item(1, I).Value = lreader("altercode").ToString()
            Grid.Item(2, I).Value = lreader("comm")
            Grid.Item(3, I).Value = lreader("code").ToString()
            Grid.Item(4, I).Value = lreader("rec").ToString()
            Grid.Item(5, I).Value = lreader("mtag").ToString()
            If lreader("Notebook").ToString <> "" Then
                Call ChangeColor(I)
            End If
            ' The red for status '*' is applied after the green for notebook rows, so it overrides
            ' the green in columns 0 to 3.
            If lreader("status").ToString = "*" Then
                ChangeRowColor(Color.Red, I)
            End If
            I = I + 1
        Loop
        lreader.Close()
        ' Refreshes the labels for the row that is now current after the reload.
        PickMstDetails()
    End Sub
    Private Sub ChangeRowColor(ByVal lColor As Color, ByVal lRow As Integer)
        ' Colours every column except the last one.
        For I = 0 To Grid.ColumnCount - 2
            Grid.Item(I, lRow).Style.ForeColor = lColor
            Grid.Item(I, lRow).Style.SelectionForeColor = lColor
        Next
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim mCount As Long
        ' A duplicate is found by comparing the trimmed search text with trimname. Otherwise the
        ' master form opens in add mode, prefilled with the name and its first 12 characters as
        ' altercode.
        If Trim(txtSearch.Text) = "" Then
            Exit Sub
        End If
        gStrSql = "Select count(*) from SMan where trimname = '" & Replace(TrimText(txtSearch.Text, ""), "'", "''") & "'"
        mCount = gClsDA.GetRecordsScalar(gStrSql)
        If mCount > 0 Then
            MsgBox("Salesman already exists", MsgBoxStyle.Information)
            Exit Sub
        Else
            frmSManMaster.Mode = "A"
            ShowForm(frmSManMaster, Me.MdiParent)
            ' The fields are filled after ShowForm, once the form has been shown.
            frmSManMaster.ESPLTBName.Text = txtSearch.Text
            frmSManMaster.ESPLTBAltercode.Text = Mid(txtSearch.Text, 1, 12)
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        ' Blank padding rows have code 0 and are ignored.
        If Val(Convert.ToString(Grid.CurrentRow.Cells(3).Value)) = 0 Then Exit Sub

        mCurrRow = Grid.CurrentRow.Index
        frmSManMaster.Code = Val(Grid.CurrentRow.Cells(3).Value.ToString())
        frmSManMaster.Mode = "M"

        ShowForm(frmSManMaster, Me.MdiParent)

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If Val(Convert.ToString(Grid.CurrentRow.Cells(3).Value)) = 0 Then Exit Sub
        ' DefaultButton2 makes No the default answer.
        If MsgBox("Want to delete " & Grid.CurrentRow.Cells(0).Value.ToString(), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub
        'Check whether this SalesMan is already assigned for Customer
        gStrSql = "select * from acm where sman= " & Val(Grid.CurrentRow.Cells(3).Value.ToString())
        lreader = gClsDA.GetRecords(gStrSql)
        ' Any customer row that references this salesman blocks the delete. The loop stops at the
        ' first such row.
        Do While lreader.Read
            MsgBox("Cannot delete. SalesMan already Exists for Some customers", MsgBoxStyle.Information)
            lreader.Close()
            Exit Sub
        Loop
        lreader.Close()
        ' The password is asked for only after the reference check passes. Clearing the search
        ' text afterwards fires TextChanged and reloads the list a second time.
        If CheckDeletePassword() = False Then Exit Sub
        gStrSql = "delete from SMan where code = " & Val(Grid.CurrentRow.Cells(3).Value.ToString())
        ExecuteBCA("A", gStrSql, 0)
        PickDetails()
        txtSearch.Text = ""
    End Sub
    Private Sub PickMstDetails()
        On Error Resume Next
        lblCode.Text = Grid.CurrentRow.Cells(3).Value.ToString()
        'Fetch header Details from Master Table
        gStrSql = "Select * from SMan where code = " & Val(Grid.CurrentRow.Cells(3).Value.ToString())
        Dim RdrMast As SqlClient.SqlDataReader
        RdrMast = gClsDA.GetRecords(gStrSql)
        ' Labels are cleared before reading, so a blank row or a missing record shows empty
        ' fields.
        lblAddress1.Text = ""
        lblAddress2.Text = ""
        lblAddress3.Text = ""
        lblPhone.Text = ""
        lblMobile1.Text = ""
        lblMobile2.Text = ""
        lblEmail.Text = ""
        lblDOB.Text = ""
        lblDOA.Text = ""
        lblDesignation.Text = ""
        lblStatus.Text = ""
        lblTds.Visible = False
        lblStaffType.Text = ""
        Do While RdrMast.Read
            lblAddress1.Text = RdrMast("Address").ToString()
            lblAddress2.Text = RdrMast("Address1").ToString()
            lblAddress3.Text = RdrMast("Address2").ToString()
            lblPhone.Text = RdrMast("Phone").ToString()
            lblMobile1.Text = RdrMast("Mobile").ToString()
            lblMobile2.Text = RdrMast("Mobile1").ToString()
            lblEmail.Text = RdrMast("Email").ToString()
            ' Builds day/month/year and omits any missing part. For example, DOB 5, MOB 3 and YOB
            ' 1980 give "5/3/1980", while DOB 0 gives "3/1980".
            lblDOB.Text = IIf(Val(RdrMast("DOB").ToString()) > 0, RdrMast("DOB").ToString() & "/", "") & IIf(Trim(RdrMast("MOB").ToString) <> "", RdrMast("MOB").ToString() & "/", "") & RdrMast("YOB").ToString
            lblDOA.Text = IIf(Val(RdrMast("DOA").ToString()) > 0, RdrMast("DOA").ToString() & "/", "") & IIf(Trim(RdrMast("MOA").ToString) <> "", RdrMast("MOA").ToString() & "/", "") & RdrMast("YOA").ToString
            lblDesignation.Text = RdrMast("Designation").ToString()
            lblStatus.Text = RdrMast("Status").ToString()
            lblStaffType.Text = RdrMast("StaffType")
            ' The TDS marker shows only when the Tds column is "Y".
            If RdrMast("Tds").ToString() = "Y" Then
                lblTds.Visible = True
            End If
        Loop
        RdrMast.Close()
    End Sub
    
    Private Sub ClearLabels()
        lblCode.Text = ""
    End Sub
    ''' <summary>
    ''' Setting this marks the form as invoked for the rest of its life, which enables the Enter and
    ''' Close callbacks.
    ''' </summary>
    Public Property InvokingObject() As Form
        Get
            InvokingObject = mFrm
        End Get
        Set(ByVal Value As Form)
            mFrm = Value
            mInvoked = True
        End Set
    End Property
    Private Sub CheckTag()
        Dim I As Integer
        ' SetTagColor works on CurrentRow, so each row is made current in turn. The last, always
        ' blank, row is skipped.
        For I = 0 To Grid.RowCount - 2
            Grid.CurrentCell = Grid.Item(4, I)
            SetTagColor()
        Next I
        Grid.CurrentCell = Grid.Item(0, 0)
    End Sub
    Private Sub SetTag()
        ' Flips the flag between "Y" and "" and saves it at once through ExecuteBCA, then
        ' recolours the row.
        Grid.Item(5, Grid.CurrentRow.Index).Value = IIf(Grid.Item(5, Grid.CurrentRow.Index).Value = "Y", "", "Y")
        gStrSql = "update SMan set mTag = '" & LTrim(Grid.Item(5, Grid.CurrentRow.Index).Value) & "' where code = " & Val(Grid.CurrentRow.Cells(3).Value.ToString())
        ExecuteBCA("A", gStrSql, 0)
        SetTagColor()
    End Sub
    Private Sub SetTagColor()
        ' Tagged rows get a BlanchedAlmond background and all other rows get AliceBlue.
        If LTrim(Grid.Item(5, Grid.CurrentRow.Index).Value) = "Y" Then
            Grid.CurrentRow.DefaultCellStyle.BackColor = Color.BlanchedAlmond
        Else
            Grid.CurrentRow.DefaultCellStyle.BackColor = Color.AliceBlue
        End If
    End Sub

    Private Sub Grid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellClick
        PickMstDetails()
        txtSearch.Focus()
    End Sub

    Private Sub btnNoteBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoteBook.Click
        ' Opens the notebook for the current row's code, with the sender set to "Sman".
        frmUserNoteBook.mCode = Grid.Item(3, Grid.CurrentRow.Index).Value
        frmUserNoteBook.mSender = "Sman"
        ShowForm(frmUserNoteBook, Me.MdiParent)
    End Sub
    Private Sub ChangeColor(ByVal lRow As Integer)
        Dim I As Integer
        ' Only columns 0 to 3 turn green, which covers the name, altercode, commission and code
        ' columns.
        For I = 0 To 3
            Grid.Item(I, lRow).Style.ForeColor = Color.Green
            Grid.Item(I, lRow).Style.SelectionForeColor = Color.Green
        Next
    End Sub
End Class
