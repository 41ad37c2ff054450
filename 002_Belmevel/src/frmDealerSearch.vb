''' <summary>
''' Lets the user search dealers by name, trimmed name or code while typing, lists the matches in a
''' grid and shows the selected dealer's contact details in labels. Each change to txtSearch reruns
''' PickDetails, which rebuilds the grid and then calls PickMstDetails for the current row; arrow
''' keys move the row and reload those details. Once a calling form is set through InvokingObject,
''' Enter hands the selected dealer code from column 3 to that form's Pick, and Close restores it
''' with Reset. Column 5 holds a tag flag toggled with Ctrl+arrow, saved to the Dealer table and
''' shown as the row background. Users other than "MASTER" cannot add, edit, delete or open
''' notebooks, and do not see the commission column.
''' </summary>
Public Class frmDealerSearch
    ''' <summary>
    ''' Shared reader used by PickDetails and btnDelete_Click; each closes it before returning.
    ''' </summary>
    Dim lreader As SqlClient.SqlDataReader
    Dim mFrm As Form
    ''' <summary>
    ''' Grid row saved by btnEdit_Click so Activated can return to it after the master form closes;
    ''' starts at 0.
    ''' </summary>
    Dim mCurrRow As Integer
    ''' <summary>
    ''' Becomes True only when InvokingObject is set, and gates the hand-back on Enter and on Close.
    ''' </summary>
    Dim mInvoked As Boolean
    ''' <summary>
    ''' True only when Ctrl is the sole modifier, because Ctrl+Shift gives a different Modifiers
    ''' value.
    ''' </summary>
    Dim mCtrl As Boolean

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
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

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        ' With an empty grid the CurrentRow calls throw; each failing line is skipped, so the key
        ' simply does nothing.
        On Error Resume Next
        mCtrl = e.Modifiers = Keys.Control
        Select Case e.KeyCode
            Case Keys.F9
                btnAdd.PerformClick()
            Case Keys.F3
                btnEdit.PerformClick()
            Case Keys.Up
                ' Ctrl+Up toggles the tag on the row being left before moving; filler rows have an
                ' empty code, Val gives 0, and they are skipped.
                If mCtrl And Val(Grid.CurrentRow.Cells(3).Value.ToString) <> 0 Then SetTag()
                ' At the top row the selection stays where it is.
                If Grid.CurrentRow.Index > 0 Then Grid.CurrentCell = Grid(0, Grid.CurrentRow.Index - 1)
                PickMstDetails()
            Case Keys.Down
                If mCtrl And Val(Grid.CurrentRow.Cells(3).Value.ToString) <> 0 Then SetTag()
                If Grid.CurrentRow.Index < Grid.RowCount - 1 Then Grid.CurrentCell = Grid(0, Grid.CurrentRow.Index + 1)
                PickMstDetails()
            Case Keys.Home
                txtSearch.Text = ""
            Case Keys.Enter
                If mInvoked Then
                    Select Case mFrm.Name
                        Case frmCustomerMaster.Name
                            frmCustomerMaster.Show()
                            ' The code goes through Val, so "125" becomes 125, while a blank
                            ' filler row sends 0.
                            frmCustomerMaster.Pick(Val(Grid.CurrentRow.Cells(3).Value.ToString))
                        Case frmCustomerSearch.Name
                            frmCustomerSearch.Show()
                            frmCustomerSearch.Pick(Val(Grid.CurrentRow.Cells(3).Value.ToString))
                        Case frmRepDueList.Name
                            frmRepDueList.Show()
                            frmRepDueList.Pick(Val(Grid.CurrentRow.Cells(3).Value.ToString))
                    End Select
                    Me.Close()
                End If
            Case Keys.F11
                btnNoteBook.PerformClick()
        End Select
    End Sub

    Private Sub txtSearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Only typed characters pass through KeyPress, so they reach the search box in upper case.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        PickDetails()
    End Sub

    Private Sub frmDealerSearch_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        CheckTag()
        ' CheckTag leaves the current cell on row 0, so the row saved before editing is restored
        ' afterwards if it still exists.
        If mCurrRow < Grid.RowCount Then Grid.CurrentCell = Grid(0, mCurrRow)
        txtSearch.Focus()
    End Sub

    Private Sub frmDealerSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If gUser <> "MASTER" Then
            btnAdd.Enabled = False
            btnEdit.Enabled = False
            btnDelete.Enabled = False
            btnNoteBook.Enabled = False
        End If
        ClearLabels()
        PickDetails()
        If gUser <> "MASTER" Then
            Grid.Columns("Mcomm").Visible = False
            ' The hidden column's width is added to mCode so the grid keeps its total width.
            Grid.Columns("mCode").Width = Grid.Columns("mCode").Width + Grid.Columns("Mcomm").Width
        End If
    End Sub

    Public Sub PickDetails()
        ' Clearing and then setting 30 rows wipes old results and always leaves at least 30 rows,
        ' blank ones included.
        Grid.RowCount = 0
        Grid.RowCount = 30
        Dim i As Integer
        Dim lName As String = Trim(txtSearch.Text)
        Dim lLike As String
        ' Example: "RAM KUMAR" becomes "%RAM% KUMAR%"; "RAM" becomes "% RAM%", which matches only
        ' at the start of a later word, while the trimname test covers names that start with the
        ' text.
        If lName.Contains(" ") Then
            lLike = "%"
        Else
            lLike = "% "
        End If
        lLike = lLike & Replace(lName, " ", "% ") & "%"

        ' Commission is returned as text such as "commision + commAMC", and a null code becomes 0.
        gStrSQL = "Select d.name,d.acmcode,d.altercode,a.name as acmname,d.notebook as notebook" _
            & ",Convert(nvarchar,d.commision)+' + '+Convert(nvarchar,d.commAMC) as comm" _
            & ",isnull(d.code,0) as code,1 as Rec, isnull(d.mTag,'') as mtag from dealer d left join acm a on (d.acmcode=a.code)"
        If Trim(txtSearch.Text) <> "" Then
            ' Numeric input such as "12" also matches dealer code 12; text that is not numeric
            ' gives Val 0.
            gStrSQL = gStrSQL & " where d.name like '" & Replace(lLike, "'", "''") & "' or d.trimname like '" & Replace(lName, "'", "''") & "%' or d.Code =" & Val(txtSearch.Text)
        End If
        ' Rows whose trimmed name starts with the search text come first, then all rows sort by
        ' name.
        gStrSQL = gStrSQL & " order by case when d.trimname like '" & Replace(TrimText(txtSearch.Text), "'", "''") & "%' then 0 else 1 end,d.name"
        lreader = gClsDA.GetRecords(gStrSQL)
        i = 0
        While lreader.Read
            ' The grid grows past its 30 rows only when there are more results.
            If i >= Grid.RowCount Then Grid.RowCount = i + 1
            ' The name is padded or cut to 50 characters and acmcode to 6, so the separators sit
            ' at the same positions on every row.
            Grid.Item(0, i).Value = Mid(lreader("name").ToString & Space(50), 1, 50) & " - " _
                    & Mid(LTrim(lreader("acmcode").ToString) & Space(6), 1, 6) & " - " & lreader("acmname").ToString
            Grid.Item(1, i).Value = lreader("altercode").ToString
            Grid.Item(2, i).Value = lreader("comm").ToString
            Grid.Item(3, i).Value = lreader("code").ToString
            Grid.Item(4, i).Value = lreader("rec").ToString
            Grid.Item(5, i).Value = lreader("mtag").ToString
            ' Dealers with a notebook entry are drawn in green.
            If lreader("NoteBook").ToString <> "" Then
                ChangeColor(i)
            End If
            i = i + 1
        End While
        lreader.Close()
        PickMstDetails()
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim lCount As Long
        ' An empty search does nothing; the duplicate check compares trimmed names.
        If Trim(txtSearch.Text) = "" Then Exit Sub
        gStrSQL = "Select count(*) from Dealer where trimname = '" & Replace(TrimText(txtSearch.Text), "'", "''") & "'"
        lCount = gClsDA.GetRecordsScalar(gStrSQL)
        If lCount > 0 Then
            MsgBox("Dealer already exists", MsgBoxStyle.Information)
            Exit Sub
        End If
        frmDealerMaster.Mode = "A"
        ShowForm(frmDealerMaster, Me.MdiParent)
        frmDealerMaster.ESPLTBName.Text = txtSearch.Text
        ' The name is prefilled, and altercode takes only its first 12 characters.
        frmDealerMaster.ESPLTBAltercode.Text = Mid(txtSearch.Text, 1, 12)
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        ' A blank row has code 0, so nothing is edited.
        If Val(Convert.ToString(Grid.CurrentRow.Cells(3).Value)) = 0 Then Exit Sub
        mCurrRow = Grid.CurrentRow.Index
        frmDealerMaster.Code = Val(Grid.CurrentRow.Cells(3).Value.ToString)
        frmDealerMaster.Mode = "M"
        ShowForm(frmDealerMaster, Me.MdiParent)
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If Val(Convert.ToString(Grid.CurrentRow.Cells(3).Value)) = 0 Then Exit Sub
        If MsgBox("Want to delete " & Grid.CurrentRow.Cells(0).Value.ToString, MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' Any acm row that references the dealer blocks the delete; the loop stops at the first
        ' one.
        gStrSQL = "select * from acm where dealer= " & Val(Grid.CurrentRow.Cells(3).Value.ToString)
        lreader = gClsDA.GetRecords(gStrSQL)
        While lreader.Read
            MsgBox("Cannot delete. Dealer already Exists for Some customers", MsgBoxStyle.Information)
            lreader.Close()
            Exit Sub
        End While
        lreader.Close()
        ' The password is asked only after confirmation and the reference check.
        If CheckDeletePassword() = False Then Exit Sub
        gStrSQL = "delete from Dealer where code = " & Val(Grid.CurrentRow.Cells(3).Value.ToString)
        ExecuteBCA("A", gStrSQL, 0)
        PickDetails()
        ' Clearing the text fires TextChanged, which reloads the full unfiltered list.
        txtSearch.Text = ""
    End Sub

    Private Sub PickMstDetails()
        ' Errors are skipped line by line, for example when the grid has no current row.
        On Error Resume Next
        lblCode.Text = Grid.CurrentRow.Cells(3).Value.ToString
        gStrSQL = "Select * from Dealer where code = " & Val(Grid.CurrentRow.Cells(3).Value.ToString)
        ' A local reader keeps the shared field untouched while this method runs.
        Dim lreader As SqlClient.SqlDataReader
        lreader = gClsDA.GetRecords(gStrSQL)
        ' Labels are cleared first, so a code with no matching dealer, such as 0, leaves them
        ' blank.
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
        While lreader.Read
            lblAddress1.Text = lreader("Address").ToString
            lblAddress2.Text = lreader("Address1").ToString
            lblAddress3.Text = lreader("Address2").ToString
            lblPhone.Text = lreader("Phone").ToString
            lblMobile1.Text = lreader("Mobile").ToString
            lblMobile2.Text = lreader("Mobile1").ToString
            lblEmail.Text = lreader("Email").ToString
            ' A day of 0 and a blank month are dropped, so only the parts that are present are
            ' joined with "/".
            lblDOB.Text = IIf(Val(lreader("DOB").ToString) > 0, lreader("DOB").ToString & "/", "") & IIf(Trim(lreader("MOB").ToString) <> "", lreader("MOB").ToString & "/", "") & lreader("YOB").ToString
            lblDOA.Text = IIf(Val(lreader("DOA").ToString) > 0, lreader("DOA").ToString & "/", "") & IIf(Trim(lreader("MOA").ToString) <> "", lreader("MOA").ToString & "/", "") & lreader("YOA").ToString
            lblDesignation.Text = lreader("Designation").ToString
            lblStatus.Text = lreader("Status").ToString
            If lreader("Tds").ToString = "Y" Then lblTds.Visible = True
        End While
        lreader.Close()
        txtSearch.Focus()
    End Sub

    Private Sub ClearLabels()
        ' Only lblCode is cleared here; the other labels are reset by PickMstDetails.
        lblCode.Text = ""
    End Sub

    Public Property InvokingObject() As Form
        Get
            InvokingObject = mFrm
        End Get
        Set(ByVal value As Form)
            mFrm = value
            ' There is no way to clear this flag, so once set the form always hands back on close.
            mInvoked = True
        End Set
    End Property

    Private Sub CheckTag()
        Dim i As Integer
        ' SetTagColor works on the current row, so the current cell is moved through each row up
        ' to the second-to-last.
        For i = 0 To Grid.RowCount - 2
            Grid.CurrentCell = Grid(4, i)
            SetTagColor()
        Next i
        Grid.CurrentCell = Grid(0, 0)
    End Sub

    Private Sub SetTag()
        ' Toggles between "Y" and an empty string, saves the value to mTag for that dealer's code,
        ' then recolors the row.
        Grid(5, Grid.CurrentRow.Index).Value = IIf(Grid(5, Grid.CurrentRow.Index).Value = "Y", "", "Y")
        gStrSQL = "update Dealer set mTag = '" & LTrim(Grid(5, Grid.CurrentRow.Index).Value) & "'" _
                & " where code = " & Val(Grid.CurrentRow.Cells(3).Value.ToString)
        ExecuteBCA("A", gStrSQL, 0)
        SetTagColor()
    End Sub

    Private Sub SetTagColor()
        ' Leading spaces are ignored; any value other than "Y" gives the untagged color.
        If LTrim(Grid(5, Grid.CurrentRow.Index).Value) = "Y" Then
            Grid.CurrentRow.DefaultCellStyle.BackColor = Color.BlanchedAlmond
        Else
            Grid.CurrentRow.DefaultCellStyle.BackColor = Color.AliceBlue
        End If
    End Sub

    Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellClick
        PickMstDetails()
        txtSearch.Focus()
    End Sub

    Private Sub btnNoteBook_Click(sender As Object, e As EventArgs) Handles btnNoteBook.Click
        ' Passes the code cell of the current row as it stands, without Val.
        frmUserNoteBook.mCode = Grid(3, Grid.CurrentRow.Index).Value
        frmUserNoteBook.mSender = "Dealer"
        ShowForm(frmUserNoteBook, Me.MdiParent)
    End Sub

    Private Sub ChangeColor(lRow As Integer)
        Dim i As Integer
        ' Colors columns 0 to 3, both in normal and in selected display.
        For i = 0 To 4 - 1
            Grid(i, lRow).Style.ForeColor = Color.Green
            Grid(i, lRow).Style.SelectionForeColor = Color.Green
        Next i
    End Sub
End Class
