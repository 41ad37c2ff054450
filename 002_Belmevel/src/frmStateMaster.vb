Imports System.Data.SqlClient
''' <summary>
''' Add/edit screen for one State row. Set Mode ("A" adds; anything else edits) and Code before the
''' form loads.
''' </summary>
Public Class frmStateMaster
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

    Private Sub frmStateMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Mode = "A" Then
            ClearForm()
        Else
            PickMstDetails()
        End If
    End Sub

    Private Sub PickMstDetails()
        Dim RsTemp As SqlDataReader
        gStrSql = "Select * from State where code = " & Code
        RsTemp = gClsDA.GetRecords(gStrSql)
        Do While RsTemp.Read()
            ESPLTBAltercode.Text = RsTemp.Item("Altercode").ToString
            ESPLTBName.Text = RsTemp.Item("Name").ToString
            ESPLTBStateCode.Text = RsTemp.Item("StateCode").ToString
        Loop
        RsTemp.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Refreshes the search list before closing; Save reaches here through PerformClick.
        frmStateSearch.PickDetails()
        Me.Close()
    End Sub

    Private Sub ClearForm()
        ESPLTBAltercode.Text = ""
        ESPLTBName.Text = ""
        ESPLTBStateCode.Text = ""
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim AlterCode As String = Trim(ESPLTBAltercode.Text)
        Dim mName As String = Trim(ESPLTBName.Text)
        If mName = "" Then MessageBox.Show("Name is mandatory", "Mandatory fields", MessageBoxButtons.OK, MessageBoxIcon.Warning) : ESPLTBName.Focus() : Exit Sub
        If AlterCode <> "" Then
            If CheckAlterCode(ESPLTBAltercode, "State", IIf(Mode = "A", 0, Code), AlterCode, mName) Then Exit Sub
        End If
        If Mode = "A" Then
            ' New codes follow the current highest, so the code order that FillState lists by
            ' keeps the existing states at their positions.
            Code = gClsDA.GetRecordsScalar("Select max(code) from State") + 1
            gStrSql = "insert into State(code,Altercode,name,trimname,statecode) values(" & Code & ",@Altercode,@Name,@TrimName,@StateCode)"
        Else
            gStrSql = "update State set Altercode=@Altercode,name=@Name,trimname=@TrimName,statecode=@StateCode where code = " & Code
        End If
        ExecuteBCA("B", "", 0)
        ExecuteBCAWithParams(gStrSql, BCAParam("@Altercode", AlterCode), BCAParam("@Name", mName),
                             BCAParam("@TrimName", TrimText(mName, "")), BCAParam("@StateCode", Trim(ESPLTBStateCode.Text)))
        ExecuteBCA("C", "", 0)
        ' gState feeds the state lists of the city and customer masters; it is read at login, so it
        ' is read again to include this state.
        FillState()
        btnClose.PerformClick()
    End Sub
End Class
