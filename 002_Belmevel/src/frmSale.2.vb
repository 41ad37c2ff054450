' Drives entry of sale vouchers for one party, identified by account number Code within ledger
' group Slcd. Activation clears the form and reloads three grids: the party's unbilled S0 entries
' (GridUF), cancelled voucher numbers of the current type that can be reused (GridCancelled), and
' open receipts that can be adjusted (GridAdj). Choosing a GridUF row either starts a new entry or
' loads an existing S0 bill for conversion to a sale. The voucher-type buttons set mVtype, and
' then SetVno, SetGSTInfo and FillCancelled recompute the number, the tax and the cancelled list
' from that shared state.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports QRCoder
Imports Newtonsoft.Json
Imports System.Net.Http
Imports System.Data.SqlTypes

Partial Public Class frmSale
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
    ''' <summary>
    ''' Setting this also sets mInvoked, which changes two things. Activated then only recomputes
    ''' GST and focuses Exit instead of clearing the form, and Exit hands the party back to the
    ''' calling form.
    ''' </summary>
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
    ''' Makes lblTR blink by flipping its visibility on every timer tick.
    ''' </summary>
    Private Sub tmTR_Tick(sender As Object, e As EventArgs) Handles tmTR.Tick
        lblTR.Visible = Not (lblTR.Visible)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' Only a ledger caller gets its code, group and caption refreshed and is reshown; a form
        ' opened any other way just closes.
        If mInvoked Then
            Select Case mFrm.Name
                Case frmLedger.Name
                    frmLedger.Code = Code
                    frmLedger.mSlcd = Slcd
                    frmLedger.Caption = lblPartyName.Text
                    GenaralDataProcedures.ShowForm(frmLedger, MainScreen)
            End Select
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Resets the entry for a new voucher, with the date taken from the date part of the server
    ''' date. rbCash.PerformClick runs the shared type handler, so mVtype becomes S0 and the number,
    ''' GST and cancelled list are refreshed. The entry and adjustment group boxes stay disabled
    ''' until a GridUF row is chosen.
    ''' </summary>
    Private Sub ClearForm()
        dtDate.Value = CDate(gServerDate.ToShortDateString)
        lblDay.Text = WeekdayName(Weekday(dtDate.Value))
        mVdt = dtDate.Value
        rbCash.PerformClick()
        ESPLTBNo.Text = ""
        ESPLTBQty.Text = 1
        ESPLTBRate.Text = ""
        ESPLTBAmt.Text = ""
        ESPLTBTaxAmt.Text = ""
        ESPLTBBillAmt.Text = ""
        mSMan = 0
        lblSMan.Text = ""
        ESPLTBSManComm.Text = ""
        ESPLTBSManAmt.Text = ""
        mDealer = 0
        lblDealer.Text = ""
        ESPLTBDealerComm.Text = ""
        ESPLTBDealerAmt.Text = ""
        ESPLTBNarr1.Text = ""
        ESPLTBNarr2.Text = ""
        ESPLTBNarr3.Text = ""
        ESPLTBNarr4.Text = ""
        ESPLTBNarr5.Text = ""
        ESPLTBNarr7.Text = ""
        ESPLTBNarr8.Text = ""
        ESPLTBNarr9.Text = ""
        ESPLTBNarr10.Text = ""
        ESPLTBAdjEntry.Text = ""
        txtRemarks.Text = ""
        mFirstTrn = False
        GridUF.RowCount = 5 : GridUF.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        GridUF.CurrentCell = GridUF(0, 0)
        GridAdj.RowCount = 11
        GridAdj.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        GridAdj.Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        GridAdj.CurrentCell = GridAdj(0, 0)
        ' Users named "USER" keep the grids at their blank sizes; every other user gets all three
        ' grids reloaded.
        If gUser <> "USER" Then
            FillCancelled()
            FillAdj()
            FillUF()
        End If
        gbEntry.Enabled = False
        gbAdj.Enabled = False
    End Sub
    ''' <summary>
    ''' One handler serves four buttons: Sale and AMC share type SB, Cash uses S0 and Debit Note
    ''' uses DN, and the last two blank the tax amount. The order matters because SetVno needs the
    ''' new mVtype and FillCancelled filters by it.
    ''' </summary>
    Private Sub rbSale_Click(sender As Object, e As EventArgs) Handles rbSale.Click, rbAMC.Click, rbCash.Click, rbDebitNote.Click
        If sender.name = "rbSale" Or sender.name = "rbAMC" Then
            mVtype = "SB"
        ElseIf sender.name = "rbCash" Then
            mVtype = "S0"
            ESPLTBTaxAmt.Text = ""
        ElseIf sender.name = "rbDebitNote" Then
            mVtype = "DN"
            ESPLTBTaxAmt.Text = ""
        End If
        SetVno()
        SetGSTInfo()
        FillCancelled()
    End Sub
    ''' <summary>
    ''' GST applies only to Sale or AMC dated on or after gGSTStartDt. When mLorC is "C", the single
    ''' IGST rate is shown in the CGST fields; otherwise the amount is split at CGST and SGST rates.
    ''' For example, an amount of 1000 at 9% gives 90.00 in each field. Every path ends in
    ''' Calculations so the totals follow the tax.
    ''' </summary>
    Private Sub SetGSTInfo()
        If (dtDate.Value >= gGSTStartDt) And (rbAMC.Checked = True Or rbSale.Checked = True) Then
            If mLorC = "C" Then
                lblCGSTPer.Text = gIGSTPer
                txtCGSTAmt.Text = Format((Val(ESPLTBAmt.Text) * Val(lblCGSTPer.Text)) / 100, "#0.00")
            Else
                lblCGSTPer.Text = gCGSTPer
                lblSGSTPer.Text = gSGSTPer
                txtCGSTAmt.Text = Format((Val(ESPLTBAmt.Text) * Val(lblCGSTPer.Text)) / 100, "#0.00")
                txtSGSTAmt.Text = Format((Val(ESPLTBAmt.Text) * Val(lblSGSTPer.Text)) / 100, "#0.00")
            End If
        Else
            txtCGSTAmt.Text = "0"
            txtSGSTAmt.Text = "0"
            lblCGSTPer.Text = "0"
            lblSGSTPer.Text = "0"
        End If
        Calculations()
    End Sub
    Private Sub rbPI_Click(sender As Object, e As EventArgs) Handles rbPI.Click
        mVtype = "PI"
        SetVno()
    End Sub
    ''' <summary>
    ''' Enter on a type button moves on to the next control, as Tab would.
    ''' </summary>
    Private Sub AllCtrlKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles rbAMC.KeyDown, rbCash.KeyDown, rbSale.KeyDown, rbPI.KeyDown, rbDebitNote.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{Tab}")
        End Select
    End Sub
    ''' <summary>
    ''' Enter regenerates the voucher number for the edited date before moving on. Up and Down step
    ''' between controls, and suppressing the key stops the picker from changing the date.
    ''' </summary>
    Private Sub dtDate_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dtDate.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SetVno()
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
                e.SuppressKeyPress = True
            Case Keys.Down
                SendKeys.Send("{TAB}")
                e.SuppressKeyPress = True
        End Select
    End Sub
    ''' <summary>
    ''' Checks run in this order and stop at the first failure. Sale or AMC needs an area code, then
    ''' the date must pass dtvalid, then only MASTER gets Save and Delete enabled. After that the
    ''' voucher number must pass VnoValid, and a non-cash voucher cannot be dated before the GST
    ''' start.
    ''' </summary>
    Private Sub dtDate_Validated(sender As Object, e As EventArgs) Handles dtDate.Validated
        If pArea <= 0 And (rbSale.Checked = True Or rbAMC.Checked = True) Then
            MsgBox("Area code not set", MsgBoxStyle.Critical)
            dtDate.Focus() : Exit Sub
        End If
        lblDay.Text = WeekdayName(Weekday(dtDate.Value))
        mVdt = dtDate.Value
        If dtvalid() = False Then
            btnSave.Enabled = False
            btnDelete.Enabled = False
            ' For a form opened from another form, an invalid date locks the date field instead of
            ' holding focus on it.
            If mInvoked Then
                dtDate.Enabled = False
                Exit Sub
            Else
                dtDate.Focus() : Exit Sub
            End If
        End If
        If gUser = "MASTER" Then
            btnSave.Enabled = True
            btnDelete.Enabled = True
        Else
            btnSave.Enabled = False
            btnDelete.Enabled = False
        End If
        If VnoValid() = False Then
            dtDate.Focus() : Exit Sub
        End If
        If mVtype <> "S0" And mVdt < gGSTStartDt Then dtDate.Focus() : Exit Sub
        ' For an ordinary sale without a tax-invoice title, the user must confirm before going on.
        ' This prompt is skipped when mInvInMain is "Y" or the company alias is "SH".
        If lblTR.Text <> "TAX INVOICE" And ChkAMC.Checked = False And rbSale.Checked = True And mInvInMain <> "Y" And gCompAlias <> "SH" Then
            If MsgBox("GSTIN not available !!!, Want to continue ....", MsgBoxStyle.Question + vbYesNo + vbDefaultButton2) = vbNo Then
                dtDate.Focus() : Exit Sub
            End If
        End If
        ' The prompt applies when the current GridUF row's narration starts with "CHALLAN-NEW", in
        ' any case.
        If UCase(Strings.Left(Me.GridUF(3, Me.GridUF.CurrentRow.Index).Value, 11)) = "CHALLAN-NEW" Then
            ' mConfirmBasic makes the price prompt run once per entry. The first user is covered
            ' by the software price, so with 3 users, software 20000 and node 5000 the amount is
            ' 20000 + 2 × 5000 = 30000. A non-numeric answer becomes 0.
            If Val(txtNoOfUser.Text) > 1 And mConfirmBasic = False Then
                mConfirmBasic = True
                Dim lNodeQty As Long = Val(txtNoOfUser.Text) - 1, lAmt As Long, lSoftware As Long, lNode As Long
                lSoftware = Val(InputBox("Enter Software Price"))
                lNode = Val(InputBox("Enter Node Price"))
                lAmt = lSoftware + lNodeQty * lNode
                ESPLTBRate.Text = lAmt : ESPLTBAmt.Text = lAmt
                ' Narr3 and Narr4 right-align figures in 10 characters after a 20-character label,
                ' so the colons line up.
                ESPLTBNarr3.Text = "Software Price      :" & Strings.Right(Space(10) & Format(lSoftware, "##,##,###"), 10)
                ESPLTBNarr4.Text = Strings.Left("Nodes (" & lNodeQty & " X " & Format(lNode, "##,##,###") & ")" & Space(20), 20) & ":" & Strings.Right(Space(10) & Format(lNodeQty * lNode, "##,##,###"), 10)
            End If
            SetNarr6NOU()
        End If
    End Sub
    ''' <summary>
    ''' Runs on every activation. For a form that was not invoked, this clears any partly entered
    ''' voucher each time the form regains focus. Non-MASTER users get the type, date, commission,
    ''' Save and Delete controls locked.
    ''' </summary>
    Private Sub frmSale_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        If mInvoked Then
            SetGSTInfo()
            btnExit.Focus()
        Else
            ClearForm()
            If gUser <> "MASTER" Then
                rbSale.Enabled = False
                rbAMC.Enabled = False
                dtDate.Enabled = False
                ESPLTBDealerComm.Enabled = False
                ESPLTBSManComm.Enabled = False
                btnSave.Enabled = False
                btnDelete.Enabled = False
                rbCash.Enabled = False
            End If
        End If
        ' A party status of "*" marks the party inactive, and a banner with mInactiveDate is
        ' shown.
        If pPartyStatus = "*" Then
            lblInactive.Visible = True : lblInactive.Text = "*** " & mInactiveDate & " ***" : lblInactive.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Loads the party's S0 entries that have nothing received and are not cancelled. Hidden
    ''' columns 4, 5 and 6 hold the number, status and type used by the click and delete handlers.
    ''' </summary>
    Private Sub FillUF()
        Dim mcnt As Integer = 0, RdUF As SqlClient.SqlDataReader
        GridUF.Rows.Clear()
        ' Apostrophes in Slcd are doubled so the SQL literal stays intact.
        gStrSql = "Select Vdt,Vtype,Vno,Amt,Status,Narr1,Narr2,Narr3,Narr4,Narr5,Narr6,Narr7,Narr8,Narr9,Narr10 from Sale1 where VType = 'S0' and AmtRecd = 0 and isnull(Status,'') <> 'C' and Slcd = '" & Replace(Slcd, "'", "''") & "' and Acno = " & Code & " order by Vdt"
        RdUF = gClsDA.GetRecords(gStrSql)
        Do While RdUF.Read
            With GridUF
                ' The grid grows just before its last row is filled, so a blank row always remains
                ' after the data.
                If mcnt = .RowCount - 1 Then .RowCount = .RowCount + 1
                .Item(0, mcnt).Value = Format(RdUF("Vdt"), "dd-MMM-yyyy")
                .Item(1, mcnt).Value = "S0" & "/" & RdUF("Vno").ToString
                .Item(2, mcnt).Value = Format(RdUF("Amt"), "#0.00")
                .Item(3, mcnt).Value = Trim(RdUF("Narr1").ToString)
                .Item(4, mcnt).Value = RdUF("Vno")
                .Item(5, mcnt).Value = RdUF("status").ToString
                .Item(6, mcnt).Value = RdUF("Vtype").ToString
            End With
            mcnt = mcnt + 1
        Loop
        If GridUF.RowCount < 5 Then
            GridUF.RowCount = 5
        Else
            GridUF.RowCount = GridUF.RowCount + 1
        End If
        RdUF.Close()
        ' Under EINVOICE or ServiceInv the cursor lands on the first blank row (index mcnt), ready
        ' for a new entry. That row always exists because of the padding above.
        If gAutoInvType = "EINVOICE" Or gAutoInvType = "ServiceInv" Then
            GridUF.CurrentCell = GridUF(0, mcnt)
        Else
            GridUF.CurrentCell = GridUF(0, 0)
        End If
    End Sub
    ''' <summary>
    ''' Lists cancelled vouchers of the current type dated after the sale lock date and on or after
    ''' mRegDate. The left join keeps vouchers with no eInvoice row, and drops only those whose
    ''' e-invoice is itself cancelled.
    ''' </summary>
    Private Sub FillCancelled()
        Dim mcnt As Integer, RdCancel As SqlClient.SqlDataReader
        mcnt = 0 : GridCancelled.Rows.Clear() : GridCancelled.RowCount = 5
        ' While an S0 bill is being converted, the bill's date becomes the lower bound, so only
        ' numbers no older than that bill are offered. A blank date cell leaves mRegDate as it
        ' was.
        If mNewRegDate = True Then
            If GridUF(0, GridUF.CurrentRow.Index).Value <> "" Then
                mRegDate = Format(CDate(GridUF(0, GridUF.CurrentRow.Index).Value), "dd-MMM-yyyy")
            End If
        End If
        gStrSql = "Select s.Vdt,s.Vtype,s.Vno from Sale1 s left join eInvoice e on s.vdt=e.vdt and s.vtype=e.vtype and s.vno=e.vno where isnull(e.status,'') <> 'C' and s.vtype='" & mVtype & "' and s.Status = 'C' and s.vdt > '" & gSaleLock & "' and s.vdt >= '" & mRegDate & "' order by Vdt,Vtype,Vno"
        RdCancel = gClsDA.GetRecords(gStrSql)
        Do While RdCancel.Read
            With GridCancelled
                If mcnt = .RowCount - 1 Then .RowCount = .RowCount + 1
                .Item(0, mcnt).Value = Format(RdCancel("Vdt"), "dd-MMM-yyyy")
                .Item(1, mcnt).Value = RdCancel("VType").ToString
                .Item(2, mcnt).Value = RdCancel("Vno").ToString
            End With
            mcnt = mcnt + 1
        Loop
        RdCancel.Close()
    End Sub
    ''' <summary>
    ''' Loads receipts with an unadjusted balance (BillAmt − AmtRecd &gt; 0) that are neither
    ''' cancelled nor marked R. Cash sales match R0 receipts and all other types match RT. Column 3
    ''' is left blank for the amount to adjust, and columns 4 and 5 hold the type and number.
    ''' </summary>
    Private Sub FillAdj()
        Dim mcnt As Integer = 0, RdAdv As SqlClient.SqlDataReader, mVtypeR As String, mr As Integer
        mr = GridAdj.CurrentRow.Index
        If rbCash.Checked = True Then
            mVtypeR = "'R0'"
        Else
            mVtypeR = "'RT'"
        End If
        GridAdj.Rows.Clear() : GridAdj.RowCount = 11
        gStrSql = "Select Vtype,Vdt,Vno,(BillAmt-AmtRecd) as mAmt from Sale1 where VType in (" & mVtypeR & ") and (BillAmt-AmtRecd) > 0 and (Status is null or (Status <> 'C' and status <> 'R')) and Slcd = '" & Replace(Slcd, "'", "''") & "' and Acno = " & Code & " order by Vdt"
        RdAdv = gClsDA.GetRecords(gStrSql)
        Do While RdAdv.Read
            With GridAdj
                If mcnt = .RowCount - 1 Then .RowCount = .RowCount + 1
                .Item(0, mcnt).Value = Format(RdAdv("Vdt"), "dd-MMM-yyyy")
                .Item(1, mcnt).Value = RdAdv("Vtype").ToString & "/" & RdAdv("Vno").ToString
                .Item(2, mcnt).Value = Format(RdAdv("mAmt"), "#0.00")
                .Item(3, mcnt).Value = ""
                .Item(4, mcnt).Value = RdAdv("Vtype").ToString
                .Item(5, mcnt).Value = RdAdv("Vno")
            End With
            mcnt = mcnt + 1
        Loop
        RdAdv.Close()
    End Sub
    ''' <summary>
    ''' The event arguments are not used, which lets the Enter key call this handler with Nothing. A
    ''' zero or blank number in column 4 means a blank row, so a new entry starts. Under EINVOICE or
    ''' ServiceInv only the matching box is checked; otherwise the type defaults to Sale for alias
    ''' "SH" and to Cash for other aliases.
    ''' </summary>
    Private Sub GridUF_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridUF.CellClick
        gbEntry.Enabled = True
        If Val(GridUF(4, GridUF.CurrentRow.Index).Value) = 0 Then
            If gAutoInvType = "EINVOICE" Then
                ChkEInv.Checked = True
            ElseIf gAutoInvType = "ServiceInv" Then
                chkServiceInv.Checked = True
            Else
                ESPLTBNarr6.Text = ""
                If gCompAlias = "SH" Then
                    rbSale.PerformClick()
                    rbSale.Focus()
                Else
                    rbCash.PerformClick()
                    rbCash.Focus()
                End If
                PickSManDealer(True)
                mStatus = "O"
            End If
        Else
            ' An existing S0 row is converted to a sale. mNewRegDate is set before
            ' rbSale.PerformClick so that FillCancelled bounds the list by this bill's date. The
            ' old type, date and number are kept, and the type buttons are locked.
            ChkEInv.Enabled = False
            chkServiceInv.Enabled = False
            mDealer = 0
            mNewRegDate = True
            rbSale.PerformClick()
            rbSale.Focus()
            PickBillDetails("S0", Trim(GridUF(0, GridUF.CurrentRow.Index).Value), Val(GridUF(4, GridUF.CurrentRow.Index).Value))
            oldVtype = "S0"
            oldVdt = Trim(GridUF(0, GridUF.CurrentRow.Index).Value)
            oldVno = Val(GridUF(4, GridUF.CurrentRow.Index).Value)
            rbSale.Enabled = False : rbCash.Enabled = False : rbAMC.Enabled = False : rbDebitNote.Enabled = False : dtDate.Value = gServerDate
        End If
        mChange = True
        If Trim(pPartyStatus) = "*" Then rbCash.Focus()
    End Sub
    ''' <summary>
    ''' Up and Down move within column 0 by hand, and the default grid navigation is suppressed.
    ''' </summary>
    Private Sub GridUF_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridUF.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.SuppressKeyPress = True
                If GridUF.CurrentRow.Index > 0 Then GridUF.CurrentCell = GridUF(0, GridUF.CurrentRow.Index - 1)
            Case Keys.Down
                e.SuppressKeyPress = True
                If GridUF.CurrentRow.Index < Me.GridUF.RowCount - 1 Then GridUF.CurrentCell = GridUF(0, GridUF.CurrentRow.Index + 1)
            Case Keys.Enter
                e.SuppressKeyPress = True
                GridUF_CellClick(Nothing, Nothing)
            Case Keys.Delete
                ' This local mVtype shadows the form field, so deleting a row does not change the
                ' current voucher type. Blank rows have no type and are ignored.
                Dim mVtype As String, mSno As Long
                mVtype = Me.GridUF.Item(6, GridUF.CurrentRow.Index).Value
                If mVtype = "S0" And gUser = "MASTER" Then
                    If MsgBox("Want to delete ?", vbYesNo + MsgBoxStyle.Critical + vbDefaultButton2) = vbYes Then
                        mSno = Me.GridUF.Item(4, GridUF.CurrentRow.Index).Value
                        ' The sale row and its matching trn rows are deleted by type, number and
                        ' date, and then the grid is reloaded.
                        gStrSql = "Delete from sale1 where vtype='" & mVtype & "' and vno=" & mSno & " and vdt='" & Me.GridUF.Item(0, GridUF.CurrentRow.Index).Value & "'" : GeneralProcedures.ExecuteBCA("B", gStrSql, 0)
                        gStrSql = "Delete from trn where vtype='" & mVtype & "' and vno=" & mSno & " and vdt='" & Me.GridUF.Item(0, GridUF.CurrentRow.Index).Value & "'" : GeneralProcedures.ExecuteBCA("C", gStrSql, 0)
                        FillUF()
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Numbers come from GenVno for the current type and date. SetNarr is skipped on calls from
    ''' save and once the software/node price prompt has run.
    ''' </summary>
    Private Sub SetVno(Optional ByVal lFromSave As Boolean = False)
        mVno = GenVno(mVtype, mVdt)
        ESPLTBNo.Text = mVno
        If lFromSave = False And mConfirmBasic = False Then SetNarr()
    End Sub
End Class
