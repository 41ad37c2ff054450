Imports ESPLComponent.ESPLMsgBox
Imports System.Net.Http
Imports Newtonsoft.Json


Partial Public Class frmLedgerMasterStaff
    Inherits System.Windows.Forms.Form

    Private Sub ClearForm()
        txtName.Text = ""
        txtAltercode.Text = ""
        txtRemarks.Text = ""
        txtdesignation.Text = ""
        txtABOP.Text = ""
        cmbDC.SelectedIndex = 0
        chkPF.CheckState = CheckState.Checked
        chkESI.CheckState = CheckState.Checked
        ESPLTBBasic.Text = ""
        ESPLTBConveyance.Text = ""
        ESPLTBDeduction.Text = ""
        txtAddress1.Text = ""
        txtAddress2.Text = ""
        txtAddress3.Text = ""
        txtPhone1.Text = ""
        txtPhone2.Text = ""
        txtEmail.Text = ""
        txtFax.Text = ""
        txtpan.Text = ""
        txtAadhar.Text = ""
        txtHRA.Text = ""
        txtCCA.Text = ""
        txtFatherName.Text = ""
        txtIdMark.Text = ""
        txtLeaves.Text = "0"
        txtBankName.Text = ""
        txtBankBranch.Text = ""
        txtBankAcno.Text = ""
        txtESINo.Text = ""
        txtEPFNo.Text = ""
        txtTDS.Text = ""
        txtSeq.Text = "0"
        txtQual.Text = ""
        rbFemale.Checked = False
        rbMale.Checked = True
        rbSingle.Checked = True
        rbMarried.Checked = False
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Dim rsTemp As SqlClient.SqlDataReader
        If Trim(txtPwd.Text) <> "" Then
            rsTemp = gClsDA.GetRecords("select * from acm where gstno='" & Replace(Trim(txtPwd.Text), "'", "''") & "' and slcd = 'GL' and code <> " & Code)
            If rsTemp.HasRows = True Then
                rsTemp.Read()
                MessageBox.Show("Staff Password already assigned to [" & rsTemp("name") & "]", "Belmevel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtPwd.Focus()
                rsTemp.Close()
                Exit Sub
            End If
            rsTemp.Close()
        End If


        Dim vMName, vFatherName, vDesignation, vRemarks, vAltercode, vAddr1, vAddr2, vAddr3 As String
        Dim vPF, vESI, vAddr4, vTelePhone, vMTag, vStaffMTag, vGender, vMaxUser, vJrSFlag, vFax, vEMail As String
        Dim vPan, vAadhar, vStatus, vQualification As String
        Dim vLeaveDt As Date
        Dim vABOP, vBasic, vConveyance, vDeduction, vCCA, vHRA As Double
        Dim vAppDt, vJoinDt, vDOB As Date
        Dim gPassword As String
        Dim vBankName, vBankBranch, vBankAcno, vESINo, vEPFNo As String
        Dim vTDS As Double
        Dim vLeaves As Double
        vMName = Replace(Trim(txtName.Text), "'", "''")
        vFatherName = Replace(Trim(txtFatherName.Text), "'", "''")
        vDesignation = Replace(Trim(txtdesignation.Text), "'", "''")
        vRemarks = Replace(Trim(txtRemarks.Text), "'", "''")
        vAltercode = Replace(Trim(txtAltercode.Text), "'", "''")
        vABOP = Val(txtABOP.Text)
        vMTag = IIf(cmbDC.SelectedIndex = 0, "D", "C")
        vJoinDt = dtpJoinDt.Value.ToShortDateString
        If CDate(vJoinDt) > "31-Mar-2015" Then
            vAppDt = vJoinDt
        Else
            vAppDt = dtpAppdt.Value.ToShortDateString
        End If
        vDOB = dtpdobdt.Value.ToShortDateString
        vBasic = Val(ESPLTBBasic.Text)
        vHRA = Val(txtHRA.Text)
        vCCA = Val(txtCCA.Text)
        vConveyance = Val(ESPLTBConveyance.Text)
        vDeduction = Val(ESPLTBDeduction.Text)
        vStaffMTag = IIf(rbMarried.Checked = True, "M", "S")
        vGender = IIf(rbMale.Checked = True, "M", "F")
        vAddr1 = Replace(Trim(txtAddress1.Text), "'", "''")
        vAddr2 = Replace(Trim(txtAddress2.Text), "'", "''")
        vAddr3 = Replace(Trim(txtAddress3.Text), "'", "''")
        vTelePhone = Replace(Trim(txtPhone1.Text), "'", "''")
        vAddr4 = Replace(Trim(txtPhone2.Text), "'", "''")
        vEMail = Replace(Trim(txtEmail.Text), "'", "''")
        vFax = Replace(Trim(txtFax.Text), "'", "''")
        vPan = Replace(txtpan.Text, "'", "''")
        vAadhar = Replace(txtAadhar.Text, "'", "''")
        vJrSFlag = Replace(Mid(Trim(txtStatus.Text), 1, 1), "'", "''")
        vStatus = Replace(txtStatus.Text, "'", "''")
        vMaxUser = Replace(txtIdMark.Text, "'", "''")
        vLeaves = Val(txtLeaves.Text)
        vBankName = Replace(Trim(txtBankName.Text), "'", "''")
        vBankBranch = Replace(Trim(txtBankBranch.Text), "'", "''")
        vBankAcno = Replace(Trim(txtBankAcno.Text), "'", "''")
        vESINo = Replace(Trim(txtESINo.Text), "'", "''")
        vEPFNo = Replace(Trim(txtEPFNo.Text), "'", "''")
        vTDS = Val(txtTDS.Text)
        Dim vSeq As Integer = Val(txtSeq.Text)
        vQualification = Replace(Trim(txtQual.Text), "'", "''")
        gPassword = Replace(Trim(txtPwd.Text), "'", "''")
        Dim vAddonPF As Integer = Val(txtAddonPF.Text)
        Dim vWeekendOff As String = IIf(chkWeekendOff.Checked = True, "Y", "")
        Dim vConvD As Integer = Val(txtConvDaily.Text)
        Dim vConvM As Integer = Val(txtConvMonthly.Text)
        Dim vType As String = IIf(chkSupervisor.Checked = True, "S", "")
        lblTotalSal.Text = CalTotalSal()
        If chkPF.Checked = True Then vPF = "Y" Else vPF = "N"
        If chkESI.Checked = True Then vESI = "Y" Else vESI = "N"
        If gESILimit > 0 Then
            If Val(lblTotalSal.Text) <= gESILimit Then
                vESI = "Y"
            Else
                vESI = "N"
            End If
        End If

        If vFax = "#" Then
            vPF = "N"
            vESI = "N"
        End If

        If vStatus = "*" Then
            vLeaveDt = DtpLeave.Value.ToShortDateString
        End If

        If txtStatus.Text = "*" Then
            vAltercode = ""
            gPassword = ""
        End If

        If mMode = "A" Then Code = GenAcmMaxCode()
        If Mode = "A" Then
            gStrSql = "insert into acm(code,Altercode,name,trimname,slcd,groupcode,rootcode,sysrec,abop,dc,GLType,JoinDt,Central,Basic,Conveyance,Deduction,Address,Address1,Address2,Telephone,Telephone1,EMail,creditcard,fax,aadhar,mtag,status,Leavedt,CCA,HRA,Appdt,Remarks,Designation,DOB,PF,ESI,FatherName,MaritalStatus,Gender,MaxUser,CCCharges,Bank,Branch,BankAcno,ESINo,EPFNo,TDS,ChqClearType,Qualification,GSTNo,AddonPF,WeekendOff,ConvD,ConvM,Type)values(" & Code & ",'" & vAltercode & "','" & vMName & "','" & TrimText(vMName, "") & "','GL',1018,1,'N'," & vABOP & ",'" & vMTag & "','S','" & vJoinDt & "'," & IIf(chkProbation.Checked, 1, 0) & "," & vBasic & "," & vConveyance & "," & vDeduction & ",'" & vAddr1 & "','" & vAddr2 & "','" & vAddr3 & "','" & vTelePhone & "','" & vAddr4 & "','" & vEMail & "','" & vFax & "','" & vPan & "','" & vAadhar & "','" & vJrSFlag & "','" & vStatus & "'," & IIf(vStatus = "*", "'" & vLeaveDt & "'", "Null") & ", " & " " & vCCA & "," & vHRA & ",'" & vAppDt & "','" & vRemarks & "','" & vDesignation & "','" & vDOB & "' " & " ,'" & vPF & "','" & vESI & "','" & vFatherName & "','" & vStaffMTag & "','" & vGender & "','" & vMaxUser & "'," & vLeaves & ",'" & vBankName & "','" & vBankBranch & "','" & vBankAcno & "','" & vESINo & "','" & vEPFNo & "'," & vTDS & "," & vSeq & ",'" & vQualification & "','" & gPassword & "'," & vAddonPF & ",'" & vWeekendOff & "'," & vConvD & "," & vConvM & ",'" & vType & "')"
        Else
            gStrSql = "update acm set Altercode = '" & vAltercode & "',name = '" & vMName & "',trimname = '" & TrimText(vMName, "") & "',abop = " & vABOP & ",dc = '" & vMTag & "',JoinDt = '" & vJoinDt & "',Central = " & IIf(chkProbation.Checked, 1, 0) & ",Basic = " & vBasic & ",Conveyance = " & vConveyance & ",Deduction = " & vDeduction & ",Address = '" & vAddr1 & "',Address1 = '" & vAddr2 & "',Address2 = '" & vAddr3 & "',Telephone = '" & vTelePhone & "',TelePhone1 = '" & vAddr4 & "',EMail = '" & vEMail & "',creditcard = '" & vFax & "',fax = '" & vPan & "',aadhar = '" & vAadhar & "',mtag = '" & vJrSFlag & "',status = '" & vStatus & "',leavedt = " & IIf(vStatus = "*", "'" & vLeaveDt & "'", "Null") & ",CCA = " & vCCA & ",HRA = " & vHRA & ",AppDt = '" & vAppDt & "',Remarks = '" & vRemarks & "',Designation = '" & vDesignation & "', " & " DOB='" & vDOB & "',PF= '" & vPF & "',ESI= '" & vESI & "',FatherName='" & vFatherName & "',MaritalStatus='" & vStaffMTag & "',Gender='" & vGender & "',MaxUser='" & vMaxUser & "',CCCharges=" & vLeaves & " ,Bank='" & vBankName & "',Branch='" & vBankBranch & "',BankAcno='" & vBankAcno & "',ESINo='" & vESINo & "',EPFNo='" & vEPFNo & "',TDS=" & vTDS & ",ChqClearType=" & vSeq & ",Qualification='" & vQualification & "',GSTNo='" & gPassword & "',AddonPF =" & vAddonPF & ",WeekendOff='" & vWeekendOff & "',ConvD =" & vConvD & ",ConvM =" & vConvM & ",Type = '" & vType & "' where slcd = 'GL' and code = " & Code
        End If

        Call ExecuteBCA("B", gStrSql, 0)
        CheckStatus()
        Call ExecuteBCA("C", "", 0)
        btnClose.PerformClick()
    End Sub
End Class
