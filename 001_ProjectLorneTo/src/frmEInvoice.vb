' Designer half of a Windows Forms form, holding its controls, the Dispose override that frees the
' designer's component container, and class-level fields that the rest of frmEInvoice reads and
' writes. The constructor runs InitializeComponent, which creates the controls and assigns them to
' the WithEvents fields. The Imports bring SQL client, Json.NET, cryptography and Math members
' into scope for code in this file.
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEInvoice
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the container throws, so the base
        ' form always releases its window handle.
        Try
            ' Managed components are released only when disposing is True, not during
            ' finalization, and components is checked because it stays Nothing when the designer
            ' created nothing that needs it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new instance to one
    ''' of these fields moves its handlers to that instance.
    ''' </summary>
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnFindNext As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnUpload As System.Windows.Forms.Button
    Friend WithEvents GBInvoiceDetails As System.Windows.Forms.GroupBox
    Friend WithEvents gbFind As System.Windows.Forms.GroupBox
    Friend WithEvents GridInvoiceDet As System.Windows.Forms.DataGridView
    Friend WithEvents GridInv As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTotTaxAmt As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblTotTaxable As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblTotInvAmt As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblTotalRec As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblTotIgstAmt As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LblRef As System.Windows.Forms.Label
    Friend WithEvents lblEway As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Lblqr As System.Windows.Forms.Label
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents btnCancelEinvoice As System.Windows.Forms.Button
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents TxtSeries As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents RbPending As System.Windows.Forms.RadioButton
    Friend WithEvents RbAll As System.Windows.Forms.RadioButton
    Friend WithEvents lbltype As Label
    Friend WithEvents CmbEType As ComboBox
    Friend WithEvents RbError As RadioButton
    Friend WithEvents Label3 As Label

    ''' <summary>
    ''' Plain Dim at class level makes these fields Private, so they are state shared only among
    ''' members of this class across its partial files.
    ''' </summary>
    Dim mStatusCode As Integer
    Dim mStrResponse As String
    Dim mStrsql As String
    Dim mGSTNo As String
    Dim mCompName As String
    Dim mBranch As String
    Dim iFocus As Integer
    Dim mload As Boolean = False

    Dim mUrl_EINVOICE As String
    Dim mGSTvno As String

    Dim mAddInvoice As Boolean
    Dim mFindNext As Boolean
    Dim mAllGSTvno As String

    Dim mFolderPath As String

    ''' <summary>
    ''' These Public fields can be set from outside the form and are typed Object, starting as a
    ''' boxed Integer 0, so they hold whatever type is assigned later and reads need a conversion.
    ''' </summary>
    Public mCustCode As Object = 0
    Public mSmanCode As Object = 0
    Public mAreaCode As Object = 0
    Public mTransCode As Object = 0
    Public mTrfac As Object = 0
    ''' <summary>
    ''' Unlike the Object fields above, mRootCode is a 64-bit integer, so assigned values are
    ''' converted and range-checked as Int64.
    ''' </summary>
    Public mRootCode As Int64 = 0
    ''' <summary>
    ''' gTradename holds this fixed default until some code assigns another value.
    ''' </summary>
    Public gTradename As String = "Dorretra"
    Dim mUrl_EINVOICECancel As String
    Dim mUrl_EInvoicPrint As String
    Dim mStage As String
    Dim mInvTrack As Boolean

    Dim mUrl_EINVOICEGSTCAFFE As String
    Dim mUrl_EInvoiceCanceGSTCAFFE As String
    Dim mAppRunning As Boolean = False
    Dim mUrl_DuplicateEinvoiceGSTCAFFE As String
    Dim mTmpUploadEInv As String
    Dim mTmpUploadBuyer As String
    Dim mTmpUploadItemsEINVOICE As String
    Dim mTmpUploadItemsVatEINVOICE As String
    Dim mTmpEInvoiceCancel As String
    Dim mUrl_EInvoiceSyncCount As String

    Dim isRouteFocus As Boolean

    ''' <summary>
    ''' InitializeComponent must run before any other setup here, because the control fields stay
    ''' Nothing until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
