Imports System.Data.SqlClient

''' <summary>
''' Lists the vouchers of one type over a date range and prints the chosen one through
''' VoucherPrinting.
''' </summary>
Public Class frmVoucherPrinting
    ''' <summary>
    ''' The type the grid was filled for, so changing the combo afterwards cannot print the wrong
    ''' voucher.
    ''' </summary>
    Dim mVtype As String

    ''' <summary>
    ''' The first two characters of each item are the voucher type code that btnShow reads; the
    ''' dates start at the server date, so a first Show lists that day's vouchers.
    ''' </summary>
    Private Sub frmVoucherPrinting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbVtype.Items.Clear()
        cmbVtype.Items.AddRange(New String() {"JV - Journal", "PV - Payment", "RV - Receipt", "CV - Contra"})
        cmbVtype.SelectedIndex = 0
        dtpFrom.Value = gServerDate
        dtpTo.Value = gServerDate
    End Sub

    ''' <summary>
    ''' One grid row per voucher: its debit total, the first account debited and its narration.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Dim lRd As SqlDataReader
        Dim lKey As String = ""
        Dim i As Integer = -1

        ' For example, "PV - Payment" gives "PV".
        mVtype = Microsoft.VisualBasic.Left(cmbVtype.Text, 2)
        Grid.Rows.Clear()
        gStrSql = "Select t.Vdt,t.Vno,t.Dc,t.Amt,isnull(t.Narr,'') as Narr,isnull(a.Name,'') as Name from Trn t left join Acm a on t.Slcd = a.Slcd and t.Acno = a.Code" &
                  " where t.Vtype = @Vtype and t.Vdt between @From and @To order by t.Vdt,t.Vno,t.Srlno"
        ' The range includes both end dates, and .Date drops any time of day from the pickers.
        lRd = ParamCommand(gStrSql, "@Vtype", mVtype, "@From", dtpFrom.Value.Date, "@To", dtpTo.Value.Date).ExecuteReader
        While lRd.Read
            ' Rows come ordered by date, number and serial, so the rows of one voucher arrive
            ' together; a new date/number key starts a new grid row, and i keeps pointing at it
            ' for the rows that follow.
            If lKey <> Format(lRd("Vdt"), "dd-MMM-yyyy") & "/" & lRd("Vno").ToString Then
                lKey = Format(lRd("Vdt"), "dd-MMM-yyyy") & "/" & lRd("Vno").ToString
                ' The narration comes from the voucher's first row, and the total column starts at
                ' 0.00.
                i = Grid.Rows.Add(Format(lRd("Vdt"), "dd-MMM-yyyy"), lRd("Vno"), "", "0.00", lRd("Narr").ToString)
            End If
            ' Only debit rows are summed: for example, Dr 60 and Dr 40 against Cr 100 show 100.00.
            ' The name column keeps the first debit whose account name is not blank.
            If lRd("Dc").ToString = "Dr" Then
                Grid.Item(3, i).Value = Format(Val(Grid.Item(3, i).Value) + lRd("Amt"), "#0.00")
                If Grid.Item(2, i).Value = "" Then Grid.Item(2, i).Value = lRd("Name").ToString
            End If
        End While
        lRd.Close()
        Grid.Focus()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' With no row selected, nothing is printed.
        If Grid.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("Want to Print " & mVtype & "/" & Grid.Item(1, Grid.CurrentRow.Index).Value, MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        ' The date goes back from its dd-MMM-yyyy text through CDate, and the debit total shown is
        ' passed as the amount.
        VoucherPrinting(mVtype, CDate(Grid.Item(0, Grid.CurrentRow.Index).Value), CLng(Grid.Item(1, Grid.CurrentRow.Index).Value), Val(Grid.Item(3, Grid.CurrentRow.Index).Value))
        Grid.Focus()
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter, Keys.F7
                ' Enter would otherwise also move the grid to the next row before printing.
                e.SuppressKeyPress = True
                btnPrint.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' Enter on either date picker or the type combo moves focus on, as Tab does.
    ''' </summary>
    Private Sub dtpFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFrom.KeyDown, dtpTo.KeyDown, cmbVtype.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
