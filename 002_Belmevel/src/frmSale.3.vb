' Fills a sale voucher form's narration lines, rate and totals from the selected customer's
' record, the current voucher type and the chosen charge mode. SetNarr picks narration text from
' the e-invoice settings, the extra-service amount or JVNarr rows, then always calls PickCustomer.
' PickCustomer reads the Acm row, sets the invoice label, tax mode, AMC period and default rate,
' then calls Calculations, so every narration refresh ends with recomputed totals. The module
' fields mVtype, mLorC, mTR and mHYrAMC, along with the form controls, carry state between these
' steps. The Enter-key handlers move focus through the narration boxes and jump to Save once the
' remaining lines are empty.
Partial Public Class frmSale
    Inherits System.Windows.Forms.Form

#Region "Declarations"
#End Region

#Region "Set Narration For AMC"
    Private Sub SetNarr()
        Dim lReader As SqlClient.SqlDataReader
        Dim lVal As Double
        Dim lAmount As Double
        Dim lMinAmount As Double

        If ChkEInv.Checked = True Then
            ' A nonzero value in column 4 of the current grid row ends the method at once, so the
            ' narrations, the rate and the PickCustomer refresh are all skipped.
            If Val(GridUF.Item(4, GridUF.CurrentRow.Index).Value) <> 0 Then Exit Sub
            ' Example: 120 instances at rate 0.50 give 60, and a minimum of 100 × 1 gives 100.
            ' Because 60 is below 100, the rate becomes 100 and the second narration line shows
            ' only the instance count, with no per-instance rate.
            lAmount = System.Math.Round(mEInvCount * DeclarationAndConnect.geInvRate, 0)
            lMinAmount = DeclarationAndConnect.geInvAmt * mEInvNOM
            If lAmount < lMinAmount Then
                lAmount = lMinAmount
                ESPLTBNarr2.Text = mEInvCount & " Instances"
            Else
                ESPLTBNarr2.Text = mEInvCount & " Instances @ Rs " & Format(DeclarationAndConnect.geInvRate, "0.00")
            End If
            ESPLTBRate.Text = lAmount
            ESPLTBNarr1.Text = "eInvoice API Charges"
            ESPLTBNarr3.Text = "From: " & mEInvFromDt & "  To: " & mEInvToDt
            ESPLTBNarr5.Text = ""
            ESPLTBNarr6.Text = ""

        ElseIf chkServiceInv.Checked Then  ''Added on 16/11/2016
            If Val(GridUF.Item(4, GridUF.CurrentRow.Index).Value) <> 0 Then Exit Sub
            ESPLTBRate.Text = mServiceAmt
            ESPLTBNarr1.Text = "Extra Services Charges"
            If pExtraSerInvRem <> "" Then
                ESPLTBNarr1.Text = ESPLTBNarr1.Text & " (" & pExtraSerInvRem & ")"
            End If

        Else
            ' The first letter of nKey selects the narration set: 'A' for SB or PI with AMC
            ' chosen, 'S' for SB or PI otherwise, and 'C' for S0 or DN.
            gStrSql = "Select nKey,Narr from JVNarr where substring(nKey,1,1) like "
            Select Case mVtype
                Case "SB", "PI"
                    If (rbAMC.Checked = True) Then
                        gStrSql = gStrSql & "'A'"
                    Else
                        gStrSql = gStrSql & "'S'"
                    End If
                Case "S0", "DN"
                    gStrSql = gStrSql & "'C'"
            End Select
            gStrSql = gStrSql & " order by nKey"
            lReader = gClsDA.GetRecords(gStrSql)
            While lReader.Read
                ' The characters after the first letter of nKey are read as the line number. For
                ' example, "A2" gives 2 and fills ESPLTBNarr2. Numbers other than 1 to 3 are
                ' ignored.
                lVal = Val(Mid(lReader(0).ToString, 2))
                Select Case lVal
                    Case 1
                        ESPLTBNarr1.Text = lReader(1).ToString
                    Case 2
                        ESPLTBNarr2.Text = lReader(1).ToString
                    Case 3
                        ESPLTBNarr3.Text = lReader(1).ToString
                End Select
            End While
            lReader.Close()

            ESPLTBNarr4.Text = ""

            If (rbAMC.Checked = True) Then
                SetNarr6NOU()
            End If
        End If
        If pBranch <> "" Then
            ESPLTBNarr10.Text = "(" & pBranch & ")"
        End If
        PickCustomer()
    End Sub
