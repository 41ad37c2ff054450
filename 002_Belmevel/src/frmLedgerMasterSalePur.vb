''' <summary>
''' Adds or edits one acm account row for a sales or purchase ledger. Mode "A" means add, Code picks
''' the row and SLCD sets the ledger. The caller must set Mode, Code and SLCD before the form loads.
''' Load either clears the fields or shapes the controls by Code and then reads the row through
''' PickMstDetails. Save builds an insert or update, runs it through ExecuteBCA and then clicks
''' Close, which refreshes the ledger search form and closes this one. The type combo's index
''' decides whether the form-required field is shown.
''' </summary>
Public Class frmLedgerMasterSalePur
    Private mMode As String
    Private mSLCD As String
    Private mCode As Long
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

    Private Sub frmLedgerMasterSalePur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In add mode ClearForm sets the type to index 0 and the next line moves it to index 1.
        ' That change raises SelectedIndexChanged, so a new account starts with the form-required
        ' field visible.
        If Mode = "A" Then
            ClearForm()
            cmbType.SelectedIndex = 1
        Else
            ' Codes -25 and -21 hide status, type and description. Code -20 shows the type but
            ' disables it. Positive codes keep status to one character. Zero and any other
            ' negative code allow five characters.
            Select Case Code
                Case -25, -21
                    Label1.Visible = False
                    txtStatus.Visible = False
                    Label7.Visible = False
                    cmbType.Visible = False
                    Label9.Visible = False
                    txtFormReq.Visible = False
                    Label5.Visible = False
                    txtDesc.Visible = False
                Case -20
                    Label1.Visible = False
                    txtStatus.Visible = False
                    Label1.Text = "Form Type :"
                    Label1.Left = Label1.Left - 25
                    cmbType.Enabled = False
                    Label9.Visible = False
                    txtFormReq.Visible = False
                    Label5.Visible = False
                    txtDesc.Visible = False
                Case Is > 0
                    Label1.Text = "Form Type :"
                    Label1.Left = Label1.Left - 25
                    cmbType.Enabled = False
                    Label9.Visible = False
                    txtFormReq.Visible = False
                    txtStatus.MaxLength = 1
                Case Else
                    txtStatus.MaxLength = 5
            End Select
            PickMstDetails()
        End If
    End Sub

    Private Sub AllCtrlKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbType.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter on the type combo moves focus onward like Tab.
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub PickMstDetails()
        ' If no row matches, the fields keep their designer values, and if several match, the last
        ' one read wins.
        gStrSql = "Select * from acm where code = " & Code
        Dim mSqlRet As SqlClient.SqlDataReader
        mSqlRet = gClsDA.GetRecords(gStrSql)
        While mSqlRet.Read
            txtName.Text = mSqlRet("Name").ToString
            ' "C" selects index 1 and any other value selects "L". Setting the index raises
            ' SelectedIndexChanged, so the form-required field is hidden again for the codes
            ' where Load hid it.
            cmbType.SelectedIndex = IIf(mSqlRet("type").ToString = "C", 1, 0)
            If Code = -25 OrElse Code = -21 OrElse Code = -20 OrElse Code > 0 Then
                Label9.Visible = False
                txtFormReq.Visible = False
            End If
            txtDesc.Text = mSqlRet("Address").ToString
            txtStatus.Text = mSqlRet("Status").ToString
            txtFormReq.Text = mSqlRet("creditcard").ToString
        End While
        mSqlRet.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Runs for every close, including the one after saving, so the search list reflects the
        ' change.
        frmLedgerSearch.PickDetails()
        Close()
    End Sub

    Private Sub ClearForm()
        txtName.Text = ""
        cmbType.SelectedIndex = 0
        txtDesc.Text = ""
        txtStatus.Text = ""
        ' A new account's form-required value defaults to "N".
        txtFormReq.Text = "N"
    End Sub
    ''' <summary>
    ''' Only moves focus to the name box and clears nothing.
    ''' </summary>
    Public Sub Reset()
        txtName.Focus()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim AcName, TrimName, Type, Desc, DrCr, Status, FormReq As String
        Dim BOP As Double
        ' Doubling single quotes stops an apostrophe in the text from ending the SQL string
        ' literal early.
        AcName = Trim(txtName.Text).Replace("'", "''")
        TrimName = CStr(TrimText(Trim(txtName.Text), "")).Replace("'", "''")
        Type = Trim(cmbType.Text)
        Desc = Trim(txtDesc.Text).Replace("'", "''")
        Status = Trim(txtStatus.Text).Replace("'", "''")
        FormReq = Trim(txtFormReq.Text).Replace("'", "''")
        ' BOP is always 0 and is written to both abop and ccCharges.
        BOP = 0
        Dim MainGroup As Double
        ' SLCD "PU" gives group 3, and any other value gives 4. The same number is written to both
        ' groupcode and rootcode on insert.
        If SLCD = "PU" Then
            MainGroup = 3
        Else
            MainGroup = 4
        End If

        If Mode = "A" Then
            ' A new account takes its code from GenAcmMaxCode before the insert is built, and Code
            ' keeps that value afterward.
            Code = GenAcmMaxCode()
        End If

        If Mode = "A" Then
            gStrSql = "insert into acm(code,Status,name,trimname,slcd,groupcode,rootcode,sysrec,abop,dc," &
                       "creditcard ,ccCharges,Address,type,GLType) values(" & Code & ",'" & Status & "','" & AcName & "','" &
                                   TrimName & "','" & SLCD & "'," & MainGroup & "," & MainGroup & ",'N'," & BOP & ",'" & DrCr & "','" & FormReq & "'," &
                                   BOP & ",'" & Desc & "','" & Type & "','')"
        Else
            ' Matching on both slcd and code leaves untouched any row with the same code under
            ' another ledger.
            gStrSql = "update acm set status ='" & Status & "',name='" & AcName & "',address='" & Desc &
                       "',trimname='" & TrimName & "',abop=" & BOP & ",dc='" & DrCr & "',creditcard='" & FormReq &
                       "',ccCharges=" & BOP & ",type='" & Type & "',GLType = '' where slcd = '" & SLCD & "' and code = " & Code
        End If
        ' After the statement runs, PerformClick goes through btnClose_Click, which refreshes the
        ' search form and closes this one.
        ExecuteBCA("A", gStrSql, 0)
        btnClose.PerformClick()
    End Sub

    ''' <summary>
    ''' Declared as Object but stored in a String field, so the value becomes a string, as the "PU"
    ''' comparison in Save relies on.
    ''' </summary>
    Public Property SLCD() As Object
        Get
            Return mSLCD
        End Get
        Set(ByVal value As Object)
            mSLCD = value
        End Set
    End Property

    Private Sub cmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbType.SelectedIndexChanged
        ' Any index other than 1, including -1 when nothing is selected, hides the form-required
        ' field.
        If cmbType.SelectedIndex = 1 Then
            Label9.Visible = True
            txtFormReq.Visible = True
        Else
            Label9.Visible = False
            txtFormReq.Visible = False
        End If
    End Sub
End Class
