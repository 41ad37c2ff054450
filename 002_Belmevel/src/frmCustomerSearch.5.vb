Imports System.Data.SqlClient

''' <summary>
''' The customer search's own events: the list and its keys, the detail labels of the current
''' customer, the filter buttons, the master/ledger/sale/receipt/due-list buttons and the side
''' panels (alias and group names, new/inactive summaries, services, e-invoice counts, warranty).
''' </summary>
Partial Public Class frmCustomerSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The month (0 for the whole period) the new and the inactive summaries are narrowed to.
    ''' </summary>
    Dim mSummNewYear, mSummNewMonth, mSummInactiveYear, mSummInactiveMonth As Integer

    Private Sub frmCustomerSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The same ranks frmCustomerMaster gives back when it closes.
        If gUser <> "MASTER" And gUser <> "SUPERVISOR" Then btnEdit.Enabled = False
        ' SUPERVISOR may edit but only MASTER may delete.
        If gUser <> "MASTER" Then btnDelete.Enabled = False
        lblEsVersion.Text = "Es " & gVersion
        ShowEmailCount()
        ' PickDetails runs before PickMstDetails here and in every handler below that calls both.
        ' PickMstDetails then reads the grid's current row only after PickDetails has run.
        PickDetails(False)
        PickMstDetails()
    End Sub

    Private Sub frmCustomerSearch_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Back from a sale opened from the pending e-invoice list: the list is read again, and the
        ' Enter the sale sends on goes to the next customer in it.
        If pFromSales And gbServicesStatus.Visible Then
            ' The flag is cleared before the click, so the next activation takes the normal path.
            pFromSales = False
            btnPendEInvoice.PerformClick()
            Exit Sub
        End If
        ' While the services status panel is showing, the detail labels and the focus are left as
        ' they are.
        If gbServicesStatus.Visible Then Exit Sub
        ' The list may have been read again by the form just closed (the master refreshes it).
        PickMstDetails()
        txtSearch.Focus()
    End Sub

    Private Function CurrCode() As Long
        ' Every button below treats a 0 code as "no customer chosen".
        If Grid.CurrentRow Is Nothing Then Return 0
        ' Appending "" turns an empty or null Code cell into text, so Val returns 0 instead of
        ' failing.
        Return Val(Grid.Item("Code", Grid.CurrentRow.Index).Value & "")
    End Function

    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        PickDetails(False)
        PickMstDetails()
    End Sub

    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Only typed characters pass through here. Text set from code, such as a customer code or
        ' a GSTIN, is not changed.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        ' With an empty list, none of the keys below act, including F9 for Add.
        If Grid.CurrentRow Is Nothing Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Up
                ' Setting CurrentCell moves the grid's row, and on the first row nothing moves.
                ' Handled keeps the caret in the text box from moving as well.
                If Grid.CurrentRow.Index > 0 Then Grid.CurrentCell = Grid.Item("PName", Grid.CurrentRow.Index - 1)
                PickMstDetails()
                e.Handled = True
            Case Keys.Down
                If Grid.CurrentRow.Index < Grid.RowCount - 1 Then Grid.CurrentCell = Grid.Item("PName", Grid.CurrentRow.Index + 1)
                PickMstDetails()
                e.Handled = True
            Case Keys.PageUp
                ' PageUp jumps to the first row. There is no matching case for PageDown.
                Grid.CurrentCell = Grid.Item("PName", 0)
                PickMstDetails()
            Case Keys.Home
                ' Clearing the text raises TextChanged, which lists again with no search text.
                txtSearch.Text = ""
            Case Keys.F3
                btnEdit.PerformClick()
            Case Keys.F5
                btnDueList.PerformClick()
            Case Keys.F7
                btnSale.PerformClick()
            Case Keys.F8
                btnReceipt.PerformClick()
            Case Keys.F9
                btnAdd.PerformClick()
            Case Keys.F10
                ' F10 alone has its key press suppressed, because Windows otherwise sends F10 to
                ' the form's menu.
                e.SuppressKeyPress = True
                btnLedger.PerformClick()
            Case Keys.F11
                btnNoteBook.PerformClick()
        End Select
    End Sub

    Private Sub Grid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellClick
        PickMstDetails()
        ' Focus goes back to the search box so the keys above keep steering the list.
        txtSearch.Focus()
    End Sub

    ''' <summary>
    ''' Fills the labels, contacts and services of the customer in the current row.
    ''' </summary>
    Private Sub PickMstDetails()
        Dim lCode As Long = CurrCode()
        Dim lRd As SqlDataReader
        Dim i As Integer
        ' Every label is blanked first, so a missing value, or no customer at all, never shows the
        ' previous customer's data. Some of these labels are only cleared here and not set below.
        For Each lLabel As Label In New Label() {lblCode, lblAlterCode, lblStatus, lblInactiveDate, lblAddress, lblAddress1, lblAddress2, lblPhone, lblEmail,
                lblregdate, lblregamt, lblamcdate, lblamcamt, lblGSTNo, lblSrlUpto, lblsca, lblsql, lblSQLVersion, lblCustMaxUser, lblBasicAMC, lblAlias,
                lblGroupName, lblinvname, lblMainUnit, lblRemark, lblRemDate, lblRemarksMsg, lblSupportCat, lblPin, lblCity, lblStatusCaption, lblNameChange,
                lblNCDate, lblUnvText, lblAmcNarr, lblBranch, lblPCAppYear, lblOrdAppYear, lblWebSNSYear, lblOrdWebYear, lblSManAppYear, lblEInvBilling,
                lblInvInMain, lblGlobalAPPCity, lblLockAutoGen, lblExtraSerInvRem, lblDataSep, lblWarrantyCtr, lblCashTotal, lblSale, lblCalls,
                lblAPCode, lblActiveDate, lblCallFor, lblStepHigh, lblOpenedBy}
            lLabel.Text = ""
        Next
        txtrefrence.Text = ""
        ' Setting RowCount to 0 empties both grids before they are refilled.
        GridContact.RowCount = 0
        GridServices.RowCount = 0
        GridRenewalCount.Visible = False
        btnStartEInvCnt.Enabled = False
        ' With no current row, the panel stays blank and the e-invoice button stays disabled.
        If lCode = 0 Then Exit Sub

        ' The main unit is joined only when cunit is above 0, so a customer without one gets an
        ' empty name. SupportCat is matched by casting its code to text because sysrec holds the
        ' text the master writes. The lookup is by code alone.
        lRd = ParamCommand("select a.*,isnull(c.name,'') as cityname,isnull(m.name,'') as mainunit,isnull(s.name,'') as supportcat from acm a " &
                           "left join city c on a.city=c.code left join acm m on a.cunit=m.code and a.cunit > 0 " &
                           "left join SupportCat s on a.sysrec=cast(s.code as nvarchar(10)) where a.code=@Code", "@Code", lCode).ExecuteReader()
        ' The values are read in a loop. If more than one acm row has this code, the labels keep
        ' the last row's values.
        While lRd.Read
            lblCode.Text = lCode
            lblAlterCode.Text = lRd("altercode").ToString
            lblStatus.Text = lRd("status").ToString
            ' The status codes are '' for active, '*' for inactive and 'NEW' for unverified. Any
            ' other code is shown as it stands.
            Select Case lRd("status").ToString
                Case "" : lblStatusCaption.Text = "Active"
                Case "*" : lblStatusCaption.Text = "Inactive"
                Case "NEW" : lblStatusCaption.Text = "Unverified"
                Case Else : lblStatusCaption.Text = lRd("status").ToString
            End Select
            ' The inactive date appears only for status '*' and only when a date is stored.
            If lRd("status").ToString = "*" And Not IsDBNull(lRd("inactivedate")) Then lblInactiveDate.Text = "Inactive " & Format(lRd("inactivedate"), "dd-MMM-yyyy")
            If lRd("status").ToString = "NEW" Then lblUnvText.Text = "Unverified"
            lblAddress.Text = lRd("address").ToString
            lblAddress1.Text = lRd("address1").ToString
            lblAddress2.Text = lRd("address2").ToString
            ' The two numbers are joined with two spaces. Trim drops the spaces when either number
            ' is blank.
            lblPhone.Text = Trim(lRd("telephone").ToString & "  " & lRd("telephone1").ToString)
            lblEmail.Text = lRd("email").ToString
            If Not IsDBNull(lRd("regdate")) Then lblregdate.Text = Format(lRd("regdate"), "dd-MMM-yyyy")
            ' For example, a regamount of 1500 shows as "1500.00".
            lblregamt.Text = Format(lRd("regamount"), "#0.00")
            If Not IsDBNull(lRd("amcdate")) Then lblamcdate.Text = Format(lRd("amcdate"), "dd-MMM-yyyy")
            lblamcamt.Text = Format(lRd("amcamount"), "#0.00")
            lblGSTNo.Text = lRd("gstno").ToString
            If Not IsDBNull(lRd("srlupto")) Then lblSrlUpto.Text = Format(lRd("srlupto"), "dd-MMM-yyyy")
            ' A 'C' shows Cash. Anything else, including the 'A' the master writes, shows AMC.
            lblsca.Text = IIf(lRd("sca").ToString = "C", "Cash", "AMC")
            lblsql.Text = IIf(lRd("sql").ToString = "Y", "SQL", "")
            lblSQLVersion.Text = lRd("sqlversion").ToString
            lblCustMaxUser.Text = "Users " & GetMaxUser(lRd("maxuser").ToString)
            ' For example, a basic AMC of 1200 and a node AMC of 300 show as "1200 / 300".
            lblBasicAMC.Text = Format(lRd("basicamc"), "#0") & " / " & Format(lRd("nodeamc"), "#0")
            lblAlias.Text = lRd("aliasname").ToString
            lblGroupName.Text = lRd("groupname").ToString
            lblinvname.Text = lRd("invname").ToString
            lblMainUnit.Text = lRd("mainunit").ToString
            lblRemark.Text = lRd("remarksuser").ToString
            ' The remark date is shown only when there is a remark.
            If lRd("remarksuser").ToString <> "" And Not IsDBNull(lRd("remarksdate")) Then lblRemDate.Text = Format(lRd("remarksdate"), "dd-MMM-yyyy")
            lblRemarksMsg.Text = lRd("remarksmsg").ToString
            lblSupportCat.Text = lRd("supportcat").ToString
            lblPin.Text = lRd("pincode").ToString
            lblCity.Text = lRd("cityname").ToString
            lblNameChange.Text = lRd("namechange").ToString
            If lRd("namechange").ToString <> "" And Not IsDBNull(lRd("ncdate")) Then lblNCDate.Text = Format(lRd("ncdate"), "dd-MMM-yyyy")
            ' designation and qualification hold the AMC narration and the branch, as
            ' frmCustomerMaster writes them.
            lblAmcNarr.Text = lRd("designation").ToString
            lblBranch.Text = lRd("qualification").ToString
            ' A negative year is a subscription given but not yet paid (frmReceipt makes it positive).
            lblPCAppYear.Text = YearText(lRd("pcappyear"))
            lblOrdAppYear.Text = YearText(lRd("ordappyear"))
            lblWebSNSYear.Text = YearText(lRd("websnsyear"))
            lblOrdWebYear.Text = YearText(lRd("ordwebyear"))
            lblSManAppYear.Text = YearText(lRd("smanappyear"))
            lblEInvBilling.Text = IIf(lRd("einvbilling").ToString = "Y", "eInvoice Billing", "")
            ' E-invoice counts are kept only for customers billed for e-invoices.
            btnStartEInvCnt.Enabled = (lRd("einvbilling").ToString = "Y")
            lblInvInMain.Text = IIf(lRd("invinmain").ToString = "Y", "Invoice in Main Unit", "")
            ' When pf is 'Y' the customer is on the global app, and aadhar holds its city.
            lblGlobalAPPCity.Text = IIf(lRd("pf").ToString = "Y", "Global App: " & lRd("aadhar").ToString, "")
            lblLockAutoGen.Text = IIf(lRd("lockautogen").ToString = "Y", "AutoGen Locked", "")
            lblExtraSerInvRem.Text = lRd("remarks").ToString
            lblDataSep.Text = lRd("dataseptill").ToString
            txtrefrence.Text = lRd("reference").ToString
        End While
        lRd.Close()

        ' Contacts appear in srlno order.
        lRd = ParamCommand("select name,mobile,memail from AcmContact where slcd='CL' and acno=@Code order by srlno", "@Code", lCode).ExecuteReader()
        While lRd.Read
            i = GridContact.Rows.Add()
            GridContact.Item(0, i).Value = lRd("name").ToString
            ' A mobile number of 0, or one that is not numeric, is shown blank.
            GridContact.Item(1, i).Value = IIf(Val(lRd("mobile").ToString) = 0, "", lRd("mobile").ToString)
            GridContact.Item(2, i).Value = lRd("memail").ToString
        End While
        lRd.Close()

        ' Service bills (SERVC challans and service invoices) of the customer; the bill's vtype
        ' rides on the row so a double-click can open it.
        lRd = ParamCommand("select s1.vtype,s1.vdt,s1.vno,s1.amt,s1.narr1,s1.narr2,s1.status,isnull(sv.code,0) as sercode,isnull(sv.YearlyFld,'') as yearlyfld " &
                           "from Sale1 s1 left join Services sv on sv.name=substring(s1.narr1,9,100) " &
                           "where s1.slcd='CL' and s1.acno=@Code and s1.status in ('SERVC','ServiceInv') order by s1.vdt desc", "@Code", lCode).ExecuteReader()
        ' Both substring(narr1,9,100) and Mid(narr1,9) start at the ninth character. The Services
        ' join and the ServicesName cell therefore read the same name, with the first eight
        ' characters of narr1 skipped.
        While lRd.Read
            i = GridServices.Rows.Add()
            ' The row's Tag carries the vtype, which GridServices_DoubleClick passes to
            ' OpenTransaction.
            GridServices.Rows(i).Tag = lRd("vtype").ToString
            GridServices.Item("StartDt", i).Value = Format(lRd("vdt"), "dd-MMM-yyyy")
            GridServices.Item("ServicesName", i).Value = Mid(lRd("narr1").ToString, 9)
            GridServices.Item("ServiceAmt", i).Value = Format(lRd("amt"), "#0.00")
            GridServices.Item("ServiceVno", i).Value = lRd("vno").ToString
            GridServices.Item("Desc", i).Value = lRd("narr2").ToString
            GridServices.Item("SerCode", i).Value = lRd("sercode").ToString
            GridServices.Item("Status", i).Value = lRd("status").ToString
            GridServices.Item("YearlyFld", i).Value = lRd("yearlyfld").ToString
        End While
        lRd.Close()

        ' Warranty rows are counted by acno alone.
        lblWarrantyCtr.Text = "Warranty " & ParamCommand("select count(*) from WarrantyHistory where acno=@Code", "@Code", lCode).ExecuteScalar()
    End Sub

    Private Function YearText(ByVal lYear As Object) As String
        ' A null, zero or non-numeric year gives an empty label.
        If IsDBNull(lYear) OrElse Val(lYear.ToString) = 0 Then Return ""
        ' For example, -2024 gives "2024 (Unpaid)" and 2024 gives "2024".
        Return IIf(lYear < 0, Math.Abs(lYear) & " (Unpaid)", lYear.ToString)
    End Function

#Region "Master and other forms"

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Customers of the same name are allowed (main and sub units), so the search text only
        ' becomes the new name.
        frmCustomerMaster.Mode = "A"
        ' Mode is set before the master is shown, and the name is filled in after it is shown.
        ShowForm(frmCustomerMaster, MdiParent)
        frmCustomerMaster.txtCustName.Text = Trim(txtSearch.Text)
        ' Add, Edit and Delete stay off while the master is open. The master turns them back on
        ' when it closes, by the same ranks as Load.
        btnAdd.Enabled = False : btnEdit.Enabled = False : btnDelete.Enabled = False
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        txtSearch.Focus()
        If CurrCode() = 0 Then Exit Sub
        ' The row index goes into pCurrRow before the master opens, as it does for the ledger,
        ' sale, receipt and due-list buttons.
        pCurrRow = Grid.CurrentRow.Index
        frmCustomerMaster.Code = CurrCode()
        frmCustomerMaster.Mode = "M"
        ShowForm(frmCustomerMaster, MdiParent)
        btnAdd.Enabled = False : btnEdit.Enabled = False : btnDelete.Enabled = False
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim lCode As Long = CurrCode()
        txtSearch.Focus()
        If lCode = 0 Then Exit Sub
        If CheckDelValidity("CL", lCode) = False Then Exit Sub
        ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
        If MsgBox("Want to delete " & Grid.CurrentRow.Cells("PName").Value, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub
        ' The checks run in this order: delete validity, confirmation, then password. Nothing is
        ' written unless all three pass.
        If CheckDeletePassword() = False Then Exit Sub
        ExecuteBCA("B", "", 0)
        ' The contacts are deleted first and then the master row, both between the B and C calls.
        ExecuteBCAWithParams("delete from AcmContact where slcd='CL' and acno=@Code", BCAParam("@Code", lCode))
        ExecuteBCAWithParams("delete from acm where slcd='CL' and code=@Code", BCAParam("@Code", lCode))
        ExecuteBCA("C", "", 0)
        PickDetails(False)
        PickMstDetails()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnLedger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLedger.Click
        txtSearch.Focus()
        If CurrCode() = 0 Then Exit Sub
        pCurrRow = Grid.CurrentRow.Index
        frmLedger.Code = CurrCode()
        frmLedger.mSlcd = "CL"
        frmLedger.Caption = Trim(Grid.CurrentRow.Cells("PName").Value)
        frmLedger.Type = ""
        ' The ledger is shown under MainScreen, whereas the other forms here are shown under
        ' MdiParent.
        ShowForm(frmLedger, MainScreen)
    End Sub

    Private Sub btnNoteBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoteBook.Click
        txtSearch.Focus()
        If CurrCode() = 0 Then Exit Sub
        frmUserNoteBook.mCode = CurrCode()
        frmUserNoteBook.mSender = "Acm"
        ShowForm(frmUserNoteBook, MdiParent)
    End Sub

    Private Sub btnSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSale.Click
        Dim lRd As SqlDataReader
        If CurrCode() = 0 Then txtSearch.Focus() : Exit Sub
        pCurrRow = Grid.CurrentRow.Index
        ' The customer's area, status, group, extra-service remark and branch are copied into
        ' frmSale before it opens. If no acm row is found, frmSale's previous values stay.
        lRd = ParamCommand("select area,status,groupname,remarks,qualification from acm where code=@Code", "@Code", CurrCode()).ExecuteReader()
        While lRd.Read
            frmSale.pArea = Val(lRd("area").ToString)
            frmSale.pPartyStatus = lRd("status").ToString
            frmSale.pGroup = lRd("groupname").ToString
            frmSale.pExtraSerInvRem = lRd("remarks").ToString
            frmSale.pBranch = lRd("qualification").ToString
        End While
        lRd.Close()
        frmSale.Code = CurrCode()
        frmSale.Slcd = "CL"
        frmSale.pEntryMode = True
        ' Proforma invoices can be chosen in the sale only when pProforma is set.
        frmSale.rbPI.Enabled = pProforma
        ShowForm(frmSale, MdiParent)
    End Sub

    Private Sub btnReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReceipt.Click
        If CurrCode() = 0 Then txtSearch.Focus() : Exit Sub
        pCurrRow = Grid.CurrentRow.Index
        frmReceipt.Code = CurrCode()
        frmReceipt.Slcd = "CL"
        ShowForm(frmReceipt, MdiParent)
    End Sub

    Private Sub btnDueList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDueList.Click
        If CurrCode() = 0 Then txtSearch.Focus() : Exit Sub
        pCurrRow = Grid.CurrentRow.Index
        frmDueList.Slcd = "CL"
        ' This appends a filter on the customer code to the due list's own query.
        frmDueList.Criteria = " and a.code = " & CurrCode()
        frmDueList.mDtFrom = Date.MinValue
        frmDueList.mDtTo = Date.MinValue
        frmDueList.lblFilters.Text = Trim(Grid.CurrentRow.Cells("PName").Value)
        ' InvokingObject tells the due list which form opened it.
        frmDueList.InvokingObject = Me
        ShowForm(frmDueList, MdiParent)
    End Sub

    Private Sub BtnExportToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExportToExcel.Click
        ' ExcelWithoutAddress reads the listed customers from this form's TempReportTable rows.
        ExecuteBCA("B", "", 0)
        ' The rows are keyed by machine name plus sysip and by this form's name. Only this
        ' machine's earlier export rows for this form are removed before refilling.
        ExecuteBCAWithParams("delete from TempReportTable where SysMark=@SysMark and RepMark=@RepMark", BCAParam("@SysMark", gMachineName & sysip), BCAParam("@RepMark", Me.Name))
        For i As Integer = 0 To Grid.RowCount - 1
            ' Exporting stops at the first row without a code, so later rows are not written.
            If Val(Grid.Item("Code", i).Value & "") = 0 Then Exit For
            ' @Srl takes the grid index, which keeps the list order. The contacts with srlno 1 and
            ' 2 fill strfield12, 13, 18 and 14, and each is blank when missing.
            ExecuteBCAWithParams("insert into TempReportTable(SysMark,RepMark,intfield2,intfield1,strfield1,strfield17,strfield15,strfield10,strfield11,strfield19," &
                                 "strfield6,strfield8,strfield16,dtfield1,dtfield2,strfield12,strfield13,strfield18,strfield14) " &
                                 "select @SysMark,@RepMark,@Srl,a.code,a.name,isnull(ar.name,''),isnull(t.name,''),a.telephone,a.telephone1,a.email,a.status,a.sql,a.maxuser,a.regdate,a.amcdate," &
                                 "isnull(c1.name,''),isnull(cast(c1.mobile as nvarchar(20)),''),isnull(c2.name,''),isnull(cast(c2.mobile as nvarchar(20)),'') from acm a " &
                                 "left join area ar on a.area=ar.code left join type t on a.package=t.code " &
                                 "left join AcmContact c1 on c1.slcd='CL' and c1.acno=a.code and c1.srlno=1 " &
                                 "left join AcmContact c2 on c2.slcd='CL' and c2.acno=a.code and c2.srlno=2 where a.code=@Code",
                                 BCAParam("@SysMark", gMachineName & sysip), BCAParam("@RepMark", Me.Name), BCAParam("@Srl", i), BCAParam("@Code", Val(Grid.Item("Code", i).Value)))
        Next
        ExecuteBCA("C", "", 0)
        ExcelWithoutAddress()
        ' The button is re-enabled when the export finishes.
        BtnExportToExcel.Enabled = True
    End Sub

#End Region

#Region "Filters"

    ''' <summary>
    ''' Each filter button opens its search with this form as the caller; the search calls Pick
    ''' back with the chosen code. Pressed again while its filter is on, it clears the filter.
    ''' </summary>
    Private Sub btnArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArea.Click, btnCity.Click, btnDealer.Click, btnSMan.Click, btnState.Click, btnType.Click
        Dim lSearch As Object
        ' mFlag is set even when the filter is being cleared, so Pick(0) below clears the filter
        ' of the button that was pressed.
        Select Case sender.Name
            Case "btnArea" : mFlag = "AR" : lSearch = frmAreaSearch
            Case "btnCity" : mFlag = "CT" : lSearch = frmCitySearch
            Case "btnDealer" : mFlag = "DL" : lSearch = frmDealerSearch
            Case "btnSMan" : mFlag = "SM" : lSearch = frmSManSearch
            Case "btnState" : mFlag = "ST" : lSearch = frmStateSearch
            Case Else : mFlag = "TY" : lSearch = frmTypeSearch
        End Select
        ' An Olive back colour marks a filter that is already on.
        If sender.BackColor = Color.Olive Then
            Pick(0)
            Exit Sub
        End If
        lSearch.InvokingObject = Me
        ShowForm(lSearch, MdiParent)
        ' The search form is shown before this form hides, and it reports back through
        ' InvokingObject.
        Me.Hide()
    End Sub

    Private Sub btnSupportCat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupportCat.Click
        ' FrmSupportCategory, opened by this form, hands the chosen category back in
        ' pSupportCatCode; pressed again, the button clears the filter.
        If pSupportCatCode <> 0 Then
            pSupportCatCode = 0
        Else
            FrmSupportCategory.InvokingObject = Me
            FrmSupportCategory.pGbName = "SuppCat"
            FrmSupportCategory.ShowDialog()
            FrmSupportCategory.Dispose()
        End If
        ' The colour follows the result. A closed or cancelled dialog leaves the code at 0, so the
        ' button turns White.
        btnSupportCat.BackColor = IIf(pSupportCatCode <> 0, Color.Olive, Color.White)
        PickDetails(False)
        PickMstDetails()
        txtSearch.Focus()
    End Sub

    ''' <summary>
    ''' Any of the three ticks or the GSTIN option lists the customers again with the new setting.
    ''' </summary>
    Private Sub chkActiveOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkActiveOnly.CheckedChanged, chkHalfYearlyAMC.CheckedChanged, chkOldName.CheckedChanged, rbGSTIN.CheckedChanged
        PickDetails(False)
        PickMstDetails()
        txtSearch.Focus()
    End Sub

    ''' <summary>
    ''' A service year label lists only the customers who have that service (its year set);
    ''' double-clicked again it lists all.
    ''' </summary>
    Private Sub lblPCAppYear_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPCAppYear.DoubleClick, lblOrdAppYear.DoubleClick, lblWebSNSYear.DoubleClick, lblOrdWebYear.DoubleClick, lblSManAppYear.DoubleClick
        Select Case sender.Name
            Case "lblPCAppYear" : mPCAppActivated = Not mPCAppActivated
            Case "lblOrdAppYear" : mOrdAppActivated = Not mOrdAppActivated
            Case "lblWebSNSYear" : mWebSNSActivated = Not mWebSNSActivated
            Case "lblOrdWebYear" : mOrdWebActivated = Not mOrdWebActivated
            Case "lblSManAppYear" : mSManAppActivated = Not mSManAppActivated
        End Select
        ' The colour toggles in step with the flag, so an Olive label means that service filter is
        ' on.
        sender.BackColor = IIf(sender.BackColor = Color.Olive, Color.Transparent, Color.Olive)
        PickDetails(False)
        PickMstDetails()
    End Sub

    Private Sub lblGSTNo_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGSTNo.DoubleClick
        ' Lists every customer billed on this GSTIN.
        If Trim(lblGSTNo.Text) = "" Then Exit Sub
        ' The GSTIN option is set first so that the text change below searches in GSTIN mode. If
        ' the option was already set, no CheckedChanged event fires.
        rbGSTIN.Checked = True
        txtSearch.Text = Trim(lblGSTNo.Text)
    End Sub

    Private Sub Label16_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label16.DoubleClick
        If Trim(lblGSTNo.Text) = "" Then Exit Sub
        MsgBox(IIf(CheckValidGSTIN(Trim(lblGSTNo.Text)), "Valid GSTIN", "Invalid GSTIN"), MsgBoxStyle.Information)
    End Sub

    Private Sub lblNameChange_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNameChange.DoubleClick
        ' Searches by the old name, which the Old Name tick adds to the name search.
        If Trim(lblNameChange.Text) = "" Then Exit Sub
        chkOldName.Checked = True
        txtSearch.Text = Trim(lblNameChange.Text)
    End Sub

