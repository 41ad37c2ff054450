Imports System.Data.SqlClient

''' <summary>
''' History of one voucher, opened from a ledger row (F5): its Trn rows, the Adjustment rows that
''' settle it or that it settles, and its Sale1 row when it is a bill or receipt.
''' </summary>
Public Class frmViewHistory

    ''' <summary>
    ''' Clears every label and grid first, so no part of the last voucher stays on screen. It then
    ''' reads the party name, the Trn lines, the Adjustment rows and the Sale1 row, all keyed on the
    ''' voucher's type, date and number.
    ''' </summary>
    Public Sub getbillno(ByVal LVno As Long, ByVal LVtype As String, ByVal LVdt As Date, ByVal LAmount As Double, ByVal LSlcd As String, ByVal LAcno As Long)
        Dim lRd As SqlDataReader
        Dim lNarr As String = ""
        Dim i As Integer

        lblVoucher.Text = LVtype & "/" & LVno & "    Dated : " & Format(LVdt, "dd-MMM-yyyy")
        lblAmount.Text = "Amount : " & Format(LAmount, "#0.00")
        lblParty.Text = ""
        lblBill.Text = ""
        txtNarr.Text = ""
        GridTrn.Rows.Clear()
        GridAdj.Rows.Clear()
        ' The empty row after the ledger's last entry has no voucher to show.
        If LVtype = "" Then Exit Sub

        ' When no account matches, the party label stays blank; when several match, the last name
        ' read wins.
        lRd = ParamCommand("Select Name from Acm where Slcd = @Slcd and Code = @Code", "@Slcd", LSlcd, "@Code", LAcno).ExecuteReader
        While lRd.Read
            lblParty.Text = lRd("Name").ToString
        End While
        lRd.Close()

        ' The left join keeps Trn lines whose account is not in Acm; they show with an empty name,
        ' in Srlno order.
        gStrSql = "Select t.Dc,t.Amt,isnull(t.Narr,'') as Narr,t.Passdt,isnull(t.Cash,'') as Cash,isnull(a.Name,'') as Name from Trn t left join Acm a on t.Slcd = a.Slcd and t.Acno = a.Code" &
                  " where t.Vtype = @Vtype and t.Vdt = @Vdt and t.Vno = @Vno order by t.Srlno"
        lRd = ParamCommand(gStrSql, "@Vtype", LVtype, "@Vdt", LVdt, "@Vno", LVno).ExecuteReader
        While lRd.Read
            ' A 'Dr' line fills the debit column, and anything else fills the credit column; cash
            ' lines get a " (Cash)" suffix, and a null Passdt shows blank.
            i = GridTrn.Rows.Add(lRd("Name").ToString & IIf(lRd("Cash").ToString = "Y", " (Cash)", ""),
                                 IIf(lRd("Dc").ToString = "Dr", Format(lRd("Amt"), "#0.00"), ""),
                                 IIf(lRd("Dc").ToString = "Dr", "", Format(lRd("Amt"), "#0.00")),
                                 lRd("Narr").ToString,
                                 If(IsDBNull(lRd("Passdt")), "", Format(lRd("Passdt"), "dd-MMM-yyyy")))
        End While
        lRd.Close()

        ' Both directions: receipts adjusted against this bill, and bills this receipt settled.
        gStrSql = "Select j.Vtype,j.Vno,j.Vdt,j.AVtype,j.AVno,j.AVdt,j.Amt,isnull(j.Status,'') as Status,isnull(a.Name,'') as Name from Adjustment j left join Acm a on j.Slcd = a.Slcd and j.Acno = a.Code" &
                  " where (j.Vtype = @Vtype and j.Vdt = @Vdt and j.Vno = @Vno) or (j.AVtype = @Vtype and j.AVdt = @Vdt and j.AVno = @Vno) order by j.Vdt,j.Vtype,j.Vno"
        lRd = ParamCommand(gStrSql, "@Vtype", LVtype, "@Vdt", LVdt, "@Vno", LVno).ExecuteReader
        While lRd.Read
            ' Each row shows the settling voucher, then the voucher it settles with its date, the
            ' amount, the status and the party.
            GridAdj.Rows.Add(Format(lRd("Vdt"), "dd-MMM-yyyy"), lRd("Vtype").ToString & "/" & lRd("Vno").ToString,
                             lRd("AVtype").ToString & "/" & lRd("AVno").ToString, Format(lRd("AVdt"), "dd-MMM-yyyy"),
                             Format(lRd("Amt"), "#0.00"), lRd("Status").ToString, lRd("Name").ToString)
        End While
        lRd.Close()

        ' Select * is read by name below, so Sale1 must keep BillAmt, AmtRecd, Status, GSTVno,
        ' ChqNo, InvName and Narr1 to Narr10.
        lRd = ParamCommand("Select * from Sale1 where Vtype = @Vtype and Vdt = @Vdt and Vno = @Vno", "@Vtype", LVtype, "@Vdt", LVdt, "@Vno", LVno).ExecuteReader
        While lRd.Read
            ' The balance is BillAmt minus AmtRecd, so 1000 and 400 give 600; Val of a null's
            ' empty text is 0.
            lblBill.Text = "Amount : " & Format(Val(lRd("BillAmt").ToString), "#0.00") &
                           "    Recd./Adjusted : " & Format(Val(lRd("AmtRecd").ToString), "#0.00") &
                           "    Balance : " & Format(Val(lRd("BillAmt").ToString) - Val(lRd("AmtRecd").ToString), "#0.00") &
                           IIf(lRd("Status").ToString <> "", "    Status : " & lRd("Status").ToString, "") &
                           IIf(lRd("GSTVno").ToString <> "", "    " & lRd("GSTVno").ToString, "") &
                           IIf(lRd("ChqNo").ToString <> "", "    Chq. : " & lRd("ChqNo").ToString, "")
            ' The narration is InvName first, then each non-empty Narr1 to Narr10, one per line.
            If lRd("InvName").ToString <> "" Then lNarr = lRd("InvName").ToString & vbCrLf
            For i = 1 To 10
                If lRd("Narr" & i).ToString <> "" Then lNarr = lNarr & lRd("Narr" & i).ToString & vbCrLf
            Next
        End While
        lRd.Close()
        ' The narration is left blank when the voucher has no Sale1 row.
        txtNarr.Text = lNarr
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
