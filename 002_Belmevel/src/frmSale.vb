' Declares part of the sale form class: grid text columns, two labels and the private and public
' state fields that the form's other members read and update. It contains no methods, so this part
' sets up state but enforces no call order of its own.
Imports System.Data.OleDb
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Net.Mail
Imports Belmevel.ModGlobal
Imports Belmevel.ModCon
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.Net.Http
Imports System.Net.Http.Headers
Imports Newtonsoft.Json
Imports QRCoder
Imports ESPLTextBox


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSale
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other members of the form handle these columns' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents Vdt As DataGridViewTextBoxColumn
    Friend WithEvents No As DataGridViewTextBoxColumn
    Friend WithEvents Amount As DataGridViewTextBoxColumn
    Friend WithEvents UFNarration As DataGridViewTextBoxColumn
    Friend WithEvents Vno As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Vtype As DataGridViewTextBoxColumn
    Friend WithEvents lblInactive As Label
    Friend WithEvents lblEInvoiceGenerated As Label

    Private mFrm As Form
    Private mSendtext As TextBox
    ''' <summary>
    ''' These three fields have no As clause, so they are typed Object and can hold any value.
    ''' </summary>
    Private ladd, ladd1, ladd2
    Private mSlcd As String
    Private mLorC As String
    Private mTR As String
    Private mCode As Long
    Private mDealer As Long
    Private mSMan As Long
    Private mVno As Long
    Private mEInvCount As Long
    Private mServiceAmt As Long
    Private mEInvNOM As Integer
    Private mOldAmt As Double
    Private mAmtRecd As Double
    Private mRate As Double
    Private mVtype As String
    Private mStatus As String
    Private oldVno As Long
    Private oldVtype As String
    Private oldGSTVno As String
    ''' <summary>
    ''' Date fields start as Date.MinValue until assigned, so code that reads them before assignment
    ''' sees that value rather than Nothing.
    ''' </summary>
    Private oldVdt As Date
    Private mVdt As Date
    Private mEInvFromDt As Date
    Private mEInvToDt As Date
    Private mInactiveDate As Date
    Private mSCA As String
    Private mRegDate As Date
    ''' <summary>
    ''' Boolean flags start False until the form sets them.
    ''' </summary>
    Private mInvoked As Boolean
    Private mFirstTrn As Boolean
    ''' <summary>
    ''' The single As String applies to all three names in this declaration.
    ''' </summary>
    Private mAddonAdd, mAddonAdd1, mAddonAdd2 As String
    Private mGSTNo As String
    Private mChange As Boolean
    Private mHYrAMC As String
    Private mInvInMain As String
    Private mNewRegDate As Boolean
    Private mConfirmBasic As Boolean
    ''' <summary>
    ''' Public fields can be assigned by code outside the form, so callers can set them before the
    ''' form uses them.
    ''' </summary>
    Public pPartyStatus As String
    Public pModule As String
    Public pAdminPanelCode As String
    Public pGroup As String
    Public pExtraSerInvRem As String
    Public pBranch As String
    Public pEntryMode As Boolean
    Public pArea As Long

End Class
