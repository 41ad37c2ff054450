' Declares the controls of a customer master form, most held as WithEvents fields, together with
' private instance fields for the form's working state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCustomerMaster
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in the form's other partial-class files handle these controls'
    ''' events through Handles clauses; Friend makes each control reachable from any code in the
    ''' same assembly.
    ''' </summary>
    Friend WithEvents lblStateCode As System.Windows.Forms.Label
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents gbPincode As System.Windows.Forms.GroupBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents lblPinCode2 As System.Windows.Forms.Label
    Friend WithEvents lblPinCode1 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    ''' <summary>
    ''' These text boxes are of type ESPLTextBox.ESPLTextBox, not the standard Windows Forms
    ''' TextBox, so their extra members come from that library.
    ''' </summary>
    Friend WithEvents txtSQLVersion As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtDataSep As ESPLTextBox.ESPLTextBox
    Friend WithEvents CmbSupportCat As ComboBox
    Friend WithEvents chkNoGSTN As System.Windows.Forms.CheckBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtNameChange As System.Windows.Forms.TextBox
    Friend WithEvents dtpNameChange As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtAMCNarr As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtAppCity As System.Windows.Forms.TextBox
    Friend WithEvents chkGlobalAPP As System.Windows.Forms.CheckBox
    Friend WithEvents ESPLTBPinCode As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtCityStr As TextBox
    Friend WithEvents chkEinvBilling As CheckBox
    Friend WithEvents ESPLTBBasicAMC As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents ESPLTBNodeAMC As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents lblNoOfUsers As Label
    Friend WithEvents lblNewAMC As Label
    Friend WithEvents chkHYrAMC As CheckBox
    Friend WithEvents txtGroupName As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txtStaticIP As TextBox
    Friend WithEvents txtStaticID As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents txtExtraServInvRem As TextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents txtBranch As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As Label

    ''' <summary>
    ''' A Dim at class level declares private instance fields, so each open form keeps its own
    ''' copies; these String fields start as Nothing, not as empty strings.
    ''' </summary>
    Dim mCustName As String, mAddress As String, mAddress1 As String, mAddress2 As String, mmodecontact As String
    Dim mDealerOld As String, mOldType As String, mMode As String, mFlag As String, mRemarksMsg As String
    ''' <summary>
    ''' These Long fields are 64-bit integers and start at 0, as the Double fields below start at
    ''' 0.0.
    ''' </summary>
    Dim mCode As Long, mArea As Long, mCity As Long, mType As Long, mSman As Long, mSmanOld As Long, mDealer As Long
    Dim mDealerOldCode As Long, mMainUnitArea As Long, mDefDealerCode As Long, mCUnit As Long
    Dim mSmanCommPer As Double, mDealerCommPer As Double, mSmanSqlComm As Double
    ''' <summary>
    ''' mOldRegDt starts at the minimum Date value until the form's code assigns it.
    ''' </summary>
    Dim mOldRegDt As Date
    ''' <summary>
    ''' pMaxUser is the only Public field in this list, so code outside the form can set or read it
    ''' directly; it starts as Nothing.
    ''' </summary>
    Public pMaxUser As String
End Class
