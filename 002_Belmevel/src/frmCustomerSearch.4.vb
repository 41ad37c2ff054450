' Shows e-invoice service counts in a side panel of the customer search form and lets the user act
' on an account picked from them. The panel opens on the pending list. The pending and monthly
' buttons reload one shared grid, and a monthly row drills down to per-account counts for that
' month. ChangeButttonColor stores the current view in mButtonCaption. ProServiceCountClick reads
' it on Enter or double-click to decide whether to start a search or drill down. In the pending
' view it also queues keystrokes.
Imports System.Data.SqlClient
Partial Public Class frmCustomerSearch
    Inherits System.Windows.Forms.Form

    Private Sub lblWarrantyCtr_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWarrantyCtr.DoubleClick

        ' Only these two user names may change the renewal count.
        If gUser = "MASTER" Or gUser = "SUPERVISOR" Then
            GridRenewalCount.Visible = False
            ' Val returns 0 for a blank entry, a cancelled prompt or non-numeric text, so any of
            ' these falls back to the default of 2 on the next line.
            mWarrantyCtrNo = Val(InputBox("Enter Count >= " & vbCrLf & vbCrLf & "Default Value [ 2 ] "))
            If mWarrantyCtrNo = 0 Then mWarrantyCtrNo = 2
            mRenewalHistory = True
            PickDetails(False)
        End If
    End Sub

    Private Sub btnServicesStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServicesStatus.Click
        ' Places the panel to the right of the search area and sizes the grid to nearly fill it.
        gbServicesStatus.Location = New System.Drawing.Point(1278, 0)
        gbServicesStatus.Width = 630
        gbServicesStatus.Height = 920
        gbServicesStatus.Visible = True
        GridServiceCount.Location = New System.Drawing.Point(1, 1)
        GridServiceCount.Width = 624
        GridServiceCount.Height = 862

        ' Runs the pending handler so the panel always opens on the pending list.
        btnPendEInvoice.PerformClick()
    End Sub

    Private Sub btnPendEInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPendEInvoice.Click
        Dim dsService As DataSet
        Dim mySqlReader As SqlDataReader

        ' Sets mButtonCaption, which ProServiceCountClick later reads to choose the Enter or
        ' double-click action.
        ChangeButttonColor("PendEInvCount")
        lblInputValue.Text = ""
        ' Sums untagged EI rows per account, largest first, with a '*** ' prefix on names whose
        ' account status is '*'. Code_ must stay in column 0 because ProServiceCountClick copies
        ' it into the search box.
        gStrSql = "select a.Code as Code_,sum(s.Cnt) as Count_,case when a.status='*' then '*** ' else '' end+a.Name as Name__________________________________________ from ServicesCount s " & _
                  "left join Acm a on s.Acno=a.Code where s.Type='EI' and isnull(s.Tag,'') <> 'Y' " & _
                  "group by a.Code,a.status,a.Name " & _
                  "order by sum(s.Cnt) desc"
        dsService = gClsDA.GetRecordsGrid(gStrSql)
        GridServiceCount.DataSource = dsService.Tables(0)
        GridServiceCount.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridServiceCount.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridServiceCount.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        ' The grand total of the same untagged rows goes into lblInputValue.
        gStrSql = "select sum(Cnt) as eInvCount from ServicesCount where Type='EI' and isnull(Tag,'') <> 'Y'"
        mySqlReader = gClsDA.GetRecords(gStrSql)
        While mySqlReader.Read
            lblInputValue.Text = Format(mySqlReader("eInvCount"), "#,##,###")
        End While
        mySqlReader.Close()
        ' Counts distinct account numbers in the raw rows, not grid rows.
        gStrSql = "select count(distinct(acno)) from ServicesCount where Type='EI' and isnull(Tag,'') <> 'Y'"
        lblRows.Text = "Rows: " & gClsDA.GetRecordsScalar(gStrSql)

        GridServiceCount.Focus()
        ' Restores the row last chosen with Enter, but only if the reloaded list is still long
        ' enough to have that row.
        If mGridEInvRow < GridServiceCount.Rows.Count Then
            GridServiceCount.CurrentCell = GridServiceCount.Item(0, mGridEInvRow)
        End If
    End Sub

    Private Sub btnGbEInvClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGbEInvClose.Click
        ' No case matches an empty caption, so the call only resets the previously highlighted
        ' button.
        ChangeButttonColor("")
        gbServicesStatus.Visible = False
        txtSearch.Focus()
    End Sub

    Private Sub btnEInvMonthlyCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEInvMonthlyCount.Click
        Dim dsService As DataSet
        ChangeButttonColor("EInvMonthlyCount")
        lblInputValue.Text = ""

        ' Has no Tag filter, so tagged rows also count. Year must stay in column 0 and Month in
        ' column 1, because ProServiceCountClick passes them to ProEInvPartyWiseCount.
        gStrSql = "select Yr as Year,Mth as Month,sum(Cnt) as eInv_Count from ServicesCount where Type='EI' group by Yr,Mth order by Yr desc,Mth desc"
        dsService = gClsDA.GetRecordsGrid(gStrSql)
        GridServiceCount.DataSource = dsService.Tables(0)
        GridServiceCount.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridServiceCount.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridServiceCount.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        GridServiceCount.Focus()
    End Sub

    Private Sub GridServiceCount_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridServiceCount.DoubleClick
        ProServiceCountClick()
    End Sub
    Private Sub ProEInvPartyWiseCount(ByVal lYear As Integer, ByVal lMonth As Integer)
        Dim dsService As DataSet
        ' Keeps the monthly button highlighted, but switches the row action to the account search.
        ChangeButttonColor("EInvPartyWiseCount")

        GridServiceCount.Location = New System.Drawing.Point(1, 1)
        GridServiceCount.Width = 624
        GridServiceCount.Height = 862
        lblInputValue.Text = lMonth & "/" & lYear

        ' The year and month arrive as integers and are joined straight into the query text.
        gStrSql = "select a.Code as Code_,a.Name as Name__________________________________________,s.Cnt as Count_ from ServicesCount s " & _
                  "left join Acm a on s.Acno=a.Code where s.Type='EI' and Yr=" & lYear & " and Mth=" & lMonth & " " & _
                  "order by Yr desc,Mth desc,s.Cnt desc"
        dsService = gClsDA.GetRecordsGrid(gStrSql)
        GridServiceCount.DataSource = dsService.Tables(0)
        GridServiceCount.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        GridServiceCount.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        GridServiceCount.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        GridServiceCount.Focus()
    End Sub
    ''' <summary>
    ''' Resets the old button first, then highlights the new one. Only one button is red at a time,
    ''' and mButtonCaption always names the active view.
    ''' </summary>
    Private Sub ChangeButttonColor(ByVal lButtonCaption As String)
        ' Reads the previous caption before it is overwritten below.
        Select Case mButtonCaption
            Case "PendEInvCount"
                btnPendEInvoice.BackColor = System.Drawing.Color.White
                btnPendEInvoice.ForeColor = System.Drawing.Color.Purple

            Case "EInvMonthlyCount", "EInvPartyWiseCount"
                btnEInvMonthlyCount.BackColor = System.Drawing.Color.White
                btnEInvMonthlyCount.ForeColor = System.Drawing.Color.Purple


        End Select

        mButtonCaption = lButtonCaption
        Select Case mButtonCaption
            Case "PendEInvCount"
                btnPendEInvoice.BackColor = System.Drawing.Color.Red
                btnPendEInvoice.ForeColor = System.Drawing.Color.White

            Case "EInvMonthlyCount", "EInvPartyWiseCount"
                btnEInvMonthlyCount.BackColor = System.Drawing.Color.Red
                btnEInvMonthlyCount.ForeColor = System.Drawing.Color.White


        End Select
    End Sub

    Private Sub GridServiceCount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridServiceCount.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Only Enter stores the row index. A double-click drills down without changing the
                ' saved row.
                mGridEInvRow = GridServiceCount.CurrentRow.Index
                ProServiceCountClick()
        End Select
    End Sub
    Private Sub ProServiceCountClick()
        ' In pending and party-wise views, column 0 holds the account code. An account with no Acm
        ' match yields an empty code, which stops here.
        If mButtonCaption = "PendEInvCount" Or mButtonCaption = "EInvPartyWiseCount" Then
            txtSearch.Text = Convert.ToString(GridServiceCount.Item(0, GridServiceCount.CurrentRow.Index).Value)
            If txtSearch.Text = "" Then Exit Sub
            If mButtonCaption = "PendEInvCount" Then
                gAutoInvType = "EINVOICE"

                ' SendKeys types into whichever window has focus. The pending view queues F7 and
                ' three Enters after setting gAutoInvType.
                SendKeys.Send("{F7}")
                SendKeys.Send("{Enter}")
                SendKeys.Send("{Enter}")
                SendKeys.Send("{Enter}")
            End If

        ElseIf mButtonCaption = "EInvMonthlyCount" Then
            ' In the monthly view, the Year and Month cells go through Val and reload the grid for
            ' that month.
            Call ProEInvPartyWiseCount(Val(GridServiceCount.Item(0, GridServiceCount.CurrentRow.Index).Value), _
                                       Val(GridServiceCount.Item(1, GridServiceCount.CurrentRow.Index).Value))
        End If
    End Sub
End Class
