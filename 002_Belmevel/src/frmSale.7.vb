Imports System.Data.SqlClient

Partial Public Class frmSale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False when the voucher date may not be used. For type "SB" the date must fall inside
    ''' gFyearFrom..gFyearTo and after gSaleLock. A True result from DtValidation also rejects the
    ''' date. The VB And/Or operators do not short-circuit, so every comparison is evaluated even
    ''' after the outcome is settled.
    ''' </summary>
    Function dtvalid() As Boolean
        If (mVtype = "SB" And (dtDate.Value < gFyearFrom Or dtDate.Value > gFyearTo Or dtDate.Value <= gSaleLock)) Then
            MsgBox("Date Locked for Sale Transaction")
            Return False
        End If
        ' This test is False only when both mVtype is "S0" and gUser is "MASTER". That pair alone
        ' skips DtValidation; every other combination goes through it.
        If mVtype <> "S0" Or gUser <> "MASTER" Then
            If DtValidation(dtDate.Value.ToShortDateString, False, True) = True Then Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Guards invoice numbering outside mode "M" and for types other than "S0". It counts sale1
    ''' rows of the same vtype dated after the chosen date, up to 31-Mar of the year FinancialYear
    ''' returns for that date plus one year. Any such row fails the check, so a new invoice cannot
    ''' be dated before one already issued in that span. All other modes and types return True.
    ''' </summary>
    Function VnoValid() As Boolean
        If mMode <> "M" And mVtype <> "S0" Then
            ' The date is moved one year ahead before calling FinancialYear. Elsewhere in this
            ' class, FinancialYear's result is used as the April start year. Read that way, the
            ' 31-Mar bound is the March that closes the voucher date's own financial year.
            Dim Fyr As Integer = FinancialYear(DateAdd("yyyy", 1, dtDate.Value))
            gStrSql = "select count(vno) as Count from sale1 where vtype= '" & mVtype & "' and (vdt > '" & dtDate.Value & "' and vdt <= '31-Mar-" & Fyr & "' )"
            Dim dR As SqlDataReader = gClsDa.GetRecords(gStrSql)
            ' A COUNT with no GROUP BY yields exactly one row, so this loop body runs once and
            ' sets the result. The returned count is compared against zero.
            While dR.Read
                If dR("count") <> 0 Then
                    MsgBox("Invoice Exists on Higher Date ...")
                    VnoValid = False
                Else
                    VnoValid = True
                End If
            End While
            dR.Close()
        Else
            VnoValid = True
        End If

    End Function

    ''' <summary>
    ''' Loads account mCode's address into ladd, ladd1 and ladd2, which btnAddChange_Click later
    ''' writes to Sale1. It then compares them with the address labels on the form. The change
    ''' button appears only in mode "M" and only when at least one of the three lines differs.
    ''' </summary>
    Private Sub CheckAddress()
        gStrSql = "select address,address1,address2,invaddress,invaddress1,invaddress2 from acm where code=" & mCode
        Dim dR As SqlDataReader = gClsDa.GetRecords(gStrSql)
        While dR.Read
            ' Only invaddress decides which set is used. If it is blank after trimming, all three
            ' lines come from the plain address, even when invaddress1 or invaddress2 hold text.
            If Trim(dR("invaddress").ToString) = "" Then
                ladd = dR("address").ToString
                ladd1 = dR("address1").ToString
                ladd2 = dR("address2").ToString
            Else
                ladd = dR("invaddress").ToString
                ladd1 = dR("invaddress1").ToString
                ladd2 = dR("invaddress2").ToString
            End If
        End While
        dR.Close()
        ' String.Compare returns 0 only for equal strings. The comparison is case-sensitive, so a
        ' change in letter case alone also shows the button.
        Dim chngAdd As Integer = String.Compare(lblMAdd.Text, ladd)
        Dim chngAdd1 As Integer = String.Compare(lblMAdd1.Text, ladd1)
        Dim chngAdd2 As Integer = String.Compare(lblMAdd2.Text, ladd2)
        If (chngAdd = 0 And chngAdd1 = 0 And chngAdd2 = 0) Or mMode <> "M" Then
            btnAddChange.Visible = False
        Else
            btnAddChange.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the account address held in ladd, ladd1 and ladd2 onto this voucher's Sale1 row, so
    ''' CheckAddress must have run first to fill them. Embedded single quotes are doubled so the SQL
    ''' literals stay intact. The form closes after the update.
    ''' </summary>
    Private Sub btnAddChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddChange.Click
        If MsgBox("Want To Change Address", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        gStrSql = "update Sale1 set InvAddress = '" & Replace(Trim(ladd), "'", "''") & "',InvAddress1 = '" & Replace(Trim(ladd1), "'", "''") & "', " & _
                "InvAddress2 = '" & Replace(Trim(ladd2), "'", "''") & "' where Vtype = '" & mVtype & "' and Vno=" & mVno & " and Acno=" & mCode & " and vdt='" & mVdt & "'"
        ExecuteBCA("A", gStrSql, 0)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True when any sale1 row for this vtype, vno and vdt has PTVtype "PT", and then shows
    ''' the commission lock label. With no matching row, iPT keeps its default False.
    ''' </summary>
    Function CheckCommissionPaid() As Boolean
        gStrSql = "select PTVtype from sale1 where vtype='" & mVtype & "' and vno=" & mVno & " and vdt='" & mVdt & "'"
        Dim iPT As Boolean
        Dim dR As SqlDataReader = gClsDa.GetRecords(gStrSql)
        While dR.Read
            If dR("PTVtype").ToString = "PT" Then iPT = True
        End While
        dR.Close()
        If iPT = True Then
            lblCommLock.Visible = True
            lblCommLock.Location = New Point(650, 160)
        End If
        Return iPT
    End Function

    ''' <summary>
    ''' Mirrors CheckCommissionPaid: a True status from eInvoiceGenStatus shows the e-invoice label
    ''' and is returned. Otherwise the default False is returned.
    ''' </summary>
    Function CheckEInvoiceGenerated() As Boolean
        Dim iEInvGen As Boolean
        If eInvoiceGenStatus(mVtype, mVdt, mVno, False) = True Then
            iEInvGen = True
            lblEInvoiceGenerated.Visible = True
            lblEInvoiceGenerated.Location = New Point(650, 130)
        End If
        Return iEInvGen
    End Function

    ''' <summary>
    ''' Keeps chkPDF equal to ChkMail. This handles Click, so setting ChkMail.Checked from code does
    ''' not sync the PDF box.
    ''' </summary>
    Private Sub ChkMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMail.Click
        If ChkMail.Checked = True Then
            chkPDF.Checked = True
        Else
            chkPDF.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking the box is one-way, because the box disables itself. In add mode a selected Sale
    ''' type switches to AMC, and the other invoice types are locked.
    ''' </summary>
    Private Sub ChkAMC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAMC.CheckedChanged
        If ChkAMC.Checked = True Then
            mStatus = "AMC"
            ChkAMC.Enabled = False
            dtDate.Focus()
            If mMode = "A" Then
                If rbSale.Checked = True Then rbAMC.Checked = True
                rbSale.Enabled = False
                rbDebitNote.Enabled = False
                ChkEInv.Enabled = False
                chkServiceInv.Enabled = False
            End If
        End If
    End Sub

    Private Sub txtRemarks_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRemarks.GotFocus
        txtRemarks.BackColor = Color.LemonChiffon
    End Sub

    Private Sub txtRemarks_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRemarks.LostFocus
        txtRemarks.BackColor = Color.LightCyan
    End Sub

    Private Sub txtRemarks_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRemarks.KeyDown
        ' Enter jumps straight to Save, so the remarks box holds a single line typed from the
        ' keyboard.
        If e.KeyCode = Keys.Enter Then btnSave.Focus()
    End Sub

    ''' <summary>
    ''' Sets FirstTrn = 1 on this voucher's Sale1 row when confirmed. The form closes whichever
    ''' answer is given.
    ''' </summary>
    Private Sub btnSetMark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetMark.Click
        If MsgBox("Want to Mark New", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            gStrSql = "update Sale1 set FirstTrn = 1 where vtype='" & mVtype & "' and vno =" & mVno & " and vdt='" & mVdt & "'"
            ExecuteBCA("A", gStrSql, 0)
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' "C" shows one IGST rate in the CGST slot and hides the SGST controls, including Label16. Any
    ''' other value shows CGST and SGST with their global rates.
    ''' </summary>
    Private Sub SetGSTLabels(ByVal lLocalCent As String)
        If lLocalCent = "C" Then
            lblSGST.Visible = False : lblSGSTPer.Visible = False : txtSGSTAmt.Visible = False : Label16.Visible = False
            lblCGST.Text = "IGST @" : lblCGSTPer.Text = gIGSTPer
        Else
            lblSGST.Visible = True : lblSGSTPer.Visible = True : txtSGSTAmt.Visible = True : Label16.Visible = True
            lblCGST.Text = "CGST @" : lblCGSTPer.Text = gCGSTPer : lblSGSTPer.Text = gSGSTPer
        End If
    End Sub

    Private Sub frmSale_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' An e-invoice or service-invoice run ends with its form, saved or not: the next bill starts plain.
        gAutoInvType = ""
    End Sub

    ''' <summary>
    ''' Once checked, the box disables itself. In add mode, when column 4 of the current grid row is
    ''' zero, it prepares an e-invoice bill. On confirmation it tags this account's pending 'EI'
    ''' rows in ServicesCount and totals their counts over the month range they cover. Declining, or
    ''' finding nothing pending, closes the form.
    ''' </summary>
    Private Sub ChkEInv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkEInv.CheckedChanged
        If ChkEInv.Checked = True Then
            ChkEInv.Enabled = False
            dtDate.Focus()
            If mMode = "A" Then
                If Val(GridUF.Item(4, GridUF.CurrentRow.Index).Value) = 0 Then
                    rbAMC.Enabled = False
                    rbDebitNote.Enabled = False
                    ChkAMC.Enabled = False
                    If ChkEInv.Checked = True Then
                        gAutoInvType = "EINVOICE"
                        mStatus = "EINV"
                        If MsgBox("Want to Generate eInvoice ??? ", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                            gAutoInvType = ""
                            ChkEInv.Checked = False
                            Me.Close()
                            Exit Sub
                        Else
                            ' The two updates run in order and leave every 'EI' row whose tag was
                            ' null, blank or 'X' tagged 'X'. Rows with any other tag are
                            ' untouched. The select that follows reads exactly that set.
                            gStrSql = "update ServicesCount set Tag='' where Type='EI' and isnull(Tag,'')='X' and Acno=" & Code
                            ExecuteBCA("B", gStrSql, 0)
                            gStrSql = "update ServicesCount set Tag='X' where Type='EI' and isnull(Tag,'')='' and Acno=" & Code
                            ExecuteBCA("C", gStrSql, 0)
                            gStrSql = "Select * from ServicesCount where Type='EI' and isnull(Tag,'')='X' and Acno=" & Code & " order by yr,mth"
                            Dim dR As SqlDataReader = gClsDa.GetRecords(gStrSql)
                            If dR.HasRows = True Then
                                While dR.Read
                                    ' Rows arrive ordered by yr, mth. The first row (mEInvNOM
                                    ' still 0) fixes the start date, and each later row overwrites
                                    ' the end date, so it ends on the last month. The totals add
                                    ' onto the form fields, which are expected to be zero here.
                                    If mEInvNOM = 0 Then mEInvFromDt = Format(CDate(dR("Yr").ToString & "-" & dR("Mth").ToString & "-01"), "dd-MMM-yyyy")
                                    mEInvCount = mEInvCount + dR("Cnt")
                                    mEInvToDt = Format(CDate(dR("Yr").ToString & "-" & dR("Mth").ToString & "-01"), "dd-MMM-yyyy")
                                    mEInvNOM = mEInvNOM + 1
                                End While
                                ' LastDayOfMonth is applied to the last month's first day.
                                mEInvToDt = LastDayOfMonth(mEInvToDt)
                            End If
                            dR.Close()
                            ' A zero total means no tagged row carried a count, and the form is
                            ' closed.
                            If mEInvCount = 0 Then
                                MsgBox("Nothing Pending ....", MsgBoxStyle.Critical)
                                Me.Close()
                                Exit Sub
                            End If
                            ' During the first ten days of April the bill date is set to 31-Mar of
                            ' the current year.
                            If Now.Month = 4 And Now.Day < 11 Then
                                dtDate.Value = CDate("31-Mar-" & Now.Year)
                            End If
                        End If
                    End If
                    ' The bill is forced to Sale with Cash disabled. PerformClick runs rbSale's
                    ' click handler so its setup takes effect.
                    rbSale.Checked = True
                    rbCash.Enabled = False
                    rbSale.PerformClick()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern as ChkEInv_CheckedChanged, but for a yearly service invoice. It
    ''' refuses when an 'SB' or 'S0' sale with Status 'ServiceInv' already exists for this account
    ''' since 1 April of the server date's financial year. It also refuses when the account's
    ''' services with AMCAmt above 99 sum to zero. Otherwise it writes one narration line per
    ''' service.
    ''' </summary>
    Private Sub chkSericeInv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkServiceInv.CheckedChanged
        If chkServiceInv.Checked = True Then
            chkServiceInv.Enabled = False
            dtDate.Focus()
            If mMode = "A" Then
                If Val(GridUF.Item(4, GridUF.CurrentRow.Index).Value) = 0 Then
                    rbAMC.Enabled = False
                    rbDebitNote.Enabled = False
                    ChkAMC.Enabled = False
                    If chkServiceInv.Checked = True Then
                        gAutoInvType = "ServiceInv"
                        mStatus = "ServiceInv"
                        If MsgBox("Want to Generate Service Invoice ??? ", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                            gAutoInvType = ""
                            chkServiceInv.Checked = False
                            Me.Close()
                            Exit Sub
                        Else
                            Dim lCountServices As Integer
                            Dim lfyrFrom1 As Date = CDate("01-Apr-" & FinancialYear(gServerDate))
                            gStrSql = "select * from Sale1 where (Vtype='SB' or Vtype='S0') and Status='ServiceInv' and Vdt >= '" & lfyrFrom1 & "' and Acno=" & Code
                            Dim dR As SqlDataReader = gClsDa.GetRecords(gStrSql)
                            If dR.HasRows = True Then
                                dR.Close()
                                MsgBox("Service Invoice already Generated ....", MsgBoxStyle.Critical)
                                Me.Close()
                                Exit Sub
                            End If
                            dR.Close()
                            ' ISNULL makes the sum 0 instead of NULL when no service qualifies.
                            ' That lets the zero test below catch the empty case.
                            gStrSql = "Select isnull(sum(AMCAmt),0) as AMCAmt from AcmServices where AMCAmt > 99 and Acno=" & Code
                            dR = gClsDa.GetRecords(gStrSql)
                            If dR.HasRows = True Then
                                While dR.Read
                                    mServiceAmt = dR("AMCAmt")
                                End While
                            End If
                            dR.Close()
                            If mServiceAmt = 0 Then
                                MsgBox("Nothing to Generate ....", MsgBoxStyle.Critical)
                                Me.Close()
                                Exit Sub
                            End If
                            ' The & operator binds more loosely than +, so FinancialYear(...) + 1
                            ' is added as a number first. A year Y therefore gives "Financial Year
                            ' Y-Y+1".
                            ESPLTBNarr2.Text = "Financial Year " & FinancialYear(gServerDate) & "-" & FinancialYear(gServerDate) + 1
                            ' Narr6 is cleared because it is one of the service lines below. It
                            ' stays blank when fewer than four services fill it.
                            ESPLTBNarr6.Text = ""
                            lCountServices = 3
                            gStrSql = "Select s.Name,a.AMCAmt from AcmServices a inner join Services s on a.Code=s.Code where a.AMCAmt > 99 and a.Acno=" & Code
                            dR = gClsDa.GetRecords(gStrSql)
                            If dR.HasRows = True Then
                                While dR.Read
                                    If lCountServices = 3 Then
                                        ' Each line is the name padded or cut to 34 characters,
                                        ' followed by the amount rounded to whole units and
                                        ' right-aligned in 6 characters. For example, a 1200
                                        ' amount ends in "  1200". An amount over six digits loses
                                        ' its leading digits.
                                        ESPLTBNarr3.Text = Mid(dR("Name") & Space(34), 1, 34) & Strings.Right(Space(10) + Format(dR("AMCAmt"), "0"), 6)
                                    ElseIf lCountServices = 4 Then
                                        ESPLTBNarr4.Text = Mid(dR("Name") & Space(34), 1, 34) & Strings.Right(Space(10) + Format(dR("AMCAmt"), "0"), 6)
                                    ElseIf lCountServices = 5 Then
                                        ESPLTBNarr5.Text = Mid(dR("Name") & Space(34), 1, 34) & Strings.Right(Space(10) + Format(dR("AMCAmt"), "0"), 6)
                                    ElseIf lCountServices = 6 Then
                                        ESPLTBNarr6.Text = Mid(dR("Name") & Space(34), 1, 34) & Strings.Right(Space(10) + Format(dR("AMCAmt"), "0"), 6)
                                    ElseIf lCountServices = 7 Then
                                        ESPLTBNarr7.Text = Mid(dR("Name") & Space(34), 1, 34) & Strings.Right(Space(10) + Format(dR("AMCAmt"), "0"), 6)
                                    ElseIf lCountServices = 8 Then
                                        ESPLTBNarr8.Text = Mid(dR("Name") & Space(34), 1, 34) & Strings.Right(Space(10) + Format(dR("AMCAmt"), "0"), 6)
                                    ElseIf lCountServices = 9 Then
                                        ESPLTBNarr9.Text = Mid(dR("Name") & Space(34), 1, 34) & Strings.Right(Space(10) + Format(dR("AMCAmt"), "0"), 6)
                                    End If
                                    lCountServices = lCountServices + 1
                                End While
                            End If
                            dR.Close()
                        End If
                    End If
                    ' PerformClick runs the chosen radio button's click handler, just as the
                    ' e-invoice path does for Sale.
                    If mSCA <> "A" And Not chkServiceInv.Checked Then
                        rbCash.Checked = True
                        rbSale.Enabled = False
                        rbCash.PerformClick()
                    Else
                        rbSale.Checked = True
                        rbCash.Enabled = False
                        rbSale.PerformClick()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The button acts by its caption. "Copy" saves the ten narration lines into the gSaleNarr
    ''' globals, which outlive this form. Any other caption pastes those globals back into the
    ''' narration boxes.
    ''' </summary>
    Private Sub btnCopyInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyInv.Click
        If btnCopyInv.Text = "Copy" Then
            If MsgBox("Want to Copy ...", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                gSaleNarr1 = ESPLTBNarr1.Text
                gSaleNarr2 = ESPLTBNarr2.Text
                gSaleNarr3 = ESPLTBNarr3.Text
                gSaleNarr4 = ESPLTBNarr4.Text
                gSaleNarr5 = ESPLTBNarr5.Text
                gSaleNarr6 = ESPLTBNarr6.Text
                gSaleNarr7 = ESPLTBNarr7.Text
                gSaleNarr8 = ESPLTBNarr8.Text
                gSaleNarr9 = ESPLTBNarr9.Text
                gSaleNarr10 = ESPLTBNarr10.Text
            End If
            btnExit.Focus()
        Else
            If MsgBox("Want to Paste ...", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                ESPLTBNarr1.Text = gSaleNarr1
                ESPLTBNarr2.Text = gSaleNarr2
                ESPLTBNarr3.Text = gSaleNarr3
                ESPLTBNarr4.Text = gSaleNarr4
                ESPLTBNarr5.Text = gSaleNarr5
                ESPLTBNarr6.Text = gSaleNarr6
                ESPLTBNarr7.Text = gSaleNarr7
                ESPLTBNarr8.Text = gSaleNarr8
                ESPLTBNarr9.Text = gSaleNarr9
                ESPLTBNarr10.Text = gSaleNarr10
            Else
                ' Declining the paste clears only gSaleNarr1. The button then hides in add mode,
                ' or in other modes turns back into "Copy".
                gSaleNarr1 = ""
                If mMode = "A" Then
                    btnCopyInv.Visible = False
                Else
                    btnCopyInv.Text = "Copy"
                End If
            End If
            ESPLTBNarr1.Focus()
        End If
    End Sub

    Private Sub txtNoOfUser_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNoOfUser.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Val returns 0 for zero or non-numeric text, so both cases leave the box empty.
                If Val(txtNoOfUser.Text) = 0 Then txtNoOfUser.Text = ""
                If Strings.Left(ESPLTBNarr6.Text, 15) = "(No. of Users :" Then
                    Call SetNarr6NOU()
                End If
                ' mInvoked chooses where focus goes next: Update Narration when set, Save
                ' otherwise.
                If mInvoked = True Then
                    btnUpdateNarr.Focus()
                Else
                    btnSave.Focus()
                End If
        End Select
    End Sub

    Private Sub SetNarr6NOU()
        ' The user-count line is written only when both pAdminPanelCode and pGroup are empty.
        If pAdminPanelCode = "" And pGroup = "" Then
            ESPLTBNarr6.Text = "(No. of Users : " & txtNoOfUser.Text & ")"
        End If
    End Sub

    ''' <summary>
    ''' Saves the ten trimmed narration lines and the user count onto this voucher's Sale1 row,
    ''' matched by vtype, vno, acno and vdt. Single quotes are doubled so the SQL literals stay
    ''' intact. NoOfUser is stored untrimmed. The form closes after the update.
    ''' </summary>
    Private Sub btnUpdateNarr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateNarr.Click
        If MsgBox("Want to Update Narration", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Dim lNarr1 As String = Trim(ESPLTBNarr1.Text)
        Dim lNarr2 As String = Trim(ESPLTBNarr2.Text)
        Dim lNarr3 As String = Trim(ESPLTBNarr3.Text)
        Dim lNarr4 As String = Trim(ESPLTBNarr4.Text)
        Dim lNarr5 As String = Trim(ESPLTBNarr5.Text)
        Dim lNarr6 As String = Trim(ESPLTBNarr6.Text)
        Dim lNarr7 As String = Trim(ESPLTBNarr7.Text)
        Dim lNarr8 As String = Trim(ESPLTBNarr8.Text)
        Dim lNarr9 As String = Trim(ESPLTBNarr9.Text)
        Dim lNarr10 As String = Trim(ESPLTBNarr10.Text)
        gStrSql = "update Sale1 set Narr1='" & Replace(lNarr1, "'", "''") & "',Narr2='" & Replace(lNarr2, "'", "''") & "',Narr3='" & Replace(lNarr3, "'", "''") & "',Narr4='" & Replace(lNarr4, "'", "''") & "',Narr5='" & Replace(lNarr5, "'", "''") & "',Narr6='" & Replace(lNarr6, "'", "''") & "',Narr7='" & Replace(lNarr7, "'", "''") & "',Narr8='" & Replace(lNarr8, "'", "''") & "',Narr9='" & Replace(lNarr9, "'", "''") & "',Narr10='" & Replace(lNarr10, "'", "''") & "',NoOfUser='" & Replace(txtNoOfUser.Text, "'", "''") & "' where Vtype = '" & mVtype & "' and Vno=" & mVno & " and Acno=" & mCode & " and vdt='" & mVdt & "'"
        ExecuteBCA("A", gStrSql, 0)
        Me.Close()
    End Sub

End Class
