' Saves a voucher from the sale form. It first checks the entries, then writes the Sale1 row and
' its ledger rows, then offers printing and adjustment of receipts. Control passes through guards
' and prompts that can each leave before anything is written. When mChange is set, the writes run
' between ExecuteBCA("B") and ExecuteBCA("C"). Inside that block it deletes any earlier copy of
' the voucher, updates the Acm master, inserts Sale1, and posts Trn rows or ServicesCount links.
' The method depends on class state set elsewhere (mMode, mChange, oldVno/oldVtype/oldVdt,
' mStatus, mAmtRecd, Code, Slcd) and on the shared gStrSql, gClsDA and gSqlTransaction.
Imports System.Data.SqlClient
Imports CrystalDecisions.Windows.Forms
Imports System.Drawing.Imaging
Imports System.Net.Http
Imports Newtonsoft.Json.Linq
Partial Public Class frmSale
    Inherits System.Windows.Forms.Form

#Region "Save Record"
    ''' <summary>
    ''' Every early exit before the confirmation prompt leaves the database untouched. Only when
    ''' mChange is True does the method write anything. When mChange is False it goes straight to
    ''' printing and adjustment.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click

        '*************************************   Transaction Firewall  *************************************
        'Transaction Firewall 

        Dim i As SqlDataReader

        Dim lAccNarr1 As String = "", lAccNarr2 As String = "", lAccNarr3 As String = "", lAccNarr4 As String = "", lAccNarr5 As String = "", _
            lAccNarr6 As String = "", lAccNarr7 As String = "", lAccNarr8 As String = "", lAccNarr9 As String = "", lAccNarr10 As String = "", _
            lInvoiceName As String = "", lRemarks As String = "", lCunit As Integer, lGSTNo As String = ""

        'Transaction Firewall
        If dtvalid() = False Then Exit Sub
        ' dtvalid and VnoValid run before any field checks, and a False from either ends the save
        ' with nothing else checked.
        If VnoValid() = False Then Exit Sub

        ' Val turns blank or non-numeric text into 0, so an empty quantity or rate box is refused
        ' here as well.
        If Val(ESPLTBQty.Text) = 0 Then
            MsgBox("Quantity cannot be Zero", MsgBoxStyle.Information)
            ESPLTBQty.Focus()
            Exit Sub
        End If

        If Val(ESPLTBRate.Text) = 0 Then
            MsgBox("Rate cannot be Zero", MsgBoxStyle.Information)
            ESPLTBRate.Focus()
            Exit Sub
        End If

        ' The test uses the typed amount, not the bill amount. Any amount from 0 up to 999.99
        ' triggers the prompt.
        If Val(ESPLTBAmt.Text) < 1000 Then
            Dim lReply As MsgBoxResult

