Imports System.Data.SqlClient
Public Class frmTypeSearch
    Dim mFrm As Form
    Dim mInvoked As Boolean
    Dim mCtrl As Boolean
    Dim mCurrRow As Integer
    ''' <summary>
    ''' Returns control to the form that opened this search, if any, before closing. The caller is
    ''' matched by form name, so only the three listed forms are shown and reset. Any other caller,
    ''' or a search opened without InvokingObject set, simply closes.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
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
            End Select
        End If
        Me.Close()

    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        ' Errors in this handler are skipped and execution continues. This covers a grid with no
        ' current row, or an empty code cell that makes .ToString fail.
        On Error Resume Next
        ' Holding Ctrl while pressing Up or Down toggles the tag on the row being left, before the
        ' selection moves. Blank rows (code 0) are never tagged.
        mCtrl = e.Modifiers = Keys.Control
        Select Case e.KeyCode

            Case Keys.F9
                btnAdd.PerformClick()

            Case Keys.F3
                btnEdit.PerformClick()

            Case Keys.Home
                ' Clearing the text raises TextChanged, which reloads the whole grid through
                ' PickDetails.
                txtSearch.Text = ""
                Exit Sub

            Case Keys.Up
                If mCtrl = True And Val(Grid.CurrentRow.Cells(5).Value.ToString) <> 0 Then SetTag()

                If Grid.CurrentRow.Index > 0 Then
                    Grid.CurrentCell = Grid.Item(0, Grid.CurrentRow.Index - 1)
                End If

                PickMstDetails()

            Case Keys.Down
                If mCtrl = True And Val(Grid.CurrentRow.Cells(5).Value.ToString) <> 0 Then SetTag()

                If Grid.CurrentRow.Index < Grid.RowCount - 1 Then
                    Grid.CurrentCell = Grid.Item(0, Grid.CurrentRow.Index + 1)
                End If

                PickMstDetails()

            Case Keys.Enter
                ' Enter does something only when a caller was set. It hands the selected row's
                ' code from column 5 to that form's Pick method. With no caller, Enter falls
                ' through and nothing happens.
                If mInvoked = True Then
                    Select Case mFrm.Name
                        Case frmCustomerMaster.Name
                            frmCustomerMaster.Show()
                            frmCustomerMaster.Pick(Val(Grid.CurrentRow.Cells(5).Value.ToString))
                        Case frmCustomerSearch.Name
                            frmCustomerSearch.Show()
                            frmCustomerSearch.Pick(Val(Grid.CurrentRow.Cells(5).Value.ToString))
                        Case frmRepDueList.Name
                            frmRepDueList.Show()
                            frmRepDueList.Pick(Val(Grid.CurrentRow.Cells(5).Value.ToString))
                    End Select
                    Me.Close()

                    Exit Sub
                End If

        End Select

    End Sub

    Private Sub txtSearch_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Upper-cases each typed character, so the search text is always upper case.
        e.KeyChar = UCase(e.KeyChar)

    End Sub
    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        PickDetails()

    End Sub

    Private Sub frmTypeSearch_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' CheckTag repaints every row and leaves the selection on row 0. The row remembered by
        ' btnEdit is then restored. mCurrRow starts at 0, so the first activation stays on the top
        ' row.
        CheckTag()
        If mCurrRow < Grid.RowCount Then Grid.CurrentCell = Grid(1, mCurrRow)
        txtSearch.Focus()

    End Sub

    Private Sub frmTypeSearch_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Only the MASTER user may add, edit or delete types. Everyone else can only search and
        ' pick.
        If gUser <> "MASTER" Then
            btnAdd.Enabled = False
            btnEdit.Enabled = False
            btnDelete.Enabled = False

        End If

        ClearLabels()
        PickDetails()

    End Sub

    ''' <summary>
    ''' Refills the grid from the Type table, filtered by the search box. Clearing and setting 35
    ''' rows leaves blank padding rows. Blank rows carry no code, and the Val(...) = 0 checks
    ''' elsewhere rely on that.
    ''' </summary>
    Public Sub PickDetails()
        Dim sdr As SqlDataReader, i As Integer
        Dim mSearchSt As String
        Dim strs As String

        Grid.RowCount = 0
        Grid.RowCount = 35
        strs = Trim(txtSearch.Text)
        ' Builds the name pattern. "AB CD" contains a space and becomes "%AB% CD%". "ABC" becomes
        ' "% ABC%", which only matches ABC at the start of a later word. Names that begin with ABC
        ' are caught by the trimname clause instead.
        If strs.Contains(" ") Then mSearchSt = "%" Else mSearchSt = "% "
        mSearchSt = mSearchSt & Replace(strs, " ", "% ") & "%"

        gStrSql = "Select GroupCode,name,altercode,convert(nvarchar,convert(decimal(18,2),RegAmount)) as regamount ,convert(nvarchar,convert(decimal(18,2),AMCAmount)) as amcamount,isnull(code,0) as mcode,1 as Rec,isnull(mTag,'') as mtag,case when sql='Y' then '' else 'Access' end as datatype from Type "

        If Trim(txtSearch.Text) <> "" Then
            ' Val of non-numeric text is 0, so a text search also matches any row whose code is 0.
            gStrSql = gStrSql & " where name like '" & Replace(mSearchSt, "'", "''") & "' or trimname like '" & Replace(strs, "'", "''") & "%' or Code =" & Val(txtSearch.Text)

        End If
        ' Rows whose trimname starts with the TrimText form of the search come first, then all
        ' rows sort by name.
        gStrSql = gStrSql & " order by case when trimname like '" & Replace(TrimText(txtSearch.Text, ""), "'", "''") & "%' then 0 else 1 end,name"

        sdr = gClsDA.GetRecords(gStrSql)
        i = 0
        While sdr.Read()
            ' Adds a row whenever the last row is reached, so one blank row always stays at the
            ' bottom. CheckTag depends on that row.
            If i = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1

            Grid(0, i).Value = sdr("Name").ToString
            Grid(1, i).Value = sdr("Altercode").ToString
            Grid(2, i).Value = sdr("RegAmount").ToString
            Grid(3, i).Value = sdr("AmcAmount").ToString
            Grid(5, i).Value = sdr("mcode").ToString
            Grid(6, i).Value = sdr("rec").ToString
            Grid(7, i).Value = sdr("mtag").ToString
            Grid(4, i).Value = sdr("datatype").ToString
            Grid("GrGroup", i).Value = GetGroupName(sdr("GroupCode"))

            ' Zero amounts are shown as blanks rather than "0.00".
            If Grid(2, i).Value = "0.00" Then Grid(2, i).Value = ""
            If Grid(3, i).Value = "0.00" Then Grid(3, i).Value = ""

            i = i + 1
        End While
        sdr.Close()

        ' Refreshes the code and status labels for whichever row is now current.
        PickMstDetails()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim mCount As Long

        ' Refuses an empty name, and refuses a name whose TrimText form already exists in
        ' trimname. Otherwise it opens the type master in add mode with the search text prefilled
        ' as the name.
        If Trim(txtSearch.Text) = "" Then Exit Sub
        gStrSql = "Select count(*) from Type where trimname = '" & Replace(TrimText(txtSearch.Text, ""), "'", "''") & "'"
        mCount = gClsDA.GetRecordsScalar(gStrSql)

        If mCount > 0 Then
            MsgBox("Area already exists", MsgBoxStyle.Information)
            Exit Sub

        End If

        frmTypeMaster.Mode = "A"
        ShowForm(frmTypeMaster, MdiParent)
        CType(frmTypeMaster.ESPLTBName, TextBox).Text = txtSearch.Text

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        ' A code of 0 means a blank padding row. The row index is kept so Activated can reselect
        ' it after the master form closes.
        If Val(Convert.ToString(Grid.CurrentRow.Cells(5).Value)) = 0 Then Exit Sub
        mCurrRow = Grid.CurrentRow.Index

        frmTypeMaster.Code = Val(Grid.CurrentRow.Cells(5).Value.ToString)
        frmTypeMaster.Mode = "M"
        ShowForm(frmTypeMaster, MdiParent)

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim sdr As SqlDataReader

        If Val(Convert.ToString(Grid.CurrentRow.Cells(5).Value)) = 0 Then Exit Sub

        If MsgBox("Want to delete " & Grid.CurrentRow.Cells(0).Value.ToString, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub
        ' Deletion is blocked if any acm record has package equal to this type's code. The reader
        ' is closed before leaving.
        gStrSql = "select * from acm where package= " & Val(Grid.CurrentRow.Cells(5).Value.ToString)

        sdr = gClsDA.GetRecords(gStrSql)

        While sdr.Read()
            MsgBox("Cannot delete. Type already Exists for Some customers", MsgBoxStyle.Information)
            sdr.Close()

            Exit Sub

        End While
        sdr.Close()

        If CheckDeletePassword() = False Then Exit Sub

        gStrSql = "delete from Type where code = " & Val(Grid.CurrentRow.Cells(5).Value.ToString)
        ExecuteBCA("A", gStrSql, 0)
        ' Clearing the search reloads the grid through TextChanged, so the deleted row disappears.
        txtSearch.Text = ""

    End Sub

    Private Sub PickMstDetails()
        ' Errors are skipped, so a missing current row leaves the labels unchanged instead of
        ' failing. If no Type row matches, the status stays blank.
        On Error Resume Next

        Dim sdr As SqlDataReader

        lblCode.Text = Convert.ToString(Grid.CurrentRow.Cells(5).Value)

        gStrSql = "Select * from Type where code = " & Val(Convert.ToString(Grid.CurrentRow.Cells(5).Value))

        sdr = gClsDA.GetRecords(gStrSql)
        lblStatus.Text = ""
        While sdr.Read()
            lblStatus.Text = sdr("Status").ToString
        End While

        sdr.Close()


    End Sub

    Private Sub ClearLabels()
        lblCode.Text = ""
        lblStatus.Text = ""

    End Sub

    Public Property InvokingObject() As Form
        Get
            Return mFrm

        End Get
        Set(ByVal newValue As Form)
            ' Setting a caller switches Enter and Close into return-to-caller mode. Nothing in
            ' this form clears the flag again.
            mFrm = newValue
            mInvoked = True

        End Set
    End Property

    Private Sub CheckTag()
        Dim i As Integer

        ' if tag variable Is set then paint background With colour Of the rows.

        For i = 0 To Grid.RowCount - 2
            ' SetTagColor paints the current row, so each row in turn is made current. The loop
            ' stops one row early and skips the trailing blank row.
            Grid.CurrentCell = Grid(7, i)
            SetTagColor()

        Next
        Grid.CurrentCell = Grid(0, 0)

    End Sub

    ''' <summary>
    ''' Flips column 7 between "Y" and "" and writes the new value to mTag for the current code. The
    ''' row colour is then repainted.
    ''' </summary>
    Private Sub SetTag()


        'set tag true or false
        Grid(7, Grid.CurrentRow.Index).Value = IIf(Grid(7, Grid.CurrentRow.Index).Value = "Y", "", "Y")

        'store to database
        gStrSql = "update Type set mTag = '" & LTrim(Grid(7, Grid.CurrentRow.Index).Value) & "' where code = " & Val(Grid.CurrentRow.Cells(5).Value.ToString)
        ExecuteBCA("A", gStrSql, 0)

        'setbackcolor
        SetTagColor()

    End Sub

    Private Sub SetTagColor()
        ' Tagged rows ("Y") are shown in BlanchedAlmond and all others in AliceBlue.
        If LTrim(Grid(7, Grid.CurrentRow.Index).Value) = "Y" Then
            Grid.CurrentRow.DefaultCellStyle.BackColor = Color.BlanchedAlmond

        Else
            Grid.CurrentRow.DefaultCellStyle.BackColor = Color.AliceBlue

        End If
    End Sub

    Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellClick
        PickMstDetails()
        ' Focus goes back to the search box so the arrow, Enter and function keys keep working
        ' after a mouse click.
        txtSearch.Focus()

    End Sub

End Class
