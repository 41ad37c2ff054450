''' <summary>
''' Edits eight invoice narration texts stored as rows of the JVNarr table under keys I1 to I8, one
''' per text box. Load reads column 0 as the key and column 1 as the text into the matching box,
''' then clears the change flag. Any edit sets the flag. Save writes all eight boxes back with one
''' update each and closes. Close offers to save first when the flag is set.
''' </summary>
Public Class frmInvoiceNarrations
    ''' <summary>
    ''' Set by any narration edit and cleared at the end of load; decides whether closing prompts to
    ''' save.
    ''' </summary>
    Dim mChange As Boolean
    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        If mChange = True Then
            If MsgBox("Want to save changes", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The save handler closes the form itself after writing.
                btnSave.PerformClick()
            End If
        End If
        Me.Close()
    End Sub

    Private Sub frmInvoiceNarrations_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Keeps text exactly as typed, so narrations are stored without forced upper or lower
        ' case.
        ESPLTBNarr1.CharacterCasing = CharacterCasing.Normal
        ESPLTBNarr2.CharacterCasing = CharacterCasing.Normal
        ESPLTBNarr3.CharacterCasing = CharacterCasing.Normal
        ESPLTBNarr4.CharacterCasing = CharacterCasing.Normal
        ESPLTBNarr5.CharacterCasing = CharacterCasing.Normal
        ESPLTBNarr6.CharacterCasing = CharacterCasing.Normal
        ESPLTBNarr7.CharacterCasing = CharacterCasing.Normal
        ESPLTBNarr8.CharacterCasing = CharacterCasing.Normal

        gStrSql = "Select * from JVNarr"
        With gClsDA.GetRecords(gStrSql)
            While .Read
                ' Rows with keys other than I1 to I8 are ignored; a missing key leaves its box
                ' empty.
                Select Case .Item(0).ToString
                    Case "I1"
                        ESPLTBNarr1.Text = .Item(1).ToString
                    Case "I2"
                        ESPLTBNarr2.Text = .Item(1).ToString
                    Case "I3"
                        ESPLTBNarr3.Text = .Item(1).ToString
                    Case "I4"
                        ESPLTBNarr4.Text = .Item(1).ToString
                    Case "I5"
                        ESPLTBNarr5.Text = .Item(1).ToString
                    Case "I6"
                        ESPLTBNarr6.Text = .Item(1).ToString
                    Case "I7"
                        ESPLTBNarr7.Text = .Item(1).ToString
                    Case "I8"
                        ESPLTBNarr8.Text = .Item(1).ToString
                End Select
            End While
            .Close()
        End With
        ' Filling the boxes above raised TextChanged, so the flag is reset here; otherwise an
        ' unedited form would still prompt on close.
        mChange = False
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        ' Text is trimmed and each single quote doubled, so it''s stays one quote inside the
        ' literal; an update matching no nkey row writes nothing.
        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBNarr1.Text), "'", "''") & "' where nkey = 'I1'"
        ' The first call passes "B", the middle six pass an empty string and the last passes "C";
        ' keep that pattern when adding or reordering updates.
        ExecuteBCA("B", gStrSql, 0)
        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBNarr2.Text), "'", "''") & "' where nkey = 'I2'"
        ExecuteBCA("", gStrSql, 0)
        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBNarr3.Text), "'", "''") & "' where nkey = 'I3'"
        ExecuteBCA("", gStrSql, 0)
        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBNarr4.Text), "'", "''") & "' where nkey = 'I4'"
        ExecuteBCA("", gStrSql, 0)
        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBNarr5.Text), "'", "''") & "' where nkey = 'I5'"
        ExecuteBCA("", gStrSql, 0)
        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBNarr6.Text), "'", "''") & "' where nkey = 'I6'"
        ExecuteBCA("", gStrSql, 0)
        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBNarr7.Text), "'", "''") & "' where nkey = 'I7'"
        ExecuteBCA("", gStrSql, 0)
        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBNarr8.Text), "'", "''") & "' where nkey = 'I8'"
        ExecuteBCA("C", gStrSql, 0)
        Me.Close()
    End Sub

    Private Sub AllTextChanged(sender As System.Object, e As System.EventArgs) Handles ESPLTBNarr1.TextChanged, ESPLTBNarr2.TextChanged, ESPLTBNarr3.TextChanged, ESPLTBNarr4.TextChanged, _
                                                                                       ESPLTBNarr5.TextChanged, ESPLTBNarr6.TextChanged, ESPLTBNarr7.TextChanged, ESPLTBNarr8.TextChanged
        ' Shared by all eight boxes.
        mChange = True
    End Sub
End Class
