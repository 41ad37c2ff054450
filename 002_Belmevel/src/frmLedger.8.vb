Imports System.Data.SqlClient

Partial Public Class frmLedger
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Altercode of the open account; an advance tax account ("AT...") offers the TDS summary.
    ''' </summary>
    Private mAlterCode As String

    Public Property Caption() As String
        Get
            Caption = mCaption
        End Get
        Set(ByVal value As String)
            mCaption = value
            lblAcName.Text = value
            ' Every caller sets Caption. An open ledger runs no Load again, and ShowForm under Mono
            ' does not bring it forward: it is reopened once the caller has set the rest.
            If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf Reopen))
        End Set
    End Property

    ''' <summary>
    ''' The callers set Code, mSlcd, Caption and Type (and the period with pWithValues) before
    ''' showing the ledger; without a period it opens on the financial year, whatever period the
    ''' previous caller set.
    ''' </summary>
    Private Sub frmLedger_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not pWithValues Then
            dtpFrom.Value = gFyearFrom
            dtpTo.Value = gFyearTo
        End If
        pWithValues = False
        PickDetails()
    End Sub

    ''' <summary>The account PickDetails listed last (slcd and code).</summary>
    Private mListed As String

    ''' <summary>
    ''' The account already listed (a bill's Exit returns to it) keeps the period it shows, unless
    ''' the caller set one, and the row it was on.
    ''' </summary>
    Private Sub Reopen()
        Dim lRow As Integer = If(mListed = mSlcd & mCode And Grid.CurrentRow IsNot Nothing, Grid.CurrentRow.Index, -1)
        If lRow >= 0 Then pWithValues = True
        frmLedger_Load(Nothing, Nothing)
        If lRow >= 0 And lRow < Grid.RowCount Then Grid.CurrentCell = Grid(0, lRow) : PickGridDetail()
        Activate()
    End Sub

    ''' <summary>
    ''' A voucher, bill or receipt saved or deleted from this ledger sets gLedgerRefresh; the ledger
    ''' reloads once on return and keeps the cursor on its row.
    ''' </summary>
    Private Sub frmLedger_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim lRow As Integer
        If gLedgerRefresh And Grid.CurrentRow IsNot Nothing Then
            lRow = Grid.CurrentRow.Index
            gLedgerRefresh = False
            PickDetails()
            If lRow < Grid.RowCount Then Grid.CurrentCell = Grid(0, lRow)
        End If
    End Sub

    ''' <summary>
    ''' Exit (and Escape, the form's CancelButton) first closes an open panel, then the ledger.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        If Gpb1.Visible Or GrpCopyVoucher.Visible Or GrpSaleReturn.Visible Or gbTR.Visible Or gbRTDateChange.Visible Then
            btnExit1_Click(Nothing, Nothing)
            btnCopyVouCancel_Click(Nothing, Nothing)
            btnSaleRtCancel_Click(Nothing, Nothing)
            btnCancelTR_Click(Nothing, Nothing)
            btnRTDCCancel_Click(Nothing, Nothing)
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Opens the cheque return panel for the receipt under the cursor; btnChkreturnsave posts it.
    ''' </summary>
    Private Sub btnChkReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChkReturn.Click
        lblChqNo.Text = "Cheque No. " & Mid(lblNarration.Text, 6, 6)
        lblChqAmount.Text = "Cheque Amount " & Grid(19, Grid.CurrentRow.Index).Value
        DTp1.Value = gServerDate
        Gpb1.Visible = True
        DTp1.Focus()
    End Sub

    ''' <summary>
    ''' The dealer of the bill under the cursor, shown in the dealer search.
    ''' </summary>
    Private Sub lblDealer_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDealer.DoubleClick
        If lblDealer.Text = "" Or lblDealer.Text = "-" Then Exit Sub
        frmDealerSearch.txtSearch.Text = lblDealer.Text
        ShowForm(frmDealerSearch, MainScreen)
    End Sub

    ''' <summary>
    ''' Changes the salesman's or the dealer's commission percentage on the bill under the cursor.
    ''' </summary>
    Private Sub lblSManCommPer_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSManCommPer.DoubleClick, lblDealerCommPer.DoubleClick
        Dim lCol As String = IIf(sender Is lblSManCommPer, "SManCommPer", "DealerCommPer")
        Dim lPer As String
        If gUser <> "MASTER" Or sender.Text = "" Or sender.Text = "-" Then Exit Sub
        lPer = InputBox("Commission %", lblAcName.Text, Val(sender.Text))
        If Trim(lPer) = "" Then Exit Sub
        ExecuteBCA("B", "", 0)
        ExecuteBCAWithParams("update Sale1 set " & lCol & " = @Per where Vtype = @Vtype and Vdt = @Vdt and Vno = @Vno", BCAParam("@Per", Val(lPer)), BCAParam("@Vtype", Grid(7, Grid.CurrentRow.Index).Value),
                             BCAParam("@Vdt", CDate(Grid(8, Grid.CurrentRow.Index).Value)), BCAParam("@Vno", Grid(9, Grid.CurrentRow.Index).Value))
        ExecuteBCA("C", "", 0)
        Grid(lCol, Grid.CurrentRow.Index).Value = Val(lPer)
        PickGridDetail()
    End Sub

    ''' <summary>
    ''' Reloads the grid for Code and mSlcd over dtpFrom to dtpTo: the opening balance goes to the Op.
    ''' labels, one row per trn line with its running balance, and the closing balance to the Cl.
    ''' labels. Codes -1 and -2 show the whole customer or supplier ledger, as GetOpBal reads them.
    ''' </summary>
    Public Sub PickDetails()
        Dim lRd As SqlDataReader
        Dim lSlcd As String = mSlcd
        Dim lWhole As Boolean
        Dim lOpBal, lBal, lAmt As Double
        Dim i As Integer

        If mCode = -1 Then lSlcd = "CL"
        If mCode = -2 Then lSlcd = "SL"
        lWhole = (mCode = -1 Or mCode = -2)

        mAlterCode = ""
        lblInvName.Text = ""
        lRd = ParamCommand("Select Name,isnull(Altercode,'') as Altercode,isnull(InvName,'') as InvName from Acm where Slcd = @Slcd and Code = @Code", "@Slcd", lSlcd, "@Code", mCode).ExecuteReader
        While lRd.Read
            If Trim(mCaption) = "" Then mCaption = lRd("Name").ToString
            mAlterCode = lRd("Altercode").ToString
            If lRd("InvName").ToString <> "" And lRd("InvName").ToString <> lRd("Name").ToString Then lblInvName.Text = lRd("InvName").ToString
        End While
        lRd.Close()
        lblAcName.Text = mCaption

        ' Cash rows are part of the screen ledger, as GetOpBal counts them when called from a ledger.
        lOpBal = GetOpBal(mSlcd, mCode, dtpFrom.Value.Date, False, False, True, True, False)
        lblDebitOp.Text = Format(IIf(lOpBal > 0, lOpBal, 0), "#0.00")
        lblCreditOp.Text = Format(IIf(lOpBal < 0, Math.Abs(lOpBal), 0), "#0.00")
        lBal = lOpBal

        Grid.RowCount = 0
        Grid.RowCount = 25
        gStrSql = "Select t.Vtype,t.Vno,t.Vdt,t.Slcd,t.Acno,t.Amt,t.Dc,isnull(t.Narr,'') as Narr,t.Crslcd,t.Cracno,isnull(t.Srlno,0) as Srlno,t.Passdt,isnull(t.Cash,'') as Cash," &
                  "isnull(c.Name,'') as CName,isnull(p.Name,'') as PName,isnull(ar.Name,'') as AreaName," &
                  "isnull(s.InvName,'') as InvName,isnull(s.AmtRecd,0) as AmtRecd,isnull(s.SMan,0) as SMan,isnull(s.Dealer,0) as Dealer," &
                  "isnull(s.SManCommPer,0) as SManCommPer,isnull(s.DealerCommPer,0) as DealerCommPer,isnull(sm.Name,'') as SManName,isnull(dl.Name,'') as DealerName," &
                  "isnull(s.PTVtype,'') as PTVtype,isnull(s.PTVno,0) as PTVno,s.PTVdt,isnull(s.RefVno,0) as RefVno,isnull(s.NoOfUser,'') as NoOfUser," &
                  "isnull(s.Mode,'') as S1Mode,isnull(s.Status,'') as S1Status" &
                  " from Trn t left join Acm c on t.Crslcd = c.Slcd and t.Cracno = c.Code" &
                  " left join Acm p on t.Slcd = p.Slcd and t.Acno = p.Code" &
                  " left join Area ar on " & IIf(lWhole, "p", "c") & ".Area = ar.Code" &
                  " left join Sale1 s on t.Vtype = s.Vtype and t.Vdt = s.Vdt and t.Vno = s.Vno" &
                  " left join SMan sm on s.SMan = sm.Code left join Dealer dl on s.Dealer = dl.Code" &
                  " where t.Slcd = @Slcd" & IIf(lWhole, "", " and t.Acno = @Acno") & " and t.Vdt between @From and @To" &
                  " order by t.Vdt,t.Vtype,t.Vno,t.Srlno"
        lRd = ParamCommand(gStrSql, "@Slcd", lSlcd, "@Acno", mCode, "@From", dtpFrom.Value.Date, "@To", dtpTo.Value.Date).ExecuteReader
        i = 0
        While lRd.Read
            With Grid
                ' One empty row always follows the data; the Excel exports stop before it.
                If i = .RowCount - 1 Then .RowCount = .RowCount + 1
                lAmt = lRd("Amt")
                If lRd("Dc").ToString = "Dr" Then lBal = lBal + lAmt Else lBal = lBal - lAmt
                .Item(0, i).Value = lRd("Vtype").ToString & "/" & lRd("Vno").ToString
                .Item(1, i).Value = Format(lRd("Vdt"), "dd-MMM-yyyy")
                ' The whole customer or supplier ledger names the party, any other ledger the
                ' account on the other side.
                .Item(2, i).Value = IIf(lWhole, lRd("PName").ToString, lRd("CName").ToString)
                .Item(3, i).Value = IIf(lRd("Dc").ToString = "Dr", Format(lAmt, "#0.00"), "")
                .Item(4, i).Value = IIf(lRd("Dc").ToString = "Dr", "", Format(lAmt, "#0.00"))
                .Item(5, i).Value = Format(Math.Abs(lBal), "#0.00") & IIf(lBal >= 0, " Dr", " Cr")
                .Item(6, i).Value = lRd("Narr").ToString
                .Item(7, i).Value = lRd("Vtype").ToString
                .Item(8, i).Value = lRd("Vdt")
                .Item(9, i).Value = lRd("Vno")
                .Item(10, i).Value = lRd("Slcd").ToString
                .Item(11, i).Value = lRd("Acno")
                .Item(12, i).Value = i + 1
                .Item(13, i).Value = lRd("Srlno")
                .Item(14, i).Value = lRd("Cracno")
                .Item(15, i).Value = Format(lBal, "#0.00")
                .Item(16, i).Value = CDate(lRd("Vdt"))
                .Item(17, i).Value = lRd("InvName").ToString
                .Item(18, i).Value = IIf(lRd("Dc").ToString = "Dr", Format(lAmt, "#0.00"), "0.00")
                .Item(19, i).Value = IIf(lRd("Dc").ToString = "Dr", "0.00", Format(lAmt, "#0.00"))
                .Item(20, i).Value = IIf(IsDBNull(lRd("Passdt")), "", lRd("Passdt"))
                .Item(21, i).Value = lRd("Cash").ToString
                .Item(22, i).Value = lRd("AreaName").ToString
                .Item(23, i).Value = Format(lRd("AmtRecd"), "#0.00")
                .Item(24, i).Value = lRd("SMan")
                .Item(25, i).Value = lRd("Dealer")
                .Item(26, i).Value = lRd("SManCommPer")
                .Item(27, i).Value = lRd("DealerCommPer")
                .Item(28, i).Value = lRd("SManName").ToString
                .Item(29, i).Value = lRd("DealerName").ToString
                .Item(30, i).Value = lRd("PTVtype").ToString
                .Item(31, i).Value = lRd("PTVno")
                .Item(32, i).Value = If(IsDBNull(lRd("PTVdt")), "", Format(lRd("PTVdt"), "dd-MMM-yyyy"))
                .Item(33, i).Value = lRd("RefVno")
                .Item(34, i).Value = lRd("NoOfUser").ToString
                .Item(35, i).Value = lRd("S1Mode").ToString
                .Item(36, i).Value = lRd("S1Status").ToString
            End With
            ' A bank book shows unreconciled entries in green, as Unpass does.
            If Type = "T" And IsDBNull(lRd("Passdt")) Then ChangeColor(i, Color.Green)
            If lRd("InvName").ToString <> "" Then ChangeColorNameDiff(i, Color.Maroon)
            i = i + 1
        End While
        lRd.Close()

        lblDebitCL.Text = Format(IIf(lBal > 0, lBal, 0), "#0.00")
        lblCreditCL.Text = Format(IIf(lBal < 0, Math.Abs(lBal), 0), "#0.00")

        Grid.CurrentCell = Grid(0, IIf(i > 0, i - 1, 0))
        PickGridDetail()
        mListed = mSlcd & mCode
    End Sub

    ''' <summary>
    ''' Opens the voucher of the current row: vouchers in voucher entry, bills and receipts through
    ''' OpenTransaction, as Enter does.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mVtype As String
        Dim mVDate As Date
        Dim mVno As Long

        If Grid(0, Grid.CurrentRow.Index).Value = "" Or gUser <> "MASTER" Then Exit Sub
        mVtype = Grid(7, Grid.CurrentRow.Index).Value
        mVDate = CDate(Grid(8, Grid.CurrentRow.Index).Value)
        mVno = CLng(Grid(9, Grid.CurrentRow.Index).Value)

        If mVtype <> "JV" And mVtype <> "PV" And mVtype <> "RV" And mVtype <> "CV" Then
            If mVno > 0 Then Call OpenTransaction(mVtype, mVDate, mVno, Me, mSlcd)
        Else
            frmVoucherEntry.mSLCD = mSlcd
            frmVoucherEntry.Mode = "M"
            frmVoucherEntry.PickDetails(mVtype, mVDate, mVno)
            Call ShowForm(frmVoucherEntry, MainScreen)
        End If
    End Sub

    ''' <summary>
    ''' Writes the open ledger's period party-wise into TempReportTable (SysMark machine plus sysip,
    ''' RepMark this form's name), one row per party and month: strField1 name, strField2 slcd,
    ''' intField1 code, intField2 year, intField3 month, decField1 debit, decField2 credit. The whole
    ''' customer or supplier ledger groups by its parties, any other ledger by the other side.
    ''' </summary>
    Private Sub FillTempTable()
        Dim lSlcd As String = mSlcd
        Dim lWhole As Boolean = (mCode = -1 Or mCode = -2)
        Dim lParty As String

        If mCode = -1 Then lSlcd = "CL"
        If mCode = -2 Then lSlcd = "SL"
        lParty = IIf(lWhole, "t.Slcd,t.Acno", "t.Crslcd,t.Cracno")

        ExecuteBCA("B", "", 0)
        ExecuteBCAWithParams("delete from TempReportTable where SysMark = @SysMark and RepMark = @RepMark", BCAParam("@SysMark", gMachineName & sysip), BCAParam("@RepMark", Me.Name))

        gStrSql = "insert into TempReportTable(SysMark,RepMark,strField1,strField2,intField1,intField2,intField3,decField1,decField2)" &
                  " select @SysMark,@RepMark,isnull(a.Name,'')," & lParty & ",year(t.Vdt),month(t.Vdt)," &
                  "sum(case when t.Dc = 'Dr' then t.Amt else 0 end),sum(case when t.Dc = 'Cr' then t.Amt else 0 end)" &
                  " from Trn t left join Acm a on " & Replace(lParty, ",", " = a.Slcd and ") & " = a.Code" &
                  " where t.Slcd = @Slcd" & IIf(lWhole, "", " and t.Acno = @Acno") & " and t.Vdt between @From and @To" &
                  " group by a.Name," & lParty & ",year(t.Vdt),month(t.Vdt)"
        ExecuteBCAWithParams(gStrSql, BCAParam("@SysMark", gMachineName & sysip), BCAParam("@RepMark", Me.Name), BCAParam("@Slcd", lSlcd), BCAParam("@Acno", mCode),
                             BCAParam("@From", dtpFrom.Value.Date), BCAParam("@To", dtpTo.Value.Date))
        ExecuteBCA("C", "", 0)
    End Sub

    ''' <summary>
    ''' Shows only the buttons that apply to the current row. A cheque or NEFT receipt also sets
    ''' mRTMode, which the cheque return narration reads.
    ''' </summary>
    Private Sub ButtonEnableDisable()
        Dim lVtype As String = Grid(7, Grid.CurrentRow.Index).Value & ""
        Dim lStatus As String = Grid("S1Status", Grid.CurrentRow.Index).Value & ""

        mRTMode = Grid("S1Mode", Grid.CurrentRow.Index).Value & ""
        btnChkReturn.Visible = (lVtype = "RT" And (mRTMode = "Q" Or mRTMode = "N") And lStatus <> "R")
        btnRTDateChange.Visible = (lVtype = "RT")
        btnSaleRet.Visible = (lVtype = "SB")
        btnChangeGSTStatus.Visible = (lVtype = "SB")
        btnBankRecon.Visible = (Type = "T")
        btnTdsSumm.Visible = (UCase(Microsoft.VisualBasic.Left(mAlterCode & "", 2)) = "AT")
    End Sub

    ''' <summary>
    ''' The ledger grid as it stands, in the layout of LdgrToExcelWithItems without the item lines.
    ''' </summary>
    Private Sub LedgerToExcel()
        Dim ExW, ExB, ExWs As Object
        Dim RwN As Int64
        Dim C As Integer = 0
        On Error GoTo EndFunc
        RwN = 8
        GenaralDataProcedures.ShowHideMessage(True, "R", "Generating Report Please wait ...... ")

        ExW = CreateObject("Excel.Application")
        ExB = ExW.Workbooks.Add
        ExWs = ExW.Sheets(1)

        With ExW
            .sheets(1).Select()
            .Cells(7, 4).Value = "Opening Balance"
            .Cells(7, 6).Value = lblDebitOp.Text
            .Cells(7, 7).Value = lblCreditOp.Text
            Do While C < (Grid.RowCount - 1)
                If Grid.Item("GrVouNo", C).Value = "" Then
                    Exit Do
                End If
                .Cells(RwN, 1).Value = (C + 1)
                .Cells(RwN, 2).Value = Grid.Item("GrVouNo", C).Value
                .Cells(RwN, 3).Value = "'" & Grid.Item("GrDate", C).Value
                .Cells(RwN, 4).Value = Grid.Item("GrAccName", C).Value
                .Cells(RwN, 5).Value = Grid.Item("GrNarr", C).Value
                .Cells(RwN, 6).Value = Grid.Item("GrDr", C).Value
                .Cells(RwN, 7).Value = Grid.Item("GrCr", C).Value
                .Cells(RwN, 8).Value = Grid.Item("GrBalance", C).Value
                RwN = RwN + 1
                C = C + 1
            Loop

            .Range("A00001:H00001").Merge()
            .Range("A00002:H00002").Merge()
            .Range("A00003:H00003").Merge()
            .Range("A00004:H00004").Merge()
            .Range("A00005:H00005").Merge()
            .Range("A00001:A00001").HorizontalAlignment = -4108
            .Range("A00002:A00002").HorizontalAlignment = -4108
            .Range("A00003:A00003").HorizontalAlignment = -4108
            .Range("A00004:A00004").HorizontalAlignment = -4131
            .Range("A00005:A00005").HorizontalAlignment = -4131
            .Range("A1:A2").Font.Bold = True
            .range("A1:H3").font.size = 15
            .range("A5:H5").Font.Size = 13
            .Range("A1:A1").Font.ColorIndex = 9
            .range("A2:A2").Font.ColorIndex = 11
            .Range("A3:A3").Font.ColorIndex = 9
            .Range("A5:A5").Font.ColorIndex = 16
            .range("A2:A" & RwN).Font.Name = "Times New Roman"
            .range("A5:H" & RwN).Font.Name = "Rockwell"
            .Range("A4:H4").Font.Size = 12
            .range("A3:H3").Font.bold = True
            .range("A4:H4").Font.bold = True
            .range("A5:H5").Font.bold = True
            .range("A7:H7").Font.bold = True
            .Columns("D").Columnwidth = 35
            .Columns("E").Columnwidth = 45

            .Cells(1, 1) = gCompName
            .Cells(2, 1) = gCompAddress
            If mSlcd = "CL" Then
                .Cells(3, 1).Value = " Customer " & Me.Text
            ElseIf mSlcd = "SL" Then
                .Cells(3, 1).Value = " Supplier " & Me.Text
            Else
                .Cells(3, 1).Value = Me.Text
            End If
            .range("A3:A3").Font.Underline = 2 'xlUnderlineStyleSingle
            .Cells(4, 1).Value = "From :  " + dtpFrom.Text + "    To :  " + dtpTo.Text
            .Cells(5, 1) = "Name :- " & mCaption
            .range("A6:H6").horizontalalignment = -4108
            .range("A6:H6").Font.Size = 12
            .range("A6:H6").Font.Bold = True
            .range("A6:H6").Font.ColorIndex = 11
            .range("A6:H6").Interior.Color = 11370234

            .Cells(6, 1).Value = "SrNo."
            .Cells(6, 2).Value = "Vou.No"
            .Cells(6, 3).Value = "Date"
            .Cells(6, 4).Value = "Acc Name"
            .Cells(6, 5).Value = "Narration"
            .Cells(6, 6).Value = "Debit"
            .Cells(6, 7).Value = "Credit"
            .Cells(6, 8).Value = "Balance"

            .Columns("F:G").NumberFormat = "0.00"

            .Cells(RwN, 4).Value = "Closing Balance : "
            .Cells(RwN, 6).Value = lblDebitCL.Text
            .Cells(RwN, 7).Value = lblCreditCL.Text
            .range("A" & RwN & ":" & "H" & RwN).Interior.Color = 8454143
            .range("A" & RwN & ":" & "H" & RwN).Font.Colorindex = 11
            .range("A" & RwN & ":" & "H" & RwN).Font.Size = 12
            .range("A" & RwN & ":" & "H" & RwN).Font.Bold = True
            .Cells(8, 1).Select()
            ExW.ActiveWindow.freezepanes = True
            .range("A:C").entirecolumn.autofit
            .range("F:H").entirecolumn.autofit
        End With
        ExW.Visible = True

        ExB = Nothing
        ExW = Nothing
        GenaralDataProcedures.ShowHideMessage(False, "D", "")
        Exit Sub
EndFunc:
        Select Case Err.Number
            Case 53
                Resume Next
        End Select
        MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Party-wise totals of the open (advance tax) ledger for the period, from the rows
    ''' FillTempTable writes, with each party's GSTIN.
    ''' </summary>
    Private Sub TDSExcel()
        Dim ExW, ExB, ExWs As Object
        Dim RwN As Int64
        Dim lRd As SqlDataReader
        Dim lDr, lCr As Double
        On Error GoTo EndFunc

        FillTempTable()
        GenaralDataProcedures.ShowHideMessage(True, "R", "Generating Report Please wait ...... ")

        ExW = CreateObject("Excel.Application")
        ExB = ExW.Workbooks.Add
        ExWs = ExW.Sheets(1)
        RwN = 6

        With ExW
            .sheets(1).Select()
            .Cells(1, 1) = gCompName
            .Cells(2, 1) = gCompAddress
            .Cells(3, 1).Value = "TDS Summary : " & mCaption
            .Cells(4, 1).Value = "From :  " + dtpFrom.Text + "    To :  " + dtpTo.Text
            .Range("A1:F1").Merge()
            .Range("A2:F2").Merge()
            .Range("A3:F3").Merge()
            .Range("A4:F4").Merge()
            .Range("A1:A3").Font.Bold = True
            .Cells(5, 1).Value = "SrNo."
            .Cells(5, 2).Value = "Party Name"
            .Cells(5, 3).Value = "GSTIN"
            .Cells(5, 4).Value = "Debit"
            .Cells(5, 5).Value = "Credit"
            .Cells(5, 6).Value = "Net"
            .range("A5:F5").Font.Bold = True
            .range("A5:F5").Interior.Color = 11370234

            lRd = ParamCommand("Select t.strField1 as Name,isnull(a.GSTNo,'') as GSTNo,sum(t.decField1) as Dr,sum(t.decField2) as Cr from TempReportTable t left join Acm a on t.strField2 = a.Slcd and t.intField1 = a.Code" &
                               " where t.SysMark = @SysMark and t.RepMark = @RepMark group by t.strField1,a.GSTNo order by t.strField1", "@SysMark", gMachineName & sysip, "@RepMark", Me.Name).ExecuteReader
            While lRd.Read
                .Cells(RwN, 1).Value = RwN - 5
                .Cells(RwN, 2).Value = lRd("Name").ToString
                .Cells(RwN, 3).Value = lRd("GSTNo").ToString
                .Cells(RwN, 4).Value = lRd("Dr")
                .Cells(RwN, 5).Value = lRd("Cr")
                .Cells(RwN, 6).Value = lRd("Dr") - lRd("Cr")
                lDr = lDr + lRd("Dr")
                lCr = lCr + lRd("Cr")
                RwN = RwN + 1
            End While
            lRd.Close()

            .Cells(RwN, 2).Value = "Total : "
            .Cells(RwN, 4).Value = lDr
            .Cells(RwN, 5).Value = lCr
            .Cells(RwN, 6).Value = lDr - lCr
            .range("A" & RwN & ":F" & RwN).Font.Bold = True
            .Columns("D:F").NumberFormat = "0.00"
            .range("A:F").entirecolumn.autofit
        End With
        ExW.Visible = True

        ExB = Nothing
        ExW = Nothing
        GenaralDataProcedures.ShowHideMessage(False, "D", "")
        Exit Sub
EndFunc:
        Select Case Err.Number
            Case 53
                Resume Next
        End Select
        MsgBox(Err.Description)
    End Sub

End Class
