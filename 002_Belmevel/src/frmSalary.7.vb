Imports System.Data.SqlClient

Partial Public Class frmSalary
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empties the grid for the month in dtMonth, sets its day count and hides the working columns.
    ''' </summary>
    Private Sub InitGrid()
        ' The grid is rebuilt as 25 empty rows. GridTotal, ExcelForBank and the other row loops
        ' skip any row whose column 4 (the name) is blank.
        Grid.Rows.Clear()
        Grid.RowCount = 25
        ' mStartDt is the first day of the picked month and mEndDt its last day, found as one
        ' month later minus one day. For a 30-day month this gives the 1st to the 30th. PickSalary
        ' and its voucher search use these bounds.
        mStartDt = New Date(dtMonth.Value.Year, dtMonth.Value.Month, 1)
        mEndDt = mStartDt.AddMonths(1).AddDays(-1)
        ' DaysInMonth gives 28 to 31 for the picked month.
        lblNoOfDays.Text = DateTime.DaysInMonth(mStartDt.Year, mStartDt.Month)
        ColVisible(False)
    End Sub

    ''' <summary>
    ''' Shows (True) or hides (False) every grid column but the ones always on view: staff, basic,
    ''' allowance, leaves, payable, reimbursement, TDS, deduction, net amount, mode, PF and ESI.
    ''' </summary>
    Private Sub ColVisible(ByVal lVisible As Boolean)
        ' Columns 4 to 16, 25, 40 and 41 fall into the empty Case and keep their current
        ' visibility. Every other column is set to lVisible.
        For Each lCol As DataGridViewColumn In Grid.Columns
            Select Case lCol.Index
                Case 4 To 16, 25, 40, 41
                Case Else
                    lCol.Visible = lVisible
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Employee PF and ESI on the month's basic and payable, by the Control rates and the staff's
    ''' PF/ESI flags (grid columns 38 and 39): PF is PFPer % of the basic, capped at MaxBasicPF, plus
    ''' the staff's add-on PF; ESI is ESIPer % of the payable, rounded up.
    ''' </summary>
    Private Sub GenPFnESI(ByVal lRow As Integer, ByVal lBasic As Double, ByVal lPayable As Double, ByRef lPF As Double, ByRef lESI As Double, ByRef lPFOnAmt As Double, ByRef lESIOnAmt As Double)
        ' The rates come from the Control table. If it has several rows the last one read wins,
        ' and if it has none the rates stay 0, so PF is then only the staff's add-on.
        Dim lPFPer, lESIPer, lMaxBasicPF As Double
        Dim lDr As SqlDataReader

        gStrSql = "select * from control"
        lDr = gClsDA.GetRecords(gStrSql)
        While lDr.Read
            lPFPer = Val(lDr("PFPer").ToString)
            lESIPer = Val(lDr("ESIPer").ToString)
            lMaxBasicPF = Val(lDr("MaxBasicPF").ToString)
        End While
        lDr.Close()

        ' The ByRef outputs are zeroed first, so a staff member with neither flag gets 0 for all
        ' four.
        lPF = 0 : lESI = 0 : lPFOnAmt = 0 : lESIOnAmt = 0
        If Trim(Grid.Item(38, lRow).Value) = "Y" Then
            lPFOnAmt = lBasic
            ' A MaxBasicPF of 0 means there is no cap. Example: basic 20000 with a cap of 15000
            ' gives a PF base of 15000.
            If lMaxBasicPF > 0 And lPFOnAmt > lMaxBasicPF Then lPFOnAmt = lMaxBasicPF
            ' Math.Round with no mode rounds a .5 to the even whole number. Example: base 15000 at
            ' 12 % gives 1800, then column 44's add-on is added after rounding.
            lPF = Math.Round(lPFOnAmt * lPFPer / 100) + Val(Grid.Item(44, lRow).Value)
        End If
        If Trim(Grid.Item(39, lRow).Value) = "Y" Then
            lESIOnAmt = lPayable
            ' ESI is always rounded up. Example: a payable of 20500 at 0.75 % is 153.75, which
            ' becomes 154.
            lESI = Math.Ceiling(lESIOnAmt * lESIPer / 100)
        End If
    End Sub

    ''' <summary>
    ''' Loads grid row lRow with the month's SalaryTrn row of the staff account and its master
    ''' details, and the salary JV and payment PV posted on the account for the month.
    ''' </summary>
    Private Sub PickSalary(ByVal lAcno As Long, ByVal lSlcd As String, ByVal lRow As Integer)
        ' Fills grid row lRow from one SalaryTrn row joined to its acm row, then fills the voucher
        ' columns. Columns 38, 39 and 44 set here are the ones GenPFnESI reads.
        Dim lTable As New DataTable
        Dim lCmd As SqlCommand
        Dim lDA As SqlDataAdapter

        ' The month bounds are worked out again from dtMonth, so this method does not depend on
        ' InitGrid having run first.
        mStartDt = New Date(dtMonth.Value.Year, dtMonth.Value.Month, 1)
        mEndDt = mStartDt.AddMonths(1).AddDays(-1)
        ' The commands below use the shared db connection directly, so it is opened here if it is
        ' closed.
        If db.State = ConnectionState.Closed Then Connect()
        ' SalaryTrn rows are matched on mMonth equal to the first day of the month, together with
        ' slcd and acno. The acm join uses both code and slcd.
        lCmd = New SqlCommand("select s.*,a.name,a.invname,a.status as AcStatus,a.leaveopening,a.joindt,a.leavedt,a.dob,a.appdt,a.pf as PFFlag,a.esi as ESIFlag," & _
                              "a.addonpf,a.cccharges,a.email,a.bank,a.branch,a.bankacno,a.esino,a.epfno,a.convd,a.convm " & _
                              "from SalaryTrn s inner join acm a on a.code = s.acno and a.slcd = s.slcd " & _
                              "where s.mMonth = @Month and s.slcd = @Slcd and s.acno = @Acno", db)
        lCmd.Parameters.Add(New SqlParameter("@Month", mStartDt))
        lCmd.Parameters.Add(New SqlParameter("@Slcd", lSlcd))
        lCmd.Parameters.Add(New SqlParameter("@Acno", lAcno))
        lDA = New SqlDataAdapter(lCmd)
        lDA.Fill(lTable)
        ' If there is no SalaryTrn row for the month, grid row lRow is left exactly as it was.
        If lTable.Rows.Count = 0 Then Exit Sub

        With lTable.Rows(0)
            Grid.Item(0, lRow).Value = lAcno
            Grid.Item(1, lRow).Value = lSlcd
            Grid.Item(2, lRow).Value = .Item("AcStatus").ToString
            ' Column 3 holds the GetOpBal result for the account as of the first day of the next
            ' month.
            Grid.Item(3, lRow).Value = Format(GetOpBal(lSlcd, lAcno, mEndDt.AddDays(1), False), "#0.00")
            Grid.Item(4, lRow).Value = .Item("name").ToString
            Grid.Item(5, lRow).Value = Format(Val(.Item("Basic").ToString), "#0.00")
            Grid.Item(6, lRow).Value = Format(Val(.Item("HRA").ToString) + Val(.Item("CCA").ToString) + Val(.Item("Conveyance").ToString), "#0.00")
            Grid.Item(7, lRow).Value = Val(.Item("leaveopening").ToString)
            Grid.Item(8, lRow).Value = Val(.Item("LAccrued").ToString)
            Grid.Item(9, lRow).Value = Val(.Item("LAvailed").ToString)
            Grid.Item(10, lRow).Value = Val(.Item("LWP").ToString)
            ' The leave balance is opening plus accrued minus availed; for example, 5 + 1.5 - 2
            ' gives 4.5. LWP goes only to column 10 and is not part of this sum.
            Grid.Item(11, lRow).Value = Val(.Item("leaveopening").ToString) + Val(.Item("LAccrued").ToString) - Val(.Item("LAvailed").ToString)
            Grid.Item(12, lRow).Value = Format(Val(.Item("Payable").ToString), "#0.00")
            Grid.Item(13, lRow).Value = Format(Val(.Item("ConvReim").ToString), "#0.00")
            Grid.Item(14, lRow).Value = Format(Val(.Item("TDSPybl").ToString), "#0.00")
            Grid.Item(15, lRow).Value = Format(Val(.Item("Deduction").ToString), "#0.00")
            Grid.Item(16, lRow).Value = Format(Val(.Item("FinalAmount").ToString), "#0.00")
            ' A null date shows as a blank cell; any other date is shown as dd-MMM-yyyy.
            Grid.Item(23, lRow).Value = If(IsDBNull(.Item("joindt")), "", Format(.Item("joindt"), "dd-MMM-yyyy"))
            Grid.Item(24, lRow).Value = If(IsDBNull(.Item("leavedt")), "", Format(.Item("leavedt"), "dd-MMM-yyyy"))
            Grid.Item(25, lRow).Value = .Item("Mode").ToString
            Grid.Item(26, lRow).Value = Trim(.Item("name").ToString & " " & .Item("invname").ToString)
            Grid.Item(27, lRow).Value = ""
            ' An "*" here is what ResetCols paints red and what makes pickmstdetails show lblDOL.
            Grid.Item(28, lRow).Value = IIf(.Item("AcStatus").ToString = "*", "*", "")
            Grid.Item(29, lRow).Value = Format(Val(.Item("HRA").ToString), "#0.00")
            Grid.Item(30, lRow).Value = Format(Val(.Item("CCA").ToString), "#0.00")
            Grid.Item(31, lRow).Value = Format(Val(.Item("BasicPybl").ToString), "#0.00")
            Grid.Item(32, lRow).Value = Format(Val(.Item("Conveyance").ToString), "#0.00")
            Grid.Item(33, lRow).Value = Format(Val(.Item("HRAPybl").ToString), "#0.00")
            Grid.Item(34, lRow).Value = Format(Val(.Item("CCAPybl").ToString), "#0.00")
            Grid.Item(35, lRow).Value = If(IsDBNull(.Item("dob")), "", Format(.Item("dob"), "dd-MMM-yyyy"))
            Grid.Item(36, lRow).Value = If(IsDBNull(.Item("appdt")), "", Format(.Item("appdt"), "dd-MMM-yyyy"))
            Grid.Item(37, lRow).Value = Format(Val(.Item("ConvPybl").ToString), "#0.00")
            ' The acm PF and ESI flags go into columns 38 and 39, which GenPFnESI compares with
            ' "Y".
            Grid.Item(38, lRow).Value = .Item("PFFlag").ToString
            Grid.Item(39, lRow).Value = .Item("ESIFlag").ToString
            Grid.Item(40, lRow).Value = Format(Val(.Item("PF").ToString), "#0.00")
            Grid.Item(41, lRow).Value = Format(Val(.Item("ESI").ToString), "#0.00")
            Grid.Item(42, lRow).Value = Format(Val(.Item("PFOnAmt").ToString), "#0.00")
            Grid.Item(43, lRow).Value = Format(Val(.Item("ESIOnAmt").ToString), "#0.00")
            Grid.Item(44, lRow).Value = Val(.Item("addonpf").ToString)
            Grid.Item("GrMonthlyLeaves", lRow).Value = Val(.Item("cccharges").ToString)
            Grid.Item("GrEmail", lRow).Value = .Item("email").ToString
            Grid.Item("GrBankName", lRow).Value = .Item("bank").ToString
            Grid.Item("GrBankBranch", lRow).Value = .Item("branch").ToString
            Grid.Item("GrBankAcc", lRow).Value = .Item("bankacno").ToString
            Grid.Item("GrESINo", lRow).Value = .Item("esino").ToString
            Grid.Item("GrEPFNo", lRow).Value = .Item("epfno").ToString
            Grid.Item("GrTDS", lRow).Value = Format(Val(.Item("TDSPybl").ToString), "#0.00")
            Grid.Item("GrDeduc", lRow).Value = Format(Val(.Item("Deduction").ToString), "#0.00")
            Grid.Item("GrConvD", lRow).Value = Val(.Item("convd").ToString)
            Grid.Item("GrConvM", lRow).Value = Val(.Item("convm").ToString)
        End With

        ' The salary JV credits the staff account within the month; its payment is the PV debiting
        ' it from the month's last day to the next month's last day (the dates CheckInvalidDt allows).
        For i As Integer = 0 To 1
            lTable = New DataTable
            ' Only the latest voucher counts, ordered by date and then by number, both descending.
            lCmd = New SqlCommand("select top 1 vtype,vdt,vno from trn where vtype = @Vtype and slcd = @Slcd and acno = @Acno and dc = @Dc " & _
                                  "and vdt between @From and @To order by vdt desc,vno desc", db)
            lCmd.Parameters.Add(New SqlParameter("@Vtype", IIf(i = 0, "JV", "PV")))
            lCmd.Parameters.Add(New SqlParameter("@Slcd", lSlcd))
            lCmd.Parameters.Add(New SqlParameter("@Acno", lAcno))
            lCmd.Parameters.Add(New SqlParameter("@Dc", IIf(i = 0, "Cr", "Dr")))
            lCmd.Parameters.Add(New SqlParameter("@From", IIf(i = 0, mStartDt, mEndDt)))
            ' For the PV the window runs to the last day of the following month, which is the
            ' month start plus two months minus one day.
            lCmd.Parameters.Add(New SqlParameter("@To", IIf(i = 0, mEndDt, mStartDt.AddMonths(2).AddDays(-1))))
            lDA = New SqlDataAdapter(lCmd)
            lDA.Fill(lTable)
            ' A missing voucher blanks all three cells, so values from an earlier load of this row
            ' do not remain.
            If lTable.Rows.Count = 0 Then
                Grid.Item(20 - 3 * i, lRow).Value = ""
                Grid.Item(21 - 3 * i, lRow).Value = ""
                Grid.Item(22 - 3 * i, lRow).Value = ""
            Else
                Grid.Item(20 - 3 * i, lRow).Value = lTable.Rows(0)("vtype").ToString
                Grid.Item(21 - 3 * i, lRow).Value = Format(lTable.Rows(0)("vdt"), "dd-MMM-yyyy")
                Grid.Item(22 - 3 * i, lRow).Value = lTable.Rows(0)("vno").ToString
            End If
        Next
    End Sub

    ''' <summary>
    ''' Totals the grid's staff rows: net amount, paid (rows with a PV) and balance, and the PF/ESI
    ''' bases and amounts with the company shares at the Control rates. The current cell stays on
    ''' lRow.
    ''' </summary>
    Private Sub GridTotal(ByVal lRow As Integer)
        ' Totals are rebuilt from every row on each call, so edits to any row are picked up.
        Dim lCnt As Integer
        Dim lTotal, lPaid, lPFOn, lESIOn, lPF, lESI As Double
        Dim lCompPFPer, lCompESIPer As Double
        Dim lDr As SqlDataReader

        For i As Integer = 0 To Grid.RowCount - 1
            ' Rows with a blank name are skipped; they are the spare rows from InitGrid.
            If Trim(Grid.Item(4, i).Value) = "" Then Continue For
            lCnt += 1
            lTotal += Val(Grid.Item(16, i).Value)
            ' A row counts as paid when column 19 (the PV number) is filled, and then its full net
            ' amount is added to the paid total.
            If Trim(Grid.Item(19, i).Value) <> "" Then lPaid += Val(Grid.Item(16, i).Value)
            lPF += Val(Grid.Item(40, i).Value)
            lESI += Val(Grid.Item(41, i).Value)
            lPFOn += Val(Grid.Item(42, i).Value)
            lESIOn += Val(Grid.Item(43, i).Value)
        Next
        lblrecords.Text = lCnt
        lblTotal.Text = Format(lTotal, "#0.00")
        LblPaid.Text = Format(lPaid, "#0.00")
        lblBalance.Text = Format(lTotal - lPaid, "#0.00")

        ' The company rates come from Control. The last row read wins, and with no row both rates
        ' are 0.
        gStrSql = "select * from control"
        lDr = gClsDA.GetRecords(gStrSql)
        While lDr.Read
            lCompPFPer = Val(lDr("CompPFPer").ToString)
            lCompESIPer = Val(lDr("CompESIPer").ToString)
        End While
        lDr.Close()
        PFCompPer.Text = Format(lCompPFPer, "#0.00") & " %"
        ESICompPer.Text = Format(lCompESIPer, "#0.00") & " %"

        txtTotPFONamt.Text = Format(lPFOn, "#0")
        txtTotESIONamt.Text = Format(lESIOn, "#0")
        txtTotPFAmt.Text = Format(lPF, "#0")
        txtTotESIAmt.Text = Format(lESI, "#0")
        ' Company PF is rounded with Math.Round's default and company ESI is rounded up, the same
        ' rounding GenPFnESI uses for employee amounts. Example: a PF base of 150000 at 13 % gives
        ' 19500.
        txtCompPFamt.Text = Format(Math.Round(lPFOn * lCompPFPer / 100), "#0")
        txtCompESIamt.Text = Format(Math.Ceiling(lESIOn * lCompESIPer / 100), "#0")
        ' The combined PF is company PF plus employee PF plus txtAdminchg. It reads back
        ' txtCompPFamt just formatted above, and Val turns a blank admin charge into 0.
        txtComPF.Text = Format(Val(txtCompPFamt.Text) + lPF + Val(txtAdminchg.Text), "#0")

        ' A negative or out-of-range lRow leaves the current cell where it is.
        If lRow >= 0 And lRow < Grid.RowCount Then Grid.CurrentCell = Grid.Item(4, lRow)
    End Sub

    ''' <summary>
    ''' Puts row lRow back on view after a reload: staff who left in red, paid rows in dark green,
    ''' others in black, with the current cell on the staff name.
    ''' </summary>
    Private Sub ResetCols(ByVal lRow As Integer)
        ' An out-of-range row is ignored, so callers can pass -1.
        If lRow < 0 Or lRow >= Grid.RowCount Then Exit Sub
        With Grid.Rows(lRow).DefaultCellStyle
            ' The "*" status takes priority, so a paid row for staff who left is still shown red.
            If Grid.Item(28, lRow).Value = "*" Then
                .ForeColor = Color.Red
            ElseIf Trim(Grid.Item(19, lRow).Value) <> "" Then
                .ForeColor = Color.DarkGreen
            Else
                .ForeColor = Color.Black
            End If
            ' Selected cells keep the row's colour instead of the default selection colour.
            .SelectionForeColor = .ForeColor
        End With
        Grid.CurrentCell = Grid.Item(4, lRow)
    End Sub

    ''' <summary>
    ''' Shows the current row's staff details, pay parts and PF/ESI with the Control rates.
    ''' </summary>
    Private Sub pickmstdetails()
        Dim lRow As Integer
        Dim lDr As SqlDataReader

        ' With no current row nothing is changed.
        If Grid.CurrentRow Is Nothing Then Exit Sub
        lRow = Grid.CurrentRow.Index
        txtDOJ.Text = Grid.Item(23, lRow).Value
        txtDOL.Text = Grid.Item(24, lRow).Value
        txtDOB.Text = Grid.Item(35, lRow).Value
        txtDOA.Text = Grid.Item(36, lRow).Value
        lblDOL.Visible = (Grid.Item(28, lRow).Value = "*")
        txtHRA.Text = Grid.Item(29, lRow).Value
        txtCCA.Text = Grid.Item(30, lRow).Value
        txtConveyance.Text = Grid.Item(32, lRow).Value
        txtbasicpayable.Text = Grid.Item(31, lRow).Value
        txthrapayable.Text = Grid.Item(33, lRow).Value
        txtccapayable.Text = Grid.Item(34, lRow).Value
        txtconvpayable.Text = Grid.Item(37, lRow).Value
        ' txtPF and txtESI get the bases (columns 42 and 43), and txtPFamt and txtESIAmt get the
        ' amounts (columns 40 and 41).
        txtPF.Text = Grid.Item(42, lRow).Value
        txtESI.Text = Grid.Item(43, lRow).Value
        txtPFamt.Text = Grid.Item(40, lRow).Value
        txtESIAmt.Text = Grid.Item(41, lRow).Value

        ' The rate labels show the last Control row read and keep their old text if there is none.
        gStrSql = "select * from control"
        lDr = gClsDA.GetRecords(gStrSql)
        While lDr.Read
            lblPFPer.Text = "@ " & Format(Val(lDr("PFPer").ToString), "#0.00") & " %"
            lblESIPer.Text = "@ " & Format(Val(lDr("ESIPer").ToString), "#0.00") & " %"
        End While
        lDr.Close()
    End Sub

    Private Function CheckESIPFPassword() As Boolean
        ' This check simply uses whatever CheckDeletePassword returns.
        Return CheckDeletePassword()
    End Function

    ''' <summary>
    ''' Bank transfer sheet of the month: every staff row with a bank account and a net amount that
    ''' is not paid in cash or left on credit, saved as "Belmevel Salary For MMM-yyyy.xlsx" in
    ''' \EsTemp\Reports. When mailing, the workbook is closed so the file can be attached.
    ''' </summary>
    Private Sub ExcelForBank()
        ' On error 53 (file not found) the code resumes at the next statement; any other error is
        ' shown in a message box and the sheet is abandoned.
        On Error GoTo ErrPart

        ' Excel and the FileSystemObject are used late-bound through CreateObject, so there is no
        ' compile-time reference to either.
        Dim oExcel As Object
        Dim oBook As Object
        Dim oSheet As Object
        Dim FSO As Object
        Dim FileName As String
        Dim lMode As String
        Dim lTotal As Double
        Dim cnt As Integer = 0
        ' Data starts in row 5, under the header in row 4, and Rows always points at the next free
        ' row.
        Dim Rows As Long = 5

        FSO = CreateObject("Scripting.FileSystemObject")
        oExcel = CreateObject("Excel.Application")
        oBook = oExcel.Workbooks.Add
        oSheet = oExcel.Sheets(1)

        With oSheet
            .Cells(1, 1).Value = gCompName
            .Cells(2, 1).Value = "SALARY FOR " & UCase(Format(dtMonth.Value, "MMM-yyyy"))
            .Cells(4, 1).Value = "Sr.No."
            .Cells(4, 2).Value = "Name"
            .Cells(4, 3).Value = "Bank A/c No."
            .Cells(4, 4).Value = "Bank"
            .Cells(4, 5).Value = "Branch"
            .Cells(4, 6).Value = "Amount"
            For i As Integer = 0 To Grid.RowCount - 1
                If Trim(Grid.Item(4, i).Value) = "" Then Continue For
                lMode = Trim(Grid.Item(25, i).Value)
                ' Rows with a mode of "Cash", "#C#" or "Cr" are left off the bank sheet.
                If lMode = "Cash" Or lMode = "#C#" Or lMode = "Cr" Then Continue For
                ' Rows with no bank account number, or a net amount of zero or less, are also left
                ' out.
                If Trim(Grid.Item("GrBankAcc", i).Value) = "" Or Val(Grid.Item(16, i).Value) <= 0 Then Continue For
                cnt = cnt + 1
                .Cells(Rows, 1).Value = cnt
                .Cells(Rows, 2).Value = Grid.Item(26, i).Value
                ' The account number is written as text so Excel keeps every digit.
                .Cells(Rows, 3).Value = "'" & Trim(Grid.Item("GrBankAcc", i).Value)
                .Cells(Rows, 4).Value = Grid.Item("GrBankName", i).Value
                .Cells(Rows, 5).Value = Grid.Item("GrBankBranch", i).Value
                .Cells(Rows, 6).Value = Val(Grid.Item(16, i).Value)
                lTotal = lTotal + Val(Grid.Item(16, i).Value)
                Rows = Rows + 1
            Next
            ' The total goes on the first free row. If no staff row qualifies, it lands in row 5
            ' with a total of 0.
            .Cells(Rows, 2).Value = "Total :"
            .Cells(Rows, 6).Value = lTotal

            .Range("A1:F1").Merge()
            .Range("A2:F2").Merge()
            ' -4108 is Excel's centre-alignment value, applied to the two merged title rows.
            .Range("A1:F2").HorizontalAlignment = -4108
            .Range("A1:F4").Font.Bold = True
            .Range("A" & Rows & ":F" & Rows).Font.Bold = True
            ' The two-decimal format covers the amount column from the first data row down to the
            ' total.
            .Range("F5:F" & Rows).NumberFormat = "0.00"
            .Columns("A").ColumnWidth = 6
            .Columns("B").ColumnWidth = 35
            .Columns("C").ColumnWidth = 22
            .Columns("D").ColumnWidth = 25
            .Columns("E").ColumnWidth = 20
            .Columns("F").ColumnWidth = 14
        End With

        FileName = "Belmevel Salary For " & Format(dtMonth.Value, "MMM-yyyy")
        ' The paths begin with "\", so the folders sit at the root of the current drive.
        If FSO.FolderExists("\EsTemp") = False Then
            FSO.CreateFolder("\EsTemp")
        End If
        If FSO.FolderExists("\EsTemp\Reports") = False Then
            FSO.CreateFolder("\EsTemp\Reports")
        End If
        ' Any earlier file of the same name is deleted so SaveAs finds no file of that name
        ' already there.
        If FSO.FileExists("\EsTemp\Reports\" & FileName & ".xlsx") = True Then
            FSO.DeleteFile("\EsTemp\Reports\" & FileName & ".xlsx")
        End If
        oBook.SaveAs("\EsTemp\Reports\" & FileName & ".xlsx")

        ' When SendMail is True the workbook is closed so the saved file can be attached;
        ' otherwise Excel is shown to the user with the sheet open.
        If SendMail = True Then
            oBook.Close("\EsTemp\Reports\" & FileName & ".xlsx")
        Else
            oExcel.Visible = True
        End If
        ' Only the references are released here; when Excel was made visible it stays open.
        oExcel = Nothing
        oBook = Nothing
        FSO = Nothing
        Exit Sub

ErrPart:
        Select Case Err().Number
            Case 53
                Resume Next
            Case Else
                MsgBox(Err().Description)
        End Select
    End Sub
End Class
