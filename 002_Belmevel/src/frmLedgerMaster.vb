Imports System.Data.SqlClient
''' <summary>
''' Add/edit screen for one general ("GL") or personal ("PA", mPersonal) ledger in acm. Set Mode
''' ("A" adds; anything else edits), Code, GLType, TB and mPersonal before the form loads. The group
''' is picked through frmGroupMstSearch, which calls Pick back.
''' </summary>
Public Class frmLedgerMaster
    Private mMode As String
    Private mCode As Long
    Private mGLType As String
    Private mTB As Boolean
    Private mGroupCode As Long
    ''' <summary>
    ''' True for a personal ledger (slcd "PA"); otherwise the ledger is "GL".
    ''' </summary>
    Public mPersonal As Boolean
    ''' <summary>
    ''' Root (1-6) of the picked group, written to acm.rootcode.
    ''' </summary>
    Public mRootCode As Long

    Public Property Mode() As String
        Get
            Return mMode
        End Get
        Set(ByVal value As String)
            mMode = value
        End Set
    End Property
    Public Property Code() As Long
        Get
            Return mCode
        End Get
        Set(ByVal value As Long)
            mCode = value
        End Set
    End Property
    Public Property GLType() As String
        Get
            Return mGLType
        End Get
        Set(ByVal value As String)
            mGLType = value
        End Set
    End Property
    ''' <summary>
    ''' True for a transaction book (cash/bank): stored with sysrec 'T', and Address2 holds its
    ''' account number.
    ''' </summary>
    Public Property TB() As Boolean
        Get
            Return mTB
        End Get
        Set(ByVal value As Boolean)
            mTB = value
        End Set
    End Property

    Private Sub frmLedgerMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label3.Text = IIf(GetGlType(GLType) = "", "Ledger Master", GetGlType(GLType))
        If mPersonal Then Label3.Text = "Personal " & Label3.Text
        lblAcNo.Visible = TB
        txtAcNo.Visible = TB
        If Mode = "A" Then
            ClearForm()
        Else
            PickMstDetails()
        End If
    End Sub

    Private Sub PickMstDetails()
        Dim RsTemp As SqlDataReader
        ClearForm()
        gStrSql = "Select * from acm where slcd = '" & IIf(mPersonal, "PA", "GL") & "' and code = " & Code
        RsTemp = gClsDA.GetRecords(gStrSql)
        Do While RsTemp.Read()
            txtName.Text = RsTemp.Item("Name").ToString
            txtAltercode.Text = RsTemp.Item("Altercode").ToString
            txtOpening.Text = Format(Val(RsTemp.Item("Abop").ToString), "#0.00")
            cmbDC.SelectedIndex = IIf(RsTemp.Item("DC").ToString = "C", 1, 0)
            txtStatus.Text = RsTemp.Item("Status").ToString
            txtAcNo.Text = RsTemp.Item("Address2").ToString
            mGroupCode = Val(RsTemp.Item("GroupCode").ToString)
            mRootCode = Val(RsTemp.Item("RootCode").ToString)
        Loop
        RsTemp.Close()
        If mGroupCode <> 0 Then ShowGroup()
    End Sub

    ''' <summary>
    ''' Shows the group's name, and its parents in lbxUnder.
    ''' </summary>
    Private Sub ShowGroup()
        Dim RsTemp As SqlDataReader
        txtGroup.Text = ""
        RsTemp = gClsDA.GetRecords("Select name from GroupMst where code = " & mGroupCode)
        Do While RsTemp.Read()
            txtGroup.Text = RsTemp.Item("Name").ToString
        Loop
        RsTemp.Close()
        Findingroot(mGroupCode, 0, False, lbxUnder, 0, False)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Refreshes the search list before closing; Save reaches here through PerformClick.
        frmLedgerSearch.PickDetails()
        Me.Close()
    End Sub

    Private Sub ClearForm()
        txtName.Text = ""
        txtAltercode.Text = ""
        txtGroup.Text = ""
        lbxUnder.Items.Clear()
        txtOpening.Text = ""
        cmbDC.SelectedIndex = 0
        txtStatus.Text = ""
        txtAcNo.Text = ""
        mGroupCode = 0
        mRootCode = 0
    End Sub

    ''' <summary>
    ''' Called back by frmGroupMstSearch when it closes without a pick.
    ''' </summary>
    Public Sub Reset()
        txtGroup.Focus()
    End Sub

    ''' <summary>
    ''' Takes the group picked in frmGroupMstSearch. That form sets mRootCode first; when it is 0 the
    ''' root is found by walking up from the group.
    ''' </summary>
    Public Function Pick(ByVal LCode As Long) As Boolean
        Dim RsTemp As SqlDataReader
        RsTemp = gClsDA.GetRecords("Select code from GroupMst where code = " & LCode)
        Pick = RsTemp.HasRows
        RsTemp.Close()
        If Pick Then
            mGroupCode = LCode
            If mRootCode = 0 Then mRootCode = Findingroot(LCode, 0, True, lbxUnder)
            ShowGroup()
            txtOpening.Focus()
        Else
            MsgBox("Invalid Group", MsgBoxStyle.Information)
            txtGroup.Focus()
        End If
    End Function

    Private Sub txtGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            frmGroupMstSearch.InvokingObject = Me
            ShowForm(frmGroupMstSearch, MdiParent)
            Me.Hide()
        End If
    End Sub

    Private Sub txtGroup_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGroup.KeyPress
        ' The group is only picked from the list; typing opens nothing and changes nothing.
        e.Handled = True
    End Sub

    Private Sub cmbDC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDC.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub txtOpening_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtOpening.Validating
        txtOpening.Text = Format(Val(txtOpening.Text), "#0.00")
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim mName As String = Trim(txtName.Text)
        Dim AlterCode As String = Trim(txtAltercode.Text)
        Dim lSlcd As String = IIf(mPersonal, "PA", "GL")
        If mName = "" Then MessageBox.Show("Name is mandatory", "Mandatory fields", MessageBoxButtons.OK, MessageBoxIcon.Warning) : txtName.Focus() : Exit Sub
        If mGroupCode = 0 Then MessageBox.Show("Invalid Group", "Mandatory fields", MessageBoxButtons.OK, MessageBoxIcon.Warning) : txtGroup.Focus() : Exit Sub
        If AlterCode <> "" Then
            If CheckAlterCode(txtAltercode, "Acm", IIf(Mode = "A", 0, Code), AlterCode, mName, lSlcd) Then Exit Sub
        End If
        If Mode = "A" Then
            Code = GenAcmMaxCode()
            ' Transaction books are the sysrec 'T' rows that frmLedgerSearch lists under TB.
            gStrSql = "insert into acm(code,Altercode,name,trimname,slcd,groupcode,rootcode,sysrec,abop,dc,GLType,status,Address2) " &
                      "values(" & Code & ",@Altercode,@Name,@TrimName,@Slcd," & mGroupCode & "," & mRootCode & ",@Sysrec,@Abop,@DC,@GLType,@Status,@Address2)"
        Else
            gStrSql = "update acm set Altercode=@Altercode,name=@Name,trimname=@TrimName,groupcode=" & mGroupCode & ",rootcode=" & mRootCode &
                      ",abop=@Abop,dc=@DC,status=@Status" & IIf(TB, ",Address2=@Address2", "") & " where slcd = @Slcd and code = " & Code
        End If
        ExecuteBCA("B", "", 0)
        ExecuteBCAWithParams(gStrSql, BCAParam("@Altercode", AlterCode), BCAParam("@Name", mName), BCAParam("@TrimName", TrimText(mName, "")),
                             BCAParam("@Slcd", lSlcd), BCAParam("@Sysrec", IIf(TB, "T", "N")), BCAParam("@Abop", CDec(Val(txtOpening.Text))),
                             BCAParam("@DC", IIf(cmbDC.SelectedIndex = 1, "C", "D")), BCAParam("@GLType", GLType),
                             BCAParam("@Status", Trim(txtStatus.Text)), BCAParam("@Address2", Trim(txtAcNo.Text)))
        ExecuteBCA("C", "", 0)
        ' The search lists acm.closingbal, which starts from the opening balance saved here.
        UpdateClosingBal(lSlcd, GLType, Code)
        btnClose.PerformClick()
    End Sub
End Class
