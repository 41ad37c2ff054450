' Masters (Masters menu, Administration → Merge Area): balance-sheet groups, ledgers, city, area, state,
' type, salesman and dealer, the notebook, the personal directory and the reminders, each on rows of its
' own test, driven through the forms as the main screen opens them.
Public Class MastersTests
    ''' <summary>
    ''' Five-digit suffix that keeps each run's names apart: Ticks \ 10000 is milliseconds, and Mod
    ''' 100000 keeps the last five digits. For example, 63851234567 ms gives 34567, so names read
    ''' "H2 GROUP 34567". Being Shared, it is computed once and every test in the run uses the same
    ''' suffix, which is why each test also adds its own prefix. The value repeats every 100
    ''' seconds.
    ''' </summary>
    Private Shared ReadOnly U As String = (DateTime.Now.Ticks \ 10000 Mod 100000).ToString("00000")

    ''' <summary>
    ''' xUnit creates a new instance for each test, so this login runs before every test in the
    ''' class.
    ''' </summary>
    Public Sub New()
        LoginAsMaster()
    End Sub


    ''' <summary>
    ''' Raises KeyDown with only the key code and no modifiers, so handlers that test Shift or
    ''' Control see them as not pressed.
    ''' </summary>
    Private Shared Sub Key(ctl As Control, k As Keys)
        Fire(ctl, "KeyDown", New KeyEventArgs(k))
    End Sub

    ''' <summary>Runs act on the form of type T once it shows (for forms opened with ShowDialog).</summary>
    ' Runs act on form T once open() has shown it modally, then closes it; act's failure comes back here.
    Private Shared Sub OnDialog(Of T As Form)(open As Action, act As Action(Of T))
        ' Holds act's exception, because it is thrown inside the shown-callback and not on
        ' open()'s call path.
        Dim lError As Exception = Nothing
        ' The handler is registered before open() is called, because ShowDialog does not return
        ' until the form closes, and act must run while the form is up.
        WhenShown(Of T)(Sub(f)
                            Try
                                act(f)
                            Catch ex As Exception
                                lError = ex
                            End Try
                            ' Outside the Try, so the dialog closes even when act fails; otherwise
                            ' open() would never return and the test would hang.
                            f.Close()
                        End Sub)
        open()
        ' Rethrown only after open() has returned. The original text, including its stack trace,
        ' goes into the message, and the exception itself is kept as the inner exception.
        If lError IsNot Nothing Then Throw New Exception(lError.ToString(), lError)
    End Sub


    Private Shared Sub CloseForms()
        Run(Sub()
                ' Closes every MDI child of the main screen. Tests call this from Finally, so a
                ' failed assert does not leave forms open for the next test.
                For Each f In Forms.MainScreen.MdiChildren
                    f.Close()
                Next
            End Sub)
    End Sub

    Private Shared Function NewCode(table As String) As Integer
        ' Next free code above the largest positive one; negative codes are ignored. With codes
        ' -1, 3 and 7 it returns 8. With no positive rows, isnull turns the empty max into 0 and
        ' the result is 1.
        Return CInt(TestDb.Scalar("select isnull(max(code),0)+1 from " & table & " where code > 0"))
    End Function

    ''' <summary>A row of a master table (code, name, altercode, trimname) plus column, value pairs.</summary>
    Private Shared Function NewRow(table As String, name As String, ParamArray more() As Object) As Integer
        ' Ledger (acm) codes get 50000 added. With a highest acm code of 1200, the new ledger gets
        ' 51201.
        Dim lCode = If(table = "acm", NewCode("acm") + 50000, NewCode(table))
        ' trimname is the name without spaces, so "H2 HEAD 34567" is stored as "H2HEAD34567".
        TestDb.Execute("insert into " & table & "(code,name,trimname) values(@p0,@p1,@p2)", lCode, name, name.Replace(" ", ""))
        ' Every table but groupmst gets altercode "X" plus the code. The taken-code city test
        ' relies on this when it types "X" & lTaken to collide with a seeded row.
        If table <> "groupmst" Then TestDb.Execute("update " & table & " set altercode=@p1 where code=@p0", lCode, "X" & lCode)
        ' more must hold column, value pairs. The column name is put into the SQL text, while the
        ' value goes in as a parameter. An odd count fails when it reads the last pair's missing
        ' value.
        For i = 0 To more.Length - 1 Step 2
            TestDb.Execute("update " & table & " set " & more(i) & "=@p1 where code=@p0", lCode, more(i + 1))
        Next
        Return lCode
    End Function

    Private Shared Function LastMessage() As String
        ' Needs at least one recorded message; it returns the newest one, the one left by the last
        ' action.
        Return Messages(Messages.Count - 1)
    End Function

    <Fact>
    Public Sub GroupAddedUnderOneHeadAndReParentedShowsUnderTheOther()
        Dim lName = "H2 GROUP " & U
        Try
            Run(Sub()
                    Forms.MainScreen.BalanceSheetGroupsMenu.PerformClick()
                    Dim s = Forms.frmGroupMstSearch
                    s.txtSearch.Text = lName
                    ' F9 in the search adds a group named from the search text. The group form is
                    ' handled as soon as it shows: it gets its parent, and Enter in the parent box
                    ' completes the entry.
                    WhenShown(Of Belmevel.frmGroupMst)(Sub(g)
                                                           g.txtUnder.Text = "CURRENT ASSETS"
                                                           Key(g.txtUnder, Keys.Enter)
                                                       End Sub)
                    Key(s.txtSearch, Keys.F9)
                End Sub)
            ' The saved row's under code follows the parent typed; the assert ties CURRENT ASSETS
            ' to 1002 here and FIXED ASSETS to 1001 below.
            Assert.Equal(1002L, CLng(TestDb.Scalar("select under from groupmst where name=@p0", lName)))
            Run(Sub()
                    Dim s = Forms.frmGroupMstSearch
                    s.txtSearch.Text = lName
                    WhenShown(Of Belmevel.frmGroupMst)(Sub(g)
                                                           g.txtUnder.Text = "FIXED ASSETS"
                                                           Key(g.txtUnder, Keys.Enter)
                                                       End Sub)
                    ' F3 opens the existing group named in the search box, and the handler above
                    ' moves it under FIXED ASSETS.
                    Key(s.txtSearch, Keys.F3)
                    ' Setting the same text again makes the search list the group's parents
                    ' upward: first its new parent, then that parent's own head.
                    s.txtSearch.Text = lName
                    Assert.Equal({"---- FIXED ASSETS", "---- ASSETS"}, s.lbxUnder.Items.Cast(Of String)().ToArray())
                End Sub)
            Assert.Equal(1001L, CLng(TestDb.Scalar("select under from groupmst where name=@p0", lName)))
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub GroupIsNotDeletedWhileItHeadsAGroupOrAnAccountOrIsASystemGroup()
        ' Seeds one group per refusal case. The head has a child group, the root is the rootcode
        ' of a ledger, and the free group is referenced by nothing.
        Dim lHead = NewRow("groupmst", "H2 HEAD " & U, "under", 1)
        NewRow("groupmst", "H2 SUB " & U, "under", lHead)
        Dim lRoot = NewRow("groupmst", "H2 ROOT " & U, "under", 2)
        NewRow("acm", "H2 ROOTED " & U, "slcd", "GL", "rootcode", lRoot)
        Dim lFree = NewRow("groupmst", "H2 FREE " & U, "under", 2)
        Try
            Run(Sub()
                    Forms.MainScreen.BalanceSheetGroupsMenu.PerformClick()
                    Dim s = Forms.frmGroupMstSearch
                    ' No Answer is set before these deletes; each is refused with a message before
                    ' any confirmation is asked.
                    For Each t In {"H2 HEAD " & U, "H2 ROOT " & U, "ASSETS"}
                        s.txtSearch.Text = t
                        s.btnDelete.PerformClick()
                    Next
                    ' The last three messages must appear in the order of the deletes tried: the
                    ' child group, then the ledger, then the system group.
                    Assert.Equal({"Group associated with other group", "Group associated with A/c", "Can't delete system account"}, Messages.Skip(Messages.Count - 3).ToArray())
                    s.txtSearch.Text = "H2 FREE " & U
                    ' The Yes is queued before the click, so the delete's confirmation receives
                    ' it.
                    Answer(DialogResult.Yes)
                    s.btnDelete.PerformClick()
                End Sub)
            ' Three rows, for the head, the root and code 1, show that none of the refused groups
            ' was removed.
            Assert.Equal(3L, CLng(TestDb.Scalar("select count(*) from groupmst where code in (@p0,@p1,1)", lHead, lRoot)))
            Assert.Equal(0L, CLng(TestDb.Scalar("select count(*) from groupmst where code=@p0", lFree)))
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub LedgerAddedWithItsGroupIsListedWithItsOpeningAndOpensItsLedger()
        Dim lName = "H2 LEDGER " & U
        Try
            Run(Sub()
                    Forms.MainScreen.GeneralLedgerMenu.PerformClick()
                    Dim s = Forms.frmLedgerSearch
                    s.txtSearch.Text = lName
                    ' F9 opens a new ledger master named from the search text.
                    Key(s.txtSearch, Keys.F9)
                    Dim m = Forms.frmLedgerMaster
                    m.txtAltercode.Text = "L" & U
                    ' Enter in the group box opens the group search, and Enter there picks
                    ' INDIRECT EXP for the ledger.
                    Key(m.txtGroup, Keys.Enter)
                    Forms.frmGroupMstSearch.txtSearch.Text = "INDIRECT EXP"
                    Key(Forms.frmGroupMstSearch.txtSearch, Keys.Enter)
                    m.txtOpening.Text = "750"
                    m.btnSave.PerformClick()
                    ' After the save, the first row of the search grid shows the new ledger's name
                    ' and its opening as "750.00 Dr".
                    Assert.Equal({lName, "750.00 Dr"}, {CStr(s.Grid(0, 0).Value), CStr(s.Grid(1, 0).Value)})
                    ' F10 opens the ledger of the current row; column 2 of the grid holds the code
                    ' that the ledger form receives.
                    Key(s.txtSearch, Keys.F10)
                    Assert.True(Forms.frmLedger.Visible)
                    Assert.Equal(CLng(s.Grid(2, 0).Value), CLng(Forms.frmLedger.Code))
                End Sub)
            ' Joins several columns into one string so a single assert checks them all:
            ' sub-ledger, type, group 1013, root 5, opening and side.
            Assert.Equal("GL G 1013 5 750.00 D", TestDb.Scalar("select slcd+' '+gltype+' '+convert(nvarchar,groupcode)+' '+convert(nvarchar,rootcode)+' '+convert(nvarchar,abop)+' '+dc from acm where name=@p0", lName))
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub LedgerRefusesATakenAlterCodeAndIsDeletedOnlyWithoutPostingsAndWithThePassword()
        Dim lCode = NewRow("acm", "H2 LEDGER DEL " & U, "slcd", "GL", "gltype", "G", "altercode", "D" & U, "groupcode", 1013, "rootcode", 5)
        ' One posting against the ledger, so its delete must be refused until this row is removed.
        TestDb.Execute("insert into trn(vtype,vno,vdt,slcd,acno,amt,dc) values('JV',1,'01-Apr-2026','GL',@p0,10,'Dr')", lCode)
        Try
            Run(Sub()
                    Forms.MainScreen.GeneralLedgerMenu.PerformClick()
                    Dim s = Forms.frmLedgerSearch
                    ' A second ledger given the seeded ledger's altercode, so that the save is
                    ' refused.
                    s.txtSearch.Text = "H2 LEDGER TWIN " & U
                    Key(s.txtSearch, Keys.F9)
                    Dim m = Forms.frmLedgerMaster
                    m.txtAltercode.Text = "D" & U
                    Key(m.txtGroup, Keys.Enter)
                    Forms.frmGroupMstSearch.txtSearch.Text = "INDIRECT EXP"
                    Key(Forms.frmGroupMstSearch.txtSearch, Keys.Enter)
                    m.btnSave.PerformClick()
                    Assert.Equal("Code Already Assigned to (H2 LEDGER DEL " & U & ")", LastMessage())
                    ' Closed before going back to the search, so that the delete clicks act on the
                    ' search form.
                    m.Close()
                    s.txtSearch.Text = "H2 LEDGER DEL " & U
                    s.btnDelete.PerformClick()
                    Assert.Equal("Can't delete !!!," & vbCrLf & vbCrLf & " Transactions exist ...", LastMessage())
                    TestDb.Execute("delete from trn where acno=@p0", lCode)
                    ' Yes is answered but with a wrong password: the delete is refused and the row
                    ' stays, as the next assert checks.
                    Answer(DialogResult.Yes, "WRONG")
                    s.btnDelete.PerformClick()
                    Assert.Equal("Password Incorrect", LastMessage())
                    Assert.Equal(1L, CLng(TestDb.Scalar("select count(*) from acm where code=@p0", lCode)))
                    Answer(DialogResult.Yes, "espl")
                    s.btnDelete.PerformClick()
                End Sub)
            ' Checks both that the ledger is deleted and that the twin ledger with the clashing
            ' code was never saved.
            Assert.Equal(0L, CLng(TestDb.Scalar("select count(*) from acm where code=@p0 or name=@p1", lCode, "H2 LEDGER TWIN " & U)))
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub CityAddedIsFoundInTheSearchAndKeptByTheStateFilter()
        Dim lName = "H2 CITY " & U
        ' A second city in a different state, for the state filter to leave out.
        NewRow("city", "H2 CITY OTHER " & U, "state", 10)
        Try
            Run(Sub()
                    Forms.MainScreen.CityMenuItem.PerformClick()
                    Dim s = Forms.frmCitySearch
                    s.txtSearch.Text = lName
                    Key(s.txtSearch, Keys.F9)
                    Dim m = Forms.frmCityMaster
                    m.ESPLTBAltercode.Text = "C" & U
                    ' Index 22 of the state list; the grid shows MAHARASHTRA and the table stores
                    ' state 22, as the asserts below check.
                    m.cmbState.SelectedIndex = 22
                    m.btnSave.PerformClick()
                    Assert.Equal({lName, "C" & U, "MAHARASHTRA"}, {CStr(s.Grid(0, 0).Value), CStr(s.Grid(1, 0).Value), CStr(s.Grid(2, 0).Value)})
                    ' The shortened text matches both cities by name, so only the state filter can
                    ' drop the other one.
                    s.txtSearch.Text = "H2 CITY"
                    s.btnState.PerformClick()
                    Forms.frmStateSearch.txtSearch.Text = "MAHARASHTRA"
                    Key(Forms.frmStateSearch.txtSearch, Keys.Enter)
                    ' Appending "" turns an empty cell into "", so blank rows cannot break the
                    ' list.
                    Dim lListed = s.Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value & "")).ToList()
                    Assert.Contains(lName, lListed)
                    Assert.DoesNotContain("H2 CITY OTHER " & U, lListed)
                End Sub)
            Assert.Equal(22L, CLng(TestDb.Scalar("select state from city where name=@p0", lName)))
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub CityWithATakenCodeIsNotSavedAndABlankRowOpensNothing()
        Dim lTaken = NewRow("city", "H2 CITY TAKEN " & U, "state", 10)
        Try
            Run(Sub()
                    Forms.MainScreen.CityMenuItem.PerformClick()
                    Dim s = Forms.frmCitySearch
                    s.txtSearch.Text = "H2 CITY COPY " & U
                    Key(s.txtSearch, Keys.F9)
                    Dim m = Forms.frmCityMaster
                    ' The seeded city's own altercode, which NewRow set to "X" plus its code.
                    m.ESPLTBAltercode.Text = "X" & lTaken
                    m.cmbState.SelectedIndex = 22
                    m.btnSave.PerformClick()
                    Assert.Equal("Code Already Assigned to (H2 CITY TAKEN " & U & ")", LastMessage())
                    m.Close()
                    ' A search that finds nothing leaves only blank rows: Edit and Delete do nothing.
                    s.txtSearch.Text = "H2 NO SUCH CITY " & U
                    s.btnEdit.PerformClick()
                    s.btnDelete.PerformClick()
                    Assert.False(Application.OpenForms.OfType(Of Belmevel.frmCityMaster)().Any())
                End Sub)
            ' Only the seeded row holds that altercode; the copy was never saved.
            Assert.Equal(1, CInt(TestDb.Scalar("select count(*) from city where altercode=@p0", "X" & lTaken)))
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub AreaInUseIsNotDeletedAndAFreeOneIsDeletedWithThePassword()
        Dim lUsed = NewRow("area", "H2 AREA USED " & U)
        ' A customer pointing at the used area, which makes that area undeletable.
        NewRow("acm", "H2 AREA CUST " & U, "slcd", "CL", "area", lUsed)
        Dim lFree = NewRow("area", "H2 AREA FREE " & U)
        Try
            Run(Sub()
                    Forms.MainScreen.AreaMenuItem.PerformClick()
                    Dim s = Forms.frmAreaSearch
                    s.txtSearch.Text = "H2 AREA USED " & U
                    ' Yes is queued before the click but never used, because the delete is refused
                    ' before it asks.
                    Answer(DialogResult.Yes)
                    s.btnDelete.PerformClick()
                    Assert.Equal("Cannot delete. Area already Exists for Some customers", LastMessage())
                    s.txtSearch.Text = "H2 AREA FREE " & U
                    Answer(DialogResult.Yes, "ESPL")
                    s.btnDelete.PerformClick()
                End Sub)
            Assert.Equal(1L, CLng(TestDb.Scalar("select count(*) from area where code in (@p0,@p1)", lUsed, lFree)))
            ' The one row left is the used area; the free one is gone.
            Assert.Equal(lUsed, CInt(TestDb.Scalar("select code from area where code in (@p0,@p1)", lUsed, lFree)))
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub OtherMastersInUseAreNotDeleted()
        ' Each tuple gives the master's table and name, the customer column that points at it, and
        ' the word used in its refusal message.
        Dim lRows = {("State", "state", "State"), ("City", "city", "City"), ("Type", "package", "Type"), ("SMan", "sman", "SalesMan"), ("Dealer", "dealer", "Dealer")}
        Dim lCodes = lRows.Select(Function(r) NewRow(r.Item1, "H2 " & r.Item1 & " USED " & U)).ToArray()
        For i = 0 To 4
            ' One customer per master, with the column named in the tuple set to the new master's
            ' code.
            NewRow("acm", "H2 USER " & lRows(i).Item1 & " " & U, "slcd", "CL", lRows(i).Item2, lCodes(i))
        Next
        Try
            Run(Sub()
                    ' For each master, in the same order as lRows: the menu item that opens its
                    ' search, the search box and the Delete button.
                    Dim lForms = {(Forms.MainScreen.StateToolStripMenuItem, Forms.frmStateSearch.txtSearch, Forms.frmStateSearch.btnDelete),
                                  (Forms.MainScreen.CityMenuItem, Forms.frmCitySearch.txtSearch, Forms.frmCitySearch.btnDelete),
                                  (Forms.MainScreen.TypeMenuItem, Forms.frmTypeSearch.txtSearch, Forms.frmTypeSearch.btnDelete),
                                  (Forms.MainScreen.SManMenu, Forms.frmSManSearch.txtSearch, Forms.frmSManSearch.btnDelete),
                                  (Forms.MainScreen.DealerMenuItem, Forms.frmDealerSearch.txtSearch, Forms.frmDealerSearch.btnDelete)}
                    For i = 0 To 4
                        lForms(i).Item1.PerformClick()
                        lForms(i).Item2.Text = "H2 " & lRows(i).Item1 & " USED " & U
                        Answer(DialogResult.Yes)
                        lForms(i).Item3.PerformClick()
                        ' The expected refusal is built from the tuple's word, for example "Cannot
                        ' delete. SalesMan already Exists for Some customers".
                        Assert.Equal("Cannot delete. " & lRows(i).Item3 & " already Exists for Some customers", LastMessage())
                    Next
                End Sub)
            For i = 0 To 4
                Assert.Equal(1L, CLng(TestDb.Scalar("select count(*) from " & lRows(i).Item1 & " where code=@p0", lCodes(i))))
            Next
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub MergedAreaMovesItsCustomersWithTheCityAndStateOfTheOther()
        ' Seeds a city in state 22, a target area in that city, and a customer in the source area
        ' whose city is 0 and state is 10, so that any change to the customer comes from the
        ' merge.
        Dim lCity = NewRow("city", "H2 MERGE CITY " & U, "state", 22)
        Dim lSource = NewRow("area", "H2 MERGE FROM " & U)
        Dim lDest = NewRow("area", "H2 MERGE INTO " & U, "city", lCity)
        Dim lCust = NewRow("acm", "H2 MERGE CUST " & U, "slcd", "CL", "area", lSource, "city", 0, "state", 10)
        Try
            Run(Sub()
                    Forms.MainScreen.MergeAccToolStripMenuItem.PerformClick()
                    Dim m = Forms.frmAreaMerge
                    ' Enter in the source box opens the area search, and Enter there fills both
                    ' the code and the name.
                    Key(m.txtSourceCode, Keys.Enter)
                    Forms.frmAreaSearch.txtSearch.Text = "H2 MERGE FROM " & U
                    Key(Forms.frmAreaSearch.txtSearch, Keys.Enter)
                    Assert.Equal({CStr(lSource), "H2 MERGE FROM " & U}, {m.txtSourceCode.Text, m.txtsource.Text})
                    ' After a valid pick, letters or a code with no area are refused in the box they were typed in,
                    ' and Merge with that box empty does nothing.
                    For Each lTyped In {"ABC", "999999"}
                        m.txtDestCode.Text = lTyped
                        Key(m.txtDestCode, Keys.Enter)
                        ' Each bad entry gives "Invalid Type", clears the target box and leaves
                        ' the source as picked.
                        Assert.Equal({"Invalid Type", "", CStr(lSource)}, {LastMessage(), m.txtDestCode.Text, m.txtSourceCode.Text})
                    Next
                    m.btnMerge.PerformClick()
                    Assert.Equal("Invalid Type", LastMessage())
                    m.txtDestCode.Text = CStr(lDest)
                    Key(m.txtDestCode, Keys.Enter)
                    ' OK with the password answers the merge's confirmation.
                    Answer(DialogResult.OK, "ESPL")
                    m.btnMerge.PerformClick()
                    Assert.Equal("Merger Successfully Completed", LastMessage())
                End Sub)
            ' After the merge the customer has the target area, the target's city, and state 22
            ' from that city, replacing its old 0 and 10.
            Assert.Equal(lDest & " " & lCity & " 22", TestDb.Scalar("select convert(nvarchar,area)+' '+convert(nvarchar,city)+' '+convert(nvarchar,state) from acm where code=@p0", lCust))
            Assert.Equal(0L, CLng(TestDb.Scalar("select count(*) from area where code=@p0", lSource)))
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub SalesmanNoteBookKeepsTheNoteTyped()
        Dim lCode = NewRow("sman", "H2 NOTE SMAN " & U)
        Try
            Run(Sub()
                    Forms.MainScreen.SManMenu.PerformClick()
                    Forms.frmSManSearch.txtSearch.Text = "H2 NOTE SMAN " & U
                    ' F11 opens the notebook of the salesman found by the search.
                    Key(Forms.frmSManSearch.txtSearch, Keys.F11)
                    Forms.frmUserNoteBook.rtbNote.Text = "Meets on Friday's"
                    Forms.frmUserNoteBook.btnSave.PerformClick()
                End Sub)
            ' The stored note matches the typed text exactly, apostrophe included.
            Assert.Equal("Meets on Friday's", TestDb.Scalar("select notebook from sman where code=@p0", lCode))
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub PersonalDirectoryEntryNeedsAFullMobileAndItsBirthdayIsListedToday()
        Dim lName = "H2 FRIEND " & U
        Try
            Run(Sub()
                    Forms.MainScreen.PersonalDirectoryMenu.PerformClick()
                    Dim s = Forms.frmPdirSearch
                    s.txtSearch.Text = lName
                    Key(s.txtSearch, Keys.F9)
                    Dim d = Forms.frmPdirectory
                    ' A five-digit mobile is refused: no pdir row exists after the save.
                    d.txtmobile.Text = "98450"
                    d.cmdsave.PerformClick()
                    Assert.Equal(0L, CLng(TestDb.Scalar("select count(*) from pdir where name=@p0", lName)))
                    d.txtmobile.Text = "9845012345"
                    d.dtpbday.Checked = True
                    ' Today's day and month in 1980. That year is a leap year, so a server date of
                    ' 29 February still gives a valid date.
                    d.dtpbday.Value = New Date(1980, Belmevel.gServerDate.Month, Belmevel.gServerDate.Day)
                    d.cmdsave.PerformClick()
                    Assert.Equal(lName, CStr(s.Grid(0, 0).Value))
                    ' The reminder list is shown modally, so it is checked through OnDialog.
                    OnDialog(Of Belmevel.frmreminderlist)(Sub() Forms.MainScreen.ViewRemindersToolStrip.PerformClick(),
                        Sub(f)
                            ' Rows are matched on the trimmed name in column 1; appending "" keeps
                            ' blank cells from breaking the match.
                            Dim lRow = f.Grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value & "").Trim() = lName)
                            Assert.Equal("Birthday(Self)  # 9845012345  ", CStr(lRow.Cells(2).Value))
                        End Sub)
                End Sub)
            Assert.Equal("PD", TestDb.Scalar("select slcd from pdir where name=@p0", lName))
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub OverdueReminderWithAnIntervalIsExtendedByItAndNotRemoved()
        Dim lName = "H2 REMIND " & U
        ' Due three days before the server date, so the reminder is already overdue when the list
        ' opens.
        Dim lDue = Belmevel.gServerDate.AddDays(-3)
        Try
            Run(Sub()
                    Forms.MainScreen.GeneralRemindersMenu.PerformClick()
                    Forms.frmGremindersearch.txtSearch.Text = lName
                    Key(Forms.frmGremindersearch.txtSearch, Keys.F9)
                    Dim g = Forms.frmgeneralreminder
                    ' The same day at 10:00; only the date part is compared later.
                    g.dtp1.Value = lDue.AddHours(10)
                    g.txtinterval.Text = "2"
                    g.cmdsave.PerformClick()
                    OnDialog(Of Belmevel.frmreminderlist)(Sub() Forms.MainScreen.ViewRemindersToolStrip.PerformClick(),
                        Sub(f)
                            Dim lRow = f.Grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value & "").Trim() = lName).Index
                            ' The current cell is set and CellClick is raised, so the form takes
                            ' this row as the one being edited.
                            f.Grid.CurrentCell = f.Grid(1, lRow)
                            Fire(f.Grid, "CellClick", New DataGridViewCellEventArgs(1, lRow))
                            f.btnExtend.PerformClick()
                            ' Extend adds the interval in months. A due date of 10 June with an
                            ' interval of 2 becomes 10 August.
                            Assert.Equal(lDue.AddMonths(2), f.DtpEditDate.Value.Date)
                            f.chkRemove.Checked = True
                            f.btnOk.PerformClick()
                            ' Removing a reminder that has an extension is refused; unchecking and
                            ' confirming then saves the new date.
                            Assert.Equal("Can't delete reminder with extension", LastMessage())
                            f.chkRemove.Checked = False
                            Answer(DialogResult.Yes)
                            f.btnOk.PerformClick()
                        End Sub)
                End Sub)
            ' General reminders are stored in pdir with slcd GR; mdate now holds the extended
            ' date.
            Assert.Equal(lDue.AddMonths(2), CDate(TestDb.Scalar("select mdate from pdir where slcd='GR' and name=@p0", lName)))
        Finally
            CloseForms()
        End Try
    End Sub
End Class
