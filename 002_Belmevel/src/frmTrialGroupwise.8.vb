Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient

Partial Public Class frmTrialGroupwise
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Give the grid focus before exporting it.
        Grid.Focus()
        Pro_PrintInExcel()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Grid.Focus()
        ' 13 is the Enter key code, so the selected row opens exactly as pressing Enter would.
        GridKeydown(13, False)
    End Sub

    Private Sub dtpFrom_ValueChanged(sender As Object, e As EventArgs) Handles dtpFrom.ValueChanged

    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' FromOK makes PickParties rebuild the balances for the dates; the print view is made
        ' again for them, and the dates stay locked until Exit opens them.
        lLvlIndex = 0 : LUnder = -1 : lPreUnder = -1
        FromOK = True
        PickParties()
        FromOK = False
        Pro_PrintAllLedger()
        dtpFrom.Enabled = False : dtpTo.Enabled = False
        gbPrint.Enabled = True
    End Sub

    Private Sub frmTrialGroupwise_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Back from a ledger opened on a row (mSetFoc), the grid keeps the focus.
        If mSetFoc = "Grid" Then Grid.Focus() Else dtpTo.Focus()
    End Sub
End Class
