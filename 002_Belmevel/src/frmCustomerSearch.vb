' Declares the state of a Windows Forms window: a main DataGridView, a search text box, radio
' buttons, many buttons and check boxes, detail labels, and further grids and group boxes. The
' controls are Friend WithEvents fields, so any method of the class with a Handles clause naming
' one of them receives that control's events. The private Dim fields hold strings, numeric codes,
' dates and Boolean flags that every method of the partial class shares as its working state. The
' Public p-prefixed fields are the only members here that code outside the assembly can reach, so
' callers configure an instance through them.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCustomerSearch
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Typed as the base Form class, so it can refer to an instance of any form type; it stays
    ''' Nothing until assigned.
    ''' </summary>
    Private mFrm As Form
    ''' <summary>
    ''' A Dim at class level declares a Private field, so none of these plain fields is reachable
    ''' from outside the class.
    ''' </summary>
    Dim mCriteria As String
    ''' <summary>
    ''' In VB.NET a single As clause applies to every name in the list, so all seven are String;
    ''' each holds Nothing until assigned.
    ''' </summary>
    Dim mFlag, mMode, mFilter, mStatus, mGroupUnitName, mMiscFilters, mAutoGenLockStr As String
    ''' <summary>
    ''' Long is a signed 64-bit integer that starts at 0, so a stored 0 cannot be told apart from a
    ''' field that was never set.
    ''' </summary>
    Dim mGroupUnitCode As Long
    ''' <summary>
    ''' All seven share the Long type through the single As clause and likewise start at 0.
    ''' </summary>
    Dim mArea, mSman, mType, mCity, mDealer, mState, mService As Long
    ''' <summary>
    ''' Typed as the IContainer interface for holding components; it remains Nothing until something
    ''' assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend keeps each control visible across the assembly, and WithEvents binds Handles-clause
    ''' methods to it; assigning a different control to such a field detaches those handlers from
    ''' the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents lblCode As System.Windows.Forms.Label
    ''' <summary>
    ''' Like every WithEvents field, Grid is Nothing until a control is assigned, and its handlers
    ''' fire only after that assignment.
    ''' </summary>
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblAddress2 As System.Windows.Forms.Label
    Friend WithEvents lblAddress1 As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnLedger As System.Windows.Forms.Button
    Friend WithEvents gbContact As System.Windows.Forms.GroupBox
    Friend WithEvents GridContact As System.Windows.Forms.DataGridView
    Friend WithEvents btnSale As System.Windows.Forms.Button
    Friend WithEvents btnReceipt As System.Windows.Forms.Button
    Friend WithEvents btnDueList As System.Windows.Forms.Button
    Friend WithEvents gbFilters As System.Windows.Forms.GroupBox
    Friend WithEvents gbSearch As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Radio buttons with default AutoCheck that share a parent container are mutually exclusive:
    ''' checking one clears the others in that container, so rbCMobile through rbName form a single
    ''' choice only if they sit in the same container.
    ''' </summary>
    Friend WithEvents rbCMobile As System.Windows.Forms.RadioButton
    Friend WithEvents rbCName As System.Windows.Forms.RadioButton
    Friend WithEvents rbPhone As System.Windows.Forms.RadioButton
    Friend WithEvents rbAddress As System.Windows.Forms.RadioButton
    Friend WithEvents rbSplitName As System.Windows.Forms.RadioButton
    Friend WithEvents rbName As System.Windows.Forms.RadioButton
    Friend WithEvents btnDealer As System.Windows.Forms.Button
    Friend WithEvents btnSMan As System.Windows.Forms.Button
    Friend WithEvents btnType As System.Windows.Forms.Button
    Friend WithEvents btnCity As System.Windows.Forms.Button
    Friend WithEvents btnArea As System.Windows.Forms.Button
    ''' <summary>
    ''' A CheckBox exposes Checked as a Boolean; a third, indeterminate state exists only when
    ''' ThreeState is enabled and is read through CheckState.
    ''' </summary>
    Friend WithEvents chkDueOnly As System.Windows.Forms.CheckBox
    Friend WithEvents btnSerialAmc As System.Windows.Forms.Button
    Friend WithEvents lblamcamt As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblamcdate As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblregdate As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblregamt As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSerialName As System.Windows.Forms.Button
    Friend WithEvents btnSerialServices As System.Windows.Forms.Button
    Friend WithEvents lblSQLVersion As System.Windows.Forms.Label
    Friend WithEvents lblsql As System.Windows.Forms.Label
    Friend WithEvents lblsca As System.Windows.Forms.Label
    Friend WithEvents chkunverified As System.Windows.Forms.CheckBox
    Friend WithEvents BtnMu As System.Windows.Forms.Button
    Friend WithEvents BtnSu As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Btntree As System.Windows.Forms.Button
    Friend WithEvents txtrefrence As System.Windows.Forms.TextBox
    Friend WithEvents btnSuperPW As System.Windows.Forms.Button
    ''' <summary>
    ''' A ComboBox's SelectedIndex is -1 when nothing is selected, so reading SelectedItem in that
    ''' case yields Nothing.
    ''' </summary>
    Friend WithEvents cmbMaxUser As System.Windows.Forms.ComboBox
    Friend WithEvents btnMaxUser As System.Windows.Forms.Button
    Friend WithEvents lblinvname As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnState As System.Windows.Forms.Button
    Friend WithEvents lblInactiveDate As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents chkOrderBy As System.Windows.Forms.CheckBox
    Friend WithEvents chkInactive As System.Windows.Forms.CheckBox
    Friend WithEvents chkAmcAmt As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegAmt As System.Windows.Forms.CheckBox
    Friend WithEvents chkAmcDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkSrlUpto As System.Windows.Forms.CheckBox
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents BtnExportToExcel As System.Windows.Forms.Button
    Friend WithEvents btnNoteBook As System.Windows.Forms.Button
    Friend WithEvents cmdcustReceipt As System.Windows.Forms.Button
    Friend WithEvents lblSrlUpto As System.Windows.Forms.Label
    Friend WithEvents lblAlterCode As System.Windows.Forms.Label
    Friend WithEvents chkPendingSrl As System.Windows.Forms.CheckBox
    Friend WithEvents chkExpired As System.Windows.Forms.CheckBox
    Friend WithEvents btnEsMember As System.Windows.Forms.Button
    Friend WithEvents btnCallReport As System.Windows.Forms.Button
    Friend WithEvents lblRemDate As System.Windows.Forms.Label
    Friend WithEvents lblRemark As System.Windows.Forms.Label
    Friend WithEvents chkAutoGen As System.Windows.Forms.CheckBox
    Friend WithEvents lblSale As System.Windows.Forms.Label
    ''' <summary>
    ''' OpenFileDialog is a component rather than a control, so it never appears on the form
    ''' surface; its ShowDialog returns DialogResult.OK only when the user confirms a file.
    ''' </summary>
    Friend WithEvents OpDG As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnServices As System.Windows.Forms.Button
    Friend WithEvents lblRemarksMsg As System.Windows.Forms.Label
    Friend WithEvents lblCalls As System.Windows.Forms.Label
    Friend WithEvents rbCode As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents lblAdd1 As System.Windows.Forms.Label
    Friend WithEvents lblAdd2 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblPh As System.Windows.Forms.Label
    Friend WithEvents lblPh1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblEm As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblRegAmount As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblRegDt As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblAmcDt As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblSUName As System.Windows.Forms.Label
    Friend WithEvents lblAmcAmount As System.Windows.Forms.Label
    Friend WithEvents txtSuSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents gbSuDetails As System.Windows.Forms.GroupBox
    Friend WithEvents GridSU As System.Windows.Forms.DataGridView
    Friend WithEvents gbSubUnit As System.Windows.Forms.GroupBox
    Friend WithEvents btnExitSU As System.Windows.Forms.Button
    Friend WithEvents lblUnitCode As System.Windows.Forms.Label
    Friend WithEvents GridSuDet As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Holding individual DataGridViewTextBoxColumn objects in fields lets code address a column
    ''' directly instead of by index or by name string.
    ''' </summary>
    Friend WithEvents GrUnitName As DataGridViewTextBoxColumn
    Friend WithEvents GrUnitType As DataGridViewTextBoxColumn
    Friend WithEvents lblMainUnit As System.Windows.Forms.Label

    ''' <summary>
    ''' Typed Object, so it can hold a value of any type; a number stored here is boxed and keeps
    ''' its runtime type.
    ''' </summary>
    Dim mMainUnit As Object
    Dim mSUcode As Object
    ''' <summary>
    ''' From here on, control types are written without the System.Windows.Forms qualifier but name
    ''' the same types as above.
    ''' </summary>
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    ''' <summary>
    ''' Each of these grids is a separate DataGridView with its own rows and columns; filling one
    ''' leaves the others unchanged.
    ''' </summary>
    Friend WithEvents GridRenewalCount As DataGridView
    Friend WithEvents GridNewTypeSumm As DataGridView
    Friend WithEvents GridInactiveTypeSumm As DataGridView
    Friend WithEvents GridCustList As DataGridView
    Friend WithEvents GridStateSumm As DataGridView
    Friend WithEvents GridAreaSumm As DataGridView
    Friend WithEvents GridIncGroupSum As DataGridView
    Friend WithEvents GridNewGroupSumm As DataGridView
    Friend WithEvents GridServiceCount As DataGridView
    Friend WithEvents btnServicesStatus As Button
    Friend WithEvents gbServicesStatus As GroupBox
    Friend WithEvents btnEInvMonthlyCount As Button
    Friend WithEvents btnPendEInvoice As Button
    Friend WithEvents btnGbEInvClose As Button
    Friend WithEvents lblInputValue As Label
    Friend WithEvents lblCashTotal As Label
    Friend WithEvents lblExtraSerInvRem As Label
    Friend WithEvents lblBranch As Label
    Friend WithEvents lblOpenedBy As Label
    ''' <summary>
    ''' These column fields stand for individual columns in the form's grids; their field names need
    ''' not match a column's HeaderText.
    ''' </summary>
    Friend WithEvents StartDt As DataGridViewTextBoxColumn
    Friend WithEvents ServicesName As DataGridViewTextBoxColumn
    Friend WithEvents ServiceAmt As DataGridViewTextBoxColumn
    Friend WithEvents ServiceVno As DataGridViewTextBoxColumn
    Friend WithEvents Desc As DataGridViewTextBoxColumn
    Friend WithEvents SerCode As DataGridViewTextBoxColumn
    Friend WithEvents Status As DataGridViewTextBoxColumn
    Friend WithEvents YearlyFld As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents PName As DataGridViewTextBoxColumn
    Friend WithEvents Area As DataGridViewTextBoxColumn
    Friend WithEvents City As DataGridViewTextBoxColumn
    Friend WithEvents State As DataGridViewTextBoxColumn
    Friend WithEvents SD As DataGridViewTextBoxColumn
    Friend WithEvents Type As DataGridViewTextBoxColumn
    Friend WithEvents Due As DataGridViewTextBoxColumn
    Friend WithEvents Flag As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Code As DataGridViewTextBoxColumn
    Friend WithEvents TrimName As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Tag As DataGridViewTextBoxColumn
    Friend WithEvents Cunit As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Dealer As DataGridViewTextBoxColumn
    Friend WithEvents FTPFolder As DataGridViewTextBoxColumn
    Friend WithEvents GrInclusive As DataGridViewTextBoxColumn
    Friend WithEvents GrImage As DataGridViewTextBoxColumn
    Friend WithEvents GrModule As DataGridViewTextBoxColumn
    Friend WithEvents GrArCode As DataGridViewTextBoxColumn
    Friend WithEvents BalAmt As DataGridViewTextBoxColumn
    Friend WithEvents AddOns As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Both are String through the shared As clause.
    ''' </summary>
    Dim mSearchForFlag, mButtonCaption As String
    Dim mYearlyYN As String
    Dim mYearlyFld As String
    ''' <summary>
    ''' Integer is 32-bit and signed; both fields start at 0.
    ''' </summary>
    Dim mAmcMonth, mActiveFinYear As Integer
    ''' <summary>
    ''' Booleans start False, so each flag reads as off until set.
    ''' </summary>
    Dim mNewGSTNo, mMismatchMaxUser As Boolean
    Dim mOldMaxuser As String
    Friend WithEvents GroupCode As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Date is a value type, so an unassigned Date field holds the type's minimum value rather than
    ''' Nothing.
    ''' </summary>
    Dim mS0AmcDateFrom As Date
    Friend WithEvents lblRows As Label
    Friend WithEvents lblEmailCount As Label
    ''' <summary>
    ''' Starts False like every Boolean field here.
    ''' </summary>
    Dim mChkBoxCheckedStatus As Boolean
    Dim mFinYearEndDt As Date
    Dim mShowAll As Boolean
    ''' <summary>
    ''' Public, so a caller can set it on an instance before showing the form; it stays 0 if no
    ''' caller does.
    ''' </summary>
    Public pSupportCatCode As Integer
    ''' <summary>
    ''' The Boolean fields from here on each start False and are read as off until some method sets
    ''' them.
    ''' </summary>
    Dim mCtrl As Boolean
    Dim mTotRow As Integer
    Dim mRenewalHistory As Boolean
    Dim mShowAllSubUnits As Boolean
    Dim mPendServiceInv As Boolean
    Dim mPCAppActivated As Boolean
    Dim mOrdAppActivated As Boolean
    Dim mWebSNSActivated As Boolean
    Dim mOrdWebActivated As Boolean
    Dim mSManAppActivated As Boolean
    Dim mInactiveNewSumm As Boolean
    Dim mDoNotShowGroupClBal As Boolean
    Dim mSkipPickDetails As Boolean
    ''' <summary>
    ''' Three Date fields from one As clause; each holds the minimum Date value until assigned.
    ''' </summary>
    Dim mFromDt, mSummFromDt, mSummToDt As Date
    ''' <summary>
    ''' Starts as Nothing until assigned, like the other String fields.
    ''' </summary>
    Dim mUnverifiedTxt As String
    ''' <summary>
    ''' Both Integer fields start at 0, which is also a valid row index in a DataGridView.
    ''' </summary>
    Dim mWarrantyCtrNo As Integer
    Dim mGridEInvRow As Integer
    ''' <summary>
    ''' Public fields with no property wrapper: a caller writes them directly, and no validation or
    ''' event runs on assignment.
    ''' </summary>
    Public pCurrRow As Integer
    Public pFromSales As Boolean
    ''' <summary>
    ''' Set by the Proforma Invoice menu: the sale form Sale opens offers the proforma option.
    ''' </summary>
    Public pProforma As Boolean
    ''' <summary>
    ''' Private Boolean that starts False.
    ''' </summary>
    Dim mInvoked As Boolean
End Class
