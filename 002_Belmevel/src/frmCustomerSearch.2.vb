Imports Belmevel.Reports
Imports Newtonsoft.Json.Linq
Imports System.Net.WebRequestMethods
Imports System.Web
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Runtime.CompilerServices
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlTypes
Imports ESPLTextBox.svt
Imports System.Net.Mail

Partial Public Class frmCustomerSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the form that opened this screen. Get returns the last value set, or Nothing if it was
    ''' never set. Only this setter raises mInvoked, so writing mFrm directly leaves the flag as it
    ''' was.
    ''' </summary>
    Public Property InvokingObject() As Form
        Set(ByVal value As Form)
            mFrm = value
            ' Assigning marks the screen as opened from another form, even if the value is
            ' Nothing. This property never clears mInvoked, so a later assignment of Nothing still
            ' leaves it True.
            mInvoked = True
        End Set
        Get
            Return mFrm
        End Get
    End Property

    ''' <summary>
    ''' Called back by the area, city, dealer, salesman, state and type searches with the code they
    ''' picked. mFlag names the search that was opened, with the values frmCustomerMaster uses ("AR",
    ''' "CT", "DL", "SM", "TY", and "ST" for state); the code becomes that filter of the list.
    ''' </summary>
    Public Function Pick(ByVal LCode As Long) As Boolean
        Dim lButton As Button = Nothing
        Pick = True
        Select Case mFlag
            Case "AR" : mArea = LCode : lButton = btnArea
            Case "CT" : mCity = LCode : lButton = btnCity
            Case "DL" : mDealer = LCode : lButton = btnDealer
            Case "SM" : mSman = LCode : lButton = btnSMan
            Case "ST" : mState = LCode : lButton = btnState
            Case "TY" : mType = LCode : lButton = btnType
            Case Else : Pick = False
        End Select
        ' The button of a filter in force is olive; a code of 0 clears the filter.
        If lButton IsNot Nothing Then lButton.BackColor = IIf(LCode <> 0, Color.Olive, Color.White)
        Reset()
        PickDetails(False)
        PickMstDetails()
    End Function

    ''' <summary>
    ''' Called back by the searches when they close without a pick.
    ''' </summary>
    Public Sub Reset()
        txtSearch.Focus()
    End Sub

    ''' <summary>
    ''' Fills the customer grid (CL accounts) from the search text and the filters Pick sets. Every
    ''' caller passes False and nothing in the code shows what True would change, so the flag
    ''' changes nothing here.
    ''' </summary>
    Public Sub PickDetails(ByVal lFlag As Boolean)
        Dim lRow As Integer = 0
        Dim lSearch As String = Trim(txtSearch.Text)
        Dim lLike As String
        Dim RsTemp As SqlDataReader
        Dim cmd As SqlCommand
        Grid.RowCount = 0
        Grid.RowCount = 30
        ' "AB" finds names with a later word starting AB ("% AB%"); names starting with it are found
        ' by the trimname test, as in the other search screens.
        If lSearch.Contains(" ") Then
            lLike = "%"
        Else
            lLike = "% "
        End If
        lLike = lLike & Replace(lSearch, " ", "% ") & "%"
        gStrSql = "Select a.code,a.name,a.trimname,a.closingbal,isnull(a.mtag,'') as mtag,a.cunit,a.invinmain,a.amcamount,a.addons,a.groupcode," &
                  "ar.name as aname,c.name as cname,s.name as sname,t.name as tname,sm.name as smname,d.name as dname from acm a " &
                  "left join area ar on a.area=ar.code left join city c on a.city=c.code left join state s on a.state=s.code " &
                  "left join type t on a.package=t.code left join sman sm on a.sman=sm.code left join dealer d on a.dealer=d.code " &
                  "where a.slcd = 'CL'"
        ' The Search By buttons pick the field the text is looked for in; Name and Split Name
        ' search the name as above (Old Name adds the name before a name change).
        If lSearch <> "" Then
            If rbCode.Checked Then
                gStrSql = gStrSql & " and (a.altercode like @Text or a.code = @Code)"
            ElseIf rbAddress.Checked Then
                gStrSql = gStrSql & " and (a.address like @Any or a.address1 like @Any or a.address2 like @Any)"
            ElseIf rbPhone.Checked Then
                gStrSql = gStrSql & " and (a.telephone like @Any or a.telephone1 like @Any or a.mobile like @Any)"
            ElseIf rbCName.Checked Then
                gStrSql = gStrSql & " and exists (select * from AcmContact c where c.slcd='CL' and c.acno=a.code and c.name like @Any)"
            ElseIf rbCMobile.Checked Then
                gStrSql = gStrSql & " and exists (select * from AcmContact c where c.slcd='CL' and c.acno=a.code and cast(c.mobile as nvarchar(20)) like @Any)"
            ElseIf rbGSTIN.Checked Then
                gStrSql = gStrSql & " and a.gstno like @Any"
            Else
                gStrSql = gStrSql & " and (a.name like @Like or a.trimname like @Trim or a.code = @Code" & IIf(chkOldName.Checked, " or a.namechange like @Any", "") & ")"
            End If
        End If
        If mArea <> 0 Then gStrSql = gStrSql & " and a.area = @Area"
        If mCity <> 0 Then gStrSql = gStrSql & " and a.city = @City"
        If mDealer <> 0 Then gStrSql = gStrSql & " and a.dealer = @Dealer"
        If mSman <> 0 Then gStrSql = gStrSql & " and a.sman = @SMan"
        If mState <> 0 Then gStrSql = gStrSql & " and a.state = @State"
        If mType <> 0 Then gStrSql = gStrSql & " and a.package = @Type"
        If chkActiveOnly.Checked Then gStrSql = gStrSql & " and a.status <> '*'"
        If chkHalfYearlyAMC.Checked Then gStrSql = gStrSql & " and a.gltype = 'Y'"
        If pSupportCatCode <> 0 Then gStrSql = gStrSql & " and a.sysrec = @SupportCat"
        If mGroupUnitName <> "" Then gStrSql = gStrSql & " and a.groupname = @GroupName"
        ' The warranty counter lists the customers renewed at least mWarrantyCtrNo times.
        If mRenewalHistory Then gStrSql = gStrSql & " and (select count(*) from WarrantyHistory w where w.acno = a.code) >= @WarrantyCtr"
        If mPCAppActivated Then gStrSql = gStrSql & " and a.pcappyear <> 0"
        If mOrdAppActivated Then gStrSql = gStrSql & " and a.ordappyear <> 0"
        If mWebSNSActivated Then gStrSql = gStrSql & " and a.websnsyear <> 0"
        If mOrdWebActivated Then gStrSql = gStrSql & " and a.ordwebyear <> 0"
        If mSManAppActivated Then gStrSql = gStrSql & " and a.smanappyear <> 0"
        gStrSql = gStrSql & " order by case when a.code = @Code then 0 else 1 end,case when a.trimname like @Trim then 0 else 1 end,case when a.status = '*' then 1 else 0 end,a.name"
        Using Conn As New SqlConnection
            Conn.ConnectionString = db.ConnectionString
            Conn.Open()
            cmd = New SqlCommand(gStrSql, Conn)
            cmd.Parameters.AddWithValue("@Trim", TrimText(lSearch, "") & "%")
            cmd.Parameters.AddWithValue("@Code", CLng(Val(lSearch)))
            If lSearch <> "" Then
                cmd.Parameters.AddWithValue("@Like", lLike)
                cmd.Parameters.AddWithValue("@Text", lSearch & "%")
                cmd.Parameters.AddWithValue("@Any", "%" & lSearch & "%")
            End If
            cmd.Parameters.AddWithValue("@GroupName", If(mGroupUnitName, ""))
            cmd.Parameters.AddWithValue("@Area", mArea)
            cmd.Parameters.AddWithValue("@City", mCity)
            cmd.Parameters.AddWithValue("@Dealer", mDealer)
            cmd.Parameters.AddWithValue("@SMan", mSman)
            cmd.Parameters.AddWithValue("@State", mState)
            cmd.Parameters.AddWithValue("@Type", mType)
            cmd.Parameters.AddWithValue("@SupportCat", CStr(pSupportCatCode))
            cmd.Parameters.AddWithValue("@WarrantyCtr", mWarrantyCtrNo)
            RsTemp = cmd.ExecuteReader()
            Do While RsTemp.Read()
                ' Filling the last row adds another, so one blank row always follows the data.
                If lRow = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1
                Grid.Item("PName", lRow).Value = RsTemp.Item("name").ToString
                Grid.Item("Area", lRow).Value = RsTemp.Item("aname").ToString
                Grid.Item("City", lRow).Value = RsTemp.Item("cname").ToString
                Grid.Item("State", lRow).Value = RsTemp.Item("sname").ToString
                Grid.Item("SD", lRow).Value = RsTemp.Item("smname").ToString
                Grid.Item("Type", lRow).Value = RsTemp.Item("tname").ToString
                If Val(RsTemp.Item("closingbal").ToString) <> 0 Then Grid.Item("Due", lRow).Value = Format(Val(RsTemp.Item("closingbal").ToString), gDecPlaces)
                Grid.Item("Code", lRow).Value = RsTemp.Item("code").ToString
                Grid.Item("TrimName", lRow).Value = RsTemp.Item("trimname").ToString
                Grid.Item("Tag", lRow).Value = RsTemp.Item("mtag").ToString
                Grid.Item("Cunit", lRow).Value = RsTemp.Item("cunit").ToString
                Grid.Item("Column6", lRow).Value = RsTemp.Item("invinmain").ToString
                Grid.Item("Column7", lRow).Value = RsTemp.Item("amcamount").ToString
                Grid.Item("Dealer", lRow).Value = RsTemp.Item("dname").ToString
                Grid.Item("AddOns", lRow).Value = RsTemp.Item("addons").ToString
                Grid.Item("GroupCode", lRow).Value = RsTemp.Item("groupcode").ToString
                lRow = lRow + 1
            Loop
            RsTemp.Close()
        End Using
        lblCount.Text = lRow
        Grid.CurrentCell = Grid.Item("PName", 0)
    End Sub

End Class
