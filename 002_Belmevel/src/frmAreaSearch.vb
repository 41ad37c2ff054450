''' <summary>
''' Lists areas with their city in a grid that is refilled as the user types, and can be limited to
''' one city. From this grid the user can tag rows, add or edit an area through the area master
''' form, delete unused areas, and send a chosen area code back to the form that opened it. Typing
''' calls PickDetails, which rebuilds the SQL and refills the grid, then calls PickMstDetails for
''' the current row's code and status. Column 3 holds the area code and column 5 holds the tag.
''' Filler rows have a blank code, which Val turns into 0.
''' </summary>
Public Class frmAreaSearch
    ''' <summary>
    ''' Form that opened this search. It is set only through InvokingObject and decides which form
    ''' Enter or Close returns to.
    ''' </summary>
    Private mFrm As Form
    ''' <summary>
    ''' Becomes True once InvokingObject is set. While False, Enter does nothing and Close only
    ''' closes this form.
    ''' </summary>
    Private mInvoked As Boolean
    Private mCtrl As Boolean
    ''' <summary>
    ''' Row remembered by btnEdit so that Activated can reselect it after the area master closes.
    ''' </summary>
    Private mCurrRow As Integer
    ''' <summary>
    ''' City code used as a filter, where 0 means no filter. Pick sets it and btnCity clears it.
    ''' </summary>
    Private mCity As Long

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing returns to the invoker through Reset, not Pick, so no area code is passed back.
        If mInvoked = True Then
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
                Case frmAreaMerge.Name
                    frmAreaMerge.Show()
                    frmAreaMerge.RESET()
            End Select
        End If
        Me.Close()
    End Sub


    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        ' Errors such as a missing current row are skipped, so the key handling carries on.
        On Error Resume Next
        mCtrl = False

        If e.Modifiers = Keys.Control Then
            mCtrl = True
        End If
        Select Case e.KeyCode
            Case Keys.Up
                ' With Ctrl held, the row being left has its tag toggled, but only if it has a
                ' non-zero code.
                If mCtrl = True And Val(Grid.CurrentRow.Cells(3).Value.ToString) <> 0 Then
                    SetTag()
                End If
                ' The bounds checks keep the selection inside the grid at the top and bottom.
                If Grid.CurrentRow.Index > 0 Then
                    Grid.CurrentCell = Grid.Item(1, Grid.CurrentRow.Index - 1)
                End If
                PickMstDetails()

            Case Keys.Down
                If mCtrl = True And Val(Grid.CurrentRow.Cells(3).Value.ToString) <> 0 Then
                    SetTag()
                End If
                If Grid.CurrentRow.Index < Grid.RowCount - 1 Then
                    Grid.CurrentCell = Grid.Item(1, Grid.CurrentRow.Index + 1)
                End If
                PickMstDetails()

            Case Keys.Home
                txtSearch.Text = ""

            ' For example, a row whose code cell holds "17" sends Val("17") = 17 to the invoker's
            ' Pick before this form closes.
            Case Keys.Enter
                If mInvoked = True Then
                    Select Case mFrm.Name
                        Case frmCustomerMaster.Name
                            frmCustomerMaster.Show()
                            frmCustomerMaster.Pick(Val(Grid.CurrentRow.Cells(3).Value.ToString))
                        Case frmCustomerSearch.Name
                            frmCustomerSearch.Show()
                            frmCustomerSearch.Pick(Val(Grid.CurrentRow.Cells(3).Value.ToString))
                        Case frmRepDueList.Name
                            frmRepDueList.Show()
                            frmRepDueList.Pick(Val(Grid.CurrentRow.Cells(3).Value.ToString))
                        Case frmAreaMerge.Name
                            frmAreaMerge.Show()
                            frmAreaMerge.Pick(Val(Grid.CurrentRow.Cells(3).Value.ToString))
                    End Select
                    Me.Close()
                End If

            Case Keys.F9
                btnAdd.PerformClick()

            Case Keys.F3
                btnEdit.PerformClick()
        End Select
    End Sub


    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Typed characters are uppercased, so search text is always in capitals.
        e.KeyChar = (UCase(e.KeyChar))
    End Sub


    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        PickDetails()
    End Sub

    Private Sub frmAreaSearch_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        CheckTag()
        ' After an edit, the row saved in mCurrRow is reselected, overriding the row 0 set by
        ' CheckTag.
        If mCurrRow < Grid.RowCount Then Grid.CurrentCell = Grid.Item(1, mCurrRow)
        txtSearch.Focus()
    End Sub

    Private Sub frmAreaSearch_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Only the user "MASTER" keeps the add, edit and delete buttons enabled.
        If gUser = "MASTER" Then
        Else
            btnAdd.Enabled = False
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If
        ClearLabels()
        PickDetails()
    End Sub

    Sub PickDetails()
        Dim I As Integer
        Dim mySqlRdr As SqlClient.SqlDataReader
        ' Single quotes are doubled so the text can sit inside a SQL literal.
        Dim mTrimText As String = Trim(txtSearch.Text).Replace("'", "''")
        Dim mSearch As String
        ' Example: "NEW DEL" contains a space, so the pattern becomes "%NEW% DEL%". "NORTH"
        ' becomes "% NORTH%", which matches a word that follows a space.
        If mTrimText.Contains(" ") Then
            mSearch = "%"
        Else
            mSearch = "% "
        End If
        mSearch = mSearch & Replace$(mTrimText, " ", "% ") & "%"
        ' Clearing and then setting 35 rows leaves blank filler rows when there are few matches.
        Grid.RowCount = 0
        Grid.RowCount = 35
        gStrSql = "Select area.Pin1,area.Pin2,area.name,area.altercode,isnull(area.code,0) as mcode,1 as Rec," & _
                "isnull(area.mTag,'') as mtag,area.basicamc,area.nodeamc,city.name as cname from Area " & _
                "left join city on area.city=city.code "
        ' A row matches on the name pattern, a trimname, PIN1 or PIN2 prefix, or an exact code.
        ' Non-numeric text gives Val 0.
        If Trim(txtSearch.Text) <> "" Then
            gStrSql = gStrSql & " where (area.name like '" & mSearch & "' or area.trimname like '" & _
                     mTrimText & "%' or area.PIN1 like '" & Replace(TrimText(txtSearch.Text), "'", "''") & "%' or " & _
                    "area.PIN2 like '" & Replace(TrimText(txtSearch.Text), "'", "''") & "%' or area.code =" & Val(txtSearch.Text) & ")"
        End If
        If mCity > 0 Then
            ' The city condition is joined with "and" or "Where", depending on whether the text
            ' clause was added.
            gStrSql = gStrSql & IIf(Trim(txtSearch.Text) <> "", " and ", " Where ") & " City = " & mCity
        End If
        ' Rows whose trimname starts with the typed text sort first, then all rows sort by name.
        gStrSql = gStrSql & " order by case when area.trimname like '" & Replace(TrimText(txtSearch.Text), "'", "''") & "%" & "' then 0 else 1 end,area.name"
        mySqlRdr = gClsDA.GetRecords(gStrSql)
        While mySqlRdr.Read()
            ' The grid grows one row whenever writing reaches the last row, so a spare row stays
            ' at the end.
            If I = Grid.RowCount - 1 Then
                Grid.RowCount = Grid.RowCount + 1
            End If
            Grid.Item(0, I).Value = mySqlRdr.Item("Name").ToString
            Grid.Item(1, I).Value = mySqlRdr.Item("Altercode").ToString
            Grid.Item(2, I).Value = mySqlRdr.Item("cname").ToString
            Grid.Item(3, I).Value = mySqlRdr.Item("mcode").ToString
            Grid.Item(4, I).Value = mySqlRdr.Item("rec").ToString
            Grid.Item(5, I).Value = mySqlRdr.Item("mtag").ToString
            Grid.Item("GrPin1", I).Value = mySqlRdr.Item("Pin1").ToString
            Grid.Item("GrPin2", I).Value = mySqlRdr.Item("Pin2").ToString
            ' AMC values of "0" are left blank in the grid.
            If mySqlRdr.Item("BasicAMC").ToString <> "0" Then Grid.Item("BasicAMC", I).Value = mySqlRdr.Item("BasicAMC").ToString
            If mySqlRdr.Item("NodeAMC").ToString <> "0" Then Grid.Item("NodeAMC", I).Value = mySqlRdr.Item("NodeAMC").ToString
            I = I + 1
        End While
        mySqlRdr.Close()
        PickMstDetails()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Blank text is ignored. A name whose trimmed form already exists is refused. Otherwise
        ' the area master opens in "A" mode, prefilled with the text and with the first 15
        ' characters as altercode.
        If Trim(txtSearch.Text) = "" Then Exit Sub
        gStrSql = "Select count(*) from Area where trimname = '" & Replace(TrimText(txtSearch.Text), "'", "''") & "'"
        Dim mCount As Long = gClsDA.GetRecordsScalar(gStrSql)
        If mCount > 0 Then
            MsgBox("Area already exists", MsgBoxStyle.Information)
        Else
            frmAreaMaster.Mode = "A"
            ShowForm(frmAreaMaster, MdiParent)
            frmAreaMaster.ESPLTBName.Text = txtSearch.Text
            frmAreaMaster.ESPLTBAltercode.Text = Mid(txtSearch.Text, 1, 15)
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        ' Filler rows with code 0 or less are ignored.
        If Val(Convert.ToString(Grid.CurrentRow.Cells(3).Value)) <= 0 Then Exit Sub
        mCurrRow = Grid.CurrentRow.Index
        frmAreaMaster.Code = Val(Grid.CurrentRow.Cells(3).Value.ToString)
        frmAreaMaster.Mode = "M"
        ShowForm(frmAreaMaster, MdiParent)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim mySqlRdr As SqlClient.SqlDataReader
        ' Before deleting, the code must be positive, the prompt (default No) must be accepted, no
        ' acm row may reference the area, and the password must pass.
        If Val(Convert.ToString(Grid.CurrentRow.Cells(3).Value)) <= 0 Then Exit Sub
        If MsgBox("Want to delete " & Grid.CurrentRow.Cells(0).Value.ToString, MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        gStrSql = "select * from acm where area= " & Val(Grid.CurrentRow.Cells(3).Value.ToString)
        mySqlRdr = gClsDA.GetRecords(gStrSql)
        While mySqlRdr.Read()
            MsgBox("Cannot delete. Area already Exists for Some customers", MsgBoxStyle.Information)
            mySqlRdr.Close()
            Exit Sub
        End While
        mySqlRdr.Close()
        If CheckDeletePassword() = False Then Exit Sub
        gStrSql = "delete from Area where code = " & Val(Grid.CurrentRow.Cells(3).Value.ToString)
        ExecuteBCA("A", gStrSql)
        PickDetails()
        ' Clearing the text fires TextChanged, which refreshes the grid again with no filter text.
        txtSearch.Text = ""
    End Sub

    Private Sub PickMstDetails()
        On Error Resume Next
        Dim mySqlRdr As SqlClient.SqlDataReader
        ' Shows the current row's code and the Status of its Area record. The status stays blank
        ' when no record matches.
        lblCode.Text = Grid.CurrentRow.Cells(3).Value.ToString
        gStrSql = "Select * from Area where code = " & Val(Grid.CurrentRow.Cells(3).Value.ToString)
        mySqlRdr = gClsDA.GetRecords(gStrSql)
        lblStatus.Text = ""
        While mySqlRdr.Read()
            lblStatus.Text = mySqlRdr.Item("Status").ToString
        End While
        mySqlRdr.Close()
    End Sub

    Private Sub ClearLabels()
        lblCode.Text = ""
    End Sub


    Public Property InvokingObject() As Form
        Get
            Return mFrm
        End Get
        Set(ByVal value As Form)
            ' Assigning an invoker is what enables returning results through Enter and Close.
            mFrm = value
            mInvoked = True
        End Set
    End Property

    Private Sub CheckTag()
        Dim i As Integer
        ' Each row except the last is made current in turn so that SetTagColor can colour it.
        ' Selection then goes back to row 0.
        For i = 0 To Grid.RowCount - 2
            Grid.CurrentCell = Grid.Item(5, i)
            SetTagColor()
        Next
        Grid.CurrentCell = Grid.Item(1, 0)
    End Sub

    Private Sub SetTag()
        ' The tag flips between "Y" and "", is written to Area.mTag, and the row is recoloured.
        Grid.Item(5, Grid.CurrentRow.Index).Value = IIf(Grid.Item(5, Grid.CurrentRow.Index).Value = "Y", "", "Y")
        gStrSql = "update Area set mTag = '" & LTrim(Grid.Item(5, Grid.CurrentRow.Index).Value) & _
                                  "' where code = " & Val(Grid.CurrentRow.Cells(3).Value.ToString)
        ExecuteBCA("A", gStrSql)
        SetTagColor()
    End Sub

    Private Sub SetTagColor()
        ' Tagged rows show in BlanchedAlmond and all others in AliceBlue.
        If LTrim(Grid.Item(5, Grid.CurrentRow.Index).Value) = "Y" Then
            Grid.CurrentRow.DefaultCellStyle.BackColor = Color.BlanchedAlmond
        Else
            Grid.CurrentRow.DefaultCellStyle.BackColor = Color.AliceBlue
        End If
    End Sub

    Private Sub btnCity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCity.Click
        ' The button toggles the filter. An active filter is cleared and the list reloads.
        ' Otherwise the city search opens with this form as its invoker, and this form hides.
        If mCity <> 0 Then
            mCity = 0
            btnCity.BackColor = Color.SteelBlue
            txtSearch.Text = ""
            PickDetails()
            txtSearch.Focus()
        Else
            frmCitySearch.InvokingObject = Me
            ShowForm(frmCitySearch, MdiParent)
            Me.Hide()
        End If
    End Sub

    Sub Reset()
        txtSearch.Focus()
    End Sub

    ''' <summary>
    ''' Takes a city code, sets it as the filter, marks the button olive, and reloads the grid.
    ''' </summary>
    Public Function Pick(ByVal LCode As Long) As Boolean
        mCity = LCode
        btnCity.BackColor = Color.Olive
        Reset()
        PickDetails()
    End Function

    Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellClick
        ' After a click, details are shown and focus returns to the search box so typing can
        ' continue.
        PickMstDetails()
        txtSearch.Focus()
    End Sub
End Class
