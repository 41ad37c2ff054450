Imports System.Data.SqlClient

Partial Public Class frmReceipt
    Inherits System.Windows.Forms.Form

    Public Property Code() As Long
        Get
            Code = mCode
        End Get
        Set(ByVal value As Long)
            mCode = value
        End Set
    End Property
    Public Property Slcd() As String
        Get
            Slcd = mSlcd
        End Get
        Set(ByVal value As String)
            mSlcd = value
        End Set
    End Property
    Public Property InvokingObject As Form
        Get
            InvokingObject = mFrm
        End Get
        Set(ByVal value As Form)
            mFrm = value
            mInvoked = True
        End Set
    End Property

    ''' <summary>
    ''' Loads one receipt (RT or R0) by type, date and number. When invoked, as from a ledger, the
    ''' entry is shown read-only with Delete, and any part of it not yet adjusted is offered against
    ''' the party's open bills.
    ''' </summary>
    Public Sub PickBillDetails(ByVal LVtype As String, ByVal LVdt As Date, ByVal LVno As Long)
        Dim lRd As SqlDataReader
        Dim lBalance As Double
        Dim lStatus As String = ""

        mVtype = LVtype
        mVdt = LVdt
        mVno = LVno

        gStrSql = "Select s.*,isnull(a.Name,'') as PName from Sale1 s left join Acm a on s.Slcd = a.Slcd and s.Acno = a.Code where s.Vtype = @Vtype and s.Vdt = @Vdt and s.Vno = @Vno"
        ' btnSave writes a petty-cash receipt to Trn alone: the party's Cr row stands for its Sale1 row.
        If LVtype = "R0" Then
            gStrSql = "Select t.Acno,t.Slcd,isnull(a.Name,'') as PName,t.Amt as BillAmt,t.Amt as AmtRecd,'' as Status,t.Narr as Narr1,'' as Narr2,'' as Narr3,'' as Narr4,'' as Narr5," &
                      "'' as Narr6,'' as Narr7,'' as Narr8,'' as Narr9,'' as Narr10,'' as ChqNo,t.Vdt as ChqDt,'' as Mode,0 as Dealer,0 as PtVno from Trn t" &
                      " left join Acm a on t.Slcd = a.Slcd and t.Acno = a.Code where t.Vtype = @Vtype and t.Vdt = @Vdt and t.Vno = @Vno and t.Dc = 'Cr'"
        End If
        lRd = ParamCommand(gStrSql, "@Vtype", LVtype, "@Vdt", LVdt, "@Vno", LVno).ExecuteReader
        Do While lRd.Read
            Code = lRd("Acno")
            Slcd = lRd("Slcd").ToString
            lblPartyName.Text = lRd("PName").ToString
            dtDate.Value = LVdt
            ESPLTBNo.Text = LVno
            lblDay.Text = WeekdayName(Weekday(LVdt))
            mBillAmt = Val(lRd("BillAmt").ToString)
            ESPLTBAmount.Text = Format(mBillAmt, "#0.00")
            lBalance = mBillAmt - Val(lRd("AmtRecd").ToString)
            lStatus = lRd("Status").ToString
            ESPLTBNarr1.Text = lRd("Narr1").ToString
            ESPLTBNarr2.Text = lRd("Narr2").ToString
            ESPLTBNarr3.Text = lRd("Narr3").ToString
            ESPLTBNarr4.Text = lRd("Narr4").ToString
            ESPLTBNarr5.Text = lRd("Narr5").ToString
            ESPLTBNarr6.Text = lRd("Narr6").ToString
            ESPLTBNarr7.Text = lRd("Narr7").ToString
            ESPLTBNarr8.Text = lRd("Narr8").ToString
            ESPLTBNarr9.Text = lRd("Narr9").ToString
            ESPLTBNarr10.Text = lRd("Narr10").ToString
            ESPLTBChqNo.Text = lRd("ChqNo").ToString
            If Not IsDBNull(lRd("ChqDt")) Then dtChq.Value = lRd("ChqDt")
            ' Mode holds the receipt type btnSave wrote: Q cheque, N NEFT, * no-ledger cheque, A
            ' discount, B bad debts, T TDS, D by dealer, C cash.
            If LVtype = "R0" Then
                rbPettyCash.Checked = True
            Else
                Select Case lRd("Mode").ToString
                    Case "Q", "N", "*" : rbCheque.Checked = True
                    Case "A" : rbAdjustment.Checked = True
                    Case "B" : RbBadDebts.Checked = True
                    Case "T" : rbTds.Checked = True
                    Case "D" : rbByDealer.Checked = True
                    Case Else : rbCash.Checked = True
                End Select
            End If
            ' btnSave keeps the dealer in Dealer and the account debited in PtVno.
            mDealerCode = Val(lRd("Dealer").ToString)
            chkICICIBank.Checked = (Val(lRd("PtVno").ToString) = 3172)
        Loop
        lRd.Close()

        If mInvoked Then
            ' A saved receipt is not posted again; only its unadjusted part can still be adjusted.
            gbUF.Enabled = False
            gbEntry.Enabled = False
            gbAdj.Enabled = False
            btnDelete.Visible = True
            If lBalance > 0 And lStatus <> "C" And lStatus <> "R" Then
                FillAdj(Code, Slcd, 0, False)
                gbAdj.Enabled = True
                ESPLTBAdjEntry.Visible = True
                lblBalance.Visible = True
                lblBalance.Tag = lBalance
            End If
        End If
    End Sub

    ''' <summary>
    ''' Settles amt of receipt vtype/vdt/vno against bill avtype/avdt/avno of party slcd/acno, inside
    ''' the caller's transaction: the Adjustment row (status is the receipt type, as the "******"
    ''' cheque writes it), the bill's AmtRecd, and the receipt's ledger rows, the party credited and
    ''' bankAcno debited. R0 rows are cash rows and carry no debit, as in btnSave. The bill takes at
    ''' most billAmt (what btnSave passes from GridUF: what the bill owes; 0 when not known), as an
    ''' adjustment entry is kept to the bill's outstanding amount; the rest of the receipt stays open
    ''' for adjustment.
    ''' </summary>
    Private Sub SaveAdj(ByVal LVtype As String, ByVal LVdt As Date, ByVal LVno As Long, ByVal LAVtype As String, ByVal LAVdt As Date, ByVal LAVno As Long,
                        ByVal LAmt As Double, ByVal LNarr As String, ByVal LBankAcno As Long, ByVal LSlcd As String, ByVal LAcno As Long,
                        ByVal LBillAmt As Double, ByVal LFirstTrn As Integer, ByVal LServiceAmt As Double, ByVal LTDSAmt As Double, ByVal LDelFlag As String,
                        ByVal LNarr2 As String, ByVal LSManCode As Long, ByVal LSManCommPer As Double, ByVal LDealerCode As Long, ByVal LDealerCommPer As Double,
                        ByVal LLSBType As String)
        Dim LAdjAmt As Double = IIf(LBillAmt > 0 And LAmt > LBillAmt, LBillAmt, LAmt)

        gStrSql = "insert into Adjustment(vtype,vno,vdt,avtype,avno,avdt,amt,slcd,acno,status) values(@Vtype,@Vno,@Vdt,@AVtype,@AVno,@AVdt,@Amt,@Slcd,@Acno,@Status)"
        ExecuteBCAWithParams(gStrSql, BCAParam("@Vtype", LVtype), BCAParam("@Vno", LVno), BCAParam("@Vdt", LVdt), BCAParam("@AVtype", LAVtype), BCAParam("@AVno", LAVno), BCAParam("@AVdt", LAVdt),
                             BCAParam("@Amt", LAdjAmt), BCAParam("@Slcd", LSlcd), BCAParam("@Acno", LAcno), BCAParam("@Status", LLSBType))

        gStrSql = "update Sale1 set AmtRecd = isnull(AmtRecd,0) + @Amt where vtype = @AVtype and vdt = @AVdt and vno = @AVno"
        ExecuteBCAWithParams(gStrSql, BCAParam("@Amt", LAdjAmt), BCAParam("@AVtype", LAVtype), BCAParam("@AVdt", LAVdt), BCAParam("@AVno", LAVno))
        If LAdjAmt < LAmt Then
            gStrSql = "update Sale1 set AmtRecd = isnull(AmtRecd,0) - @Amt where vtype = @Vtype and vdt = @Vdt and vno = @Vno"
            ExecuteBCAWithParams(gStrSql, BCAParam("@Amt", LAmt - LAdjAmt), BCAParam("@Vtype", LVtype), BCAParam("@Vdt", LVdt), BCAParam("@Vno", LVno))
        End If

        gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,Cash) values(@Vtype,@Vno,@Vdt,@Slcd,@Acno,@Amt,'Cr',@Narr,'S','GL',@BankAcno,@Cash)"
        ExecuteBCAWithParams(gStrSql, BCAParam("@Vtype", LVtype), BCAParam("@Vno", LVno), BCAParam("@Vdt", LVdt), BCAParam("@Slcd", LSlcd), BCAParam("@Acno", LAcno), BCAParam("@Amt", LAmt),
                             BCAParam("@Narr", LNarr), BCAParam("@BankAcno", LBankAcno), BCAParam("@Cash", IIf(LVtype = "R0", "Y", "N")))

        If LVtype <> "R0" Then
            gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,Cash) values(@Vtype,@Vno,@Vdt,'GL',@BankAcno,@Amt,'Dr',@Narr,'S',@Slcd,@Acno,'N')"
            ExecuteBCAWithParams(gStrSql, BCAParam("@Vtype", LVtype), BCAParam("@Vno", LVno), BCAParam("@Vdt", LVdt), BCAParam("@BankAcno", LBankAcno), BCAParam("@Amt", LAmt),
                                 BCAParam("@Narr", LNarr), BCAParam("@Slcd", LSlcd), BCAParam("@Acno", LAcno))
        End If
    End Sub

    ''' <summary>
    ''' Lists the open bills of party code/slcd in GridAdj from row LRow: S0 challans for a cancel
    ''' (R0) receipt, otherwise SB and DN bills. LAppend keeps the rows already listed, for another
    ''' customer added to the same adjustment.
    ''' </summary>
    Private Sub FillAdj(ByVal LCode As Long, ByVal LSlcd As String, ByVal LRow As Integer, ByVal LAppend As Boolean)
        Dim mcnt As Integer = LRow, RdAdv As SqlDataReader, mVtypes As String
        If LAppend = False Then
            GridAdj.Rows.Clear() : GridAdj.RowCount = 11
        End If
        If rbPettyCash.Checked = True Then
            mVtypes = "'S0'"
        Else
            mVtypes = "'SB','DN'"
        End If
        gStrSql = "Select s.Vtype,s.Vdt,s.Vno,(s.BillAmt-isnull(s.AmtRecd,0)) as mAmt,isnull(a.Name,'') as PName from Sale1 s left join Acm a on s.Slcd = a.Slcd and s.Acno = a.Code" &
                  " where s.VType in (" & mVtypes & ") and (s.BillAmt-isnull(s.AmtRecd,0)) > 0 and (s.Status is null or (s.Status <> 'C' and s.Status <> 'R')) and s.Slcd = @Slcd and s.Acno = @Acno order by s.Vdt"
        RdAdv = ParamCommand(gStrSql, "@Slcd", LSlcd, "@Acno", LCode).ExecuteReader
        Do While RdAdv.Read
            With GridAdj
                If mcnt >= .RowCount - 1 Then .RowCount = mcnt + 2
                .Item(0, mcnt).Value = Format(RdAdv("Vdt"), "dd-MMM-yyyy")
                .Item(1, mcnt).Value = RdAdv("Vtype").ToString & "/" & RdAdv("Vno").ToString
                .Item(2, mcnt).Value = Format(RdAdv("mAmt"), "#0.00")
                .Item(3, mcnt).Value = ""
                .Item(4, mcnt).Value = RdAdv("Vtype").ToString
                .Item(5, mcnt).Value = RdAdv("Vno")
                .Item(6, mcnt).Value = RdAdv("PName").ToString
                .Item(7, mcnt).Value = LSlcd
                .Item(8, mcnt).Value = LCode
            End With
            mcnt = mcnt + 1
        Loop
        RdAdv.Close()
        GridAdj.CurrentCell = GridAdj.Item(0, IIf(LAppend, LRow, 0))
    End Sub

    Private Sub SetGridText()
        Dim LGrid As DataGridView

        LGrid = GridAdj
        ESPLTBAdjEntry.Top = LGrid.Top + LGrid.GetCellDisplayRectangle(LGrid.CurrentCell.ColumnIndex, LGrid.CurrentCell.RowIndex, True).Top
        ESPLTBAdjEntry.Height = LGrid.CurrentCell.Size.Height
        ESPLTBAdjEntry.Left = LGrid.Left + LGrid.GetCellDisplayRectangle(LGrid.CurrentCell.ColumnIndex, LGrid.CurrentCell.RowIndex, True).Left
        ESPLTBAdjEntry.Width = LGrid.CurrentCell.Size.Width
        Try
            ESPLTBAdjEntry.Text = LGrid.CurrentCell.Value.ToString()

            ' An empty cell offers the whole outstanding amount, or what is left of the receipt if
            ' that is less.
            If Val(ESPLTBAdjEntry.Text) = 0 Then
                If Val(lblBalance.Tag) >= Val(LGrid.Item(2, LGrid.CurrentRow.Index).Value) Then
                    ESPLTBAdjEntry.Text = LGrid.Item(2, LGrid.CurrentRow.Index).Value
                Else
                    ESPLTBAdjEntry.Text = lblBalance.Tag
                End If
            End If
        Catch ex As Exception
            ESPLTBAdjEntry.Text = ""
        End Try

        lblBalance.Top = ESPLTBAdjEntry.Top
        lblBalance.Text = "`" & Format(Val(lblBalance.Tag), "#0.00")
        ESPLTBAdjEntry.Text = Format(Val(ESPLTBAdjEntry.Text), "#0.00")

        SelText(ESPLTBAdjEntry, 0, 0)
        ESPLTBAdjEntry.Focus()
        LGrid = Nothing
    End Sub

End Class
