' Edits one general reminder record in the Pdir table, identified by slcd GR and a numeric code.
' The caller sets Mode and Code before showing the form, and on load the record for Code is read
' into the text boxes and date picker. Saving checks the name and alter code. It then either gives
' the record a new code and inserts it (Mode "A") or updates the row for the current code, and
' closes the form. The alter code box also looks for duplicates when it loses focus.
Imports System.Data.SqlClient
Public Class frmgeneralreminder
    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        Me.Close()
    End Sub
    Private Sub PickMstDetails()
        ' Code must be set before Load runs; with Code 0 in add mode no row is expected, so the
        ' fields keep their defaults.
        gStrSql = "Select name,altercode,status,mdate,minterval from Pdir where slcd = 'GR  ' and code = " & Code
        Dim drMst As SqlDataReader
        drMst = gClsDA.GetRecords(gStrSql)
        ' If several rows match, the values of the last row read stay in the controls.
        Do While drMst.Read
            txtaltercode.Text = drMst("Altercode").ToString
            txtname.Text = drMst("Name").ToString
            txtstatus.Text = drMst("Status").ToString
            txtinterval.Text = drMst("minterval").ToString
            dtp1.Value = drMst("mdate")
        Loop
        drMst.Close()

    End Sub

    Private mMode As String = ""
    Public Property Mode() As String
        Get
            Mode = mMode
        End Get
        Set(ByVal Value As String)
            mMode = Value
        End Set
    End Property

    Private mCode As Long = 0
    Public Property Code() As Long
        Get
            Code = mCode
        End Get
        Set(ByVal Value As Long)
            mCode = Value
        End Set
    End Property

    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        If Trim(txtname.Text) = "" Then
            MessageBox.Show("Name is mandatory", "Mandatory fields", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtname.Focus()
            Exit Sub
        End If
        ' Saving stops when CheckAlterCode returns True; add mode passes 0 as the record's own
        ' code, and edit mode passes the current Code.
        If Trim(txtaltercode.Text) <> "" AndAlso CheckAlterCode(txtaltercode, "Pdir", IIf(Mode = "A", 0, Code), Trim(txtaltercode.Text), Trim(txtname.Text)) Then Exit Sub
        If Mode = "A" Then
            gStrSql = "Select max(code) from pdir where code > 0"
            ' The new code is the highest positive code plus one, so a maximum of 41 gives 42;
            ' Code is overwritten so the form now refers to the new record.
            Code = gClsDA.GetRecordsScalar(gStrSql) + 1
            ' Single quotes are doubled so the text stays inside its literal; the interval goes
            ' through Val, so text that is not a number is stored as 0.
            gStrSql = "insert into pdir (code,slcd,Altercode,name,status,trimname,mdate,minterval) values(" & Code & ",'GR','" & Replace(Trim(txtaltercode.Text), "'", "''") & "','" & Replace(Trim(txtname.Text), "'", "''") & "','" & Replace(Trim(txtstatus.Text), "'", "''") & "','" & Replace(TrimText(txtname.Text, ""), "'", "''") & "','" & dtp1.Value & "'," & Val(TrimText(txtinterval.Text, "")) & ")"
        Else
            gStrSql = "update pdir set Altercode = '" & Replace(Trim(txtaltercode.Text), "'", "''") & "',name = '" & Replace(Trim(txtname.Text), "'", "''") & "' ,status = '" & Replace(Trim(txtstatus.Text), "'", "''") & "',trimname = '" & Replace(TrimText(txtname.Text, ""), "'", "''") & "',mdate='" & dtp1.Value & "',minterval=" & Val(TrimText(txtinterval.Text, "")) & " where slcd = 'GR' and code = " & mCode
        End If
        ExecuteBCA("A", gStrSql, 0)
        ' The form is closed through the cancel button's handler once the statement has run.
        cmdcancel.PerformClick()
    End Sub

    Private Sub frmgeneralreminder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PickMstDetails()
    End Sub

    Private Sub txtaltercode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtaltercode.Validating
        ' This local Code hides the property, so the record's own number is read as Me.Code.
        Dim drst As SqlDataReader, Name As String = "", Code As Long
        If txtaltercode.Text = "" Then
            Exit Sub
        End If
        gStrSql = "select code,name from Pdir where altercode='" & Replace(txtaltercode.Text, "'", "''") & "'"
        drst = gClsDA.GetRecords(gStrSql)
        If drst.HasRows Then
            Do While drst.Read
                Name = drst("name").ToString
                Code = drst("Code")
                ' The loop stops at the first row whose code differs from this record's.
                If Code <> Me.Code Then Exit Do
            Loop
            ' The first row with another number is reported; a match on this record's own number is
            ' not reported.
            If Code <> Me.Code Then
                MsgBox("AlterCode Already Exists For " & Name)
                drst.Close()
                txtaltercode.Focus()
                Exit Sub
            End If
        End If
        drst.Close()
    End Sub

    Private Sub txtinterval_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtinterval.KeyDown
        If txtinterval.Text = "" Then
            ' An empty interval box gets 0 when a key is pressed, so Val always has a number to
            ' read.
            txtinterval.Text = 0
        End If
    End Sub
    Private Sub dtp1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtp1.KeyDown
        ' Enter and Down move to the next control and Up to the previous one; Up and Down are
        ' suppressed so the picker keeps its date.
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
End Class
