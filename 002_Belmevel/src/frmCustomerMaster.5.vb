' Event handlers for a customer master form. Enter, Up and Down keys are turned into Tab and
' Shift+Tab with SendKeys, and text boxes are highlighted while they have focus. A pop-up contact
' panel (gpbContact) edits rows of GridContact: btnAdd or btnEdit, or F9/F3 in the grid, set
' mmodecontact and fill the panel; btnContactSave writes the panel back into a grid row, and
' Cancel hides it. Lookups build SQL in the shared gStrSql and read it through gClsDA.GetRecords,
' closing each reader before returning. AMC dates are rounded to a month start, and ProNewAmc
' checks the entered AMC amount against a per-user formula.
Imports System.Data.SqlClient
Imports Belmevel.GeneralProcedures

Partial Public Class frmCustomerMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one year, moves on a month when the day is past the 20th, then rebuilds the date as the
    ''' 1st of that month through a string that is converted back to Date. For example, 25 Mar 2023
    ''' becomes 25 Mar 2024, then 25 Apr 2024, then 01 Apr 2024; 15 Mar 2023 becomes 01 Mar 2024.
    ''' </summary>
    Private Function SetAMCDate(ByVal LDate As Date) As Date
        LDate = DateAdd(DateInterval.Year, 1, LDate)
        If DateAndTime.Day(LDate) > 20 Then LDate = DateAdd(DateInterval.Month, 1, LDate)
        LDate = "01/" & MonthName(Month(LDate), True) & "/" & Year(LDate)
        Return LDate
    End Function

    Private Sub dtpAMCDate_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles dtpAMCDate.Validating
        ' The year is taken off first because SetAMCDate adds one back, so the net effect only
        ' rounds the picked date. For example, 25 Jun 2024 becomes 01 Jul 2024, and 10 Jun 2024
        ' becomes 01 Jun 2024.
        dtpAMCDate.Value = SetAMCDate(DateAdd(DateInterval.Year, -1, dtpAMCDate.Value))
    End Sub

    ''' <summary>
    ''' Up and Down are suppressed so the picker moves focus instead of changing the date; Enter is
    ''' not suppressed.
    ''' </summary>
    Private Sub dtpAMCDate_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dtpAMCDate.KeyDown, dtpRegDate.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
                e.SuppressKeyPress = True
            Case Keys.Down
                SendKeys.Send("{TAB}")
                e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub btnContactSave_Click(sender As System.Object, e As System.EventArgs) Handles btnContactSave.Click
        Dim i As Integer = 0
        Dim o As Integer
        ' At least one of name or mobile must be filled.
        If txtname.Text = "" And txtmobile.Text = "" Then
            MsgBox("Name or Mobile Is needed")
            txtname.Focus()
            Exit Sub
        End If
        ' A mobile number must be empty or exactly 10 characters; the message itself comes from
        ' txtmobile_Validating.
        If txtmobile.Text.Length <> 10 And txtmobile.Text <> "" Then txtmobile.Focus() : Exit Sub
        If mmodecontact = "A" Then
            ' The row index o only moves forward: it skips rows whose name or mobile is filled.
            ' The chosen row is the first one reached this way with both blank. The scan stops
            ' only on such a row, so the grid must hold a blank row below the filled ones.
            Do While i < 5
                ' Under VB comparison rules a cell holding Nothing compares equal to "", so
                ' never-filled rows count as blank. After the first pass o already sits on a blank
                ' row, so the later passes leave it where it is.
                Do While GridContact(0, o).Value <> "" Or GridContact(1, o).Value <> ""
                    o = o + 1
                Loop
                i = i + 1
            Loop
        Else
            ' Edit mode overwrites whichever grid row is current.
            o = GridContact.CurrentRow.Index
        End If
        GridContact(0, o).Value = txtname.Text
        GridContact(1, o).Value = txtmobile.Text
        GridContact(2, o).Value = txtdesignation.Text
        GridContact(3, o).Value = txtdivison.Text
        GridContact(4, o).Value = txtemail.Text
        ' When Mode is "M" the contacts are saved at once through SaveContacts, between ExecuteBCA
        ' calls with "B" and then "C".
        If Mode = "M" Then
            ExecuteBCA("B", "", 0)
            SaveContacts()
            ExecuteBCA("C", "", 0)
        End If
        gpbContact.Hide()
        txtPhone.Focus()
    End Sub

    Private Sub txtname_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtname.KeyDown, txtdesignation.KeyDown, txtdivison.KeyDown, txtemail.KeyDown, txtCityStr.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
                e.SuppressKeyPress = True
            Case Keys.Down
                SendKeys.Send("{TAB}")
                e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        txtname.Text = ""
        txtmobile.Text = ""
        txtdesignation.Text = ""
        txtdivison.Text = ""
        txtemail.Text = ""
        gpbContact.Show()
        txtname.Focus()
        mmodecontact = "A"
    End Sub

    ''' <summary>
    ''' mmodecontact is set before the click. For F3 it stays "E" even when btnEdit leaves early on
    ''' a blank row.
    ''' </summary>
    Private Sub GridContact_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridContact.KeyDown
        Select Case e.KeyCode
            Case Keys.F9
                mmodecontact = "A"
                btnAdd.PerformClick()
            Case Keys.F3
                mmodecontact = "E"
                btnEdit.PerformClick()
        End Select
    End Sub

    Private Sub ESPLTBCityName_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBAreaName.KeyUp, ESPLTBAreaCode.KeyUp, ESPLTBCityName.KeyUp, cmbState.KeyUp, ESPLTBTypeName.KeyUp, ESPLTBSmanCode.KeyUp, ESPLTBSmanName.KeyUp, ESPLTBDealerCode.KeyUp, ESPLTBDealerName.KeyUp, ESPLTBCityCode.KeyUp
        Select Case e.KeyCode
            Case Keys.F6
                GridContact.Focus()
        End Select
    End Sub

    Private Sub btnEdit_Click(sender As System.Object, e As System.EventArgs) Handles btnEdit.Click
        ' Rows with both name and mobile blank cannot be edited.
        If (GridContact.CurrentRow.Cells(0).Value = "") And (GridContact.CurrentRow.Cells(1).Value = "") Then Exit Sub
        mmodecontact = "E"
        gpbContact.Show()
        txtname.Focus()
        txtname.Text = GridContact.CurrentRow.Cells(0).Value
        txtmobile.Text = GridContact.CurrentRow.Cells(1).Value
        txtdesignation.Text = GridContact.CurrentRow.Cells(2).Value
        txtdivison.Text = GridContact.CurrentRow.Cells(3).Value
        txtemail.Text = GridContact.CurrentRow.Cells(4).Value
    End Sub

    Private Sub Btndelete_Click(sender As System.Object, e As System.EventArgs) Handles Btndelete.Click
        ' DefaultButton2 makes No the default, so pressing Enter does not delete.
        If (MsgBox("Want To Delete...", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "DorreTra") = vbNo) Then
            txtCustName.Focus()
        Else
            ' The row is blanked rather than removed, so the add scan in btnContactSave can reuse
            ' it.
            GridContact.CurrentRow.Cells(0).Value = ""
            GridContact.CurrentRow.Cells(1).Value = ""
            GridContact.CurrentRow.Cells(2).Value = ""
            GridContact.CurrentRow.Cells(3).Value = ""
            GridContact.CurrentRow.Cells(4).Value = ""
        End If
    End Sub

    Private Sub txtname_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtmobile.KeyPress, txtname.KeyPress, txtdesignation.KeyPress, txtdivison.KeyPress, txtemail.KeyPress
        ' Every typed character is upper-cased, including those in mobile and email.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub btnContactCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnContactCancel.Click
        gpbContact.Visible = False
        txtCustName.Focus()
    End Sub

    Private Sub txtmobile_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtmobile.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                btnContactSave.Focus()
        End Select
    End Sub

    Private Sub ESPLTBTypeCode_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBTypeCode.KeyUp
        Select Case e.KeyCode
            Case Keys.F6
                GridContact.Focus()
        End Select
    End Sub

    Private Sub ESPLTBTypeCode_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ESPLTBTypeCode.Validating
        Dim mGroup As SqlClient.SqlDataReader

        ' Quotes in the code are doubled so the text stays inside the SQL string literal.
        gStrSql = "Select sql from type where altercode = '" & Replace(ESPLTBTypeCode.Text, "'", "''") & "'"
        mGroup = gClsDA.GetRecords(gStrSql)
        ' With several matching rows the last one decides. With none, chkSQL keeps its earlier
        ' state but is still disabled below.
        While mGroup.Read
            chkSQL.Checked = (mGroup("SQL").ToString = "Y")
        End While

        mGroup.Close()
        chkSQL.Enabled = False
    End Sub

    Private Sub txtmobile_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtmobile.Validating
        ' An empty mobile is accepted; any other length than 10 shows the message and puts focus
        ' back.
        If txtmobile.Text.Length <> 10 And txtmobile.Text <> "" Then
            MsgBox("Mobile No. Incorrect")
            txtmobile.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs on KeyUp. A status of "*" shows the inactive date picker.
    ''' </summary>
    Private Sub ESPLTBStatus_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBStatus.KeyUp
        If Trim(ESPLTBStatus.Text) = "*" Then
            dtpInactiveDate.Visible = (True)
        Else
            dtpInactiveDate.Visible = (False)
        End If
    End Sub

    Private Sub ChkInvName_Click(sender As Object, e As EventArgs) Handles ChkInvName.Click
        If ChkInvName.Checked = True Then
            ' Finds the "CL" row whose code equals this customer's cunit; Code is appended as a
            ' bare number. The last row read sets both the invoice name and mMainUnitArea.
            gStrSql = "select name,state from acm where slcd='CL' and code in (select cunit from acm where code =" & Code & ")"
            Dim LReader As SqlDataReader = gClsDA.GetRecords(gStrSql)

            Do While LReader.Read
                txtInvName.Text = LReader.Item("name").ToString
                mMainUnitArea = LReader.Item("state")
            Loop
            LReader.Close()
        Else
            ' Unchecking clears the name and sets mMainUnitArea back to 0.
            txtInvName.Text = ""
            mMainUnitArea = 0
        End If
    End Sub

    Private Sub dtpInactiveDate_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dtpInactiveDate.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                btnSave.Focus()
            Case Keys.Up
                SendKeys.Send("+{TAB}")
                e.SuppressKeyPress = True
            Case Keys.Down
                SendKeys.Send("{TAB}")
                e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub txtAddress_GotFocus(sender As Object, e As System.EventArgs) Handles txtRemarks.GotFocus, txtAddress.GotFocus, txtGSTNo.GotFocus, txtPhone.GotFocus, txtAddress2.GotFocus, txtAddress1.GotFocus, txtPhone1.GotFocus, txtAlias.GotFocus, txtAmcqty.GotFocus, txtCustName.GotFocus
        ' sender is late-bound, so only controls that have SelectAll and BackColor can be wired
        ' here. The LostFocus handler restores LightCyan.
        sender.SelectAll()
        sender.BackColor = Color.LemonChiffon
    End Sub

    Private Sub txtRemarks_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtRemarks.KeyDown
        If e.KeyCode = Keys.Enter Then dtpRemarks.Focus()
    End Sub

    Private Sub txtAddress_LostFocus(sender As Object, e As System.EventArgs) Handles txtRemarks.LostFocus, txtGSTNo.LostFocus, txtPhone.LostFocus, txtAddress2.LostFocus, txtAddress1.LostFocus, txtAddress.LostFocus, txtPhone1.LostFocus, txtAlias.LostFocus, txtAmcqty.LostFocus, txtCustName.LostFocus
        sender.BackColor = Color.LightCyan
    End Sub

    Private Sub txtAddress_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCustName.KeyDown, txtAddress.KeyDown, txtAddress1.KeyDown, txtAddress2.KeyDown, txtPhone.KeyDown, txtPhone1.KeyDown, txtAlias.KeyDown, txtAmcqty.KeyDown, txtGroupName.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If mMode = "A" Then
                    ' In add mode, Enter on the last address line opens the contact panel instead
                    ' of tabbing on.
                    If sender.name = "txtAddress2" Then
                        btnAdd.PerformClick()
                        Exit Select
                    End If
                End If
                If sender.name = "txtGroupName" Then
                    btnSave.Focus()
                Else
                    SendKeys.Send("{tab}")
                End If
            Case Keys.Up
                If sender.Name = "txtAddress" Then
                    ' Moving up from txtAddress re-enables txtCustName for MASTER, or for
                    ' SUPERVISOR only when the area code is #NA or #OS. Only MASTER also gets
                    ' ESPLTBCode back.
                    If ((gUser = "SUPERVISOR") And (ESPLTBAreaCode.Text = "#NA" Or ESPLTBAreaCode.Text = "#OS")) Or gUser = "MASTER" Then txtCustName.Enabled = True
                    If gUser = "MASTER" Then ESPLTBCode.Enabled = True
                    ' Other users stay on txtAddress, because Exit Select skips the Shift+Tab
                    ' below.
                    If gUser <> "MASTER" Then
                        e.Handled = False
                        Exit Select
                    End If
                ElseIf sender.Name = "txtPhone" Then
                    ' The address boxes are enabled before Shift+Tab, since tabbing skips disabled
                    ' controls.
                    txtAddress.Enabled = True
                    txtAddress1.Enabled = True
                    txtAddress2.Enabled = True
                End If
                SendKeys.Send("+{tab}")
        End Select
    End Sub

    Private Sub dtpRemarks_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dtpRemarks.KeyDown
        If e.KeyCode = Keys.Enter Then
            lblDay.Visible = True
            ' Shows the weekday name of the chosen date. If CheckHoliday returns True, focus stays
            ' on the picker.
            lblDay.Text = WeekdayName(Weekday(dtpRemarks.Value), False, FirstDayOfWeek.Sunday)
            If CheckHoliday(dtpRemarks.Value, True) = True Then Exit Sub
            SendKeys.Send("{tab}")
        End If
    End Sub

    Private Sub txtAmcqty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAmcqty.KeyPress
        ' Only digits and control keys such as Backspace reach the box.
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtGSTNo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtGSTNo.KeyDown, txtAppCity.KeyDown, txtStaticID.KeyDown, txtStaticIP.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")
    End Sub

    ''' <summary>
    ''' Index 0 is a blank entry, so "no category" can be selected.
    ''' </summary>
    Private Sub FillCategoryCmb()
        Dim LReader As SqlDataReader
        CmbSupportCat.Items.Clear()
        CmbSupportCat.Items.Add("")
        gStrSql = "select * from SupportCat "
        LReader = gClsDA.GetRecords(gStrSql)
        Do While LReader.Read
            ' Each entry is the name followed by 25 spaces and cut to 40 characters, then the
            ' code. A 20-character name is cut to 40 with the code at column 41. A 10-character
            ' name gives only 35 characters, so the code starts at column 36.
            CmbSupportCat.Items.Add(Microsoft.VisualBasic.Left(LReader("name").ToString & Space(25), 40) & LReader("code").ToString)
        Loop
        LReader.Close()
        CmbSupportCat.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds the same text as FillCategoryCmb so the result can match a combo entry. Returns ""
    ''' when no row has that code.
    ''' </summary>
    Private Function PickCategory(ByVal lcode As Integer) As String
        Dim LReader As SqlDataReader
        gStrSql = "select * from SupportCat where code=" & lcode
        LReader = gClsDA.GetRecords(gStrSql)
        If LReader.HasRows = True Then
            LReader.Read()
            PickCategory = Microsoft.VisualBasic.Left(LReader("name").ToString & Space(25), 40) & LReader("code").ToString
        Else
            PickCategory = ""
        End If
        LReader.Close()
    End Function

    Private Sub chkNoGSTN_CheckedChanged(sender As Object, e As EventArgs) Handles chkNoGSTN.CheckedChanged
        ' With "no GSTN" ticked the GST number box is locked.
        If chkNoGSTN.Checked = True Then
            txtGSTNo.Enabled = False
        Else
            txtGSTNo.Enabled = True
        End If
    End Sub

    Private Sub chkGlobalAPP_CheckedChanged(sender As Object, e As EventArgs) Handles chkGlobalAPP.CheckedChanged
        ' The app city box is usable only when the global app option is ticked, and it receives
        ' focus when ticked.
        If chkGlobalAPP.Checked = True Then
            txtAppCity.Enabled = True
            txtAppCity.Focus()
        Else
            txtAppCity.Enabled = False
        End If
    End Sub

    Private Sub txtNameChange_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNameChange.KeyDown
        If e.KeyCode = Keys.Enter Then dtpNameChange.Focus()
    End Sub

    Private Sub ESPLTBBasicAMC_KeyDown(sender As Object, e As KeyEventArgs) Handles ESPLTBBasicAMC.KeyDown
        If e.KeyCode = Keys.Enter Then ESPLTBNodeAMC.Focus()
    End Sub

    Private Sub ESPLTBNodeAMC_KeyDown(sender As Object, e As KeyEventArgs) Handles ESPLTBNodeAMC.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Recalculates before moving on so the colour check reflects the node rate just
                ' entered.
                ProNewAmc()
                ESPLTBAMCAmount.Focus()
        End Select
    End Sub

    Private Sub ProNewAmc()
        ' Basic rate plus the node rate for each user beyond the first. For example, basic 5000, 3
        ' users and node 1000 give 5000 + 2 × 1000 = 7000. With 1 user the result is the basic
        ' rate. Val turns non-numeric text into 0.
        lblNewAMC.Text = Val(ESPLTBBasicAMC.Text) + ((Val(lblNoOfUsers.Text) - 1) * Val(ESPLTBNodeAMC.Text))
        ' Green when the entered AMC amount matches the computed one, red otherwise.
        If Val(ESPLTBAMCAmount.Text) = Val(lblNewAMC.Text) Then
            lblNewAMC.ForeColor = Color.Green
        Else
            lblNewAMC.ForeColor = Color.Red
        End If
    End Sub
End Class
