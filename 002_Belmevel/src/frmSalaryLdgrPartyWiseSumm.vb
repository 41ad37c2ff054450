Imports System.Data.SqlClient

''' <summary>
''' The salary ledger's period staff by month, from the TempReportTable rows that
''' frmLedger.FillTempTable writes for this machine: one column per month, each cell the month's
''' net debit for that staff member.
''' </summary>
Public Class frmSalaryLdgrPartyWiseSumm

    Private Sub frmSalaryLdgrPartyWiseSumm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillGrid()
    End Sub

    ''' <summary>
    ''' Builds the whole grid from one query: it collects the distinct year-months for the columns,
    ''' then adds one row per staff key and adds each grouped amount into that row's month cell and
    ''' total.
    ''' </summary>
    Private Sub FillGrid()
        Dim lRd As SqlDataReader
        Dim lDt As New DataTable
        Dim lMonths As New List(Of Integer)
        Dim lRows As New Dictionary(Of String, Integer)
        Dim lKey As String
        Dim lMonth, i As Integer
        Dim lTotal As Double

        ' Rows are grouped down to one month per name, code pair and year-month, and they come
        ' back in name order, so grid rows are created in name order.
        gStrSql = "Select strField1 as Name,strField2 as Slcd,intField1 as Acno,intField2 as Yr,intField3 as Mth,sum(decField1 - decField2) as Amt from TempReportTable" &
                  " where SysMark = @SysMark and RepMark = @RepMark group by strField1,strField2,intField1,intField2,intField3 order by strField1,intField2,intField3"
        lRd = ParamCommand(gStrSql, "@SysMark", gMachineName & sysip, "@RepMark", "frmLedger").ExecuteReader
        lDt.Load(lRd)
        lRd.Close()

        For Each lRow As DataRow In lDt.Rows
            ' A year-month key of Yr * 100 + Mth sorts in date order as an integer; for example,
            ' year 2019 month 3 gives 201903, which sorts before 201911.
            lMonth = lRow("Yr") * 100 + lRow("Mth")
            If Not lMonths.Contains(lMonth) Then lMonths.Add(lMonth)
        Next
        lMonths.Sort()

        ' Column 0 is the name; the month columns follow in date order, then the total.
        Grid.Rows.Clear()
        ' Keeps only the first, designer-made name column, so a reload never stacks a second set
        ' of month columns.
        Do While Grid.Columns.Count > 1
            Grid.Columns.RemoveAt(1)
        Loop
        For Each lMonth In lMonths
            ' The column name "M" & key is how the cells are addressed below; the header rebuilds
            ' the date from the key, so 201903 becomes year 2019, month 3.
            i = Grid.Columns.Add("M" & lMonth, Format(DateSerial(lMonth \ 100, lMonth Mod 100, 1), "MMM-yy"))
            Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Grid.Columns(i).Width = 90
        Next
        i = Grid.Columns.Add("GrTotal", "Total")
        Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(i).Width = 110

        For Each lRow As DataRow In lDt.Rows
            lKey = lRow("Slcd").ToString & "/" & lRow("Acno").ToString
            ' A staff member is identified by Slcd/Acno, not by name, so two staff with the same
            ' name get separate rows; Rows.Add returns the new row's index, which is kept for
            ' later rows.
            If Not lRows.ContainsKey(lKey) Then lRows.Add(lKey, Grid.Rows.Add(lRow("Name").ToString))
            i = lRows(lKey)
            lMonth = lRow("Yr") * 100 + lRow("Mth")
            ' Val of an empty cell is 0, so the first amount starts the cell and any later row
            ' with the same key and month adds to it; cells hold two-decimal text.
            Grid.Item("M" & lMonth, i).Value = Format(Val(Grid.Item("M" & lMonth, i).Value) + lRow("Amt"), "#0.00")
            Grid.Item("GrTotal", i).Value = Format(Val(Grid.Item("GrTotal", i).Value) + lRow("Amt"), "#0.00")
            ' The sum of every amount, across all rows and months, goes to lblTotal.
            lTotal = lTotal + lRow("Amt")
        Next
        lblTotal.Text = Format(lTotal, "#0.00")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
