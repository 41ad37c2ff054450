Imports ESPLComponent.ESPLMsgBox
Imports System.Net.Http
Imports Newtonsoft.Json


Partial Public Class frmLedgerMasterStaff
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets every input to the defaults of a new staff ledger: Debit (index 0, saved as "D"), PF
    ''' and ESI ticked, male, single, and leaves and sequence at "0". The date pickers,
    ''' chkProbation, chkWeekendOff, chkSupervisor, txtStatus, txtPwd and the allowance boxes are
    ''' not touched, so they keep whatever value they already had.
    ''' </summary>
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

    ''' <summary>
    ''' A Mode of "A" opens a blank form; any other Mode loads the existing ledger identified by
    ''' Code.
    ''' </summary>
    Private Sub frmLedgerMasterStaff_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If Mode = "A" Then
            ClearForm()
        Else
            PickMstDetails()
        End If
    End Sub

    ''' <summary>
    ''' Runs every time the form is activated, so the picker's visibility follows whatever txtStatus
    ''' holds at that moment.
    ''' </summary>
    Private Sub frmLedgerMasterStaff_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The leaving-date picker shows only for a staff ledger marked "*".
        DtpLeave.Visible = (Trim(txtStatus.Text) = "*")
    End Sub

    ''' <summary>
    ''' Fills the form from the staff ledger Code, each field from the acm column btnSave writes it to.
    ''' </summary>
    Private Sub PickMstDetails()
        Dim RsTemp As SqlClient.SqlDataReader
        ' Code is passed as a parameter here, while btnSave builds its SQL by concatenation.
        RsTemp = ParamCommand("Select * from acm where slcd = 'GL' and code = @Code", "@Code", Code).ExecuteReader
        ' If no row matches, the form keeps its current contents. If several rows match, the last
        ' row read wins.
        Do While RsTemp.Read()
            txtName.Text = RsTemp("Name").ToString
            txtAltercode.Text = RsTemp("Altercode").ToString
            ' A NULL column gives "" through ToString, and Val turns that into 0. Numeric boxes
            ' therefore show 0 and never blank for missing values.
            txtABOP.Text = Val(RsTemp("Abop").ToString)
            ' Only "C" selects Credit (index 1); anything else, NULL included, selects Debit. This
            ' mirrors how btnSave maps the index back to "D" or "C".
            cmbDC.SelectedIndex = IIf(RsTemp("DC").ToString = "C", 1, 0)
            ' A NULL date leaves the picker at its previous value rather than clearing it.
            If Not IsDBNull(RsTemp("JoinDt")) Then dtpJoinDt.Value = RsTemp("JoinDt")
            If Not IsDBNull(RsTemp("AppDt")) Then dtpAppdt.Value = RsTemp("AppDt")
            If Not IsDBNull(RsTemp("DOB")) Then dtpdobdt.Value = RsTemp("DOB")
            If Not IsDBNull(RsTemp("LeaveDt")) Then DtpLeave.Value = RsTemp("LeaveDt")
            ' The probation check box is stored in the Central column as 1 or 0; NULL reads as
            ' unchecked.
            chkProbation.Checked = Not IsDBNull(RsTemp("Central")) AndAlso CBool(RsTemp("Central"))
            ESPLTBBasic.Text = Val(RsTemp("Basic").ToString)
            txtHRA.Text = Val(RsTemp("HRA").ToString)
            txtCCA.Text = Val(RsTemp("CCA").ToString)
            ESPLTBConveyance.Text = Val(RsTemp("Conveyance").ToString)
            ESPLTBDeduction.Text = Val(RsTemp("Deduction").ToString)
            txtAddress1.Text = RsTemp("Address").ToString
            txtAddress2.Text = RsTemp("Address1").ToString
            txtAddress3.Text = RsTemp("Address2").ToString
            txtPhone1.Text = RsTemp("Telephone").ToString
            txtPhone2.Text = RsTemp("Telephone1").ToString
            txtEmail.Text = RsTemp("EMail").ToString
            ' The column names do not match the boxes: CreditCard holds the fax text and Fax holds
            ' the PAN. btnSave writes them the same way, so change both methods together.
            txtFax.Text = RsTemp("CreditCard").ToString
            txtpan.Text = RsTemp("Fax").ToString
            txtAadhar.Text = RsTemp("Aadhar").ToString
            txtStatus.Text = RsTemp("Status").ToString
            txtRemarks.Text = RsTemp("Remarks").ToString
            txtdesignation.Text = RsTemp("Designation").ToString
            ' Only an exact "Y" ticks the box, so NULL or "N" both leave it clear.
            chkPF.Checked = (RsTemp("PF").ToString = "Y")
            chkESI.Checked = (RsTemp("ESI").ToString = "Y")
            txtFatherName.Text = RsTemp("FatherName").ToString
            ' Each radio pair is set from one column, so exactly one button of the pair ends up
            ' checked. Example: Gender "F" gives female; anything else gives male.
            rbMarried.Checked = (RsTemp("MaritalStatus").ToString = "M")
            rbSingle.Checked = Not rbMarried.Checked
            rbFemale.Checked = (RsTemp("Gender").ToString = "F")
            rbMale.Checked = Not rbFemale.Checked
            ' Further reused columns, matched in btnSave: MaxUser holds the identification mark,
            ' CCCharges the leaves, ChqClearType the sequence and GSTNo the staff password.
            txtIdMark.Text = RsTemp("MaxUser").ToString
            txtLeaves.Text = Val(RsTemp("CCCharges").ToString)
            txtBankName.Text = RsTemp("Bank").ToString
            txtBankBranch.Text = RsTemp("Branch").ToString
            txtBankAcno.Text = RsTemp("BankAcno").ToString
            txtESINo.Text = RsTemp("ESINo").ToString
            txtEPFNo.Text = RsTemp("EPFNo").ToString
            txtTDS.Text = Val(RsTemp("TDS").ToString)
            txtSeq.Text = Val(RsTemp("ChqClearType").ToString)
            txtQual.Text = RsTemp("Qualification").ToString
            txtPwd.Text = RsTemp("GSTNo").ToString
            txtAddonPF.Text = Val(RsTemp("AddonPF").ToString)
            chkWeekendOff.Checked = (RsTemp("WeekendOff").ToString = "Y")
            txtConvDaily.Text = Val(RsTemp("ConvD").ToString)
            txtConvMonthly.Text = Val(RsTemp("ConvM").ToString)
            chkSupervisor.Checked = (RsTemp("Type").ToString = "S")
        Loop
        RsTemp.Close()
        ' Applied again after loading, so the leaving-date picker matches the status just read.
        DtpLeave.Visible = (Trim(txtStatus.Text) = "*")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Refreshes the staff list before closing; Save reaches here through PerformClick.
        frmLedgerSearch.PickDetails()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter moves on like Tab; on the check boxes and radio buttons the arrow keys move like Tab and
    ''' Shift+Tab.
    ''' </summary>
    Private Sub AllCtrlKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkESI.KeyDown, chkPF.KeyDown, chkProbation.KeyDown, cmbDC.KeyDown, dtpAppdt.KeyDown, dtpJoinDt.KeyDown, dtpdobdt.KeyDown, rbFemale.KeyDown, rbMale.KeyDown, rbMarried.KeyDown, rbSingle.KeyDown, txtIdMark.KeyDown
        ' SelectNextControl is called with forward, tab-stop-only, nested and wrap all true, so
        ' Enter on the last control wraps to the first.
        Select Case e.KeyCode
            Case Keys.Return
                e.Handled = True
                SelectNextControl(sender, True, True, True, True)
            Case Keys.Up, Keys.Down
                If TypeOf sender Is CheckBox Or TypeOf sender Is RadioButton Then
                    ' Down moves forward and Up moves back. Suppressing the key press stops a
                    ' radio button's own arrow-key handling from also changing the checked button.
                    SelectNextControl(sender, e.KeyCode = Keys.Down, True, True, True)
                    e.SuppressKeyPress = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Checks the password for clashes, gathers and cleans the inputs, applies the PF/ESI overrides
    ''' and writes one insert or update. It then calls ExecuteBCA with "B" and the statement,
    ''' CheckStatus, and ExecuteBCA with "C", in that order, and finally closes through btnClose.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Dim rsTemp As SqlClient.SqlDataReader
        ' The staff password is stored in GSTNo. A non-blank password must not belong to any other
        ' GL ledger; the current Code is excluded so that re-saving the same staff does not clash
        ' with itself.
        If Trim(txtPwd.Text) <> "" Then
            rsTemp = gClsDA.GetRecords("select * from acm where gstno='" & Replace(Trim(txtPwd.Text), "'", "''") & "' and slcd = 'GL' and code <> " & Code)
            ' On a clash, the holder's name is shown and focus goes back to the password box. The
            ' reader is closed and nothing is saved.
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
        ' Text values have surrounding spaces trimmed and single quotes doubled, because they are
        ' concatenated into the SQL string. PAN, Aadhar, status and identification mark are only
        ' quote-doubled, so their spaces are kept.
        vMName = Replace(Trim(txtName.Text), "'", "''")
        vFatherName = Replace(Trim(txtFatherName.Text), "'", "''")
        vDesignation = Replace(Trim(txtdesignation.Text), "'", "''")
        vRemarks = Replace(Trim(txtRemarks.Text), "'", "''")
        vAltercode = Replace(Trim(txtAltercode.Text), "'", "''")
        vABOP = Val(txtABOP.Text)
        vMTag = IIf(cmbDC.SelectedIndex = 0, "D", "C")
        ' Passing through ToShortDateString drops the time of day. A join date after 31 Mar 2015
        ' replaces the appointment date. Example: joining on 1 Apr 2015 saves AppDt as 1 Apr 2015
        ' whatever dtpAppdt shows; joining on 10 Jan 2014 saves dtpAppdt's date.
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
        ' vAddr4 carries the second phone number and is written to Telephone1.
        vAddr4 = Replace(Trim(txtPhone2.Text), "'", "''")
        vEMail = Replace(Trim(txtEmail.Text), "'", "''")
        vFax = Replace(Trim(txtFax.Text), "'", "''")
        vPan = Replace(txtpan.Text, "'", "''")
        vAadhar = Replace(txtAadhar.Text, "'", "''")
        ' The first character of the trimmed status goes to the mtag column. Example: "*" gives
        ' "*" and a blank status gives "".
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
        ' Val returns a Double and assigning it to an Integer rounds to even, so "12.5" saves as
        ' 12 and "13.5" as 14. The same applies to vAddonPF, vConvD and vConvM.
        Dim vSeq As Integer = Val(txtSeq.Text)
        vQualification = Replace(Trim(txtQual.Text), "'", "''")
        gPassword = Replace(Trim(txtPwd.Text), "'", "''")
        Dim vAddonPF As Integer = Val(txtAddonPF.Text)
        Dim vWeekendOff As String = IIf(chkWeekendOff.Checked = True, "Y", "")
        Dim vConvD As Integer = Val(txtConvDaily.Text)
        Dim vConvM As Integer = Val(txtConvMonthly.Text)
        Dim vType As String = IIf(chkSupervisor.Checked = True, "S", "")
        ' The total is shown in the label and read back from it by Val for the ESI limit test
        ' below.
        lblTotalSal.Text = CalTotalSal()
        If chkPF.Checked = True Then vPF = "Y" Else vPF = "N"
        If chkESI.Checked = True Then vESI = "Y" Else vESI = "N"
        ' When gESILimit is positive it overrides the ESI check box. Example: with a limit of
        ' 21000, a total of 21000 gives "Y" and 21001 gives "N". A limit of 0 or less leaves the
        ' check box in control.
        If gESILimit > 0 Then
            If Val(lblTotalSal.Text) <= gESILimit Then
                vESI = "Y"
            Else
                vESI = "N"
            End If
        End If

        ' A fax box of exactly "#" forces both PF and ESI off. This runs after the limit rule, so
        ' it wins over both the check boxes and the limit.
        If vFax = "#" Then
            vPF = "N"
            vESI = "N"
        End If

        ' A leave date is kept only when the untrimmed status is exactly "*". In every other case
        ' the SQL writes Null for LeaveDt.
        If vStatus = "*" Then
            vLeaveDt = DtpLeave.Value.ToShortDateString
        End If

        ' A "*" status also blanks the alternate code and the password, after the clash check has
        ' already run on the typed password.
        If txtStatus.Text = "*" Then
            vAltercode = ""
            gPassword = ""
        End If

        ' A new code is generated only when mMode is "A"; whether to insert or update is decided
        ' by Mode.
        If mMode = "A" Then Code = GenAcmMaxCode()
        If Mode = "A" Then
            ' slcd 'GL', groupcode 1018, rootcode 1, sysrec 'N' and GLType 'S' are set only here.
            ' Dates are written as text in the current culture's short date format, and probation
            ' is written as 1 or 0 into Central.
            gStrSql = "insert into acm(code,Altercode,name,trimname,slcd,groupcode,rootcode,sysrec,abop,dc,GLType,JoinDt,Central,Basic,Conveyance,Deduction,Address,Address1,Address2,Telephone,Telephone1,EMail,creditcard,fax,aadhar,mtag,status,Leavedt,CCA,HRA,Appdt,Remarks,Designation,DOB,PF,ESI,FatherName,MaritalStatus,Gender,MaxUser,CCCharges,Bank,Branch,BankAcno,ESINo,EPFNo,TDS,ChqClearType,Qualification,GSTNo,AddonPF,WeekendOff,ConvD,ConvM,Type)values(" & Code & ",'" & vAltercode & "','" & vMName & "','" & TrimText(vMName, "") & "','GL',1018,1,'N'," & vABOP & ",'" & vMTag & "','S','" & vJoinDt & "'," & IIf(chkProbation.Checked, 1, 0) & "," & vBasic & "," & vConveyance & "," & vDeduction & ",'" & vAddr1 & "','" & vAddr2 & "','" & vAddr3 & "','" & vTelePhone & "','" & vAddr4 & "','" & vEMail & "','" & vFax & "','" & vPan & "','" & vAadhar & "','" & vJrSFlag & "','" & vStatus & "'," & IIf(vStatus = "*", "'" & vLeaveDt & "'", "Null") & ", " & " " & vCCA & "," & vHRA & ",'" & vAppDt & "','" & vRemarks & "','" & vDesignation & "','" & vDOB & "' " & " ,'" & vPF & "','" & vESI & "','" & vFatherName & "','" & vStaffMTag & "','" & vGender & "','" & vMaxUser & "'," & vLeaves & ",'" & vBankName & "','" & vBankBranch & "','" & vBankAcno & "','" & vESINo & "','" & vEPFNo & "'," & vTDS & "," & vSeq & ",'" & vQualification & "','" & gPassword & "'," & vAddonPF & ",'" & vWeekendOff & "'," & vConvD & "," & vConvM & ",'" & vType & "')"
        Else
            ' The same columns as the insert are written, except code, slcd, groupcode, rootcode,
            ' sysrec and GLType, which keep their inserted values. The WHERE clause limits the
            ' update to the GL ledger with this Code.
            gStrSql = "update acm set Altercode = '" & vAltercode & "',name = '" & vMName & "',trimname = '" & TrimText(vMName, "") & "',abop = " & vABOP & ",dc = '" & vMTag & "',JoinDt = '" & vJoinDt & "',Central = " & IIf(chkProbation.Checked, 1, 0) & ",Basic = " & vBasic & ",Conveyance = " & vConveyance & ",Deduction = " & vDeduction & ",Address = '" & vAddr1 & "',Address1 = '" & vAddr2 & "',Address2 = '" & vAddr3 & "',Telephone = '" & vTelePhone & "',TelePhone1 = '" & vAddr4 & "',EMail = '" & vEMail & "',creditcard = '" & vFax & "',fax = '" & vPan & "',aadhar = '" & vAadhar & "',mtag = '" & vJrSFlag & "',status = '" & vStatus & "',leavedt = " & IIf(vStatus = "*", "'" & vLeaveDt & "'", "Null") & ",CCA = " & vCCA & ",HRA = " & vHRA & ",AppDt = '" & vAppDt & "',Remarks = '" & vRemarks & "',Designation = '" & vDesignation & "', " & " DOB='" & vDOB & "',PF= '" & vPF & "',ESI= '" & vESI & "',FatherName='" & vFatherName & "',MaritalStatus='" & vStaffMTag & "',Gender='" & vGender & "',MaxUser='" & vMaxUser & "',CCCharges=" & vLeaves & " ,Bank='" & vBankName & "',Branch='" & vBankBranch & "',BankAcno='" & vBankAcno & "',ESINo='" & vESINo & "',EPFNo='" & vEPFNo & "',TDS=" & vTDS & ",ChqClearType=" & vSeq & ",Qualification='" & vQualification & "',GSTNo='" & gPassword & "',AddonPF =" & vAddonPF & ",WeekendOff='" & vWeekendOff & "',ConvD =" & vConvD & ",ConvM =" & vConvM & ",Type = '" & vType & "' where slcd = 'GL' and code = " & Code
        End If

        Call ExecuteBCA("B", gStrSql, 0)
        CheckStatus()
        Call ExecuteBCA("C", "", 0)
        ' Closing through PerformClick runs btnClose_Click, which refreshes the search list before
        ' the form closes.
        btnClose.PerformClick()
    End Sub
End Class
