' Administration (Administration menu, toolbar): the settings hub, user maintenance, holidays, today and
' set password, and the e-mail form sending by the mail server and by Outlook, driven through the forms
' as the main screen opens them.
Public Class AdminTests
    ''' <summary>
    ''' A five-digit suffix that keeps this run's names, passwords and dates apart from other runs.
    ''' Ticks are 100-nanosecond units, so \ 10000 gives milliseconds and Mod 100000 keeps the last
    ''' five digits (0 to 99999). The format then pads them, so 4217 becomes "04217".
    ''' </summary>
    Private Shared ReadOnly U As String = (DateTime.Now.Ticks \ 10000 Mod 100000).ToString("00000")

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test here starts from LoginAsMaster.
    ''' </summary>
    Public Sub New()
        LoginAsMaster()
    End Sub




    ''' <summary>The first row whose column reads text, or -1.</summary>
    Private Shared Function RowOf(grid As DataGridView, text As String, Optional column As Integer = 0) As Integer
        ' The first match wins, so duplicate texts in the column resolve to the upper row; an
        ' empty grid or a miss falls through to -1.
        For i = 0 To grid.RowCount - 1
            ' Appending "" turns an empty cell's Nothing into "" before CStr, and Trim lets padded
            ' cell text still equal the searched text.
            If Trim(CStr(grid(column, i).Value & "")) = text Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Changes the sale lock through Settings, then checks it both in the control table and in
    ''' gSaleLock after a fresh LoginStandard.
    ''' </summary>
    <Fact>
    Public Sub SaleLockSavedInStandardSettingsIsReadBackAtLogin()
        ' Both control columns are read first, so the Finally block can put the shared row back
        ' whatever the test changes.
        Dim lOld = CDate(TestDb.Scalar("select SaleLock from control"))
        Dim lDrive = CStr(TestDb.Scalar("select BackupDrive from control"))
        Dim lLock As New Date(2026, 3, 30)
        Try
            Run(Sub()
                    Forms.MainScreen.SettingsMenu.PerformClick()
                    ' The handler is set up before the Click at the end of this block opens the
                    ' form; it edits and saves from inside the shown form.
                    WhenShown(Of Belmevel.frmStandardSettings)(Sub(f)
                                                                   f.dtpSPLock.Value = lLock
                                                                   f.cmdSave.PerformClick()
                                                               End Sub)
                    ' Load selects the first item, Standard Settings; a click opens it.
                    Fire(Forms.frmSettings.lvItems, "Click", EventArgs.Empty)
                End Sub)
            Assert.Equal(lLock, CDate(TestDb.Scalar("select SaleLock from control")))
            Run(Sub()
                    ' gSaleLock is cleared first, so the equality below can only come from
                    ' LoginStandard reading the saved row.
                    Belmevel.gSaleLock = Date.MinValue
                    Belmevel.LoginStandard()
                End Sub)
            Assert.Equal(lLock, Belmevel.gSaleLock)
        Finally
            ' Save writes the drive picked in the box; this machine's drives have no letters.
            TestDb.Execute("update control set SaleLock=@p0,BackupDrive=@p1", lOld, lDrive)
            ' Logging in again after the restore brings the globals back in line with the restored
            ' row for the tests that follow.
            Run(Sub()
                    Belmevel.LoginStandard()
                    CloseAll(Of Belmevel.frmSettings)()
                End Sub)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a user, shows its password, changes it and deletes the user through the form, and
    ''' checks that deleting a system user is refused in both the grid and the table.
    ''' </summary>
    <Fact>
    Public Sub NewUserIsShownEditedAndDeletedButSystemUsersAreKept()
        Dim lName = "USER" & U
        Try
            Run(Sub()
                    Forms.MainScreen.UserMaintenanceMenu.PerformClick()
                    Dim f = Forms.frmUserMaintenance
                    f.btnNew.PerformClick()
                    f.ESPLTBName.Text = lName
                    f.ESPLTBPass.Text = "PW" & U
                    f.ESPLTBConfirm.Text = "PW" & U
                    f.btnOk.PerformClick()
                    Dim lRow = RowOf(f.Grid, lName)
                    ' Column 2 holds the user code; a new user must land at 4 or above, outside
                    ' the system range.
                    Assert.True(Val(f.Grid(2, lRow).Value) >= 4)
                    f.Grid.CurrentCell = f.Grid(0, lRow)
                    ' Show writes the selected user's password into column 1, which is the cell
                    ' the comparisons read.
                    f.btnShow.PerformClick()
                    Assert.Equal("PW" & U, f.Grid(1, lRow).Value)
                    ' The seeded users are stored as the login screen looks them up.
                    f.Grid.CurrentCell = f.Grid(0, RowOf(f.Grid, "ADMIN"))
                    f.btnShow.PerformClick()
                    Assert.Equal("ADMIN1", f.Grid(1, RowOf(f.Grid, "ADMIN")).Value)

                    f.Grid.CurrentCell = f.Grid(0, lRow)
                    f.btnEdit.PerformClick()
                    f.ESPLTBPass.Text = "QW" & U
                    f.ESPLTBConfirm.Text = "QW" & U
                    f.btnOk.PerformClick()
                    ' The row is looked up afresh, so the index matches the grid as it stands
                    ' after the edit is saved.
                    lRow = RowOf(f.Grid, lName)
                    f.Grid.CurrentCell = f.Grid(0, lRow)
                    f.btnShow.PerformClick()
                    Assert.Equal("QW" & U, f.Grid(1, lRow).Value)

                    ' Codes below 4 are the system users.
                    f.Grid.CurrentCell = f.Grid(0, RowOf(f.Grid, "STAFF-C"))
                    ' Cleared so the array comparison sees only the refusal raised by this Delete.
                    Messages.Clear()
                    f.btnDelete.PerformClick()
                    Assert.Equal({"Can't delete System Account"}, Messages.ToArray())

                    f.Grid.CurrentCell = f.Grid(0, RowOf(f.Grid, lName))
                    ' Pre-answers the delete confirmation with OK, so the click goes through
                    ' without waiting on a dialog.
                    Answer(DialogResult.OK)
                    f.btnDelete.PerformClick()
                    Assert.Equal(-1, RowOf(f.Grid, lName))
                End Sub)
            ' The refusal and the delete are checked against the table as well as the grid.
            Assert.Equal(1, CInt(TestDb.Scalar("select count(*) from usermaster where username='STAFF-C'")))
            Assert.Equal(0, CInt(TestDb.Scalar("select count(*) from usermaster where username=@p0", lName)))
        Finally
            ' Runs even on failure, so a half-finished run leaves no user behind; deleting a name
            ' that is already gone changes nothing.
            TestDb.Execute("delete from usermaster where username=@p0", lName)
            Run(Sub() CloseAll(Of Belmevel.frmUserMaintenance)())
        End Try
    End Sub

    ''' <summary>
    ''' Saves a holiday, then tries a second on the same date; it expects the refusal, the first
    ''' description kept, and a single row.
    ''' </summary>
    <Fact>
    Public Sub SecondHolidayOnAMarkedDateIsRefused()
        ' Day stays within 1 to 28, so every month gives a valid date. For U = "04217", 4217 Mod
        ' 12 = 5 gives month 6, and 4217 Mod 28 = 17 gives day 18.
        Dim lDate As New Date(2031, 1 + CInt(U) Mod 12, 1 + CInt(U) Mod 28)
        Try
            Run(Sub()
                    Forms.MainScreen.HolidaysMaintenanceMenu.PerformClick()
                    Dim f = Forms.frmHolidaysMaintenance
                    f.btnNew.PerformClick()
                    f.dtpDate.Value = lDate
                    f.ESPLTBDesc.Text = "FOUNDATION DAY " & U
                    f.btnOk.PerformClick()

                    f.btnNew.PerformClick()
                    f.dtpDate.Value = lDate
                    f.ESPLTBDesc.Text = "SECOND HOLIDAY " & U
                    Messages.Clear()
                    f.btnOk.PerformClick()
                    ' The expected text joins lDate with &, so it uses the current culture's
                    ' default date form.
                    Assert.Equal({"Cannot insert this record as " & vbCrLf & lDate & " has already been marked for another holiday"}, Messages.ToArray())
                    ' Column 2 shows dates as dd-MMM-yyyy, so the search text is formatted the
                    ' same way.
                    Dim lRow = RowOf(f.Grid, Format(lDate, "dd-MMM-yyyy"), 2)
                    Assert.Equal("FOUNDATION DAY " & U, f.Grid(1, lRow).Value)

                    ' Down moves one row, as the handler moves it: the grid leaves the key alone.
                    f.Grid.CurrentCell = f.Grid(1, lRow)
                    Fire(f.Grid, "KeyDown", New KeyEventArgs(Keys.Down))
                    Assert.Equal(lRow + 1, f.Grid.CurrentRow.Index)
                End Sub)
            ' The refused second save leaves the first description in the table, and only one row
            ' for the date.
            Assert.Equal("FOUNDATION DAY " & U, TestDb.Scalar("select descp from holidays where hdt=@p0", lDate))
            Assert.Equal(1, CInt(TestDb.Scalar("select count(*) from holidays where hdt=@p0", lDate)))
        Finally
            TestDb.Execute("delete from holidays where hdt=@p0", lDate)
            Run(Sub() CloseAll(Of Belmevel.frmHolidaysMaintenance)())
        End Try
    End Sub

    ''' <summary>
    ''' Opens the Today and Set password dialogs from the toolbar and checks what they show against
    ''' the globals and the formula behind them.
    ''' </summary>
    <Fact>
    Public Sub TodayAndSetPasswordButtonsShowWhatTheLoginDerived()
        Dim lShown As New List(Of String)
        Run(Sub()
                ' Customer search is opened first, so a form sits behind the password dialogs.
                Forms.MainScreen.CustomerMenu.PerformClick()
                ' One handler is queued per button, each before its click, and it closes its
                ' dialog after recording caption and password.
                For Each b In {Forms.MainScreen.ToolStripButtonTP, Forms.MainScreen.ToolStripButtonSP}
                    WhenShown(Of Belmevel.frmPassword)(Sub(f)
                                                           lShown.Add(f.lblCaption.Text & "=" & f.lblPswd.Text)
                                                           f.btnClose.PerformClick()
                                                       End Sub)
                    b.PerformClick()
                Next
                ' A form open behind the dialog is usable again, and closes.
                Dim s = Forms.frmCustomerSearch
                Assert.True(s.btnAdd.CanSelect)
                s.Close()
                Assert.True(s.IsDisposed)
            End Sub)
        ' The TP button is clicked first, so the today password must come first in the list.
        Assert.Equal({"Today Password=" & Belmevel.gTodayPassword, "Set Password=" & Belmevel.gSetPassword}, lShown.ToArray())
        ' (Year + Month) + Day * (a random number below 1) + Day * 2479.82 (3649.86 for the set password).
        Dim d = Belmevel.gServerDate
        For Each p In {Tuple.Create(Belmevel.gTodayPassword, 2479.82), Tuple.Create(Belmevel.gSetPassword, 3649.86)}
            ' Solves the formula for the random factor. With Day 10 the fixed part is 10 * 2479.82
            ' = 24798.2. If the password less year and month is 24803.2, the remainder 5 divided
            ' by 10 gives 0.5.
            Dim lRandom = (Val(p.Item1) - d.Year - d.Month - d.Day * p.Item2) / d.Day
            Assert.InRange(lRandom, -0.001, 1)
        Next
    End Sub

    ''' <summary>
    ''' Sends the due list to one address twice, first through the mail server and then with
    ''' EmailOutlook set, and checks each route's message and PDF attachment.
    ''' </summary>
    <Fact>
    Public Sub DueListMailArrivesAtTheMailServerAndThroughOutlookWithItsPdf()
        Dim lTo = "accounts" & U & "@client.example"
        ' The folder where the test mail server leaves its .eml files, which are read back after
        ' the first send.
        Dim lMail = IO.Path.Combine(Environment.GetEnvironmentVariable("BELMEVEL_DATA"), "smtp", "mail")
        ' The second route's drop: each message is a folder holding message.txt and the attached
        ' file.
        Dim lOutbox = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Outbox")
        ' Run once per route: it queues the mail-form handler, then Mail on the due list opens the
        ' form.
        Dim lSend = Sub()
                        WhenShown(Of Belmevel.frmEmail)(Sub(f)
                                                            f.txtEMail.Text = lTo
                                                            f.btnAdd.PerformClick()
                                                            ' The added address sits in column 1 of the form's
                                                            ' grid; its row is selected and clicked to choose
                                                            ' it.
                                                            f.Grid.CurrentCell = f.Grid(1, RowOf(f.Grid, lTo, 1))
                                                            Fire(f.Grid, "Click", EventArgs.Empty)
                                                            ' The form loses the focus once (another window) before Send.
                                                            Fire(f, "Deactivate")
                                                            f.btnSend.PerformClick()
                                                        End Sub)
                        Forms.frmDueList.btnMail.PerformClick()
                    End Sub
        Try
            Run(Sub()
                    ' The mail form as the program's Exit leaves it: a new one, not one other callers filled.
                    Forms.frmEmail.Dispose()
                    Forms.MainScreen.DueListMenu.PerformClick()
                    Forms.frmRepDueList.btnShow.PerformClick()
                    ' Mail sends the due list printed last (Print answered Yes).
                    Forms.frmDueList.btnPrint.PerformClick()
                    CloseAll(Of Belmevel.frmViewReport)()
                End Sub)
            ' The file is removed after printing, so the attachment checked below cannot be the
            ' one the print step left at that path.
            IO.File.Delete("D:\Estemp\Reports\DueList.pdf")
            Run(lSend)
            ' Single fails on zero or several matches, so exactly one mail may carry this
            ' recipient.
            Dim lEml = IO.Directory.GetFiles(lMail, "*.eml").Select(Function(x) IO.File.ReadAllText(x)).Single(Function(x) x.Contains("To: " & lTo))
            Assert.Contains("Subject: DorreTra-Due List", lEml)
            Assert.Contains("filename=DueList.pdf", lEml)
            Assert.Contains("JVBERi", lEml)  ' %PDF in base64

            ' Switches the send route for the second run; the Finally block sets it back.
            TestDb.Execute("update control set EmailOutlook='Y'")
            Run(lSend)
            Dim lFolder = IO.Directory.GetDirectories(lOutbox).Single(Function(x) IO.File.ReadAllText(IO.Path.Combine(x, "message.txt")).Contains("To: " & lTo))
            Assert.StartsWith("%PDF", IO.File.ReadAllText(IO.Path.Combine(lFolder, "DueList.pdf")))
            ' Still one .eml for this recipient, so the second send went only to the outbox.
            Assert.Equal(1, IO.Directory.GetFiles(lMail, "*.eml").Count(Function(x) IO.File.ReadAllText(x).Contains("To: " & lTo)))
        Finally
            TestDb.Execute("update control set EmailOutlook='N'")
            Run(Sub()
                    CloseAll(Of Belmevel.frmEmail)()
                    ' Disposed again so later tests get a new mail form, not this filled one.
                    Forms.frmEmail.Dispose()
                    CloseAll(Of Belmevel.frmDueList)()
                    CloseAll(Of Belmevel.frmRepDueList)()
                End Sub)
        End Try
    End Sub
End Class
