' Declares the controls and per-instance state of a Windows Forms form; no code here runs or reads
' these fields. Controls are Friend WithEvents fields so any method with a Handles clause can
' react to them, and grid columns are fields so cells can be addressed by column object. Plain
' fields hold working values, defaulting to Nothing, zero, False or Date.MinValue until something
' assigns them.
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports QRCoder
Imports ESPLTextBox.ESPLTextBox
Imports Newtonsoft.Json
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmReceipt
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, and reassigning a field moves
    ''' those handlers to the new control; Friend exposes each one to the whole assembly.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbTds As System.Windows.Forms.RadioButton
    Friend WithEvents ListOptions As System.Windows.Forms.ListBox
    Friend WithEvents rbByDealer As RadioButton
    Friend WithEvents RbBadDebts As RadioButton
    Friend WithEvents lblServerdate As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents btnSuspense As Button
    Friend WithEvents gbSuspense As GroupBox
    Friend WithEvents btnExitSusp As Button
    Friend WithEvents GridSuspense As DataGridView
    Friend WithEvents lblRemarks As Label
    ''' <summary>
    ''' Column fields let code index cells by column object rather than by position, so reordering
    ''' columns in the grid does not change which cell is read.
    ''' </summary>
    Friend WithEvents GrDate As DataGridViewTextBoxColumn
    Friend WithEvents GrCheque As DataGridViewTextBoxColumn
    Friend WithEvents GrAmount As DataGridViewTextBoxColumn
    Friend WithEvents GrNarr As DataGridViewTextBoxColumn
    Friend WithEvents GrVno As DataGridViewTextBoxColumn
    Friend WithEvents GrStatus As DataGridViewTextBoxColumn
    Friend WithEvents lblDesc As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents lblTotalDue As Label
    Friend WithEvents Vdt As DataGridViewTextBoxColumn
    Friend WithEvents No As DataGridViewTextBoxColumn
    Friend WithEvents Amount As DataGridViewTextBoxColumn
    Friend WithEvents Vtype As DataGridViewTextBoxColumn
    Friend WithEvents Vno As DataGridViewTextBoxColumn
    Friend WithEvents GrTotAmt As DataGridViewTextBoxColumn
    Friend WithEvents Narr As DataGridViewTextBoxColumn
    Friend WithEvents eInvCount As DataGridViewTextBoxColumn
    Friend WithEvents eInvPeriod As DataGridViewTextBoxColumn
    Friend WithEvents Status As DataGridViewTextBoxColumn
    Friend WithEvents Users As DataGridViewTextBoxColumn
    Friend WithEvents btnICICIRecon As Button
    Friend WithEvents gbICICIRecon As GroupBox
    Friend WithEvents btnBrExit As Button
    Friend WithEvents GridICICIRecon As DataGridView
    Friend WithEvents btnBrUpdate As Button
    Friend WithEvents BrDate As DataGridViewTextBoxColumn
    Friend WithEvents BrPartyName As DataGridViewTextBoxColumn
    Friend WithEvents BrGstVno As DataGridViewTextBoxColumn
    Friend WithEvents BrBilldate As DataGridViewTextBoxColumn
    Friend WithEvents BrBillAmt As DataGridViewTextBoxColumn
    Friend WithEvents BrBalance As DataGridViewTextBoxColumn
    Friend WithEvents BrRecdAmt As DataGridViewTextBoxColumn
    ''' <summary>
    ''' A check box column stores its cell value as a Boolean-like object, so reading it may need a
    ''' conversion and a guard against Nothing.
    ''' </summary>
    Friend WithEvents BrTag As DataGridViewCheckBoxColumn
    Friend WithEvents BrRemarks As DataGridViewTextBoxColumn
    Friend WithEvents BrVtype As DataGridViewTextBoxColumn
    Friend WithEvents BrVno As DataGridViewTextBoxColumn
    Friend WithEvents BrVdt As DataGridViewTextBoxColumn
    Friend WithEvents BrAcno As DataGridViewTextBoxColumn
    Friend WithEvents chkICICIBank As CheckBox

    ''' <summary>
    ''' A Form reference that starts as Nothing until assigned.
    ''' </summary>
    Private mFrm As Form
    ''' <summary>
    ''' Dim at class level makes these fields Private, and each String starts as Nothing rather than
    ''' an empty string.
    ''' </summary>
    Dim mSlcd As String
    Dim mFlag As String
    Dim mVtype As String
    Dim mLorC As String
    Dim mInvName As String
    Dim mInvAdd As String
    Dim mInvAdd1 As String
    Dim mInvAdd2 As String
    Dim mSBStatus As String
    Dim mNoOfUser As String
    ''' <summary>
    ''' These Long fields hold whole numbers only and start at zero.
    ''' </summary>
    Dim mCode As Long
    Dim mAcno As Long
    Dim mVno As Long
    Dim mTDSAmt As Long
    Dim mBillAmt As Double
    Dim mAdjRow As Integer
    ''' <summary>
    ''' Unassigned Date fields hold Date.MinValue, 1 January of year 1.
    ''' </summary>
    Dim mVdt As Date
    Dim mpostdt As Date
    ''' <summary>
    ''' All Boolean flags start False.
    ''' </summary>
    Dim mInvoked As Boolean
    Dim lFromEnter As Boolean
    Dim mFromSaveBtn As Boolean
    ''' <summary>
    ''' mMode and mDealerCode are Public, so a caller can set them on the instance before showing
    ''' the form.
    ''' </summary>
    Public mMode As String
    Public mDealerCode As Long
    Dim mCounter As Integer

End Class
