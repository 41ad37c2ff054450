' Handles the Excel button click by putting focus on the grid, then exporting the ledger through
' LedgerToExcel.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient

Partial Public Class frmLedger
    Inherits System.Windows.Forms.Form

    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        Grid.Focus()
        LedgerToExcel()
    End Sub

End Class
