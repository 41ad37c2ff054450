' Loads a customer record into the form and sets what each user may edit, based on the form's mode
' and the global user role. In add mode the form is cleared; otherwise the stored customer is
' loaded and fields fixed at creation are dropped from the tab order. MASTER keeps every field
' editable, SUPERVISOR keeps a few, and other users lose most billing and AMC fields. Mode must be
' set before the form loads, because Load branches on it.
Imports System.Data.SqlClient
Imports ESPLTextBox
Imports Newtonsoft.Json

Partial Public Class frmCustomerMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load treats "A" as add and any other value as edit; "M" also locks the name and address
    ''' fields.
    ''' </summary>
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

    Private Sub frmCustomerMaster_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Trim lets a status padded with spaces still match "*", so the inactive date is shown
        ' only for that status.
        If Trim(ESPLTBStatus.Text) = "*" Then
            dtpInactiveDate.Visible = True
        Else
            dtpInactiveDate.Visible = False
        End If
        ' Val gives 0 for blank or non-numeric text, so ProNewAmc runs only when the node AMC
        ' count is positive.
        If Val(ESPLTBNodeAMC.Text) > 0 Then
            Call ProNewAmc()
        End If
    End Sub

    Private Sub frmCustomerMaster_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing re-enables the search form's buttons by role: Add for everyone, Edit for MASTER
        ' or SUPERVISOR, Delete only for MASTER.
        With frmCustomerSearch
            .btnAdd.Enabled = True
            If gUser = "MASTER" Or gUser = "SUPERVISOR" Then .btnEdit.Enabled = True
            If gUser = "MASTER" Then .btnDelete.Enabled = True
        End With
    End Sub

    Private Sub frmCustomerMaster_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call FillCategoryCmb() ' Category Combo

        If Mode = "A" Then
            Call ClearForm()
            ' mmodecontact is set to "A" only on the add path; the edit path leaves it unchanged.
            mmodecontact = "A"
        Else
            Call PickMstDetails()
            ' Pin code and city leave the tab order unless the area code is "#NA" or "#OS". For
            ' example, an area of "#OS" keeps both tab stops.
            If ESPLTBAreaCode.Text <> "#NA" And ESPLTBAreaCode.Text <> "#OS" Then
                ESPLTBPinCode.TabStop = False
                txtCityStr.TabStop = False
            End If
            ESPLTBTypeCode.TabStop = False
            dtpRegDate.TabStop = False
            dtpAMCDate.TabStop = False
            ESPLTBRegAmount.TabStop = False
            ESPLTBAMCAmount.TabStop = False
            ' mOldType keeps the type code as loaded, before the user can change it.
            mOldType = ESPLTBTypeCode.Text
        End If

        ' On edit, non-MASTER users cannot change name, dealer or AMC quantity, and only
        ' SUPERVISOR may still change the type code.
        If Mode <> "A" And gUser <> "MASTER" Then
            txtCustName.Enabled = False
            ESPLTBDealerCode.Enabled = False
            txtAmcqty.Enabled = False

            If gUser <> "SUPERVISOR" Then ESPLTBTypeCode.Enabled = False
        End If

        ' Registration amount ends up disabled for every non-MASTER user on edit. On add,
        ' SUPERVISOR keeps it, but other users lose it in the nested check below.
        If gUser <> "MASTER" Then
            If Mode <> "A" Then ESPLTBRegAmount.Enabled = False

            ESPLTBAMCAmount.Enabled = False
            ESPLTBBasicAMC.Enabled = False
            ESPLTBNodeAMC.Enabled = False
            txtAlias.Enabled = False
            ESPLTBCode.Enabled = False
            ESPLTBAreaCode.Enabled = False
            ESPLTBSmanCode.Enabled = False
            ESPLTBDealerCode.Enabled = False
            dtpRegDate.Enabled = False
            dtpAMCDate.Enabled = False
            rbAMC.Enabled = False
            rbCash.Enabled = False
            txtInvName.Enabled = False
            txtInvAddress.Enabled = False
            txtInvAddress1.Enabled = False
            txtInvAddress2.Enabled = False
            txtGroupName.Enabled = False
            ChkInvName.Enabled = False
            chkSQL.Enabled = False
            ESPLTBStatus.Enabled = False
            dtpInactiveDate.Enabled = False
            txtNameChange.Enabled = False
            dtpNameChange.Enabled = False
            txtAMCNarr.Enabled = False
            txtExtraServInvRem.Enabled = False
            txtBranch.Enabled = False
            ESPLTBReference.Enabled = False
            chkAutoGen.Enabled = False
            chkHYrAMC.Enabled = False
            txtAmcqty.Enabled = False
            ESPLTBPinCode.Enabled = False
            txtCityStr.Enabled = False
            chkEinvBilling.Enabled = False

            Label32.Visible = False
            Label33.Visible = False

            txtStaticID.Visible = False
            txtStaticIP.Visible = False

            If gUser <> "SUPERVISOR" Then
                ESPLTBRegAmount.Enabled = False
                CmbSupportCat.Enabled = False
                chkGlobalAPP.Enabled = False
            End If
        End If

        ' The dealer code is captured after loading, so mDealerOld holds the value as loaded.
        mDealerOld = ESPLTBDealerCode.Text

        ' Mode "M" locks name and address for every role, MASTER included.
        If Mode = "M" Then
            txtCustName.Enabled = False
            txtAddress.Enabled = False
            txtAddress1.Enabled = False
            txtAddress2.Enabled = False
        End If
        lblNewAMC.Text = ""
    End Sub

    Private Sub rbAMC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAMC.CheckedChanged, rbCash.CheckedChanged
        ' Both radios share this handler. Choosing cash clears and disables auto-generation and
        ' half-year AMC, while choosing AMC re-enables them but leaves them unchecked.
        If rbCash.Checked Then
            chkAutoGen.Checked = False
            chkAutoGen.Enabled = False
            chkHYrAMC.Checked = False
            chkHYrAMC.Enabled = False
        Else
            chkAutoGen.Enabled = True
            chkHYrAMC.Enabled = True
        End If
    End Sub

    Private Sub AllCtrlKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbState.KeyDown, rbCash.KeyDown, cmbDC.KeyDown, rbAMC.KeyDown, chkSQL.KeyDown
        ' Enter is turned into a Tab, so focus moves to the next control; other keys pass through
        ' unchanged.
        Select Case e.KeyCode
            Case Keys.Enter
                System.Windows.Forms.SendKeys.Send("{TAB}")
            Case Else
        End Select
    End Sub


End Class
