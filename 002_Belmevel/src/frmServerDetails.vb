''' <summary>
''' Asks for the SQL Server login when ServerDetail.txt is empty (LoginForm.CheckServerDetail) and
''' writes it there as that procedure reads it back: the user ID on the first line and the password
''' on the second, each through EncryptPassword(…, "E"), which EncryptPassword(…, "D") reverses.
''' </summary>
Public Class frmServerDetails

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Trim(txtUserID.Text) = "" Then txtUserID.Focus() : Exit Sub
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\ServerDetail.txt",
                                            EncryptPassword(Trim(txtUserID.Text), "E") & vbCrLf & EncryptPassword(txtPassword.Text, "E") & vbCrLf, False)
        ' CheckServerDetail does not read the file again after this dialog, so the login for this
        ' run is set here.
        gServerUserID = Trim(txtUserID.Text)
        gServerUserPWD = txtPassword.Text
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
