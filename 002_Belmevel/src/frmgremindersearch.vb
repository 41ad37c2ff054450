' Lists the 'GR' records of the pdir table in a grid and refilters them as the user types. The
' list is reloaded when the form loads, each time it is activated, and on every change to the
' search box. While the focus stays in the search box, its keys drive the grid and the buttons.
' Add, edit, delete and notebook act on the typed name or on the code held in grid column 5 of the
' current row.
Imports System.Data.SqlClient
Public Class frmGremindersearch

    Private mFrm As Form, mInvoked As Boolean, mCtrl As Boolean
    Private mCurrRow As Integer
    Private LReader As SqlDataReader
    Private curdate As String
    Private dtchange As Boolean

    Private Sub frmGremindersearch_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        PickDetails()
    End Sub

    Private Sub frmGremindersearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        PickDetails()
    End Sub

    Private Sub PickDetails()
        Dim lRow As Integer = 0
        ' Resetting to zero first clears every old row and value; the 33 blank rows then keep the
        ' grid full even when few records match.
        Grid.RowCount = 0
        Grid.RowCount = 33
        Dim LReader As SqlDataReader
        Dim lSearchString As String = Trim(txtSearch.Text).Replace("'", "''")
        Dim lLike As String
        ' For "AB CD" the pattern becomes "%AB% CD%". For a single word "AB" it becomes "% AB%",
        ' which matches AB only after a space; names that start with AB are caught by the trimname
        ' test instead.
        If lSearchString.Contains(" ") Then
            lLike = "%"
        Else
            lLike = "% "
        End If

        lLike = lLike & Replace(lSearchString, " ", "% ") & "%"
        gStrSql = "Select name,altercode,status,code,minterval,mdate,notebook from pdir where slcd = 'GR'"

        If Trim(txtSearch.Text) <> "" Then
            ' Val gives 0 for non-numeric text, so a code comparison is always appended.
            gStrSql = gStrSql & " and (name like '" & lLike & "' or trimname like '" & lSearchString & "%' or Code =" & Val(txtSearch.Text) & ")"
        End If
        ' Names whose trimname starts with the search text come first. Within each group, '#CRP'
        ' sorts as an empty status (first), '*' sorts as 'Z' (last), and name breaks ties.
        gStrSql = gStrSql & " order by case when trimname like '" & Replace(TrimText(txtSearch.Text, ""), "'", "''") & "%' then 0 else 1 end,case when status='*' then 'Z' else case when status='#CRP' then '' else status end end,name"
        LReader = gClsDA.GetRecords(gStrSql)

        Do While LReader.Read()
            ' Adds a row whenever the last row is reached, so a blank row always remains after the
            ' data.
            If lRow = Grid.RowCount - 1 Then
                Grid.RowCount = Grid.RowCount + 1
            End If
            Grid.Item(0, lRow).Value = LReader.Item("Name").ToString
            Grid.Item(1, lRow).Value = LReader.Item("altercode").ToString
            Grid.Item(2, lRow).Value = LReader.Item("Status").ToString
            Grid.Item(3, lRow).Value = Format(LReader.Item("mdate"), "dd-MMM-yyyy")
            ' Values of zero or less are shown blank; Edit, Delete and NoteBook treat a blank
            ' column 5 as no record.
            Grid.Item(4, lRow).Value = IIf(LReader.Item("minterval") > 0, LReader.Item("minterval"), "")
            Grid.Item(5, lRow).Value = IIf(LReader.Item("code") > 0, LReader.Item("code"), "")
            If LReader.Item("NoteBook").ToString <> "" Then
                ChangeColor(lRow)
            End If
            lRow = lRow + 1
        Loop
        LReader.Close()
        ' Safe even with no matches, because at least one row always exists.
        Grid.CurrentCell = Grid.Item(0, 0)
    End Sub

    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        Me.Close()
    End Sub

    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Upper-cases each typed character before it reaches the box.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        PickDetails()
    End Sub

    Private Sub Grid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.Click
        txtSearch.Focus()
    End Sub

    Private Sub txtsearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        Select Case e.KeyCode
            Case Keys.F9
                cmdAdd.PerformClick()
            Case Keys.F3
                CmdEdit.PerformClick()
            Case Keys.Up
                If Grid.CurrentRow.Index > 0 Then
                    Grid.CurrentCell = Grid.Item(0, Grid.CurrentRow.Index - 1)
                End If
            Case Keys.Down
                If Grid.CurrentRow.Index < Grid.RowCount - 1 Then
                    Grid.CurrentCell = Grid.Item(0, Grid.CurrentRow.Index + 1)
                End If
            Case Keys.Home
                txtSearch.Text = ""
            Case Keys.F11
                btnNoteBook.PerformClick()
        End Select
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' A new record needs a name, which is taken from the search text.
        If Trim(txtSearch.Text) = "" Then
            Exit Sub
        End If
        frmGeneralreminder.Mode = "A"       'Here its Add So the mode = A
        ShowForm(frmGeneralreminder, MdiParent)
        ' The name is filled after ShowForm, so it overwrites anything the form sets when it is
        ' shown.
        frmGeneralreminder.txtname.Text = txtSearch.Text
    End Sub

    Private Sub CmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEdit.Click
        ' Blank filler rows give Val 0 and are ignored.
        If Val(Grid.Item(5, Grid.CurrentRow.Index).Value) = 0 Then Exit Sub
        ' Remembers the edited row index in mCurrRow.
        mCurrRow = Grid.CurrentRow.Index
        frmGeneralreminder.Code = Val(Grid.Item(5, Grid.CurrentRow.Index).Value)
        frmGeneralreminder.Mode = "M"       'Here its Modify So Mode = M
        ShowForm(frmGeneralreminder, MdiParent)
    End Sub

    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDelete.Click
        If Val(Grid.Item(5, Grid.CurrentRow.Index).Value) <= 0 Then Exit Sub
        ' DefaultButton2 makes No the default answer.
        If MsgBox("Want to delete " & Grid.CurrentRow.Cells(0).Value.ToString, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
            Exit Sub
        Else
            If CheckDeletePassword() = False Then Exit Sub
            gStrSql = "delete from pdir where slcd = 'GR' and code = " & Val(Grid.Item(5, Grid.CurrentRow.Index).Value)
            ExecuteBCA("A", gStrSql, 0)
            ' Clearing the search raises TextChanged, which reloads the grid without the deleted
            ' record.
            txtSearch.Text = ""
        End If
    End Sub

    Private Sub btnNoteBook_Click(sender As Object, e As EventArgs) Handles btnNoteBook.Click
        ' Convert.ToString turns an empty cell into "", so filler rows are skipped.
        If Convert.ToString(Grid.Item(5, Grid.CurrentRow.Index).Value) = "" Then Exit Sub
        frmUserNoteBook.mCode = Grid.Item(5, Grid.CurrentRow.Index).Value
        frmUserNoteBook.mSender = "Pdir"
        ShowForm(frmUserNoteBook, Me.MdiParent)
    End Sub

    Private Sub ChangeColor(lRow As Integer)
        ' Colours only the name, altercode, status and date columns; the interval and code columns
        ' keep their default colour.
        For lCol As Integer = 0 To 3
            Grid.Item(lCol, lRow).Style.ForeColor = Color.Green
            Grid.Item(lCol, lRow).Style.SelectionForeColor = Color.Green
        Next
    End Sub

End Class
