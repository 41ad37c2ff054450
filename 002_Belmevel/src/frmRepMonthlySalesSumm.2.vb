' Builds a monthly sales summary form that reads the rows this machine and form have staged in
' tempreporttable and the zzTmpReceipt and zzTmpPayment tables, and shows them as totals and
' type-wise grids. On load it sets the start date and the checklist defaults. Fixed-size panels
' lay out detail, receipt and payment views, and InitGrid styles any grid once its data is bound.
' Exit steps back through the open panels one at a time, and drops both temporary tables only when
' none is left open.
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmRepMonthlySalesSumm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With company alias "SH", the first three ChklistNew items and only the first ChkListSb item
    ''' are checked, so ChklistNew needs at least three items. Otherwise ChklistNew item 2 is left
    ''' as it is and both ChkListSb items are checked.
    ''' </summary>
    Private Sub setchklb()
        If gCompAlias = "SH" Then
            ChklistNew.SetItemChecked(0, True)
            ChklistNew.SetItemChecked(1, True)
            ChklistNew.SetItemChecked(2, True)
            ChkListSb.SetItemChecked(0, True)
            ChkListSb.SetItemChecked(1, False)
        Else
            ChklistNew.SetItemChecked(0, True)
            ChklistNew.SetItemChecked(1, False)
            ChkListSb.SetItemChecked(0, True)
            ChkListSb.SetItemChecked(1, True)
        End If
    End Sub
    Private Sub frmRepMonthlySalesSumm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The string "01-Apr-" plus the year FinancialYear returns for the server date is
        ' converted to a date, so the range starts on 1 April of that year.
        dtpfrom.Value = "01-Apr-" & FinancialYear(gServerDate)
        setchklb()
        rdType.Checked = True
    End Sub


    ''' <summary>
    ''' Panels are tested in a fixed order and only the first visible one is hidden, so each click
    ''' closes one layer. The temporary tables are dropped and the form closed only once no panel is
    ''' showing.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If gbBankWise.Visible = True Then
            gbBankWise.Visible = False
            GridDetRT.Focus()
        ElseIf gbMonthlySumm.Visible = True Then
            gbMonthlySumm.Visible = False
            GridGltype.Focus()
        ElseIf gbDet.Visible = True Then
            gbDet.Visible = False
        ElseIf gbdetRT.Visible = True Then
            gbdetRT.Visible = False
        ElseIf gbDetPT.Visible = True Then
            gbDetPT.Visible = False
        ElseIf gbSumm.Visible = True Then
            gbSumm.Visible = False

        Else
            ' Both drops run before Me.Close, so the staged receipt and payment tables do not
            ' outlive the form.
            gStrSql = "Drop table zzTmpReceipt"
            ExecuteBCA("A", gStrSql, 0)
            gStrSql = "Drop table zzTmpPayment"
            ExecuteBCA("A", gStrSql, 0)
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Fixed pixel layout for the detail panel. The date grid sits on the left at width 230, and
    ''' the main grid starts at x 245. Totals and four narration labels fill the strip below the
    ''' grids, starting at y 665.
    ''' </summary>
    Private Sub SetgbDetSize()
        gbDet.Width = 1248
        gbDet.Height = 769
        gbDet.Location = New Point(9, 9)
        Grid.Height = 640
        Grid.Width = 995
        Grid.Left = 245
        GridDate.Left = 10
        GridDate.Height = 710
        GridDate.Width = 230

        GridTotal.Height = 70
        GridTotal.Width = 400
        GridTotal.Left = 825
        GridTotal.Top = 665
        Label8.Visible = True
        lblTotDet.Visible = True
        lblTotRcvd.Visible = True
        lblTotBal.Visible = True
        lblTotRec.Visible = True

        Label8.Location = New Point(800, 740)
        lblTotDet.Location = New Point(915, 740)
        lblTotRcvd.Location = New Point(1015, 740)
        lblTotBal.Location = New Point(1115, 740)
        ' lblTotRec is placed at the same point as Label8.
        lblTotRec.Location = New Point(800, 740)

        lblNarr1.Width = 540
        lblNarr2.Width = 540
        lblNarr3.Width = 540
        lblNarr4.Width = 540

        lblNarr1.Height = 20
        lblNarr2.Height = 20
        lblNarr3.Height = 20
        lblNarr4.Height = 20

        lblNarr1.Location = New Point(250, 665)
        lblNarr2.Location = New Point(250, 690)
        lblNarr3.Location = New Point(250, 715)
        lblNarr4.Location = New Point(250, 740)
    End Sub
    Private Sub SetgbDetRTSize()
        gbdetRT.Width = 680
        gbdetRT.Height = 768
        gbdetRT.Location = New Point(321, 12)
        GridDetRT.Height = 715
        GridDetRT.Width = 665

        Label9.Visible = True
        lblTotDet1.Visible = True
        Label9.Location = New Point(485, 740)
        lblTotDet1.Location = New Point(540, 740)
        btnExitgbRT.Top = 738
        btnExitgbRT.Left = 420
        btndetRTSumm.Top = 738
        btndetRTSumm.Left = 10
    End Sub
    Private Sub SetgbDetPTSize()
        gbDetPT.Width = 680
        gbDetPT.Height = 768
        gbDetPT.Location = New Point(321, 12)
        GridGltype.Height = 160
        GridGltype.Width = 665
        GridDetPT.Height = 555
        GridDetPT.Width = 665
        GridDetPT.Top = 180

        Label25.Visible = True
        lblTotDet2.Visible = True
        Label25.Location = New Point(485, 740)
        lblTotDet2.Location = New Point(540, 740)
        btnMonthlySumm.Top = 738
        btnExitgb.Top = 738
        btnExitgb.Left = 420

    End Sub
    ''' <summary>
    ''' One handler serves the date pickers and all three checklists, so each of them passes its key
    ''' events to Checkkeyvalue.
    ''' </summary>
    Private Sub dtpfrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpfrom.KeyDown, chkListsumm.KeyDown, ChkListSb.KeyDown, dtpto.KeyDown, ChklistNew.KeyDown
        Checkkeyvalue(e)
    End Sub
    ''' <summary>
    ''' Expects the columns laid out as in this form's queries: a blank column 0 (hidden), type in
    ''' 1, record count in 2 and amount in 3. GridMonth must also have columns 4 and 5, which are
    ''' hidden. It must be called after DataSource is set, because it indexes Columns.
    ''' </summary>
    Private Sub InitGrid(ByVal lGrid As DataGridView)
        lGrid.ColumnHeadersDefaultCellStyle.Font = New Font("Times New Roman", 12, FontStyle.Bold)
        lGrid.ColumnHeadersDefaultCellStyle.BackColor = Color.Maroon
        lGrid.ColumnHeadersDefaultCellStyle.ForeColor = Color.White
        If lGrid.Name <> "GridVtype" Or lGrid.Name <> "GridVtypePT" Or lGrid.Name <> "GridVtypeRT" Then

            lGrid.DefaultCellStyle.SelectionBackColor = Color.Pink
        End If
        lGrid.DefaultCellStyle.SelectionForeColor = Color.Black
        lGrid.RowsDefaultCellStyle.Font = New Font("Verdana", 10, FontStyle.Bold)
        lGrid.Columns(0).Visible = False
        If lGrid.Name = "GridMonth" Then
            lGrid.Columns(4).Visible = False
            lGrid.Columns(5).Visible = False
        End If
        ' The listed type and month grids get a wider name column (240) and a narrower amount
        ' column (100) than other grids (220 and 110).
        If lGrid.Name = "GridDetails2" Or lGrid.Name = "GridMonth" Or lGrid.Name = "GridVtype" Or lGrid.Name = "GridRT" Or lGrid.Name = "GridPT" Or lGrid.Name = "GridVtypePT" Or lGrid.Name = "GridVtypeRT" Then
            lGrid.Columns(3).Width = 100
            lGrid.Columns(1).Width = 240
        Else
            lGrid.Columns(3).Width = 110
            lGrid.Columns(1).Width = 220
        End If

        lGrid.Columns(2).Width = 70
        lGrid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        lGrid.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

        lGrid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        lGrid.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

        lGrid.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        lGrid.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        lGrid.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable

        ' The type-wise grids hide their headers and take a panel colour: MistyRose for receipts,
        ' LightCyan for payments, and white selection for the sales grid.
        If lGrid.Name = "GridVtype" Or lGrid.Name = "GridVtypePT" Or lGrid.Name = "GridVtypeRT" Then
            lGrid.ColumnHeadersVisible = False
            If lGrid.Name = "GridVtype" Then
                lGrid.DefaultCellStyle.SelectionBackColor = Color.White
            ElseIf lGrid.Name = "GridVtypeRT" Then
                lGrid.DefaultCellStyle.SelectionBackColor = Color.MistyRose
                lGrid.RowsDefaultCellStyle.BackColor = Color.MistyRose
            ElseIf lGrid.Name = "GridVtypePT" Then
                lGrid.DefaultCellStyle.SelectionBackColor = Color.LightCyan
                lGrid.RowsDefaultCellStyle.BackColor = Color.LightCyan
            End If
        End If
        If lGrid.Name = "GridMonth" Then
        ElseIf lGrid.Name = "GridRT" Then
            lGrid.RowsDefaultCellStyle.BackColor = Color.MistyRose
        ElseIf lGrid.Name = "GridPT" Then
            lGrid.RowsDefaultCellStyle.BackColor = Color.LightCyan

        End If
        ' N0 shows amounts with group separators and no decimals, so 45000.6 is shown as "45,001".
        lGrid.Columns(3).DefaultCellStyle.Format = "N0"
    End Sub
    ''' <summary>
    ''' Groups this machine's and this form's staged rows by type, then uses DataTable.Compute to
    ''' pick out the 'Sale' and 'CS' groups. Compute returns DBNull when no row matches, and that is
    ''' turned into 0. With an empty result the totals stay at their default of 0. For example, Sale
    ''' with 12 rows and 45000, and CS with 3 rows and 1500, give "45,000", 12, "1,500" and 3.
    ''' </summary>
    Private Sub FillSaleTotals()
        Dim DSDrCr As DataSet
        Dim ChkTotAmt As Double
        Dim ChkTotRec As Integer
        Dim CSTotAmt As Double
        Dim CSTotRec As Integer
        ' SysMark joins the machine name and sysip, so concurrent users sharing tempreporttable
        ' see only their own rows.
        gStrSql = "select '',strfield13 as vtype,COUNT(*) as Records,sum(DecField5) as Amt from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & "' group by strfield13 order by strfield13 desc"
        DSDrCr = gClsDA.GetRecordsGrid(gStrSql)
        If DSDrCr.Tables(0).Rows.Count <> 0 Then
            ChkTotAmt = IIf(IsDBNull(DSDrCr.Tables(0).Compute("sum(Amt)", " vtype = 'Sale'")), 0, DSDrCr.Tables(0).Compute("sum(Amt)", " vtype = 'Sale'"))
            ChkTotRec = IIf(IsDBNull(DSDrCr.Tables(0).Compute("sum(Records)", "vtype = 'Sale'")), 0, DSDrCr.Tables(0).Compute("sum(Records)", "vtype = 'Sale'"))
            CSTotAmt = IIf(IsDBNull(DSDrCr.Tables(0).Compute("sum(Amt)", "vtype = 'CS'")), 0, DSDrCr.Tables(0).Compute("sum(Amt)", "vtype = 'CS'"))
            CSTotRec = IIf(IsDBNull(DSDrCr.Tables(0).Compute("sum(Records)", "vtype = 'CS'")), 0, DSDrCr.Tables(0).Compute("sum(Records)", "vtype = 'CS'"))
        End If
        lblTotAmtSale.Text = Format(ChkTotAmt, "#,##0")
        lblTotRecSale.Text = ChkTotRec
        lblTotAmtCS.Text = Format(CSTotAmt, "#,##0")
        lblTotRecCS.Text = CSTotRec
    End Sub
    ''' <summary>
    ''' Reads the grouped receipt and payment tables and sums the amounts by status with Compute.
    ''' The sums are Cheque and Cash for receipts, plus Dr for payments. A status with no rows shows
    ''' as 0.
    ''' </summary>
    Private Sub FillRTPTtotals()
        Dim DSDrCr As DataSet
        Dim ChkTotAmt As Double
        Dim CashTotAmt As Double
        Dim PayChkTotAmt As Double
        Dim PayCashTotAmt As Double
        Dim OpTotAmt As Double
        gStrSql = "select status,COUNT(*) as records,SUM(amt) as amt from zzTmpReceipt group by status,Rec order by Rec"
        DSDrCr = gClsDA.GetRecordsGrid(gStrSql)
        If DSDrCr.Tables(0).Rows.Count <> 0 Then
            ChkTotAmt = IIf(IsDBNull(DSDrCr.Tables(0).Compute("sum(Amt)", " status = 'Cheque'")), 0, DSDrCr.Tables(0).Compute("sum(Amt)", " status = 'Cheque'"))
            CashTotAmt = IIf(IsDBNull(DSDrCr.Tables(0).Compute("sum(amt)", "status = 'Cash'")), 0, DSDrCr.Tables(0).Compute("sum(amt)", "status = 'Cash'"))
        End If
        lblTotRecptChq.Text = Format(ChkTotAmt, "#,##0")
        lblTotRecptCash.Text = Format(CashTotAmt, "#,##0")

        DSDrCr = Nothing
        gStrSql = "select status,COUNT(*) as records,SUM(amt) as amt from zzTmpPayment group by status,Rec order by Rec"
        DSDrCr = gClsDA.GetRecordsGrid(gStrSql)
        If DSDrCr.Tables(0).Rows.Count <> 0 Then
            PayChkTotAmt = IIf(IsDBNull(DSDrCr.Tables(0).Compute("sum(Amt)", " status = 'Cheque'")), 0, DSDrCr.Tables(0).Compute("sum(Amt)", " status = 'Cheque'"))
            PayCashTotAmt = IIf(IsDBNull(DSDrCr.Tables(0).Compute("sum(amt)", "status = 'Cash'")), 0, DSDrCr.Tables(0).Compute("sum(amt)", "status = 'Cash'"))
            OpTotAmt = IIf(IsDBNull(DSDrCr.Tables(0).Compute("sum(amt)", "status = 'Dr'")), 0, DSDrCr.Tables(0).Compute("sum(amt)", "status = 'Dr'"))

        End If
        lblTotPaymtChq.Text = Format(PayChkTotAmt, "#,##0")
        lblTotPaymtCash.Text = Format(PayCashTotAmt, "#,##0")
        lblTotPaymtDr.Text = Format(OpTotAmt, "#,##0")
    End Sub
    ''' <summary>
    ''' Same type-wise grouping as FillSaleTotals, limited to rows whose dtfield1 falls in month
    ''' number lmonth, in any year present in the table.
    ''' </summary>
    Private Sub FillGridVtype(ByVal lmonth As Integer)
        Dim DsMonth As DataSet
        gStrSql = "select '',strfield13 as vtype,COUNT(*) as Records,sum(DecField5) as Amt from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & "'  and month(dtfield1) = " & lmonth & " group by strfield13 order by strfield13 desc"

        DsMonth = gClsDA.GetRecordsGrid(gStrSql)
        ' Pads the table to two rows: with 0 rows the loop runs for 0 and 1 and adds two blank
        ' rows, and with 1 row it adds one. The sales grid therefore always shows at least two
        ' lines.
        If DsMonth.Tables(0).Rows.Count <= 1 Then
            For CntRw As Integer = DsMonth.Tables(0).Rows.Count To 1
                DsMonth.Tables(0).Rows.Add(DsMonth.Tables(0).NewRow)
            Next
        End If

        ' Binds before styling, because InitGrid needs the generated columns to exist.
        GridVtype.DataSource = DsMonth.Tables(0)
        InitGrid(GridVtype)

    End Sub


End Class
