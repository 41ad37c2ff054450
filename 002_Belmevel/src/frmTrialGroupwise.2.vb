' Builds a group-wise trial balance for the chosen date range by rebuilding work tables in the
' database and then showing the top-level groups in Grid. PickParties runs the rebuild only when
' FromOK is set. It clears rows tagged with the current sysip, nets the CL and SL ledgers into GL
' rows -1 and -2, fills zzTrialBalance with opening, period and closing figures, rolls them up
' into groupmst, and selects groups 1 to 6 into Grid. InitGrid and GridTotal must run after the
' grid is bound, since they address its columns by position. btnExit_Click either climbs one level
' back up the drill-down state kept in lLevel, lLvlRow and lUnderGroup, or closes or resets the
' form.
Imports System.Data.SqlClient
Partial Public Class frmTrialGroupwise
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the report data and rebinds Grid; when FromOK is False the database steps are
    ''' skipped and the grid is refilled from whatever groupmst already holds.
    ''' </summary>
    Private Sub PickParties()
        Dim lRootName As String
        ' Errors jump to Err1, which resumes at the next statement for two error numbers and
        ' otherwise shows the message and leaves the method.
        On Error GoTo Err1
        LblUnder.Text = ""
        Dim lDr As SqlDataReader
        Dim lOpBal As Double
        Dim lDate As Date
        If FromOK Then
            ' TempTrnBal is dropped before TrnBal is called with the closing date; later steps
            ' read and change temptrnbal.
            gStrSql = "Drop Table TempTrnBal"
            ExecuteBCA("A", gStrSql, 0)
            ' Only rows tagged with the current sysip are cleared, so rows belonging to other
            ' sysip values in the shared table are left alone.
            gStrSql = "Delete from Zztrialbalance where sysip='" & sysip & "'"
            ExecuteBCA("B", gStrSql, 0)

            gStrSql = "update groupmst set tempcode = 0"
            ExecuteBCA(" ", gStrSql, 0)
            gStrSql = "TrnBal '" & Format(dtpTo.Value, "dd-MMM-yyyy") & "'"
            ExecuteBCA(" ", gStrSql, 0)
            gStrSql = "select isnull(sum(case when acm.dc='D' then abop else -abop end),0) AS NetAbop, case when sum(case when acm.dc='D' then abop else -abop end) > 0 then 'D' else 'C' end as DrCr from acm where acm.slcd='CL'"
            lDr = gClsDA.GetRecords(gStrSql, gSqlTransaction)
            While lDr.Read
                gStrSql = "update acm set abop = " & Math.Abs((lDr("NetAbop"))) & ",Dc='" & lDr("DrCr") & "' where code = -1 and slcd='GL' "
                ExecuteBCA(" ", gStrSql, 0)
            End While : lDr.Close()

            gStrSql = "select isnull(sum(case when acm.dc='D' then abop else -abop end) ,0) AS NetAbop,case when sum(isnull(case when acm.dc='D' then abop else -abop end,0)) > 0 then 'D' else 'C' end as DrCr  from acm where acm.slcd='SL'"
            lDr = gClsDA.GetRecords(gStrSql, gSqlTransaction)
            While lDr.Read
                gStrSql = "update acm set abop =" & Math.Abs((lDr("NetAbop"))) & ",Dc='" & lDr("DrCr") & "' where code=-2 and slcd='GL'"
                ExecuteBCA(" ", gStrSql, 0)
            End While : lDr.Close()



            ' For accounts under roots 3 to 6, the GetOpBal figure at dtpFrom is subtracted from
            ' the temptrnbal amount. For example, mamt 1200 with an opening of 200 becomes 1000.
            gStrSql = "Select temptrnbal.* from temptrnbal left join acm on temptrnbal.acno = acm.code and temptrnbal.slcd = acm.slcd where acm.rootcode in (3,4,5,6) and acm.slcd <> 'PA'"
            lDr = gClsDA.GetRecords(gStrSql, gSqlTransaction)
            If lDr.HasRows Then
                While lDr.Read
                    lOpBal = GetOpBal(lDr("SLCD"), lDr("acno"), dtpFrom.Value, False, False, False, False, True)
                    ' The parentheses keep a negative opening correct: mamt-(-200) adds 200.
                    gStrSql = "update temptrnbal set mamt=mamt-(" & lOpBal & ") where slcd= '" & lDr("SLCD") & "' and acno = " & lDr("Acno")
                    ExecuteBCA("", gStrSql, 0)
                End While
            End If
            lDr.Close()

            ' Adds zero-amount rows for GL accounts under roots 1 and 2 that have a nonzero abop
            ' but no temptrnbal row, so they still reach the trial balance.
            gStrSql = "insert into temptrnbal(acno,mamt,slcd,type) select a.code,0,a.slcd,'' from acm a left join temptrnbal t on a.code=t.acno and a.slcd=t.slcd where a.slcd <> 'PA' and a.rootcode in (1,2) and a.abop <> 0 and a.slcd='GL' and t.acno is null"
            ExecuteBCA(" ", gStrSql, 0)

            ' Sets the side from the sign; zero counts as 'Dr'.
            gStrSql = "update temptrnbal set type = case when mAmt<0 then 'Cr' else 'Dr' end"
            ExecuteBCA(" ", gStrSql, 0)


            gStrSql = "insert into zzTrialBalance(sysip,acno,code,name,debit,credit,DebitAbop,CreditAbop,openingDC) select '" & sysip & "',acmbal.code,'---',acmbal.name,case when acmbal.type='DR' then acmbal.netbal else 0 end, case when acmbal.type='DR' then 0 else abs(acmbal.netbal) end,case when mabop < 0 then 0 else mabop end,case when mabop<0 then abs(mabop) else 0 end, acmbal.slcd from acmbal where acmbal.slcd <> 'PA'  "
            ExecuteBCA(" ", gStrSql, 0)

            ' Copies root and group codes from acm, matching on code and slcd; rows without a
            ' matching acm record are not touched.
            gStrSql = "update ZzTrialBalance set ZzTrialBalance.RootCode =isnull(acm.rootcode,0),ZzTrialBalance.groupcode = isnull(acm.groupcode,0) from acm inner join ZztrialBalance on (acm.code = ZzTrialBalance.acno) and (acm.slcd = ZzTrialBalance.openingDC)"
            ExecuteBCA(" ", gStrSql, 0)

            ' One heading row is added per root present, with code holding the root's name and no
            ' acno.
            gStrSql = "select distinct rootcode from ZztrialBalance where sysip = '" & sysip & "'"
            lDr = gClsDA.GetRecords(gStrSql, gSqlTransaction)

            Do While lDr.Read
                ' Roots 1 to 6 map to fixed heading names; for any other root, lRootName keeps its
                ' value from the previous pass, or Nothing on the first.
                If lDr("RootCode") = 1 Then
                    lRootName = "Assets"
                Else
                    If lDr("RootCode") = 2 Then
                        lRootName = "Liabilits."
                    Else
                        If lDr("RootCode") = 3 Then
                            lRootName = "Purchases"
                        Else
                            If lDr("RootCode") = 4 Then
                                lRootName = "Sales"
                            Else
                                If lDr("RootCode") = 5 Then
                                    lRootName = "Expenses"
                                Else
                                    If lDr("RootCode") = 6 Then
                                        lRootName = "Incomes"
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
                gStrSql = "insert into ZzTrialBalance (sysip,code,RootCode) values ('" & sysip & "','" & lRootName & "'," & lDr("RootCode") & ")"
                ExecuteBCA(" ", gStrSql, 0)
            Loop
            lDr.Close()
            gStrSql = "update zztrialbalance set debit = abs(credit),credit = 0 where credit < 0 and rootcode in (3,4,5,6) and sysip = '" & sysip & "'"
            ExecuteBCA(" ", gStrSql, 0)
            gStrSql = "update zztrialbalance set credit = abs(debit),debit = 0 where debit < 0 and rootcode in (3,4,5,6) and sysip = '" & sysip & "'"
            ExecuteBCA(" ", gStrSql, 0)

            gStrSql = "delete from zztempreport where sysip = '" & sysip & "'"
            ExecuteBCA(" ", gStrSql, 0)
            gStrSql = "delete from zztempreport2 where sysip = '" & sysip & "'"
            ExecuteBCA(" ", gStrSql, 0)

            gStrSql = "insert into zztempreport(sysip,acno,slcd,amt1,amt2) select '" & sysip & "',case trn.slcd when 'CL' then -1 when 'SL' then -2 else trn.acno end,case when trn.slcd='CL' or trn.slcd='SL' then 'GL' else trn.slcd end,sum(case when trn.dc='Dr' then trn.amt else 0 end ),sum(case when trn.dc='Cr' then trn.amt else 0 end)  From trn inner join acm on trn.slcd = acm.slcd and trn.acno = acm.code  where trn.vdt between '" & Format(dtpFrom.Value, "dd-MMM-yyyy") & "' and '" & Format(dtpTo.Value, "dd-MMM-yyyy") & "' and trn.cash <> 'Y' Group by trn.slcd,trn.acno "
            ExecuteBCA(" ", gStrSql, 0)

            ' Regroups by the mapped acno and slcd, since many CL or SL accounts collapse onto one
            ' GL code and each code needs a single total.
            gStrSql = "insert into zztempreport2(sysip,acno,slcd,amt1,amt2) " & _
            " select '" & sysip & "',acno,slcd,sum(amt1),sum(amt2) " & _
            " From zztempreport where sysip = '" & sysip & "' Group by acno,slcd"
            ExecuteBCA(" ", gStrSql, 0)

            ' Period totals land on matching trial balance rows; rows without transactions keep
            ' their existing DebitTrn and CreditTrn.
            gStrSql = "update zztrialbalance " & _
            " set DebitTrn=Amt1, CreditTrn=Amt2 " & _
            " from zztrialbalance inner join zztempreport2 on " & _
            " zztrialbalance.acno = zztempreport2.acno and " & _
            " zztrialbalance.openingdc = zztempreport2.slcd " & _
            " where zztrialbalance.sysip = '" & sysip & "' and zztempreport2.sysip = '" & sysip & "'"

            ExecuteBCA(" ", gStrSql, 0)

            gStrSql = "update zztrialbalance set debitabop = 0,creditabop = 0 where sysip = '" & sysip & "' and not rootcode in (3,4,5,6) "
            ExecuteBCA(" ", gStrSql, 0)

            ' Opening is debit - credit - debittrn + credittrn, split by sign. For example, debit
            ' 1000, credit 0, debittrn 300 and credittrn 100 give 800 in debitabop and 0 in
            ' creditabop.
            gStrSql = "update zztrialbalance set debitabop = case when (debit-credit-debittrn+credittrn)>0 then debit-credit-debittrn+credittrn else 0 end,creditabop = abs(case when (debit-credit-debittrn+credittrn)<0  then debit-credit-debittrn+credittrn else 0 end) where sysip = '" & sysip & "' and not rootcode in (3,4,5,6) "
            ExecuteBCA(" ", gStrSql, 0)


            gStrSql = "delete from zztempreport where sysip = '" & sysip & "'"
            ExecuteBCA(" ", gStrSql, 0)
            gStrSql = "delete from zztempreport2 where sysip = '" & sysip & "'"
            ExecuteBCA(" ", gStrSql, 0)


            ' Drops accounts whose four balance columns all round to zero at two decimals; rows
            ' with acno 0 are kept.
            gStrSql = "delete from zztrialbalance where sysip = '" & sysip & "' and convert(decimal(15,2),debitabop) = 0 and convert(decimal(15,2),creditabop) = 0 and convert(decimal(15,2),debit) = 0 and convert(decimal(15,2),credit) = 0 and acno <> 0"
            ExecuteBCA(" ", gStrSql, 0)

            gStrSql = "update groupmst set balance = 0,debittrn = 0,credittrn = 0"
            ExecuteBCA(" ", gStrSql, 0)

            ' Closing figures come from groupmstbalDrCr rather than from zzTrialBalance.
            gStrSql = "update groupmst set debitcl = netamtdr,creditcl=netamtcr from Groupmst g1 inner join groupmstbalDrCr g2 on g1.code = g2.code "
            ExecuteBCA(" ", gStrSql, 0)


            gStrSql = "update g set g.debittrn =isnull((select sum(zz.debittrn) from zztrialbalance zz where zz.groupcode = g.code and  sysip = '" & sysip & "'),0) from groupmst g"
            ExecuteBCA(" ", gStrSql, 0)

            gStrSql = "update g set g.credittrn =isnull((select sum(zz.credittrn) from zztrialbalance zz where zz.groupcode = g.code and  sysip = '" & sysip & "'),0) from groupmst g"
            ExecuteBCA(" ", gStrSql, 0)

            gStrSql = "update g set g.debitop =isnull((select sum(zz.debitabop) from zztrialbalance zz where zz.groupcode = g.code and  sysip = '" & sysip & "'),0) from groupmst g"
            ExecuteBCA(" ", gStrSql, 0)

            gStrSql = "update g set g.creditop =isnull((select sum(zz.creditabop) from zztrialbalance zz where zz.groupcode = g.code and  sysip = '" & sysip & "'),0) from groupmst g"
            ExecuteBCA("C", gStrSql, 0)


            ' UpdateGroupMst is called once for each group whose under is 0.
            gStrSql = "select distinct code from Groupmst where under = 0"
            lDr = gClsDA.GetRecords(gStrSql)
            If lDr.HasRows Then
                While lDr.Read
                    UpdateGroupMst(lDr("Code"), "")
                End While
            End If
            lDr.Close()
        End If

        ' Unbinding first lets the new table replace the old columns.
        Grid.DataSource = Nothing
        ' Lists groups with codes 1 to 6 that have some nonzero figure or no name. Zero amounts
        ' become empty strings, the credit closing is multiplied by -1 for display, and column 11
        ' is 'G'. InitGrid and GridTotal rely on these positions: 1 is the name, 2 to 7 are
        ' amounts and 8 is the code.
        gStrSql = "select '---',g.name,case when SUM(g.debitop) <> 0 then convert(nvarchar,SUM(g.debitop)) else '' end as [DrOP] " & _
                 " , case when SUM(g.creditop) <> 0 then convert(nvarchar,SUM(g.creditop)) else '' end as CrOP" & _
                 " ,case when SUM(g.debittrn) <> 0 then convert(nvarchar,SUM(g.debittrn)) else '' end AS DrTrn, " & _
                 " case when sum(g.credittrn) <> 0 then convert(nvarchar,SUM(g.credittrn)) else '' end AS CrTrn" & _
                 " ,case when G.debitcl = 0 then '' else cast(convert(decimal(18,2),G.debitcl) as Varchar(20)) end AS Drbal" & _
                 " ,case when G.creditcl = 0 then '' else cast(convert(decimal(18,2),G.creditcl*-1) as Varchar(20)) end AS Crbal " & _
                 " ,G.Code,'',G.Under,'G' as LType,'','',G.tempcode from Groupmst g " & _
                 " Where (abs(debittrn)+abs(credittrn)+ABS(DebitCL)+ABS(CreditCL)+ABS(DebitOP)+ABS(CreditOP) <> 0 Or g.Name Is Null)" & _
                 " And g.Code <= 6 And g.Code > 0 " & _
                 " group by g.debitcl,g.creditcl,g.code,g.Under,g.TempCode,GroupOrder,g.name " & _
                 " order by g.code "

        lds = gClsDA.GetRecordsGrid(gStrSql)
        ' Pads the table with blank rows up to index 25. For example, 4 rows get rows 4 through 25
        ' added, making 26 in all. GridTotal stops at the first blank name.
        If lds.Tables(0).Rows.Count < 25 Then
            Dim lRcnt As Integer
            For lRcnt = lds.Tables(0).Rows.Count To 25
                lds.Tables(0).Rows.Add("", "")
            Next
        End If
        Grid.DataSource = lds.Tables(0)
        ' The filled DataSet is kept in lds1 and lds is released.
        lds1 = lds
        lds = Nothing

        mGridrow = Grid.CurrentRow.Index
        GridTotal()
        InitGrid()
        Grid.Focus()
        Grid.CurrentCell = Grid.Item(1, mGridrow)
        btnExit.Text = "Exit"
        Exit Sub
