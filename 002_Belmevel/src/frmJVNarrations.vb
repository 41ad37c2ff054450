''' <summary>
''' Lets the user edit eight stored narration texts, keyed F2 through F9 in the JVNarr table. Load
''' fills one text box per key, then clears the change flag. Any edit sets the flag again. Save
''' writes every box back with one update per key, and Close offers to save first when the flag is
''' set.
''' </summary>
Public Class frmJVNarrations
    Private mChange As Boolean

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        If mChange = True Then
            ' Answering No closes the form without writing anything.
            If MsgBox("Want to save changes", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then Me.btnSave.PerformClick()
        End If
        Me.Close()
    End Sub

    Private Sub frmJVNarrations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gStrSql = "Select * from JVNarr"
        Dim mDR As SqlClient.SqlDataReader = gClsDA.GetRecords(gStrSql)
        Do While mDR.Read
            ' Column 0 holds the key and column 1 the text. Rows with other keys are ignored, and
            ' a key with no row leaves its box unchanged.
            Select Case mDR.Item(0).ToString
                Case "F2"
                    ESPLTBF2.Text = mDR.Item(1).ToString
                Case "F3"
                    ESPLTBF3.Text = mDR.Item(1).ToString
                Case "F4"
                    ESPLTBF4.Text = mDR.Item(1).ToString
                Case "F5"
                    ESPLTBF5.Text = mDR.Item(1).ToString
                Case "F6"
                    ESPLTBF6.Text = mDR.Item(1).ToString
                Case "F7"
                    ESPLTBF7.Text = mDR.Item(1).ToString
                Case "F8"
                    ESPLTBF8.Text = mDR.Item(1).ToString
                Case "F9"
                    ESPLTBF9.Text = mDR.Item(1).ToString
            End Select
        Loop
        mDR.Close()
        ' Filling the boxes fires TextChanged, which sets the flag, so it must be cleared here or
        ' Close would always prompt.
        mChange = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Apostrophes are doubled so the text stays one SQL literal; for example, it's becomes
        ' 'it''s'. An update writes nothing when no row has the key.
        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBF2.Text), "'", "''") & "' where nkey = " & "'F2'"
        ' Only the first call passes "B" and only the last passes "C", so new keys belong between
        ' them.
        ExecuteBCA("B", gStrSql, 0)

        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBF3.Text), "'", "''") & "' where nkey = " & "'F3'"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBF4.Text), "'", "''") & "' where nkey = " & "'F4'"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBF5.Text), "'", "''") & "' where nkey = " & "'F5'"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBF6.Text), "'", "''") & "' where nkey = " & "'F6'"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBF7.Text), "'", "''") & "' where nkey = " & "'F7'"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBF8.Text), "'", "''") & "' where nkey = " & "'F8'"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBF9.Text), "'", "''") & "' where nkey = " & "'F9'"
        ExecuteBCA("C", gStrSql, 0)

        Me.Close()
    End Sub

    ''' <summary>
    ''' One handler serves all eight boxes, so a new box must be added to this Handles list.
    ''' </summary>
    Private Sub AllTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ESPLTBF6.TextChanged, ESPLTBF5.TextChanged, ESPLTBF4.TextChanged, ESPLTBF3.TextChanged, ESPLTBF2.TextChanged, ESPLTBF9.TextChanged, ESPLTBF8.TextChanged, ESPLTBF7.TextChanged
        mChange = True
    End Sub
End Class