#End Region

#Region "Pick Customer"
    ''' <summary>
    ''' With lModeMod True, only the display labels, the dealer and the flags read from the row are
    ''' refreshed. The tax mode, invoice label, AMC period and default rate are left as they are.
    ''' Calculations runs afterwards in either case.
    ''' </summary>
    Private Sub PickCustomer(Optional ByVal lModeMod As Boolean = False)
        Dim dr As SqlClient.SqlDataReader
        Dim lVal1 As DateTime
        Dim lVal2 As DateTime
        Dim dR1 As SqlClient.SqlDataReader
        Dim lEmail As Boolean

        ' Single quotes in Slcd are doubled so the value stays inside its quoted literal. Code is
        ' appended without quotes, so it is matched as a number.
        gStrSql = "Select * from Acm where Slcd = " & "'" & Replace(Slcd, "'", "''") & "' and Code = " & Code

        dr = gClsDA.GetRecords(gStrSql)

        While dr.Read()
            ' mInactiveDate is assigned only when Status is "*"; otherwise it keeps its previous
            ' value.
            If dr("Status").ToString = "*" Then
                mInactiveDate = dr("InactiveDate")
            End If
            lblinvname.Text = dr("invname").ToString

            mHYrAMC = dr("GLType")
            mInvInMain = dr("InvInMain")

            If lModeMod = False Then

                mLorC = "L"
                mGSTNo = dr("GSTNo")
                lblGSTIN.Text = mGSTNo
                mRegDate = dr("RegDate")
                ' An empty GSTNo sets mTR to "R" (retail); any value sets "T" (tax). This choice
                ' drives the SB invoice label.
                mTR = IIf(mGSTNo = "", "R", "T")
                mSCA = dr("SCA")
                Select Case mVtype
                    Case "SB"
                        Select Case mTR
                            Case "T"
                                lblTR.Text = "TAX INVOICE"
                            Case "R"
                                lblTR.Text = "RETAIL INVOICE"
                        End Select
                        If rbAMC.Checked = True Then
                            ESPLTBNarr3.Text = dr("Designation")
                            ' The period starts on the first day of the AmcDate month in the
                            ' server's year, and moves back one year if the server month is
                            ' earlier. Example: an AmcDate month of July with a server month of
                            ' March, year Y, gives 01-Jul of Y-1 to 30-Jun of Y.
                            lVal1 = CDate("01/" & MonthName(Month(dr("AmcDate")), True) & "/" & Year(gServerDate))
                            If Month(gServerDate) < Month(lVal1) Then
                                lVal1 = DateAdd(DateInterval.Year, -1, lVal1)
                            End If
                            lVal2 = DateAdd(DateInterval.Year, 1, lVal1)
                            lVal2 = DateAdd(DateInterval.Day, -1, lVal2)
                            ' When GLType is "Y" and the start month is not April, the message
                            ' repeats until OK is chosen. The full-year period is then kept and
                            ' the rate is not halved.
                            If mHYrAMC = "Y" Then
                                If Month(lVal1) <> 4 Then
                                    While MsgBox("AMC Start Month Should Be  << April >>,", MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Cancel
                                    End While
                                Else
                                    ' If dtDate falls in April to September, the first half is
                                    ' billed, ending 30 September. Otherwise the second half runs
                                    ' from 1 October to 31 March of the next year. Either way the
                                    ' rate is half of AMCAmount, so 5000 becomes 2500.00.
                                    If Month(dtDate.Value) >= 4 And Month(dtDate.Value) <= 9 Then
                                        lVal2 = CDate("30/Sep/" & Year(lVal1))
                                    Else
                                        lVal1 = CDate("01/Oct/" & Year(lVal1))
                                        lVal2 = CDate("31/Mar/" & Year(lVal1) + 1)
                                    End If
                                    ESPLTBRate.Text = Format(dr("AMCAmount") / 2, "#0.00")
                                    ESPLTBNarr5.Text = "(Half Yearly Charges)"
                                End If
                            End If
                            ESPLTBNarr4.Text = "From : " & Format(lVal1, "dd-MMM-yyyy") & "  To : " & Format(lVal2, "dd-MMM-yyyy")
                        End If
                    Case "S0"
                        lblTR.Text = "CHALLAN"
                        If ChkAMC.Checked = True Then
                            ESPLTBNarr1.Text = "AMC"
                        End If
                    Case "DN"
                        lblTR.Text = "DEBIT NOTE"
                        ESPLTBNarr1.Text = "CHEQUE RET. CHARGES"
                    Case "PI"
                        lblTR.Text = "PROFORMA INVOICE"
                End Select
                '''''For Centeral
                If dr("Central") = True Then
                    mLorC = "C"
                    lblCentral.Visible = True
                End If
                SetGSTLabels(mLorC)
                ' A default is applied only when no rate was already set, for example by the
                ' half-yearly branch or by SetNarr. AMCAmount is used when AMC is chosen or mVdt
                ' is on or after AMCDate; otherwise RegAmount is used. A zero amount becomes
                ' "1.00".
                If Val(ESPLTBRate.Text) = 0 Then
                    If rbAMC.Checked = True Or mVdt >= dr("AMCDate") Then
                        ESPLTBRate.Text = IIf(Val(dr("AMCAmount")) = 0, "1.00", Format(dr("AMCAmount"), "#0.00"))
                    Else
                        ESPLTBRate.Text = IIf(Val(dr("RegAmount")) = 0, "1.00", Format(dr("RegAmount"), "#0.00"))
                    End If
                End If
            End If
            lblPartyName.Text = dr("Name").ToString
            lblDetails.Text = "DATE :  " & Format(dr("RegDate"), "dd-MMM-yyyy") & "                "
            lblDetails.Text = lblDetails.Text & "PRICE :  " & Format(dr("RegAmount"), "#0.00") & "                "
            lblDetails.Text = lblDetails.Text & "AMC DATE :  " & Format(dr("AMCDate"), "MMM-yyyy") & "                "
            lblDetails.Text = lblDetails.Text & "AMC PRICE :  " & Format(dr("AMCAmount"), "#0.00")
            mDealer = dr("Dealer")
            dR1 = gClsDA.GetRecords("select isnull(email,'') as email from dealer where code=" & mDealer)
            dR1.Read()
            If dR1.HasRows = True Then
                lEmail = IIf(dR1("email") = "", False, True)
            End If
            dR1.Close()
            ' The mail checkbox is checked for every customer row read, whatever the dealer lookup
            ' returned.
            ChkMail.CheckState = CheckState.Checked
        End While
        dr.Close()
        Calculations()
    End Sub
