' Loads one customer account into the customer master form, resets the form to a blank state, and
' handles the close button. PickMstDetails calls ClearForm first, copies the acm row for Code into
' the controls and into fields such as mArea, mCity, mType, mSman and mDealer, then resolves those
' codes through PickArea, PickCity, PickType, PickSMan and PickDealer and finally calls
' FillContacts. btnClose1_Click hides the contact group box if it is showing; otherwise it
' refreshes the search form, sets Code to 0 and closes.
Partial Public Class frmCustomerMaster
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads the account whose code equals Code and whose slcd is 'CL'. mSmanOld and mDealerOldCode
    ''' keep the loaded salesman and dealer codes beside the editable mSman and mDealer.
    ''' </summary>
    Private Sub PickMstDetails()
        Dim mSc As String
        ' Clearing first keeps values from a previously shown customer off the form. It also
        ' leaves mArea at -1, so if no row matches, PickArea still runs after the loop.
        ClearForm()
        gStrSql = "Select * from acm where slcd = 'CL' and code = " & Code

        Dim mReader As SqlClient.SqlDataReader
        mReader = gClsDA.GetRecords(gStrSql)

        ' If several rows matched, the last row's values would remain. If none match, the controls
        ' keep the ClearForm values.
        While mReader.Read
            ESPLTBStatus.Text = mReader.Item("status").ToString
            ' A status of "*" marks an inactive account, and only then is InactiveDate read.
            If ESPLTBStatus.Text = "*" Then
                dtpInactiveDate.Value = CDate(mReader.Item("InactiveDate"))
            End If

            ESPLTBCode.Text = mReader.Item("altercode").ToString
            txtCustName.Text = mReader.Item("Name").ToString
            mCustName = mReader.Item("Name").ToString
            txtAddress.Text = mReader.Item("Address").ToString
            mAddress = mReader.Item("Address").ToString
            txtAddress1.Text = mReader.Item("Address1").ToString
            mAddress1 = mReader.Item("Address1").ToString
            txtAddress2.Text = mReader.Item("Address2").ToString
            mAddress2 = mReader.Item("Address2").ToString

            mArea = mReader.Item("Area")
            mCity = mReader.Item("City")

            ' The stored State value is used directly as the combo index, so it must fall within
            ' the items loaded from gState.
            cmbState.SelectedIndex = mReader.Item("State")
            ESPLTBPinCode.Text = mReader.Item("PINCode")
            ' A stored PIN of 0 is shown as a blank box.
            If Trim(ESPLTBPinCode.Text) = "0" Then ESPLTBPinCode.Text = ""

            mType = mReader.Item("Package")
            mSman = CLng(mReader.Item("SMan"))
            mSmanOld = CLng(mReader.Item("SMan"))
            mDealer = mReader.Item("Dealer")
            mDealerOldCode = mReader.Item("Dealer")

            txtPhone.Text = mReader.Item("Telephone").ToString
            txtPhone1.Text = mReader.Item("Telephone1").ToString
            ESPLTBEmail.Text = mReader.Item("Email").ToString

            ESPLTBAbop.Text = Format(mReader.Item("Abop"), "#0.00")
            ' "C" selects index 1, and any other value selects index 0.
            cmbDC.SelectedIndex = IIf(mReader.Item("DC").ToString = "C", 1, 0)

            chkCentral.Checked = IIf(mReader.Item("Central") = True, True, False)

            ESPLTBReference.Text = mReader.Item("Reference").ToString

            dtpRegDate.Value = CDate(mReader.Item("RegDate").ToString)
            ' Formatting to dd-MMM-yyyy and parsing back keeps only the date part. For example, 5
            ' March at 14:30 becomes 5 March at midnight.
            mOldRegDt = CDate(Format(dtpRegDate.Value, "dd-MMM-yyyy"))

            ESPLTBRegAmount.Text = Format(mReader.Item("RegAmount"), "#0.00")
            dtpAMCDate.Value = CDate(mReader.Item("AMCDate").ToString)

            ESPLTBAMCAmount.Text = Format(mReader.Item("AMCAmount"), "#0.00")

            ESPLTBBasicAMC.Text = mReader.Item("BasicAMC")
            ESPLTBNodeAMC.Text = mReader.Item("NodeAMC")

            txtRemarks.Text = mReader.Item("RemarksUser").ToString
            ' When there are no user remarks, the remarks date defaults to the server date. The
            ' name-change block below follows the same pattern.
            If mReader.Item("RemarksUser").ToString = "" Then
                dtpRemarks.Text = gServerDate
            Else
                dtpRemarks.Value = CDate(mReader.Item("RemarksDate").ToString)
            End If

            ' The literal text "#Null" is treated as no name change.
            txtNameChange.Text = IIf(mReader.Item("NameChange").ToString = "#Null", "", mReader.Item("NameChange").ToString)
            If txtNameChange.Text = "" Then
                dtpNameChange.Text = gServerDate
            Else
                dtpNameChange.Value = CDate(mReader.Item("NCDate").ToString)
            End If

            ' SCA "C" selects the cash option, and any other value selects AMC.
            mSc = mReader.Item("SCA").ToString
            If mSc = "C" Then
                rbCash.Checked = True
            Else
                rbAMC.Checked = True
            End If

            chkSQL.Checked = If(mReader.Item("SQL").ToString = "Y", True, False)


            ' LockAutoGen and GLType are read only for AMC customers. For cash customers these
            ' checkboxes are left unchanged.
            If rbAMC.Checked = True Then
                chkAutoGen.Checked = If(mReader.Item("LockAutoGen").ToString = "Y", True, False)

                chkHYrAMC.Checked = If(mReader.Item("GLType").ToString = "Y", True, False)
            End If

            txtInvName.Text = mReader.Item("invname").ToString
            txtInvAddress.Text = mReader.Item("invaddress").ToString
            txtInvAddress1.Text = mReader.Item("invaddress1").ToString
            txtInvAddress2.Text = mReader.Item("invaddress2").ToString
            txtGroupName.Text = mReader.Item("GroupName").ToString
            txtAlias.Text = mReader.Item("AliasName").ToString
            ' "Y" checks ChkInvName, which makes the block after the loop replace the invoice
            ' name.
            If mReader.Item("InvInMain") = "Y" Then
                ChkInvName.Checked = True
            End If
            txtAmcqty.Text = mReader.Item("AMCQty")
            mRemarksMsg = mReader.Item("RemarksMsg")
            txtGSTNo.Text = mReader.Item("GSTNo").ToString
            ' A maxuser value of "#Null" is passed to GetMaxUser as "ONE".
            lblNoOfUsers.Text = GetMaxUser(IIf(mReader.Item("maxuser").ToString = "#Null", "ONE", mReader.Item("maxuser").ToString))
            mCUnit = mReader.Item("cunit")
            txtSQLVersion.Text = mReader.Item("SQLVersion").ToString
            txtDataSep.Text = mReader.Item("DataSepTill").ToString
            txtAMCNarr.Text = mReader.Item("Designation").ToString
            txtExtraServInvRem.Text = mReader.Item("Remarks").ToString
            txtBranch.Text = mReader.Item("Qualification").ToString
            ' Takes the text of PickCategory's result from character 20 onward, trims it and
            ' converts it to a number used as the combo index. If that tail is " 3", index 3 is
            ' selected.
            CmbSupportCat.SelectedIndex = CInt(Val(Trim(Mid(PickCategory(Val(mReader.Item("SysRec"))), 20))))

            chkNoGSTN.Checked = If(mReader.Item("NoGSTIN").ToString = "Y", True, False)
            chkEinvBilling.Checked = If(mReader.Item("EInvBilling").ToString = "Y", True, False)
            ' The GST number can be edited only when the no-GSTIN box is unchecked.
            If chkNoGSTN.Checked = True Then
                txtGSTNo.Enabled = False
            Else
                txtGSTNo.Enabled = True
            End If
            txtAppCity.Text = mReader.Item("Aadhar").ToString

            chkGlobalAPP.Checked = If(mReader.Item("PF").ToString = "Y", True, False)

            ' The app city box is enabled only for global-app customers.
            If chkGlobalAPP.Checked = True Then
                txtAppCity.Enabled = True

            Else
                txtAppCity.Enabled = False

            End If
            txtStaticID.Text = mReader.Item("StaticID").ToString
            txtStaticIP.Text = mReader.Item("StaticIP").ToString

        End While
        mReader.Close()

        ' The invoice name becomes the name of the account whose code is this record's cunit.
        If ChkInvName.Checked = True Then
            gStrSql = "select name from acm where code in (select cunit from acm where code =" & Code & ")"
            mReader = gClsDA.GetRecords(gStrSql)
            While mReader.Read
                txtInvName.Text = mReader.Item("name").ToString
            End While
            mReader.Close()
        End If

        ' Area, city, salesman and dealer lookups are skipped when the code is 0, but the type
        ' lookup always runs.
        If mArea <> 0 Then PickArea(mArea, "", True)
        If mCity <> 0 Then PickCity(mCity, "", True)
        PickType(mType, "", True)
        If mSman <> 0 Then PickSMan(mSman, "", True)
        If mDealer <> 0 Then PickDealer(mDealer, "", True)

        FillContacts()
    End Sub

    Private Sub btnClose1_Click(sender As Object, e As EventArgs) Handles btnClose1.Click
        ' In contact mode ("CN"), add mode or contact edit mode hides the contact panel, and any
        ' other case moves focus to Save. mFlag is then cleared.
        Select Case mFlag
            Case "CN"
                If Mode = "A" Then
                    gpbContact.Visible = False
                    txtPhone.Focus()
                ElseIf mmodecontact = "E" Then
                    gpbContact.Visible = False
                    txtPhone.Focus()
                Else
                    btnSave.Focus()
                End If
                mFlag = ""

        End Select
        ' If the panel is still open, this click only closes it and the form stays open.
        If gpbContact.Visible = True Then
            gpbContact.Visible = False
            txtPhone.Focus()
            Exit Sub
        End If

        ' The search list is refreshed unless its unverified filter is on.
        If frmCustomerSearch.chkunverified.Checked = False Then
            frmCustomerSearch.PickDetails(False)
        End If
        ' Code is reset to 0 so the next load of the form does not reuse this customer.
        Code = 0
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets the entry controls and their backing fields for a new or freshly loaded customer.
    ''' </summary>
    Private Sub ClearForm()


        ESPLTBCode.Text = ""
        txtCustName.Text = ""
        txtAlias.Text = ""
        ESPLTBReference.Text = ""

        txtAddress.Text = ""
        txtAddress1.Text = ""
        txtAddress2.Text = ""

        ESPLTBAreaCode.Text = ""
        ESPLTBAreaName.Text = ""
        ' -1 is passed to PickArea just below, and PickMstDetails later tests mArea against 0.
        mArea = -1
        ESPLTBCityCode.Text = ""
        mCity = 0
        cmbState.Items.AddRange(gState)

        PickArea(mArea, "", True)
        ESPLTBPinCode.Text = ""
        txtPhone.Text = ""
        txtPhone1.Text = ""
        ESPLTBEmail.Text = ""

        ESPLTBAbop.Text = ""
        cmbDC.SelectedIndex = 0

        ESPLTBStatus.Text = "NEW"

        ESPLTBTypeCode.Text = ""
        ESPLTBTypeName.Text = ""
        mType = 0
        ESPLTBSmanCode.Text = "00"

        ESPLTBSmanName.Text = ""
        mSman = 0
        mSmanOld = 0
        mDefDealerCode = 0
        ESPLTBDealerCode.Text = "00"
        ESPLTBDealerName.Text = ""
        mDealer = 0
        mDealerOldCode = 0
        mMainUnitArea = 0
        lblPinCode1.Text = ""
        lblPinCode2.Text = ""

        ' The contact grid is fixed at 16 rows.
        GridContact.RowCount = 16

        ' The AMC date is derived from whatever registration date the picker currently holds.
        dtpAMCDate.Value = SetAMCDate(dtpRegDate.Value)
        ESPLTBRegAmount.Text = "111"


        ESPLTBAMCAmount.Text = ""

    End Sub

End Class