#End Region

#Region "Customer changes"

    Private Sub btnNameChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNameChange.Click
        Dim lCode As Long = CurrCode()
        Dim lName, lOldName, lAbrvName As String
        ' Only MASTER may rename a customer.
        If lCode = 0 Or gUser <> "MASTER" Then txtSearch.Focus() : Exit Sub
        lOldName = Trim(Grid.CurrentRow.Cells("PName").Value)
        ' The new name is upper-cased. A cancelled or unchanged name stops the change with no
        ' write.
        lName = UCase(Trim(InputBox("New Name for " & lOldName, "Name Change", lOldName)))
        If lName = "" Or lName = lOldName Then txtSearch.Focus() : Exit Sub
        lAbrvName = ""
        ' The old name and the day of the change are kept in NameChange and NCDate.
        ExecuteBCA("B", "", 0)
        ' In SQL each right-hand side reads the row as it was before the update, so
        ' namechange=name stores the old name even though name is set in the same statement.
        ExecuteBCAWithParams("update acm set namechange=name,ncdate=@Date,name=@Name,trimname=@TrimName,abrvname=@AbrvName where slcd='CL' and code=@Code",
                             BCAParam("@Date", gServerDate.Date), BCAParam("@Name", lName), BCAParam("@TrimName", TrimText(lName, lAbrvName)), BCAParam("@AbrvName", lAbrvName), BCAParam("@Code", lCode))
        ExecuteBCA("C", "", 0)
        ' The search is set to the customer's code so the list shows this customer under the new
        ' name.
        txtSearch.Text = CStr(lCode)
        txtSearch.Focus()
    End Sub

    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        ' Makes an inactive ('*') or unverified ('NEW') customer active again.
        Dim lCode As Long = CurrCode()
        ' A blank status means the customer is already active, so nothing is done.
        If lCode = 0 Or gUser <> "MASTER" Or Trim(lblStatus.Text) = "" Then txtSearch.Focus() : Exit Sub
        If MsgBox("Want to Activate " & Grid.CurrentRow.Cells("PName").Value, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then txtSearch.Focus() : Exit Sub
        ExecuteBCA("B", "", 0)
        ' The inactive date is cleared together with the status.
        ExecuteBCAWithParams("update acm set status='',inactivedate=null where slcd='CL' and code=@Code", BCAParam("@Code", lCode))
        ExecuteBCA("C", "", 0)
        PickDetails(False)
        PickMstDetails()
        txtSearch.Focus()
    End Sub

    Private Sub lblEsVersion_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblEsVersion.DoubleClick
        ' Active customers counted by the version they run.
        GridRenewalCount.DataSource = gClsDA.GetRecordsGrid("select sqlversion as Version,count(*) as Customers from acm where slcd='CL' and status <> '*' group by sqlversion order by sqlversion desc").Tables(0)
        GridRenewalCount.Visible = True
    End Sub

    Private Sub lblWarrantyCtr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWarrantyCtr.Click
        ' One click lists the warranty renewals of this customer and ends the renewal-count list
        ' that a double-click starts.
        If mRenewalHistory Then
            ' The list goes back to normal before the renewal dates are shown.
            mRenewalHistory = False
            PickDetails(False)
            PickMstDetails()
        End If
        If CurrCode() = 0 Then Exit Sub
        Dim lTable As New DataTable
        ' The renewal dates come newest first and reuse the renewal-count grid.
        Call New SqlDataAdapter(ParamCommand("select UpdatedOn as Renewed_On from WarrantyHistory where acno=@Code order by UpdatedOn desc", "@Code", CurrCode())).Fill(lTable)
        GridRenewalCount.DataSource = lTable
        GridRenewalCount.Visible = True
    End Sub

#End Region

#Region "Alias, group name and invoice number"

    Private Sub lblAlias_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAlias.DoubleClick
        ' The summary flag is cleared before ShowAliasPanel, which uses it to hide the summary
        ' grids and size the alias grid.
        mInactiveNewSumm = False
        ShowAliasPanel(New System.Drawing.Size(560, 360))
        btnAliasSearch.PerformClick()
    End Sub

    Private Sub btnAliasSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAliasSearch.Click
        ' In summary mode this button refreshes the whole period instead of asking for an alias.
        If mInactiveNewSumm Then
            FillSummaries()
            Exit Sub
        End If
        ' A blank or cancelled entry becomes "%%", which matches every customer with a non-empty
        ' alias.
        Dim lAlias As String = Trim(InputBox("Alias Name", "Alias Search", ""))
        Dim lTable As New DataTable
        Call New SqlDataAdapter(ParamCommand("select a.code as Code_,a.aliasname as Alias,a.name as Name from acm a where a.slcd='CL' and a.aliasname <> '' and a.aliasname like @Alias order by a.aliasname",
                                             "@Alias", "%" & lAlias & "%")).Fill(lTable)
        GridAliasName.DataSource = lTable
        GridAliasName.AutoResizeColumns()
        GridAliasName.Focus()
    End Sub

    Private Sub btnAliasExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAliasExit.Click
        ' The first Exit closes an open customer list; the next one closes the panel.
        If GridCustList.Visible Then
            GridCustList.Visible = False
            Exit Sub
        End If
        gbAliasName.Visible = False
        mInactiveNewSumm = False
        txtSearch.Focus()
    End Sub

    ''' <summary>
    ''' Both Click and KeyUp are handled, so moving with the arrow keys updates the result too.
    ''' </summary>
    Private Sub GridAliasName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAliasName.Click, GridAliasName.KeyUp, GridNewCustSumm.Click, GridNewCustSumm.KeyUp
        If sender.CurrentRow Is Nothing Then Exit Sub
        If mInactiveNewSumm Then
            ' A month row narrows the type and group summaries below it to that month.
            FillSummaries(sender Is GridAliasName, sender.CurrentRow.Cells("Year").Value, sender.CurrentRow.Cells("Month").Value)
        Else
            ' Outside summary mode, the alias row's code goes into the search box, which lists
            ' that customer.
            txtSearch.Text = sender.CurrentRow.Cells("Code_").Value.ToString
        End If
    End Sub

    Private Sub GridAliasName_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAliasName.DoubleClick
        If GridAliasName.CurrentRow Is Nothing Then Exit Sub
        If mInactiveNewSumm Then
            ' GridAliasName is not in SummDrill's Handles list, so its month rows reach SummDrill
            ' through here.
            SummDrill(sender, e)
        Else
            txtSearch.Text = GridAliasName.CurrentRow.Cells("Code_").Value.ToString
            btnAliasExit.PerformClick()
        End If
    End Sub

    Private Sub GridAliasName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridAliasName.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                GridAliasName_DoubleClick(sender, e)
            Case Keys.Escape
                btnAliasExit.PerformClick()
        End Select
    End Sub

    Private Sub lblGroupName_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGroupName.DoubleClick
        ' The group panel is laid out at a fixed place and size each time it opens.
        gbGroupName.Location = New System.Drawing.Point(487, 98)
        gbGroupName.Size = New System.Drawing.Size(420, 380)
        GridGroupName.Location = New System.Drawing.Point(6, 20)
        GridGroupName.Size = New System.Drawing.Size(300, 350)
        btnGrNameSearch.Location = New System.Drawing.Point(315, 20)
        btnGrNameUpdate.Location = New System.Drawing.Point(315, 55)
        btnGrNameExit.Location = New System.Drawing.Point(315, 90)
        gbGroupName.Visible = True
        gbGroupName.BringToFront()
        FillGroupNames("")
    End Sub

    Private Sub FillGroupNames(ByVal lLike As String)
        Dim lTable As New DataTable
        ' Customers are counted per group name. An empty filter gives "%%" and lists every
        ' non-empty group.
        Call New SqlDataAdapter(ParamCommand("select groupname as Group_Name,count(*) as Customers from acm where slcd='CL' and groupname <> '' and groupname like @Like group by groupname order by groupname",
                                             "@Like", "%" & lLike & "%")).Fill(lTable)
        GridGroupName.DataSource = lTable
        GridGroupName.ReadOnly = True
        GridGroupName.AutoResizeColumns()
        GridGroupName.Focus()
    End Sub

    Private Sub btnGrNameSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrNameSearch.Click
        FillGroupNames(Trim(InputBox("Group Name", "Group Search", "")))
    End Sub

    Private Sub GridGroupName_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridGroupName.DoubleClick
        ' Lists the customers of the chosen group; Exit lists all again.
        If GridGroupName.CurrentRow Is Nothing Then Exit Sub
        ' mGroupUnitName narrows the list until btnGrNameExit clears it.
        mGroupUnitName = GridGroupName.CurrentRow.Cells("Group_Name").Value.ToString
        PickDetails(False)
        PickMstDetails()
    End Sub

    Private Sub GridGroupName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridGroupName.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                GridGroupName_DoubleClick(sender, e)
            Case Keys.Escape
                btnGrNameExit.PerformClick()
        End Select
    End Sub

    Private Sub btnGrNameUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrNameUpdate.Click
        ' Puts the customer of the current list row into the chosen group.
        Dim lCode As Long = CurrCode()
        ' Only MASTER may change a group, and it needs both a current customer and a chosen group
        ' row.
        If lCode = 0 Or gUser <> "MASTER" Or GridGroupName.CurrentRow Is Nothing Then Exit Sub
        Dim lGroup As String = GridGroupName.CurrentRow.Cells("Group_Name").Value.ToString
        If MsgBox("Set Group " & lGroup & " for " & Grid.CurrentRow.Cells("PName").Value, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub
        ExecuteBCA("B", "", 0)
        ExecuteBCAWithParams("update acm set groupname=@Group where slcd='CL' and code=@Code", BCAParam("@Group", lGroup), BCAParam("@Code", lCode))
        ExecuteBCA("C", "", 0)
        ' The labels and the group counts are both refreshed, so the moved customer is counted in
        ' the new group.
        PickMstDetails()
        FillGroupNames("")
    End Sub

    Private Sub btnGrNameExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrNameExit.Click
        gbGroupName.Visible = False
        ' The list is read again only when a group filter was on.
        If mGroupUnitName <> "" Then
            mGroupUnitName = ""
            PickDetails(False)
            PickMstDetails()
        End If
        txtSearch.Focus()
    End Sub

    Private Sub btnInvNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInvNo.Click
        ' Finds the customers billed under an invoice number; one customer is shown at once.
        Dim lVno As Long = Val(InputBox("Invoice No.", "Search by Invoice No.", ""))
        Dim lRd As SqlDataReader
        Dim i As Integer
        ' A cancelled or non-numeric entry gives 0 and stops the search.
        If lVno = 0 Then txtSearch.Focus() : Exit Sub
        GridInvName.RowCount = 0
        ' The inner join leaves out sales whose customer is not in acm.
        lRd = ParamCommand("select s.acno,s.vtype,s.vdt,isnull(a.name,'') as name from Sale1 s inner join acm a on a.code=s.acno where s.slcd='CL' and s.vno=@Vno order by s.vdt desc", "@Vno", lVno).ExecuteReader()
        While lRd.Read
            i = GridInvName.Rows.Add()
            GridInvName.Item("GrCode", i).Value = lRd("acno").ToString
            GridInvName.Item("GrInvName", i).Value = lRd("vtype").ToString & " " & Format(lRd("vdt"), "dd-MMM-yyyy") & "  " & lRd("name").ToString
        End While
        lRd.Close()
        lblActualName.Text = "Inv. No. " & lVno
        ' Exactly one match goes straight into the search box. With no match or several, the panel
        ' is shown, empty in the first case.
        If GridInvName.RowCount = 1 Then txtSearch.Text = GridInvName.Item("GrCode", 0).Value
        gbChkInv.Visible = (GridInvName.RowCount <> 1)
        If gbChkInv.Visible Then gbChkInv.BringToFront()
        txtSearch.Focus()
    End Sub

    Private Sub btnChkInvClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChkInvClose.Click
        gbChkInv.Visible = False
        txtSearch.Focus()
    End Sub

    Private Sub btnExitCallBackOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExitCallBackOn.Click
        gbCallBackOn.Visible = False
        txtSearch.Focus()
    End Sub

#End Region

#Region "New and inactive customer summaries"

    Private Sub ShowAliasPanel(ByVal lSize As System.Drawing.Size)
        ' The summary grids and totals are visible only in summary mode.
        For Each lGrid As Control In New Control() {GridInactiveTypeSumm, GridIncGroupSum, GridNewCustSumm, GridNewTypeSumm, GridNewGroupSumm, GridAreaSumm, GridStateSumm, gbNewTotal, gbInactiveTotal}
            lGrid.Visible = mInactiveNewSumm
        Next
        GridCustList.Visible = False
        GridAliasName.DataSource = Nothing
        gbAliasName.Location = New System.Drawing.Point(5, 5)
        gbAliasName.Size = lSize
        ' The alias grid is made slightly shorter in summary mode.
        GridAliasName.Size = New System.Drawing.Size(525, IIf(mInactiveNewSumm, 290, 300))
        ' The buttons sit 200 and 100 pixels from the right edge and 40 from the bottom. For
        ' example, a 560×360 panel puts them at (360,320) and (460,320).
        btnAliasSearch.Location = New System.Drawing.Point(lSize.Width - 200, lSize.Height - 40)
        btnAliasExit.Location = New System.Drawing.Point(lSize.Width - 100, lSize.Height - 40)
        gbAliasName.Visible = True
        gbAliasName.BringToFront()
    End Sub

    ''' <summary>
    ''' Customers registered (new) and made inactive between two dates, month-wise, then by type,
    ''' group, area and state; a double-click on any summary row lists its customers.
    ''' </summary>
    Private Sub lblStatusCaption_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStatusCaption.DoubleClick
        Dim lDate As String
        lDate = InputBox("From Date", "New / Inactive Customers", Format(gFyearFrom, "dd-MMM-yyyy"))
        ' A cancelled or invalid date falls back to the financial-year start. The To date below
        ' falls back to the server date.
        mSummFromDt = IIf(IsDate(lDate), lDate, gFyearFrom)
        lDate = InputBox("To Date", "New / Inactive Customers", Format(gServerDate, "dd-MMM-yyyy"))
        mSummToDt = IIf(IsDate(lDate), lDate, gServerDate)
        mInactiveNewSumm = True
        ShowAliasPanel(New System.Drawing.Size(1560, 950))
        FillSummaries()
    End Sub

    ''' <summary>
    ''' The customers of the period: new ones by registration date, inactive ones by inactive date,
    ''' narrowed to one month when lYear and lMonth are given.
    ''' </summary>
    Private Function SummWhere(ByVal lInactive As Boolean, Optional ByVal lYear As Integer = 0, Optional ByVal lMonth As Integer = 0) As String
        ' For example, SummWhere(True, 2024, 3) limits the inactive date to the period and to
        ' March 2024, and also requires status '*'. New customers have no status check.
        Dim lField As String = IIf(lInactive, "a.inactivedate", "a.regdate")
        SummWhere = " where a.slcd='CL' and " & lField & " between @From and @To" & IIf(lInactive, " and a.status='*'", "")
        ' The month filter is added only when a year is given. @Year and @Month are then bound by
        ' SummTable.
        If lYear <> 0 Then SummWhere = SummWhere & " and year(" & lField & ")=@Year and month(" & lField & ")=@Month"
    End Function

    Private Function SummTable(ByVal lSql As String, Optional ByVal lYear As Integer = 0, Optional ByVal lMonth As Integer = 0, Optional ByVal lKey As Long = 0) As DataTable
        SummTable = New DataTable
        ' All five parameters are passed with every query, whether the statement uses them or not.
        Call New SqlDataAdapter(ParamCommand(lSql, "@From", mSummFromDt.Date, "@To", mSummToDt.Date, "@Year", lYear, "@Month", lMonth, "@Key", lKey)).Fill(SummTable)
        ' Type groups are named by GetGroupName, as elsewhere in the program.
        If SummTable.Columns.Contains("Group_") Then
            For Each lRow As DataRow In SummTable.Rows
                lRow("Group_") = GetGroupName(Val(lRow("Key_").ToString)) & ""
            Next
        End If
    End Function

    Private Sub FillSummaries(Optional ByVal lInactive As Boolean = False, Optional ByVal lYear As Integer = 0, Optional ByVal lMonth As Integer = 0)
        ' This holds the count, the sums and the type join shared by every summary. The area and
        ' state queries append their own join after it.
        Const lSums As String = ",count(*) as Count_,sum(a.regamount) as Reg_Amt,sum(a.amcamount) as AMC_Amt from acm a left join type t on a.package=t.code "
        Dim lTable As DataTable
        ' A year of 0 rebuilds everything: both month lists, the totals and both sides'
        ' breakdowns.
        If lYear = 0 Then
            GridAliasName.DataSource = SummTable("select year(a.inactivedate) as Year,month(a.inactivedate) as Month" & lSums & SummWhere(True) & " group by year(a.inactivedate),month(a.inactivedate) order by 1,2")
            GridNewCustSumm.DataSource = SummTable("select year(a.regdate) as Year,month(a.regdate) as Month" & lSums & SummWhere(False) & " group by year(a.regdate),month(a.regdate) order by 1,2")
            ' An aggregate without GROUP BY always returns one row, so Rows(0) exists even for an
            ' empty period. In that case the null sums pass through Val as 0 and show "0.00".
            lTable = SummTable("select 0 as Key_" & lSums & SummWhere(True))
            lblTotalIncCount.Text = lTable.Rows(0)("Count_").ToString
            lblTotalIncRegAmt.Text = Format(Val(lTable.Rows(0)("Reg_Amt").ToString), "#0.00")
            lblTotalIncAmcAmt.Text = Format(Val(lTable.Rows(0)("AMC_Amt").ToString), "#0.00")
            lTable = SummTable("select 0 as Key_" & lSums & SummWhere(False))
            lblTotalNewCount.Text = lTable.Rows(0)("Count_").ToString
            lblTotalNewRegAmt.Text = Format(Val(lTable.Rows(0)("Reg_Amt").ToString), "#0.00")
            lblTotalNewAmcAmt.Text = Format(Val(lTable.Rows(0)("AMC_Amt").ToString), "#0.00")
        End If
        ' A month row rebuilds only its own side. For example, March 2024 clicked in the
        ' new-customer months refreshes the new type, group, area and state grids and leaves the
        ' inactive ones as they were.
        If lYear = 0 Or lInactive Then
            ' The month is kept so that SummDrill narrows its customer list to the same month the
            ' grids show.
            mSummInactiveYear = lYear : mSummInactiveMonth = lMonth
            GridInactiveTypeSumm.DataSource = SummTable("select a.package as Key_,isnull(t.name,'') as Type" & lSums & SummWhere(True, lYear, lMonth) & " group by a.package,t.name order by 3 desc", lYear, lMonth)
            ' Customers are grouped by their type's groupcode. Customers with no type fall into a
            ' single null group.
            GridIncGroupSum.DataSource = SummTable("select t.groupcode as Key_,'' as Group_" & lSums & SummWhere(True, lYear, lMonth) & " group by t.groupcode order by 3 desc", lYear, lMonth)
        End If
        If lYear = 0 Or Not lInactive Then
            mSummNewYear = lYear : mSummNewMonth = lMonth
            GridNewTypeSumm.DataSource = SummTable("select a.package as Key_,isnull(t.name,'') as Type" & lSums & SummWhere(False, lYear, lMonth) & " group by a.package,t.name order by 3 desc", lYear, lMonth)
            GridNewGroupSumm.DataSource = SummTable("select t.groupcode as Key_,'' as Group_" & lSums & SummWhere(False, lYear, lMonth) & " group by t.groupcode order by 3 desc", lYear, lMonth)
            ' Area and state are summarised only for new customers.
            GridAreaSumm.DataSource = SummTable("select a.area as Key_,isnull(ar.name,'') as Area" & lSums & "left join area ar on a.area=ar.code" & SummWhere(False, lYear, lMonth) & " group by a.area,ar.name order by 3 desc", lYear, lMonth)
            GridStateSumm.DataSource = SummTable("select a.state as Key_,isnull(s.name,'') as State" & lSums & "left join state s on a.state=s.code" & SummWhere(False, lYear, lMonth) & " group by a.state,s.name order by 3 desc", lYear, lMonth)
        End If
        For Each lGrid As DataGridView In New DataGridView() {GridAliasName, GridNewCustSumm, GridInactiveTypeSumm, GridIncGroupSum, GridNewTypeSumm, GridNewGroupSumm, GridAreaSumm, GridStateSumm}
            ' Key_ only feeds SummDrill and the group names, so it is hidden.
            If lGrid.Columns.Contains("Key_") Then lGrid.Columns("Key_").Visible = False
            lGrid.AutoResizeColumns()
        Next
    End Sub

    ''' <summary>
    ''' Lists the customers behind a summary row (a month, type, group, area or state).
    ''' </summary>
    Private Sub SummDrill(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAreaSumm.DoubleClick, GridStateSumm.DoubleClick, GridNewTypeSumm.DoubleClick, GridInactiveTypeSumm.DoubleClick, GridIncGroupSum.DoubleClick, GridNewGroupSumm.DoubleClick
        Dim lGrid As DataGridView = sender
        ' The inactive side is the month grid GridAliasName together with the inactive type and
        ' group grids.
        Dim lInactive As Boolean = (lGrid Is GridAliasName Or lGrid Is GridInactiveTypeSumm Or lGrid Is GridIncGroupSum)
        Dim lWhere As String
        Dim lYear, lMonth As Integer
        If lGrid.CurrentRow Is Nothing Then Exit Sub
        If lGrid Is GridAliasName Then
            ' A month row is drilled by its own year and month, and no key is used.
            lYear = lGrid.CurrentRow.Cells("Year").Value : lMonth = lGrid.CurrentRow.Cells("Month").Value
            lWhere = SummWhere(True, lYear, lMonth)
        Else
            lYear = IIf(lInactive, mSummInactiveYear, mSummNewYear) : lMonth = IIf(lInactive, mSummInactiveMonth, mSummNewMonth)
            lWhere = SummWhere(lInactive, lYear, lMonth)
            Select Case lGrid.Name
                Case "GridAreaSumm" : lWhere = lWhere & " and a.area=@Key"
                Case "GridStateSumm" : lWhere = lWhere & " and a.state=@Key"
                Case "GridNewTypeSumm", "GridInactiveTypeSumm" : lWhere = lWhere & " and a.package=@Key"
                ' isnull makes the null-group row, whose Key_ gives 0 through Val, match customers
                ' whose type has no group.
                Case Else : lWhere = lWhere & " and isnull(t.groupcode,0)=@Key"
            End Select
        End If
        GridCustList.DataSource = SummTable("select a.code as Code_,a.name as Name,a.regamount as Reg_Amt,a.amcamount as AMC_Amt from acm a left join type t on a.package=t.code" & lWhere & " order by a.name",
                                            lYear, lMonth, If(lGrid Is GridAliasName, 0, Val(lGrid.CurrentRow.Cells("Key_").Value.ToString)))
        GridCustList.Location = New System.Drawing.Point(209, 43)
        GridCustList.Size = New System.Drawing.Size(700, 600)
        GridCustList.AutoResizeColumns()
        GridCustList.Visible = True
        GridCustList.BringToFront()
    End Sub

#End Region

#Region "Services and e-invoice counts"

    Private Sub GridServices_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridServices.DoubleClick
        ' Opens the service bill of the row.
        If GridServices.CurrentRow Is Nothing Then Exit Sub
        ' The row's Tag supplies the vtype, and the date and number come from its cells.
        OpenTransaction(GridServices.CurrentRow.Tag, CDate(GridServices.CurrentRow.Cells("StartDt").Value), Val(GridServices.CurrentRow.Cells("ServiceVno").Value), Me, "CL")
    End Sub

    Private Sub GridServices_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridServices.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                GridServices_DoubleClick(sender, e)
            Case Keys.Escape
                txtSearch.Focus()
        End Select
    End Sub

    Private Sub GridServices_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridServices.GotFocus
        ' The selection colour shows only while the grid has focus; LostFocus below sets it back
        ' to the cell colour.
        GridServices.DefaultCellStyle.SelectionBackColor = SystemColors.Highlight
    End Sub

    Private Sub GridServices_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridServices.LostFocus
        ' Out of focus the row marker is hidden, as the list is then only shown.
        GridServices.DefaultCellStyle.SelectionBackColor = GridServices.DefaultCellStyle.BackColor
    End Sub

    ''' <summary>
    ''' Opens the e-invoice count entry (ServicesCount, Type 'EI') for the current customer: the
    ''' counts entered are billed later from the pending e-invoice list.
    ''' </summary>
    Private Sub btnStartEInvCnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartEInvCnt.Click
        If CurrCode() = 0 Then txtSearch.Focus() : Exit Sub
        lblServiceName.Text = "eInvoice : " & Grid.CurrentRow.Cells("PName").Value
        ' The year and month default to the month before the server date, so in January they give
        ' December of the previous year.
        txtScYear.Text = Year(DateAdd(DateInterval.Month, -1, gServerDate))
        txtScMonth.Text = Month(DateAdd(DateInterval.Month, -1, gServerDate))
        txtScCount.Text = ""
        txtOthGstCount.Text = ""
        FillEInvCount()
        gbServicesCount.Visible = True
        gbServicesCount.BringToFront()
        txtScYear.Focus()
    End Sub

    Private Sub FillEInvCount()
        Dim lTable As New DataTable
        Call New SqlDataAdapter(ParamCommand("select yr as Year,mth as Month,cnt as Count_,isnull(tag,'') as Billed,isnull(vtype,'') as VType,vno as Bill_No from ServicesCount where type='EI' and acno=@Code order by yr desc,mth desc",
                                             "@Code", CurrCode())).Fill(lTable)
        GridEInvCount.DataSource = lTable
    End Sub

    Private Sub txtScYear_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScYear.GotFocus, txtScMonth.GotFocus, txtScCount.GotFocus
        ' Selecting all on focus lets typing replace the old value.
        sender.SelectAll()
    End Sub

    Private Sub txtScYear_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtScYear.KeyDown, txtScMonth.KeyDown, txtScCount.KeyDown, txtOthGstCount.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                ' Enter moves through year, month, count and other-GSTIN count, then to OK.
                Select Case sender.Name
                    Case "txtScYear" : txtScMonth.Focus()
                    Case "txtScMonth" : txtScCount.Focus()
                    Case "txtScCount" : txtOthGstCount.Focus()
                    Case Else : btnScOK.Focus()
                End Select
            Case Keys.Escape
                btnScExit.PerformClick()
        End Select
    End Sub

    Private Sub txtScMonth_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScMonth.Validated
        ' An empty count shows the one already entered for the month, if not yet billed.
        If txtScCount.Text <> "" Then Exit Sub
        txtScCount.Text = ParamCommand("select isnull(sum(cnt),0) from ServicesCount where type='EI' and isnull(tag,'')<>'Y' and acno=@Code and yr=@Yr and mth=@Mth",
                                       "@Code", CurrCode(), "@Yr", Val(txtScYear.Text), "@Mth", Val(txtScMonth.Text)).ExecuteScalar().ToString
        ' A zero result is shown blank, so a fresh count can be typed.
        If txtScCount.Text = "0" Then txtScCount.Text = ""
    End Sub

    Private Sub btnScOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScOK.Click
        ' The month's unbilled count is replaced by the one entered; invoices for the customer's
        ' other GSTINs count with it.
        Dim lCount As Integer = Val(txtScCount.Text) + Val(txtOthGstCount.Text)
        ' Years below 2000 and months outside 1 to 12 are refused before anything is written.
        If CurrCode() = 0 Or Val(txtScYear.Text) < 2000 Or Val(txtScMonth.Text) < 1 Or Val(txtScMonth.Text) > 12 Then
            MsgBox("Invalid Year / Month", MsgBoxStyle.Information)
            txtScYear.Focus()
            Exit Sub
        End If
        ExecuteBCA("B", "", 0)
        ' Only unbilled rows, whose tag is not 'Y', are removed. A month can therefore hold billed
        ' rows as well as the new one.
        ExecuteBCAWithParams("delete from ServicesCount where type='EI' and isnull(tag,'')<>'Y' and acno=@Code and yr=@Yr and mth=@Mth",
                             BCAParam("@Code", CurrCode()), BCAParam("@Yr", Val(txtScYear.Text)), BCAParam("@Mth", Val(txtScMonth.Text)))
        ' For example, 40 plus 5 from other GSTINs writes one row with a count of 45. A total of 0
        ' only removes the unbilled count.
        If lCount > 0 Then
            ' The empty tag marks the new row as unbilled.
            ExecuteBCAWithParams("insert into ServicesCount(acno,type,tag,yr,mth,cnt) values(@Code,'EI','',@Yr,@Mth,@Cnt)",
                                 BCAParam("@Code", CurrCode()), BCAParam("@Yr", Val(txtScYear.Text)), BCAParam("@Mth", Val(txtScMonth.Text)), BCAParam("@Cnt", lCount))
        End If
        ExecuteBCA("C", "", 0)
        FillEInvCount()
        txtScCount.Text = ""
        txtOthGstCount.Text = ""
        ' The year is kept and focus returns to the month, ready for the next entry.
        txtScMonth.Focus()
    End Sub

    Private Sub btnScExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScExit.Click
        gbServicesCount.Visible = False
        txtSearch.Focus()
    End Sub

#End Region

End Class
