' Posts and reverses the employer PF and ESI journal voucher for the selected salary month, prints
' one employee's pay slip through a temporary report table and a Crystal report, and hands slips
' or Excel sheets to the email form. The caption of cmdGenerate is the mode switch: Generate
' stores the new voucher's type, number and date on the month's SalaryTrn rows, and Delete reads
' them back to remove it. PrintSalary and Mail share the SendMail flag, which picks the mail
' layout and keeps the viewer hidden. Each database write sequence calls ExecuteBCA with "B"
' first, "" in between and "C" last, so new statements belong between those calls.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmSalary
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The button caption is the only state deciding whether this click deletes the posted voucher
    ''' or generates a new one.
    ''' </summary>
    Private Sub cmdGenerate_Click(sender As Object, e As EventArgs) Handles cmdGenerate.Click
        Dim PFvtype As String
        Dim pfvno As Long
        Dim pfvdt As Date
        If cmdGenerate.Text = "Delete" Then

            ' If several SalaryTrn rows match the month, the last row read supplies the voucher
            ' keys. If none match, the three variables keep their default values.
            gStrSql = "select PFvtype,pfvno,pfvdt from SalaryTrn where mMonth='" & dtMonth.Value.ToShortDateString & "' "
            Dim msq As SqlDataReader = gClsDA.GetRecords(gStrSql)
            While msq.Read()
                PFvtype = msq("PFvtype").ToString()
                ' Each column value is read as a string and converted implicitly to Long and Date
                ' when assigned.
                pfvno = msq("pfvno").ToString()
                pfvdt = msq("pfvdt").ToString()
            End While
            msq.Close()
            ' DefaultButton2 makes No the default answer, so pressing Enter cancels the deletion.
            If MsgBox("Want to delete PF and ESI...", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = vbNo Then
                cmdGenerate.Focus()
                Exit Sub
            End If
            ' The password is asked for only after the user confirms the deletion, and a failed
            ' check leaves both tables untouched.
            If CheckESIPFPassword() = False Then
                Exit Sub
            End If
            ' This removes every Trn line that shares the stored voucher type, number and date,
            ' which covers all six lines written by Generate.
            gStrSql = "delete from trn where vtype='" & Replace(PFvtype, "'", "''") & "' and vno=" & pfvno & " and vdt= '" & pfvdt & "' "
            ExecuteBCA("B", gStrSql, 0)
            ' Clearing the voucher link on SalaryTrn lets the month be generated again.
            gStrSql = "update SalaryTrn set PFVtype='',PFVdt='',PFVno=0 Where mMonth = '" & dtMonth.Value.ToShortDateString & "' "
            ExecuteBCA("C", gStrSql, 0)

            ' Blue marks the company share boxes as not yet posted, and red (set after Generate)
            ' marks them as posted.
            cmdGenerate.Text = "Generate"
            txtComPF.ForeColor = Color.Blue
            txtCompESI.ForeColor = Color.Blue
            txtCompPFamt.ForeColor = Color.Blue
            txtCompESIamt.ForeColor = Color.Blue
            txtAdminchg.ForeColor = Color.Blue
        ElseIf cmdGenerate.Text = "Generate" Then
            If MsgBox("Want to Generate", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = vbNo Then
                cmdGenerate.Focus()
                Exit Sub
            End If
            Dim lVtype As String
            Dim PFPer, EsiPer, AdminPer As Double
            Dim ValMonth, lvDt As Date
            Dim JVNo As Long
            ' Val returns 0 for empty or non-numeric text, so a blank box posts a zero amount
            ' instead of raising an error.
            PFPer = Val(txtCompPFamt.Text)
            EsiPer = Val(txtCompESIamt.Text)
            AdminPer = Val(txtAdminchg.Text)

            ' The voucher date is one month ahead minus one day. When dtMonth is on day 1 of a
            ' 31-day month, this yields day 31 of that same month. When dtMonth is on day 15, it
            ' yields day 14 of the next month.
            ValMonth = DateAdd(DateInterval.Month, 1, dtMonth.Value)
            lvDt = DateAdd(DateInterval.Day, -1, ValMonth)
            ''EPF (COMPANY SHARE)
            JVNo = GenVno("JV", lvDt)
            lVtype = "JV"
            ' Each charge is written as a Dr/Cr pair for the same amount. Crslcd/Cracno on each
            ' line name the account on the other side of the pair, which keeps the voucher
            ' balanced.
            gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,srlno,Cash) values('JV'," & JVNo & ",'" & lvDt & "','GL',2890," & PFPer & ",'Dr','EPF (COMPANY SHARE) FOR " & Format(dtMonth.Value, "MMM-yyyy") & "','S','GL',2892,1,'N')"
            ExecuteBCA("B", gStrSql, 0)
            gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,srlno,Cash) values('JV'," & JVNo & ",'" & lvDt & "','GL',2892," & PFPer & ",'Cr','EPF (COMPANY SHARE) FOR " & Format(dtMonth.Value, "MMM-yyyy") & "','S','GL',2890,2,'N')"
            ExecuteBCA("", gStrSql, 0)
            ''EPF (ADMIN CHARGES)
            gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,srlno,Cash) values('JV'," & JVNo & ",'" & lvDt & "','GL',2979," & AdminPer & ",'Dr','EPF (ADMIN CHARGES) FOR " & Format(dtMonth.Value, "MMM-yyyy") & "','S','GL',2892,3,'N')"
            ExecuteBCA("", gStrSql, 0)
            gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,srlno,Cash) values('JV'," & JVNo & ",'" & lvDt & "','GL',2892," & AdminPer & ",'Cr','EPF (ADMIN CHARGES) FOR " & Format(dtMonth.Value, "MMM-yyyy") & "','S','GL',2979,4,'N')"
            ExecuteBCA("", gStrSql, 0)
            ''ESI (COMPANY SHARE)
            gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,srlno,Cash) values('JV'," & JVNo & ",'" & lvDt & "','GL',2891," & EsiPer & ",'Dr','ESI (COMPANY SHARE) FOR " & Format(dtMonth.Value, "MMM-yyyy") & "','S','GL',2893,5,'N')"
            ExecuteBCA("", gStrSql, 0)
            gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,srlno,Cash) values('JV'," & JVNo & ",'" & lvDt & "','GL',2893," & EsiPer & ",'Cr','ESI (COMPANY SHARE) FOR " & Format(dtMonth.Value, "MMM-yyyy") & "','S','GL',2891,6,'N')"
            ExecuteBCA("", gStrSql, 0)

            ' The voucher keys written here are what the Delete branch reads back. The admin
            ' charge and ESI amount are stored along with them.
            gStrSql = "update SalaryTrn set PFVtype='" & lVtype & "',PFVdt='" & lvDt.ToShortDateString & "',PFVno=" & JVNo & ",PFAdminChg=" & AdminPer & ",CompESIAmt=" & EsiPer & " Where mMonth = '" & dtMonth.Value.ToShortDateString & "' "
            ExecuteBCA("C", gStrSql, 0)
            cmdGenerate.Text = "Delete"
            txtComPF.ForeColor = Color.Red
            txtCompESI.ForeColor = Color.Red
            txtCompPFamt.ForeColor = Color.Red
            txtCompESIamt.ForeColor = Color.Red
            txtAdminchg.ForeColor = Color.Red
        End If
    End Sub
    Private Sub btnPrintSalary_Click(sender As Object, e As System.EventArgs) Handles btnPrintSalary.Click
        Grid.Focus()
        ' Only the grid's current row is printed.
        PrintSalary(Grid.CurrentRow.Index)
    End Sub
    Private Sub PrintSalary(lRow As Integer)
        Dim msq As SqlClient.SqlDataReader
        Dim mperiod, mName, mDesig, mNarr, mPayMode, mfor As String
        Dim Total, Total1, Total2, TotalDeduction As Double
        Dim CD, Earning, Adv As Double
        Dim gTotEarning, gTotEarning1 As Double
        Dim lRno As Integer
        Dim dd, dd1, GrNetPayment, lvval, lvamt As Double
        Dim AcCode, NoofDys, LvBal As Integer
        Dim LvDys, PfNo As Double
        Dim GrBankName, GrBankBranch, GrBankAcc, GrESINo, GrEPFNo As String
        Dim GrTDS As Double

        ' Temp rows are keyed by machine name plus sysip and by form name. This lets other
        ' machines or forms use the table at the same time. The report selection formula below
        ' must use the same key.
        gStrSql = "delete from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & "'"
        ExecuteBCA("B", gStrSql, 0)

        NoofDys = CInt(lblNoOfDays.Text)

        ' The Exit While after the increment ends the loop after one pass, so only row lRow is
        ' written.
        While lRow < Grid.RowCount
            With Grid
                ' A row with an empty column 4 is treated as the end of the data, and nothing is
                ' inserted for it.
                If .Item(4, lRow).Value = "" Then
                    Exit While
                End If
                mPayMode = .Item(25, lRow).Value
                ' Pay mode values are mapped to the narration shown on the slip. A blank mode is
                ' treated as a cheque and uses the cheque number in column 27.
                If mPayMode = "Cash" Or mPayMode = "#C#" Then
                    mNarr = "Cash"
                ElseIf mPayMode = "Trf." Or mPayMode = "Cr" Then
                    mNarr = "Bank Transfer"
                ElseIf mPayMode = "" Then
                    mNarr = "Cheque No.: " & .Item(27, lRow).Value
                End If
                lRno = lRow + 1
                AcCode = .Item(0, lRow).Value
                mperiod = .Item(26, lRow).Value
                'get designation
                gStrSql = "Select * from Acm with (nolock) where Slcd = 'GL' and GLType = 'S' and code = " & AcCode
                msq = gClsDA.GetRecords(gStrSql, gSqlTransaction)
                While msq.Read()
                    mDesig = msq("designation")
                End While
                msq.Close()
                LvDys = Val(.Item(10, lRow).Value)
                ' Leave balance is the month's day count minus leave days. For example, 30 days
                ' minus 2.5 leave days stores 28 in the integer variable.
                LvBal = NoofDys - LvDys
                CD = .Item(31, lRow).Value
                Adv = .Item(33, lRow).Value
                Total2 = .Item(37, lRow).Value
                Earning = .Item(34, lRow).Value
                Total = .Item(40, lRow).Value
                Total1 = .Item(41, lRow).Value
                TotalDeduction = Val(.Item("GrDeduc", lRow).Value)
                GrTDS = Val(.Item("GrTDS", lRow).Value)
                GrNetPayment = .Item(16, lRow).Value
                PfNo = Val(.Item(13, lRow).Value)
                dd = Val(.Item(7, lRow).Value)
                dd1 = Val(.Item(8, lRow).Value)
                lvval = Val(.Item(9, lRow).Value)
                lvamt = Val(.Item(11, lRow).Value)

                GrBankName = .Item("GrBankName", lRow).Value
                GrBankBranch = .Item("GrBankBranch", lRow).Value
                GrBankAcc = .Item("GrBankAcc", lRow).Value
                GrESINo = .Item("GrESINo", lRow).Value
                GrEPFNo = .Item("GrEPFNo", lRow).Value
                ' The two totals are sums of grid columns, for example CD 100, Adv 50, Total2 0,
                ' Earning 5000 and PfNo 0 give 5150.
                gTotEarning = CD + Adv + Total2 + Earning + PfNo
                gTotEarning1 = Total + Total1 + TotalDeduction + GrTDS
                ' The net pay in column 16 is printed in words inside parentheses.
                mfor = "(" & toWords(.Item(16, lRow).Value) & ")"
                ' Column mapping: strfield1 to 5 take period, designation, words, narration and
                ' pay mode. intfield1 and 2 take code and leave balance, and decfield18 takes
                ' leave days. decfield1 to 16 take the amounts in order, with decfield11 fixed at
                ' 0. strfield6 to 10 take the bank and ID fields, and decfield17 takes TDS.
                gStrSql = "insert into tempreporttable (sysmark,repmark,strfield1,strfield2," & _
                "strfield3,strfield4,strfield5,intfield1,intfield2,decfield18," & _
                "decfield1,decfield2,decfield3,decfield4,decfield5,decfield6," & _
                "decfield7,decfield8,decfield9,decfield10,decfield11,decfield12," & _
                "decfield13,decfield14,decfield15,decfield16,strfield6,strfield7," & _
                "strfield8,strfield9,strfield10,decfield17) values ('" & gMachineName & sysip & "','" & Me.Name & "','" & Replace(mperiod, "'", "''") & "','" & Replace(mDesig, "'", "''") & "','" & Replace(mfor, "'", "''") & "','" & Replace(mNarr, "'", "''") & "','" & Replace(mPayMode, "'", "''") & "'," & _
                AcCode & "," & LvBal & "," & LvDys & "," & CD & "," & Total & "," & Total1 & "," & Total2 & "," & Earning & "," & Adv & "," & TotalDeduction & "," & gTotEarning & "," & gTotEarning1 & "," & GrNetPayment & ",0," & PfNo & "," & dd & "," & dd1 & "," & lvval & "," & lvamt & _
                ",'" & Replace(GrBankName, "'", "''") & "','" & Replace(GrBankBranch, "'", "''") & "','" & Replace(GrBankAcc, "'", "''") & "','" & Replace(GrESINo, "'", "''") & "','" & Replace(GrEPFNo, "'", "''") & "'," & GrTDS & ")"
                ExecuteBCA("", gStrSql, 0)
            End With
            lRow = lRow + 1
            Exit While
        End While
        ' This closes the write sequence with an empty statement, before the report reads the
        ' inserted row.
        ExecuteBCA("C", "", 0)

        ' When the slip is being mailed, SendMail (set by Mail) switches to the mail layout.
        If SendMail = True Then
            gRPT.FileName = My.Application.Info.DirectoryPath & "\Reports\salaryslipMail.rpt"
        Else
            gRPT.FileName = My.Application.Info.DirectoryPath & "\Reports\salaryslips.rpt"
        End If

        ShowHideMessage(True, "R", "")
        mName = Format(dtMonth.Value, "MMM-yyyy")
        GenDsn()
        gRPT.RecordSelectionFormula = "{TempReportTable.SysMark} = '" & gMachineName & sysip & "' and {TempReportTable.RepMark} = '" & Me.Name & "'"
        CType(gRPT.ReportDefinition.ReportObjects("CompName"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = gCompName
        CType(gRPT.ReportDefinition.ReportObjects("CompAddress"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = gCompAddress
        CType(gRPT.ReportDefinition.ReportObjects("Caption"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = ("PAY SLIP FOR THE MONTH OF " & mName)
        With frmViewReport
            .crvView.ReportSource = gRPT
            ' When mailing, the report is only loaded and the viewer form is not opened.
            If SendMail = False Then
                ShowForm(frmViewReport, MdiParent)
            End If
        End With
        ShowHideMessage(False, "D", "")
    End Sub
    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        mbtn = "ExcelToMail"
        Mail()
    End Sub
    Private Sub btnMail_Click(sender As Object, e As EventArgs) Handles btnMail.Click
        mbtn = "CrystalToMail"
        ' The mail flow starts only when the current row has an email address.
        If Grid.CurrentRow.Cells("GrEmail").Value <> "" Then Mail()
    End Sub
    ''' <summary>
    ''' Mail sets SendMail before triggering the print, so PrintSalary picks the mail layout. It
    ''' then passes the attachment path, subject and caller to frmEmail and resets SendMail
    ''' afterwards.
    ''' </summary>
    Private Sub Mail()
        Dim mPath As String
        Dim LCaption As String
        If MsgBox("Want to Mail", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            SendMail = True
            If mbtn = "CrystalToMail" Then
                btnPrintSalary.PerformClick()
                mPath = My.Application.Info.DirectoryPath & "\Reports\salaryslipMail.rpt"
                frmEmail.pDonotCovToPDF = False
                frmEmail.pCustMailAddress = Grid.CurrentRow.Cells("GrEmail").Value
                LCaption = "SalarySlip of " & Grid.CurrentRow.Cells(26).Value & " for " & Format(dtMonth.Value, "MMM-yyyy")
            ElseIf mbtn = "ExcelToMail" Then
                ToExcel()
                Dim lFNm = "SALARY SHEET For " & Format(dtMonth.Value, "MMM-yyyy")
                mPath = "\EsTemp\Reports\" & lFNm & ".xlsx"
                frmEmail.pDonotCovToPDF = True  'Send only file as attachment
                LCaption = "SALARY SHEET For " & Format(dtMonth.Value, "dd-MMM-yyyy")
            ElseIf mbtn = "ExcelBankToMail" Then
                ExcelForBank()
                Dim lFNm = "Belmevel Salary For " & Format(dtMonth.Value, "MMM-yyyy")
                mPath = "\EsTemp\Reports\" & lFNm & ".xlsx"
                frmEmail.pDonotCovToPDF = True  'Send only file as attachment
                LCaption = lFNm
            End If
            frmEmail.LPath = mPath
            frmEmail.LCaption = LCaption
            frmEmail.InvokingObject = Me
            frmEmail.ShowDialog()
        Else
            ' If the user declines in bank mode, the bank Excel file is still built, with SendMail
            ' off.
            If mbtn = "ExcelBankToMail" Then
                SendMail = False
                ExcelForBank()
            End If
        End If
        Grid.Focus()
        SendMail = False
    End Sub
    ''' <summary>
    ''' Enter moves focus to the next control only when CheckInvalidDt accepts the date.
    ''' </summary>
    Private Sub dtDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            If CheckInvalidDt() = True Then
                Exit Sub
            End If
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Returns True when the date is rejected. helpMnthEnd is the last day of the month after
    ''' dtMonth, and helpMnthEnd1 is the last day of dtMonth. Both are built from strings and
    ''' converted implicitly to Date.
    ''' </summary>
    Private Function CheckInvalidDt() As Boolean
        Dim helpMnthEnd, helpMnthEnd1 As Date
        Dim DDys As Integer = DateTime.DaysInMonth(dtMonth.Value.Year, dtMonth.Value.AddMonths(1).Month)
        ' For December, the month after is January, so the year is incremented. The day count
        ' comes from DaysInMonth of the current year for month 1, which is 31.
        helpMnthEnd = DDys & "/" & MonthName(dtMonth.Value.AddMonths(1).Month) & "/" & IIf(dtMonth.Value.Month = 12, dtMonth.Value.AddYears(1).Year, dtMonth.Value.Year)
        Dim DDys1 As Integer = DateTime.DaysInMonth(dtMonth.Value.Year, dtMonth.Value.Month)
        helpMnthEnd1 = DDys1 & "/" & MonthName(dtMonth.Value.Month) & "/" & dtMonth.Value.Year
        lblDay.Text = WeekdayName(Weekday(dtDate.Value), , FirstDayOfWeek.Sunday)
        ' A True result from DtValidation rejects the date before the range checks run.
        If DtValidation(dtDate.Value.ToShortDateString, False, False) = True Then
            CheckInvalidDt = True
            dtDate.Focus()
            Exit Function
        End If
        ' Rows marked "*" in column 28 accept dates from txtDOL up to the end of the next month.
        ' All other rows accept dates from the last day of dtMonth through the last day of the
        ' next month.
        If Grid.Item(28, Grid.CurrentRow.Index).Value = "*" Then
            If dtDate.Value < txtDOL.Text Or dtDate.Value > helpMnthEnd Then
                MsgBox("Invalid Date !!!!")
                CheckInvalidDt = True
                dtDate.Focus()
                Exit Function
            End If
        ElseIf Grid.Item(28, Grid.CurrentRow.Index).Value <> "*" Then
            If dtDate.Value > helpMnthEnd Or dtDate.Value < helpMnthEnd1 Then
                MsgBox("Invalid Date !!!!")
                CheckInvalidDt = True
                dtDate.Focus()
                Exit Function
            End If
        End If
        Return False
    End Function

End Class
