''' <summary>
''' Maintains a holidays table through a grid and a small edit panel. PickDetails loads every
''' holiday into the grid, colours each row and mirrors the selected row's Fixed flag into chkFixed
''' through PickMstDetails. New and Edit set the mode in mFlag and unlock the panel. Ok checks for a
''' date clash, then inserts or updates, and reloads the grid. Delete removes the selected date and
''' reloads. ClearLabels and EnableDiableButtons switch the form between browsing the grid and
''' editing the panel, and mCurrRow carries the edited row from Edit to Ok and the reload.
''' </summary>
Public Class frmHolidaysMaintenance
    ''' <summary>
    ''' Holds "A" while adding, "E" while editing and "" when idle; btnOk branches on it, and
    ''' PickDetails reselects the edited row while it is still "E".
    ''' </summary>
    Private mFlag As String
    ''' <summary>
    ''' Row index captured by btnEdit; btnOk uses it to read the original date, and PickDetails uses
    ''' it to reselect the row.
    ''' </summary>
    Private mCurrRow As Int32

    Private Sub frmHolidaysMaintenance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClearLabels()
        InitGrid()
        PickDetails()
    End Sub

    Private Sub InitGrid()
        With Grid
            .Columns(0).DefaultCellStyle.Font = New Font(Grid.Font, FontStyle.Bold)
            .Columns(1).DefaultCellStyle.Font = New Font(Grid.Font, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font(Grid.Font.ToString, 12, FontStyle.Bold)
            .DefaultCellStyle.SelectionBackColor = Color.Pink
        End With
    End Sub

    ''' <summary>
    ''' Sets the colour of columns 0 and 1 by making each cell current in turn. The selection colour
    ''' is set too, so the colour stays when the row is highlighted. It leaves row 0 current, so
    ''' callers must reposition the cursor afterwards.
    ''' </summary>
    Private Sub ChangeRowColor(lColor As Color, lRow As Int32)
        For i = 0 To 1
            Grid.CurrentCell = Grid(i, lRow)
            Grid.CurrentCell.Style.ForeColor = lColor
            Grid.CurrentCell.Style.SelectionForeColor = lColor
        Next
        Grid.CurrentCell = Grid(1, 0)
    End Sub

    Private Sub PickDetails()
        Dim vReader As SqlClient.SqlDataReader
        Dim i As Int16 = 0

        ' Rows start at 34, and the loop adds a row whenever row i does not exist yet, so any
        ' number of holidays fit. Unused rows stay blank, and code that reads column 2 exits on them.
        Grid.RowCount = 34

        ' Style 103 gives the day/month/year display text; the raw hdt is read again in column 2
        ' for formatting.
        gStrSql = "Select convert(varchar(10),hdt,103),descp,hdt,Fixed from holidays order by hdt"
        vReader = gClsDA.GetRecords(gStrSql)
        Do While vReader.Read
            If i >= Grid.RowCount Then Grid.RowCount = i + 1
            Grid(0, i).Value = vReader(0).ToString & IIf(vReader(3).ToString = "Y", " (Fixed)", "")
            Grid(1, i).Value = vReader(1).ToString
            ' Column 2 keeps the date as dd-MMM-yyyy text, and the update and delete statements
            ' match hdt against this exact string.
            Grid(2, i).Value = Format((vReader(2)), "dd-MMM-yyyy")
            Grid(3, i).Value = vReader(3)

            ' Fixed holidays show red. Non-fixed holidays whose year differs from the server
            ' date's year show green. The rest show black.
            If vReader(3).ToString = "Y" Then
                ChangeRowColor(Color.Red, i)
            ElseIf Year(Grid(2, i).Value) <> Year(gServerDate) And vReader(3).ToString = "N" Then
                ChangeRowColor(Color.Green, i)
            Else
                ChangeRowColor(Color.Black, i)
            End If

            i = i + 1
        Loop
        vReader.Close()
        ' btnOk resets mFlag only after this reload, so an edit returns the cursor to the edited
        ' row instead of row 0.
        Grid.CurrentCell = Grid(1, IIf(mFlag = "E", mCurrRow, 0))
        PickMstDetails()
    End Sub

    Private Sub PickMstDetails()
        ' Padding rows have an empty column 2, so selecting one leaves chkFixed as it was.
        If Trim(CStr(Grid(2, Grid.CurrentRow.Index).Value)) = "" Then Exit Sub

        If Grid(3, Grid.CurrentRow.Index).Value = "Y" Then
            chkFixed.Checked = True
        Else
            chkFixed.Checked = False
        End If
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If Trim(Grid(2, Grid.CurrentRow.Index).Value) = "" Then Exit Sub

        mFlag = "E"
        ESPLTBDesc.Enabled = True
        dtpDate.Enabled = True
        Call EnableDiableButtons(True)

        ' The date picker is filled from the dd-MMM-yyyy text in column 2, which must convert back
        ' to a date.
        dtpDate.Value = Grid(2, Grid.CurrentRow.Index).Value
        ESPLTBDesc.Text = Grid(1, Grid.CurrentRow.Index).Value

        dtpDate.Focus()
        mCurrRow = Grid.CurrentRow.Index
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        mFlag = "A"
        ' Resets the panel to the server date and enables it along with Ok and Cancel.
        ClearLabels(True)
        dtpDate.Focus()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        mFlag = ""
        ClearLabels()
        Grid.Focus()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Remembered so the cursor returns to the same row index after the grid is rebuilt.
        Dim mRow As Integer = Grid.CurrentRow.Index

        If Trim(ESPLTBDesc.Text) = "" Then
            ESPLTBDesc.Focus()
            Exit Sub
        End If

        ' In add mode, any existing row on the chosen date blocks the insert. In edit mode, a
        ' match is not treated as a conflict only when it is the row being edited.
        gStrSql = "Select * from holidays where hdt = '" & Format(dtpDate.Value, "dd-MMM-yyyy") & "'"
        Dim vReader As SqlClient.SqlDataReader = gClsDA.GetRecords(gStrSql)
        Do While vReader.Read
            If mFlag = "E" AndAlso Format(dtpDate.Value, "dd-MMM-yyyy") = CStr(Grid(2, mCurrRow).Value) Then
                vReader.Close()
                Exit Do
            Else
                MsgBox("Cannot insert this record as " & vbCrLf & dtpDate.Value & " has already been marked for another holiday", MsgBoxStyle.Information)
                vReader.Close()
                GoTo Final
            End If
        Loop
        vReader.Close()

        If mFlag = "A" Then
            ' Single quotes in the description are doubled so the SQL literal stays intact; Fixed
            ' is stored as Y or N.
            gStrSql = "insert into holidays(hdt,descp,Fixed) values('" & Format(dtpDate.Value, "dd-MMM-yyyy") & "','" & Replace(Trim(ESPLTBDesc.Text), "'", "''") & "','" & IIf(chkFixed.Checked, "Y", "N") & "')"
            ExecuteBCA("A", gStrSql, 0)
            GoTo Final
        End If

        ' The where clause uses column 2 of the edited row, which is the date before editing,
        ' since dtpDate may hold a new one.
        gStrSql = "update holidays set hdt='" & Format(dtpDate.Value, "dd-MMM-yyyy") & "',descp='" & Replace(Trim(ESPLTBDesc.Text), "'", "''") & "',Fixed='" & IIf(chkFixed.Checked, "Y", "N") & "'where hdt='" & Grid(2, mCurrRow).Value & "'"
        ExecuteBCA("A", gStrSql, 0)

' Reached after an insert, an update or a rejected clash; each path relocks the panel and reloads
' the grid.
Final:
        ClearLabels()
        PickDetails()
        Grid.CurrentCell = Grid(0, mRow)
        mFlag = ""
        Grid.Focus()
    End Sub

    ''' <summary>
    ''' Enter acts as Tab, so the user can move through the panel with the keyboard.
    ''' </summary>
    Private Sub AllCrtlKeydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBDesc.KeyDown, chkFixed.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{Tab}")
        End If
    End Sub

    ''' <summary>
    ''' Called with False (the default), it locks the panel and re-enables the grid buttons; with
    ''' True it does the opposite. Either way, the fields reset to blank, the server date and
    ''' unchecked.
    ''' </summary>
    Private Sub ClearLabels(Optional LEnable As Boolean = False)
        With Me
            .ESPLTBDesc.Enabled = LEnable
            .dtpDate.Enabled = LEnable
            .ESPLTBDesc.Text = ""
            .dtpDate.Value = gServerDate
            .chkFixed.Checked = False

            Call EnableDiableButtons(LEnable)
        End With
    End Sub

    ''' <summary>
    ''' The two button groups always get opposite states, so panel actions and grid actions are
    ''' never enabled together.
    ''' </summary>
    Private Sub EnableDiableButtons(Optional LEnable As Boolean = False)
        With Me
            .btnOk.Enabled = LEnable
            .btnCancel.Enabled = LEnable
            .btnNew.Enabled = Not LEnable
            .btnEdit.Enabled = Not LEnable
            .btnDelete.Enabled = Not LEnable
            .btnExit.Enabled = Not LEnable
            .chkFixed.Enabled = LEnable
        End With
    End Sub

    Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellClick
        PickMstDetails()
    End Sub

    Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.SuppressKeyPress = True
                ' Row movement is done by hand and bounded at both ends, and PickMstDetails is
                ' refreshed because a keyboard move does not raise CellClick.
                If Grid.CurrentRow.Index > 0 Then Grid.CurrentCell = Grid(1, Grid.CurrentRow.Index - 1)
                Call Grid_CellClick(Nothing, Nothing)
            Case Keys.Down
                e.SuppressKeyPress = True
                If Grid.CurrentRow.Index < Grid.RowCount - 1 Then Grid.CurrentCell = Grid(1, Grid.CurrentRow.Index + 1)
                Call Grid_CellClick(Nothing, Nothing)
            Case Keys.F9
                btnNew.PerformClick()
            Case Keys.F3
                btnEdit.PerformClick()
        End Select
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim mRow As Int32

        ' Rows whose first column trims to "ESPL" or "MASTER" cannot be deleted.
        If Trim(Grid(0, Grid.CurrentRow.Index).Value) = "ESPL" Or Trim(Grid(0, Grid.CurrentRow.Index).Value) = "MASTER" Then
            Exit Sub
        End If

        mRow = Grid.CurrentRow.Index
        ' Any answer but Cancel deletes, and Cancel is the default button.
        If MsgBox("Want to delete record", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2) <> MsgBoxResult.Cancel Then
            gStrSql = "delete from holidays where hdt = '" & Grid(2, Grid.CurrentRow.Index).Value & "'"
            ExecuteBCA("A", gStrSql, 0)

            ' Shrinking to one row clears all old cells before PickDetails rebuilds the grid.
            ' Without it, the last filled row would keep its old values after the remaining rows
            ' shift up by one.
            Grid.RowCount = 1
            PickDetails()
        End If

        Grid.CurrentCell = Grid(0, mRow)
        Grid.Focus()
    End Sub

    ''' <summary>
    ''' Up and Down move focus backward and forward instead of changing the date; the keypress is
    ''' suppressed so the picker value stays unchanged.
    ''' </summary>
    Private Sub dtpDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpDate.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
                e.SuppressKeyPress = True
            Case Keys.Down
                SendKeys.Send("{TAB}")
                e.SuppressKeyPress = True
        End Select
    End Sub
End Class
