Imports System.Data.SqlClient
''' <summary>
''' Add/edit screen for one Area row. Set Mode ("A" adds; anything else edits) and Code before the
''' form loads. The area's city is picked through frmCitySearch, which calls Pick back.
''' </summary>
Public Class frmAreaMaster
    Dim mMode As String
    Dim mCode As Long
    Dim mCity As Long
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

    Private Sub frmAreaMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Mode = "A" Then
            ClearForm()
        Else
            PickMstDetails()
        End If
    End Sub

    Private Sub PickMstDetails()
        Dim RsTemp As SqlDataReader
        Dim lCity As Long
        ClearForm()
        gStrSql = "Select * from Area where code = " & Code
        RsTemp = gClsDA.GetRecords(gStrSql)
        Do While RsTemp.Read()
            ESPLTBAltercode.Text = RsTemp.Item("Altercode").ToString
            ESPLTBName.Text = RsTemp.Item("Name").ToString
            ESPLTBPin1.Text = RsTemp.Item("Pin1").ToString
            ESPLTBPin2.Text = RsTemp.Item("Pin2").ToString
            ESPLTBBasicAMC.Text = Format(Val(RsTemp.Item("BasicAMC").ToString), "#0.00")
            ESPLTBNodeAMC.Text = Format(Val(RsTemp.Item("NodeAMC").ToString), "#0.00")
            ESPLTBStatus.Text = RsTemp.Item("Status").ToString
            lCity = Val(RsTemp.Item("City").ToString)
        Loop
        RsTemp.Close()
        If lCity <> 0 Then Pick(lCity, "", True)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Refreshes the search list before closing; Save reaches here through PerformClick.
        frmAreaSearch.PickDetails()
        Me.Close()
    End Sub

    Private Sub ClearForm()
        ESPLTBAltercode.Text = ""
        ESPLTBName.Text = ""
        ESPLTBCityCode.Text = ""
        ESPLTBCityName.Text = ""
        ESPLTBPin1.Text = ""
        ESPLTBPin2.Text = ""
        ESPLTBBasicAMC.Text = ""
        ESPLTBNodeAMC.Text = ""
        ESPLTBStatus.Text = ""
        mCity = 0
    End Sub

    ''' <summary>
    ''' Called back by frmCitySearch when it closes without a pick.
    ''' </summary>
    Public Sub Reset()
        ESPLTBCityCode.Focus()
    End Sub

    ''' <summary>
    ''' Shows the city with code LCode, or with alter code LAltercode when LCode is 0. Load is True
    ''' while the form fills itself, so focus is left alone.
    ''' </summary>
    Public Function Pick(Optional ByVal LCode As Long = 0, Optional ByVal LAltercode As String = "", Optional ByVal Load As Boolean = False) As Boolean
        Dim RsTemp As SqlDataReader
        Dim cmd As SqlCommand
        Using Conn As New SqlConnection
            Conn.ConnectionString = db.ConnectionString
            Conn.Open()
            If LCode = 0 Then
                cmd = New SqlCommand("Select code,altercode,name from City where altercode = @Altercode", Conn)
                cmd.Parameters.AddWithValue("@Altercode", Trim(LAltercode))
            Else
                cmd = New SqlCommand("Select code,altercode,name from City where code = " & LCode, Conn)
            End If
            RsTemp = cmd.ExecuteReader()
            While RsTemp.Read()
                ' The code box is set first because its TextChanged clears mCity.
                ESPLTBCityCode.Text = IIf(Trim(RsTemp.Item("Altercode").ToString) = "", "---", RsTemp.Item("Altercode").ToString)
                ESPLTBCityName.Text = RsTemp.Item("Name").ToString
                mCity = RsTemp.Item("Code")
                Pick = True
            End While
            RsTemp.Close()
        End Using
        If Pick Then
            If Load = False Then ESPLTBPin1.Focus()
        Else
            MsgBox("Invalid City", MsgBoxStyle.Information)
            ESPLTBCityCode.Clear()
            ESPLTBCityName.Clear()
            If Load = False Then ESPLTBCityCode.Focus()
        End If
    End Function

    Private Sub ESPLTBCityCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ESPLTBCityCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Handled, so the box does not also move focus on by itself.
            e.Handled = True
            ' "---" with a city already picked means a city without an alter code: Enter moves on.
            If Trim(ESPLTBCityCode.Text) = "---" And mCity <> 0 Then
                ESPLTBPin1.Focus()
            ElseIf Trim(ESPLTBCityCode.Text) = "" Then
                frmCitySearch.InvokingObject = Me
                ShowForm(frmCitySearch, MdiParent)
                Me.Hide()
            Else
                Pick(0, ESPLTBCityCode.Text)
            End If
        End If
    End Sub

    Private Sub ESPLTBCityCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ESPLTBCityCode.TextChanged
        ' Any edit makes the picked city invalid until a pick sets it again.
        mCity = 0
    End Sub

    Private Sub ESPLTBBasicAMC_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ESPLTBBasicAMC.Validating
        ESPLTBBasicAMC.Text = Format(Val(ESPLTBBasicAMC.Text), "#0.00")
    End Sub

    Private Sub ESPLTBNodeAMC_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ESPLTBNodeAMC.Validating
        ESPLTBNodeAMC.Text = Format(Val(ESPLTBNodeAMC.Text), "#0.00")
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim AlterCode As String = Trim(ESPLTBAltercode.Text)
        Dim mName As String = Trim(ESPLTBName.Text)
        Dim lState As Long
        If AlterCode = "" Then ESPLTBAltercode.Focus() : Exit Sub
        If mName = "" Then MessageBox.Show("Name is mandatory", "Mandatory fields", MessageBoxButtons.OK, MessageBoxIcon.Warning) : ESPLTBName.Focus() : Exit Sub
        If mCity = 0 Then MessageBox.Show("Invalid City", "Mandatory fields", MessageBoxButtons.OK, MessageBoxIcon.Warning) : ESPLTBCityCode.Focus() : Exit Sub
        If CheckAlterCode(ESPLTBAltercode, "Area", IIf(Mode = "A", 0, Code), AlterCode, mName) Then Exit Sub
        If Mode = "A" Then
            Code = gClsDA.GetRecordsScalar("Select max(code) from Area") + 1
            gStrSql = "insert into Area(code,Altercode,name,trimname,city,pin1,pin2,basicamc,nodeamc,status) " &
                      "values(" & Code & ",@Altercode,@Name,@TrimName," & mCity & ",@Pin1,@Pin2,@BasicAMC,@NodeAMC,@Status)"
        Else
            gStrSql = "update Area set Altercode=@Altercode,name=@Name,trimname=@TrimName,city=" & mCity & ",pin1=@Pin1,pin2=@Pin2," &
                      "basicamc=@BasicAMC,nodeamc=@NodeAMC,status=@Status where code = " & Code
        End If
        lState = gClsDA.GetRecordsScalar("Select state from City where code = " & mCity)
        ExecuteBCA("B", "", 0)
        ExecuteBCAWithParams(gStrSql, BCAParam("@Altercode", AlterCode), BCAParam("@Name", mName),
                             BCAParam("@TrimName", TrimText(mName, "")), BCAParam("@Pin1", Trim(ESPLTBPin1.Text)),
                             BCAParam("@Pin2", Trim(ESPLTBPin2.Text)), BCAParam("@BasicAMC", CDec(Val(ESPLTBBasicAMC.Text))),
                             BCAParam("@NodeAMC", CDec(Val(ESPLTBNodeAMC.Text))), BCAParam("@Status", Trim(ESPLTBStatus.Text)))
        ' A customer's city and state come from its area, as in frmAreaMerge, so the accounts in
        ' this area follow a change of its city.
        ExecuteBCA("", "update acm set city=" & mCity & ",state=" & lState & " where area=" & Code, 0)
        ExecuteBCA("C", "", 0)
        btnClose.PerformClick()
    End Sub
End Class
