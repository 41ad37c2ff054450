' Adds or edits one row of the City table: the caller sets Mode ("A" adds, any other value edits)
' and Code before the form loads. On load the fields are either cleared or filled from that row.
' Save validates the inputs, inserts or updates the row, then copies each city's state onto the
' Acm rows joined by city code. It then closes through the Close button, which refreshes
' frmCitySearch. The alter code is checked for duplicates when its box loses focus and again on
' save.
Imports System.Data.SqlClient
Public Class frmCityMaster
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
    ''' Mode must be set before the form is shown, because Load reads it once; Code is only used
    ''' here when Mode is not "A".
    ''' </summary>
    Private Sub frmCityMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Mode = "A" Then
            ClearForm()
        Else

            PickMstDetails()
        End If

    End Sub
    Private Sub PickMstDetails()
        ClearForm()
        Dim RsTemp As SqlDataReader
        gStrSql = "Select * from City where code = " & Code
        RsTemp = gClsDA.GetRecords(gStrSql)
        ' If no row matches, the fields stay as ClearForm left them; if several match, the last
        ' row's values remain.
        Do While RsTemp.Read()
            ESPLTBAltercode.Text = RsTemp.Item("Altercode").ToString
            ESPLTBName.Text = RsTemp.Item("Name").ToString
            ESPLTBStatus.Text = RsTemp.Item("Status").ToString
            ' The State column holds a position in cmbState, so the order of gState must match the
            ' stored numbers.
            cmbState.SelectedIndex = CInt(RsTemp.Item("State"))
        Loop
        RsTemp.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmCitySearch.PickDetails()
        Me.Close()
    End Sub
    Private Sub ClearForm()
        ESPLTBAltercode.Text = ""
        ESPLTBName.Text = ""
        ESPLTBStatus.Text = ""
        ' Selecting index 10 needs gState to hold at least eleven entries.
        cmbState.Items.AddRange(gState)
        cmbState.SelectedIndex = 10
    End Sub
    Public Sub Reset()
        ESPLTBAltercode.Focus()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so values can sit inside the quoted SQL literals, e.g. O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Function SqlQuote(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If ESPLTBAltercode.Text = "" Then ESPLTBAltercode.Focus() : Exit Sub
        ' Passes 0 in add mode and the row's own Code in edit mode; a True result stops the save.
        If CheckAlterCode(ESPLTBAltercode, "City", IIf(Mode = "A", 0, Code), Trim(ESPLTBAltercode.Text), Trim(ESPLTBName.Text)) Then Exit Sub
        If Trim(ESPLTBName.Text) = "" Then MessageBox.Show("Name is mandatory", "Mandatory fields", MessageBoxButtons.OK, MessageBoxIcon.Warning) : ESPLTBName.Focus() : Exit Sub
        ' Index 0 counts as no state chosen.
        If cmbState.SelectedIndex = 0 Then MessageBox.Show("Invalid State", "Mandatory fields", MessageBoxButtons.OK, MessageBoxIcon.Warning) : cmbState.Focus() : Exit Sub
        Dim AlterCode As String = Trim(ESPLTBAltercode.Text)
        Dim mName As String = Trim(ESPLTBName.Text)
        Dim mStatus As String = Trim(ESPLTBStatus.Text)
        If Mode = "A" Then
            ' The new code is one more than the current highest, e.g. a maximum of 41 gives 42.
            gStrSql = "Select max(code) from City"
            Code = gClsDA.GetRecordsScalar(gStrSql) + 1
            gStrSql = "insert into City(code,Altercode,name,trimname,status,state) " & _
                       " values(" & Code & ",'" & SqlQuote(AlterCode) & "','" & SqlQuote(mName) & "','" & SqlQuote(TrimText(mName, "")) & "','" & SqlQuote(mStatus) & "'," & cmbState.SelectedIndex & ")"
        Else
            ' Unlike the insert, this writes the state index as a quoted value.
            gStrSql = "update City set Altercode='" & SqlQuote(AlterCode) & "',name='" & SqlQuote(mName) & "',trimname='" & SqlQuote(TrimText(mName, "")) & "',status='" & SqlQuote(mStatus) & "',state='" & cmbState.SelectedIndex & "' where code = " & Code
        End If
        ExecuteBCA("B", gStrSql, 0)
        ' Runs after every save and updates every Acm row whose City matches any City code, not
        ' only the row just saved.
        gStrSql = "update Acm set Acm.State=City.State from Acm inner join City on Acm.City = City.Code"
        ExecuteBCA("C", gStrSql, 0)
        ' Clicking Close refreshes frmCitySearch before this form closes.
        btnClose.PerformClick()
    End Sub

    Private Sub cmbState_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbState.KeyDown
        ' Enter moves focus on, as Tab would.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{Tab}")
    End Sub

    Private Sub ESPLTBAltercode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ESPLTBAltercode.Validating
        Dim RsTemp As SqlDataReader
        Dim Name As String = ""
        If ESPLTBAltercode.Text = "" Then ESPLTBAltercode.Focus() : Exit Sub
        If Mode = "A" Then
            gStrSql = "select name from city where altercode='" & SqlQuote(ESPLTBAltercode.Text) & "'"
        Else
            ' In edit mode the current row is excluded, so a record keeping its own alter code is
            ' not reported.
            gStrSql = "select name from city where altercode='" & SqlQuote(ESPLTBAltercode.Text) & "' and Code <> " & Code
        End If
        RsTemp = gClsDA.GetRecords(gStrSql)
        If RsTemp.HasRows = True Then
            ' When several rows share the alter code, the message names the last one read.
            While RsTemp.Read()
                Name = RsTemp.Item("name").ToString
            End While
            MsgBox("AlterCode Already Exists For " & Name)
            RsTemp.Close()
            ESPLTBAltercode.Focus() : Exit Sub
        Else
            RsTemp.Close()
        End If

    End Sub
End Class
