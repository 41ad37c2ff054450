Imports System.Data.SqlClient

''' <summary>
''' Lists the cash deposited into / withdrawn from bank vouchers (CV with a cash line) over a date
''' range and prints the chosen one through VoucherPrinting. PA lists the personal books, where the
''' cash account is 2354 instead of -500, as the contra entry writes them.
''' </summary>
Public Class frmCashDepositWithdrawnPrinting

    Private Sub frmCashDepositWithdrawnPrinting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = gServerDate
        dtpTo.Value = gServerDate
    End Sub

    ''' <summary>
    ''' One grid row per voucher. Cash debited means cash withdrawn from the bank, cash credited
    ''' means cash deposited; the bank is the account on the other line.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Dim lRd As SqlDataReader
        Dim lCashAcno As Long = IIf(chkPA.Checked, 2354, -500)
        Dim lKey As String = ""
        Dim i As Integer = -1

        Grid.Rows.Clear()
        gStrSql = "Select t.Vdt,t.Vno,t.Acno,t.Dc,t.Amt,isnull(t.Narr,'') as Narr,isnull(a.Name,'') as Name from Trn t left join Acm a on t.Slcd = a.Slcd and t.Acno = a.Code" &
                  " where t.Vtype = 'CV' and t.Slcd = @Slcd and t.Vdt between @From and @To order by t.Vdt,t.Vno,t.Srlno"
        lRd = ParamCommand(gStrSql, "@Slcd", IIf(chkPA.Checked, "PA", "GL"), "@From", dtpFrom.Value.Date, "@To", dtpTo.Value.Date).ExecuteReader
        While lRd.Read
            If lKey <> Format(lRd("Vdt"), "dd-MMM-yyyy") & "/" & lRd("Vno").ToString Then
                lKey = Format(lRd("Vdt"), "dd-MMM-yyyy") & "/" & lRd("Vno").ToString
                ' A voucher whose lines never touch cash is taken off again below.
                If i >= 0 Then
                    If Grid.Item(2, i).Value = "" Then Grid.Rows.RemoveAt(i)
                End If
                i = Grid.Rows.Add(Format(lRd("Vdt"), "dd-MMM-yyyy"), lRd("Vno"), "", "", "0.00", lRd("Narr").ToString)
            End If
            If lRd("Acno") = lCashAcno Then
                Grid.Item(2, i).Value = IIf(lRd("Dc").ToString = "Dr", "WITHDRAWN", "DEPOSITED")
                Grid.Item(4, i).Value = Format(lRd("Amt"), "#0.00")
            ElseIf Grid.Item(3, i).Value = "" Then
                Grid.Item(3, i).Value = lRd("Name").ToString
            End If
        End While
        lRd.Close()
        If i >= 0 Then
            If Grid.Item(2, i).Value = "" Then Grid.Rows.RemoveAt(i)
        End If
        Grid.Focus()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If Grid.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("Want to Print CV/" & Grid.Item(1, Grid.CurrentRow.Index).Value, MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        VoucherPrinting("CV", CDate(Grid.Item(0, Grid.CurrentRow.Index).Value), CLng(Grid.Item(1, Grid.CurrentRow.Index).Value), Val(Grid.Item(4, Grid.CurrentRow.Index).Value))
        Grid.Focus()
    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter, Keys.F7
                e.SuppressKeyPress = True
                btnPrint.PerformClick()
        End Select
    End Sub

    Private Sub dtpFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFrom.KeyDown, dtpTo.KeyDown, chkPA.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
