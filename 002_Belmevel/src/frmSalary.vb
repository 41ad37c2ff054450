' Declares one part of a partial Windows Forms class for a salary screen, holding grid column
' fields and form-level state; any other partial declarations of frmSalary merge with it into a
' single class. The DesignerGenerated attribute marks it as designer-managed. The column fields
' are Friend WithEvents, so other code in the assembly can reach them and handler methods can
' attach to their events through Handles clauses.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports ESPLTextBox
Imports CrystalDecisions.Windows.Forms
Imports Newtonsoft.Json
Imports System.Net.Mail


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSalary
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These DataGridViewTextBoxColumn fields stay Nothing until assigned. Names such as Column1
    ''' through Column16 carry no meaning of their own, so locate each column by this field rather
    ''' than by its header text.
    ''' </summary>
    Friend WithEvents LeaveAvailed As DataGridViewTextBoxColumn
    Friend WithEvents LWP As DataGridViewTextBoxColumn
    Friend WithEvents LeaveBalance As DataGridViewTextBoxColumn
    Friend WithEvents Payable As DataGridViewTextBoxColumn
    Friend WithEvents ConvReim As DataGridViewTextBoxColumn
    Friend WithEvents TDS As DataGridViewTextBoxColumn
    Friend WithEvents Deduction As DataGridViewTextBoxColumn
    Friend WithEvents Amount As DataGridViewTextBoxColumn
    Friend WithEvents PVVtype As DataGridViewTextBoxColumn
    Friend WithEvents PVVdt As DataGridViewTextBoxColumn
    Friend WithEvents PVVno As DataGridViewTextBoxColumn
    Friend WithEvents JVVtype As DataGridViewTextBoxColumn
    Friend WithEvents JVVdt As DataGridViewTextBoxColumn
    Friend WithEvents JVVno As DataGridViewTextBoxColumn
    Friend WithEvents DOJ As DataGridViewTextBoxColumn
    Friend WithEvents DOL As DataGridViewTextBoxColumn
    Friend WithEvents CASHMODE As DataGridViewTextBoxColumn
    Friend WithEvents chqname As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents HRA As DataGridViewTextBoxColumn
    Friend WithEvents CCA As DataGridViewTextBoxColumn
    Friend WithEvents GrBasicPybl As DataGridViewTextBoxColumn
    Friend WithEvents GrConvPybl As DataGridViewTextBoxColumn
    Friend WithEvents GrHRAPybl As DataGridViewTextBoxColumn
    Friend WithEvents GrCCAPybl As DataGridViewTextBoxColumn
    Friend WithEvents Grdob As DataGridViewTextBoxColumn
    Friend WithEvents Grappdt As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    Friend WithEvents Column15 As DataGridViewTextBoxColumn
    Friend WithEvents Column16 As DataGridViewTextBoxColumn
    Friend WithEvents GrMonthlyLeaves As DataGridViewTextBoxColumn
    Friend WithEvents GrEmail As DataGridViewTextBoxColumn
    Friend WithEvents GrBankName As DataGridViewTextBoxColumn
    Friend WithEvents GrBankBranch As DataGridViewTextBoxColumn
    Friend WithEvents GrBankAcc As DataGridViewTextBoxColumn
    Friend WithEvents GrESINo As DataGridViewTextBoxColumn
    Friend WithEvents GrEPFNo As DataGridViewTextBoxColumn
    Friend WithEvents GrTDS As DataGridViewTextBoxColumn
    Friend WithEvents GrDeduc As DataGridViewTextBoxColumn
    Friend WithEvents GrConvD As DataGridViewTextBoxColumn
    Friend WithEvents GrConvM As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Dim at class level makes a Private field. Because it is typed Object, it holds any value,
    ''' and member calls on it are late-bound and resolved at run time.
    ''' </summary>
    Dim mbtn As Object
    ''' <summary>
    ''' These String fields start as Nothing rather than holding text.
    ''' </summary>
    Dim mVtype, mFlag, mcashmode As String
    ''' <summary>
    ''' Long is 64-bit, and these fields read as 0 until assigned.
    ''' </summary>
    Dim mVno, mBank As Long
    ''' <summary>
    ''' These Integer fields also default to 0.
    ''' </summary>
    Dim mChqRepNo, mDeduction As Integer
    ''' <summary>
    ''' These seven Object fields are Nothing until set. Member access through them is late-bound,
    ''' which compiles only with Option Strict Off.
    ''' </summary>
    Dim mexApp, mwBook, mwSheet, mfs, mInternalLeaveUpdate, mRepeat, SendMail As Object

    ''' <summary>
    ''' Until assigned, both fields hold Date.MinValue, so any range check built on them sees that
    ''' value.
    ''' </summary>
    Private mStartDt As Date, mEndDt As Date

End Class
