Imports System.Data.SqlClient

Partial Public Class frmRepMonthlySalesSumm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the sale bills of the twelve months starting at dtpfrom's month to tempreporttable
    ''' (this machine's SysMark, RepMark = Name), keeping the bill types ticked in ChkListSb, the
    ''' classes ticked in ChklistNew and, with ChkPaymentRecd, only bills with an amount received.
    ''' The period's receipts and payments go to zzTmpReceipt and zzTmpPayment.
    ''' </summary>
    Private Sub FillTempTable()
        Dim lFrom As Date = New Date(dtpfrom.Value.Year, dtpfrom.Value.Month, 1)
        mDtTo = lFrom.AddMonths(12).AddDays(-1)
        dtpto.Value = mDtTo

        gStrSql = "Drop table zzTmpReceipt"
        ExecuteBCA("A", gStrSql, 0)
        gStrSql = "Drop table zzTmpPayment"
        ExecuteBCA("A", gStrSql, 0)

        ExecuteBCA("B", "", 0)
        ExecuteBCAWithParams("delete from tempreporttable where SysMark = @SysMark and RepMark = @RepMark", _
                          New SqlParameter("@SysMark", gMachineName & sysip), New SqlParameter("@RepMark", Name))
        ' dtfield1 bill date, decfield1 amount, decfield5 bill amount, decfield6 received, decfield7
        ' tax; strfield13 Sale or CS (S0), strfield11 the class New (a first or NEW bill), AMC or
        ' Oth., strfield18 the module (first narration line), strfield15-17 the other narration
        ' lines, strfield2 the area, strfield14 the SCA mark; the int/str pairs are type, salesman,
        ' dealer, state and city.
        ExecuteBCAWithParams("insert into tempreporttable(SysMark,RepMark,dtfield1,dtfield2,intfield1,strfield1,strfield3,intfield2," & _
                          "decfield1,decfield5,decfield6,decfield7,strfield13,strfield11,strfield18,strfield15,strfield16,strfield17,strfield2,strfield14," & _
                          "intfield4,strfield9,intfield5,strfield5,intfield6,strfield6,intfield7,strfield12,intfield10,strfield10) " & _
                          "select @SysMark,@RepMark,s.vdt,a.regdate,s.acno,a.name,s.vtype,s.vno," & _
                          "isnull(s.amt,0),isnull(s.billamt,0),isnull(s.amtrecd,0),isnull(s.taxamt,0)," & _
                          "case when s.vtype = 'S0' then 'CS' else 'Sale' end," & _
                          "case when s.firsttrn = 1 or s.status = 'NEW' then 'New' when s.status = 'AMC' then 'AMC' else 'Oth.' end,isnull(s.narr1,'')," & _
                          "isnull(s.narr2,''),isnull(s.narr3,''),isnull(s.narr4,''),isnull(ar.name,''),isnull(a.sca,'')," & _
                          "isnull(a.package,0),isnull(ty.name,''),isnull(s.sman,0),isnull(sm.name,''),isnull(s.dealer,0),isnull(d.name,'')," & _
                          "isnull(a.state,0),isnull(st.name,''),isnull(a.city,0),isnull(c.name,'') " & _
                          "from sale1 s inner join acm a on a.code = s.acno and a.slcd = s.slcd " & _
                          "left join type ty on ty.code = a.package left join sman sm on sm.code = s.sman " & _
                          "left join dealer d on d.code = s.dealer left join state st on st.code = a.state " & _
                          "left join city c on c.code = a.city left join area ar on ar.code = a.area " & _
                          "where s.vtype in (@SB,@S0) and s.vdt between @From and @To and isnull(s.status,'') <> 'C' " & _
                          "and (@PaymentRecd = 0 or isnull(s.amtrecd,0) <> 0)", _
                          New SqlParameter("@SysMark", gMachineName & sysip), New SqlParameter("@RepMark", Name), _
                          New SqlParameter("@SB", IIf(ChkListSb.GetItemChecked(0), "SB", "")), _
                          New SqlParameter("@S0", IIf(ChkListSb.GetItemChecked(1), "S0", "")), _
                          New SqlParameter("@From", lFrom), New SqlParameter("@To", mDtTo), _
                          New SqlParameter("@PaymentRecd", IIf(ChkPaymentRecd.Checked, 1, 0)))
        For i As Integer = 0 To ChklistNew.Items.Count - 1
            If ChklistNew.GetItemChecked(i) = False Then
                ExecuteBCAWithParams("delete from tempreporttable where SysMark = @SysMark and RepMark = @RepMark and strfield11 = @Class", _
                                  New SqlParameter("@SysMark", gMachineName & sysip), New SqlParameter("@RepMark", Name), _
                                  New SqlParameter("@Class", ChklistNew.Items(i).ToString))
            End If
        Next

        ' Receipts are the RT rows of sale1 paid in cash (C) or by cheque or NEFT (Q, N), without
        ' cancelled or returned ones. Rec orders the statuses: 1 Cheque, 2 Cash.
        ExecuteBCAWithParams("select s.vdt as Vdt,s.vno as Vno,s.acno as Acno,a.name as Name," & _
                          "case when s.mode = 'C' then 'Cash' else 'Cheque' end as Status,s.billamt as Amt," & _
                          "case when s.mode = 'C' then 2 else 1 end as Rec into zzTmpReceipt " & _
                          "from sale1 s left join acm a on a.code = s.acno and a.slcd = s.slcd " & _
                          "where s.vtype = 'RT' and s.mode in ('C','Q','N') and isnull(s.status,'') not in ('C','R') and s.vdt between @From and @To", _
                          New SqlParameter("@From", lFrom), New SqlParameter("@To", mDtTo))
        ' Payments are the debit rows of the PV vouchers: paid from cash (-500) is Cash, from another
        ' cash/bank book (gltype T) is Cheque, anything else Dr. Rec: 1 Cheque, 2 Cash, 3 Dr.
        ExecuteBCAWithParams("select t.vdt as Vdt,t.vno as Vno,t.acno as Acno,t.slcd as Slcd,a.name as Name,a.gltype as GLType," & _
                          "case when t.cracno = -500 then 'Cash' when b.gltype = 'T' then 'Cheque' else 'Dr' end as Status,t.amt as Amt," & _
                          "case when t.cracno = -500 then 2 when b.gltype = 'T' then 1 else 3 end as Rec into zzTmpPayment " & _
                          "from trn t left join acm a on a.code = t.acno and a.slcd = t.slcd " & _
                          "left join acm b on b.code = t.cracno and b.slcd = t.crslcd " & _
                          "where t.vtype = 'PV' and t.dc = 'Dr' and t.vdt between @From and @To", _
                          New SqlParameter("@From", lFrom), New SqlParameter("@To", mDtTo))
        ExecuteBCA("C", "", 0)
    End Sub

    ''' <summary>
    ''' Month-wise receipts of the period in GridRT, with the total and the cash deposited (CD) and
    ''' withdrawn (CW) between cash and bank 3170.
    ''' </summary>
    Private Sub FillGridRT()
        Dim RsTemp As DataSet
        gStrSql = "select month(Vdt) as mnum,datename(month,Vdt) as Month,COUNT(*) as Records,sum(Amt) as Amt from zzTmpReceipt " & _
                  "group by datename(month,Vdt),year(Vdt),month(Vdt) order by year(Vdt),month(Vdt)"
        RsTemp = gClsDA.GetRecordsGrid(gStrSql)
        lblTotRecpt.Text = Format(Val(RsTemp.Tables(0).Compute("sum(Amt)", "").ToString), "#,##0")
        If RsTemp.Tables(0).Rows.Count < 12 Then
            For n As Integer = RsTemp.Tables(0).Rows.Count To 11
                RsTemp.Tables(0).Rows.Add(RsTemp.Tables(0).NewRow)
            Next n
        End If
        GridRT.DataSource = RsTemp.Tables(0)
        InitGrid(GridRT)

        Dim lTable As New DataTable
        If db.State = ConnectionState.Closed Then Connect()
        Dim lCmd As New SqlCommand("select isnull(sum(case when DC = 'Dr' then amt else 0 end),0) as CD,isnull(sum(case when DC = 'Cr' then amt else 0 end),0) as CW " & _
                                   "from trn where vtype = 'CV' and acno = 3170 and cracno = -500 and vdt between @From and @To", db)
        lCmd.Parameters.Add(New SqlParameter("@From", New Date(dtpfrom.Value.Year, dtpfrom.Value.Month, 1)))
        lCmd.Parameters.Add(New SqlParameter("@To", mDtTo))
        Dim lDA As New SqlDataAdapter(lCmd)
        lDA.Fill(lTable)
        mTotCD = Val(lTable.Rows(0)("CD").ToString)
        mTotCW = Val(lTable.Rows(0)("CW").ToString)
        lblCD.Text = Format(mTotCD, "#,##0")
        lblCW.Text = Format(mTotCW, "#,##0")
    End Sub

    ''' <summary>
    ''' Month-wise payments of the period in GridPT, with the total.
    ''' </summary>
    Private Sub FillGridPT()
        Dim RsTemp As DataSet
        gStrSql = "select month(Vdt) as mnum,datename(month,Vdt) as Month,COUNT(*) as Records,sum(Amt) as Amt from zzTmpPayment " & _
                  "group by datename(month,Vdt),year(Vdt),month(Vdt) order by year(Vdt),month(Vdt)"
        RsTemp = gClsDA.GetRecordsGrid(gStrSql)
        lblTotPaymt.Text = Format(Val(RsTemp.Tables(0).Compute("sum(Amt)", "").ToString), "#,##0")
        If RsTemp.Tables(0).Rows.Count < 12 Then
            For n As Integer = RsTemp.Tables(0).Rows.Count To 11
                RsTemp.Tables(0).Rows.Add(RsTemp.Tables(0).NewRow)
            Next n
        End If
        GridPT.DataSource = RsTemp.Tables(0)
        InitGrid(GridPT)
    End Sub

    ''' <summary>
    ''' Writes the twelve months of the period, starting at dtpfrom's month, down the grid's rows:
    ''' the month number in lIntCol and its name in lNameCol.
    ''' </summary>
    Private Sub FillMonth(ByVal lGrid As DataGridView, ByVal lIntCol As String, ByVal lNameCol As String)
        Dim lMonth As Date = New Date(dtpfrom.Value.Year, dtpfrom.Value.Month, 1)
        For i As Integer = 0 To Math.Min(11, lGrid.RowCount - 1)
            lGrid.Item(lIntCol, i).Value = lMonth.AddMonths(i).Month
            lGrid.Item(lNameCol, i).Value = MonthName(lMonth.AddMonths(i).Month)
        Next
    End Sub
End Class
