Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient

Partial Public Class frmTrialGroupwise
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        ' Give the grid focus before exporting it.
        Grid.Focus()
        Pro_PrintInExcel()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Grid.Focus()
        ' 13 is the Enter key code, so the selected row opens exactly as pressing Enter would.
        GridKeydown(13, False)
    End Sub

    Private Sub dtpFrom_ValueChanged(sender As Object, e As EventArgs)

    End Sub
End Class
