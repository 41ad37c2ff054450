''' <summary>
''' Set mPswd before the form is shown, because Load reads it only once.
''' </summary>
Public Class frmPassword
    '--------------------------------------------------------------------------------------
    'Purpose    :   Created module variable to set show Today Password OR set Today Password
    '2021-08-05 11:55 
    'Execution  :   Anywhere Program call.
    '--------------------------------------------------------------------------------------
    Public mPswd As String
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        '----------------------------------------------------------------------------------------------------
        'Purpose    : Call function to close frmpassword form
        '2021-08-05 11:55 
        'Execution  : Onclick event inthis form
        '----------------------------------------------------------------------------------------------------
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub frmPassword_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        '----------------------------------------------------------------------------------------------------
        'Purpose    : Dispose form 
        '2021-08-05 11:55 
        'Execution  : FormClosing your program
        '----------------------------------------------------------------------------------------------------
        Me.Dispose()
    End Sub

    Private Sub frmPassword_Load(sender As Object, e As EventArgs) Handles Me.Load
        '----------------------------------------------------------------------------------------------------
        'Purpose    :   Load Password Label Text change according to Show Password OR Set New Password
        '2021-08-05 11:55 
        'Execution  :   Formload event in this form
        '----------------------------------------------------------------------------------------------------
        lblPswd.Text = ""
        ' Only the exact value "TP" selects today's password. Any other value, including an empty
        ' or unset mPswd, falls through to the set password.
        If mPswd = "TP" Then
            ' The label copies the global at load time, so later changes to the global do not
            ' update an open dialog.
            lblCaption.Text = "Today Password" : lblPswd.Text = gTodayPassword
        Else
            lblCaption.Text = "Set Password" : lblPswd.Text = gSetPassword
        End If
    End Sub

End Class
