''' <summary>
''' Adds or edits one row of the pdir table, identified by pSlcd together with Code. The caller sets
''' pSlcd, Mode and, for an edit, Code before the form loads, because the Load handler reads them.
''' Load resets the date pickers and hides the spouse and child fields when pSlcd is "GD". It then
''' either blanks the text boxes (Mode "A") or fills them from the stored row through
''' PickMstDetails. The save handler validates the input, builds an insert or update statement, runs
''' it through ExecuteBCA, and then fires the cancel button, which calls frmPdirSearch.PickDetails
''' and closes the form.
''' </summary>
Public Class frmPdirectory
    ''' <summary>
    ''' Backing value for Mode. "A" selects add; any other value is treated as edit by both Load and
    ''' save.
    ''' </summary>
    Private mMode As String
    ''' <summary>
    ''' Backing value for Code. In edit mode it picks the row to read and update; in add mode the
    ''' save handler replaces it with the newly allocated code.
    ''' </summary>
    Private mCode As Long
    ''' <summary>
    ''' Written into every inserted row and used in every WHERE clause. The value "GD" switches the
    ''' form to its reduced layout.
    ''' </summary>
    Public pSlcd As String

    ''' <summary>
    ''' Also serves as the exit path after a successful save, which triggers it through
    ''' PerformClick.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        frmPdirSearch.PickDetails()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a '...' SQL literal, e.g. O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function SqlQuote(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        Dim Sdate1, Sdate2, Sdate3, Sdate4, Sdate5 As String
        ' Mobile numbers are optional, but a non-blank one shorter than 10 characters returns
        ' focus to that box and nothing is saved. Length is measured on the untrimmed text.
        If Trim(txtmobile.Text) <> "" And txtmobile.Text.Length < 10 Then
            txtmobile.Focus()
        ElseIf Trim(txtmobile1.Text) <> "" And txtmobile1.Text.Length < 10 Then
            txtmobile1.Focus()
        ElseIf Trim(txtmobile2.Text) <> "" And txtmobile2.Text.Length < 10 Then
            txtmobile2.Focus()
        ElseIf Trim(txtname.Text) = "" Then
            MessageBox.Show("Name is mandatory", "Mandatory fields", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtname.Focus()
            Exit Sub
        Else
            ' An unchecked picker gives an empty string. The CASE expressions in the SQL turn that
            ' into NULL, so the column is only filled when the user ticks the picker. The date
            ' text is built with ToShortDateString and inserted without SqlQuote.
            If dtpbday.Checked Then
                Sdate1 = dtpbday.Value.ToShortDateString
            Else
                Sdate1 = ""
            End If
            If dtpaday.Checked Then
                Sdate2 = dtpaday.Value.ToShortDateString
            Else
                Sdate2 = ""
            End If
            If dtpspouse.Checked Then
                Sdate3 = dtpspouse.Value.ToShortDateString
            Else
                Sdate3 = ""
            End If
            If dtpchild1.Checked Then
                Sdate4 = dtpchild1.Value.ToShortDateString
            Else
                Sdate4 = ""
            End If
            If dtpchild2.Checked Then
                Sdate5 = dtpchild2.Value.ToShortDateString
            Else
                Sdate5 = ""
            End If

            ' Add mode takes the highest positive code in the whole table, across all slcd values,
            ' and adds 1. For example, a highest code of 41 gives 42. Assigning through Code also
            ' updates mCode.
            If Mode = "A" Then
                gStrSql = "Select max(code) from pdir where code > 0"
                Code = gClsDA.GetRecordsScalar(gStrSql) + 1
                ' The values follow the column list in order, so bday follows sname, aday follows
                ' cname1, and the three remaining dates come last. trimname stores TrimText(name,
                ' "") next to the trimmed name.
                gStrSql = "insert into pdir (code,slcd,Sydevik,name,status,Addoff1,Addoff2,Addoff3,mobile,mobile1,mobile2,email,contact,contact1,contact2,sname,bday,cname1,aday,cname2," & _
                          "sbday,c1bday,c2bday,trimname) values(" & Code & ",'" & pSlcd & "','" & SqlQuote(Trim(txtsydevik.Text)) & "','" & SqlQuote(Trim(txtname.Text)) & "','" & SqlQuote(Trim(txtstatus.Text)) & _
                          "','" & SqlQuote(Trim(txtadd1.Text)) & "','" & SqlQuote(Trim(txtadd2.Text)) & "','" & SqlQuote(Trim(txtadd3.Text)) & "','" & SqlQuote(Trim(txtmobile.Text)) & "','" & SqlQuote(Trim(txtmobile1.Text)) & _
                          "','" & SqlQuote(Trim(txtmobile2.Text)) & "','" & SqlQuote(Trim(txtmail.Text)) & "','" & SqlQuote(Trim(txtcname.Text)) & "','" & SqlQuote(Trim(txtcname1.Text)) & "','" & SqlQuote(Trim(txtcname2.Text)) & _
                          "','" & SqlQuote(Trim(txtsname.Text)) & "'" & _
                          ",case when '" & Sdate1 & "' = '' then NULL else '" & Sdate1 & "' end," & _
                          "'" & SqlQuote(Trim(txtchild1.Text)) & _
                          "',case when '" & Sdate2 & "' = '' then NULL else '" & Sdate2 & "' end, " & _
                          "'" & SqlQuote(Trim(txtchild2.Text)) & _
                          "',case when '" & Sdate3 & "' = '' then NULL else '" & Sdate3 & "' end,case when '" & Sdate4 & "' = '' then NULL else '" & Sdate4 & "' end, " & _
                          "case when '" & Sdate5 & "' = '' then NULL else '" & Sdate5 & _
                          "' end,'" & SqlQuote(TrimText(txtname.Text, "")) & "')"
            Else
                ' Rewrites every editable column of the row that matches pSlcd and mCode; slcd and
                ' code themselves are left unchanged. Each date again becomes NULL when its picker
                ' is unchecked.
                gStrSql = "update pdir set Sydevik = '" & SqlQuote(Trim(txtsydevik.Text)) & "',name = '" & SqlQuote(Trim(txtname.Text)) & "',status = '" & SqlQuote(Trim(txtstatus.Text)) & "'," & _
                          "Addoff1 = '" & SqlQuote(Trim(txtadd1.Text)) & "',Addoff2 = '" & SqlQuote(Trim(txtadd2.Text)) & "',Addoff3 = '" & SqlQuote(Trim(txtadd3.Text)) & "'," & _
                          "mobile = '" & SqlQuote(Trim(txtmobile.Text)) & "',mobile1 = '" & SqlQuote(Trim(txtmobile1.Text)) & "',mobile2 = '" & SqlQuote(Trim(txtmobile2.Text)) & "',email = '" & SqlQuote(Trim(txtmail.Text)) & "'," & _
                          "Contact = '" & SqlQuote(Trim(txtcname.Text)) & "',Contact1 = '" & SqlQuote(Trim(txtcname1.Text)) & "',Contact2 = '" & SqlQuote(Trim(txtcname2.Text)) & "'," & _
                          "sname = '" & SqlQuote(Trim(txtsname.Text)) & "',bday=case when '" & Sdate1 & "' = '' then NULL else '" & Sdate1 & "' end,cname1 = '" & SqlQuote(Trim(txtchild1.Text)) & "'," & _
                          "aday = case when '" & Sdate2 & "' = '' then NULL else '" & Sdate2 & "' end,cname2 = '" & SqlQuote(Trim(txtchild2.Text)) & "',sbday = case when '" & Sdate3 & "' = '' then NULL else '" & Sdate3 & "' end," & _
                          "c1bday = case when '" & Sdate4 & "' = '' then NULL else '" & Sdate4 & "' end,c2bday =  case when '" & Sdate5 & "' = '' then NULL else '" & Sdate5 & "' end," & _
                          "trimname = '" & SqlQuote(TrimText(txtname.Text, "")) & "' where slcd = '" & pSlcd & "' and code = " & mCode
            End If
            ' After the statement runs, clicking cancel both calls frmPdirSearch.PickDetails and
            ' closes this form.
            ExecuteBCA("A", gStrSql, 0)
            Me.cmdCancel.PerformClick()
        End If

    End Sub
    ''' <summary>
    ''' Read by Load and save to choose between add ("A") and edit.
    ''' </summary>
    Public Property Mode As String
        Get
            Return mMode
        End Get
        Set(ByVal value As String)
            mMode = value
        End Set
    End Property
    ''' <summary>
    ''' Row key within pSlcd. It must be set before Load in edit mode.
    ''' </summary>
    Public Property Code As Long
        Get
            Return mCode
        End Get
        Set(ByVal value As Long)
            mCode = value
        End Set
    End Property
    Private Sub frmPdirectory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Obj As Object

        ' Overrides any casing set on the mail box so that email addresses keep the case the user
        ' typed.
        txtmail.CharacterCasing = CharacterCasing.Normal
        ' Each DateTimePicker directly inside GroupBox1 is set to 1 Jan 1900 and unchecked, so a
        ' new record saves NULL dates unless the user ticks a picker. Obj is typed Object, so
        ' Value and Checked are set late-bound.
        For Each Obj In GroupBox1.Controls
            If TypeOf Obj Is DateTimePicker Then
                Obj.Value = Format(CDate("01/01/1900"), "dd-MMM-yyyy")
                Obj.checked = False
            End If
        Next
        ' In "GD" mode the spouse, child and date controls are hidden. The hidden pickers keep
        ' whatever PickMstDetails later loads, so existing dates are written back unchanged on
        ' update.
        If pSlcd = "GD" Then
            Label4.Visible = False
            Label8.Visible = False
            Label9.Visible = False
            Label16.Visible = False
            Label17.Visible = False
            Label18.Visible = False
            txtsname.Visible = False
            txtchild1.Visible = False
            txtchild2.Visible = False
            dtpaday.Visible = False
            dtpbday.Visible = False
            dtpspouse.Visible = False
            dtpchild1.Visible = False
            dtpchild2.Visible = False
            Label1.Text = "General Directory"
        End If

        ' This runs after the picker reset, so in edit mode the stored dates replace the 1900
        ' default.
        If Mode = "A" Then
            clearform()
        Else
            PickMstDetails()
        End If
    End Sub

    ''' <summary>
    ''' Enter and Down move to the next control and Up to the previous one. Suppressing Up and Down
    ''' stops the picker from also changing its date; Enter is not suppressed.
    ''' </summary>
    Private Sub dtpaday_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpbday.KeyDown, _
            dtpaday.KeyDown, dtpspouse.KeyDown, dtpchild1.KeyDown, dtpchild2.KeyDown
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
    ''' <summary>
    ''' Blanks the listed text boxes for a new entry. The date pickers are reset separately in Load.
    ''' </summary>
    Private Sub clearform()
        txtadd1.Text = ""
        txtadd2.Text = ""
        txtadd3.Text = ""
        txtsydevik.Text = ""
        txtmail.Text = ""
        txtmobile.Text = ""
        txtmobile1.Text = ""
        txtmobile2.Text = ""
        txtcname.Text = ""
        txtcname1.Text = ""
        txtcname2.Text = ""
        txtchild1.Text = ""
        txtchild2.Text = ""
        txtsname.Text = ""
        txtstatus.Text = ""
    End Sub
    ''' <summary>
    ''' Reads the row for pSlcd and Code into the controls. If more than one row matches, the last
    ''' one read wins; if none matches, the controls are left as they are.
    ''' </summary>
    Private Sub PickMstDetails()
        Dim rsSub As SqlClient.SqlDataReader
        gStrSql = "Select * from Pdir where slcd = '" & pSlcd & "' and code = " & Code
        rsSub = gClsDA.GetRecords(gStrSql)
        Do While rsSub.Read
            ' Calling ToString on a DBNull gives an empty string, so NULL text columns show as
            ' blank boxes.
            txtsydevik.Text = rsSub!Sydevik.ToString
            txtname.Text = rsSub!Name.ToString
            txtstatus.Text = rsSub!Status.ToString
            txtadd1.Text = rsSub!addoff1.ToString
            txtadd2.Text = rsSub!addoff2.ToString
            txtadd3.Text = rsSub!addoff3.ToString
            txtmail.Text = rsSub!email.ToString
            txtmobile.Text = rsSub!mobile.ToString
            txtmobile1.Text = rsSub!mobile1.ToString
            txtmobile2.Text = rsSub!mobile2.ToString
            txtcname.Text = rsSub!contact.ToString
            txtcname1.Text = rsSub!contact1.ToString
            txtcname2.Text = rsSub!contact2.ToString
            txtchild1.Text = rsSub!cname1.ToString
            txtchild2.Text = rsSub!cname2.ToString
            txtsname.Text = rsSub!sname.ToString
            ' A non-null date is formatted as dd-MMM-yyyy and parsed back with CDate, which drops
            ' any time part, and its picker is checked. A NULL date unchecks the picker so that
            ' saving keeps it NULL.
            If Not IsDBNull(rsSub!aday) Then
                dtpaday.Value = CDate(Format(rsSub!aday, "dd-MMM-yyyy"))
                dtpaday.Checked = True
            Else
                dtpaday.Checked = False
            End If
            If Not IsDBNull(rsSub!bday) Then
                dtpbday.Value = CDate(Format(rsSub!bday, "dd-MMM-yyyy"))
                dtpbday.Checked = True
            Else
                dtpbday.Checked = False
            End If
            If Not IsDBNull(rsSub!c1bday) Then
                dtpchild1.Value = CDate(Format(rsSub!c1bday, "dd-MMM-yyyy"))
                dtpchild1.Checked = True
            Else
                dtpchild1.Checked = False
            End If
            If Not IsDBNull(rsSub!c2bday) Then
                dtpchild2.Value = CDate(Format(rsSub!c2bday, "dd-MMM-yyyy"))
                dtpchild2.Checked = True
            Else
                dtpchild2.Checked = False
            End If
            If Not IsDBNull(rsSub!sbday) Then
                dtpspouse.Value = CDate(Format(rsSub!sbday, "dd-MMM-yyyy"))
                dtpspouse.Checked = True
            Else
                dtpspouse.Checked = False
            End If
        Loop
        ' Closes the reader once all rows have been read.
        rsSub.Close()
    End Sub

End Class
