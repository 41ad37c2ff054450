' Lists reminders from the pdir table in a grid. It first shows every past date that still holds
' 'GR' rows, each date as a green heading with its entries in red below. It then shows four days
' from the server date onward, each with its 'GR' entries plus birthdays and anniversaries that
' fall on that month and day. getpresresminder fills the grid through the shared row cursor iRow,
' and setcolor paints whichever row iRow points at, so it must run before iRow advances. A row
' with a code in column 3 enables btnExtend, which opens the edit panel through setdate; btnOk
' then deletes or re-dates that entry and reloads the list.
Option Explicit On

Imports System.Data.SqlClient

Public Class frmreminderlist
    ''' <summary>
    ''' Shared reader for the per-date queries; each query closes it before the next one reuses it.
    ''' </summary>
    Private lreader As SqlDataReader
    Private lreader1 As SqlDataReader
    ''' <summary>
    ''' Walking day for the upcoming section; it starts at the server date and moves one day per
    ''' pass.
    ''' </summary>
    Private mTodayDate As Date
    ''' <summary>
    ''' Exclusive end of the upcoming section: the loop stops when mTodayDate reaches it.
    ''' </summary>
    Private rdate As Date
    Private Msg As String
    Private IntervalType As DateInterval
    ''' <summary>
    ''' Index of the next grid row to write, shared with setcolor.
    ''' </summary>
    Private iRow As Integer = 0
    Private mCurrDay As String
    Private mTodayDate1 As String
    Private mday As String
    Private ldate As Date
    ''' <summary>
    ''' Set to True whenever any query yields a row; read after filling to decide whether the form
    ''' stays open.
    ''' </summary>
    Private mShowReminder As Boolean
    ''' <summary>
    ''' Rebuilds the whole grid: headings and separators use columns 1 and 2, while 'GR' rows also
    ''' carry code, date, slcd and interval in columns 3 to 6 for the edit actions.
    ''' </summary>
    Private Sub getpresresminder()

        ' Dropping to zero rows and back to 100 clears earlier values and styles before a reload.
        Grid.RowCount = 0
        Grid.RowCount = 100
        iRow = 0
        ' Distinct dates strictly before the server date, oldest first; each becomes one heading
        ' row.
        gStrSql = "select distinct mdate from pdir where slcd = 'GR' and mdate < '" & gServerDate & "' order by mdate"
        Dim dreader As SqlDataReader = gClsDA.GetRecords(gStrSql)
        While dreader.Read = True
            ' Kept only to get the weekday name for the heading.
            ldate = dreader("mdate")
            mday = ldate.ToString("dddd")
            Grid.Item(1, iRow).Value = Format(dreader("mdate"), "dd-MMM-yyyy") & "  " & mday
            Grid.Item(0, iRow).Style.ForeColor = Color.Green
            Grid.Item(0, iRow).Style.SelectionForeColor = Color.Green
            Grid.Item(1, iRow).Style.ForeColor = Color.Green
            Grid.Item(1, iRow).Style.SelectionForeColor = Color.Green
            ' mInterval is read as 0 when null, so column 6 always holds a number for overdue
            ' rows.
            gStrSql = "select Pdir.name as name, pdir.slcd as slcd,mdate as date,pdir.code as code,isnull(mInterval,0)as mInterval from Pdir where mdate = '" & dreader("mdate") & "' and slcd='GR' order by date"
            lreader = gClsDA.GetRecords(gStrSql)
            ' The cursor advances before writing here, so entries start on the row after their
            ' heading.
            Do While lreader.Read
                mShowReminder = True
                ' Adds one row when the cursor sits on the last row, so the next index exists; at
                ' RowCount 100 and iRow 99, the grid grows to 101 and iRow becomes 100.
                If iRow = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1
                iRow = iRow + 1
                Grid.Item(1, iRow).Value = "     " & lreader("name").ToString
                Grid.Item(3, iRow).Value = lreader("code").ToString
                Grid.Item(4, iRow).Value = Format(lreader("date"), "yyyy-MM-dd")
                Grid.Item(5, iRow).Value = lreader("slcd").ToString
                Grid.Item(6, iRow).Value = lreader("mInterval")
                Grid.Item(1, iRow).Style.ForeColor = Color.Red
                Grid.Item(1, iRow).Style.SelectionForeColor = Color.Red
            Loop
            ' Closes the date group with a green underscore separator, then moves to a fresh row
            ' for the next heading.
            If iRow = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1
            iRow = iRow + 1
            Grid.Item(1, iRow).Value = "________________________________________________________________________________"
            Grid.Item(2, iRow).Value = "_________________________________________________________________________________________________"
            setcolor("G")
            If iRow = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1
            iRow = iRow + 1
            lreader.Close()
        End While

        ' When there were overdue dates, the current blank row becomes a black separator; iRow is
        ' not advanced, so the red colouring below lands on the same row.
        If dreader.HasRows Then
            Grid.Item(1, iRow).Value = "________________________________________________________________________________"
            Grid.Item(2, iRow).Value = "_________________________________________________________________________________________________"
            Grid.Item(1, iRow).Style.BackColor = Color.Black
            Grid.Item(2, iRow).Style.BackColor = Color.Black
            Grid.Item(1, iRow).Style.SelectionBackColor = Color.Black
            Grid.Item(2, iRow).Style.SelectionBackColor = Color.Black
        End If
        dreader.Close()

        setcolor("R")
        If iRow = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1
        iRow = iRow + 1
        ' The local date is replaced by the server date, formatted and parsed back so the time
        ' part is dropped.
        mTodayDate = Date.Today.Date
        mTodayDate1 = Format(gServerDate, "dd-MMM-yyyy")
        mTodayDate = CDate(mTodayDate1)
        IntervalType = DateInterval.Day
        ' Four passes: a start day D gives D, D+1, D+2 and D+3.
        rdate = DateAdd(IntervalType, 4, mTodayDate)
        Do While mTodayDate <> rdate
            mCurrDay = mTodayDate.ToString("dddd")
            mTodayDate1 = Format(mTodayDate, "dd-MMM-yyyy")
            ' Day heading on the current row, painted green before the cursor moves.
            Grid.Item(1, iRow).Value = mTodayDate1 & "  " & mCurrDay
            setcolor("G")
            If iRow = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1
            iRow = iRow + 1
            '-------------------------
            gStrSql = " select Pdir.name as name, pdir.slcd as slcd,mdate as date,pdir.code as code from Pdir where mdate= '" & mTodayDate & "' and slcd='GR' order by date"
            lreader = gClsDA.GetRecords(gStrSql)
            Do While lreader.Read
                mShowReminder = True
                If iRow = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1
                Grid.Item(1, iRow).Value = "     " & lreader("name").ToString
                Grid.Item(3, iRow).Value = lreader("code").ToString
                Grid.Item(4, iRow).Value = Format(lreader("date"), "yyyy-MM-dd")
                Grid.Item(5, iRow).Value = lreader("slcd").ToString
                setcolor("B")
                iRow = iRow + 1
            Loop
            lreader.Close()
            '-------------------------
            gStrSql = " select Pdir.name as name, pdir.mobile as mobile, pdir.mobile1 as mobile1 from Pdir where month(bday)= '" & Month(mTodayDate) & "' and day(bday)= '" & Format(mTodayDate, "dd") & "'"
            lreader = gClsDA.GetRecords(gStrSql)
            Do While lreader.Read
                mShowReminder = True
                If iRow = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1
                Grid.Item(1, iRow).Value = "     " & lreader("name").ToString
                Grid.Item(2, iRow).Value = "Birthday(Self)  # " & lreader("mobile").ToString & "  " & lreader("mobile1").ToString
                setcolor("B")
                iRow = iRow + 1
            Loop
            lreader.Close()
            '-------------------------
            gStrSql = " select Pdir.name as name, pdir.mobile as mobile, pdir.mobile1 as mobile1 from Pdir where month(aday)= '" & Month(mTodayDate) & "' and day(aday)= '" & Format(mTodayDate, "dd") & "'"
            lreader = gClsDA.GetRecords(gStrSql)
            Do While lreader.Read
                mShowReminder = True
                If iRow = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1
                Grid.Item(1, iRow).Value = "     " & lreader("name").ToString
                Grid.Item(2, iRow).Value = "Anniversary  # " & lreader("mobile").ToString & "  " & lreader("mobile1").ToString
                setcolor("B")
                iRow = iRow + 1
            Loop
            lreader.Close()
            '-------------------------
            gStrSql = " select Pdir.name as name, pdir.mobile as mobile, pdir.mobile1 as mobile1, pdir.sname as sname from Pdir where month(sbday)= '" & Month(mTodayDate) & "' and day(sbday)= '" & Format(mTodayDate, "dd") & "'"
            lreader = gClsDA.GetRecords(gStrSql)
            Do While lreader.Read
                mShowReminder = True
                If iRow = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1
                Grid.Item(1, iRow).Value = "     " & lreader("name").ToString
                Grid.Item(2, iRow).Value = "BirthDay(Spouse)-" & lreader("sname").ToString & "  # " & lreader("mobile").ToString & "  " & lreader("mobile1").ToString
                setcolor("B")
                iRow = iRow + 1
            Loop
            lreader.Close()
            '-------------------------
            gStrSql = " select Pdir.name as name, pdir.mobile as mobile, pdir.mobile1 as mobile1, pdir.cname1 as cname1 from Pdir where month(c1bday)= '" & Month(mTodayDate) & "' and day(c1bday)= '" & Format(mTodayDate, "dd") & "'"
            lreader = gClsDA.GetRecords(gStrSql)
            Do While lreader.Read
                mShowReminder = True
                If iRow = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1
                Grid.Item(1, iRow).Value = "     " & lreader("name").ToString
                Grid.Item(2, iRow).Value = "BirthDay(Child1)-" & lreader("cname1").ToString & "  # " & lreader("mobile").ToString & "  " & lreader("mobile1").ToString
                setcolor("B")
                iRow = iRow + 1
            Loop
            lreader.Close()
            '-------------------------
            gStrSql = " select Pdir.name as name, pdir.mobile as mobile, pdir.mobile1 as mobile1, pdir.cname2 as cname2 from Pdir where month(c2bday)= '" & Month(mTodayDate) & "' and day(c2bday)= '" & Format(mTodayDate, "dd") & "'"
            lreader = gClsDA.GetRecords(gStrSql)
            Do While lreader.Read
                mShowReminder = True
                If iRow = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1
                Grid.Item(1, iRow).Value = "     " & lreader("name").ToString
                Grid.Item(2, iRow).Value = "BirthDay(Child2)-" & lreader("cname2").ToString & "  # " & lreader("mobile").ToString & "  " & lreader("mobile1").ToString
                setcolor("B")
                iRow = iRow + 1
            Loop
            lreader.Close()
            '-------------------------
            Grid.Item(1, iRow).Value = "________________________________________________________________________________"
            Grid.Item(2, iRow).Value = "_________________________________________________________________________________________________"

            setcolor("G")
            If iRow = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1
            iRow = iRow + 1
            IntervalType = DateInterval.Day
            mTodayDate = DateAdd(IntervalType, 1, mTodayDate)
        Loop
        ' Sets btnExtend for whichever row is current once filling ends.
        If Grid.Item(3, Grid.CurrentRow.Index).Value = "" Then
            btnExtend.Enabled = False
        Else
            btnExtend.Enabled = True
        End If
        ' Closes the form when no query found a row, or when row 8 of column 1 is blank.
        If Grid.Item(1, 8).Value = "" Or mShowReminder = False Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Fills the grid first, then hides the edit panel so the list shows alone.
    ''' </summary>
    Private Sub frmreminderlist_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        getpresresminder()
        grpboxedit.Visible = False
    End Sub

    ''' <summary>
    ''' Only 'GR' reminder rows have a code in column 3; headings, separators and birthday rows
    ''' leave it blank.
    ''' </summary>
    Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellClick
        If Grid.Item(3, Grid.CurrentRow.Index).Value = "" Then
            btnExtend.Enabled = False
        Else
            btnExtend.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' KeyDown fires before the selection moves, so the arrow cases check the row above or below to
    ''' match the row about to be selected.
    ''' </summary>
    Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
        Select Case e.KeyCode
            Case Keys.Up
                ' On the first row, Up does not move, so btnExtend is turned off.
                If Grid.CurrentRow.Index = 0 Then
                    btnExtend.Enabled = False
                Else
                    If Grid.Item(3, Grid.CurrentRow.Index - 1).Value = "" Then
                        btnExtend.Enabled = False
                    Else
                        btnExtend.Enabled = True
                    End If
                End If
            Case Keys.Down
                ' On the last row, Down does not move, so btnExtend is turned off.
                If Grid.CurrentRow.Index = Grid.RowCount - 1 Then
                    btnExtend.Enabled = False
                ElseIf Grid.Item(3, Grid.CurrentRow.Index + 1).Value = "" Then
                    btnExtend.Enabled = False
                Else
                    btnExtend.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Handles btnExtend: only rows with a code can open the edit panel.
    ''' </summary>
    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnExtend.Click
        If Grid.CurrentRow.Cells(3).Value = "" Then Exit Sub
        grpboxedit.Visible = True
        setdate()
    End Sub

    ''' <summary>
    ''' While the edit panel is open, Close dismisses only the panel; otherwise it closes the form.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        If grpboxedit.Visible Then
            btnCancel.PerformClick()
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Handles btnOk. A new date must be after the server date, but a removal skips that check
    ''' because the date is ignored.
    ''' </summary>
    Private Sub btndate_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If DtpEditDate.Value <= gServerDate And chkRemove.Checked = False Then
            MsgBox("Date cannot be today's date or before that")
            DtpEditDate.Focus()
            Exit Sub
        End If
        If chkRemove.Checked Then
            ' Column 6 is filled only for overdue rows; elsewhere it is blank and Val gives 0, so
            ' those rows pass this check.
            If Val(Grid.CurrentRow.Cells(6).Value) <> 0 Then
                MsgBox("Can't delete reminder with extension")
                Grid.Focus()
                Exit Sub
            End If
        End If
        If chkRemove.Checked Then
            ' Choosing No leaves the data unchanged, but the panel still closes and the grid
            ' reloads below.
            If MsgBox("want to delete", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Else
                ' Matches code, slcd and the row's date from column 4 (yyyy-MM-dd), so only that
                ' dated reminder is deleted.
                gStrSql = "delete from pdir where code=" & Val(Grid.CurrentRow.Cells(3).Value) & " and slcd='GR'" & " and mdate='" & Grid.CurrentRow.Cells(4).Value & "'"
                ExecuteBCA("A", gStrSql, 0)
            End If
        Else
            If MsgBox("want to Extend", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Else
                ' Moves the reminder to the chosen date, written in the short date format of the
                ' current culture, and matches on the old date, code and 'GR'.
                gStrSql = "update pdir set mdate='" & DtpEditDate.Value.ToShortDateString & "' where " & "mdate='" & Grid.CurrentRow.Cells(4).Value & "' and code=" & Val(Grid.CurrentRow.Cells(3).Value) & " and slcd='GR'"
                ExecuteBCA("A", gStrSql, 0)
            End If
        End If
        ' Hides the panel and rebuilds the grid so the change shows at once.
        grpboxedit.Visible = False
        getpresresminder()
        Grid.Focus()
    End Sub

    ''' <summary>
    ''' The date picker has no effect during a removal, so it is disabled while the box is ticked.
    ''' </summary>
    Private Sub chkremove_CheckedChanged(sender As Object, e As EventArgs) Handles chkRemove.CheckedChanged
        If chkRemove.Checked Then
            DtpEditDate.Enabled = False
        Else
            DtpEditDate.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Opens the date picker at the row's reminder date, pushed forward by minterval months when
    ''' set; a reminder on the 15th with minterval 3 opens on the 15th three months later.
    ''' </summary>
    Private Sub setdate()
        DtpEditDate.Value = Grid.CurrentRow.Cells(4).Value
        ' Matches only code and 'GR', not the date, so the first row returned gives the interval
        ' when several rows share a code.
        gStrSql = "select minterval from pdir where code=" & Val(Grid.CurrentRow.Cells(3).Value) & " and slcd='GR'"
        Dim lreader As SqlDataReader = gClsDA.GetRecords(gStrSql)
        If lreader.Read = True AndAlso Not IsDBNull(lreader("minterval")) Then
            DtpEditDate.Value = DateAdd(DateInterval.Month, lreader("minterval"), DtpEditDate.Value)
        End If
        lreader.Close()
        grpboxedit.Visible = True
        DtpEditDate.Focus()
    End Sub

    ''' <summary>
    ''' Enter and Down move focus forward and Up moves it back between the panel's controls; the
    ''' arrow keys are suppressed so they act only as focus moves.
    ''' </summary>
    Private Sub chkremove_KeyDown(sender As Object, e As KeyEventArgs) Handles chkRemove.KeyDown, DtpEditDate.KeyDown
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

    ''' <summary>
    ''' Colours columns 0 to 2 of row iRow, both normal and selected text: "B" blue, "G" green, "R"
    ''' red; any other code leaves the row unchanged.
    ''' </summary>
    Private Sub setcolor(Optional mcolor As String = "B")
        If mcolor = "B" Then
            Grid.Item(0, iRow).Style.ForeColor = Color.Blue
            Grid.Item(1, iRow).Style.ForeColor = Color.Blue
            Grid.Item(2, iRow).Style.ForeColor = Color.Blue
            Grid.Item(0, iRow).Style.SelectionForeColor = Color.Blue
            Grid.Item(1, iRow).Style.SelectionForeColor = Color.Blue
            Grid.Item(2, iRow).Style.SelectionForeColor = Color.Blue
        ElseIf mcolor = "G" Then
            Grid.Item(0, iRow).Style.ForeColor = Color.Green
            Grid.Item(1, iRow).Style.ForeColor = Color.Green
            Grid.Item(2, iRow).Style.ForeColor = Color.Green
            Grid.Item(0, iRow).Style.SelectionForeColor = Color.Green
            Grid.Item(1, iRow).Style.SelectionForeColor = Color.Green
            Grid.Item(2, iRow).Style.SelectionForeColor = Color.Green
        ElseIf mcolor = "R" Then
            Grid.Item(0, iRow).Style.ForeColor = Color.Red
            Grid.Item(1, iRow).Style.ForeColor = Color.Red
            Grid.Item(2, iRow).Style.ForeColor = Color.Red
            Grid.Item(0, iRow).Style.SelectionForeColor = Color.Red
            Grid.Item(1, iRow).Style.SelectionForeColor = Color.Red
            Grid.Item(2, iRow).Style.SelectionForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Closes the panel without touching the database and returns focus to the grid.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        grpboxedit.Visible = False
        Grid.Focus()
    End Sub

End Class
