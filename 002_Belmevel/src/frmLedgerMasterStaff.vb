' A designer-generated Windows Forms partial class that declares the form's controls, including
' text boxes for bank account, branch and bank name, EPF number, leaves, TDS, qualification,
' password and conveyance amounts, plus check boxes and labels. The constructor builds the
' controls, and Dispose releases the component container before the base form. Mode and Code are
' plain properties that callers can set or read around showing the form, with no validation.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLedgerMasterStaff
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets event handlers bind with Handles clauses and lets other code in the
    ''' assembly reach these controls directly.
    ''' </summary>
    Friend WithEvents txtBankAcno As System.Windows.Forms.TextBox
    Friend WithEvents txtBankBranch As System.Windows.Forms.TextBox
    Friend WithEvents txtBankName As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents OpDG As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtEPFNo As System.Windows.Forms.TextBox
    Friend WithEvents txtLeaves As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtTDS As System.Windows.Forms.TextBox
    Friend WithEvents txtSeq As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtQual As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtPwd As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtAddonPF As System.Windows.Forms.TextBox
    Friend WithEvents lblTotalSal As System.Windows.Forms.Label
    Friend WithEvents chkWeekendOff As System.Windows.Forms.CheckBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtConvMonthly As System.Windows.Forms.TextBox
    Friend WithEvents txtConvDaily As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This box is the one field typed as ESPLTextBox instead of the standard TextBox.
    ''' </summary>
    Friend WithEvents txtAadhar As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents chkSupervisor As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Backing storage for the public properties below; Strings start as Nothing and mCode starts
    ''' at 0 until a caller assigns them.
    ''' </summary>
    Private mMode, mFlag As String
    Private mCode As Long

    ''' <summary>
    ''' The control fields stay Nothing until InitializeComponent creates them, so nothing should
    ''' touch them before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the container throws.
        Try
            ' Components are released only on an explicit Dispose, not during finalization, and
            ' only if a container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    ''' <summary>
    ''' Pass-through accessor; any string, including Nothing, is stored as given.
    ''' </summary>
    Public Property Mode() As String
        Get
            Return mMode
        End Get
        Set(ByVal value As String)
            mMode = value
        End Set
    End Property
    ''' <summary>
    ''' Long-valued accessor with no range check, so zero or negative values are kept unchanged.
    ''' </summary>
    Public Property Code() As Long
        Get
            Return mCode
        End Get
        Set(ByVal value As Long)
            mCode = value
        End Set
    End Property
End Class
