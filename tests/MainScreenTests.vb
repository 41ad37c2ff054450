''' <summary>
''' These tests drive the main screen through the real login, toolbar and menus on the UI thread via
''' Run, and check the result in the shown messages and the test database. Answer queues replies for
''' the program's input boxes before the click that asks for them, so the order of Answer and Run
''' calls matters. TodayPassword logs in as MASTER, so it is read before any other login. Each test
''' that logs in as another user ends with BackToMaster so the next test finds MASTER logged in.
''' </summary>
Public Class MainScreenTests
    ''' <summary>The menus and toolbar buttons MainScreen_Load leaves each level (a SUPERVISOR user whose staff is
    ''' no supervisor works as USER), and whether the login asked this unregistered machine for Today's password.</summary>
    <Fact>
    Public Sub EachLevelSeesWhatMainScreenLeavesIt()
        ' This is read now, while MASTER is logged in, because every LoginAs below starts a fresh
        ' run and answers the MacID prompt with it.
        Dim lToday = TodayPassword()
        Dim lStaff = NewStaff("GH4 STAFF", "")
        AddUser("MASTER-ALT", "GALT1")
        AddUser("SUPERVISOR", "GSUPER1")
        Try
            Assert.Equal("MASTER: Menus,ToolStripButtonMS,DueListToolStripButton7,ToolStripButtonDirectory,ToolStripButtonTP,ToolStripButtonSP,SalesPerformanceToolStripButton,ExecutiveSummaryToolStripButton1,ToolStripButtonOLC,StaffToolStripButton8", LoginAs("<MASTER_PASSWORD>", "", lToday))
            Assert.Equal("MASTER: Menus,ToolStripButtonMS,DueListToolStripButton7,ToolStripButtonDirectory,ToolStripButtonTP,ToolStripButtonSP,SalesPerformanceToolStripButton,ExecutiveSummaryToolStripButton1,ToolStripButtonOLC,StaffToolStripButton8", LoginAs("GALT1", "", lToday))
            Assert.Equal("SUPERVISOR: DueListToolStripButton7,ToolStripButtonDirectory,ToolStripButtonTP,ToolStripButtonSP,SalesPerformanceToolStripButton,ExecutiveSummaryToolStripButton1,ToolStripButtonOLC,StaffToolStripButton8 (MacID)", LoginAs("ADMIN1", "", lToday))
            Assert.Equal("USER: ExecutiveSummaryToolStripButton1,ToolStripButtonOLC,StaffToolStripButton8 (MacID)", LoginAs("STAFFC1", "", lToday))
            ' The staff made above has type "", not "S", so this SUPERVISOR user is expected to
            ' work at USER level.
            Assert.Equal("USER: ExecutiveSummaryToolStripButton1,ToolStripButtonOLC,StaffToolStripButton8 (MacID)", LoginAs("GSUPER1", lStaff.Pwd, lToday))
            Assert.Equal("USER: StaffToolStripButton8 (MacID)", LoginAs("IT", "", lToday))
            Assert.Equal("USER: ToolStripButtonDirectory,SalesPerformanceToolStripButton,ExecutiveSummaryToolStripButton1,ToolStripButtonOLC,StaffToolStripButton8 (MacID)", LoginAs("<STAFF_PASSWORD>", lStaff.Pwd, lToday))
        Finally
            BackToMaster()
        End Try
    End Sub

    <Fact>
    Public Sub TodayPasswordShowsTheMasterTheLoginsPasswordAndGivesTheScreenBack()
        Dim lToday = TodayPassword()
        Run(Sub()
                ' The value shown in the password window must be the one the login checks against,
                ' kept in gTodayPassword.
                Assert.Equal(Belmevel.gTodayPassword, lToday)
                ' After Close the main screen must be enabled again, or the rest of the session
                ' could not be used.
                Assert.True(Forms.MainScreen.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub StaffMarksTodaysAttendanceAndMasterSeesItInTheReport()
        Dim lStaff = NewStaff("ATTENDING STAFF", "S")
        AddUser("SUPERVISOR", "GSUPER1")
        Dim lToday = TodayPassword()
        Try
            ' The staff has type "S", so the SUPERVISOR level is kept.
            Assert.StartsWith("SUPERVISOR:", LoginAs("GSUPER1", lStaff.Pwd, lToday))
            ' The button is pressed twice while the count below expects one row, so a second
            ' marking on the same day must add nothing.
            Run(Sub() Forms.MainScreen.StaffToolStripButton8.PerformClick())
            Run(Sub() Forms.MainScreen.StaffToolStripButton8.PerformClick())
            Assert.Equal("Attendence of ATTENDING STAFF (TWO) marked for " & Format(Belmevel.gServerDate, "dd-MMM-yyyy"), Messages.Last())
            Assert.Equal(1, CInt(TestDb.Scalar("select count(*) from StaffAttendence where acno = @p0", lStaff.Code)))
        Finally
            BackToMaster()
        End Try
        ' The report is opened as MASTER after BackToMaster, so the staff's own login is over
        ' before the report is read.
        Run(Sub() Forms.MainScreen.ToolStripButtonSA.PerformClick())
        Dim lReport = Messages.Last()
        ' Only the text before "Not Marked :" is searched, and the name must fill a whole line;
        ' the added vbCrLf lets a name on the last line of that part still match.
        Assert.Contains(vbCrLf & "ATTENDING STAFF" & vbCrLf, lReport.Substring(0, lReport.IndexOf("Not Marked :")) & vbCrLf)
    End Sub

    <Fact>
    Public Sub AmcBillGenerationBillsEachCustomerWhoseAmcFallsThisMonthOnce()
        LoginAsMaster()
        Dim lMonth = Belmevel.gServerDate.Month
        Dim lDue = NewCustomer("AMC DUE", "A", New Date(2025, lMonth, 1), 1200, "")
        ' This gives the next month, wrapping December to January: month 12 gives 12 Mod 12 + 1 =
        ' 1, and month 5 gives 6.
        Dim lLater = NewCustomer("AMC LATER", "A", New Date(2025, lMonth Mod 12 + 1, 1), 1500, "")
        ' An empty sca leaves the customer unmarked for AMC even though its AMC date falls this
        ' month.
        Dim lNotMarked = NewCustomer("AMC NOT MARKED", "", New Date(2025, lMonth, 1), 900, "")
        ' The menu is clicked twice while the counts below expect one bill, so a second run in the
        ' same month must not bill the customer again.
        Run(Sub() Forms.MainScreen.AMCBillGenarationMenu.PerformClick())
        Run(Sub() Forms.MainScreen.AMCBillGenarationMenu.PerformClick())
        Assert.Equal(1, CInt(TestDb.Scalar("select count(*) from sale1 where vtype = 'S0' and slcd = 'CL' and acno = @p0 and amt = 1200 and narr1 = 'Challan-AMC' and status = 'AMC'", lDue)))
        ' Besides the sale1 row, the bill must post a debit of the same 1200 to the customer in
        ' trn.
        Assert.Equal(1200D, CDec(TestDb.Scalar("select sum(amt) from trn where vtype = 'S0' and slcd = 'CL' and acno = @p0 and dc = 'Dr'", lDue)))
        Assert.Equal(0, CInt(TestDb.Scalar("select count(*) from sale1 where slcd = 'CL' and acno in (@p0,@p1)", lLater, lNotMarked)))
    End Sub

    <Fact>
    Public Sub InvalidGstinListsTheCustomersCheckValidGstinRefuses()
        LoginAsMaster()
        NewCustomer("GSTIN GOOD", "", Nothing, 0, "07AAACB1234C1Z5")
        ' The expected outcome is that only this GSTIN is refused by the check.
        NewCustomer("GSTIN BAD", "", Nothing, 0, "07AAACB1234C1X5")
        Run(Sub() Forms.MainScreen.InvalidGSTINMenu.PerformClick())
        Assert.Contains("GSTIN BAD - 07AAACB1234C1X5", Messages.Last())
        Assert.DoesNotContain("GSTIN GOOD", Messages.Last())
    End Sub

    <Fact>
    Public Sub MergeGeneralLedgerMovesPostingsAndOpeningIntoTheOtherLedger()
        LoginAsMaster()
        Dim lSource = NewCode(), lDest = NewCode()
        ' The source opens at 100 Dr and the destination at 30 Cr, so the merged destination
        ' should open at 100 - 30 = 70 Dr.
        TestDb.Execute("insert into acm (code,slcd,name,trimname,gltype,abop,dc,status) values (@p0,'GL','MERGE FROM','MERGEFROM','E',100,'D',''),(@p1,'GL','MERGE INTO','MERGEINTO','E',30,'C','')", lSource, lDest)
        ' One row posts the source as acno and the other as cracno, so the merge has to move both
        ' columns; -500 is the other side of each entry.
        TestDb.Execute("insert into trn (vtype,vno,vdt,slcd,acno,amt,dc,crslcd,cracno) values ('JV',@p0,@p1,'GL',@p0,50,'Dr','GL',-500),('JV',@p0,@p1,'GL',-500,50,'Cr','GL',@p0)", lSource, Belmevel.gServerDate)
        ' The two input boxes take the source code first and then the destination code.
        Answer(CStr(lSource), CStr(lDest))
        Run(Sub() Forms.MainScreen.GeneralLedgerToolStripMenuItem.PerformClick())
        Assert.Equal("Merged .....", Messages.Last())
        Assert.Equal(2, CInt(TestDb.Scalar("select count(*) from trn where vno = @p0 and vtype = 'JV' and (acno = @p1 or cracno = @p1)", lSource, lDest)))
        ' 70 with dc 'D' is the net of the two openings after the merge.
        Assert.Equal(1, CInt(TestDb.Scalar("select count(*) from acm where slcd = 'GL' and code = @p0 and abop = 70 and dc = 'D'", lDest)))
        ' The emptied source keeps its record but has its opening cleared and status set to '*'.
        Assert.Equal(1, CInt(TestDb.Scalar("select count(*) from acm where slcd = 'GL' and code = @p0 and abop = 0 and status = '*'", lSource)))
    End Sub

    <Fact>
    Public Sub BackupWritesACopyOfTheCompanyDatabaseOnTheBackupDrive()
        LoginAsMaster()
        Run(Sub() Forms.MainScreen.ToolStripMenuItem7.PerformClick())
        ' The file is looked for in subfolder C of the folder named by BELMEVEL_DATA, while the
        ' message reports it on C:\.
        Dim lFile = IO.Path.Combine(Environment.GetEnvironmentVariable("BELMEVEL_DATA"), "C", Belmevel.gDBaseName & "_" & Format(Belmevel.gServerDate, "dd-MMM-yyyy") & ".bak")
        Assert.Equal("Backup Completed ..... C:\" & IO.Path.GetFileName(lFile), Messages.Last())
        ' A SQLite database file begins with these 15 ASCII bytes, so this shows the copy is a
        ' real database and not an empty file.
        Assert.Equal("SQLite format 3", Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(lFile), 0, 15))
    End Sub

    <Fact>
    Public Sub RunSqlStatementRunsWhatIsTyped()
        LoginAsMaster()
        Dim lCode = NewCustomer("RUN SQL", "", Nothing, 0, "")
        Answer("update acm set remarks = 'RUN' where slcd = 'CL' and code = " & lCode)
        Run(Sub() Forms.MainScreen.RunSqlStatementToolStripMenuItem.PerformClick())
        ' NewCode gives a code no account has, so exactly one row matches the update.
        Assert.Equal("1 Row(s) Affected", Messages.Last())
        Assert.Equal("RUN", TestDb.Scalar("select remarks from acm where slcd = 'CL' and code = @p0", lCode))
    End Sub

    ''' <summary>Logs in as a new run of the program does (answering the MacID prompt with Today's password)
    ''' and returns the level, the menus and the toolbar buttons shown, and "(MacID)" when the prompt came.</summary>
    Private Function LoginAs(password As String, staffPwd As String, today As String) As String
        Dim lShown As String = ""
        StartAfresh()
        ' Only messages added after this count are searched, so a MacID message from an earlier
        ' login is not counted.
        Dim lCount = Messages.Count
        Answer(today)
        Try
            Run(Sub()
                    Login(password)
                    If staffPwd <> "" Then
                        Forms.LoginForm.txtStaffPwd.Text = staffPwd
                        Forms.LoginForm.OK.PerformClick()
                    End If
                End Sub)
        Finally
            ' An answer no prompt took would go to the next input box of another test.
            Run(Sub()
                    ' The MacID message is taken as the sign that the prompt used the answer.
                    If Not Messages.Skip(lCount).Any(Function(x) x.StartsWith("MacID not Registered")) Then InputBox("the unused answer")
                End Sub)
        End Try
        Run(Sub()
                Dim m = Forms.MainScreen
                Dim l As New List(Of String)
                ' Available is read for the toolbar items because it holds each item's own shown
                ' state as MainScreen_Load set it.
                If m.MenuStrip.Visible Then l.Add("Menus")
                For Each lItem As ToolStripItem In New ToolStripItem() {m.ToolStripButtonMS, m.DueListToolStripButton7, m.ToolStripButtonDirectory, m.ToolStripButtonTP, m.ToolStripButtonSP,
                                                                        m.SalesPerformanceToolStripButton, m.ExecutiveSummaryToolStripButton1, m.ToolStripButtonOLC, m.StaffToolStripButton8}
                    If lItem.Available Then l.Add(lItem.Name)
                Next
                ' The level comes first, e.g. "USER: StaffToolStripButton8", then " (MacID)" is
                ' added when the prompt came.
                lShown = Belmevel.gUser & ": " & String.Join(",", l)
                If Messages.Skip(lCount).Any(Function(x) x.StartsWith("MacID not Registered")) Then lShown = lShown & " (MacID)"
            End Sub)
        Return lShown
    End Function

    Private Function NewCustomer(name As String, sca As String, amcDate As Date, amcAmount As Double, gstNo As String) As Integer
        Dim lCode = NewCode()
        ' A default Date stands for no AMC date and is stored as NULL.
        TestDb.Execute("insert into acm (code,slcd,name,trimname,status,sca,amcdate,amcamount,gltype,GSTNo) values (@p0,'CL',@p1,@p2,'',@p3,@p4,@p5,'',@p6)",
                       lCode, name, Replace(name, " ", ""), sca, If(amcDate = Nothing, CObj(DBNull.Value), amcDate), amcAmount, gstNo)
        Return lCode
    End Function
End Class
