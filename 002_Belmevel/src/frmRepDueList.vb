Imports System.Data.SqlClient

''' <summary>
''' Criteria for the due list: area, city, dealer, salesman and type filters picked through their
''' searches (which call back Pick or Reset), an optional bill date range, and for MASTER the cash
''' challan clearing mode. Show opens frmDueList with them.
''' </summary>
Public Class frmRepDueList
    ''' <summary>
    ''' Which filter the open search is picking: AR, CT, DL, SM or TY.
    ''' </summary>
    Dim mFlag As String
    Dim mArea, mCity, mDealer, mSman, mType As Long

    Private Sub frmRepDueList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearFilters()
        dtpFrom.Value = gFyearFrom
        dtpTo.Value = gServerDate
        chkClearDues.Visible = (gUser = "MASTER")
    End Sub

    ''' <summary>
    ''' Each filter button clears its filter when one is set, otherwise opens its search with this
    ''' form as invoker, as frmAreaSearch does for its city filter.
    ''' </summary>
    Private Sub btnArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArea.Click
        mFlag = "AR"
        If mArea <> 0 Then
            mArea = 0 : lblArea.Text = "ALL"
        Else
            frmAreaSearch.InvokingObject = Me
            ShowForm(frmAreaSearch, MdiParent)
            Me.Hide()
        End If
    End Sub

    Private Sub btnCity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCity.Click
        mFlag = "CT"
        If mCity <> 0 Then
            mCity = 0 : lblCity.Text = "ALL"
        Else
            frmCitySearch.InvokingObject = Me
            ShowForm(frmCitySearch, MdiParent)
            Me.Hide()
        End If
    End Sub

    Private Sub btnDealer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDealer.Click
        mFlag = "DL"
        If mDealer <> 0 Then
            mDealer = 0 : lblDealer.Text = "ALL"
        Else
            frmDealerSearch.InvokingObject = Me
            ShowForm(frmDealerSearch, MdiParent)
            Me.Hide()
        End If
    End Sub

    Private Sub btnSMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMan.Click
        mFlag = "SM"
        If mSman <> 0 Then
            mSman = 0 : lblSMan.Text = "ALL"
        Else
            frmSManSearch.InvokingObject = Me
            ShowForm(frmSManSearch, MdiParent)
            Me.Hide()
        End If
    End Sub

    Private Sub btnType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnType.Click
        mFlag = "TY"
        If mType <> 0 Then
            mType = 0 : lblType.Text = "ALL"
        Else
            frmTypeSearch.InvokingObject = Me
            ShowForm(frmTypeSearch, MdiParent)
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Called back by the search that mFlag names, with the chosen code.
    ''' </summary>
    Public Function Pick(ByVal LCode As Long) As Boolean
        Dim lRd As SqlDataReader
        Dim lTable As String
        Dim lLabel As Label
        Select Case mFlag
            Case "AR" : mArea = LCode : lTable = "Area" : lLabel = lblArea
            Case "CT" : mCity = LCode : lTable = "City" : lLabel = lblCity
            Case "DL" : mDealer = LCode : lTable = "Dealer" : lLabel = lblDealer
            Case "SM" : mSman = LCode : lTable = "SMan" : lLabel = lblSMan
            Case "TY" : mType = LCode : lTable = "Type" : lLabel = lblType
            Case Else : Exit Function
        End Select
        lLabel.Text = "ALL"
        If LCode <> 0 Then
            lRd = ParamCommand("Select Name from " & lTable & " where Code = @Code", "@Code", LCode).ExecuteReader
            While lRd.Read
                lLabel.Text = lRd("Name").ToString
                Pick = True
            End While
            lRd.Close()
        End If
        Reset()
    End Function

    ''' <summary>
    ''' Puts focus back on the filter that opened the search, or on Show.
    ''' </summary>
    Public Sub Reset()
        Select Case mFlag
            Case "AR" : btnArea.Focus()
            Case "CT" : btnCity.Focus()
            Case "DL" : btnDealer.Focus()
            Case "SM" : btnSMan.Focus()
            Case "TY" : btnType.Focus()
            Case Else : btnShow.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Criteria is a where-clause continuation on the customer (Acm "a"), as frmDueList.FillGrid
    ''' appends it; it holds only the codes picked above.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Dim lCriteria As String = ""
        Dim lFilters As String = ""
        If mArea <> 0 Then lCriteria = lCriteria & " and a.Area = " & mArea : lFilters = lFilters & "Area: " & lblArea.Text & "  "
        If mCity <> 0 Then lCriteria = lCriteria & " and a.City = " & mCity : lFilters = lFilters & "City: " & lblCity.Text & "  "
        If mDealer <> 0 Then lCriteria = lCriteria & " and a.Dealer = " & mDealer : lFilters = lFilters & "Dealer: " & lblDealer.Text & "  "
        If mSman <> 0 Then lCriteria = lCriteria & " and a.SMan = " & mSman : lFilters = lFilters & "Salesman: " & lblSMan.Text & "  "
        If mType <> 0 Then lCriteria = lCriteria & " and a.Package = " & mType : lFilters = lFilters & "Type: " & lblType.Text & "  "

        frmDueList.Slcd = "CL"
        frmDueList.Criteria = lCriteria
        If chkDate.Checked Then
            frmDueList.mDtFrom = dtpFrom.Value.Date
            frmDueList.mDtTo = dtpTo.Value.Date
            lFilters = lFilters & "From " & Format(dtpFrom.Value, "dd-MMM-yyyy") & " To " & Format(dtpTo.Value, "dd-MMM-yyyy")
        Else
            frmDueList.mDtFrom = Date.MinValue
            frmDueList.mDtTo = Date.MinValue
        End If
        frmDueList.pClearDues = (gUser = "MASTER" And chkClearDues.Checked)
        frmDueList.lblFilters.Text = IIf(Trim(lFilters) = "", "ALL", Trim(lFilters))
        frmDueList.InvokingObject = Me
        ShowForm(frmDueList, MdiParent)
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearFilters()
        btnArea.Focus()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub ClearFilters()
        mFlag = ""
        mArea = 0 : mCity = 0 : mDealer = 0 : mSman = 0 : mType = 0
        lblArea.Text = "ALL"
        lblCity.Text = "ALL"
        lblDealer.Text = "ALL"
        lblSMan.Text = "ALL"
        lblType.Text = "ALL"
        chkDate.Checked = False
        chkClearDues.Checked = False
    End Sub
End Class
