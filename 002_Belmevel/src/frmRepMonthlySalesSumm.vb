' Declares one part of a designer-generated partial Windows Forms class: the grid, column, button,
' group box, radio button, check box and checked-list controls it handles events from, and the
' private fields that hold its working values.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRepMonthlySalesSumm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these fields visible throughout the assembly, and WithEvents lets methods bind
    ''' to their events with Handles clauses; assigning a new control to a field moves those
    ''' handlers to it.
    ''' </summary>
    Friend WithEvents GrTypeAmt As DataGridViewTextBoxColumn
    Friend WithEvents GridModule As DataGridView
    Friend WithEvents GrModuleName As DataGridViewTextBoxColumn
    Friend WithEvents GrModuleRec As DataGridViewTextBoxColumn
    Friend WithEvents GrModuleAmt As DataGridViewTextBoxColumn
    Friend WithEvents btndetRTSumm As Button
    Friend WithEvents gbBankWise As GroupBox
    Friend WithEvents btnExitgbBankwise As Button
    Friend WithEvents GridBankMonthwise As DataGridView
    Friend WithEvents GridBankGroupby As HandledKeyGridView
    Friend WithEvents GrBankMonthint As DataGridViewTextBoxColumn
    Friend WithEvents GrBankMonthName As DataGridViewTextBoxColumn
    Friend WithEvents GrBankAmt As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents rdDealer As RadioButton
    Friend WithEvents rdCity As RadioButton
    Friend WithEvents rdState As RadioButton
    Friend WithEvents ChkPaymentRecd As CheckBox
    Friend WithEvents rdType As RadioButton
    Friend WithEvents ChklistNew As System.Windows.Forms.CheckedListBox

    ''' <summary>
    ''' Dim at class level makes these fields Private, and they keep their values for the life of
    ''' the form instance: strings start as Nothing, numbers at zero and the Boolean as False until
    ''' code sets them.
    ''' </summary>
    Dim mstr As String
    Dim mmode As String
    Dim mstr1 As String
    Dim mstr2 As String
    Dim mDC As String
    Dim mmonth As Integer
    Dim mmonthCount As Integer
    Dim mDtTo As Date
    Dim mTotCD As Double
    Dim mTotCW As Double
    Dim mTotCashPA As Double
    Dim mSetGridCDCW As Boolean
End Class
