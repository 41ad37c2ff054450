' Declares the fields of a Windows Forms form: check boxes, a group box, labels, a delete button
' and text columns for a data grid, followed by form-level state fields. Every control is Friend
' WithEvents, so handler methods with a Handles clause bind to whichever control is assigned to
' the field. The Public state fields are open to any code holding the form instance, while the Dim
' fields are private to the class. None of the state fields has an initializer, so each starts at
' its type's default value until code assigns it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCallReportHistory
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from any code in the same assembly. WithEvents means
    ''' that assigning a new control to one of these fields detaches its handlers from the old
    ''' control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents ChkProminent As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblProCount As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblCallBackCount As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblOnlineCount As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents lblOnlineCount_2 As System.Windows.Forms.Label
    Friend WithEvents lblOnlineCount_1 As System.Windows.Forms.Label
    Friend WithEvents lblProCount_2 As System.Windows.Forms.Label
    Friend WithEvents lblCallBackCount_2 As System.Windows.Forms.Label
    Friend WithEvents lblProCount_1 As System.Windows.Forms.Label
    Friend WithEvents lblCallBackCount_1 As System.Windows.Forms.Label
    Friend WithEvents lblCallDuration As System.Windows.Forms.Label
    Friend WithEvents lblCustRemarks As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblcount5_2 As System.Windows.Forms.Label
    Friend WithEvents lblcount4_2 As System.Windows.Forms.Label
    Friend WithEvents lblcount6_2 As System.Windows.Forms.Label
    Friend WithEvents lblcount6_1 As System.Windows.Forms.Label
    Friend WithEvents lblcount5_1 As System.Windows.Forms.Label
    Friend WithEvents lblcount4_1 As System.Windows.Forms.Label
    Friend WithEvents lblCatCount6 As System.Windows.Forms.Label
    Friend WithEvents lblCatCount5 As System.Windows.Forms.Label
    Friend WithEvents lblCatCount4 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblTelCount As System.Windows.Forms.Label
    Friend WithEvents lblOthersCount As System.Windows.Forms.Label
    Friend WithEvents lblRunningCalls As System.Windows.Forms.Label
    Friend WithEvents lblCount1 As System.Windows.Forms.Label
    Friend WithEvents lblCount2 As System.Windows.Forms.Label
    Friend WithEvents lblCount3 As System.Windows.Forms.Label
    Friend WithEvents lblCount4 As System.Windows.Forms.Label
    Friend WithEvents lblCount5 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents chkSouthIndia As System.Windows.Forms.CheckBox
    Friend WithEvents chk365 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Each column is a DataGridViewTextBoxColumn, so its cells show and edit their values as text.
    ''' The left-to-right order in a grid follows each column's DisplayIndex, not the order of these
    ''' declarations.
    ''' </summary>
    Friend WithEvents GrSrlno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrAcno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrCallDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrCallTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrCallType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrSMName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrProblemType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrCallStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrComplaintNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrMobile1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrMobile2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrCallFor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrRemark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrProjectTyp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrOffline As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrBranch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrCompName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrCallTypeVal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrExecName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrCloseDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrCloseTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrState As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblCustName As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblCallStartBy As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level makes a field Private, so mCallType is visible only inside this class. As
    ''' an Integer with no initializer, it starts at 0.
    ''' </summary>
    Dim mCallType As Integer
    ''' <summary>
    ''' Any code holding the form instance can read or set these Public fields. The Booleans start
    ''' False, the Integers start at 0 and mDate starts at DateTime.MinValue until they are
    ''' assigned.
    ''' </summary>
    Public mPending As Boolean
    Public mLblDoubleClk As Boolean
    Public mFromTelephonic As Boolean
    Public mCustCode As Integer
    Public mSmCode As Integer
    Public mDate As DateTime

    ''' <summary>
    ''' These private fields start at their defaults: the Booleans False and mCurrRow 0.
    ''' </summary>
    Dim mShowAllClick As Boolean
    Dim mSearchComplaintNo As Boolean
    Dim mCurrRow As Integer
    Dim mProminent As Boolean

    ''' <summary>
    ''' The String fields start as Nothing. Calling a String method such as Length or Trim on one
    ''' before it is assigned throws NullReferenceException, while VB operators such as &amp; and =
    ''' treat Nothing as an empty string. mStatusCode starts at 0 and mError starts False.
    ''' </summary>
    Dim mJsonStr As String
    Dim mStrResponse As String
    Dim mStatusCode As Integer
    Dim mError As Boolean
    Dim murl As String

End Class
