' Runs the login screen: a typed password is matched against the IT password in settings, fixed
' values, or an encrypted lookup in usermaster, and the result is stored in shared globals such as
' gUser and gStaffName. Some users then need a second, staff password checked against acm before
' MainScreen opens and this form closes. Load must run first, because CheckServerDetail fills the
' server and database names that Connect and ConnectMaster presumably need.
Imports System.Data.SqlClient

Public Class LoginForm


#Region "Method Declarations"
    Dim mTry As Integer
    ''' <summary>
    ''' One reader shared by OK_Click and CheckStaffPwd; each closes it after reading, so the next
    ''' query can reuse it.
    ''' </summary>
    Dim mReader As SqlDataReader

    Private Declare Function SetLocaleInfo Lib "kernel32" Alias "SetLocaleInfoA" _
                                            (ByVal Locale As Long, ByVal LCType As Long, _
                                               ByVal lpLCData As String) As Boolean
    Private Declare Function PostMessage Lib "user32" Alias "PostMessageA" _
                    (ByVal hwnd As Long, ByVal wMsg As Long, _
                    ByVal wParam As Long, ByVal lParam As Long) As Long
    Private Declare Function GetSystemDefaultLCID Lib "kernel32" Alias _
                            "GetSystemDefaultLCID" () As Long

    Private Const LOCALE_SSHORTDATE = &H1F
    Private Const WM_SETTINGCHANGE = &H1A
    Private Const HWND_BROADCAST = &HFFFF&


#End Region

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim TempUserPwd As String
        TempUserPwd = Trim(txtPass.Text)

        ''IF STAFF LOCKING CODE TO BE CHECKED THEN
        If gbStaff.Visible Then
            ' An empty staff password falls through to the invalid message without querying.
            If Trim(txtStaffPwd.Text) = "" Then
            Else
                CheckStaffPwd()
                If gStaffName <> "" Then GoTo SkipStaffPwdMsg
            End If
            MsgBox("Invalid User Password", MsgBoxStyle.Critical)
            txtStaffPwd.Text = ""
            txtStaffPwd.Focus()
            Exit Sub
SkipStaffPwdMsg:
            MainScreen.Show()
            Cancel.PerformClick()
            ' Jumps past the invalid-login block so that CheckMacID still runs for non-MASTER
            ' users.
            GoTo SkipMacidCheck
        End If
        gStaffName = "MASTER"
        ' Closing db first means Connect always opens a fresh connection.
        If db.State = ConnectionState.Open Then db.Close()

        Connect()
        ConnectMaster()

        If TempUserPwd = My.Settings.ITPassword Then
            gUser = "USER"
            gStaffName = "IT"
            gStaffPWD = "IT"

        Else
            ' This branch sets gUser to USER and still runs the usermaster query below, so a
            ' missing row leaves gUser as USER rather than failing the login.
            If TempUserPwd = "<STAFF_PASSWORD>" Then
                gUser = "USER"
                gGh4Staff = True

            ElseIf TempUserPwd = "PACK" Then
                lblCaption.Text = "COMPACTING DATABASE"
                System.Windows.Forms.Application.DoEvents()
                ' The application ends after compacting; no login takes place.
                CompactDatabase()
                End


            ElseIf TempUserPwd = "<MASTER_PASSWORD>" Then
                gUser = "MASTER"
                GoTo SkipUserPwdChk
            End If

            ' Stored passwords are encrypted, so the typed value is encrypted before comparison,
            ' and its quotes are doubled for the SQL literal.
            gStrSql = "Select username,pwd from usermaster where pwd = '" & Replace(EncryptDecrypt(TempUserPwd, "", True), "'", "''") & "'"

            mReader = gClsDA.GetRecords(gStrSql)

            ' If several rows match, the last username read wins.
            While mReader.Read()
                gUser = Convert.ToString(mReader(0))
            End While
            mReader.Close()
            ''CHECK PWD IN UPDATES MODULE
            classSerial.CheckModuleFor()

            If Trim(gUser) = "" Then GoTo LoginNo
        End If

SkipUserPwdChk:
        LoginStandard()
        InitTodaySetPassword()


        ' Names starting with MASTER, plus ADMIN, STAFF-C and the IT login, skip the staff step;
        ' all others get the enlarged staff box and must click OK again. For example, MASTER-ALT
        ' passes this test and becomes MASTER with gMasterAlt set.
        If Strings.Left(gUser, 6) <> "MASTER" And gUser <> "ADMIN" And _
            gUser <> "STAFF-C" And gStaffName <> "IT" Then
            gbStaff.Visible = True
            gbStaff.Height = 70
            gbStaff.Width = 500
            txtStaffPwd.Focus()
            Exit Sub
        ElseIf gUser = "MASTER-ALT" Then
            gMasterAlt = True
            gStaffName = gUser
            gUser = "MASTER"
        ElseIf gUser = "ADMIN" Then
            gStaffName = gUser
            gUser = "SUPERVISOR"
        ElseIf gUser = "STAFF-C" Then
            gStaffName = gUser
            gUser = "USER"
        End If


        MainScreen.Show()
        Cancel.PerformClick()
        GoTo SkipMacidCheck
