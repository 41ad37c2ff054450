''' <summary>
''' Lists states from the state table in a grid and lets the user search, pick, add, edit or delete
''' them. Each change to the search box reruns the query and refills the grid. Arrow keys move the
''' grid selection while focus returns to the search box. When another form has been set through
''' InvokingObject, Enter hands the code in column 5 back to that form, and Close reshows it.
''' mCurrRow keeps the row chosen for editing so that Activated can select it again when the master
''' form returns.
''' </summary>
Public Class frmStateSearch

    ''' <summary>
    ''' Set only by the InvokingObject setter, which also sets mInvoked; until then Enter does
    ''' nothing and Close just closes this form.
    ''' </summary>
    Private mFrm As Form
    Private mInvoked As Boolean

    Private mCtrl As Boolean
    ''' <summary>
    ''' Row index saved by btnEdit_Click and reapplied in Activated; it is 0 until an edit.
    ''' </summary>
    Private mCurrRow As Integer
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        ' Only the customer and city search forms are recognised; any other invoking form is not
        ' shown again.
        If mInvoked = True Then
            Select Case mFrm.Name
                Case frmCustomerSearch.Name
                    frmCustomerSearch.Show()
                    frmCustomerSearch.Reset()
                Case frmCitySearch.Name
                    frmCitySearch.Show()
                    frmCitySearch.Reset()
            End Select
        End If
        Me.Close()
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        ' Errors, such as a missing current row in an empty grid, are skipped and the next
        ' statement runs.
        On Error Resume Next

        mCtrl = e.Modifiers = Keys.Control

        Select Case e.KeyCode

            Case Keys.Up
                ' The selection stops at row 0; PickMstDetails then puts focus back in the search
                ' box so typing can continue.
                If grid.CurrentRow.Index > 0 Then
                    grid.CurrentCell = grid.Item(0, grid.CurrentRow.Index - 1)
                End If
                grid.Focus()
                PickMstDetails()
                Exit Sub

            Case Keys.Down
                ' Rows past the data are blank padding, so Down can land on a row with no code.
                If grid.CurrentRow.Index < grid.RowCount - 1 Then
                    grid.CurrentCell = grid.Item(0, grid.CurrentRow.Index + 1)
                End If
                grid.Focus()
                PickMstDetails()
                Exit Sub

            Case Keys.Home
                ' Clearing the text fires TextChanged, which reloads every state.
                txtSearch.Text = ""
                Exit Sub

            Case Keys.Enter
                If mInvoked = True Then
                    Select Case mFrm.Name
                        Case frmCustomerSearch.Name
                            frmCustomerSearch.Show()
                            frmCustomerSearch.Pick(Val(grid.CurrentRow.Cells(5).Value.ToString))
                        Case frmCitySearch.Name
                            frmCitySearch.Show()
                            frmCitySearch.Pick(Val(grid.CurrentRow.Cells(5).Value.ToString))
                    End Select
                    ' Only an invoked search closes on Enter.
                    Me.Close()
                End If
            Case Keys.F9
                btnAdd.PerformClick()
            Case Keys.F3
                btnEdit.PerformClick()
        End Select

    End Sub

    Private Sub txtSearch_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Typed letters are uppercased, so searches and new names are entered in capitals.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub frmStateSearch_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Column 1 is used here, while the key moves use column 0; the row check skips a saved row
        ' that no longer exists after a reload.
        If mCurrRow < grid.RowCount Then grid.CurrentCell = grid.Item(1, mCurrRow)
        txtSearch.Focus()
    End Sub

    Public Sub PickDetails()

        Dim mDr As SqlClient.SqlDataReader
        Dim mSrchPatn As String
        Dim mFullPatn As String
        Dim I As Integer

        ' Setting 0 first drops the old values, then 35 blank rows are added.
        grid.RowCount = 0
        grid.RowCount = 35

        ' Doubled quotes keep the text inside the SQL string literal.
        mSrchPatn = Trim(txtSearch.Text).Replace("'", "''")
        If mSrchPatn.Contains(" ") = True Then
            mFullPatn = "%"
        Else
            mFullPatn = "% "
        End If
        ' For "NEW DEL" the pattern becomes "%NEW% DEL%". For "GOA" it becomes "% GOA%", which
        ' matches GOA only after a space; the trimname clause covers names that start with it.
        mFullPatn = mFullPatn + Replace(mSrchPatn, " ", "% ") + "%"

        gStrSql = "Select * from state "
        If Trim(txtSearch.Text) <> "" Then
            ' Val of non-numeric text is 0, so the code clause then compares with 0.
            gStrSql += " where name like '" & mFullPatn & "' or trimname like '" & mSrchPatn & "%' or Code =" & Val(txtSearch.Text)
        End If
        ' Names whose trimname starts with the typed text sort first, then all rows by name.
        gStrSql += " order by case when trimname like '" & Replace(TrimText(txtSearch.Text, ""), "'", "''") & "%' then 0 else 1 end,name"
        mDr = gClsDA.GetRecords(gStrSql)
        While (mDr.Read)
            ' Writing into the last row adds one more, so the grid grows past 35 when needed.
            If I = grid.RowCount - 1 Then grid.RowCount = grid.RowCount + 1
            grid.Item(0, I).Value = mDr("Name").ToString
            grid.Item(1, I).Value = mDr("Altercode").ToString()
            grid.Item(2, I).Value = mDr("statecode").ToString()
            ' Column 5 holds the state code that every other method reads as the key.
            grid.Item(5, I).Value = mDr("code").ToString
            I = I + 1
        End While
        mDr.Close()
        PickMstDetails()
    End Sub
    Private Sub PickMstDetails()
        ' On a blank or missing row the error is ignored and lblCode keeps its old text.
        On Error Resume Next

        lblCode.Text = grid.CurrentRow.Cells(5).Value.ToString()
        txtSearch.Focus()

    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        PickDetails()

    End Sub

    Private Sub frmStateSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Only the user MASTER can use add, edit and delete.
        If gUser <> "MASTER" Then
            btnAdd.Enabled = False
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If
        ClearLabels()
        PickDetails()
    End Sub
    Private Sub ClearLabels()
        lblCode.Text = ""
    End Sub

    Private Sub grid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grid.CellClick
        PickMstDetails()
        txtSearch.Focus()
    End Sub
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim mCount As Long
        ' The search text becomes the new state name, so an empty box adds nothing.
        If Trim(txtSearch.Text) = "" Then
            Exit Sub
        End If

        ' A duplicate is found by comparing trimname with the trimmed text.
        gStrSql = "Select count(*) from state where trimname = '" & Replace(TrimText(txtSearch.Text, ""), "'", "''") & "'"
        mCount = gClsDA.GetRecordsScalar(gStrSql)

        If mCount > 0 Then
            MsgBox("State already exists", MsgBoxStyle.Information)
            Exit Sub
        End If
        frmStateMaster.Mode = "A"
        ShowForm(frmStateMaster, Me.MdiParent)
        frmStateMaster.ESPLTBName.Text = txtSearch.Text
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        ' Padding rows give 0 and are ignored.
        If Val(Convert.ToString(grid.CurrentRow.Cells(5).Value)) = 0 Then Exit Sub
        mCurrRow = grid.CurrentRow.Index
        frmStateMaster.Code = Val(grid.CurrentRow.Cells(5).Value.ToString)
        frmStateMaster.Mode = "M"
        ShowForm(frmStateMaster, Me.MdiParent)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim mDr As SqlClient.SqlDataReader
        If Val(Convert.ToString(grid.CurrentRow.Cells(5).Value)) = 0 Then Exit Sub

        If MsgBox("Want to delete " & grid.CurrentRow.Cells(0).Value.ToString, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub

        ' A single acm row that uses this state code is enough to block the delete.
        gStrSql = "select * from acm where State= " & Val(grid.CurrentRow.Cells(5).Value.ToString)
        mDr = gClsDA.GetRecords(gStrSql)

        While (mDr.Read)
            MsgBox("Cannot delete. State already Exists for Some customers", MsgBoxStyle.Information)
            mDr.Close()
            Exit Sub
        End While
        mDr.Close()

        ' The password is asked only after the confirmation and the usage check.
        If CheckDeletePassword() = False Then Exit Sub

        gStrSql = "delete from State where code = " & Val(grid.CurrentRow.Cells(5).Value.ToString)

        ExecuteBCA("A", gStrSql, 0)
        PickDetails()
        ' Clearing the text fires TextChanged, so the list reloads once more with all states.
        txtSearch.Text = ""

    End Sub
    Public Property InvokingObject() As Form
        Get
            Return mFrm
        End Get
        Set(ByVal value As Form)
            mFrm = value
            mInvoked = True
        End Set
    End Property
End Class
