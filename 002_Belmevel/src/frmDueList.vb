' Declares the designer-generated half of a Windows Forms form: two labels, a button, a check box
' and the text columns of a grid, plus private and public state fields. The form also imports the
' Crystal Reports engine and shared namespaces. Option Strict Off allows the three Object fields
' to be used through late binding, so calls on them are resolved only at run time.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDueList
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses, and the
    ''' attachment follows whatever control is assigned to the field.
    ''' </summary>
    Friend WithEvents lblNarr As System.Windows.Forms.Label
    Friend WithEvents lblTaggedAmt As System.Windows.Forms.Label
    Friend WithEvents btnClearTagged As System.Windows.Forms.Button
    Friend WithEvents chkRemoveService As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Each grid column is a DataGridViewTextBoxColumn, so its cells are shown and edited as text
    ''' whatever value they hold.
    ''' </summary>
    Friend WithEvents Srno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PartyName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents area As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TransNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BillDt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BillDays As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Debit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrnAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ledger As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Vdt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Vtype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Vno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PSlcd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PAcno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FirstTrn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Address As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Address1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Address2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Telephone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Telephone1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mobile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents contactperson As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrSrlUpTo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EMailID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrRemarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrModule As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrPartyName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrRemarksUser As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrNarr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PisNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sale1Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustFullName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProjectType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaxUser As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' A class-level Dim is Private. Because these are typed Object under Option Strict Off, any
    ''' member access on them compiles without checks, and a wrong member name fails only when the
    ''' line runs.
    ''' </summary>
    Dim exApp, wBook, wSheet As Object
    ''' <summary>
    ''' Typed as the base Form class, so any form instance can be stored here, but only members of
    ''' Form are reachable without a cast or late binding.
    ''' </summary>
    Private mFrm As Form
    Private mSlcd As String
    Private mCriteria As String
    ''' <summary>
    ''' Boolean fields start as False until assigned.
    ''' </summary>
    Private mInvoked As Boolean

    Private mPrint As Boolean
    ''' <summary>
    ''' Long is 64-bit, and the field starts at 0.
    ''' </summary>
    Private mCode As Long
    ''' <summary>
    ''' An unassigned Date field holds the minimum Date value rather than Nothing, so it is never
    ''' null.
    ''' </summary>
    Private mFromDt As Date


    Private mFindNext As Boolean
    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Private mAdjSelfAdjust As Integer
    ''' <summary>
    ''' These public fields can be read and written by any code that holds the form instance, and
    ''' they start at their type defaults: the minimum Date, 0 and False.
    ''' </summary>
    Public mDtFrom As Date
    Public mDtTo As Date
    Public pDealerCode As Long
    Public pClearDues As Boolean

End Class
