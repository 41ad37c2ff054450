' Looks up the customer master's area, city, type, salesman and dealer from a typed alter code or
' a numeric code. It fills the name boxes and the code fields mArea, mCity, mType, mSman and
' mDealer. On Enter, each lookup box's handler sets mFlag, then does one of three things: it moves
' on when "---" is already resolved, opens a search form and hides this form when the box is
' empty, or calls the matching Pick function. Each TextChanged handler zeroes its code field, so a
' typed code stays 0 until a lookup succeeds. Picking an area also loads its city, and picking a
' salesman also loads its default dealer. The file also saves and reloads the contact grid.
Imports ESPLTextBox
Partial Public Class frmCustomerMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False, by way of Nothing, unless a row is read. Load True suppresses the Tab
    ''' keystroke and the refocus, for calls made while filling the form.
    ''' </summary>
    Private Function PickArea(Optional ByVal LCode As Long = 0, Optional ByVal LAlterCode As String = "", Optional ByVal Load As Boolean = False) As Boolean
        ' LCode 0 matches the trimmed text of the area box with single quotes doubled, so O'K
        ' gives Altercode = 'O''K'. A nonzero LCode such as 5 gives code = 5.
        gStrSql = "Select code,altercode,name,city,PIN1,PIN2 from Area where " & IIf(LCode = 0, " Altercode = '" & Replace(Trim(ESPLTBAreaCode.Text), "'", "''") & "'", " code = " & LCode)
        Dim dtrTemp As SqlClient.SqlDataReader
        PickArea = Nothing
        dtrTemp = gClsDA.GetRecords(gStrSql)
        While dtrTemp.Read
            ' Setting the box text fires ESPLTBAreaCode_TextChanged, which zeroes mArea. That is
            ' why mArea is assigned only after both text assignments.
            ESPLTBAreaCode.Text = dtrTemp.Item("AlterCode").ToString
            ' A blank alter code shows as "---". The Enter handler later treats this as already
            ' picked while mArea is nonzero.
            If Trim(ESPLTBAreaCode.Text) = "" Then ESPLTBAreaCode.Text = "---"
            ESPLTBAreaName.Text = dtrTemp.Item("Name").ToString
            mArea = dtrTemp.Item("Code")
            mCity = dtrTemp.Item("City")
            lblPinCode1.Text = dtrTemp.Item("PIN1")
            lblPinCode2.Text = dtrTemp.Item("PIN2")
            ' The pin box takes PIN1 only in add mode or when it is empty, so an edited customer's
            ' own pin is kept.
            If (Mode = "A" Or ESPLTBPinCode.Text = "") And mArea <> -1 Then ESPLTBPinCode.Text = dtrTemp.Item("PIN1")
            PickArea = True
            If Load = False Then SendKeys.Send("{Tab}")
        End While
        dtrTemp.Close()
        ' mArea still 0 here means no row matched the text typed since the last edit.
        If mArea = 0 Then
            MsgBox("Invalid Area", MsgBoxStyle.Information)
            ESPLTBAreaCode.Clear()
            If Load = False Then ESPLTBAreaCode.Focus()
        End If
        ' Loads the area's city with Load True, so the city lookup neither tabs nor moves focus.
        If mCity <> 0 Then Call PickCity(mCity, "", True)
    End Function

    Private Function PickCity(Optional ByVal LCode As Long = 0, Optional ByVal LName As String = "", Optional ByVal Load As Boolean = False) As Boolean
        Dim dtrTemp As SqlClient.SqlDataReader
        ' Stays 0 when no city row is read, and the state lookup below then runs with code 0.
        Dim mState As Integer = 0
        ' With no code, the city is matched by the typed alter code, with quotes doubled.
        gStrSql = "Select * from city where " & IIf(LCode = 0, " altercode = '" & Replace(Trim(ESPLTBCityCode.Text), "'", "''") & "'", " code = " & LCode)
        dtrTemp = gClsDA.GetRecords(gStrSql)
        While dtrTemp.Read
            ESPLTBCityCode.Text = dtrTemp.Item("Altercode").ToString
            ESPLTBCityName.Text = dtrTemp.Item("Name").ToString
            mCity = dtrTemp.Item("code")
            ' The state code doubles as the combo index, so cmbState's items must be in state-code
            ' order.
            cmbState.SelectedIndex = dtrTemp.Item("State")
            mState = dtrTemp.Item("State")
            ' The city string is filled only in add mode or when blank. A user-edited value
            ' survives an edit-mode lookup.
            If (Mode = "A" Or txtCityStr.Text = "") And mCity <> -1 Then
                If mState = 10 Then ' Delhi
                    txtCityStr.Text = "DELHI"
                Else
                    ' InStr returns 0 when " - " is absent, ignoring case. A name without it is
                    ' copied as is, and one with it takes the area name instead.
                    If InStr(dtrTemp.Item("Name").ToString, " - ", CompareMethod.Text) = 0 Then
                        txtCityStr.Text = dtrTemp.Item("Name").ToString
                    Else
                        txtCityStr.Text = ESPLTBAreaName.Text
                    End If
                End If
            End If
            PickCity = True
            ' Each row read sends one Tab, moving focus past the city box.
            If Load = False Then SendKeys.Send("{Tab}")
        End While
        dtrTemp.Close()
        ' Relies on ESPLTBCityCode_TextChanged having zeroed mCity when the user typed the code.
        If mCity = 0 Then
            MsgBox("Invalid City", MsgBoxStyle.Information)
            ESPLTBCityCode.Clear()
            If Load = False Then ESPLTBCityCode.Focus()
        End If
        ' Runs after the city result whether or not a row matched, and fills lblStateCode from the
        ' state of the last row read.
        dtrTemp = gClsDA.GetRecords("select altercode from state where code=" & mState)
        dtrTemp.Read()
        lblStateCode.Text = dtrTemp.Item("altercode").ToString()
        dtrTemp.Close()
    End Function

    ''' <summary>
    ''' Same pattern as PickArea, using mType and the type code box.
    ''' </summary>
    Private Function PickType(Optional ByVal LCode As Long = 0, Optional ByVal LAlterCode As String = "", Optional ByVal Load As Boolean = False) As Boolean
        gStrSql = "Select code,altercode,name,RegAmount,AMCAmount from Type where " & IIf(LCode = 0, " Altercode = '" & Replace(Trim(ESPLTBTypeCode.Text), "'", "''") & "'", " code = " & LCode)
        Dim dtrTemp As SqlClient.SqlDataReader
        PickType = Nothing
        dtrTemp = gClsDA.GetRecords(gStrSql)
        While dtrTemp.Read
            ESPLTBTypeCode.Text = dtrTemp.Item("AlterCode").ToString
            If Trim(ESPLTBTypeCode.Text) = "" Then ESPLTBTypeCode.Text = "---"
            ESPLTBTypeName.Text = dtrTemp.Item("Name").ToString
            ' Assigned after the text boxes, because their TextChanged handler resets mType.
            mType = dtrTemp.Item("Code")
            PickType = True
            If Load = False Then SendKeys.Send("{Tab}")
        End While
        dtrTemp.Close()
        If mType = 0 Then
            MsgBox("Invalid Type", MsgBoxStyle.Information)
            ESPLTBTypeCode.Clear()
            If Load = False Then ESPLTBTypeCode.Focus()
        End If
    End Function

    Private Function PickSMan(Optional ByVal LCode As Long = 0, Optional ByVal LAlterCode As String = "", Optional ByVal Load As Boolean = False) As Boolean
        ' Rows whose status is '*' are excluded, so such a salesman reads as invalid.
        gStrSql = "Select code,altercode,name,Commision,sqlcomm,DefDealer from SMan where status <> '*' and " & IIf(LCode = 0, " Altercode = '" & Replace(Trim(ESPLTBSmanCode.Text), "'", "''") & "'", " code = " & LCode)
        Dim dtrTemp As SqlClient.SqlDataReader
        PickSMan = Nothing
        dtrTemp = gClsDA.GetRecords(gStrSql)
        While dtrTemp.Read
            ' For users other than MASTER, a salesman with alter code "." shows as "00" with no
            ' name, but its code and commissions are still stored below.
            If gUser <> "MASTER" And dtrTemp.Item("AlterCode").ToString = "." Then
                ESPLTBSmanCode.Text = "00"
                ESPLTBSmanName.Text = ""
            Else
                ESPLTBSmanCode.Text = dtrTemp.Item("AlterCode").ToString
                If Trim(ESPLTBSmanCode.Text) = "" Then ESPLTBSmanCode.Text = "---"
                ESPLTBSmanName.Text = dtrTemp.Item("Name").ToString
            End If
            mSman = dtrTemp.Item("Code")
            ' Format turns the commission into text with two decimals, for example 5 into "5.00",
            ' before it is assigned.
            mSmanCommPer = Format(dtrTemp.Item("Commision"), "#0.00")
            mSmanSqlComm = Format(dtrTemp.Item("SqlComm"), "#0.00")
            ' Callers at Pick and at the salesman Enter handler use this to load the default
            ' dealer when it is nonzero.
            mDefDealerCode = dtrTemp.Item("DefDealer")
            PickSMan = True
            If Load = False Then SendKeys.Send("{Tab}")
        End While
        dtrTemp.Close()
        If mSman = 0 Then
            MsgBox("Invalid SalesMan", MsgBoxStyle.Information)
            ESPLTBSmanCode.Clear()
            If Load = False Then ESPLTBSmanCode.Focus()
        End If
    End Function

    ''' <summary>
    ''' Unlike the other lookups, no Tab is sent. The dealer Enter handler moves focus to btnSave
    ''' itself.
    ''' </summary>
    Private Function PickDealer(Optional ByVal LCode As Long = 0, Optional ByVal LAlterCode As String = "", Optional ByVal Load As Boolean = False) As Boolean
        ' Rows whose status is '*' are excluded, as for salesmen.
        gStrSql = "Select code,altercode,name,Commision from Dealer where status <> '*' and " & IIf(LCode = 0, " Altercode = '" & Replace(Trim(ESPLTBDealerCode.Text), "'", "''") & "'", " code = " & LCode)
        Dim dtrTemp As SqlClient.SqlDataReader
        PickDealer = Nothing
        dtrTemp = gClsDA.GetRecords(gStrSql)
        While dtrTemp.Read
            ESPLTBDealerCode.Text = dtrTemp.Item("AlterCode").ToString
            If Trim(ESPLTBDealerCode.Text) = "" Then ESPLTBDealerCode.Text = "---"
            ESPLTBDealerName.Text = dtrTemp.Item("Name").ToString
            mDealer = dtrTemp.Item("Code")
            mDealerCommPer = Format(dtrTemp.Item("Commision"), "#0.00")
            PickDealer = True
        End While
        dtrTemp.Close()
        If mDealer = 0 Then
            MsgBox("Invalid Dealer", MsgBoxStyle.Information)
            ESPLTBDealerCode.Clear()
            If Load = False Then ESPLTBDealerCode.Focus()
        End If
    End Function

    ''' <summary>
    ''' Public entry that takes a numeric code and runs the lookup named by mFlag, which the last
    ''' Enter handler set. On failure it returns False and puts focus back in that box.
    ''' </summary>
    Public Function Pick(ByVal LCode As Long) As Boolean
        Dim mRetVal As Boolean = False
        Select Case mFlag
            Case "CT"
                mRetVal = PickCity(LCode)
            Case "AR"
                mRetVal = PickArea(LCode)
            Case "TY"
                mRetVal = PickType(LCode)
            Case "SM"
                mRetVal = PickSMan(LCode)
                ' The default dealer is loaded alongside the salesman. Its result does not affect
                ' the return value.
                If Not (mDefDealerCode = 0) Then Call PickDealer(mDefDealerCode)
            Case "DL"
                mRetVal = PickDealer(LCode)
        End Select
        Pick = mRetVal
        ' An mFlag outside the five cases leaves mRetVal False with no focus change.
        If mRetVal = False Then
            Select Case mFlag
                Case "CT"
                    ESPLTBCityCode.Focus()
                Case "AR"
                    ESPLTBAreaCode.Focus()
                Case "TY"
                    ESPLTBTypeCode.Focus()
                Case "SM"
                    ESPLTBSmanCode.Focus()
                Case "DL"
                    ESPLTBDealerCode.Focus()
            End Select
        End If
    End Function

    ''' <summary>
    ''' Puts focus back in the lookup box named by mFlag, or in the customer name box when mFlag
    ''' names no lookup.
    ''' </summary>
    Public Sub Reset()
        Select Case mFlag
            Case "CT"
                ESPLTBCityCode.Focus()
            Case "AR"
                ESPLTBAreaCode.Focus()
            Case "TY"
                ESPLTBTypeCode.Focus()
            Case "SM"
                ESPLTBSmanCode.Focus()
            Case "DL"
                ESPLTBDealerCode.Focus()
            Case Else
                txtCustName.Focus()
        End Select
    End Sub

    Private Sub txtCity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBCityCode.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                mFlag = "CT"
                ' "---" with a nonzero code means a record with a blank alter code is already
                ' resolved, so only focus moves on.
                If Trim(ESPLTBCityCode.Text) = "---" And mCity <> 0 Then
                    SendKeys.Send("{Tab}")
                ElseIf Trim(ESPLTBCityCode.Text) = "" Then
                    ' The search form receives this form as InvokingObject before this form is
                    ' hidden.
                    frmCitySearch.InvokingObject = Me
                    ShowForm(frmCitySearch, Me.MdiParent)
                    Hide()
                Else
                    Call PickCity(, Trim(ESPLTBCityCode.Text))
                End If
        End Select
    End Sub

    Private Sub txtCity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ESPLTBCityCode.TextChanged
        ' Any edit, including one made by PickCity itself, invalidates the code until a lookup
        ' sets it again.
        mCity = 0
    End Sub

    Private Sub ESPLTBAreaCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBAreaCode.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                mFlag = "AR"
                If Trim(ESPLTBAreaCode.Text) = "---" And mArea <> 0 Then
                    SendKeys.Send("{Tab}")
                ElseIf Trim(ESPLTBAreaCode.Text) = "" Then
                    frmAreaSearch.InvokingObject = Me
                    ShowForm(frmAreaSearch, Me.MdiParent)
                    Hide()
                Else
                    Call PickArea(, Trim(ESPLTBAreaCode.Text))
                End If
        End Select
    End Sub

    Private Sub ESPLTBAreaCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ESPLTBAreaCode.TextChanged
        mArea = 0
    End Sub

    Private Sub ESPLTBTypeCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBTypeCode.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                mFlag = "TY"
                If Trim(ESPLTBTypeCode.Text) = "---" And mType <> 0 Then
                    SendKeys.Send("{Tab}")
                ElseIf Trim(ESPLTBTypeCode.Text) = "" Then
                    frmTypeSearch.InvokingObject = Me
                    ShowForm(frmTypeSearch, Me.MdiParent)
                    Hide()
                Else
                    Call PickType(, Trim(ESPLTBTypeCode.Text))
                End If
        End Select
    End Sub

    Private Sub ESPLTBTypeCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ESPLTBTypeCode.TextChanged
        mType = 0
    End Sub

    Private Sub ESPLTBSmanCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBSmanCode.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                mFlag = "SM"
                If Trim(ESPLTBSmanCode.Text) = "---" And mSman <> 0 Then
                    SendKeys.Send("{Tab}")
                    ' Ends the handler right after the Tab, so no dealer cascade runs.
                    Exit Sub
                ElseIf Trim(ESPLTBSmanCode.Text) = "" Then
                    frmSManSearch.InvokingObject = Me
                    ShowForm(frmSManSearch, Me.MdiParent)
                    Hide()
                ElseIf Trim(ESPLTBSmanCode.Text) = "00" Then
                    ESPLTBSmanName.Text = ""
                    mSmanCommPer = 0
                    mSmanSqlComm = 0
                    SendKeys.Send("{Tab}")
                Else
                    Call PickSMan(, Trim(ESPLTBSmanCode.Text))
                    ' Loads the salesman's default dealer, which overwrites the dealer boxes.
                    If Not (mDefDealerCode = 0) Then Call PickDealer(mDefDealerCode)
                End If
        End Select
    End Sub

    Private Sub ESPLTBSmanCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ESPLTBSmanCode.TextChanged
        mSman = 0
    End Sub

    Private Sub ESPLTBDealerCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBDealerCode.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                mFlag = "DL"
                ' An already resolved "---" needs no action beyond the focus move below.
                If Trim(ESPLTBDealerCode.Text) = "---" And mDealer <> 0 Then
                ElseIf Trim(ESPLTBDealerCode.Text) = "" Then
                    frmDealerSearch.InvokingObject = Me
                    ShowForm(frmDealerSearch, Me.MdiParent)
                    Hide()
                ElseIf Trim(ESPLTBDealerCode.Text) = "00" Then
                    ESPLTBDealerName.Text = ""
                    mDealerCommPer = 0
                Else
                    Call PickDealer(, Trim(ESPLTBDealerCode.Text))
                End If
                ' Runs on every Enter path, including after the search form opens and this form
                ' hides.
                btnSave.Focus()
        End Select
    End Sub

    Private Sub ESPLTBDealerCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ESPLTBDealerCode.TextChanged
        mDealer = 0
    End Sub

    Private Sub ESPLTBTIN_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtGSTNo.Validating
        ' Empty text passes. Text of 1 to 10 characters cancels validation and keeps focus, so 10
        ' characters fail and 11 pass.
        If Len(sender.text) > 0 And Len(sender.text) < 11 Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' In add mode, Enter reveals the contact group and starts at its name box. In other modes it
    ''' tabs on, and Tab itself is suppressed.
    ''' </summary>
    Private Sub ESPLTBAddress2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Enter
                If Mode = "A" Then
                    gpbContact.Visible = True
                    txtname.Focus()
                Else
                    SendKeys.Send("{Tab}")
                End If
            Case Keys.Tab
                e.SuppressKeyPress = True
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Replaces every 'CL' contact row for this Code. All old rows are deleted, then the non-blank
    ''' grid rows are inserted in grid order.
    ''' </summary>
    Private Sub SaveContacts()
        Dim X As Integer, Sr As Integer = 1
        Dim mName As String
        Dim mDesg As String
        Dim mMobile As Long
        Dim mDivision As String
        Dim mEmail As String
        gStrSql = "delete from AcmContact where Slcd = 'CL' and Acno = " & Code
        Call ExecuteBCA("", gStrSql, 0)
        ' Grid columns are 0 name, 1 mobile, 2 designation, 3 division and 4 email, matching
        ' FillContacts.
        For X = 0 To GridContact.RowCount - 1
            mName = Trim(GridContact.Item(0, X).Value)
            mDesg = Trim(GridContact.Item(2, X).Value)
            ' Val gives 0 for non-numeric text, so a mobile like "abc" is stored as 0 and counts
            ' as empty.
            mMobile = Val(GridContact.Item(1, X).Value)
            mDivision = Trim(GridContact.Item(3, X).Value)
            mEmail = Trim(GridContact.Item(4, X).Value)
            ' A row is skipped only when all five values are empty or zero. Srlno counts only kept
            ' rows, so filled grid rows 0 and 2 get Srlno 1 and 2.
            If mName <> "" Or mDesg <> "" Or mMobile > 0 Or mDivision <> "" Or mEmail <> "" Then
                gStrSql = "insert into AcmContact(Slcd,Acno,Name,Degn,Mobile,Division,mEmail,Srlno) " & _
                        " values('CL'," & Code & ",'" & Replace(mName, "'", "''") & "','" & Replace(mDesg, "'", "''") & "'," & mMobile & ",'" & Replace(mDivision, "'", "''") & "','" & Replace(mEmail, "'", "''") & "'," & Sr & ")"
                Call ExecuteBCA("", gStrSql, 0)
                Sr = Sr + 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reloads the contacts SaveContacts wrote, in Srlno order, into grid rows from 0 upward.
    ''' </summary>
    Private Sub FillContacts()
        Dim dtrTemp As SqlClient.SqlDataReader
        Dim i As Integer = 0
        gStrSql = "Select * from AcmContact where Slcd = 'CL' and Acno = " & Code & " Order by Srlno"
        dtrTemp = gClsDA.GetRecords(gStrSql)
        While dtrTemp.Read
            GridContact.Item(0, i).Value = dtrTemp.Item("Name").ToString
            GridContact.Item(2, i).Value = dtrTemp.Item("Degn").ToString
            GridContact.Item(1, i).Value = dtrTemp.Item("mobile").ToString
            GridContact.Item(3, i).Value = dtrTemp.Item("Division").ToString
            GridContact.Item(4, i).Value = dtrTemp.Item("mEmail").ToString
            i = i + 1
            ' Keeps one spare row after the loaded ones. With RowCount 3, the second record makes
            ' i equal 2, and RowCount grows to 4.
            If i = (GridContact.RowCount - 1) Then GridContact.RowCount = GridContact.RowCount + 1
        End While
        dtrTemp.Close()
        ' Puts the cursor in the first name cell, which requires the grid to hold at least one
        ' row.
        GridContact.CurrentCell = GridContact.Item(0, 0)
    End Sub

    ''' <summary>
    ''' Enter in any of these boxes jumps straight to btnSave instead of the next field.
    ''' </summary>
    Private Sub ESPLTBAMCAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBReference.KeyDown, ESPLTBAMCAmount.KeyDown, txtSQLVersion.KeyDown, txtDataSep.KeyDown, dtpNameChange.KeyDown, txtAMCNarr.KeyDown, txtExtraServInvRem.KeyDown, txtBranch.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                btnSave.Focus()
        End Select
    End Sub

    Private Sub dtpRegDate_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles dtpRegDate.Validating
        ' Only in add mode is the AMC date recomputed from the registration date, each time that
        ' date is validated.
        If mMode = "A" Then dtpAMCDate.Value = SetAMCDate(dtpRegDate.Value)
    End Sub

End Class
