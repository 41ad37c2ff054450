' Displays a report in the Crystal Reports viewer crvView and closes on Escape or the exit button.
' Whenever the window gains or loses focus it calls RemoveDSN, and a caller can attach a form
' through InvokingObject.
Imports CrystalDecisions.Shared

Public Class frmViewReport
    Private mFrm As System.Windows.Forms.Form
    Private mInvoked As Boolean
    ''' <summary>
    ''' The setter stores the form and sets mInvoked, which stays True even when Nothing is
    ''' assigned.
    ''' </summary>
    Public Property InvokingObject() As System.Windows.Forms.Form
        Get
            Return mFrm
        End Get
        Set(ByVal value As System.Windows.Forms.Form)
            mFrm = value
            mInvoked = True
        End Set
    End Property

    Private Sub frmViewReport_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation; the initial 120% zoom is applied only the first time, so any
        ' zoom the user chose is kept when the window regains focus.
        Static zoomApplied As Boolean
        If Not zoomApplied Then
            Me.crvView.Zoom(120)
            zoomApplied = True
        End If
        Call RemoveDSN()
    End Sub
    Private Sub frmViewReport_Deactivate(sender As Object, e As System.EventArgs) Handles Me.Deactivate
        ' Paired with the call in Activated, so RemoveDSN runs whenever focus enters or leaves
        ' this form.
        Call RemoveDSN()
    End Sub
    Private Sub frmViewReport_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape does the same as clicking cmdExit.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub crvView_Load(sender As Object, e As System.EventArgs) Handles crvView.Load
        crvView.ShowCloseButton = True
    End Sub
    Private Sub cmdExit_Click(sender As Object, e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
End Class
