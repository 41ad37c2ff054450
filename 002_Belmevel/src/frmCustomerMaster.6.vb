Partial Public Class frmCustomerMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the customer (acm, slcd 'CL') with what PickMstDetails reads back, and its contacts
    ''' grid, in one transaction; a new customer takes the next acm code.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim mName As String = Trim(txtCustName.Text)
        Dim AlterCode As String = Trim(ESPLTBCode.Text)
        Dim lAbrvName As String = ""
        Dim lTrimName As String = TrimText(mName, lAbrvName)
        ' TrimText is called with lAbrvName as its second argument, and whatever lAbrvName holds
        ' afterwards is what gets stored in abrvname. It is called before the name check, but
        ' nothing is written until much later, so an empty name still leaves the database
        ' untouched.
        If mName = "" Then MessageBox.Show("Name is mandatory", "Mandatory fields", MessageBoxButtons.OK, MessageBoxIcon.Warning) : txtCustName.Focus() : Exit Sub
        ' PickMstDetails looks the type up on every opening, so a customer is not kept without one.
        If mType = 0 Then MsgBox("Invalid Type", MsgBoxStyle.Information) : ESPLTBTypeCode.Focus() : Exit Sub
        If AlterCode <> "" Then
            ' In add mode, 0 is passed in place of the customer's own code, because no code has
            ' been given yet. In edit mode, the current Code is passed. A True result stops the
            ' save before anything is written.
            If CheckAlterCode(ESPLTBCode, "Acm", IIf(Mode = "A", 0, Code), AlterCode, mName, "CL") Then Exit Sub
        End If
        ' A customer whose city lies in another state than the company's GSTIN is billed IGST.
        If mCity <> 0 Then chkCentral.Checked = (lblStateCode.Text <> Strings.Left(gGSTNo, 2))

        ' lFields and lValues are matched by position: the nth column name becomes parameter @name
        ' and is bound to the nth value. Both lists hold 61 entries, so an addition to one needs
        ' an entry at the same place in the other. Some columns hold other data than their names
        ' suggest. designation, qualification, aadhar and pf carry the AMC narration, the branch,
        ' the app city and the global-app tick, and PickMstDetails reads them back that way.
        Dim lFields() As String = {"altercode", "name", "trimname", "abrvname", "aliasname", "groupname", "status", "inactivedate", "sysrec", "gltype",
            "area", "city", "state", "pincode", "package", "sman", "dealer", "abop", "dc", "central", "address", "address1", "address2",
            "trimadd1", "trimadd2", "trimadd3", "invname", "invaddress", "invaddress1", "invaddress2", "invinmain", "telephone", "telephone1",
            "email", "gstno", "nogstin", "einvbilling", "staticid", "staticip", "reference", "regdate", "regamount", "amcdate", "amcamount",
            "amcqty", "basicamc", "nodeamc", "sql", "sqlversion", "dataseptill", "lockautogen", "sca", "namechange", "ncdate",
            "remarks", "remarksuser", "remarksdate", "designation", "qualification", "aadhar", "pf"}
        ' sysrec takes the text after the last space of the support-category entry, for example
        ' "Gold 3" gives "3"; with no space, InStrRev gives 0 and the whole text is kept.
        ' inactivedate is NULL unless the status is "*", and dataseptill is NULL when its box is 0
        ' or blank. The state is the combo's index, with 0 when nothing is chosen. dc is "C" only
        ' for the second combo entry.
        Dim lValues() As Object = {AlterCode, mName, lTrimName, lAbrvName, Trim(txtAlias.Text), Trim(txtGroupName.Text), Trim(ESPLTBStatus.Text),
            IIf(Trim(ESPLTBStatus.Text) = "*", dtpInactiveDate.Value.Date, DBNull.Value), Trim(Mid(CmbSupportCat.Text, InStrRev(CmbSupportCat.Text, " ") + 1)),
            IIf(chkHYrAMC.Checked, "Y", ""), mArea, mCity, IIf(cmbState.SelectedIndex < 0, 0, cmbState.SelectedIndex), Trim(ESPLTBPinCode.Text),
            mType, mSman, mDealer, CDec(Val(ESPLTBAbop.Text)), IIf(cmbDC.SelectedIndex = 1, "C", "D"), chkCentral.Checked,
            Trim(txtAddress.Text), Trim(txtAddress1.Text), Trim(txtAddress2.Text), TrimText(Trim(txtAddress.Text)), TrimText(Trim(txtAddress1.Text)),
            TrimText(Trim(txtAddress2.Text)), Trim(txtInvName.Text), Trim(txtInvAddress.Text), Trim(txtInvAddress1.Text), Trim(txtInvAddress2.Text),
            IIf(ChkInvName.Checked, "Y", "N"), Trim(txtPhone.Text), Trim(txtPhone1.Text), Trim(ESPLTBEmail.Text), Trim(txtGSTNo.Text),
            IIf(chkNoGSTN.Checked, "Y", "N"), IIf(chkEinvBilling.Checked, "Y", "N"), Trim(txtStaticID.Text), Trim(txtStaticIP.Text),
            Trim(ESPLTBReference.Text), dtpRegDate.Value.Date, CDec(Val(ESPLTBRegAmount.Text)), dtpAMCDate.Value.Date, CDec(Val(ESPLTBAMCAmount.Text)),
            CInt(Val(txtAmcqty.Text)), CDec(Val(ESPLTBBasicAMC.Text)), CDec(Val(ESPLTBNodeAMC.Text)), IIf(chkSQL.Checked, "Y", "N"),
            Trim(txtSQLVersion.Text), IIf(Val(txtDataSep.Text) = 0, DBNull.Value, CInt(Val(txtDataSep.Text))),
            IIf(chkAutoGen.Checked, "Y", "N"), IIf(rbCash.Checked, "C", "A"), Trim(txtNameChange.Text), dtpNameChange.Value.Date,
            Trim(txtExtraServInvRem.Text), Trim(txtRemarks.Text), dtpRemarks.Value.Date, Trim(txtAMCNarr.Text), Trim(txtBranch.Text),
            Trim(txtAppCity.Text), IIf(chkGlobalAPP.Checked, "Y", "N")}

        If Mode = "A" Then
            ' Code is set before the statement runs because the @Code parameter below is bound
            ' from it.
            Code = GenAcmMaxCode()
            gStrSql = "insert into acm(code,slcd," & Join(lFields, ",") & ") values(@Code,'CL',@" & Join(lFields, ",@") & ")"
        Else
            ' This builds "altercode=@altercode,name=@name,..." from the same list, so the insert
            ' and the update write the same columns.
            gStrSql = "update acm set " & String.Join(",", lFields.Select(Function(f) f & "=@" & f)) & " where slcd = 'CL' and code = @Code"
        End If
        ExecuteBCA("B", "", 0)
        ' The column parameters and @Code are passed together as one array. The same statement
        ' text serves both add and edit mode.
        ExecuteBCAWithParams(gStrSql, lFields.Select(Function(f, i) BCAParam("@" & f, lValues(i))).Concat({BCAParam("@Code", Code)}).ToArray())
        SaveContacts()
        ExecuteBCA("C", "", 0)
        ' The contact panel is hidden before closing, so it is not left open over the form.
        gpbContact.Visible = False
        ' Close refreshes the search list.
        btnClose1.PerformClick()
    End Sub

End Class
