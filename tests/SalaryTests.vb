' Staff master (frmLedgerMasterStaff, from the Staff search) and salary (frmSalary): generation at the
' Control rates, leave edits, payment vouchers, PF/ESI journal behind the delete password, sheets.
Public Class SalaryTests

    ''' <summary>A staff ledger as the staff master saves it, joined on 1 April 2026.</summary>
    Private Shared Function SalaryStaff(name As String, basic As Double, hra As Double, conv As Double, esi As String) As Integer
        Dim lCode = NewCode()
        ' trimname is the name without spaces plus the code, so repeated names stay distinct.
        ' bankacno is AC plus the code, which the bank sheet test looks for. Every staff gets pf
        ' Y, and esi is set as given.
        TestDb.Execute("insert into acm (code,slcd,name,trimname,gltype,groupcode,rootcode,status,joindt,appdt,dob,basic,hra,cca,conveyance,deduction,tds,pf,esi,cccharges,addonpf,creditcard,bank,branch,bankacno,email,gstno) " &
                       "values (@p0,'GL',@p1,@p2,'S',1018,1,'','01-Apr-2026','01-Apr-2026','01-Jan-1990',@p3,@p4,0,@p5,0,0,'Y',@p6,1,0,'','SBI','MAIN',@p7,'staff@mail.example','')",
                       lCode, name, Replace(name, " ", "") & lCode, basic, hra, conv, esi, "AC" & lCode)
        Return lCode
    End Function

    Private Shared Function Rate(column As String) As Double
        ' The column name is pasted into the SQL, so only fixed column names are passed.
        Return CDbl(TestDb.Scalar("select " & column & " from control"))
    End Function

    Private Shared Function SalaryOf(code As Integer, month As Date, column As String) As Object
        ' mMonth matches the first day of the month, as every caller passes it.
        Return TestDb.Scalar("select " & column & " from SalaryTrn where acno = @p0 and mMonth = @p1", code, month)
    End Function


    ''' <summary>Salary Generation from the main menu, the month picked and generated (on the UI thread).</summary>
    Private Shared Sub OpenMonth(month As Date)
        Forms.MainScreen.SalaryGenerationMenu.PerformClick()
        Forms.frmSalary.dtMonth.Value = month
        Forms.frmSalary.btnGenerate.PerformClick()
    End Sub

    ''' <summary>Puts the grid on the staff's row.</summary>
    Private Shared Sub SelectStaff(code As Integer)
        Dim g = Forms.frmSalary.Grid
        For i = 0 To g.RowCount - 1
            ' Column 0 holds the staff code; the current cell is set in column 4, making the row
            ' current for the key handlers.
            If Val(g.Item(0, i).Value) = code Then g.CurrentCell = g.Item(4, i) : Exit Sub
        Next
        ' A missing staff stops the test here rather than acting on another row.
        Throw New Exception("staff " & code & " not in the month")
    End Sub

    Private Shared Sub CloseForms(ParamArray names() As String)
        Run(Sub()
                ' ToList takes a snapshot first, since closing a form changes OpenForms while it
                ' is being enumerated, which would throw.
                For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) names.Contains(x.Name)).ToList()
                    f.Close()
                Next
            End Sub)
    End Sub

    ''' <summary>Job 1: a staff ledger added from the Staff search and modified there; its leaving date removes the
    ''' attendance and leave rows after the leaving month, and over the ESI limit the staff gets no ESI.</summary>
    <Fact>
    Public Sub StaffAddedAndModifiedFromTheStaffSearch()
        LoginAsMaster()
        Dim lName = "STAFF MASTER " & NewCode()
        Dim lCode As Integer
        Try
            Run(Sub()
                    Forms.MainScreen.StaffMenu.PerformClick()
                    ' The search text becomes the new staff's name, as the form shows next.
                    Forms.frmLedgerSearch.txtSearch.Text = lName
                    Forms.frmLedgerSearch.btnAdd.PerformClick()
                    Dim f = Forms.frmLedgerMasterStaff
                    Assert.Equal(lName, f.txtName.Text)
                    f.dtpJoinDt.Value = #4/1/2026#
                    ' Basic 20000 and HRA 5000 make 25000, and the staff saves with esi N.
                    f.ESPLTBBasic.Text = "20000"
                    f.txtHRA.Text = "5000"
                    f.txtPwd.Text = "PW" & lName
                    f.btnSave.PerformClick()
                End Sub)
            lCode = CInt(TestDb.Scalar("select code from acm where name = @p0 and slcd = 'GL' and gltype = 'S' and groupcode = 1018", lName))
            ' The staff password is stored in gstno.
            Assert.Equal("PW" & lName, TestDb.Scalar("select gstno from acm where code = @p0", lCode))
            Assert.Equal("N", TestDb.Scalar("select esi from acm where code = @p0", lCode))

            ' One row in each table falls in the leaving month and one in the month after.
            For Each d In {#11/20/2026#, #12/5/2026#}
                TestDb.Execute("insert into StaffAttendence (acno,vdt) values (@p0,@p1)", lCode, d)
                TestDb.Execute("insert into LeaveTrn (acno,vdt) values (@p0,@p1)", lCode, d)
            Next
            Run(Sub()
                    Forms.frmLedgerSearch.btnEdit.PerformClick()
                    Dim f = Forms.frmLedgerMasterStaff
                    Assert.Equal("20000", f.ESPLTBBasic.Text)
                    Assert.Equal("PW" & lName, f.txtPwd.Text)
                    Assert.Equal(#4/1/2026#, f.dtpJoinDt.Value.Date)
                    ' Status * is set with the leaving date; the save then clears the password and
                    ' trims the later rows.
                    f.txtStatus.Text = "*"
                    f.DtpLeave.Value = #11/12/2026#
                    f.btnSave.PerformClick()
                End Sub)
            Assert.Equal(#11/12/2026#, CDate(TestDb.Scalar("select leavedt from acm where code = @p0", lCode)))
            Assert.Equal("", TestDb.Scalar("select gstno from acm where code = @p0", lCode))
            ' The row on the 20th survives, though it falls after the leaving day, because only
            ' later months are removed; the December rows go.
            Assert.Equal(#11/20/2026#, CDate(TestDb.Scalar("select max(vdt) from StaffAttendence where acno = @p0", lCode)))
            Assert.Equal(#11/20/2026#, CDate(TestDb.Scalar("select max(vdt) from LeaveTrn where acno = @p0", lCode)))
        Finally
            CloseForms("frmLedgerMasterStaff", "frmLedgerSearch")
        End Try
    End Sub

    <Fact>
    Public Sub AStaffPasswordTakenByAnotherStaffIsRefused()
        LoginAsMaster()
        Dim lName = "STAFF TWIN " & NewCode()
        ' This staff already holds the password that the new staff will ask for.
        TestDb.Execute("update acm set gstno = 'TAKEN PWD' where code = @p0", SalaryStaff("STAFF FIRST", 9000, 0, 0, "Y"))
        Try
            Run(Sub()
                    Forms.MainScreen.StaffMenu.PerformClick()
                    Forms.frmLedgerSearch.txtSearch.Text = lName
                    Forms.frmLedgerSearch.btnAdd.PerformClick()
                    Forms.frmLedgerMasterStaff.txtPwd.Text = "TAKEN PWD"
                    Forms.frmLedgerMasterStaff.btnSave.PerformClick()
                    ' The refusal names the staff holding the password, and the form stays open
                    ' for another one.
                    Assert.Equal("Staff Password already assigned to [STAFF FIRST]", Messages.Last())
                    Assert.True(Forms.frmLedgerMasterStaff.Visible)
                End Sub)
            ' Nothing was written under the refused name.
            Assert.Equal(0, CInt(TestDb.Scalar("select count(*) from acm where name = @p0", lName)))
        Finally
            CloseForms("frmLedgerMasterStaff", "frmLedgerSearch")
        End Try
    End Sub

    ''' <summary>Job 2: a generated month takes PF on the basic (up to MaxBasicPF) and ESI on the payable at the
    ''' Control rates, ESI only for the staff under the ESI limit; leave without pay edited in the grid prorates
    ''' the pay and both.</summary>
    <Fact>
    Public Sub GeneratedMonthTakesPFAndESIAtTheControlRates()
        LoginAsMaster()
        Dim lHigh = SalaryStaff("SALARY HIGH", 18000, 4000, 1000, "N")
        Dim lLow = SalaryStaff("SALARY LOW", 12000, 2000, 800, "Y")
        Dim lMonth = #8/1/2026#
        ' The rates come from control, so the expected values follow whatever rates the database
        ' holds.
        Dim lPFPer = Rate("PFPer"), lESIPer = Rate("ESIPer"), lMax = Rate("MaxBasicPF")
        Try
            Run(Sub() OpenMonth(lMonth))
            ' PF is on the basic, capped at MaxBasicPF when that is above 0: with PFPer 12 and no
            ' cap, 18000 gives 2160.
            Assert.Equal(Math.Round(If(lMax > 0, Math.Min(18000, lMax), 18000) * lPFPer / 100), CDbl(SalaryOf(lHigh, lMonth, "PF")))
            ' The staff with esi N pays no ESI.
            Assert.Equal(0, CDbl(SalaryOf(lHigh, lMonth, "ESI")))
            Assert.Equal(Math.Round(12000 * lPFPer / 100), CDbl(SalaryOf(lLow, lMonth, "PF")))
            ' ESI is rounded up on the payable 12000 + 2000 + 800 = 14800; at ESIPer 0.75 that
            ' gives 111.
            Assert.Equal(Math.Ceiling(14800 * lESIPer / 100), CDbl(SalaryOf(lLow, lMonth, "ESI")))
            ' The net is the payable less PF and ESI.
            Assert.Equal(14800 - Math.Round(12000 * lPFPer / 100) - Math.Ceiling(14800 * lESIPer / 100), CDbl(SalaryOf(lLow, lMonth, "FinalAmount")))

            ' Three days without pay of August's 31: each part is paid for 28 days.
            Run(Sub()
                    Dim f = Forms.frmSalary
                    SelectStaff(lLow)
                    ' Enter on the selected row begins the leave edit filled in below.
                    Key(f, "Grid_KeyDown", f.Grid, Keys.Enter)
                    f.ESPLTBLAvailed.Text = "3"
                    f.ESPLTBLWP.Text = "3"
                    f.btnOk.PerformClick()
                End Sub)
            ' Each part is rounded on its own: 12000 / 31 × 28 = 10838.71 becomes 10839, 2000
            ' gives 1806 and 800 gives 723, for a payable of 13368.
            Dim lBasic = Math.Round(12000 / 31 * 28), lPayable = lBasic + Math.Round(2000 / 31 * 28) + Math.Round(800 / 31 * 28)
            Assert.Equal(lPayable, CDbl(SalaryOf(lLow, lMonth, "Payable")))
            ' PF follows the prorated basic, and ESI follows the prorated payable.
            Assert.Equal(Math.Round(lBasic * lPFPer / 100), CDbl(SalaryOf(lLow, lMonth, "PF")))
            Assert.Equal(Math.Ceiling(lPayable * lESIPer / 100), CDbl(SalaryOf(lLow, lMonth, "ESI")))
        Finally
            CloseForms("frmSalary")
        End Try
    End Sub

    ''' <summary>The month's PF/ESI journal (company shares and admin charges) is posted on the month's last day,
    ''' and is deleted only with the delete password.</summary>
    <Fact>
    Public Sub DeletingThePFESIJournalNeedsThePassword()
        LoginAsMaster()
        SalaryStaff("SALARY JOURNAL", 10000, 0, 0, "Y")
        Dim lMonth = #7/1/2026#
        ' Finds the journal rows by the month's company-share narration.
        Dim lJournal = "select count(*) from trn where vtype = 'JV' and vdt = @p0 and narr like '%(COMPANY SHARE) FOR Jul-2026'"
        Try
            Run(Sub()
                    OpenMonth(lMonth)
                    ' An admin charge of 75 goes into the journal.
                    Forms.frmSalary.txtAdminchg.Text = "75"
                    ' Yes is given for the confirmation before posting.
                    Answer(DialogResult.Yes)
                    Forms.frmSalary.cmdGenerate.PerformClick()
                    ' After posting, the button reads Delete, so the same button removes the
                    ' journal.
                    Assert.Equal("Delete", Forms.frmSalary.cmdGenerate.Text)
                End Sub)
            ' Four rows are posted on the month's last day.
            Assert.Equal(4, CInt(TestDb.Scalar(lJournal, #7/31/2026#)))
            ' The 75 admin charge is the row for account 2979.
            Assert.Equal(75, CDbl(TestDb.Scalar("select amt from trn where vtype = 'JV' and vdt = @p0 and acno = 2979", #7/31/2026#)))

            ' A wrong password is given for the delete.
            Answer(DialogResult.Yes, "NOT IT")
            Run(Sub() Forms.frmSalary.cmdGenerate.PerformClick())
            Assert.Equal("Password Incorrect", Messages.Last())
            ' The refusal leaves all four rows in place.
            Assert.Equal(4, CInt(TestDb.Scalar(lJournal, #7/31/2026#)))

            ' This time the delete password is given.
            Answer(DialogResult.Yes, "ESPL")
            Run(Sub()
                    Forms.frmSalary.cmdGenerate.PerformClick()
                    Assert.Equal("Generate", Forms.frmSalary.cmdGenerate.Text)
                End Sub)
            ' The journal is gone.
            Assert.Equal(0, CInt(TestDb.Scalar(lJournal, #7/31/2026#)))
            ' No salary row of the month keeps a PFVno.
            Assert.Equal(0, CInt(TestDb.Scalar("select count(*) from SalaryTrn where mMonth = @p0 and PFVno <> 0", lMonth)))
        Finally
            CloseForms("frmSalary")
        End Try
    End Sub

    ''' <summary>The month's Excel salary sheet (Excel, then mail): its totals row adds the staff's amounts,
    ''' paise included.</summary>
    <Fact>
    Public Sub SalarySheetTotalsKeepThePaise()
        LoginAsMaster()
        SalaryStaff("SALARY PAISE A", 10000.5, 0, 0, "N")
        SalaryStaff("SALARY PAISE B", 10000.25, 0, 0, "N")
        Dim lMonth = #9/1/2026#
        ' The sheet is read as tab-separated text; an old copy is deleted first, so the read sees
        ' this run's file.
        Dim lSheet = "\EsTemp\Reports\SALARY SHEET For Sep-2026.xlsx"
        If IO.File.Exists(lSheet) Then IO.File.Delete(lSheet)
        Try
            Run(Sub()
                    OpenMonth(lMonth)
                    ' The mail form that follows the sheet is cancelled when it appears.
                    WhenShown(Of Belmevel.frmEmail)(Sub(f) f.btnCancel.PerformClick())
                    Forms.frmSalary.cmdExcel.PerformClick()
                End Sub)
            ' The expected total comes from SalaryTrn with the sheet's exclusions, accounts 2198
            ' and 2199 and Mode #. This run's basics add 10000.5 + 10000.25 = 20000.75, so paise
            ' appear in the total.
            Dim lTotal = CDbl(TestDb.Scalar("select sum(Basic) from SalaryTrn where mMonth = @p0 and acno not in (2198,2199) and Mode <> '#'", lMonth))
            Dim lRow = IO.File.ReadAllLines(lSheet).Single(Function(l) l.Contains("Total :"))
            ' Field 7 of the Total row is the basic total.
            Assert.Equal(lTotal, CDbl(lRow.Split(vbTab)(7)))
        Finally
            CloseForms("frmSalary")
        End Try
    End Sub

    ''' <summary>Paying a staff (F9): a date outside the month's pay window is refused; a bank transfer posts the
    ''' salary JV (salary Dr, staff Cr) and the PV (staff Dr, bank Cr), the pay slip calls it a bank transfer, the
    ''' bank sheet lists it, and Delete takes both vouchers back behind the delete password.</summary>
    <Fact>
    Public Sub PaidSalaryPostsItsVouchersAndGoesToTheBankSheet()
        LoginAsMaster()
        Dim lCode = SalaryStaff("SALARY BANK " & NewCode(), 15000, 0, 0, "Y")
        Dim lNet As Double
        Try
            Run(Sub()
                    OpenMonth(#6/1/2026#)
                    Dim f = Forms.frmSalary
                    SelectStaff(lCode)
                    ' The net pay is read from column 16 of the staff's row before paying.
                    lNet = Val(f.Grid.Item(16, f.Grid.CurrentRow.Index).Value)
                    ' F9 opens the payment for the selected staff.
                    Key(f, "Grid_KeyDown", f.Grid, Keys.F9)
                    ' A day inside the salary month itself is refused.
                    f.dtDate.Value = #6/10/2026#
                    f.btnSave.PerformClick()
                    Assert.Equal("Invalid Date !!!!", Messages.Last())
                    ' An early day of the next month is accepted.
                    f.dtDate.Value = #7/2/2026#
                    f.rbTrf.Checked = True
                    ' Setting Checked raises CheckedChanged but not Click, so both are done,
                    ' whichever event the form listens to.
                    f.rbTrf.PerformClick()
                    f.btnSave.PerformClick()
                End Sub)
            ' The refused date posted nothing.
            Assert.Equal(0, CInt(TestDb.Scalar("select count(*) from trn where vdt = @p0 and acno = @p1", #6/10/2026#, lCode)))
            ' The JV credits the staff with the net on the month's last day.
            Assert.Equal(CInt(lNet), CInt(TestDb.Scalar("select amt from trn where vtype = 'JV' and acno = @p0 and dc = 'Cr' and vdt = @p1", lCode, #6/30/2026#)))
            Assert.Equal("Trf.", SalaryOf(lCode, #6/1/2026#, "Mode"))
            ' Four rows: the two of the JV with account -63, and the two of the PV on the payment
            ' date with account 3170.
            Assert.Equal(4, CInt(TestDb.Scalar("select count(*) from trn where narr = 'SALARY FOR JUN-2026' and (acno = @p0 or cracno = @p0) and ((vtype = 'JV' and (acno = -63 or cracno = -63)) or (vtype = 'PV' and vdt = @p1 and (acno = 3170 or cracno = 3170)))", lCode, #7/2/2026#)))

            ' No is set as the answer before printing.
            Answer(DialogResult.No)
            Run(Sub()
                    Forms.frmSalary.btnPrintSalary.PerformClick()
                    Assert.True(Forms.frmViewReport.Visible)
                    Forms.frmViewReport.Close()
                    Forms.frmSalary.btnExcelForBank.PerformClick()
                End Sub)
            ' The pay slip's report row gives the mode as Bank Transfer.
            Assert.Equal("Bank Transfer", TestDb.Scalar("select strfield4 from TempReportTable where repmark = 'frmSalary' and intfield1 = @p0", lCode))
            ' The bank sheet line holds the bank account number, bank, branch and net, separated
            ' by tabs.
            Assert.Contains(vbTab & "AC" & lCode & vbTab & "SBI" & vbTab & "MAIN" & vbTab & lNet, IO.File.ReadAllText("\EsTemp\Reports\Belmevel Salary For Jun-2026.xlsx"))

            Answer(DialogResult.Yes, "ESPL")
            Run(Sub() Forms.frmSalary.btnDelete.PerformClick())
            ' Delete, given the password, removes both vouchers and clears the Mode.
            Assert.Equal(0, CInt(TestDb.Scalar("select count(*) from trn where narr = 'SALARY FOR JUN-2026' and (acno = @p0 or cracno = @p0)", lCode)))
            Assert.Equal("", SalaryOf(lCode, #6/1/2026#, "Mode"))
        Finally
            CloseForms("frmViewReport", "frmSalary")
        End Try
    End Sub
End Class
