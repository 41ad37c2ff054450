' Loads the contact, tax and bank columns of one acm row, picked by SLCD and Code, into the text
' boxes when the form loads. Save writes every box back, trimmed, in one update between the
' ExecuteBCA "B" and "C" calls. The row is only updated and never inserted, so the acm row must
' already exist. Both Save and Close finish through btnClose, which refreshes frmLedgerSearch
' before this form closes.
Imports System.Data.SqlClient
''' <summary>
''' Other details (addresses, phones, PAN, Aadhar, bank) of one acm account, opened from
''' frmLedgerSearch. Set Code and SLCD before the form loads.
''' </summary>
Public Class frmLedgerMasterOD
    Private mCode As Long
    Private mSLCD As String
    Public Property Code() As Long
        Get
            Return mCode
        End Get
        Set(ByVal value As Long)
            mCode = value
        End Set
    End Property
    Public Property SLCD() As String
        Get
            Return mSLCD
        End Get
        Set(ByVal value As String)
            mSLCD = value
        End Set
    End Property

    Private Sub frmLedgerMasterOD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PickMstDetails()
    End Sub

    ''' <summary>
    ''' The columns are the ones frmLedgerSearch shows: Fax beside "Pan No." and Address2 as the
    ''' third address line (the account number of a transaction book, whose box the caller hides).
    ''' </summary>
    Private Sub PickMstDetails()
        Dim RsTemp As SqlDataReader
        ' SLCD goes into the SQL text as it stands, while Code is numeric. If several rows match,
        ' the last one read fills the boxes; if none match, the boxes keep what they already held.
        gStrSql = "Select * from acm where slcd = '" & SLCD & "' and code = " & Code
        RsTemp = gClsDA.GetRecords(gStrSql)
        Do While RsTemp.Read()
            txtAddress1.Text = RsTemp.Item("Address").ToString
            txtAddress2.Text = RsTemp.Item("Address1").ToString
            txtAddress3.Text = RsTemp.Item("Address2").ToString
            txtPhone1.Text = RsTemp.Item("Telephone").ToString
            txtPhone2.Text = RsTemp.Item("Telephone1").ToString
            txtMobile.Text = RsTemp.Item("Mobile").ToString
            txtEmail.Text = RsTemp.Item("Email").ToString
            txtPan.Text = RsTemp.Item("Fax").ToString
            txtAadhar.Text = RsTemp.Item("Aadhar").ToString
            txtBank.Text = RsTemp.Item("Bank").ToString
            txtBranch.Text = RsTemp.Item("Branch").ToString
            txtReference.Text = RsTemp.Item("Reference").ToString
        Loop
        RsTemp.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmLedgerSearch.PickDetails()
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Only this form's columns are set, so the name, group, balance and other columns saved by
        ' frmLedgerMaster stay unchanged. txtAddress3 writes Address2, so for a transaction book
        ' it replaces the account number that frmLedgerMaster saves.
        gStrSql = "update acm set Address=@Address,Address1=@Address1,Address2=@Address2,Telephone=@Telephone,Telephone1=@Telephone1," &
                  "Mobile=@Mobile,Email=@Email,Fax=@Fax,Aadhar=@Aadhar,Bank=@Bank,Branch=@Branch,Reference=@Reference " &
                  "where slcd = @Slcd and code = " & Code
        ExecuteBCA("B", "", 0)
        ExecuteBCAWithParams(gStrSql, BCAParam("@Address", Trim(txtAddress1.Text)), BCAParam("@Address1", Trim(txtAddress2.Text)),
                             BCAParam("@Address2", Trim(txtAddress3.Text)), BCAParam("@Telephone", Trim(txtPhone1.Text)),
                             BCAParam("@Telephone1", Trim(txtPhone2.Text)), BCAParam("@Mobile", Trim(txtMobile.Text)),
                             BCAParam("@Email", Trim(txtEmail.Text)), BCAParam("@Fax", Trim(txtPan.Text)),
                             BCAParam("@Aadhar", Trim(txtAadhar.Text)), BCAParam("@Bank", Trim(txtBank.Text)),
                             BCAParam("@Branch", Trim(txtBranch.Text)), BCAParam("@Reference", Trim(txtReference.Text)),
                             BCAParam("@Slcd", SLCD))
        ExecuteBCA("C", "", 0)
        ' Save ends through btnClose so the search list shows the saved values before the form
        ' closes.
        btnClose.PerformClick()
    End Sub
End Class
