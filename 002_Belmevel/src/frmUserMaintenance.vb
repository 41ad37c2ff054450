Public Class frmUserMaintenance
    ''' <summary>
    ''' Holds the mode: "A" after New, "E" after Edit and "" otherwise. btnOk_Click reads it to
    ''' choose between an insert and an update.
    ''' </summary>
    Dim mFlag As String
    Private Sub frmUserMaintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ClearLabels()
        Call PickDetails()
    End Sub
    ''' <summary>
    ''' Reloads the grid from usermaster in code order. Each row gets the name in column 0, the code
    ''' in column 2 and the stored encoded password in column 5. Column 1 stays empty so that
    ''' btnShow can put the decoded password there. The read runs between ExecuteBCA "B" and "C"
    ''' calls.
    ''' </summary>
    Private Sub PickDetails()
        Dim dr As SqlClient.SqlDataReader
        Dim i As Integer = 0
        Grid.Rows.Clear()
        ' The grid is given 34 rows up front, and the loop writes each user into the next preset
        ' row by index without adding rows.
        Grid.RowCount = 34
        ExecuteBCA("B", "", 0)
        gStrSql = "Select UserName,Pwd,Code from usermaster order by code"
        dr = gClsDa.GetRecords(gStrSql, gSqlTransaction)
        Do While dr.Read()
            Dim lStrPWD = EncryptDecrypt(dr("PWD").ToString, "", False)
            Grid(5, i).Value = dr("PWD").ToString
            Grid(2, i).Value = dr("Code").ToString
            Grid(0, i).Value = dr("UserName").ToString
            i = i + 1
        Loop
        ExecuteBCA("C", "", 0)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        ' Acts as a toggle. A decoded password from column 5 is shown in column 1 only when column
        ' 1 is empty, column 2 is not "Y" and the name is not "ESPL". In every other case column 1
        ' is cleared, so a second click hides the password again.
        If Grid.Item(1, Grid.CurrentRow.Index).Value = "" And Grid.Item(2, Grid.CurrentRow.Index).Value <> "Y" And Grid.Item(0, Grid.CurrentRow.Index).Value <> "ESPL" Then
            Grid.Item(1, Grid.CurrentRow.Index).Value = EncryptDecrypt(Grid.Item(5, Grid.CurrentRow.Index).Value, "", False)
        Else
            Grid.Item(1, Grid.CurrentRow.Index).Value = ""
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        ' The ESPL row cannot be edited.
        If Grid.Item(0, Grid.CurrentRow.Index).Value = "ESPL" Then Exit Sub
        mFlag = "E"
        btnOk.Enabled = True
        btnCancel.Enabled = True
        ESPLTBName.Text = Grid.Item(0, Grid.CurrentRow.Index).Value
        ESPLTBPass.Text = EncryptDecrypt(Grid.Item(5, Grid.CurrentRow.Index).Value, "", False)
        ' Both Tags keep the decoded original password. btnOk and the Validating handler compare
        ' against it to see whether the password changed, and the update uses it to find the row.
        ESPLTBPass.Tag = EncryptDecrypt(Grid.Item(5, Grid.CurrentRow.Index).Value, "", False)
        ESPLTBConfirm.Text = EncryptDecrypt(Grid.Item(5, Grid.CurrentRow.Index).Value, "", False)
        ESPLTBConfirm.Tag = EncryptDecrypt(Grid.Item(5, Grid.CurrentRow.Index).Value, "", False)
        ESPLTBPass.Enabled = True
        ESPLTBConfirm.Enabled = True
        ' Edit never enables the name box. After a load or Cancel, focus therefore goes to the
        ' password box.
        If ESPLTBName.Enabled Then
            ESPLTBName.Focus()
        Else
            ESPLTBPass.Focus()
        End If
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        mFlag = "A"
        ' ClearLabels(True) empties and enables the three boxes, enables OK and Cancel, and
        ' disables the other buttons.
        Call ClearLabels(True)
        ESPLTBName.Focus()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        mFlag = ""
        Call ClearLabels()
        Grid.Focus()
    End Sub

    ''' <summary>
    ''' The order is fixed: the required fields are checked first, then that the two entries match,
    ''' then password uniqueness. After that comes the insert or update, the reload, and finally the
    ''' selection is restored to the same row.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim dr As SqlClient.SqlDataReader
        Dim mCurrentIndex = Grid.CurrentRow.Index
        If Trim(ESPLTBName.Text) = "" Then
            ESPLTBName.Focus()
            Exit Sub
        ElseIf Trim(ESPLTBPass.Text) = "" Then
            ESPLTBPass.Focus()
            Exit Sub
        ElseIf Trim(ESPLTBConfirm.Text) = "" Then
            ESPLTBConfirm.Focus()
            Exit Sub
        End If
        If Trim(ESPLTBPass.Text) <> Trim(ESPLTBConfirm.Text) Then
            MsgBox("Password Mismatch, ReEnter Password")
            ESPLTBPass.Text = ""
            ESPLTBConfirm.Text = ""
            ESPLTBPass.Focus()
            Exit Sub
        End If
        ' The lookup runs only when the confirmed password differs from the Tag. The Tag holds the
        ' original in edit mode and is empty in add mode. Any row with the same encoded password
        ' rejects the entry, and the loop exits on its first row.
        If Trim(ESPLTBConfirm.Text) <> Trim(ESPLTBConfirm.Tag) Then
            dr = gClsDa.GetRecords("Select * from usermaster where pwd = '" & Replace(EncryptDecrypt(Trim(ESPLTBPass.Text), "", True), "'", "''") & "'")
            Do While dr.Read
                dr.Close()
                MsgBox("Password not available, Try another password")
                ESPLTBPass.Text = ""
                ESPLTBConfirm.Text = ""
                ESPLTBPass.Focus()
                Exit Sub
            Loop
            dr.Close()
        End If
        Dim mCode As Integer
        If mFlag = "A" Then
            ' The new code is the highest code plus one, or 1 when the table is empty. For
            ' example, existing codes 1, 2 and 5 give 6.
            gStrSql = "select isnull(Max(Code),0) + 1 as MaxCode from UserMaster"
            dr = gClsDa.GetRecords(gStrSql)
            If dr.HasRows Then
                dr.Read()
                mCode = dr("MaxCode")
            End If
            dr.Close()
            gStrSql = "insert into usermaster(UserName,Pwd,Code) values('" & Replace(Trim(ESPLTBName.Text), "'", "''") & "','" & Replace(EncryptDecrypt(Trim(ESPLTBPass.Text), "", True), "'", "''") & "'," & CStr(mCode) & ")"
            ExecuteBCA("A", gStrSql, 0)
        Else
            ' The row is matched by the old encoded password rather than by code. This relies on
            ' stored passwords being distinct, which the check above enforces for any changed
            ' password.
            gStrSql = "update usermaster set pwd='" & Replace(EncryptDecrypt(Trim(ESPLTBPass.Text), "", True), "'", "''") & "' where pwd='" & Replace(EncryptDecrypt(Trim(ESPLTBPass.Tag), "", True), "'", "''") & "'"
            ExecuteBCA("A", gStrSql, 0)
        End If
        mFlag = ""
        Call ClearLabels()
        Call PickDetails()
        ' The reload keeps the row order, so the same index selects the same row again.
        Grid.CurrentCell = Grid.Item(0, mCurrentIndex)
        Grid.Focus()

    End Sub

    Private Sub AllCrtlKeydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBName.KeyDown, ESPLTBPass.KeyDown, ESPLTBConfirm.KeyDown
        ' Key code 13 is Enter. It moves to the next control as Tab would.
        If e.KeyCode = 13 Then
            System.Windows.Forms.SendKeys.Send("{Tab}")
        End If
    End Sub
    ''' <summary>
    ''' Empties the three boxes and their Tags and sets their Enabled state to LEnable. It then
    ''' passes LEnable on, so OK and Cancel are always enabled opposite to the other buttons.
    ''' </summary>
    Private Sub ClearLabels(Optional ByVal LEnable As Boolean = False)
        ESPLTBName.Enabled = LEnable
        ESPLTBPass.Enabled = LEnable
        ESPLTBConfirm.Enabled = LEnable
        ESPLTBName.Text = ""
        ESPLTBPass.Text = ""
        ESPLTBConfirm.Text = ""
        ESPLTBPass.Tag = ""
        ESPLTBConfirm.Tag = ""
        Call EnableDiableButtons(LEnable)
    End Sub
    Private Sub EnableDiableButtons(Optional ByVal LEnable As Boolean = False)
        btnOk.Enabled = LEnable
        btnCancel.Enabled = LEnable
        btnNew.Enabled = Not LEnable
        btnEdit.Enabled = Not LEnable
        btnDelete.Enabled = Not LEnable
        btnShow.Enabled = Not LEnable
        btnExit.Enabled = Not LEnable
    End Sub
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        Select Case e.KeyCode
            ' F9 starts a new user and F3 edits the current one.
            Case Keys.F9
                btnNew.PerformClick()
            Case Keys.F3
                btnEdit.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' Runs btnOk's mismatch and uniqueness checks as soon as the confirm box loses focus. It never
    ''' sets e.Cancel; on a failure it sends focus back to the password box instead.
    ''' </summary>
    Private Sub ESPLTBConfirm_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ESPLTBConfirm.Validating
        If Trim(ESPLTBPass.Text) <> Trim(ESPLTBConfirm.Text) Then
            MsgBox("Password Mismatch, ReEnter Password")
            ESPLTBPass.Text = ""
            ESPLTBConfirm.Text = ""
            ESPLTBPass.Focus()
        End If
        If Trim(ESPLTBConfirm.Text) <> Trim(ESPLTBConfirm.Tag) Then
            Dim dr As SqlClient.SqlDataReader
            dr = gClsDa.GetRecords("Select * from usermaster where pwd = '" & Replace(EncryptDecrypt(Trim(ESPLTBPass.Text), "", True), "'", "''") & "'")
            Do While dr.Read
                dr.Close()
                MsgBox("Password not available, Try another password")
                ESPLTBPass.Text = ""
                ESPLTBConfirm.Text = ""
                ESPLTBPass.Focus()
                Exit Sub
            Loop
            dr.Close()
        End If

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Codes 1 to 3 count as system accounts and are refused. Val returns 0 for an empty code
        ' cell, so empty rows are refused as well.
        If Val(Grid.Item(2, Grid.CurrentRow.Index).Value) < 4 Then
            MsgBox("Can't delete System Account")
            GoTo HError
        End If
        Dim mCurrentIndex = Grid.CurrentRow.Index
        ' vbDefaultButton2 makes Cancel the default answer.
        Dim rtn = MsgBox("Want to delete record", vbQuestion + vbOKCancel + vbDefaultButton2)
        If rtn = vbCancel Then GoTo HError

        ' Column 5 already holds the stored encoded form, so it is matched directly without
        ' calling EncryptDecrypt.
        gStrSql = "delete from usermaster where pwd = '" & Replace(Trim(Grid.Item(5, Grid.CurrentRow.Index).Value), "'", "''") & "'"
        ExecuteBCA("A", gStrSql, 0)
        Call PickDetails()
' The refusal, cancel and delete paths all end here, setting the current cell to column 0 of row
' mCurrentIndex and focusing the grid.
HError:
        Grid.CurrentCell = Grid.Item(0, mCurrentIndex)
        Grid.Focus()

    End Sub
End Class
