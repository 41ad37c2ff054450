Imports System
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Net.Http

Partial Public Class frmCallReportHistory
    Inherits System.Windows.Forms.Form

#Region "Processing Invoice"

    ' This validates the remote server certificate
    Public Shared Function ValidateRemoteCertificate(ByVal sender As Object, ByVal certificate As System.Security.Cryptography.X509Certificates.X509Certificate, ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain, ByVal sslPolicyErrors As System.Net.Security.SslPolicyErrors) As [Boolean]
        ' Returns True only when no SSL policy error is reported, so any name mismatch, chain
        ' error or missing certificate makes it reject the connection.
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function

#End Region

    ''' <summary>
    ''' Both grids get the same Verdana 10 body font and bold Verdana headers in yellow on maroon.
    ''' </summary>
    Private Sub SetGrid()
        Me.Grid.DefaultCellStyle.Font = New Font("Verdana", 10)
        Me.Grid.ColumnHeadersDefaultCellStyle.Font = New Font("Verdana", 10, FontStyle.Bold)
        Me.Grid.ColumnHeadersDefaultCellStyle.BackColor = Color.Maroon
        Me.Grid.ColumnHeadersDefaultCellStyle.ForeColor = Color.Yellow
        Me.Grid.ForeColor = Color.Black

        ' Only this grid gets a custom selection style, black text on moccasin.
        Me.GridUnattndCalls.DefaultCellStyle.SelectionBackColor = Color.Moccasin
        Me.GridUnattndCalls.DefaultCellStyle.SelectionForeColor = Color.Black
        Me.GridUnattndCalls.DefaultCellStyle.Font = New Font("Verdana", 10)
        Me.GridUnattndCalls.ColumnHeadersDefaultCellStyle.Font = New Font("Verdana", 10, FontStyle.Bold)
        Me.GridUnattndCalls.ColumnHeadersDefaultCellStyle.BackColor = Color.Maroon
        Me.GridUnattndCalls.ColumnHeadersDefaultCellStyle.ForeColor = Color.Yellow
        Me.GridUnattndCalls.ForeColor = Color.Black

    End Sub

End Class
