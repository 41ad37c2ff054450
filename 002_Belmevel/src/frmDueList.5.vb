Imports System.Data.SqlClient

Partial Public Class frmDueList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the party's open items from Sale1: bills not fully received as debits, receipts not
    ''' fully adjusted as credits, one party after another. Criteria is appended to the where clause
    ''' as given (Acm is "a", Sale1 "s"); mDtFrom, mDtTo and pDealerCode narrow it when set. With
    ''' pClearDues only cash challans are listed, for tagging.
    ''' </summary>
    Private Sub FillGrid()
        Dim lRd As SqlDataReader
        Dim i As Integer, lSrNo As Integer
        ' No party code can equal this sentinel, so the first row read always starts a new party
        ' block.
        Dim lOldCode As Long = Long.MinValue
        ' Running totals: lTotDr and lTotCr feed the summary labels, lTagged feeds the tagged
        ' label, and lMaxDr holds the largest single due, which becomes the debit print filter.
        Dim lDue, lTotDr, lTotCr, lTagged, lMaxDr, lClBal As Double
        Dim lDays, lMaxDays As Long
        Dim lCredit As Boolean

        ' An empty mSlcd defaults to "CL" and stays so for every later call on this form that uses
        ' mSlcd.
        If mSlcd = "" Then mSlcd = "CL"
        ' Runs before the select that reads a.ClosingBal, which fills the balance column.
        Call UpdateClosingBal(mSlcd, "", 0)

        ' Only vouchers with something open are read: BillAmt minus AmtRecd above zero and Status
        ' neither "C" nor "R". With pClearDues the type list is only "S0"; otherwise it holds
        ' bills, "S0", "DN" and the receipt types "RT" and "R0". The contact join takes the
        ' contact with Srlno 1.
        gStrSql = "Select s.Vtype,s.Vno,s.Vdt,s.Acno,isnull(s.BillAmt,0) as BillAmt,isnull(s.AmtRecd,0) as AmtRecd,isnull(s.Status,'') as Status," &
                  "isnull(s.FirstTrn,0) as FirstTrn,isnull(s.PisNo,0) as PisNo,isnull(s.Narr1,'') as Narr1,isnull(s.Narr2,'') as Narr2," &
                  "a.Code,a.Name,isnull(a.Address,'') as Address,isnull(a.Address1,'') as Address1,isnull(a.Address2,'') as Address2," &
                  "isnull(a.Telephone,'') as Telephone,isnull(a.Telephone1,'') as Telephone1,isnull(a.Email,'') as Email,a.RegDate,a.AMCDate,a.SrlUpto," &
                  "isnull(a.RemarksMsg,'') as RemarksMsg,isnull(a.RemarksUser,'') as RemarksUser,isnull(a.ClosingBal,0) as ClosingBal,isnull(a.MaxUser,'') as MaxUser,isnull(a.Type,'') as AType," &
                  "isnull(ar.Name,'') as AreaName,isnull(dl.Name,'') as DealerName,isnull(sm.Name,'') as SManName,isnull(ty.Name,'') as TypeName," &
                  "isnull(c.Name,'') as ContactName,isnull(c.Mobile,0) as Mobile" &
                  " from Sale1 s inner join Acm a on s.Slcd = a.Slcd and s.Acno = a.Code" &
                  " left join Area ar on a.Area = ar.Code left join Dealer dl on a.Dealer = dl.Code left join SMan sm on a.SMan = sm.Code left join Type ty on a.Package = ty.Code" &
                  " left join AcmContact c on c.Slcd = a.Slcd and c.Acno = a.Code and c.Srlno = 1" &
                  " where s.Slcd = @Slcd and s.Vtype in (" & IIf(pClearDues, "'S0'", "'SB','S0','DN','RT','R0'") & ")" &
                  " and isnull(s.BillAmt,0) - isnull(s.AmtRecd,0) > 0 and isnull(s.Status,'') <> 'C' and isnull(s.Status,'') <> 'R'"
        ' Each optional filter adds its condition only when set, but all four parameters are
        ' always passed to ParamCommand.
        If mDtFrom <> Date.MinValue Then gStrSql = gStrSql & " and s.Vdt >= @From"
        If mDtTo <> Date.MinValue Then gStrSql = gStrSql & " and s.Vdt <= @To"
        If pDealerCode <> 0 Then gStrSql = gStrSql & " and a.Dealer = @Dealer"
        ' mCriteria lands after the last condition and before order by, so it must be empty or
        ' begin with a connector such as " and". Ordering by name and then code keeps each party's
        ' vouchers together, oldest first.
        gStrSql = gStrSql & " " & mCriteria & " order by a.Name,a.Code,s.Vdt,s.Vtype,s.Vno"

        ' Setting 0 and then 1 drops the old rows and leaves one blank row for the loop to fill.
        Grid.RowCount = 0
        Grid.RowCount = 1
        ' An unset date (Date.MinValue) is out of the server's range, so it is never sent.
        lRd = ParamCommand(gStrSql, "@Slcd", mSlcd, "@From", IIf(mDtFrom = Date.MinValue, gServerDate, mDtFrom), "@To", IIf(mDtTo = Date.MinValue, gServerDate, mDtTo), "@Dealer", pDealerCode).ExecuteReader
        i = 0
        While lRd.Read
            With Grid
                ' The grid stays one row ahead: filling the last row adds another. After the loop
                ' RowCount is i + 1, and the final row is blank, with no GrCode or voucher number.
                If i = .RowCount - 1 Then .RowCount = .RowCount + 1
                ' Receipts are the party's credits; everything else is due from the party.
                lCredit = (lRd("Vtype").ToString = "RT" Or lRd("Vtype").ToString = "R0")
                ' Open amount of the voucher, e.g. a bill of 1000 with 400 received gives 600; the
                ' where clause keeps it above zero.
                lDue = lRd("BillAmt") - lRd("AmtRecd")
                ' Age in days up to the server date; a voucher dated ten days earlier shows 10.
                lDays = DateDiff(DateInterval.Day, CDate(lRd("Vdt")), gServerDate)
                ' The party's name, serial and ledger balance go on its first row only.
                If lRd("Code") <> lOldCode Then
                    lSrNo = lSrNo + 1
                    lOldCode = lRd("Code")
                    lClBal = lRd("ClosingBal")
                    .Item(0, i).Value = lSrNo
                    .Item(1, i).Value = lRd("Name").ToString
                    ' The sign picks the side, e.g. 2500 shows "2500.00 Dr" and -300 shows "300.00
                    ' Cr".
                    .Item(9, i).Value = Format(Math.Abs(lClBal), "#0.00") & IIf(lClBal >= 0, " Dr", " Cr")
                    .Item("CustFullName", i).Value = lRd("Name").ToString
                End If
                .Item(2, i).Value = lRd("AreaName").ToString
                .Item(3, i).Value = lRd("Vtype").ToString & "/" & lRd("Vno").ToString
                .Item(4, i).Value = Format(lRd("Vdt"), "dd-MMM-yyyy")
                .Item(5, i).Value = lDays
                ' Credits go in column 7 with two decimals and count as 0 in GrDebit, so an amount
                ' search never matches a receipt through GrDebit.
                If lCredit Then
                    .Item(7, i).Value = Format(lDue, "#0.00")
                    .Item("GrDebit", i).Value = "0"
                    lTotCr = lTotCr + lDue
                Else
                    ' Column 6 shows whole numbers with separators, e.g. 1234.5 as "1,235".
                    ' GrDebit keeps the plain "1235" because Val stops at the comma and would read
                    ' "1,235" as 1.
                    .Item(6, i).Value = Format(lDue, "#,###")
                    .Item("GrDebit", i).Value = Format(lDue, "#0")
                    lTotDr = lTotDr + lDue
                    If lDue > lMaxDr Then lMaxDr = lDue
                End If
                .Item(8, i).Value = Format(lRd("BillAmt"), "#0.00")
                ' Columns 10 to 14 hold the raw date, type, number, Slcd and party code that the
                ' find, export, ledger and adjustment code read back.
                .Item(10, i).Value = Format(lRd("Vdt"), "dd-MMM-yyyy")
                .Item(11, i).Value = lRd("Vtype").ToString
                .Item(12, i).Value = lRd("Vno")
                .Item(13, i).Value = mSlcd
                .Item(14, i).Value = lRd("Acno")
                ' CBool makes any nonzero FirstTrn show as "1".
                .Item(15, i).Value = IIf(CBool(lRd("FirstTrn")), "1", "0")
                .Item(16, i).Value = lRd("Address").ToString
                .Item(17, i).Value = lRd("Address1").ToString
                .Item(18, i).Value = lRd("Address2").ToString
                .Item(19, i).Value = lRd("Telephone").ToString
                .Item(20, i).Value = lRd("Telephone1").ToString
                .Item(21, i).Value = IIf(Val(lRd("Mobile").ToString) = 0, "", lRd("Mobile").ToString)
                .Item(22, i).Value = lRd("ContactName").ToString
                .Item(23, i).Value = If(IsDBNull(lRd("RegDate")), "", Format(lRd("RegDate"), "dd-MMM-yyyy"))
                .Item(24, i).Value = If(IsDBNull(lRd("AMCDate")), "", Format(lRd("AMCDate"), "dd-MMM-yyyy"))
                ' Dealer and salesman show as "Dealer / SMan". Without a salesman only the dealer
                ' name remains, and Trim leaves an empty cell when both are missing.
                .Item(25, i).Value = Trim(lRd("DealerName").ToString & IIf(lRd("SManName").ToString <> "", " / " & lRd("SManName").ToString, ""))
                .Item("GrSrlUpTo", i).Value = If(IsDBNull(lRd("SrlUpto")), "", Format(lRd("SrlUpto"), "dd-MMM-yyyy"))
                .Item("EMailID", i).Value = lRd("Email").ToString
                .Item("GrCode", i).Value = lRd("Code")
                .Item("GrRemarks", i).Value = lRd("RemarksMsg").ToString
                .Item("GrModule", i).Value = lRd("AType").ToString
                .Item("GrPartyName", i).Value = lRd("Name").ToString
                .Item("GrRemarksUser", i).Value = lRd("RemarksUser").ToString
                .Item("GrAmt", i).Value = Format(lRd("BillAmt"), "#0.00")
                .Item("GrNarr", i).Value = Trim(lRd("Narr1").ToString & " " & lRd("Narr2").ToString)
                ' Only a PisNo of exactly 1 gives "1"; the tag test below uses the same rule.
                .Item("PisNo", i).Value = IIf(Val(lRd("PisNo").ToString) = 1, "1", "0")
                .Item("Sale1Status", i).Value = lRd("Status").ToString
                .Item("ProjectType", i).Value = lRd("TypeName").ToString
                .Item("MaxUser", i).Value = lRd("MaxUser").ToString
                ' A challan already tagged as received shows the " #" mark, as tagging leaves it.
                If Not lCredit And Val(lRd("PisNo").ToString) = 1 Then
                    .Item(6, i).Value = Format(lDue, "#,###") & " #"
                    lTagged = lTagged + lDue
                End If
                If lCredit Then ChangeColColor(Grid, i, Color.Green)
                ' lMaxDays ends as the age of the oldest voucher listed.
                If lDays > lMaxDays Then lMaxDays = lDays
            End With
            i = i + 1
        End While
        lRd.Close()

        lblDebit.Text = Format(lTotDr, "#,##0.00")
        lblCredit.Text = Format(lTotCr, "#,##0.00")
        ' Net of both totals with its side, e.g. debits 5000 and credits 1200 give "3,800.00 Dr";
        ' equal totals show "0.00 Dr".
        lblDL.Text = Format(Math.Abs(lTotDr - lTotCr), "#,##0.00") & IIf(lTotDr >= lTotCr, " Dr", " Cr")
        ' With nothing tagged the label is left unchanged.
        If lTagged <> 0 Then lblTaggedAmt.Text = lTagged
        ' The print filters start wide enough to take every row listed.
        ESPLTBRows.Text = i
        ESPLTBDaysL.Text = lMaxDays
        ' Rounded up so the largest due still passes the filter, e.g. 1234.2 gives 1235.
        ESPLTBDebitL.Text = Math.Ceiling(lMaxDr)

        ' Row 0 always exists because RowCount was set to 1 before the read.
        Grid.CurrentCell = Grid.Item(1, 0)
    End Sub

    ''' <summary>
    ''' Shows the main unit when the party on the row (code LAcno) is a branch unit of another
    ''' customer.
    ''' </summary>
    Private Sub PickMainUnit(ByVal LAcno As Object)
        Dim lRd As SqlDataReader
        ' The label is hidden and emptied first, so a party with no main unit shows nothing.
        lblunit.Visible = False
        lblunit.Text = ""
        ' A blank or zero code, as on the trailing blank row, stops here.
        If Val(LAcno & "") = 0 Then Exit Sub
        ' Self-join: a is the row's party and m is the party in the same Slcd whose code equals
        ' a.Cunit. Parties with a Cunit of 0 or less return no row.
        lRd = ParamCommand("Select m.Name from Acm a inner join Acm m on a.Cunit = m.Code and m.Slcd = a.Slcd where a.Slcd = @Slcd and a.Code = @Code and a.Cunit > 0",
                           "@Slcd", mSlcd, "@Code", Val(LAcno & "")).ExecuteReader
        While lRd.Read
            lblunit.Text = "Main Unit : " & lRd("Name").ToString
            lblunit.Visible = True
        End While
        lRd.Close()
    End Sub

    ''' <summary>
    ''' Fills the detail labels for the customer in the current row's GrCode, with the count of its
    ''' call reports.
    ''' </summary>
    Private Sub pickmstdetails()
        Dim lRd As SqlDataReader
        Dim lCode As Long

        ' Every label is cleared first, so a row without a party code shows nothing left over from
        ' the previous selection.
        lbladd1.Text = "" : lbladd2.Text = "" : lbladd3.Text = ""
        lblRegdt.Text = "" : lblAMCdt.Text = "" : lblsrl.Text = ""
        lblDealer.Text = "" : lblContactPerson.Text = "" : lblTelephone.Text = ""
        lblRemark.Text = "" : lblMailID.Text = "" : lblCalls.Text = "" : lblNarr.Text = ""
        If Grid.CurrentRow Is Nothing Then Exit Sub
        ' The narration is set before the code check, so it appears even when the row has no party
        ' code.
        lblNarr.Text = Grid.Item("GrNarr", Grid.CurrentRow.Index).Value & ""
        lCode = Val(Grid.Item("GrCode", Grid.CurrentRow.Index).Value & "")
        ' A zero code, e.g. on the trailing blank row, leaves the other labels empty.
        If lCode = 0 Then Exit Sub

        gStrSql = "Select a.Address,a.Address1,a.Address2,a.Telephone,a.Telephone1,a.Email,a.RegDate,a.AMCDate,a.SrlUpto,isnull(a.RemarksMsg,'') as RemarksMsg,isnull(a.RemarksUser,'') as RemarksUser," &
                  "isnull(dl.Name,'') as DealerName,isnull(sm.Name,'') as SManName,isnull(c.Name,'') as ContactName,isnull(c.Mobile,0) as Mobile" &
                  " from Acm a left join Dealer dl on a.Dealer = dl.Code left join SMan sm on a.SMan = sm.Code" &
                  " left join AcmContact c on c.Slcd = a.Slcd and c.Acno = a.Code and c.Srlno = 1" &
                  " where a.Slcd = 'CL' and a.Code = @Code"
        lRd = ParamCommand(gStrSql, "@Code", lCode).ExecuteReader
        While lRd.Read
            lbladd1.Text = lRd("Address").ToString
            lbladd2.Text = lRd("Address1").ToString
            lbladd3.Text = lRd("Address2").ToString
            If Not IsDBNull(lRd("RegDate")) Then lblRegdt.Text = Format(lRd("RegDate"), "dd-MMM-yyyy")
            If Not IsDBNull(lRd("AMCDate")) Then lblAMCdt.Text = Format(lRd("AMCDate"), "dd-MMM-yyyy")
            If Not IsDBNull(lRd("SrlUpto")) Then lblsrl.Text = Format(lRd("SrlUpto"), "dd-MMM-yyyy")
            lblDealer.Text = Trim(lRd("DealerName").ToString & IIf(lRd("SManName").ToString <> "", " / " & lRd("SManName").ToString, ""))
            lblContactPerson.Text = lRd("ContactName").ToString
            ' The telephone, second telephone and mobile are joined with spaces, and the mobile is
            ' included only when it is nonzero.
            lblTelephone.Text = Trim(lRd("Telephone").ToString & " " & lRd("Telephone1").ToString & IIf(Val(lRd("Mobile").ToString) <> 0, " " & lRd("Mobile").ToString, ""))
            lblRemark.Text = Trim(lRd("RemarksMsg").ToString & " " & lRd("RemarksUser").ToString)
            lblMailID.Text = lRd("Email").ToString
        End While
        lRd.Close()
        ' Call reports are counted by party code alone.
        lblCalls.Text = "Calls : " & ParamCommand("Select count(*) from CallReport where Acno = @Code", "@Code", lCode).ExecuteScalar
    End Sub

End Class
