' A city lookup window that turns the search text into a SQL query and fills a grid with matching
' cities, optionally limited to one state chosen through frmStateSearch. Moving through the grid
' refreshes the code and status labels, and Ctrl with an arrow key toggles a per-city tag that is
' saved to the City table. When a form has been set through InvokingObject, Enter or Close hands
' control back to that form by its name, and Enter also passes the selected city code to its Pick.
' Add, Edit and Delete work on the City table through frmCityMaster and are enabled only for the
' MASTER user.
Imports System.Data.SqlClient

Public Class frmCitySearch
    ''' <summary>
    ''' The calling form. It is matched by Name in the Select Case blocks, so only the five forms
    ''' listed there are ever shown again.
    ''' </summary>
    Private mFrm As Form
    Private mCurrRow As Integer
    ''' <summary>
    ''' The state code that filters the search. Zero means no filter.
    ''' </summary>
    Private mCity As Long
    ''' <summary>
    ''' mInvoked is set only by the InvokingObject setter. mCtrl records whether Control was held
    ''' for the current key press.
    ''' </summary>
    Private mInvoked As Boolean, mCtrl As Boolean
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        If mInvoked = True Then
            Select Case mFrm.Name
                Case frmCustomerMaster.Name
                    frmCustomerMaster.Show()
                    frmCustomerMaster.Reset()
                Case frmCustomerSearch.Name
                    frmCustomerSearch.Show()
                    frmCustomerSearch.Reset()
                Case frmAreaMaster.Name
                    frmAreaMaster.Show()
                    frmAreaMaster.Reset()
                Case frmAreaSearch.Name
                    frmAreaSearch.Show()
                    frmAreaSearch.Reset()
                Case frmRepDueList.Name
                    frmRepDueList.Show()
                    frmRepDueList.Reset()
            End Select
        End If
        Me.Close()
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        ' Errors are ignored, for example when the current row is missing, and execution moves on
        ' to the next statement.
        On Error Resume Next
        mCtrl = (e.Modifiers = Keys.Control)
        Select Case e.KeyCode
            Case Keys.Enter : GoTo EnterPressed
            Case Keys.End
            Case Keys.Home : GoTo HomePressed
            Case Keys.Left, 37
            Case Keys.Up : GoTo UpPressed
            Case Keys.Right, 39
            Case Keys.Down : GoTo DownPressed
            Case Keys.Next
            Case Keys.F9
                btnAdd.PerformClick()
                Exit Sub
            Case Keys.F3
                btnEdit.PerformClick()
                Exit Sub
        End Select
        Exit Sub
UpPressed:
        ' Ctrl+Up and Ctrl+Down toggle the tag of the row being left, but only if that row has a
        ' nonzero code. Blank padding rows are skipped.
        If (mCtrl And Val(Grid.CurrentRow.Cells(3).Value.ToString) <> 0) Then
            SetTag()
        End If
        If Grid.CurrentRow.Index = 0 Then Exit Sub
        Grid.CurrentCell() = Grid.Item(0, Grid.CurrentRow.Index - 1)
        PickMstDetails()
        Exit Sub
DownPressed:
        If (mCtrl And Val(Grid.CurrentRow.Cells(3).Value.ToString) <> 0) Then
            SetTag()
        End If
        If Grid.CurrentRow.Index = Grid.RowCount - 1 Then Exit Sub
        Grid.CurrentCell() = Grid.Item(0, Grid.CurrentRow.Index + 1)
        PickMstDetails()
        Exit Sub
' Home clears the search, which triggers TextChanged and requeries. It then falls through to
' EnterPressed, so it also returns the current row to the caller.
HomePressed:
        txtSearch.Text = ""
EnterPressed:
        ' If no caller was set, Enter leaves the form open and does nothing.
        If mInvoked = True Then
            Select Case mFrm.Name
                Case frmCustomerMaster.Name
                    frmCustomerMaster.Show()
                    frmCustomerMaster.Pick(Val(Grid.CurrentRow.Cells(3).Value.ToString))
                Case frmCustomerSearch.Name
                    frmCustomerSearch.Show()
                    frmCustomerSearch.Pick(Val(Grid.CurrentRow.Cells(3).Value.ToString))
                Case frmAreaMaster.Name
                    frmAreaMaster.Show()
                    frmAreaMaster.Pick(Val(Grid.CurrentRow.Cells(3).Value.ToString), "", False)
                Case frmAreaSearch.Name
                    frmAreaSearch.Show()
                    frmAreaSearch.Pick(Val(Grid.CurrentRow.Cells(3).Value.ToString))
                Case frmRepDueList.Name
                    frmRepDueList.Show()
                    frmRepDueList.Pick(Val(Grid.CurrentRow.Cells(3).Value.ToString))
            End Select
            Me.Close()
        End If
    End Sub

    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Search text is typed in upper case.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        PickDetails()
    End Sub

    Private Sub frmCitySearch_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        CheckTag()
        ' Restores the row saved by btnEdit_Click after CheckTag has moved the current cell back
        ' to (0,0).
        If mCurrRow < Grid.RowCount Then Grid.CurrentCell() = Grid.Item(1, mCurrRow)
        txtSearch.Focus()
    End Sub

    Private Sub frmCitySearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Button.PerformClick does nothing on a disabled button, so F9 and F3 are also blocked for
        ' other users.
        If gUser <> "MASTER" Then
            btnAdd.Enabled = False
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If
        ClearLabels()
        PickDetails()
    End Sub

    Public Sub PickDetails()
        ' Clearing the grid and then setting 35 rows gives a fresh set of blank rows. Stale
        ' results are not left behind when fewer rows come back.
        Grid.RowCount = 0
        Grid.RowCount = 35
        Dim mDRef As SqlDataReader
        Dim mRow As Integer
        Dim mSrchPatn As String
        Dim mFullPatn As String
        mSrchPatn = Trim(txtSearch.Text)
        ' For "PUNE" the pattern becomes "% PUNE%", which matches PUNE only where it starts a
        ' later word; the trimname prefix test covers names that start with it. For "NEW DEL" it
        ' becomes "%NEW% DEL%", so each typed word must appear in that order.
        If mSrchPatn.Contains(" ") = True Then
            mFullPatn = "%"
        Else
            mFullPatn = "% "
        End If
        mFullPatn = mFullPatn & Replace(mSrchPatn, " ", "% ") & "%"
        gStrSql = "Select city.name,city.altercode,state.name as sname,isnull(city.code,0) as mcode,1 as Rec,isnull(city.mTag,'') as mtag " & _
        "from City left join state on city.state=state.code "
        If Trim(txtSearch.Text) <> "" Then
            gStrSql = gStrSql & " where (city.name like '" & Replace(mFullPatn, "'", "''") & "'" & _
            " or city.trimname like '" & Replace(mSrchPatn, "'", "''") & "%' or city.Code =" & Val(txtSearch.Text) & ")"
        End If
        ' With no search text this filter opens the WHERE clause; with search text it is added
        ' with AND.
        If mCity > 0 Then
            gStrSql = gStrSql & IIf(Trim(txtSearch.Text) <> "", " and ", " Where ") & " state = " & mCity
        End If
        ' Cities whose trimmed name starts with the search text sort first, then everything is
        ' sorted by name.
        gStrSql = gStrSql & " order by case when city.trimname like '" & Replace(TrimText(txtSearch.Text, ""), "'", "''") & "%' then 0 else 1 end,city.name"
        mDRef = gClsDA.GetRecords(gStrSql)
        mRow = 0
        While mDRef.Read
            ' Adds a row when the reader reaches the last grid row, so there is always one blank
            ' row at the end. CheckTag relies on this by stopping at RowCount - 2.
            If mRow = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1
            Grid.Item(0, mRow).Value = mDRef.Item("Name").ToString
            Grid.Item(1, mRow).Value = mDRef.Item("Altercode").ToString
            Grid.Item(2, mRow).Value = mDRef.Item("sname").ToString
            Grid.Item(3, mRow).Value = mDRef.Item("mcode").ToString
            Grid.Item(4, mRow).Value = mDRef.Item("rec").ToString
            Grid.Item(5, mRow).Value = mDRef.Item("mtag").ToString
            mRow = mRow + 1
        End While
        mDRef.Close()
        PickMstDetails()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim mCCount As Long
        ' An exact trimmed-name match blocks the add. For a new name, frmCityMaster opens in "A"
        ' mode with the name filled in and its first 15 characters used as the altercode.
        If (Trim(txtSearch.Text) = "") Then Exit Sub
        gStrSql = "Select count(*) from City" & _
         " where trimname = '" & Replace(TrimText(txtSearch.Text, ""), "'", "''") & "'"
        mCCount = gClsDA.GetRecordsScalar(gStrSql)
        If mCCount > 0 Then
            MsgBox("City already exists", MsgBoxStyle.Information)
            Exit Sub
        End If
        frmCityMaster.Mode = "A"
        ShowForm(frmCityMaster, Me.MdiParent)
        frmCityMaster.ESPLTBName.Text = txtSearch.Text
        frmCityMaster.ESPLTBAltercode.Text = Mid(txtSearch.Text, 1, 15)
    End Sub
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        ' Blank rows give Val("") = 0, so they can't be edited. Codes below 2 are rejected too.
        ' The row index is kept so Activated can reselect it.
        If Val(Convert.ToString(Grid.CurrentRow.Cells(3).Value)) < 2 Then Exit Sub
        mCurrRow = Grid.CurrentRow.Index
        frmCityMaster.Code = Val(Grid.CurrentRow.Cells(3).Value.ToString)
        frmCityMaster.Mode = "M"
        ShowForm(frmCityMaster, Me.MdiParent)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim mDRef As SqlDataReader
        If Val(Convert.ToString(Grid.CurrentRow.Cells(3).Value)) < 2 Then Exit Sub
        If MsgBox("Want to delete " & Grid.CurrentRow.Cells(0).Value.ToString, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub
        gStrSql = "select * from acm where city= " & Val(Grid.CurrentRow.Cells(3).Value.ToString)
        mDRef = gClsDA.GetRecords(gStrSql)
        ' A single acm row that uses this city code is enough to cancel the delete.
        While mDRef.Read
            MsgBox("Cannot delete. City already Exists for Some customers", MsgBoxStyle.Information)
            mDRef.Close()
            Exit Sub
        End While
        mDRef.Close()
        Dim AgR As Object
        AgR = GeneralProcedures.CheckDeletePassword()
        ' The delete is also cancelled when the password check returns False.
        If AgR = False Then Exit Sub
        gStrSql = "delete from City where code = " & Val(Grid.CurrentRow.Cells(3).Value.ToString)
        ExecuteBCA("A", gStrSql, 0)
        PickDetails()
        txtSearch.Text = ""
    End Sub
    Private Sub PickMstDetails()
        Dim mDRef As SqlDataReader
        On Error Resume Next
        ' Shows the code and reads Status for that code. Status stays empty if no City row
        ' matches, as it does for blank grid rows.
        lblCode.Text = Grid.CurrentRow.Cells(3).Value.ToString
        gStrSql = "Select * from City where code = " & Val(Grid.CurrentRow.Cells(3).Value.ToString)
        mDRef = gClsDA.GetRecords(gStrSql)
        lblStatus.Text = ""
        While mDRef.Read
            lblStatus.Text = mDRef.Item("Status").ToString
        End While
        mDRef.Close()
    End Sub
    Private Sub ClearLabels()
        lblCode.Text = ""
    End Sub

    Public Property InvokingObject() As Form
        Get
            InvokingObject = mFrm
        End Get
        Set(ByVal value As Form)
            ' Setting a caller is the only thing that turns on the hand-back in Enter and Close.
            mFrm = value
            mInvoked = True
        End Set
    End Property

    Private Sub CheckTag()
        Dim I As Integer
        ' Moves the current cell through every row except the trailing blank one, because
        ' SetTagColor colours only the current row.
        For I = 0 To Grid.RowCount - 2
            Grid.CurrentCell() = Grid.Item(4, I)
            SetTagColor()
        Next
        Grid.CurrentCell() = Grid.Item(0, 0)
    End Sub

    Private Sub SetTag()
        ' Toggles column 5 between "Y" and "", stores the new value in City.mTag, and recolours
        ' the row.
        Grid.Item(5, Grid.CurrentRow.Index).Value = IIf(Grid.Item(5, Grid.CurrentRow.Index).Value = "Y", "", "Y")
        gStrSql = "update City set mTag = '" & LTrim(Grid.Item(5, Grid.CurrentRow.Index).Value) & _
        "' where code = " & Val(Grid.CurrentRow.Cells(3).Value.ToString)
        ExecuteBCA("A", gStrSql, 0)
        SetTagColor()
    End Sub

    Private Sub SetTagColor()
        If LTrim(Grid.Item(5, Grid.CurrentRow.Index).Value) = "Y" Then
            Grid.CurrentRow.DefaultCellStyle.BackColor = Color.BlanchedAlmond
        Else
            Grid.CurrentRow.DefaultCellStyle.BackColor = Color.AliceBlue
        End If
        Exit Sub
    End Sub

    Private Sub cmbState_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        txtSearch.Focus()
        Exit Sub
    End Sub

    Private Sub Grid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellClick
        PickMstDetails()
        txtSearch.Focus()
    End Sub

    Private Sub btnState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnState.Click
        ' The button works as a toggle. When a state filter is set, it clears the filter and
        ' requeries. Otherwise it opens frmStateSearch with this form as its caller and hides this
        ' form.
        If mCity <> 0 Then
            mCity = 0
            btnState.BackColor = Color.SteelBlue
            txtSearch.Text = ""
            PickDetails()
            txtSearch.Focus()
        Else
            frmStateSearch.InvokingObject = Me
            ShowForm(frmStateSearch, Me.MdiParent)
            Me.Hide()
        End If
    End Sub
    Public Sub Reset()
        txtSearch.Focus()
    End Sub
    ''' <summary>
    ''' Sets the state filter, marks the button Olive to show the filter is on, and requeries.
    ''' </summary>
    Public Function Pick(ByVal LCode As Long) As Boolean
        mCity = LCode
        btnState.BackColor = Color.Olive
        Reset()
        PickDetails()
    End Function
End Class