Err1:
        ' Error numbers -2147217865 and 5 resume at the statement after the failure; other errors
        ' reach the message box, after which the method ends. Exit Sub above keeps the normal path
        ' out of this handler.
        Select Case Err.Number
            Case -2147217865, 5
                Resume Next
        End Select
        MsgBox(Err.Description & " " & Err.Number)
    End Sub


    ''' <summary>
    ''' Sets widths, right alignment and paired colours by column position: 2 and 3 for opening, 4
    ''' and 5 for period, and 6 and 7 for closing. Column 0 is hidden.
    ''' </summary>
    Private Sub InitGrid()
        With Grid
            .Columns(0).Width = 60
            .Columns(1).Width = 400
            .Columns(0).Visible = False
            .Columns(2).Width = 138
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(2).DefaultCellStyle.BackColor = Color.Beige
            .Columns(2).DefaultCellStyle.SelectionForeColor = Color.Beige

            .Columns(3).Width = 138
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(3).DefaultCellStyle.BackColor = Color.Beige
            .Columns(3).DefaultCellStyle.SelectionForeColor = Color.Beige

            .Columns(4).Width = 138
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(4).DefaultCellStyle.BackColor = Color.Bisque
            .Columns(4).DefaultCellStyle.SelectionForeColor = Color.Bisque

            .Columns(5).Width = 138
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(5).DefaultCellStyle.BackColor = Color.Bisque
            .Columns(5).DefaultCellStyle.SelectionForeColor = Color.Bisque

            .Columns(6).Width = 138
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(6).DefaultCellStyle.BackColor = Color.Thistle
            .Columns(6).DefaultCellStyle.SelectionForeColor = Color.Thistle

            .Columns(7).Width = 138
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns(7).DefaultCellStyle.BackColor = Color.Thistle
            .Columns(7).DefaultCellStyle.SelectionForeColor = Color.Thistle
        End With
    End Sub

    ''' <summary>
    ''' Sums the amount columns over the listed rows and colours group rows. It fills income,
    ''' expense and profit when FromOK is set, and shows each difference only when it rounds to
    ''' nonzero.
    ''' </summary>
    Private Sub GridTotal()
        Dim lRcnt As Integer
        Dim lOpDr, lOpCr As Double
        Dim lClDr, lClCr As Double
        Dim lTrnDr, lTrnCr As Double

        lRcnt = 0 : lOpDr = 0 : lOpCr = 0 : lClDr = 0 : lClCr = 0 : lTrnCr = 0 : lTrnDr = 0

        If FromOK Then
            lblProfit.Text = "" : lblIncome.Text = "" : lblExpense.Text = ""
        End If
        ' Stops at the first null or empty name, where the padding rows begin; Val turns the empty
        ' strings used for zero amounts into 0.
        While lRcnt <= Grid.RowCount - 1
            If IsDBNull(Grid.Item(1, lRcnt).Value) Then Exit While
            If Grid.Item(1, lRcnt).Value = "" Then Exit While

            lOpDr = lOpDr + Val(Grid.Item(2, lRcnt).Value)
            lOpCr = lOpCr + Val(Grid.Item(3, lRcnt).Value)
            lClDr = lClDr + Val(Grid.Item(6, lRcnt).Value)
            lClCr = lClCr + Val(Grid.Item(7, lRcnt).Value)
            lTrnDr = lTrnDr + Val(Grid.Item(4, lRcnt).Value)
            lTrnCr = lTrnCr + Val(Grid.Item(5, lRcnt).Value)
            With Grid
                ' Moving the current cell makes Grid.CurrentRow point at this row for the style
                ' change below.
                .CurrentCell = .Item(1, lRcnt)
                If .Item(11, lRcnt).Value = "G" Then
                    Grid.CurrentRow.DefaultCellStyle.ForeColor = Color.Blue
                    Grid.CurrentRow.DefaultCellStyle.SelectionForeColor = Color.Blue
                Else
                    Grid.CurrentRow.DefaultCellStyle.ForeColor = Color.Black
                    Grid.CurrentRow.DefaultCellStyle.SelectionForeColor = Color.Black
                End If
            End With
            If FromOK Then
                ' Column 8 holds the group code. Like "[46]" matches exactly "4" or "6", and
                ' "[35]" matches "3" or "5". Each match adds closing debit minus the displayed
                ' credit.
                If Grid.Item(8, lRcnt).Value Like "[46]" Then
                    lblIncome.Text = Val(lblIncome.Text) + (Val(Grid.Item(6, lRcnt).Value) - Val(Grid.Item(7, lRcnt).Value))
                ElseIf Grid.Item(8, lRcnt).Value Like "[35]" Then
                    lblExpense.Text = Val(lblExpense.Text) + (Val(Grid.Item(6, lRcnt).Value) - Val(Grid.Item(7, lRcnt).Value))
                End If
            End If

            lRcnt = lRcnt + 1
        End While

        lblDff.Text = lOpDr - lOpCr
        Label23.Text = lClDr - lClCr
        Label24.Text = lTrnDr - lTrnCr
        If FromOK Then
            ' Profit is absolute income less absolute expense; for example, income -5000 and
            ' expense 3200 give 1800.00.
            lblProfit.Text = Format(Math.Abs(Val(lblIncome.Text)) - Math.Abs(Val(lblExpense.Text)), "0.00")
            lblIncome.Text = Format(Math.Abs(Val(lblIncome.Text)), "0.00")
            lblExpense.Text = Format(Math.Abs(Val(lblExpense.Text)), "0.00")

        End If
        lblD.Visible = False
        ' Math.Round hides a difference below about half a unit; for example, 0.3 leaves lblDff
        ' hidden. A positive difference is moved under the credit total so it sits on that side.
        If Math.Round(Val(lblDff.Text)) <> 0 Then
            lblD.Visible = True
            If Val(lblDff.Text) > 0 Then
                lblDff.Left = lblTotalCr.Left
            End If

            lblDff.Text = Format(Math.Abs(Val(lblDff.Text)), "0.00")
            lblDff.Visible = True

        Else
            lblDff.Visible = False
        End If


        ' Same handling for the closing difference, which is moved under Label21.
        If Math.Round(Val(Label23.Text)) <> 0 Then
            lblD.Visible = True
            If Val(Label23.Text) > 0 Then
                Label23.Left = Label21.Left
            End If

            Label23.Text = Format(Math.Abs(Val(Label23.Text)), "0.00")
            Label23.Visible = True

        Else
            Label23.Visible = False
        End If

        ' Same handling for the period difference, which is moved under Label19.
        If Math.Round(Val(Label24.Text)) <> 0 Then
            lblD.Visible = True
            If Val(Label24.Text) > 0 Then
                Label24.Left = Label19.Left
            End If

            Label24.Text = Format(Math.Abs(Val(Label24.Text)), "0.00")
            Label24.Visible = True

        Else
            Label24.Visible = False
        End If
        ' Totals are written after the difference labels, and the current cell then returns to the
        ' first row.
        lblTotalDr.Text = Format(lOpDr, "0.00")
        lblTotalCr.Text = Format(lOpCr, "0.00")

        Label20.Text = Format(lTrnDr, "0.00")
        Label19.Text = Format(lTrnCr, "0.00")

        Label22.Text = Format(lClDr, "0.00")
        Label21.Text = Format(lClCr, "0.00")
        Grid.CurrentCell = Grid.Item(1, 0)
    End Sub

    ''' <summary>
    ''' When LUnder is above 0 the button climbs one drill-down level: lLvlIndex steps back, LUnder
    ''' takes the previous parent, and lPreUnder is reloaded from lLevel.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        If LUnder > 0 Then
            If lLvlIndex > 0 Then
                lLvlIndex -= 1
            End If
            LUnder = lPreUnder
            lPreUnder = lLevel(lLvlIndex)
            ' A negative parent means the top-level view, which PickParties rebuilds; otherwise
            ' pickdetail refills the grid for that parent.
            If LUnder < 0 Then
                PickParties()
            Else
                pickdetail()
            End If
            If FromOK = False Then OpenGroups()

            ' Restores the row remembered for this level in lLvlRow and the caption from
            ' lUnderGroup, or clears the caption at level 0.
            Grid.CurrentCell = Grid.Item(1, lLvlRow(lLvlIndex))
            If lLvlIndex > 0 Then LblUnder.Text = lUnderGroup(lLvlIndex - 1).ToString()
            If lLvlIndex = 0 Then LblUnder.Text = ""
            Grid.Focus()


        Else
            ' With dtpTo enabled the form closes; otherwise the dates are re-enabled, printing is
            ' disabled and ClearForm resets the form.
            If dtpTo.Enabled Then
                Me.Close()
            Else
                dtpFrom.Enabled = True : dtpTo.Enabled = True
                gbPrint.Enabled = False : ClearForm()
                dtpTo.Focus()
            End If

        End If

    End Sub

End Class
