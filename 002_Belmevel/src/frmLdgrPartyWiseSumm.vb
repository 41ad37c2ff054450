Imports System.Data.SqlClient

''' <summary>
''' Party-wise totals of the open ledger's period, from the TempReportTable rows that
''' frmLedger.FillTempTable writes for this machine. The ledger sets the opening balance labels
''' before showing the form.
''' </summary>
Public Class frmLdgrPartyWiseSumm

    ''' <summary>
    ''' Loads by filling the grid: FillGrid merges each party's monthly TempReportTable rows into
    ''' one row with its net balance, then adds the period totals to the opening labels to give the
    ''' closing balance.
    ''' </summary>
    Private Sub frmLdgrPartyWiseSumm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillGrid()
    End Sub

    Private Sub FillGrid()
        Dim lRd As SqlDataReader
        Dim lDr, lCr, lBal As Double

        Grid.Rows.Clear()
        gStrSql = "Select strField1 as Name,strField2 as Slcd,intField1 as Acno,sum(decField1) as Dr,sum(decField2) as Cr from TempReportTable" &
                  " where SysMark = @SysMark and RepMark = @RepMark group by strField1,strField2,intField1 order by strField1"
        ' Only rows the ledger wrote from this machine are read; with none, the grid stays empty
        ' and both totals show 0.00.
        lRd = ParamCommand(gStrSql, "@SysMark", gMachineName & sysip, "@RepMark", "frmLedger").ExecuteReader
        While lRd.Read
            ' Dr 500 and Cr 800 give -300, shown as "300.00 Cr"; a zero net shows " Dr".
            lBal = lRd("Dr") - lRd("Cr")
            Grid.Rows.Add(lRd("Name").ToString, Format(lRd("Dr"), "#0.00"), Format(lRd("Cr"), "#0.00"),
                          Format(Math.Abs(lBal), "#0.00") & IIf(lBal >= 0, " Dr", " Cr"), lRd("Slcd").ToString, lRd("Acno"))
            lDr = lDr + lRd("Dr")
            lCr = lCr + lRd("Cr")
        End While
        lRd.Close()

        lblDebitTot.Text = Format(lDr, "#0.00")
        lblCreditTot.Text = Format(lCr, "#0.00")
        ' Opening Dr 100 with period Dr 500 and Cr 800 gives -200, so the debit closing shows 0.00
        ' and the credit closing 200.00.
        lBal = Val(lblDebitOp.Text) - Val(lblCropBal.Text) + lDr - lCr
        lblDebitCl.Text = Format(IIf(lBal > 0, lBal, 0), "#0.00")
        lblCreditCl.Text = Format(IIf(lBal < 0, Math.Abs(lBal), 0), "#0.00")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