#End Region

#Region "Calculation and Setting the Date"
    ''' <summary>
    ''' Calculations does not compute the tax; it adds whatever is already in the CGST and SGST
    ''' boxes. The bill is rounded to a whole number and the difference is shown as the round-off.
    ''' </summary>
    Private Sub Calculations()
        Dim mAmt As Double
        Dim mTaxAmt As Double
        Dim mBillAmt As Double
        Dim mRoff As Double

        ESPLTBAmt.Text = Format(Val(ESPLTBQty.Text) * Val(ESPLTBRate.Text), "#0.00")
        ESPLTBTaxAmt.Text = Format(Val(txtCGSTAmt.Text) + Val(txtSGSTAmt.Text), "#0.00")

        mAmt = Val(ESPLTBAmt.Text)
        mTaxAmt = Val(ESPLTBTaxAmt.Text)

        mBillAmt = mAmt + mTaxAmt
        ' Example: an amount of 2500.00 plus tax of 450.40 gives 2950.40, so the round-off is
        ' -0.40 and the bill is 2950.00. Math.Round rounds midpoints to the even number, so
        ' 2950.50 gives 2950 and a round-off of -0.50.
        mRoff = System.Math.Round(mBillAmt, 0) - mBillAmt
        txtRoff.Text = Format(mRoff, "0.00")
        ESPLTBBillAmt.Text = Format(mBillAmt + mRoff, "0.00")

    End Sub
