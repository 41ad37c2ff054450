' Declares the controls of a Windows Forms form and a few fields that hold its state; the
' DesignerGenerated attribute marks the class as one the Windows Forms designer maintains. The
' controls include two date pickers for a range, a grid with eight text columns, several group
' boxes that carry their own date pickers, text boxes and buttons, and many labels. Each control
' is a WithEvents field, so methods in the class can attach to its events with Handles clauses.
' The Imports bring namespaces, classes and modules into scope, so their shared members can be
' called without qualification.
Imports System.Web
Imports System.Net.Http
Imports Newtonsoft.Json.Linq
Imports System.Web.HttpUtility
Imports System.Xml.XPath
Imports System.Math
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports Belmevel.ReportClass
Imports Belmevel.ClsFunctions
Imports Belmevel.clsMain
Imports Belmevel.modMain
Imports Belmevel.modFunctions
Imports Belmevel.frmVMain
Imports CrystalDecisions.CrystalReports.Engine


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLedger
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is Friend WithEvents, so code anywhere in the same assembly can reach the
    ''' control. When a new control is assigned to the field, Visual Basic detaches the Handles
    ''' methods from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents lblAcName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblSubtract As System.Windows.Forms.Label
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblOpBal As System.Windows.Forms.Label
    Friend WithEvents lblDebitOp As System.Windows.Forms.Label
    Friend WithEvents lblCreditOp As System.Windows.Forms.Label
    Friend WithEvents lblCreditCL As System.Windows.Forms.Label
    Friend WithEvents lblDebitCL As System.Windows.Forms.Label
    Friend WithEvents lblClBal As System.Windows.Forms.Label
    Friend WithEvents lblNarration As System.Windows.Forms.Label
    ''' <summary>
    ''' Group boxes such as this one hold their own set of controls, so the whole set can be shown,
    ''' hidden or enabled by changing the group box alone.
    ''' </summary>
    Friend WithEvents Gpb1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtbankcharges As System.Windows.Forms.TextBox
    Friend WithEvents btnChkreturnsave As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DTp1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnExit1 As System.Windows.Forms.Button
    Friend WithEvents Grid As HandledKeyGridView
    Friend WithEvents btnChkReturn As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblCurrBal As System.Windows.Forms.Label
    Friend WithEvents lblInvName As System.Windows.Forms.Label
    Friend WithEvents lblChqAmount As System.Windows.Forms.Label
    Friend WithEvents lblChqNo As System.Windows.Forms.Label
    Friend WithEvents LblPassDt As System.Windows.Forms.Label
    Friend WithEvents GpbBankRecon As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnExitBankRecon As System.Windows.Forms.Button
    Friend WithEvents dtpBankRecon As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnBankReconSave As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnBankRecon As System.Windows.Forms.Button
    Friend WithEvents cmdSummary As System.Windows.Forms.Button
    Friend WithEvents cmdRefresh As System.Windows.Forms.Button
    Friend WithEvents cmdExcel As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents btnFindNext As System.Windows.Forms.Button
    Friend WithEvents gbFind As System.Windows.Forms.GroupBox
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnTdsSumm As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents txtReason As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblArea As System.Windows.Forms.Label
    Friend WithEvents GrpCopyVoucher As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' These eight column fields let code refer to each column through the field itself rather than
    ''' by its index in a column collection, so reordering columns does not break such references.
    ''' </summary>
    Friend WithEvents DealerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PTVtype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PTVno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PTVdt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RefVno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoOfUser As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S1Mode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents S1Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnExtraServiceMark As System.Windows.Forms.Button

    ''' <summary>
    ''' Dim at class level makes these fields Private, so only code inside frmLedger can reach them.
    ''' Each starts at its type's default until assigned: Nothing for mFrm and the strings, 0 for
    ''' the numbers and False for the Booleans.
    ''' </summary>
    Dim mFrm As Form
    Dim mCode As Long
    Dim ctr As Integer
    Dim mstrSlcd As String
    Dim mstrView As String
    Dim mType As String
    ''' <summary>
    ''' Two String fields share one declaration. Both begin as Nothing, so code that reads them
    ''' before any assignment gets Nothing.
    ''' </summary>
    Dim mCaption As String, mBtn As String
    Dim mInvoked As Boolean
    Dim mFindNext As Boolean
    Dim mRTMode As String
    ''' <summary>
    ''' Unlike the fields above, these two are Public, so any code that holds a reference to the
    ''' form can read or set them from outside the class.
    ''' </summary>
    Public pWithValues As Boolean
    Public pInvName As String

End Class
