''' <summary>
''' A form for adding or editing a group. The user types a name, then types in the parent box to
''' filter a grid of existing groups, and the selected row's code becomes the parent in mUnder.
''' Pressing Enter in the parent box saves the record: mode "A" inserts it under a new code, and
''' mode "E" updates the group in mGroupCode. Both mode and mGroupCode are public and are never
''' assigned in this form.
''' </summary>
Public Class frmGroupMst
    Public mUnder As Long
    Public mGroupCode As Long

    Public mode As String
    Public mOldUnderCode As Long

    Private Sub txtGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGroup.KeyDown, txtUnder.KeyDown
        If e.KeyCode = Keys.Enter Then
            If sender.name = "txtUnder" Then
                ' A parent code of 0 means no row has been picked yet, so Enter does nothing.
                If mUnder = 0 Then Exit Sub
                If mode = "E" Then
                    ' In edit mode, the save is skipped whenever GroupExists returns true for this
                    ' parent and group pair.
                    If GenaralDataProcedures.GroupExists(mUnder, mGroupCode) Then
                        Exit Sub
                    End If
                End If

                Call UpdateTable()
            Else
                SendKeys.Send("{tab}")
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If sender.name = "txtUnder" Then
                If Grid.CurrentRow.Index > 0 Then
                    Grid.CurrentCell = Grid.Item(0, Grid.CurrentRow.Index - 1)
                End If
                ' Changing CurrentCell in code does not raise Click, so the handler is called
                ' directly to copy the new row's code into mUnder.
                Grid_Click(Nothing, Nothing)
            Else
                SendKeys.Send("+{tab}")
            End If
        ElseIf e.KeyCode = Keys.Down Then
            If sender.name = "txtUnder" Then
                If Grid.CurrentRow.Index < Grid.RowCount - 1 Then
                    Grid.CurrentCell = Grid.Item(0, Grid.CurrentRow.Index + 1)
                End If
                Grid_Click(Nothing, Nothing)
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub txtUnder_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUnder.TextChanged
        Call FillGroup()
    End Sub

    Private Sub frmGroupMst_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call FillGroup()
    End Sub

    Private Sub FillGroup()
        Dim cnt As Integer
        Dim rs As SqlClient.SqlDataReader

        With Grid
            .Rows.Clear()
            ' The grid starts with 25 blank rows and grows only when the results reach its last
            ' row.
            .RowCount = 25
        End With

        ' Matches names by prefix on the trimmed name column, with quotes doubled. It excludes
        ' code 0 and the group being edited, so a group cannot be chosen as its own parent.
        gStrSql = "Select name,code from Groupmst where Trimname like '" & Replace(GenaralDataProcedures.TrimText(Me.txtUnder.Text, ""), "'", "''") & "%' and code > 0 and code <> " & mGroupCode & " order by name"
        rs = gClsDA.GetRecords(gStrSql)
        With rs
            While .Read
                ' With 25 rows, when cnt reaches 24 a 26th row is added, so one blank row always
                ' stays below the data.
                If Grid.RowCount = cnt + 1 Then
                    Grid.RowCount = Grid.RowCount + 1
                End If

                Grid.Item(0, cnt).Value = rs!name.ToString
                Grid.Item(1, cnt).Value = rs!code
                cnt = cnt + 1
            End While
            .Close()
        End With

        Grid.CurrentCell = Grid.Item(0, 0)
        ' If nothing matched, row 0 is blank and mUnder keeps its previous value.
        Grid_Click(Nothing, Nothing)
    End Sub

    Private Sub UpdateTable()
        Dim code As Long

        If mode = "A" Then
            code = GenCode()

            gStrSql = "Insert into GroupMst (code,name,under,status,trimname) values(" & code & ",'" & Replace(Trim(Me.txtGroup.Text), "'", "''") & "'," & mUnder & ",'C','" & Replace(GenaralDataProcedures.TrimText(Me.txtGroup.Text, ""), "'", "''") & "')"
        ElseIf mode = "E" Then
            gStrSql = "update groupmst set name = '" & Replace(Trim(Me.txtGroup.Text), "'", "''") & "',under = " & mUnder & ",trimname = '" & Replace(GenaralDataProcedures.TrimText(Me.txtGroup.Text, ""), "'", "''") & "' where code = " & mGroupCode
        End If

        Call GeneralProcedures.ExecuteBCA("A", gStrSql, 0)
        frmGroupMstSearch.txtSearch.Text = ""

        If mode = "A" Then
            ' The search form is refreshed with a different method for each mode.
            frmGroupMstSearch.PickDetails()
        ElseIf mode = "E" Then
            frmGroupMstSearch.PickMstDetails()
        End If
        Me.Close()
        Me.Dispose()
    End Sub

    Private Function GenCode() As Long
        ' The new code is the current maximum plus one, or 1 when the table is empty.
        GenCode = gClsDA.GetRecordsScalar("Select isnull(max(code),0)+1 from Groupmst ")
    End Function

    Private Sub Grid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid.Click
        On Error GoTo ErrHand
        ' Blank padding rows are skipped so they cannot overwrite mUnder. Any error, such as
        ' having no current row, is shown in a message box.
        If Grid.Item(0, Grid.CurrentRow.Index).Value <> "" Then
            mUnder = Grid.Item(1, Grid.CurrentRow.Index).Value
        End If

        Exit Sub
ErrHand:
        MsgBox(Err.Number & " " & Err.Description)
    End Sub
End Class
