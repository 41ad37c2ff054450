Imports System.Data.SqlClient
''' <summary>
''' Add/edit screen for one SMan row (salesman). Set Mode ("A" adds; anything else edits) and Code
''' before the form loads.
''' </summary>
Public Class frmSManMaster
    Dim mMode As String
    Dim mCode As Long
    Public Property Mode() As String
        Get
            Mode = mMode
        End Get
        Set(ByVal Value As String)
            mMode = Value
        End Set
    End Property
    Public Property Code() As Long
        Get
            Code = mCode
        End Get
        Set(ByVal Value As Long)
            mCode = Value
        End Set
    End Property

    ''' <summary>
    ''' Load runs once when the form is shown, so Mode and Code must already be set; with Mode "A"
    ''' the controls are emptied, and in any other mode they are filled from the stored row.
    ''' </summary>
    Private Sub frmSManMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Mode = "A" Then
            ClearForm()
        Else
            PickMstDetails()
        End If
    End Sub

    ''' <summary>
    ''' Fills the controls from the SMan row whose code equals Code. If no row matches, the loop
    ''' body never runs and the controls keep whatever text they had.
    ''' </summary>
    Private Sub PickMstDetails()
        Dim RsTemp As SqlDataReader
        gStrSql = "Select * from SMan where code = " & Code
        RsTemp = gClsDA.GetRecords(gStrSql)
        Do While RsTemp.Read()
            ESPLTBAltercode.Text = RsTemp.Item("Altercode").ToString
            ESPLTBName.Text = RsTemp.Item("Name").ToString
            ESPLTBStatus.Text = RsTemp.Item("Status").ToString
            ' A zero AcmCode is shown as a blank box, and btnSave_Click writes a blank box back as
            ' 0 through CInt(Val(...)). For example, "0" or an empty value displays as "" and
            ' saves as 0.
            ESPLTBAcmCode.Text = IIf(Val(RsTemp.Item("AcmCode").ToString) = 0, "", RsTemp.Item("AcmCode").ToString)
            ' Commision and SqlComm are shown with two decimals, so a stored value of 7.5 appears
            ' as "7.50". This matches the format applied by their Validating handlers.
            ESPLTBCommision.Text = Format(Val(RsTemp.Item("Commision").ToString), "#0.00")
            ESPLTBSqlComm.Text = Format(Val(RsTemp.Item("SqlComm").ToString), "#0.00")
            ESPLTBDefDealer.Text = IIf(Val(RsTemp.Item("DefDealer").ToString) = 0, "", RsTemp.Item("DefDealer").ToString)
            ESPLTBStaffType.Text = RsTemp.Item("StaffType").ToString
            ESPLTBAddress.Text = RsTemp.Item("Address").ToString
            ESPLTBAddress1.Text = RsTemp.Item("Address1").ToString
            ESPLTBAddress2.Text = RsTemp.Item("Address2").ToString
            ESPLTBPhone.Text = RsTemp.Item("Phone").ToString
            ESPLTBMobile.Text = RsTemp.Item("Mobile").ToString
            ESPLTBMobile1.Text = RsTemp.Item("Mobile1").ToString
            ESPLTBEmail.Text = RsTemp.Item("Email").ToString
            ESPLTBDesignation.Text = RsTemp.Item("Designation").ToString
            ' DOB and DOA are only shown when Val gives a positive number, so 0 appears blank.
            ' MOB/YOB and MOA/YOA are copied as text without this test.
            ESPLTBDOB.Text = IIf(Val(RsTemp.Item("DOB").ToString) > 0, RsTemp.Item("DOB").ToString, "")
            ESPLTBMOB.Text = RsTemp.Item("MOB").ToString
            ESPLTBYOB.Text = RsTemp.Item("YOB").ToString
            ESPLTBDOA.Text = IIf(Val(RsTemp.Item("DOA").ToString) > 0, RsTemp.Item("DOA").ToString, "")
            ESPLTBMOA.Text = RsTemp.Item("MOA").ToString
            ESPLTBYOA.Text = RsTemp.Item("YOA").ToString
            ' The box is ticked only for an exact "Y". Save writes back "Y" or "N", so any other
            ' stored value comes back as "N" after the next save.
            chkTds.Checked = (RsTemp.Item("Tds").ToString = "Y")
        Loop
        ' The reader is closed after the loop, whether or not a row was read.
        RsTemp.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Refreshes the search list before closing; Save reaches here through PerformClick.
        frmSManSearch.PickDetails()
        ' Close runs after the search list refresh, so the list already reflects the saved row
        ' when this form goes away.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Gives add mode a blank screen. This covers every entry box that PickMstDetails fills, plus
    ''' the Tds box.
    ''' </summary>
    Private Sub ClearForm()
        ESPLTBAltercode.Text = ""
        ESPLTBName.Text = ""
        ESPLTBStatus.Text = ""
        ESPLTBAcmCode.Text = ""
        ESPLTBCommision.Text = ""
        ESPLTBSqlComm.Text = ""
        ESPLTBDefDealer.Text = ""
        ESPLTBStaffType.Text = ""
        ESPLTBAddress.Text = ""
        ESPLTBAddress1.Text = ""
        ESPLTBAddress2.Text = ""
        ESPLTBPhone.Text = ""
        ESPLTBMobile.Text = ""
        ESPLTBMobile1.Text = ""
        ESPLTBEmail.Text = ""
        ESPLTBDesignation.Text = ""
        ESPLTBDOB.Text = ""
        ESPLTBMOB.Text = ""
        ESPLTBYOB.Text = ""
        ESPLTBDOA.Text = ""
        ESPLTBMOA.Text = ""
        ESPLTBYOA.Text = ""
        chkTds.Checked = False
    End Sub

    ''' <summary>
    ''' Val reads only the leading numeric part of the text, so "12abc" becomes "12.00" and
    ''' non-numeric text becomes "0.00". e.Cancel is never set, so focus always leaves the box.
    ''' </summary>
    Private Sub ESPLTBCommision_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ESPLTBCommision.Validating
        ESPLTBCommision.Text = Format(Val(ESPLTBCommision.Text), "#0.00")
    End Sub

    Private Sub ESPLTBSqlComm_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ESPLTBSqlComm.Validating
        ESPLTBSqlComm.Text = Format(Val(ESPLTBSqlComm.Text), "#0.00")
    End Sub

    ''' <summary>
    ''' Save runs as a fixed sequence: check the mandatory fields, choose insert or update by Mode,
    ''' write all fields as parameters, then close through btnClose. Any exit before that last step
    ''' leaves the form open.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim AlterCode As String = Trim(ESPLTBAltercode.Text)
        Dim mName As String = Trim(ESPLTBName.Text)
        ' An empty alter code only moves focus to its box and shows no message.
        If AlterCode = "" Then ESPLTBAltercode.Focus() : Exit Sub
        If mName = "" Then MessageBox.Show("Name is mandatory", "Mandatory fields", MessageBoxButtons.OK, MessageBoxIcon.Warning) : ESPLTBName.Focus() : Exit Sub
        ' CheckAlterCode gets the table name, 0 while adding or the row's Code while editing, and
        ' the trimmed code and name. A True result stops the save.
        If CheckAlterCode(ESPLTBAltercode, "SMan", IIf(Mode = "A", 0, Code), AlterCode, mName) Then Exit Sub
        If Mode = "A" Then
            ' The new code is one more than the largest code in SMan; for example, a maximum of 41
            ' gives 42. Code is set here, so it is stored in the insert text and keeps the new
            ' value for the rest of the save.
            Code = gClsDA.GetRecordsScalar("Select max(code) from SMan") + 1
            gStrSql = "insert into SMan(code,Altercode,Name,TrimName,Status,AcmCode,Commision,SqlComm,DefDealer,StaffType,Address,Address1,Address2,Phone," &
                      "Mobile,Mobile1,Email,Designation,DOB,MOB,YOB,DOA,MOA,YOA,Tds) " &
                      "values(" & Code & ",@Altercode,@Name,@TrimName,@Status,@AcmCode,@Commision,@SqlComm,@DefDealer,@StaffType,@Address,@Address1,@Address2,@Phone," &
                      "@Mobile,@Mobile1,@Email,@Designation,@DOB,@MOB,@YOB,@DOA,@MOA,@YOA,@Tds)"
        Else
            ' The update is keyed by the Code set before Load; the alter code itself can change
            ' here.
            gStrSql = "update SMan set Altercode=@Altercode,Name=@Name,TrimName=@TrimName,Status=@Status,AcmCode=@AcmCode,Commision=@Commision,SqlComm=@SqlComm,DefDealer=@DefDealer," &
                      "StaffType=@StaffType,Address=@Address,Address1=@Address1,Address2=@Address2,Phone=@Phone,Mobile=@Mobile,Mobile1=@Mobile1,Email=@Email," &
                      "Designation=@Designation,DOB=@DOB,MOB=@MOB,YOB=@YOB,DOA=@DOA,MOA=@MOA,YOA=@YOA,Tds=@Tds where code = " & Code
        End If
        ' The parameterised write is placed between ExecuteBCA calls with "B" and "C", in that
        ' order.
        ExecuteBCA("B", "", 0)
        ' Numeric boxes go through Val before CInt or CDec, so blank or non-numeric text is stored
        ' as 0 rather than raising an error. TrimName is derived from the name by TrimText.
        ExecuteBCAWithParams(gStrSql, BCAParam("@Altercode", AlterCode), BCAParam("@Name", mName),
                             BCAParam("@TrimName", TrimText(mName, "")),
                             BCAParam("@Status", Trim(ESPLTBStatus.Text)),
                             BCAParam("@AcmCode", CInt(Val(ESPLTBAcmCode.Text))),
                             BCAParam("@Commision", CDec(Val(ESPLTBCommision.Text))),
                             BCAParam("@SqlComm", CDec(Val(ESPLTBSqlComm.Text))),
                             BCAParam("@DefDealer", CInt(Val(ESPLTBDefDealer.Text))),
                             BCAParam("@StaffType", Trim(ESPLTBStaffType.Text)),
                             BCAParam("@Address", Trim(ESPLTBAddress.Text)),
                             BCAParam("@Address1", Trim(ESPLTBAddress1.Text)),
                             BCAParam("@Address2", Trim(ESPLTBAddress2.Text)),
                             BCAParam("@Phone", Trim(ESPLTBPhone.Text)),
                             BCAParam("@Mobile", Trim(ESPLTBMobile.Text)),
                             BCAParam("@Mobile1", Trim(ESPLTBMobile1.Text)),
                             BCAParam("@Email", Trim(ESPLTBEmail.Text)),
                             BCAParam("@Designation", Trim(ESPLTBDesignation.Text)),
                             BCAParam("@DOB", CInt(Val(ESPLTBDOB.Text))), BCAParam("@MOB", Trim(ESPLTBMOB.Text)),
                             BCAParam("@YOB", Trim(ESPLTBYOB.Text)), BCAParam("@DOA", CInt(Val(ESPLTBDOA.Text))),
                             BCAParam("@MOA", Trim(ESPLTBMOA.Text)), BCAParam("@YOA", Trim(ESPLTBYOA.Text)),
                             BCAParam("@Tds", IIf(chkTds.Checked, "Y", "N")))
        ExecuteBCA("C", "", 0)
        ' PerformClick runs btnClose_Click, which refreshes frmSManSearch and closes this form.
        btnClose.PerformClick()
    End Sub
End Class
