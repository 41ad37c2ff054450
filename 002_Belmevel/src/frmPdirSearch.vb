' Lists the Pdir rows of one slcd in a grid that is queried again on every change to the search
' box. The chosen row's code is passed to frmPdirectory for an edit, or the typed text for an add.
' Delete runs here, after a confirmation and a password check. The search box keeps the focus:
' arrow keys move the grid's current row, F9 adds, F3 edits and Home clears the text. mCurrRow
' holds the edited row so Activated can return to it when this form comes back.
Imports System.Data.SqlClient
''' <summary>
''' List of one directory's Pdir rows, from which frmPdirectory adds and edits the entries. Set
''' pSlcd (the directory's slcd, "GD" for the general directory) before the form loads.
''' </summary>
Public Class frmPdirSearch
    Public pSlcd As String = ""
    Private mCurrRow As Integer

    Private Sub frmPdirSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Any slcd other than "GD" gets the personal heading.
        Label1.Text = IIf(pSlcd = "GD", "GENERAL DIRECTORY", "PERSONAL DIRECTORY")
        PickDetails()
    End Sub

    ''' <summary>
    ''' The row check covers a refill that now has fewer rows than the remembered index.
    ''' </summary>
    Private Sub frmPdirSearch_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Returns to the row that Edit remembered.
        If mCurrRow < Grid.RowCount Then Grid.CurrentCell = Grid.Item(0, mCurrRow)
        txtSearch.Focus()
    End Sub

    ''' <summary>
    ''' Fills the grid with the directory's entries matching the search text, the same way the other
    ''' search screens match: "AB" finds names with a word starting AB, and trimname finds names
    ''' starting with it. Column 5 holds the code.
    ''' </summary>
    Public Sub PickDetails()
        Dim lRow As Integer = 0
        Dim lSearch As String = Trim(txtSearch.Text)
        Dim lLike As String
        Dim RsTemp As SqlDataReader
        Dim cmd As SqlCommand
        ' Setting RowCount to 0 drops the old rows. The 33 blank rows keep the grid full when
        ' there are few matches, and rows past the results have no code in column 5.
        Grid.RowCount = 0
        Grid.RowCount = 33
        ' Example: "AB" gives "% AB%", which matches a word starting AB after a space; a name
        ' starting with AB is found through trimname instead. "AB CD" gives "%AB% CD%": AB
        ' anywhere, followed later by a word starting CD.
        If lSearch.Contains(" ") Then
            lLike = "%"
        Else
            lLike = "% "
        End If
        lLike = lLike & Replace(lSearch, " ", "% ") & "%"
        gStrSql = "Select code,name,mobile,contact,email,status from Pdir where slcd = @Slcd"
        ' Code is compared with Val of the text, so text that is not numeric compares with code 0.
        If lSearch <> "" Then gStrSql = gStrSql & " and (name like @Like or trimname like @Trim or code = @Code)"
        ' Names whose trimname starts with the text come first, rows with status '*' come last,
        ' and ties sort by name. @Trim is added even for an empty search because this ORDER BY
        ' refers to it.
        gStrSql = gStrSql & " order by case when trimname like @Trim then 0 else 1 end,case when status='*' then 1 else 0 end,name"
        Using Conn As New SqlConnection
            Conn.ConnectionString = db.ConnectionString
            Conn.Open()
            cmd = New SqlCommand(gStrSql, Conn)
            cmd.Parameters.AddWithValue("@Slcd", pSlcd)
            cmd.Parameters.AddWithValue("@Trim", TrimText(lSearch, "") & "%")
            If lSearch <> "" Then
                cmd.Parameters.AddWithValue("@Like", lLike)
                cmd.Parameters.AddWithValue("@Code", CLng(Val(lSearch)))
            End If
            RsTemp = cmd.ExecuteReader()
            Do While RsTemp.Read()
                ' The grid grows by one when the last row is reached, so one blank row always
                ' stays below the results.
                If lRow = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1
                Grid.Item(0, lRow).Value = RsTemp.Item("Name").ToString
                Grid.Item(1, lRow).Value = RsTemp.Item("Mobile").ToString
                Grid.Item(2, lRow).Value = RsTemp.Item("Contact").ToString
                Grid.Item(3, lRow).Value = RsTemp.Item("Email").ToString
                Grid.Item(4, lRow).Value = RsTemp.Item("Status").ToString
                Grid.Item(5, lRow).Value = RsTemp.Item("Code").ToString
                lRow = lRow + 1
            Loop
            RsTemp.Close()
        End Using
        ' Row 0 always exists because the grid was set to at least 33 rows.
        Grid.CurrentCell = Grid.Item(0, 0)
    End Sub

    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        Me.Close()
    End Sub

    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Typed letters are upper-cased, so the search text and any name it gives a new entry are
        ' upper case.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        PickDetails()
    End Sub

    Private Sub Grid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.Click
        ' Focus goes back to the search box so its keys keep working.
        txtSearch.Focus()
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        Select Case e.KeyCode
            Case Keys.F9
                cmdAdd.PerformClick()
            Case Keys.F3
                CmdEdit.PerformClick()
            Case Keys.Up
                ' Up and Down move the current row without leaving the search box, within all grid
                ' rows including the blank ones.
                If Grid.CurrentRow.Index > 0 Then Grid.CurrentCell = Grid.Item(0, Grid.CurrentRow.Index - 1)
            Case Keys.Down
                If Grid.CurrentRow.Index < Grid.RowCount - 1 Then Grid.CurrentCell = Grid.Item(0, Grid.CurrentRow.Index + 1)
            Case Keys.Home
                ' Clearing the text raises TextChanged, which refills the grid with the whole
                ' directory.
                txtSearch.Text = ""
        End Select
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' The search text becomes the new entry's name.
        If Trim(txtSearch.Text) = "" Then Exit Sub
        frmPdirectory.Mode = "A"
        frmPdirectory.pSlcd = pSlcd
        ShowForm(frmPdirectory, MdiParent)
        frmPdirectory.txtname.Text = txtSearch.Text
    End Sub

    Private Sub CmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEdit.Click
        ' Blank rows have no code, so Edit does nothing on them.
        If Val(Grid.Item(5, Grid.CurrentRow.Index).Value) = 0 Then Exit Sub
        mCurrRow = Grid.CurrentRow.Index
        frmPdirectory.Code = Val(Grid.Item(5, Grid.CurrentRow.Index).Value)
        frmPdirectory.Mode = "M"
        frmPdirectory.pSlcd = pSlcd
        ShowForm(frmPdirectory, MdiParent)
    End Sub

    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDelete.Click
        ' The same check applies to Delete. The password is asked for only after the user confirms
        ' the name.
        If Val(Grid.Item(5, Grid.CurrentRow.Index).Value) <= 0 Then Exit Sub
        If MsgBox("Want to delete " & Grid.CurrentRow.Cells(0).Value.ToString, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub
        If CheckDeletePassword() = False Then Exit Sub
        ExecuteBCA("B", "", 0)
        ' The code is read again from the current row. The grid is then refilled, so the deleted
        ' entry disappears from the list.
        ExecuteBCAWithParams("delete from Pdir where slcd = @Slcd and code = " & Val(Grid.Item(5, Grid.CurrentRow.Index).Value), BCAParam("@Slcd", pSlcd))
        ExecuteBCA("C", "", 0)
        PickDetails()
    End Sub
End Class
