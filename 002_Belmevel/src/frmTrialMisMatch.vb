' Lists vouchers whose debit and credit totals differ. On load it clears this machine's rows in
' Tempreporttable, refills them with per-voucher totals from trn, drops balanced vouchers,
' attaches account names, then copies the rows into Grid.
Imports System.Data.SqlClient

Public Class frmTrialMisMatch
    Private Sub frmTrialMisMatch_Load(sender As Object, e As EventArgs) Handles Me.Load
        call pickmismatch()

    End Sub
    Private Sub pickmismatch()
        Dim Ro As Integer
        Dim RS As SqlDataReader
        ' The grid starts with 30 rows; the read loop adds rows only after reaching the last one.
        Grid.RowCount = 30
        Ro = 0
        ' Rows are keyed by machine name plus IP and this form's name, so clearing them stops an
        ' earlier load's rows from showing twice.
        gstrsql = "delete from tempreporttable where sysmark='" & gmachineName & sysip & "' and repmark='" & Me.Name & "'"
        Call executebca("B", gstrsql, 0)


        ' One row per vtype, vdt and vno, skipping cash 'Y' lines; intfield2 holds the Dr total
        ' and intfield3 the total of every other dc value.
        gstrsql = "insert into Tempreporttable(sysmark,repmark,strfield1,dtfield1,intfield1,intfield2,intfield3) select '" & gmachineName & sysip & "','" & Me.Name & "',vtype,vdt,vno,sum(case when dc='Dr' then amt else 0 end) as DrAmt, sum(case when dc<>'Dr' then amt else 0 end) as CrAmt from trn where cash <> 'Y' group by vtype,vdt,vno order by vdt,vtype,vno"
        Call executebca("", gstrsql, 0)
        ' Totals are compared after rounding to 2 places, so 100.004 Dr against 100.00 Cr counts
        ' as balanced and is removed.
        gstrsql = "Delete from Tempreporttable where round(intfield2,2)=Round(intfield3,2)"
        Call executebca("", gstrsql, 0)

        gstrsql = "update Tempreporttable set Tempreporttable.strfield2=sale1.slcd,Tempreporttable.intfield4=sale1.acno from sale1 inner join Tempreporttable on (sale1.vtype = Tempreporttable.strfield1 and sale1.vdt = Tempreporttable.dtfield1 and Tempreporttable.intfield1 = sale1.vno)  "
        Call executebca("", gstrsql, 0)

        ' The dc side copied here later decides which grid column shows the account name.
        gstrsql = "update Tempreporttable set tempreporttable.strfield3=acm.name,tempreporttable.strfield4=trn.dc from trn inner join Tempreporttable on (trn.vtype = Tempreporttable.strfield1 and trn.vdt = Tempreporttable.dtfield1 and Tempreporttable.intfield1 = trn.vno) inner join acm on (trn.slcd=acm.slcd and trn.acno=acm.code)  "
        Call executebca("C", gstrsql, 0)

        ' Style 103 gives dd/mm/yyyy dates, and types S0 and R0 are left out.
        gstrsql = "select convert(varchar(10),dtfield1,103) as vdate , strfield1 + ' / ' + convert(varchar(6),intfield1) as vtype,convert(decimal(12,2),intfield2) as dr,convert(decimal(12,2),intfield3) as cr, strfield3 as name, strfield4 as dc from Tempreporttable where strfield1<>'S0' and strfield1<>'R0' and sysmark='" & gmachineName & sysip & "' and repmark='" & Me.Name & "' order by dtfield1,strfield1,intfield1"
        RS = gClsDA.GetRecords(gstrsql)
        Do While RS.Read()
            If Ro = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1
            Grid.Item(0, Ro).Value = RS("vdate")
            Grid.Item(4, Ro).Value = Format(RS("dr"), "#0.00")
            Grid.Item(5, Ro).Value = Format(RS("cr"), "#0.00")
            Grid.Item(1, Ro).Value = RS("vtype")
            ' Dr names go to column 2, any other side to column 3.
            If RS("dc").ToString = "Dr" Then
                Grid.Item(2, Ro).Value = RS("name").ToString
            Else
                Grid.Item(3, Ro).Value = RS("name").ToString
            End If
            Ro = Ro + 1
        Loop
        RS.Close()
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Return Then
            SendKeys.Send("{tab}")
        End If
    End Sub

    Private Sub cmdclose_Click(sender As Object, e As EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
End Class
