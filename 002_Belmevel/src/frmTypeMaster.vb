' Adds or edits one row of the Type table through a form that runs in add mode when Mode is "A"
' and in edit mode otherwise, with Code naming the row. Load either blanks the fields or reads the
' row into them. Save checks the mandatory fields and the alter code, builds an insert or update
' statement, and then copies the SQL tick to the matching acm rows. Closing calls
' frmTypeSearch.PickDetails, so Mode and Code must be set before the form is shown.
Imports System.ComponentModel
Imports System.Data.SqlClient
Public Class frmTypeMaster

    ''' <summary>
    ''' Holds "A" for add; Load, Save and the alter code check treat any other value as edit.
    ''' </summary>
    Private mMode As String
    Public Property Mode() As String
        Set(ByVal Value As String)
            mMode = Value
        End Set
        Get
            Mode = mMode
        End Get
    End Property

    ''' <summary>
    ''' Key of the row being edited; in add mode Save sets it to the current maximum plus one before
    ''' inserting.
    ''' </summary>
    Private mCode As Long
    Public Property Code() As Long
        Set(ByVal Value As Long)
            mCode = Value
        End Set
        Get
            Code = mCode
        End Get
    End Property

    Private Sub frmTypeMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Mode = "A" Then
            ClearForm()
        Else
            PickMstDetails()
        End If
    End Sub

    ''' <summary>
    ''' Fills the controls from the row whose code equals Code; if no row matches, the fields keep
    ''' the values they already had.
    ''' </summary>
    Private Sub PickMstDetails()
        Dim tmpMstReader As SqlDataReader
        gStrSql = "Select * from Type where code = " & Code
        tmpMstReader = gClsDA.GetRecords(gStrSql)
        While tmpMstReader.Read
            ESPLTBAltercode.Text = tmpMstReader("Altercode").ToString
            ESPLTBName.Text = tmpMstReader("Name").ToString
            ESPLTBStatus.Text = tmpMstReader("Status").ToString
            ' Null amounts show as 0.00, and a RegAmount of 1500 shows as 1500.00.
            ESPLTBRegAmount.Text = Format(IIf(IsDBNull(tmpMstReader("RegAmount")), 0, tmpMstReader("RegAmount")), "#0.00")
            ESPLTBAMCAmount.Text = Format(IIf(IsDBNull(tmpMstReader("AMCAmount")), 0, tmpMstReader("AMCAmount")), "#0.00")
            ' Only the exact value "Y" ticks the box; null, "N" or lowercase "y" leave it clear.
            If tmpMstReader("Sql").ToString = "Y" Then
                ChkSql.Checked = True
            Else
                ChkSql.Checked = False
            End If
            txtGroup.Text = tmpMstReader("GroupCode").ToString
        End While
        tmpMstReader.Close()
    End Sub

    ''' <summary>
    ''' Calls frmTypeSearch.PickDetails before closing; Save also ends here through PerformClick.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmTypeSearch.PickDetails()
        Me.Close()
    End Sub

    Private Sub ClearForm()
        ESPLTBAltercode.Text = ""
        ESPLTBName.Text = ""
        ESPLTBStatus.Text = ""
        ESPLTBRegAmount.Text = ""
        ESPLTBAMCAmount.Text = ""
        ' New types default to group 1, one of the digits the group box accepts.
        txtGroup.Text = "1"
    End Sub

    Public Sub Reset()
        ESPLTBAltercode.Focus()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim tmpAlterCode As String
        Dim tmpName As String
        Dim tmpStatus As String
        Dim tmpRegAmount As Double
        Dim tmpAMCAmount As Double
        Dim tmpSQL As String = ""
        ' An empty alter code only moves focus back, with no message; a name made only of spaces
        ' is rejected after trimming.
        If ESPLTBAltercode.Text = "" Then
            ESPLTBAltercode.Focus()
            Exit Sub
        End If
        If Trim(ESPLTBName.Text) = "" Then
            MessageBox.Show("Name is mandatory", "Mandatory fields", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ESPLTBName.Focus()
            Exit Sub
        End If
        tmpAlterCode = Trim(ESPLTBAltercode.Text)
        tmpName = Trim(ESPLTBName.Text)
        ' Passes 0 as the code in add mode and the current Code otherwise; a True result stops the
        ' save.
        If CheckAlterCode(ESPLTBAltercode, "Type", IIf(Mode = "A", 0, Code), tmpAlterCode, tmpName) Then Exit Sub
        tmpStatus = Trim(ESPLTBStatus.Text)
        ' Val reads the leading number and gives 0 for text that is not numeric, so "12abc" saves
        ' as 12.
        tmpRegAmount = Val(ESPLTBRegAmount.Text)
        tmpAMCAmount = Val(ESPLTBAMCAmount.Text)
        tmpSQL = IIf(ChkSql.Checked = True, "Y", "N")
        Dim tmpGroup As Integer
        ' An empty group box gives 0, and 0 is stored as it is.
        tmpGroup = Val(txtGroup.Text)

        If Mode = "A" Then
            ' The new code is max(code)+1, so it is 41 when the highest code is 40.
            gStrSql = "Select max(code) from Type"
            Code = gClsDA.GetRecordsScalar(gStrSql) + 1
            gStrSql = "insert into Type(code,Altercode,name,trimname,status,RegAmount,AMCAmount,SQL,GroupCode) " & _
                         " values(" & Code & ",'" & Replace(tmpAlterCode, "'", "''") & "','" & Replace(tmpName, "'", "''") & "','" & Replace(GenaralDataProcedures.TrimText(tmpName, ""), "'", "''") & "','" & Replace(tmpStatus, "'", "''") & "'," & tmpRegAmount & "," & tmpAMCAmount & ",'" & tmpSQL & "'," & tmpGroup & ")"
        Else
            gStrSql = "update Type set Altercode='" & Replace(tmpAlterCode, "'", "''") & "',name='" & Replace(tmpName, "'", "''") & "',trimname='" & Replace(GenaralDataProcedures.TrimText(tmpName, ""), "'", "''") & "',status='" & Replace(tmpStatus, "'", "''") & "',RegAmount=" & tmpRegAmount & "," & _
                "AMCAmount=" & tmpAMCAmount & ", SQL='" & tmpSQL & "', GroupCode=" & tmpGroup & " where code = " & Code
        End If
        ' The Type row is written before the acm update, so both statements use the final Code,
        ' which in add mode was set just above.
        ExecuteBCA("B", gStrSql, 0)

        'Added On 13/12/2007 - SQL Tick in Type updates SQL tick in corresponding AccountHead
        gStrSql = "update acm set sql='" & tmpSQL & "' where acm.slcd='CL' and package = " & Code
        ExecuteBCA("C", gStrSql, 0)

        btnClose.PerformClick()
    End Sub

    ''' <summary>
    ''' Rewrites the amount with two decimals when the box is left, so "7.5" becomes 7.50 and a
    ''' blank box becomes 0.00.
    ''' </summary>
    Private Sub ESPLTBRegAmount_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ESPLTBRegAmount.Validating
        ESPLTBRegAmount.Text = Format(Val(ESPLTBRegAmount.Text), "#0.00")
    End Sub

    Private Sub ESPLTBAMCAmount_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ESPLTBAMCAmount.Validating
        ESPLTBAMCAmount.Text = Format(Val(ESPLTBAMCAmount.Text), "#0.00")
    End Sub

    ''' <summary>
    ''' Warns when another Type row already uses this alter code, leaving out the current row in
    ''' edit mode. It never sets e.Cancel, so the message does not stop the save; Save runs its own
    ''' check through CheckAlterCode.
    ''' </summary>
    Private Sub ESPLTBAltercode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ESPLTBAltercode.Validating
        Dim tmpReader As SqlDataReader
        Dim dname As String
        If ESPLTBAltercode.Text = "" Then
            ESPLTBAltercode.Focus()
            Exit Sub
        End If
        If Mode = "A" Then
            gStrSql = "select name from type where altercode='" & Replace(ESPLTBAltercode.Text, "'", "''") & "'"
        Else
            gStrSql = "select name from type where altercode='" & Replace(ESPLTBAltercode.Text, "'", "''") & "' and Code <> " & Code
        End If
        tmpReader = gClsDA.GetRecords(gStrSql)
        If tmpReader.HasRows = True Then
            ' Keeps the name from the last matching row read, so the message shows that one.
            Do While tmpReader.Read()
                dname = tmpReader("name").ToString
            Loop
            MsgBox("AlterCode Already Exists For " & dname)
            tmpReader.Close()
            ESPLTBAltercode.Focus()
            Exit Sub
        End If
        tmpReader.Close()
    End Sub

    ''' <summary>
    ''' Colours the group box while it has focus; LostFocus sets it back to LightCyan.
    ''' </summary>
    Private Sub txtGroup_GotFocus(sender As Object, e As EventArgs) Handles txtGroup.GotFocus
        txtGroup.BackColor = Color.LemonChiffon
    End Sub

    Private Sub txtGroup_KeyDown(sender As Object, e As KeyEventArgs) Handles txtGroup.KeyDown
        Checkkeyvalue(e)
    End Sub

    Private Sub txtGroup_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtGroup.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        ' Accepts only the digits 1, 2, 3 and 9, plus Enter, Backspace and one further character
        ' code; every other key press is swallowed. UCase has no effect on digits.
        If e.KeyChar Like "[1239]" Or e.KeyChar = Chr(13) Or e.KeyChar = Chr(8) Or e.KeyChar = Chr(130) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtGroup_LostFocus(sender As Object, e As EventArgs) Handles txtGroup.LostFocus
        txtGroup.BackColor = Color.LightCyan
    End Sub
End Class