BillAmtAgain:

            ' The style flags add up as AbortRetryIgnore (2) plus OkCancel (1), which gives 3, the
            ' YesNoCancel button set. DefaultButton3 makes Cancel the default button.
            lReply = MsgBox("Amount below Rs 1,000/- !!!" & vbCrLf & vbCrLf & "Want to Continue...", MsgBoxStyle.Critical + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton3)

            ' Cancel shows the same prompt again, No returns to the rate box, and only Yes goes on
            ' with the save.
            If lReply = MsgBoxResult.Cancel Then
                GoTo BillAmtAgain
            ElseIf lReply = MsgBoxResult.No Then
                ESPLTBRate.Focus()
                Exit Sub
            End If

        End If
        ' The rate box is locked from here on. It is unlocked again only on the path where the
        ' bill is below the amount received.
        ESPLTBRate.Enabled = False

        Dim mVno As Long                'Vno     
        Dim lQty As Integer             'Quantity
        Dim lRate As Double             'Rate
        Dim lAmt As Double              'Amount
        Dim lTaxAmt As Double           'Tax Amount
        Dim mBillAmt As Double          'BillAmt
        Dim lNarr As String = ""        'Narration
        Dim lSMan As Double             'Sales Man
        Dim lDealerComm As Double       'Dealer Commission
        ' lCash carries the GL account code used on the sales side of the posting. It is passed to
        ' CreateSaleTRN and written as the GL acno in the DN rows. For PI it stays 0.
        Dim lCash As Long
        Dim lVtype As String = ""
        Dim lRoff As Double             'Round off Amt
        Dim lGSTVno As String

        Dim lInvAddr As String = ""
        Dim lInvAddr1 As String = ""
        Dim lInvAddr2 As String = ""

        Dim lCGSTPer As Double
        Dim lSGSTPer As Double
        Dim lIGSTPer As Double

        Dim lCGSTAmt As Double
        Dim lSGSTAmt As Double
        Dim lIGSTAmt As Double

        ' The radio buttons choose the voucher type and the GL code. For example, a Sale with
        ' e-invoice checked gives SB and -30, and a Sale without it gives SB and -20.
        If rbSale.Checked = True Then
            lVtype = "SB"                                                   'Task:2347 Added Condition for EInv 
            If ChkEInv.Checked = True Then lCash = -30 Else lCash = -20
        ElseIf rbCash.Checked = True Then
            lVtype = "S0"
            lCash = -21
            ' The cleared tenth narration is written back to the form before the confirmation
            ' prompt. The Challan prefix is added only to the narration that is stored.
            ESPLTBNarr10.Text = ""
        ElseIf rbAMC.Checked = True Then
            lVtype = "SB"
            lCash = -25
        ElseIf rbPI.Checked = True Then
            lVtype = "PI"
        ElseIf rbDebitNote.Checked = True Then
            lVtype = "DN"
            lCash = -70
        End If

        ' ToShortDateString drops the time part, so the SQL below compares on the date alone.
        Dim mLvdt As Date = dtDate.Value.ToShortDateString          'Current Voucher Date

        'e/Inv Check
        If mMode <> "A" Then
            ' Editing is refused once an eInvoice row exists for the same vtype, date and number.
            ' Add mode skips this check because the voucher is new.
            gStrSql = "Select count(*) From sale1 s inner join eInvoice e on s.vtype=e.vtype and s.vdt=e.vdt and s.vno=e.vno " _
                    & "where s.vtype = '" & lVtype & "' and s.vdt = '" & mLvdt & "' and s.vno = " & Val(ESPLTBNo.Text)

            Dim iEInvCount As Long : iEInvCount = gClsDA.GetRecordsScalar(gStrSql)
            If iEInvCount > 0 Then
                MsgBox("Can't Modify !!!, EInvoice Generated ??? ", MsgBoxStyle.Information) : btnExit.Focus() : Exit Sub
            End If
            gLedgerRefresh = True
        End If
        'e/Inv Check

        If MsgBox("Want to Save", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            ESPLTBNarr1.Focus()
            Exit Sub
        End If

        ' Save stays disabled while this save runs, so a second click cannot start another
        ' save.
        btnSave.Enabled = False

        ' In add mode SetVno runs before the voucher number is read from ESPLTBNo, so the number
        ' written is the one in the box after SetVno.
        If mMode = "A" Then SetVno(True)

        mVno = Val(ESPLTBNo.Text)                                       'Getting voucher No
        lQty = Val(ESPLTBQty.Text)
        lRate = Val(ESPLTBRate.Text)
        lAmt = Val(ESPLTBAmt.Text)
        lTaxAmt = Val(ESPLTBTaxAmt.Text)
        mBillAmt = Val(ESPLTBBillAmt.Text)

        lAccNarr1 = Trim(IIf(rbCash.Checked = True, "Challan-", "") & ESPLTBNarr1.Text)
        lAccNarr2 = Trim(ESPLTBNarr2.Text)
        lAccNarr3 = Trim(ESPLTBNarr3.Text)
        lAccNarr4 = Trim(ESPLTBNarr4.Text)
        lAccNarr5 = Trim(ESPLTBNarr5.Text)
        lAccNarr6 = Trim(ESPLTBNarr6.Text)
        lAccNarr7 = Trim(ESPLTBNarr7.Text)
        lAccNarr8 = Trim(ESPLTBNarr8.Text)
        lAccNarr9 = Trim(ESPLTBNarr9.Text)
        lAccNarr10 = Trim(ESPLTBNarr10.Text)

        lRoff = Val(txtRoff.Text)
        lRemarks = Trim(txtRemarks.Text)

        lSMan = Val(ESPLTBSManComm.Text)
        lDealerComm = Val(ESPLTBDealerComm.Text)

        ' These overrides apply only when the dealer is 21. E-invoice takes priority and sets the
        ' commission to 0. Otherwise a service invoice or AMC fixes it at 10, and any other case
        ' keeps the typed value.
        If mDealer = 21 Then                        'Belmevel Always Is a Dealer
            If ChkEInv.Checked = True Then          'Task:2347 Change
                lDealerComm = 0
            ElseIf chkServiceInv.Checked = True Or rbAMC.Checked = True Then
                lDealerComm = 10
            End If
        End If
        ' When mLorC is "C", the CGST label and amount are stored as IGST and CGST/SGST stay 0.
        ' For example, a CGST label of 18 gives IGST 18 and CGST 0.
        If mLorC = "C" Then
            lIGSTPer = Val(lblCGSTPer.Text) : lIGSTAmt = Val(txtCGSTAmt.Text)
        Else
            lCGSTPer = Val(lblCGSTPer.Text) : lSGSTPer = Val(lblSGSTPer.Text)
            lCGSTAmt = Val(txtCGSTAmt.Text) : lSGSTAmt = Val(txtSGSTAmt.Text)
        End If

        'Mod Transaction

        If mChange = True Then      'if we try to cancel the Bill. 

            ' A bill amount of 0 means cancelling the bill. The cancel is blocked once any amount
            ' has been received against it.
            If mBillAmt = 0 And mAmtRecd <> 0 Then              'Transaction Firewall 1
                MsgBox("Cannot cancel" & vbCrLf & "Amount received against this Invoice", MsgBoxStyle.Information)
                btnSave.Enabled = True
                ESPLTBQty.Focus()
                Exit Sub
            End If

            ' If several Ldgr rows match, the loop keeps the SMark of the last one. That value
            ' becomes the prefix of the invoice number in the narration.
            i = gClsDA.GetRecords("Select SMark from Ldgr where Vtype = '" & lVtype & "'")
            Dim lTmpVnoHead As String = ""
            While i.Read
                lTmpVnoHead = i.Item(0).ToString
            End While
            i.Close()

            gStrSql = "select Name,InvName,InvInMain,Cunit,Address,Address1,Address2,InvAddress,InvAddress1,InvAddress2,GSTNo from acm where code=" & Code
            i = gClsDA.GetRecords(gStrSql)
            While i.Read
                ' A Cunit above 0 together with InvInMain "Y" sends the address and GST number to
                ' the Cunit account. Otherwise the invoice address is used if it is not blank, and
                ' the plain address if it is.
                If (i.Item("InvInMain") = "Y") And (i.Item("Cunit")) > 0 Then
                    lCunit = i.Item("Cunit")
                Else
                    lCunit = 0
                    If Trim(i.Item("InvAddress").ToString) <> "" Then
                        lInvAddr = i.Item("InvAddress").ToString
                        lInvAddr1 = i.Item("InvAddress1").ToString
                        lInvAddr2 = i.Item("InvAddress2").ToString
                    Else
                        lInvAddr = i.Item("address").ToString
                        lInvAddr1 = i.Item("address1").ToString
                        lInvAddr2 = i.Item("address2").ToString
                    End If
                    lGSTNo = i.Item("gstno").ToString
                End If

                If Trim(i.Item("InvName").ToString) <> "" Then
                    lInvoiceName = i.Item("InvName").ToString
                Else
                    lInvoiceName = i.Item("name").ToString
                End If
            End While
            i.Close()
            ' This runs after the first reader is closed, so only one reader is open at a time.
            If lCunit <> 0 Then
                gStrSql = "select Address,Address1,Address2,GSTNo from acm where code =" & lCunit
                i = gClsDA.GetRecords(gStrSql)
                While i.Read
                    lInvAddr = i.Item("address").ToString
                    lInvAddr1 = i.Item("address1").ToString
                    lInvAddr2 = i.Item("address2").ToString
                    lGSTNo = i.Item("gstno").ToString
                End While
                i.Close()
            End If

            ' mTR is stored as TaxRetInv. It is "R" when no GST number was found and "T" when one
            ' was.
            If lGSTNo = "" Then
                mTR = "R"
            Else
                mTR = "T"
            End If

            ' A non-empty mAddonAdd replaces all three address lines, whatever address came from
            ' Acm.
            If mAddonAdd <> "" Then
                lInvAddr = mAddonAdd
                lInvAddr1 = mAddonAdd1
                lInvAddr2 = mAddonAdd2
            End If

            If mStatus = "SERVC" Then
                ' Mid(..., 9) drops the first eight characters of grid column 3 before matching
                ' the service name. A non-blank YearlyFld changes the status to ServiceInv.
                gStrSql = "select YearlyFld from Services where Name='" & Replace(Mid(GridUF.Item(3, GridUF.CurrentRow.Index).Value, 9), "'", "''") & "'"
                i = gClsDA.GetRecords(gStrSql)
                While i.Read
                    If i.Item("YearlyFld").ToString <> "" Then
                        mStatus = "ServiceInv"
                    End If
                End While
                i.Close()
            End If

            ' Every write below happens between this call and ExecuteBCA("C"), and
            ' gSqlTransaction.Rollback is called on the early exit further down.
            ExecuteBCA("B", "", 0)

            If lVtype = "SB" Then
                ' Only the first checked row in GridCancelled is used. Its date and number replace
                ' the voucher's own, and the old Sale1 row with them is deleted so the number can
                ' be used again.
                For lI As Integer = 0 To GridCancelled.RowCount - 1
                    If GridCancelled.Item(3, lI).Value = CheckState.Checked Then
                        mLvdt = GridCancelled.Item(0, lI).Value
                        mVno = GridCancelled.Item(2, lI).Value

                        gStrSql = "delete from Sale1 where vtype = '" & lVtype & "' and vdt = '" & mLvdt & "' and vno = " & mVno
                        ExecuteBCA("", gStrSql, 0)

                        dtDate.Value = mLvdt
                        ESPLTBNo.Text = mVno
                        Exit For
                    End If
                Next
                ' Only SB vouchers get a GST voucher number from GenGSTVno in this block. That
                ' number is later passed to GetQrICICIBank.
                lGSTVno = GenGSTVno(lVtype, mLvdt, mVno)

            ElseIf lVtype = "S0" Then
                ' S0 challans are stored with no invoice name and no invoice address.
                lInvoiceName = ""
                lInvAddr = "" : lInvAddr1 = "" : lInvAddr2 = ""
            End If

            ' A nonzero oldVno means an existing voucher is being edited, so its bill is removed
            ' before the new one is written.
            If oldVno Then DelBill("Save")
            ' With a bill amount of 0 or less, none of the writes below happen. A cancelled bill
            ' therefore ends with the deletions only.
            If mBillAmt > 0 Then         'AMC Premature Service with Bill Amount below Zero Task#11112013
                If mBillAmt < mAmtRecd Then
                    ' The bill is rejected, the rate is set to the amount received, and Save and
                    ' the rate box are enabled again so the user can retry.
                    gSqlTransaction.Rollback()

                    MsgBox("Bill amount cannot be less than Amount received", MsgBoxStyle.Information)

                    ESPLTBRate.Text = Format(mAmtRecd, "#0.00")
                    btnSave.Enabled = True : ESPLTBRate.Enabled = True
                    ESPLTBRate.Focus()
                    Exit Sub
                End If

                ' On the first transaction the rate is also stored as the account's RegAmount.
                If mFirstTrn = True Then        '30/09/2009  ----->>> Setting Regular Amount

                    gStrSql = "update Acm set RegAmount = " & lRate & " where Slcd = '" & Slcd & "' and Code = " & Code
                    ExecuteBCA("", gStrSql, 0)

                End If

                'Code change due to on one bill from AMC should not update amount in ACM
                'Case 404 bill can be generated if we take confirmation as (n)
                'Case 379 at the time of AMC adjustment,how to update rate changes where revised rate is >previous rate

                If mHYrAMC <> "Y" And (mStatus = "NEW" Or mStatus = "AMC") Then
                    ' The AMC amount is written back only if it differs from mOldAmt and the user
                    ' agrees. Half-year AMC (mHYrAMC "Y") never updates it.
                    If lAmt <> mOldAmt Then
                        If MsgBox("Want to update Master with New AMC Amount", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                            gStrSql = "update Acm set AMCQty =" & lQty & ",AMCAmount = " & lRate & " where Slcd = '" & Slcd & "' and Code = " & Code
                            ExecuteBCA("", gStrSql, 0)

                        End If
                    End If

                    If rbAMC.Checked = True Then
                        If MsgBox("Want to Generate Bill For AMC in Future", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                            gStrSql = "update Acm set SCA = 'A' where Slcd = '" & Slcd & "' and Code = " & Code
                            ExecuteBCA("", gStrSql, 0)

                        End If

                        If lAccNarr3 <> "" Then
                            If MsgBox("Want to Save AMC Narration ...", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                gStrSql = "update Acm set Designation = '" & Replace(lAccNarr3, "'", "''") & "' where Slcd = '" & Slcd & "' and Code = " & Code
                                ExecuteBCA("", gStrSql, 0)
                            End If
                        End If
                    ElseIf rbCash.Checked = True And ChkAMC.Checked Then
                        ' Rows with LockAutoGen "Y" keep their SCA value.
                        gStrSql = "update Acm set SCA = 'C' where Slcd = '" & Slcd & "' and Code = " & Code & " and LockAutoGen <> 'Y'"
                        ExecuteBCA("", gStrSql, 0)
                    End If
                End If
                ' The Sale1 row under the old type, date and number is deleted before the insert,
                ' so an edit that changes any of them leaves no duplicate row.
                If oldVno Then
                    gStrSql = "delete from Sale1 where vtype = '" & oldVtype & "' and vdt = '" & oldVdt & "' and vno = " & oldVno
                    ExecuteBCA("", gStrSql, 0)
                End If
                ' Single quotes in free text are doubled to keep the SQL literals intact. TaxPer
                ' is always written as 0, and FirstTrn as 1 or 0.
                gStrSql = "insert into Sale1(vtype,vno,vdt,slcd,acno,Qty,Rate,Amt,LorC,TaxAmt,BillAmt,TaxRetInv,Narr1,Narr2,Narr3,Narr4,Narr5,Narr6,Narr7,Narr8,Narr9,Narr10,FirstTrn,Status,SMan,SManCommPer,Dealer,DealerCommPer,amtrecd,Invname,invaddress,invaddress1,invaddress2,RoffAmt,PerRemarks,CGST,SGST,IGST,CGSTAmt,SGSTAmt,IGSTAmt,HSNCode,TaxPer,GSTVno,GSTNo,eInvCount,NoOfUser)  values('" & lVtype & "'," & mVno & ",'" & mLvdt & "','" & Slcd & "'," & Code & "," & lQty & "," & lRate & "," & lAmt & ",'" & mLorC & "'," & lTaxAmt & "," & mBillAmt & ",'" & mTR & "','" _
                    & Replace(lAccNarr1, "'", "''") & "','" & Replace(lAccNarr2, "'", "''") & "','" & Replace(lAccNarr3, "'", "''") & "','" & Replace(lAccNarr4, "'", "''") & "','" & Replace(lAccNarr5, "'", "''") & "','" _
                    & Replace(lAccNarr6, "'", "''") & "','" & Replace(lAccNarr7, "'", "''") & "','" & Replace(lAccNarr8, "'", "''") & "','" & Replace(lAccNarr9, "'", "''") & "','" & Replace(lAccNarr10, "'", "''") & "'," _
                    & IIf(mFirstTrn = True, 1, 0) & ",'" & mStatus & "'," & mSMan & "," & lSMan & "," & mDealer & "," & lDealerComm & "," & mAmtRecd & ",'" _
                    & Replace(lInvoiceName, "'", "''") & "','" & Replace(lInvAddr, "'", "''") & "','" & Replace(lInvAddr1, "'", "''") & "','" & Replace(lInvAddr2, "'", "''") & "'," & lRoff & ",'" & Replace(lRemarks, "'", "''") & "'," _
                    & lCGSTPer & "," & lSGSTPer & "," & lIGSTPer & "," & lCGSTAmt & "," & lSGSTAmt & "," & lIGSTAmt & ",'" & Replace(gHSNCode, "'", "''") & "',0,'" & lGSTVno & "','" & Replace(lGSTNo, "'", "''") & "'," & mEInvCount & ",'" & Replace(txtNoOfUser.Text, "'", "''") & "')"                    'Change For eInvoice
                ExecuteBCA("", gStrSql, 0)

                ' Example: an SMark of "X/" and voucher 125 give "X/125" for the narration.
                lTmpVnoHead = lTmpVnoHead & mVno

                ' This branch tests mVtype, the form's type, not the lVtype just chosen. Narration
                ' 1 is left out when it starts with "EasySol - Inv".
                If mVtype = "SB" Then
                    If ChkAMC.Checked = True Then
                        lNarr = Trim("INVOICE NO. " & lTmpVnoHead & " (AMC)")
                    ElseIf Strings.Left(lAccNarr1, 13) = "EasySol - Inv" Then
                        lNarr = Trim("INVOICE NO. " & lTmpVnoHead & " " & lAccNarr2 & " " & lAccNarr3)
                    Else
                        lNarr = Trim("INVOICE NO. " & lTmpVnoHead & ", " & lAccNarr1 & " " & lAccNarr2 & " " & lAccNarr3)
                    End If
                Else
                    lNarr = Trim(lAccNarr1 & " " & lAccNarr2 & " " & lAccNarr3)
                End If

                ' PI vouchers post no ledger rows. DN vouchers write their own pair of Trn rows
                ' instead of calling CreateSaleTRN.
                If mVtype <> "PI" And mVtype <> "DN" Then
                    CreateSaleTRN(lVtype, mLvdt, mVno, Slcd, Code, lCash, lAmt, lCGSTAmt, lSGSTAmt, lIGSTAmt, mBillAmt, lRoff, lNarr)
                ElseIf mVtype = "DN" Then
                    ' The party account is debited with the full bill amount, and GL account lCash
                    ' (-70) is named as the credit side.
                    gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,Cash)  values('" & lVtype & "'," & mVno & ",'" & mLvdt & "','" & Slcd & "'," & Code & "," & mBillAmt & ",'Dr','" & Replace(lNarr, "'", "''") & "','S','GL'," & lCash & ",'N')"
                    ExecuteBCA("", gStrSql, 0)
                    ' The GL credit row uses lAmt, the amount before tax, with the party named as
                    ' the contra account.
                    gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,Cash)  values('" & lVtype & "'," & mVno & ",'" & mLvdt & "','GL'," & lCash & "," & lAmt & ",'Cr','" & Replace(lNarr, "'", "''") & "','S','" & Slcd & "'," & Code & ",'N')"
                    ExecuteBCA("", gStrSql, 0)
                End If

                If mStatus = "EINV" Then

                    ' A new voucher claims an EI row of ServicesCount tagged X for this account
                    ' and tags it Y. An edited voucher moves the existing link from the old type,
                    ' date and number to the new ones.
                    If oldVno = 0 Then
                        gStrSql = "update ServicesCount set Tag='Y',Vtype='" & lVtype & "',Vdt='" & Format(mLvdt, "dd-MMM-yyyy") & "',Vno=" & mVno & " where Type='EI' and Tag='X' and acno=" & Code
                        ExecuteBCA("", gStrSql, 0)
                    Else
                        gStrSql = "update ServicesCount set Vtype='" & lVtype & "',Vdt='" & Format(mLvdt, "dd-MMM-yyyy") & "',Vno=" & mVno & " where type='EI' and Vtype='" & oldVtype & "' and Vdt='" & Format(oldVdt, "dd-MMM-yyyy") & "' and Vno=" & oldVno & " and acno=" & Code
                        ExecuteBCA("", gStrSql, 0)
                    End If

                End If

            End If

            ' GetQrICICIBank runs only after the commit. It receives lGSTVno, which is set only on
            ' the SB path.
            ExecuteBCA("C", "", 0)
            If gCompAlias <> "SH" Then GetQrICICIBank(lGSTVno)

        End If                                                              'Mod Transaction if condition

        ' S0 and DN vouchers are never offered for printing.
        If lVtype <> "S0" And lVtype <> "DN" Then
            If MsgBox("Want to Print", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then BillPrintingExcel(lVtype, mLvdt, mVno, chkPDF.CheckState, ChkMail.CheckState, True, Me, ChkEInv.Checked)
        End If
        FillAdj()

        ' A nonzero value in row 0, column 5 of GridAdj after FillAdj keeps the form open for
        ' adjustment entry. lblBalance.Tag holds the bill amount as the starting balance.
        If Val(GridAdj.Item(5, 0).Value) Then
            gbAdj.Enabled = True
            ESPLTBAdjEntry.Visible = True
            lblBalance.Visible = True
            lblBalance.Tag = mBillAmt
            GridAdj.CurrentCell = GridAdj.Item(3, GridAdj.CurrentRow.Index)
            SetGridText()
            gbEntry.Enabled = False
        Else

            ' Before closing, an e-invoice save flags frmCustomerSearch as called from sales and
            ' queues an Enter keystroke.
            If ChkEInv.Checked Then
                frmCustomerSearch.pFromSales = True
                SendKeys.Send("{Enter}")
            End If
            Me.Close()
        End If
    End Sub
#End Region

End Class
