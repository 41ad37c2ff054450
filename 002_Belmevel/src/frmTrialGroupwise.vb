' Declares a Windows Forms window: its designer-built controls (two date pickers, a grid, groups
' of labels, check boxes and buttons) and the form-level fields its code shares. The constructor
' builds the controls through InitializeComponent, and Dispose releases the designer's component
' container before handing off to the base form. The fields are shared state for the form's other
' partial code, including Object-typed workbook handles, running amounts, three parallel 1001-slot
' arrays and two data sets.
Imports System.ComponentModel
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTrialGroupwise
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base form's Dispose run even if disposing the component container
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed container
            ' is left alone; components stays Nothing if no designer component needed a container.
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
    ''' WithEvents lets Handles clauses elsewhere in the class attach to these controls; each field
    ''' stays Nothing until InitializeComponent creates it.
    ''' </summary>
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents dtpTo As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents dtpFrom As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents btnOk As Button
    Friend WithEvents Grid As HandledKeyGridView
    Friend WithEvents gbPrint As GroupBox
    Friend WithEvents btnPrint As Button
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents lblTotR As Label
    Friend WithEvents lblTR As Label
    Friend WithEvents lblT As Label
    Friend WithEvents lblDff As Label
    Friend WithEvents lblTotalCr As Label
    Friend WithEvents lblTotalDr As Label
    Friend WithEvents lblD As Label
    Friend WithEvents LblUnder As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents btnExit As Button
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents lblProfit As Label
    Friend WithEvents lblExpense As Label
    Friend WithEvents lblIncome As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Button2 As Button

    ''' <summary>
    ''' Dim at class level makes these fields Private, shared by every method of the partial class.
    ''' </summary>
    Dim mrepname As String
    Dim mTrialTrn As Boolean
    Public mSlcd As String
    Dim mopbal As Double
    Dim mSetFoc As String

    Dim mFromDt As Date
    Dim mDefFromDt As Date
    Dim vFromToExcel As Boolean

    ''' <summary>
    ''' Typed as Object, so any member call on these handles is resolved at run time through late
    ''' binding.
    ''' </summary>
    Dim exApp As Object
    Dim wBook As Object
    Dim wSheet As Object
    Dim irow As Long
    Dim vAmt1 As Double
    Dim vAmt2 As Double
    Dim vGTAmt1 As Double
    Dim vGTAmt2 As Double

    Dim mAltercode As String
    Dim Lname As String
    Dim mCode As Long

    Dim FindNext As Boolean
    Dim LUnder As Long
    Dim lPreUnder As Long
    Dim FromOK As Boolean

    ''' <summary>
    ''' An upper bound of 1000 gives each of these three arrays 1001 slots, indexes 0 through 1000;
    ''' any index above 1000 throws IndexOutOfRangeException.
    ''' </summary>
    Dim lLevel(1000) As Integer
    Dim lLvlRow(1000) As Integer
    Dim lUnderGroup(1000) As String
    Dim lLvlIndex As Integer
    Dim lPrintRow As Integer
    Dim lxlRow As Integer

    Dim lTempTblName As String

    Dim mBalanceFilter As String
    Dim mBalanceFilter2 As String
    Dim mGridrow As Integer
    Dim mAllGrpOpened As Boolean
    ''' <summary>
    ''' Both data sets are Nothing until code assigns them.
    ''' </summary>
    Dim lds As DataSet, lds1 As DataSet
    Dim mTotalRec As Integer
    Dim mCtrl As Boolean

    ''' <summary>
    ''' InitializeComponent must run first, since every control field is Nothing before it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