#End Region

#Region "Event Handlers"

    Private Sub ESPLTBNarr1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBNarr1.KeyDown, ESPLTBNarr10.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    Private Sub ESPLTBNarr2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBNarr2.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If ESPLTBNarr2.Text = "" And ESPLTBNarr3.Text = "" And ESPLTBNarr4.Text = "" And ESPLTBNarr5.Text = "" And ESPLTBNarr6.Text = "" And ESPLTBNarr7.Text = "" And ESPLTBNarr8.Text = "" And ESPLTBNarr9.Text = "" Then
                    btnSave.Focus()
                Else
                    SendKeys.Send("{Tab}")
                End If
        End Select
    End Sub

    Private Sub ESPLTBNarr3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBNarr3.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If ESPLTBNarr3.Text = "" And ESPLTBNarr4.Text = "" And ESPLTBNarr5.Text = "" And ESPLTBNarr6.Text = "" And ESPLTBNarr7.Text = "" And ESPLTBNarr8.Text = "" And ESPLTBNarr9.Text = "" Then
                    btnSave.Focus()
                Else
                    SendKeys.Send("{Tab}")
                End If
        End Select
    End Sub

    Private Sub ESPLTBNarr4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBNarr4.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If ESPLTBNarr4.Text = "" And ESPLTBNarr5.Text = "" And ESPLTBNarr6.Text = "" And ESPLTBNarr7.Text = "" And ESPLTBNarr8.Text = "" And ESPLTBNarr9.Text = "" Then
                    btnSave.Focus()
                Else
                    SendKeys.Send("{Tab}")
                End If
        End Select
    End Sub

    Private Sub ESPLTBNarr5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBNarr5.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If ESPLTBNarr5.Text = "" And ESPLTBNarr6.Text = "" And ESPLTBNarr7.Text = "" And ESPLTBNarr8.Text = "" And ESPLTBNarr9.Text = "" Then
                    btnSave.Focus()
                Else
                    SendKeys.Send("{Tab}")
                End If
        End Select
    End Sub

    Private Sub ESPLTBNarr6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBNarr6.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If ESPLTBNarr6.Text = "" And ESPLTBNarr7.Text = "" And ESPLTBNarr8.Text = "" And ESPLTBNarr9.Text = "" Then
                    btnSave.Focus()
                Else
                    SendKeys.Send("{Tab}")
                End If
        End Select
    End Sub

    Private Sub ESPLTBNarr7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBNarr7.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If ESPLTBNarr7.Text = "" And ESPLTBNarr8.Text = "" And ESPLTBNarr9.Text = "" Then
                    btnSave.Focus()
                Else
                    SendKeys.Send("{Tab}")
                End If
        End Select
    End Sub

    Private Sub ESPLTBNarr8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBNarr8.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If ESPLTBNarr8.Text = "" And ESPLTBNarr9.Text = "" Then
                    btnSave.Focus()
                Else
                    SendKeys.Send("{Tab}")
                End If
        End Select
    End Sub

    Private Sub ESPLTBNarr9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBNarr9.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If ESPLTBNarr9.Text = "" And ESPLTBNarr10.Text = "" Then
                    btnSave.Focus()
                Else
                    SendKeys.Send("{Tab}")
                End If
        End Select
    End Sub

#End Region
End Class