LoginNo:
        MsgBox("Invalid Password", MsgBoxStyle.Critical)
        dbMaster.Close()
        txtPass.Text = ""
        Exit Sub
SkipMacidCheck:
        ' MASTER is the only user exempt from the machine check.
        If gUser <> "MASTER" Then CheckMacID()

    End Sub

    ''' <summary>
    ''' The uppercased staff password is matched against the GSTNo column of active staff ledgers. A
    ''' name with maxuser 3 becomes "Name (3)". A SUPERVISOR whose staff type is not S is demoted to
    ''' USER.
    ''' </summary>
    Private Sub CheckStaffPwd()

        gStaffPWD = UCase(Trim(txtStaffPwd.Text))
        gStaffName = ""
        Dim tType As String

        gStrSql = "Select name,maxuser,type from acm where slcd = 'GL' and gltype = 'S' and status <> '*' and GSTNo = '" & Replace(gStaffPWD, "'", "''") & "'"

        mReader = gClsDA.GetRecords(gStrSql)

        While mReader.Read()
            gStaffName = mReader.Item("name").ToString
            tType = mReader.Item("Type").ToString
            If mReader.Item("maxuser").ToString <> "" Then gStaffName = gStaffName & " (" & mReader.Item("maxuser").ToString & ")"
        End While
        mReader.Close()
        If gStaffName <> "" And gUser = "SUPERVISOR" And tType <> "S" Then gUser = "USER"


    End Sub
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub txtPass_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPass.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                OK.PerformClick()
        End Select
    End Sub

    Private Sub LoginForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        txtPass.Focus()
    End Sub

  
    ''' <summary>
    ''' The order is server files, then machine identity, then the system date format; FillState
    ''' runs only if the format change succeeds.
    ''' </summary>
    Private Sub LoginForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblCaption.Text = ""

        gDSNPath = "C:\users\" & Environment.UserName & "\Documents"
        CheckServerDetail()


        sysip = ws1.LocalIP

        gMachineName = ws1.LocalHostName
        ' Hyphens in the host name become Z.
        gMachineName = Replace(gMachineName, "-", "Z")

        If Trim(gMachineName) = "" Then
            MsgBox("Machine Name Missing ,Please contact Network/Hardware Vendor")
            End
        End If

        ' A missing IP only warns and uses LOCAL, whereas a missing machine name ends the program.
        If Trim(sysip) = "" Then
            MsgBox("Sysip Missing ,Please contact Network/Hardware Vendor")
            sysip = "LOCAL"
        End If
        If ChangeSysDateFormat() = False Then
            MsgBox("Could not Change Date Format " & vbLf & " Please Contact your system Administrator to change date format to 'dd/MMM/yy'")
            Exit Sub
        End If
        FillState()


    End Sub

    ''' <summary>
    ''' Reads the encrypted server user ID and password from ServerDetail.txt. It then reads the
    ''' server name and database name from the first two lines of ServerName.txt.
    ''' </summary>
    Sub CheckServerDetail()

        On Error GoTo err_

        Dim fr As System.IO.StreamReader

        fr = My.Computer.FileSystem.OpenTextFileReader(Application.StartupPath & "\ServerDetail.txt")

        ' An empty details file opens frmServerDetails instead of reading credentials.
        If fr.EndOfStream Then
            fr.Close()
            frmServerDetails.ShowDialog()
        Else
            gServerUserID = EncryptPassword(fr.ReadLine(), "D")
            If Not fr.EndOfStream Then gServerUserPWD = EncryptPassword(fr.ReadLine(), "D")
        End If
        fr.Close()


        Dim fs As System.IO.StreamReader

        fs = My.Computer.FileSystem.OpenTextFileReader(My.Application.Info.DirectoryPath & "\ServerName.txt")

        gServerName = fs.ReadLine()
        If gServerName = "" Then
            MsgBox("Server Name not Specified", MsgBoxStyle.Critical)
            End
        End If
        If fs.EndOfStream Then GoTo NoDatabase

        gDBaseName = Trim(fs.ReadLine())
        fs.Close()

        If gDBaseName = "" Then GoTo NoDatabase

        ' This database name belongs to a different executable, so the program stops here.
        If gDBaseName = "EsCustomer_2019" Then
            MsgBox("Run Belmevel_2019.exe")
            End
        End If

        Exit Sub
NoDatabase:

        MsgBox("Database Name not specified", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel)
        End

err_:
        ' Error 53 is the VB file-not-found error. Any other error is shown and the sub returns
        ' normally.
        Select Case Err.Number
            Case 53
                MsgBox("ServerName or ServerDetail File not found", MsgBoxStyle.Critical)
                End
            Case Else
                MsgBox(Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Information)
        End Select

    End Sub

 
   
End Class
