Imports Belmevel.Reports
Imports Newtonsoft.Json.Linq
Imports System.Net.WebRequestMethods
Imports System.Web
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Runtime.CompilerServices
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlTypes
Imports ESPLTextBox.svt
Imports System.Net.Mail

Partial Public Class frmCustomerSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the form that opened this screen. Get returns the last value set, or Nothing if it was
    ''' never set. Only this setter raises mInvoked, so writing mFrm directly leaves the flag as it
    ''' was.
    ''' </summary>
    Public Property InvokingObject() As Form
        Set(ByVal value As Form)
            mFrm = value
            ' Assigning marks the screen as opened from another form, even if the value is
            ' Nothing. This property never clears mInvoked, so a later assignment of Nothing still
            ' leaves it True.
            mInvoked = True
        End Set
        Get
            Return mFrm
        End Get
    End Property

End Class
