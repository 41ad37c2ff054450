' Customers (Masters → Customer): a customer saved with its contacts in the customer master and found
' in the customer search through its area, the master's refusals, modifying, and the search's
' summaries, side panels, e-invoice counts and changes, on customers of each test's own.
Public Class CustomerTests
    ''' <summary>
    ''' The same five-digit millisecond suffix as in AdminTests, so names, codes and searches here
    ''' match only this run's rows.
    ''' </summary>
    Private Shared ReadOnly U As String = (DateTime.Now.Ticks \ 10000 Mod 100000).ToString("00000")

    ''' <summary>
    ''' Each test instance logs in as master before its test runs.
    ''' </summary>
    Public Sub New()
        LoginAsMaster()
    End Sub


    ''' <summary>
    ''' Raises KeyDown with Enter on the control, the key the master and search forms act on to take
    ''' a typed code or a picked row.
    ''' </summary>
    Private Shared Sub Enter(ctl As Control)
        Fire(ctl, "KeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>
    ''' Returns the next free code among the positive codes only: with codes -1, 3 and 7 it returns
    ''' 8. Through isnull, an empty table, or one with no positive code, returns 1.
    ''' </summary>
    Private Shared Function NewCode(table As String) As Integer
        Return CInt(TestDb.Scalar("select isnull(max(code),0)+1 from " & table & " where code > 0"))
    End Function

    ''' <summary>
    ''' The name doubles as trimname, and the area gets city 0 and a fixed PIN; its alter code is
    ''' what the master's area box is given.
    ''' </summary>
    Private Shared Function NewArea(name As String, alter As String) As Integer
        Dim lCode = NewCode("Area")
        TestDb.Execute("insert into Area(code,name,altercode,trimname,city,pin1) values(@p0,@p1,@p2,@p1,0,'110001')", lCode, name, alter)
        Return lCode
    End Function

    ''' <summary>
    ''' The alter code also serves as name and trimname, under group code 2; it is what the master's
    ''' type box is given.
    ''' </summary>
    Private Shared Function NewType(alter As String) As Integer
        Dim lCode = NewCode("Type")
        TestDb.Execute("insert into Type(code,name,altercode,trimname,groupcode) values(@p0,@p1,@p1,@p1,2)", lCode, alter)
        Return lCode
    End Function

    ''' <summary>A customer as the master saves one; more columns as column, value pairs.</summary>
    Private Shared Function NewCustomer(name As String, area As Integer, ParamArray more() As Object) As Integer
        ' Each customer also gets a type of its own, named "T" plus its code, which fills its
        ' package column.
        Dim lCode = NewCode("acm")
        ' Inserted under slcd 'CL', with trimname being the name without spaces: "HOLDER 04217" is
        ' stored with trimname "HOLDER04217".
        TestDb.Execute("insert into acm(code,slcd,name,trimname,area,package,regdate,amcdate,status) values(@p0,'CL',@p1,@p2,@p3,@p4,'01-Apr-2026','01-Apr-2027','')",
                       lCode, name, name.Replace(" ", ""), area, NewType("T" & lCode))
        ' Extra pairs are applied one update each: more(0) names the column and more(1) gives its
        ' value, and so on. An odd count fails on the missing value.
        For i = 0 To more.Length - 1 Step 2
            TestDb.Execute("update acm set " & more(i) & "=@p1 where code=@p0", lCode, more(i + 1))
        Next
        Return lCode
    End Function

    ''' <summary>Opens Masters → Customer and searches.</summary>
    Private Shared Function Search(text As String) As Belmevel.frmCustomerSearch
        ' Setting txtSearch is what drives the grid; the tests read results straight after setting
        ' the text, with no key or button.
        Forms.MainScreen.CustomerMenu.PerformClick()
        Forms.frmCustomerSearch.txtSearch.Text = text
        Return Forms.frmCustomerSearch
    End Function

    Private Shared Function Names(g As DataGridView, Optional col As String = "PName") As String()
        ' Blank cells, such as the grid's empty new row, are dropped, so the result lists only
        ' filled names.
        Return g.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(col).Value & "")).Where(Function(n) n <> "").ToArray()
    End Function

    ''' <summary>
    ''' Adds a customer with a contact through the master, then filters the search by its area and
    ''' clears the filter again.
    ''' </summary>
    <Fact>
    Public Sub CustomerSavedWithContactIsFoundByItsArea()
        Dim lArea = NewArea("AREA " & U, "A" & U)
        ' A customer in another area that also matches "J" plus U, so the area filter has
        ' something to drop.
        NewCustomer("OTHER J" & U, NewArea("AREB " & U, "B" & U))
        ' The type whose alter code is typed into the master's type box below.
        NewType("T" & U)
        Run(Sub()
                ' The search text is carried into the new customer's name, as the first assertion
                ' checks.
                Dim s = Search("SAVED J" & U)
                Try
                    s.btnAdd.PerformClick()
                    Dim m = Forms.frmCustomerMaster
                    Assert.Equal("SAVED J" & U, m.txtCustName.Text)
                    m.ESPLTBCode.Text = "C" & U
                    m.ESPLTBAreaCode.Text = "A" & U : Enter(m.ESPLTBAreaCode)
                    m.ESPLTBTypeCode.Text = "T" & U : Enter(m.ESPLTBTypeCode)
                    ' Add starts a contact entry; its name and mobile are saved into the contact
                    ' list before the customer itself is saved.
                    m.btnAdd.PerformClick()
                    m.txtname.Text = "CONTACT " & U : m.txtmobile.Text = "9812345678"
                    m.btnContactSave.PerformClick()
                    m.btnSave.PerformClick()
                    s.txtSearch.Text = "J" & U
                    ' Sorted first, since only the set of names is checked, not the grid's order.
                    Assert.Equal({"OTHER J" & U, "SAVED J" & U}, Names(s.Grid).OrderBy(Function(n) n).ToArray())
                    ' The area button works as a toggle: the first click filters by the area
                    ' picked in the area search, the second removes the filter again.
                    s.btnArea.PerformClick()
                    Forms.frmAreaSearch.txtSearch.Text = "AREA " & U
                    Enter(Forms.frmAreaSearch.txtSearch)
                    Assert.Equal({"SAVED J" & U}, Names(s.Grid))
                    Assert.Equal({"CONTACT " & U}, Names(s.GridContact, "mName"))
                    s.btnArea.PerformClick()
                    Assert.Equal(2, Names(s.Grid).Length)
                Finally
                    s.Close()
                End Try
            End Sub)
        ' One joined row proves that the customer's name, alter code, area and contact were stored
        ' together.
        Assert.Equal(1, CInt(TestDb.Scalar("select count(*) from acm a inner join AcmContact c on c.slcd='CL' and c.acno=a.code " &
                                           "where a.slcd='CL' and a.name=@p0 and a.altercode=@p1 and a.area=@p2 and c.name=@p3 and c.mobile=9812345678", "SAVED J" & U, "C" & U, lArea, "CONTACT " & U)))
    End Sub

    ''' <summary>
    ''' Saves a customer in a city of each of two states, and checks that the city is kept and that
    ''' central is set for state 22 only.
    ''' </summary>
    <Fact>
    Public Sub CustomerWhoseCityIsInAnotherStateIsSavedCentral()
        NewType("V" & U)
        For Each lState In {22, 10}
            ' For each state, a new city with alter code K plus state plus U, and a new area
            ' pointing at it.
            Dim lCity = NewCode("City")
            TestDb.Execute("insert into City(code,name,altercode,trimname,state) values(@p0,@p1,@p3,@p1,@p2)", lCity, "CITY" & lState & U, lState, "K" & lState & U)
            TestDb.Execute("update Area set city=@p1 where code=@p0", NewArea("STATE" & lState & " " & U, "S" & lState & U), lCity)
            Run(Sub()
                    Dim s = Search("STATE" & lState & " " & U)
                    Try
                        s.btnAdd.PerformClick()
                        Dim m = Forms.frmCustomerMaster
                        m.ESPLTBAreaCode.Text = "S" & lState & U : Enter(m.ESPLTBAreaCode)
                        ' Enter on the city box, which shows the city's alter code, keeps the city.
                        Enter(m.ESPLTBCityCode)
                        m.ESPLTBTypeCode.Text = "V" & U : Enter(m.ESPLTBTypeCode)
                        m.btnSave.PerformClick()
                    Finally
                        s.Close()
                    End Try
                End Sub)
            ' The saved city is the one the chosen area points to, since only the area code is
            ' typed.
            Assert.Equal(lCity, CInt(TestDb.Scalar("select city from acm where name=@p0", "STATE" & lState & " " & U)))
        Next
        ' Maharashtra (27) is outside the company's state (07, its GSTIN's first two characters); Delhi is not.
        Assert.True(CBool(TestDb.Scalar("select central from acm where name=@p0", "STATE22 " & U)))
        Assert.False(CBool(TestDb.Scalar("select central from acm where name=@p0", "STATE10 " & U)))
    End Sub

    ''' <summary>
    ''' Three saves in a row, each fixing the previous refusal, must give the three messages in
    ''' order and leave no row.
    ''' </summary>
    <Fact>
    Public Sub SaveRefusesEmptyNameMissingTypeAndTakenCode()
        ' This customer holds alter code D plus U, so the third save's code is already taken.
        NewCustomer("HOLDER " & U, 0, "altercode", "D" & U)
        NewType("R" & U)
        Run(Sub()
                Dim s = Search("")
                Try
                    s.btnAdd.PerformClick()
                    Dim m = Forms.frmCustomerMaster
                    ' Counts the messages already raised, so only this test's are compared.
                    Dim n = Messages.Count
                    ' The first save has no name, the second has a name but no type, and the third
                    ' has a type and the taken code.
                    m.btnSave.PerformClick()
                    m.txtCustName.Text = "REFUSED " & U
                    m.btnSave.PerformClick()
                    m.ESPLTBTypeCode.Text = "R" & U : Enter(m.ESPLTBTypeCode)
                    m.ESPLTBCode.Text = "D" & U
                    m.btnSave.PerformClick()
                    Assert.Equal({"Name is mandatory", "Invalid Type", "Code Already Assigned to (HOLDER " & U & ")"}, Messages.Skip(n).ToArray())
                    ' Closes the master without a further save, so nothing from the attempts
                    ' reaches acm.
                    m.btnClose1.PerformClick()
                Finally
                    s.Close()
                End Try
            End Sub)
        Assert.Equal(0, CInt(TestDb.Scalar("select count(*) from acm where name=@p0", "REFUSED " & U)))
    End Sub

    ''' <summary>
    ''' Edits the phone of a customer that has one contact, and checks that the contact survives the
    ''' save.
    ''' </summary>
    <Fact>
    Public Sub ModifiedCustomerKeepsItsContacts()
        Dim lCode = NewCustomer("MODIFY " & U, 0, "telephone", "111")
        TestDb.Execute("insert into AcmContact(slcd,acno,name,mobile,srlno) values('CL',@p0,'KEPT',9800000000,1)", lCode)
        Run(Sub()
                Dim s = Search("MODIFY " & U)
                Try
                    s.btnEdit.PerformClick()
                    Dim m = Forms.frmCustomerMaster
                    Assert.Equal("111", m.txtPhone.Text)
                    ' Edit stays disabled while the master is open and is enabled again after
                    ' Save.
                    Assert.False(s.btnEdit.Enabled)
                    m.txtPhone.Text = "222"
                    m.btnSave.PerformClick()
                    Assert.True(s.btnEdit.Enabled)
                    ' The side panel shows the new phone without a fresh search.
                    Assert.Equal("222", s.lblPhone.Text)
                Finally
                    s.Close()
                End Try
            End Sub)
        Assert.Equal("222", TestDb.Scalar("select telephone from acm where code=@p0", lCode))
        Assert.Equal("KEPT", TestDb.Scalar("select name from AcmContact where slcd='CL' and acno=@p0", lCode))
    End Sub

    ''' <summary>
    ''' Two new customers and one inactive customer in the same area and period are counted,
    ''' totalled and listed from the summary panels.
    ''' </summary>
    <Fact>
    Public Sub SummaryCountsNewAndInactiveCustomersOfThePeriodAndListsThem()
        Dim lArea = NewArea("SUMM " & U, "S" & U)
        ' Registration amounts of 100 and 50 give the expected summary row: count 2, total 150.00.
        NewCustomer("NEWONE " & U, lArea, "regdate", #1/10/2031#, "regamount", 100)
        NewCustomer("NEWTWO " & U, lArea, "regdate", #1/20/2031#, "regamount", 50)
        NewCustomer("GONE " & U, lArea, "status", "*", "inactivedate", #1/15/2031#)
        Run(Sub()
                Dim s = Search("")
                Try
                    ' Pre-answers the two period prompts raised by the double-click, with the
                    ' period's from and to dates.
                    Answer("01-Jan-2031", "31-Jan-2031")
                    Fire(s.lblStatusCaption, "DoubleClick")
                    Assert.True(s.gbAliasName.Visible)
                    Dim lNew = s.GridNewCustSumm.Rows(0)
                    Assert.Equal("2031 1 2 150.00", String.Join(" ", lNew.Cells("Year").Value, lNew.Cells("Month").Value, lNew.Cells("Count_").Value, Format(lNew.Cells("Reg_Amt").Value, "0.00")))
                    ' GONE is the one customer made inactive in the period, giving 1.
                    Assert.Equal("1", s.lblTotalIncCount.Text)
                    Dim lRow = s.GridAreaSumm.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells("Area").Value = "SUMM " & U)
                    s.GridAreaSumm.CurrentCell = lRow.Cells("Area")
                    ' Double-clicking an area row lists that area's new customers in GridCustList.
                    Fire(s.GridAreaSumm, "DoubleClick")
                    Assert.Equal({"NEWONE " & U, "NEWTWO " & U}, Names(s.GridCustList, "Name"))
                    ' Here GridAliasName holds the inactive summary; double-clicking its first row
                    ' lists the inactive customer.
                    s.GridAliasName.CurrentCell = s.GridAliasName.Rows(0).Cells("Year")
                    Fire(s.GridAliasName, "DoubleClick")
                    Assert.Equal({"GONE " & U}, Names(s.GridCustList, "Name"))
                    ' Exit is pressed twice; the panel is asserted hidden only after the second
                    ' press.
                    s.btnAliasExit.PerformClick()
                    s.btnAliasExit.PerformClick()
                    Assert.False(s.gbAliasName.Visible)
                Finally
                    s.Close()
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' Finds the same customer by alias, by group and by part of its GSTIN.
    ''' </summary>
    <Fact>
    Public Sub AliasGroupNameAndGstinSearchesFindTheCustomer()
        ' The GSTIN embeds U between fixed parts, so the GSTIN search for AAAAA plus U hits only
        ' this customer.
        Dim lCode = NewCustomer("ALIASED " & U, 0, "aliasname", "NICK" & U, "groupname", "G" & U, "gstno", "07AAAAA" & U & "A1Z5")
        NewCustomer("GROUPED " & U, 0, "groupname", "G" & U)
        Run(Sub()
                Dim s = Search("")
                Try
                    ' The alias is pre-answered to the prompt that the label's double-click
                    ' raises.
                    Answer("NICK" & U)
                    Fire(s.lblAlias, "DoubleClick")
                    Assert.Equal({"ALIASED " & U}, Names(s.GridAliasName, "Name"))
                    s.GridAliasName.CurrentCell = s.GridAliasName.Rows(0).Cells(0)
                    ' Picking the alias row closes the panel and loads the customer first in the
                    ' main grid.
                    Fire(s.GridAliasName, "DoubleClick")
                    Assert.False(s.gbAliasName.Visible)
                    Assert.Equal("ALIASED " & U, s.Grid.Item("PName", 0).Value)

                    ' The search text is cleared first, so the group list and the later reset show
                    ' every customer.
                    s.txtSearch.Text = ""
                    Fire(s.lblGroupName, "DoubleClick")
                    Dim lRow = s.GridGroupName.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells("Group_Name").Value = "G" & U)
                    ' Both customers made here share group G plus U.
                    Assert.Equal(2, CInt(lRow.Cells("Customers").Value))
                    s.GridGroupName.CurrentCell = lRow.Cells(0)
                    ' Enter on the picked group filters the main grid to its two members.
                    Enter(s.GridGroupName)
                    Assert.Equal({"ALIASED " & U, "GROUPED " & U}, Names(s.Grid))
                    s.btnGrNameExit.PerformClick()
                    ' After leaving the group panel the filter is gone, and the empty search lists
                    ' more than the two.
                    Assert.True(Names(s.Grid).Length > 2)

                    ' GSTIN mode matches inside the number; name mode is set back afterwards.
                    s.rbGSTIN.Checked = True
                    s.txtSearch.Text = "AAAAA" & U
                    Assert.Equal({"ALIASED " & U}, Names(s.Grid))
                    s.rbName.Checked = True
                Finally
                    s.Close()
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' A category picked in its dialog filters the search to customers whose sysrec holds its code.
    ''' </summary>
    <Fact>
    Public Sub SupportCategoryPickedInTheSearchListsItsCustomers()
        Dim lCat = NewCode("SupportCat")
        TestDb.Execute("insert into SupportCat(code,name) values(@p0,@p1)", lCat, "CAT " & U)
        ' sysrec holds the category code as text; the second customer has none.
        NewCustomer("SUPPORTED " & U, 0, "sysrec", CStr(lCat))
        NewCustomer("UNSUPPORTED " & U, 0)
        Run(Sub()
                Dim s = Search("")
                Try
                    ' The handler picks the row by its Grname and saves; it is queued before the
                    ' button below opens the dialog.
                    WhenShown(Of Belmevel.FrmSupportCategory)(Sub(f)
                                                                  f.Grid.CurrentCell = f.Grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells("Grname").Value = "CAT " & U).Cells("Grname")
                                                                  f.btnsave.PerformClick()
                                                              End Sub)
                    s.btnSupportCat.PerformClick()
                    Assert.Equal({"SUPPORTED " & U}, Names(s.Grid))
                Finally
                    s.Close()
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' A count entered for an e-invoice customer is refused for month 13, accepted for month 11,
    ''' and totalled in the pending list and in ServicesCount.
    ''' </summary>
    <Fact>
    Public Sub EInvoiceCountEnteredShowsInThePendingList()
        ' einvbilling is set to Y; the count button is expected to be enabled for such a customer.
        Dim lCode = NewCustomer("EINV " & U, 0, "einvbilling", "Y")
        Run(Sub()
                Dim s = Search("EINV " & U)
                Try
                    Assert.True(s.btnStartEInvCnt.Enabled)
                    s.btnStartEInvCnt.PerformClick()
                    s.txtScYear.Text = "2026" : s.txtScMonth.Text = "13" : s.txtScCount.Text = "7" : s.txtOthGstCount.Text = "2"
                    Dim n = Messages.Count
                    s.btnScOK.PerformClick()
                    Assert.Equal("Invalid Year / Month", Messages(n))
                    s.txtScMonth.Text = "11"
                    s.btnScOK.PerformClick()
                    s.btnScExit.PerformClick()
                    s.btnServicesStatus.PerformClick()
                    Dim lRow = s.GridServiceCount.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(0).Value & "" = lCode.ToString)
                    ' The listed total is the count plus the other GST count: 7 + 2 = 9.
                    Assert.Equal(9, CInt(lRow.Cells(1).Value))
                    s.btnGbEInvClose.PerformClick()
                Finally
                    s.Close()
                End Try
            End Sub)
        ' Summed over type EI for the entered year and month, the table holds the same 9.
        Assert.Equal(9, CInt(TestDb.Scalar("select sum(cnt) from ServicesCount where acno=@p0 and type='EI' and yr=2026 and mth=11", lCode)))
    End Sub

    ''' <summary>
    ''' Renames an inactive customer, searches by the old name, then activates the customer.
    ''' </summary>
    <Fact>
    Public Sub NameChangeKeepsTheOldNameToSearchByAndActivateClearsInactive()
        Dim lCode = NewCustomer("OLDNAME " & U, 0, "status", "*", "inactivedate", #4/1/2026#)
        Run(Sub()
                Dim s = Search("OLDNAME " & U)
                Try
                    ' The new name is pre-answered to the prompt that Name Change raises.
                    Answer("NEWNAME " & U)
                    s.btnNameChange.PerformClick()
                    Assert.Equal("NEWNAME " & U, s.Grid.Item("PName", 0).Value)
                    ' Turns on the old-name search, so the old text still in the box now finds the
                    ' renamed customer.
                    Fire(s.lblNameChange, "DoubleClick")
                    Assert.True(s.chkOldName.Checked)
                    Assert.Equal({"NEWNAME " & U}, Names(s.Grid))
                    ' With the old-name search off, the old text matches nothing.
                    s.chkOldName.Checked = False
                    Assert.Empty(Names(s.Grid))
                    s.txtSearch.Text = "NEWNAME " & U
                    Assert.Equal("Inactive", s.lblStatusCaption.Text)
                    ' Confirms the activation prompt with Yes.
                    Answer(DialogResult.Yes)
                    s.btnActivate.PerformClick()
                    Assert.Equal("Active", s.lblStatusCaption.Text)
                Finally
                    s.Close()
                End Try
            End Sub)
        ' namechange keeps the old name, and status is cleared to empty.
        Assert.Equal("OLDNAME " & U, TestDb.Scalar("select namechange from acm where code=@p0", lCode))
        Assert.Equal("", TestDb.Scalar("select status from acm where code=@p0", lCode))
    End Sub

    <Fact>
    Public Sub WarrantyCounterListsCustomersRenewedThatOften()
        ' This customer gets three WarrantyHistory rows, while ONCE gets none.
        Dim lOften = NewCustomer("RENEWED W" & U, 0)
        NewCustomer("ONCE W" & U, 0)
        For Each lDate In {"01-Apr-2024", "01-Apr-2025", "01-Apr-2026"}
            TestDb.Execute("insert into WarrantyHistory(acno,UpdatedOn) values(@p0,@p1)", lOften, CDate(lDate))
        Next
        Run(Sub()
                Dim s = Search("W" & U)
                Try
                    ' With 3 as the answer, only the customer with three renewals is listed.
                    Answer("3")
                    Fire(s.lblWarrantyCtr, "DoubleClick")
                    Assert.Equal({"RENEWED W" & U}, Names(s.Grid))
                    ' A single click drops the filter, bringing back both customers.
                    Fire(s.lblWarrantyCtr, "Click")
                    Assert.Equal(2, Names(s.Grid).Length)
                Finally
                    s.Close()
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' Exports the searched customer and checks that the written file holds its name between tabs,
    ''' along with its contact and mobile.
    ''' </summary>
    <Fact>
    Public Sub ExcelExportListsTheSearchedCustomersWithContacts()
        Dim lCode = NewCustomer("EXPORTED " & U, 0)
        TestDb.Execute("insert into AcmContact(slcd,acno,name,mobile,srlno) values('CL',@p0,'PERSON',9700000000,1)", lCode)
        Dim lDir = IO.Path.Combine(IO.Path.GetTempPath(), "custexcel" & U)
        ' The export writes into the directory named by this variable, which is read back after
        ' the form closes.
        Environment.SetEnvironmentVariable("EXCEL_SHOWN_DIR", lDir)
        Try
            Run(Sub()
                    Dim s = Search("EXPORTED " & U)
                    s.BtnExportToExcel.PerformClick()
                    s.Close()
                End Sub)
            ' Single requires the fresh directory to hold exactly one file.
            Dim lText = IO.File.ReadAllText(IO.Directory.GetFiles(lDir).Single())
            Assert.Contains(vbTab & "EXPORTED " & U & vbTab, lText)
            Assert.Contains("PERSON", lText)
            Assert.Contains("9700000000", lText)
        Finally
            ' Cleared so later runs do not write into this directory.
            Environment.SetEnvironmentVariable("EXCEL_SHOWN_DIR", Nothing)
        End Try
    End Sub
End Class
