' Shows a searchable list of ledger accounts from the acm table and lets the user pick, add, edit,
' delete or open one. Each change to txtSearch runs PickDetails, which rebuilds the grid from a
' query shaped by Slcd, GLType, mTB and Criteria; moving or clicking a row runs PickMstDetails,
' which fills the detail labels for the code in column 2. GLType must be set before Slcd, because
' the Slcd setter reads it for the caption and to turn on mTB. When InvokingObject is set, Enter
' hands the chosen code back to that form through Pick and closes this one. mCurrRow and the
' global gLedgerSearchRefresh flag keep the selected row and trigger a reload when the form is
' reactivated.
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataGridView
Public Class frmLedgerSearch
    ''' <summary>
    ''' Holds the invoking form; Show, Reset and Pick are late-bound calls on it.
    ''' </summary>
    Private mFrm As Object
    Private mGLType, mSlcd, mCriteria As String
    ''' <summary>
    ''' mInvoked is set only by the InvokingObject setter. mTB is set by the Slcd setter for "TB",
    ''' and for "PA" with GLType "T", and again by PickDetails in that same PA case.
    ''' </summary>
    Private mInvoked, mTB As Boolean
    ''' <summary>
    ''' Row chosen before another form was opened, so Activated and PickDetails can reselect it;
    ''' both clamp it to the last grid row.
    ''' </summary>
    Private mCurrRow As Integer
    Private mGroupcode As Int32
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' When opened by another form, closing shows and resets that form instead of handing a
        ' code back.
        If mInvoked Then mFrm.Show() : mFrm.Reset()
        Me.Close()

    End Sub
    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        ' Errors are skipped and the next statement runs, so keys pressed over an empty grid or
        ' one with no current row do nothing instead of failing.
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.F3
                btnEdit.PerformClick()
            Case Keys.F9
                btnAdd.PerformClick()
            Case Keys.F10
                e.SuppressKeyPress = True
                btnLedger.PerformClick()
            Case Keys.Up
                ' The search box keeps focus, so arrow keys move the grid selection by hand and
                ' then refresh the detail labels.
                If Grid.CurrentRow.Index > 0 Then Grid.CurrentCell = Grid(0, Grid.CurrentRow.Index - 1)
                PickMstDetails()
            Case Keys.Down
                If Grid.CurrentRow.Index < Grid.RowCount - 1 Then Grid.CurrentCell = Grid(0, Grid.CurrentRow.Index + 1)
                PickMstDetails()
            Case Keys.Home
                ' Setting "A" first makes sure the next assignment really changes the text, so
                ' TextChanged fires and PickDetails reloads the full list even when the box is
                ' already empty.
                If txtSearch.Text = "" Then txtSearch.Text = "A"
                txtSearch.Text = ""
            Case Keys.Enter
                If mInvoked Then
                    mFrm.Show()
                    ' Column 2 holds the account code; Val turns it into a number for the caller.
                    mFrm.Pick(Val(Grid.CurrentRow.Cells(2).Value.ToString))
                    Me.Close()
                End If
            Case Keys.PageUp
                Grid.CurrentCell = Grid(0, 0)
            Case Keys.PageDown
                ' Jumps only when on the first row; row 32 always exists because PickDetails keeps
                ' at least 45 rows.
                If Grid.CurrentCell.RowIndex = 0 Then Grid.CurrentCell = Grid(0, 32)
            Case Keys.F11
                btnNoteBook.PerformClick()
        End Select

    End Sub

    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Typed characters are upper-cased before they reach the box.
        e.KeyChar = UCase(e.KeyChar)
    End Sub
    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged

        PickDetails()
    End Sub

    Private Sub frmLedgerSearch_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Reselects the remembered row, clamped to the last row, in column 1.
        Grid.CurrentCell = Grid(1, Math.Min(mCurrRow, Grid.RowCount - 1))
        If mSlcd = "PA" Then lblPersonal.Visible = True Else lblPersonal.Visible = False
        ' The global flag asks for a reload; the row index is saved first and restored afterwards
        ' because PickDetails moves the selection.
        If gLedgerSearchRefresh Then
            Dim lRow As Integer = Grid.CurrentRow.Index
            Call PickDetails()
            Grid.CurrentCell = Grid(0, lRow)
            gLedgerSearchRefresh = False
        End If
        txtSearch.Focus()
    End Sub

    Private Sub frmLedgerSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Editing buttons stay enabled only when gUser is "MASTER" and GLType is not empty; either
        ' failing condition disables them.
        If gUser <> "MASTER" Or GLType = "" Then
            btnAdd.Enabled = False
            btnEdit.Enabled = False
            btnDelete.Enabled = False
            btnOtherDet.Visible = False
            btnNoteBook.Visible = False
        End If
        gLedgerSearchRefresh = False
        Call ClearLabels()
        ' Balances are updated through UpdateClosingBal before the first listing.
        Call UpdateClosingBal(mSlcd, mGLType, 0)
        PickDetails()
    End Sub
    Public Sub PickDetails()
        Dim lRec As SqlDataReader
        Dim i As Integer = 0
        Dim lDC As String = ""
        Dim lOBDC As String = ""
        Dim lStatus As String
        ' Setting 0 clears old rows and their colours; 45 blank rows then fill the view even when
        ' few records match.
        Grid.RowCount = 0
        Grid.RowCount = 45
        Dim lSearch As String = Trim(txtSearch.Text)
        Dim lSearch1 As String
        ' Builds a LIKE pattern from the trimmed text. "AB CD" gives "%AB% CD%"; "ABC" has no
        ' space and gives "% ABC%", which matches a word starting with ABC after a space. Names
        ' that start with the text are matched by the trimname test further down.
        If lSearch.Contains(" ") Then lSearch1 = "%" Else lSearch1 = "% "
        lSearch1 = lSearch1 + Replace(lSearch, " ", "% ") + "%"
        ' Sums the closing balances of system records whose names start with "#"; the total and
        ' its caption are shown only when that sum is not zero.
        If mSlcd = "PA" And GLType = "T" Then
            mTB = True

            gStrSql = "select isnull(sum(convert(decimal(18,2),ClosingBal)),0) as ClosingBal from acm where slcd = 'PA' and GLType = 'T' and sysrec = 'T' and Name like  '#%'"
            lRec = gClsDA.GetRecords(gStrSql)
            lRec.Read()
            If lRec("ClosingBal") <> 0 Then
                lblTot.Visible = True
                Label20.Visible = True
                lblTot.Text = Format(lRec("ClosingBal"), "#,##0")
            End If
            lRec.Close()
        End If
        ' Picks the base query. For "PA" the choice depends on whether only GLType "T" rows or all
        ' other rows are wanted; otherwise GLType narrows the query only when it is set.
        If mSlcd = "PA" Then
            If mTB Then
                gStrSql = "Select gltype,name,Closingbal,code,1 as Rec,abop,Status,Dc,groupcode from acm where slcd = '" + Slcd + "' and GLType = 'T'"
            Else
                gStrSql = "Select gltype,name,Closingbal,code,1 as Rec,abop,Status,Dc,groupcode from acm where slcd = '" + Slcd + "' and GLType <> 'T'"
            End If
        Else
            gStrSql = "Select gltype,name,Closingbal,code,1 as Rec,abop,Status,Dc,groupcode from acm where slcd = '" + Slcd + "'" &
                                                                                                            IIf(GLType = "", "", " and GLType = '" & GLType & "'")
        End If

        ' Extra filters, and mCriteria, are applied only when GLType is set. mCriteria is appended
        ' right after the sysrec condition, so it has to bring its own leading AND. Non-TB lists
        ' also leave out the four listed negative codes.
        If mTB And GLType <> "" Then
            gStrSql = gStrSql + " and sysrec = 'T' " + mCriteria
        ElseIf Not mTB And GLType <> "" Then
            gStrSql = gStrSql + " and sysrec <> 'T' and not code in (-500,-300,-201,-200) " + mCriteria
        End If
        If Trim(txtSearch.Text) <> "" Then
            ' A row matches on the name pattern, a trimname prefix, or an exact code. Val of
            ' non-numeric text is 0, so that part then compares code with 0.
            gStrSql = gStrSql + " and (name like '" + Replace(lSearch1, "'", "''") + "' or trimname like '" + Replace(lSearch, "'", "''") + "%' or Code =" & Val(txtSearch.Text)
            gStrSql = gStrSql + ")"
        End If
        ' Rows whose trimname starts with the typed text come first, then active rows before
        ' status "*" rows, then rows by name.
        gStrSql = gStrSql + " order by case when trimname like '" + Replace(TrimText(txtSearch.Text, ""), "'", "''") + "%' then 0 else 1 end,case when acm.status = '*' then 1 else 0 end, name"
        lRec = gClsDA.GetRecords(gStrSql)
        i = 0
        While lRec.Read
            With Grid
                ' Adds a row whenever the last one is about to be filled, so at least one blank
                ' row always follows the data; updateopbal relies on it to stop.
                If i = .RowCount - 1 Then .RowCount = .RowCount + 1
                .Item(0, i).Value = lRec!Name.ToString
                ' Zero counts as Dr. The balance is shown as an absolute value with its side, so
                ' -1250.5 becomes "1250.50 Cr". A zero balance, or status "#NBAL", leaves the cell
                ' blank.
                If lRec("closingbal") >= 0 Then
                    lDC = "Dr"
                Else
                    lDC = "Cr"
                End If
                If lRec.Item("Status").ToString() <> "#NBAL" Then
                    If lRec!closingbal <> 0 Then .Item(1, i).Value = Format(Math.Abs(lRec.Item("closingbal")), "#0.00") + " " + lDC
                End If
                ' In GLType "T" lists, credit rows with a balance are painted red.
                If GLType = "T" And lDC = "Cr" And lRec.Item("Status").ToString <> "#NBAL" Then
                    changecolor(i)
                End If
                .Item(2, i).Value = lRec.Item("code").ToString
                .Item(4, i).Value = lRec.Item("dc").ToString
                .Item(5, i).Value = lRec.Item("Status").ToString
                .Item("GrGltype", i).Value = lRec.Item("gltype").ToString
                lStatus = lRec.Item("Status").ToString
                ' Overwritten on every row; PickMstDetails sets it again for the selected row.
                mGroupcode = lRec.Item("groupcode").ToString
                If lStatus = "*" Then ChangeColorForInActive(i)

                ' Column 3 keeps the opening balance, made negative when the dc column is "C". For
                ' example, Abop 500 with dc "C" gives -500. updateopbal adds transactions to this
                ' value.
                .Item(3, i).Value = Format(Val(lRec.Item("Abop").ToString), "#0.00")
                If .Item(4, i).Value = "C" Then .Item(3, i).Value = .Item(3, i).Value * -1
                i = i + 1

            End With
        End While
        lRec.Close()
        ' Reselects the remembered row and shows its details.
        Grid.CurrentCell = Grid(0, Math.Min(mCurrRow, Grid.RowCount - 1))
        PickMstDetails()
        ' For these list types, column 1 is recomputed from opening balance plus transactions.
        If GLType = "E" Or GLType = "I" Or Slcd = "SA" Or (Slcd = "PA" And Not mTB) Then updateopbal()
        txtSearch.Focus()
    End Sub

    ''' <summary>
    ''' Paints the name and balance cells dark green for inactive (status "*") rows.
    ''' </summary>
    Private Sub ChangeColorForInActive(ByVal lrow As Integer)
        Dim j As Integer
        For j = 0 To 1
            Grid.Item(j, lrow).Style.ForeColor = Color.DarkGreen
            Grid.Item(j, lrow).Style.SelectionForeColor = Color.DarkGreen
        Next
    End Sub

    ''' <summary>
    ''' Needs typed text. The duplicate check compares trimname across all of acm, whatever Slcd is.
    ''' The entry form is chosen by Slcd and GLType, and the typed name is placed in it.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim lCount As Long
        txtSearch.Focus()
        If Trim(txtSearch.Text) = "" Then Exit Sub
        gStrSql = "Select count(*) from acm where trimname = '" + Replace(TrimText(txtSearch.Text, ""), "'", "''") + "'"
        lCount = gClsDA.GetRecordsScalar(gStrSql)
        If lCount > 0 Then
            MsgBox("Ledger already exists", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Slcd = "GL" Then
            Select Case GLType
                Case "S"
                    frmLedgerMasterStaff.Mode = "A"
                    ShowForm(frmLedgerMasterStaff, Me.MdiParent)
                    frmLedgerMasterStaff.txtName.Text = txtSearch.Text

                Case Else
                    frmLedgerMaster.GLType = GLType
                    frmLedgerMaster.Mode = "A"
                    frmLedgerMaster.TB = mTB
                    ShowForm(frmLedgerMaster, Me.MdiParent)
                    frmLedgerMaster.txtName.Text = txtSearch.Text

            End Select
        ElseIf Slcd = "PA" Then
            frmLedgerMaster.Mode = "A"
            frmLedgerMaster.TB = mTB
            frmLedgerMaster.GLType = mGLType
            frmLedgerMaster.mPersonal = True
            ShowForm(frmLedgerMaster, Me.MdiParent)
            frmLedgerMaster.txtName.Text = txtSearch.Text
        Else
            frmLedgerMasterSalePur.Mode = "A"
            frmLedgerMasterSalePur.SLCD = Slcd
            ShowForm(frmLedgerMasterSalePur, Me.MdiParent)
            frmLedgerMasterSalePur.txtName.Text = txtSearch.Text
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        txtSearch.Focus()
        ' A code of 0 means a blank row, so nothing opens.
        If Val(Convert.ToString(Grid.CurrentRow.Cells(2).Value)) = 0 Then Exit Sub
        ' Remembers the row so it is reselected when this form is activated again.
        mCurrRow = Grid.CurrentRow.Index
        If Slcd = "GL" Then
            Select Case GLType
                Case "S"
                    frmLedgerMasterStaff.Code = Val(Grid.CurrentRow.Cells(2).Value.ToString)
                    frmLedgerMasterStaff.Mode = "M"
                    ShowForm(frmLedgerMasterStaff, Me.MdiParent)

                Case Else
                    frmLedgerMaster.GLType = GLType
                    frmLedgerMaster.Code = Val(Grid.CurrentRow.Cells(2).Value.ToString)
                    frmLedgerMaster.TB = mTB
                    frmLedgerMaster.Mode = "M"
                    ShowForm(frmLedgerMaster, Me.MdiParent)
            End Select
        ElseIf Slcd = "PA" Then
            frmLedgerMaster.Mode = "M"
            frmLedgerMaster.TB = mTB
            frmLedgerMaster.GLType = mGLType
            frmLedgerMaster.mPersonal = True
            frmLedgerMaster.Code = Val(Grid.CurrentRow.Cells(2).Value.ToString)
            ShowForm(frmLedgerMaster, Me.MdiParent)
        Else
            frmLedgerMasterSalePur.Code = Val(Grid.CurrentRow.Cells(2).Value.ToString)
            frmLedgerMasterSalePur.SLCD = Slcd
            frmLedgerMasterSalePur.Mode = "M"
            ShowForm(frmLedgerMasterSalePur, Me.MdiParent)
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        txtSearch.Focus()
        ' Blank rows and negative codes are never deleted. Each later check (validity,
        ' confirmation defaulting to No, password) can stop the delete.
        If Val(Convert.ToString(Grid.CurrentRow.Cells(2).Value)) <= 0 Then Exit Sub
        If CheckDelValidity("GL", Val(Grid.CurrentRow.Cells(2).Value)) = False Then Exit Sub
        If (MsgBox("Want to delete " + Grid.CurrentRow.Cells(0).Value.ToString, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)) = MsgBoxResult.No Then Exit Sub
        If CheckDeletePassword() = False Then Exit Sub
        gStrSql = "delete from acm where code = " & Val(Grid.CurrentRow.Cells(2).Value.ToString)
        ExecuteBCA("A", gStrSql, 0)
        ' Clearing the search reloads the list through TextChanged when it held text; an empty
        ' box reloads it directly.
        If txtSearch.Text = "" Then PickDetails()
        txtSearch.Text = ""
    End Sub
    Private Sub PickMstDetails()
        Dim lRec As SqlDataReader
        ' Errors are skipped, so a blank row or a missing column leaves the labels partly filled
        ' instead of failing.
        On Error Resume Next
        ShowInActive()
        Dim lGroupcode As Int64
        ' A blank row gives code 0 for the lookup below.
        lblCode.Text = Grid.Item(2, Grid.CurrentRow.Index).Value
        lblOpening.Text = ""
        lblAddress1.Text = ""
        lblAddress2.Text = ""
        lblAddress3.Text = ""
        lblPhone1.Text = ""
        lblPhone2.Text = ""
        lblMobile.Text = ""
        lblFax.Text = ""
        lblEmail.Text = ""
        lblpan.Text = ""
        lblBank.Text = ""
        lblAltercode.Text = ""
        lblBranch.Text = ""
        lblReference.Text = ""

        gStrSql = "Select * from acm where code = " & Val(lblCode.Text)
        lRec = gClsDA.GetRecords(gStrSql)
        While lRec.Read
            If Val(lRec.Item("Abop").ToString) > 0 Then

                ' Shown only for a positive opening. A blank DC defaults to "D", then "r" is
                ' added, so Abop 100 with DC "C" shows "100.00 Cr".
                lblOpening.Text = Format(Val(lRec.Item("Abop").ToString), "#0.00") + " " + IIf(Trim(lRec.Item("DC").ToString) = "", "D", lRec.Item("DC").ToString) + "r"

            End If
            ' lblFax receives the Aadhar column here, and lblpan later receives the Fax column.
            lblFax.Text = lRec.Item("Aadhar").ToString
            ' GL accounts show address and phone fields. Other ledgers reuse the same labels for
            ' description, type and status, and hide the rest.
            If Slcd = "GL" Then
                Label3.Visible = True
                If mTB Then
                    Label3.Text = "A/c No.: "
                    lblReference.Text = lRec.Item("Address2").ToString
                    lblAddress3.Visible = False
                Else
                    Label3.Text = "Ref.: "
                    lblReference.Text = lRec.Item("Reference").ToString
                    lblAddress3.Visible = True
                End If
                lblAddress1.Text = lRec.Item("Address").ToString
                lblAddress2.Text = lRec.Item("Address1").ToString
                lblAddress3.Text = lRec.Item("Address2").ToString
                lblPhone1.Text = lRec.Item("telephone").ToString
                lblPhone2.Text = lRec.Item("telephone1").ToString
                lblMobile.Text = lRec.Item("Mobile").ToString
                lblEmail.Text = lRec.Item("Email").ToString
                lGroupcode = Val(lRec.Item("groupcode").ToString)
                lblpan.Text = lRec.Item("Fax").ToString
                lblBank.Text = lRec.Item("bank").ToString
                lblBranch.Text = lRec.Item("branch").ToString
                lblAltercode.Text = lRec.Item("altercode").ToString
            Else
                If mTB Then
                    Label3.Text = "A/c No.: "
                    lblReference.Text = lRec.Item("Address2").ToString
                    lblAddress3.Visible = False
                Else
                    Label3.Text = "Ref.: "
                    lblReference.Text = lRec.Item("Reference").ToString
                    lblAddress3.Visible = True
                End If
                Label5.Text = "Desc. : "
                lblAddress1.Text = lRec.Item("Address").ToString
                lblAddress2.Visible = False
                lblAddress3.Visible = False
                Label17.Visible = False
                lblPhone1.Visible = False
                lblPhone2.Visible = False
                Label6.Text = "Type : "
                lblMobile.Text = lRec.Item("Type").ToString
                Label9.Text = "Status : "
                lblEmail.Text = lRec.Item("Status").ToString
                lGroupcode = Val(lRec.Item("groupcode").ToString)
            End If
            ' The group code of the looked-up record is passed with the code to Findingroot, which
            ' fills lbxUnder.
            mGroupcode = lRec.Item("groupcode")
        End While
        lRec.Close()
        Findingroot(mGroupcode, Val(lblCode.Text), False, lbxUnder, 0, True)
    End Sub
    Private Sub ClearLabels()
        lblCode.Text = ""
    End Sub
    ''' <summary>
    ''' Setting the caller also marks the form as invoked, which changes what Enter and Close do.
    ''' </summary>
    Property InvokingObject() As Form
        Get
            Return mFrm
        End Get
        Set(ByVal value As Form)
            mFrm = value
            mInvoked = True
        End Set
    End Property
    Property GLType() As String
        Get
            Return mGLType
        End Get
        Set(ByVal value As String)
            mGLType = value
        End Set
    End Property
    ''' <summary>
    ''' Sets the window caption and prompt from Slcd and the already-set GLType. "TB" is captioned
    ''' "Transaction Books", then stored as "GL" with mTB on. Any unlisted code gives the caption "
    ''' Search".
    ''' </summary>
    Property Slcd() As String
        Get
            Return mSlcd
        End Get
        Set(ByVal value As String)
            mSlcd = value
            Dim lLedger As String = ""
            Select Case mSlcd
                Case "GL"
                    Select Case mGLType
                        Case "G" : lLedger = "General Ledger"
                        Case "I" : lLedger = "Income Ledger"
                        Case "E" : lLedger = "Expence Ledger"
                        Case "F" : lLedger = "Fixed Assets Ledger"
                        Case "S" : lLedger = "Staff Ledger" : btnOtherDet.Visible = False
                        Case "" : lLedger = "All Ledger"
                    End Select
                Case "TB" : lLedger = "Transaction Books"
                Case "PU" : lLedger = "Purchase Ledger" : btnOtherDet.Visible = False
                Case "SA" : lLedger = "Sale Ledger" : btnOtherDet.Visible = False
                Case "PA"
                    If GLType = "T" Then mTB = True
            End Select
            Me.Text = lLedger + " Search"
            Label1.Text = "Select " + lLedger
            If mSlcd = "TB" Then mTB = True : mSlcd = "GL"
        End Set
    End Property
    ''' <summary>
    ''' Opens extra details for the selected code. txtAddress3 shows for non-TB lists, and in TB
    ''' lists only for code -500.
    ''' </summary>
    Private Sub btnOtherDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOtherDet.Click
        txtSearch.Focus()
        If Val(Grid.CurrentRow.Cells(2).Value) = 0 Then Exit Sub
        mCurrRow = Grid.CurrentRow.Index
        frmLedgerMasterOD.Code = Val(Grid.CurrentRow.Cells(2).Value.ToString)
        frmLedgerMasterOD.SLCD = Slcd
        frmLedgerMasterOD.txtAddress3.Visible = Not mTB Or Val(Grid.CurrentRow.Cells(2).Value.ToString) = -500
        frmLedgerMasterOD.lblAcName.Text = Trim(Grid.CurrentRow.Cells(0).Value.ToString)
        ShowForm(frmLedgerMasterOD, Me.MdiParent)
    End Sub

    ''' <summary>
    ''' The ledger view opens under MainScreen rather than this form's MDI parent; Type is "T" when
    ''' the list is a TB list.
    ''' </summary>
    Private Sub btnLedger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLedger.Click
        txtSearch.Focus()
        If Val(Convert.ToString(Grid.CurrentRow.Cells(2).Value)) = 0 Then Exit Sub
        mCurrRow = Grid.CurrentRow.Index
        frmLedger.Code = Val(Grid.CurrentRow.Cells(2).Value.ToString)
        frmLedger.mSlcd = Slcd
        frmLedger.Caption = Trim(Grid.CurrentRow.Cells(0).Value.ToString)
        frmLedger.Type = IIf(mTB, "T", "")
        ShowForm(frmLedger, MainScreen)
    End Sub
    ''' <summary>
    ''' A raw SQL fragment that PickDetails appends only when GLType is not empty.
    ''' </summary>
    Property Criteria As String
        Get
            Return mCriteria
        End Get
        Set(ByVal value As String)
            mCriteria = value
        End Set
    End Property

    ''' <summary>
    ''' Clicks refresh the details and return focus to the search box, so typing keeps filtering.
    ''' </summary>
    Private Sub Grid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellClick
        Call PickMstDetails()
        txtSearch.Focus()
    End Sub

    Private Sub Grid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick
        txtSearch.Focus()
    End Sub

    Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp
        txtSearch.Focus()

    End Sub

    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        Select Case e.KeyCode
            Case Keys.PageUp
                Grid.CurrentCell = Grid(0, 0)
        End Select
    End Sub
    ''' <summary>
    ''' Walks the rows down to the first blank code. For each non-PA row, or PA row whose name
    ''' starts with "#-" or "$-", that is not "#NBAL", it adds transactions dated after 31 March of
    ''' the year FinancialYear returns to the column 3 opening. Dr amounts count as positive, the
    ''' rest as negative. For example, opening -500 plus transactions of 200 gives "300.00 Cr".
    ''' </summary>
    Private Sub updateopbal()
        Dim lRec As SqlDataReader
        Dim lRow As Int32
        Dim lYear As Integer = FinancialYear(gServerDate)
        While lRow < Grid.RowCount
            ' An empty cell holds Nothing, which equals "" in VB, so the loop stops at the first
            ' blank row.
            If Grid.Item(2, lRow).Value = "" Then Exit Sub
            If (mSlcd <> "PA" Or Microsoft.VisualBasic.Mid$(Me.Grid.Item(0, lRow).Value, 1, 2) = "#-" Or Microsoft.VisualBasic.Mid$(Me.Grid.Item(0, lRow).Value, 1, 2) = "$-") _
                                                                                    And Grid.Item(5, lRow).Value <> "#NBAL" Then
                gStrSql = "Select sum(case when Dc = 'Dr' then Amt else -Amt end) as bal from Trn " _
                    & "Where Slcd = '" & Slcd & "' and Acno = " & Grid.Item(2, lRow).Value & " AND Vdt>'" & lYear & "-03-31' Group By Slcd,Acno"
                lRec = gClsDA.GetRecords(gStrSql)
                ' With no transactions the grouped query returns no row, so "0.00" stays and is
                ' blanked below.
                Grid.Item(1, lRow).Value = "0.00"
                While lRec.Read
                    Grid.Item(1, lRow).Value = Format(Val(Grid.Item(3, lRow).Value) + lRec("bal"), "#0.00")
                    If Grid.Item(1, lRow).Value <> "" Then
                        If Grid.Item(1, lRow).Value < 0 Then
                            Grid.Item(1, lRow).Value = Format(Math.Abs(Val(Grid.Item(1, lRow).Value)), "#0.00").ToString + " Cr"
                        Else
                            Grid.Item(1, lRow).Value = Grid.Item(1, lRow).Value & " Dr"
                        End If
                    End If
                End While
                lRec.Close()
            End If
            ' Zero results are blanked; Val reads only the leading number, so "300.00 Cr" is kept.
            If Val(Grid.Item(1, lRow).Value) = 0 Then Grid.Item(1, lRow).Value = ""
            lRow = lRow + 1
        End While

    End Sub
    ''' <summary>
    ''' Paints the name and balance cells red.
    ''' </summary>
    Private Sub changecolor(ByVal lrow As Integer)
        Dim j As Integer
        For j = 0 To 1
            Grid.Item(j, lrow).Style.ForeColor = Color.Red
            Grid.Item(j, lrow).Style.SelectionForeColor = Color.Red
        Next
    End Sub

    ''' <summary>
    ''' Opens the notebook for the selected code with sender "Acm"; unlike the other buttons, it
    ''' does not check for a blank row first.
    ''' </summary>
    Private Sub btnNoteBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoteBook.Click
        txtSearch.Focus()
        mCurrRow = Grid.CurrentRow.Index
        frmUserNoteBook.mCode = Grid.Item(2, Grid.CurrentRow.Index).Value
        frmUserNoteBook.mSender = "Acm"
        ShowForm(frmUserNoteBook, MdiParent)
    End Sub

    ''' <summary>
    ''' Same balance calculation as updateopbal, for one row, without the PA name test or the
    ''' "#NBAL" test.
    ''' </summary>
    Private Sub updatePaBal(ByVal lrow As Integer)
        Dim lRec As SqlDataReader
        Dim lYear As Integer = FinancialYear(gServerDate)
        If Grid.Item(2, lrow).Value = "" Then Exit Sub
        gStrSql = "Select sum(case when Dc = 'Dr' then Amt else -Amt end) as bal from Trn " _
                    & "Where Slcd = '" & Slcd & "' and Acno = " & Grid.Item(2, lrow).Value & " AND Vdt>'" & lYear & "-03-31' Group By Slcd,Acno"
        lRec = gClsDA.GetRecords(gStrSql)
        Grid.Item(1, lrow).Value = "0.00"
        While lRec.Read
            Grid.Item(1, lrow).Value = Format(Val(Grid.Item(3, lrow).Value) + lRec("bal"), "#0.00")
            If Grid.Item(1, lrow).Value <> "" Then
                If Grid.Item(1, lrow).Value < 0 Then
                    Grid.Item(1, lrow).Value = Format(Math.Abs(Val(Grid.Item(1, lrow).Value)), "#0.00").ToString + " Cr"
                Else
                    Grid.Item(1, lrow).Value = Grid.Item(1, lrow).Value & " Dr"
                End If
            End If
        End While
        lRec.Close()
        If Val(Grid.Item(1, lrow).Value) = 0 Then Grid.Item(1, lrow).Value = ""
    End Sub

    Private Sub ShowInActive()
        ' The inactive label follows the status column of the current row.
        If Grid.Item(5, Grid.CurrentRow.Index).Value = "*" Then lblInActive.Visible = True Else lblInActive.Visible = False
    End Sub
End Class
