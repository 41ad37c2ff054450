' Edits twelve stored narration texts, each held in a JVNarr row under a two-character key from S1
' to R3, with one text box per key. Load fills the boxes and then clears the shared mChange flag.
' Any edit to a box sets the flag again, and Close uses it to decide whether to offer a save. Save
' writes every box back with one update per key, calling ExecuteBCA twelve times in a fixed
' sequence, then closes the form.
Imports ESPLTextBox

Public Class frmTransactionsNarrations

    ''' <summary>
    ''' True once any of the twelve boxes has been edited since load finished. It is cleared at the
    ''' end of load, because load sets Text on each box, which raises TextChanged.
    ''' </summary>
    Private mChange As Boolean

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        If mChange = True Then
            ' Answering Yes runs the save handler, which writes all twelve keys and closes the
            ' form itself. Answering No discards the edits.
            If MsgBox("Want to save changes", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                btnSave.PerformClick()
            End If
        End If
        Me.Close()
    End Sub

    Private Sub frmTransactionsNarrations_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'textboxes characters casing
        ESPLTBS1.CharacterCasing = CharacterCasing.Normal
        ESPLTBS2.CharacterCasing = CharacterCasing.Normal
        ESPLTBS3.CharacterCasing = CharacterCasing.Normal
        ESPLTBC1.CharacterCasing = CharacterCasing.Normal
        ESPLTBC2.CharacterCasing = CharacterCasing.Normal
        ESPLTBC3.CharacterCasing = CharacterCasing.Normal
        ESPLTBA1.CharacterCasing = CharacterCasing.Normal
        ESPLTBA2.CharacterCasing = CharacterCasing.Normal
        ESPLTBA3.CharacterCasing = CharacterCasing.Normal
        ESPLTBR1.CharacterCasing = CharacterCasing.Normal
        ESPLTBR2.CharacterCasing = CharacterCasing.Normal
        ESPLTBR3.CharacterCasing = CharacterCasing.Normal

        'load existing narratio
        gStrSql = "Select * from JVNarr"
        ' The first column is read as the key and the second as the narration text.
        Dim gRsRegn As SqlClient.SqlDataReader = gClsDA.GetRecords(gStrSql)

        While gRsRegn.Read
            ' Rows with keys outside the twelve are ignored, and a key with no row leaves its box
            ' empty. For example, a row ("C2", "Rent paid") puts "Rent paid" into ESPLTBC2.
            Select Case gRsRegn.Item(0).ToString()
                Case "S1"
                    ESPLTBS1.Text = gRsRegn.Item(1).ToString()
                Case "S2"
                    ESPLTBS2.Text = gRsRegn.Item(1).ToString()
                Case "S3"
                    ESPLTBS3.Text = gRsRegn.Item(1).ToString()
                Case "C1"
                    ESPLTBC1.Text = gRsRegn.Item(1).ToString()
                Case "C2"
                    ESPLTBC2.Text = gRsRegn.Item(1).ToString()
                Case "C3"
                    ESPLTBC3.Text = gRsRegn.Item(1).ToString()
                Case "A1"
                    ESPLTBA1.Text = gRsRegn.Item(1).ToString()
                Case "A2"
                    ESPLTBA2.Text = gRsRegn.Item(1).ToString()
                Case "A3"
                    ESPLTBA3.Text = gRsRegn.Item(1).ToString()
                Case "R1"
                    ESPLTBR1.Text = gRsRegn.Item(1).ToString()
                Case "R2"
                    ESPLTBR2.Text = gRsRegn.Item(1).ToString()
                Case "R3"
                    ESPLTBR3.Text = gRsRegn.Item(1).ToString()
            End Select
        End While
        ' The reader is closed once every row has been read.
        gRsRegn.Close()
        mChange = False
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The text is trimmed and each apostrophe is doubled so the SQL literal stays well formed,
        ' so "Bob's " is written as 'Bob''s'. This is an update only, so a key with no existing
        ' row is not created.
        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBS1.Text), "'", "''") & "' where nkey = 'S1'"
        ' The first statement passes "B", the last passes "C", and the ten in between pass an
        ' empty string. Keep that arrangement when adding or removing keys.
        ExecuteBCA("B", gStrSql, 0)

        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBS2.Text), "'", "''") & "' where nkey = 'S2'"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBS3.Text), "'", "''") & "' where nkey = 'S3'"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBC1.Text), "'", "''") & "' where nkey = 'C1'"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBC2.Text), "'", "''") & "' where nkey = 'C2'"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBC3.Text), "'", "''") & "' where nkey = 'C3'"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBA1.Text), "'", "''") & "' where nkey = 'A1'"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBA2.Text), "'", "''") & "' where nkey = 'A2'"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBA3.Text), "'", "''") & "' where nkey = 'A3'"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBR1.Text), "'", "''") & "' where nkey = 'R1'"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBR2.Text), "'", "''") & "' where nkey = 'R2'"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update jvnarr set narr = '" & Replace(Trim(ESPLTBR3.Text), "'", "''") & "' where nkey = 'R3'"
        ' This last update is the one that passes "C", ending the sequence.
        ExecuteBCA("C", gStrSql, 0)
        Me.Close()
    End Sub

    ''' <summary>
    ''' One handler serves all twelve boxes' TextChanged events, so a new box must be added to this
    ''' Handles list for its edits to be tracked.
    ''' </summary>
    Private Sub AllTextChanged(sender As Object, e As EventArgs) Handles ESPLTBS1.TextChanged, ESPLTBS2.TextChanged, ESPLTBS3.TextChanged, ESPLTBC1.TextChanged, ESPLTBC2.TextChanged, ESPLTBC3.TextChanged, ESPLTBA1.TextChanged, ESPLTBA2.TextChanged, ESPLTBA3.TextChanged, ESPLTBR1.TextChanged, ESPLTBR2.TextChanged, ESPLTBR3.TextChanged
        mChange = True
    End Sub
End Class
