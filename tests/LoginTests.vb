Public Class LoginTests
    <Fact>
    Public Sub MasterPasswordOpensMainScreenTitledWithCompanyAndYear()
        LoginAsMaster()
        Run(Sub()
                Assert.True(Forms.MainScreen.Visible)
                Assert.Equal("MASTER", Belmevel.gUser)
                Assert.Equal("EasySol - DEMO TRADERS PVT LTD [ 01-Apr-2026 - 31-Mar-2027 ] - [ MASTER ]", Forms.MainScreen.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefusedAndTheLoginScreenStays()
        Try
            StartAfresh()
            Run(Sub()
                    Login("NO SUCH PASSWORD")
                    Assert.Equal("Invalid Password", Messages.Last())
                    Assert.True(Forms.LoginForm.Visible)
                    Assert.Equal("", Forms.LoginForm.txtPass.Text)
                    Assert.False(Forms.MainScreen.Visible)
                End Sub)
        Finally
            BackToMaster()
        End Try
    End Sub

    <Fact>
    Public Sub UserMasterUserOnAnUnregisteredMachineEntersWithTodaysPassword()
        Dim lToday = TodayPassword()
        Try
            StartAfresh()
            Answer(lToday)
            Run(Sub() Login("ADMIN1"))
            Run(Sub()
                    Assert.StartsWith("MacID not Registered !!!", Messages.Last())
                    Assert.True(Forms.MainScreen.Visible)
                    Assert.Equal("SUPERVISOR", Belmevel.gUser)
                    Assert.EndsWith("] - [ ADMIN ]", Forms.MainScreen.Text)
                End Sub)
        Finally
            BackToMaster()
        End Try
    End Sub

    ''' <summary>A user of another level gets the staff box: a wrong staff password is refused, and the right one
    ''' (a staff ledger's password) names the staff in the title; a supervisor staff keeps the SUPERVISOR level
    ''' the refused try must not have taken away.</summary>
    <Fact>
    Public Sub OtherLevelsNeedTheStaffPasswordOfAStaffLedger()
        Dim lStaff = NewStaff("LOGIN STAFF", "S")
        AddUser("SUPERVISOR", "GSUPER1")
        Dim lToday = TodayPassword()
        Try
            StartAfresh()
            Run(Sub()
                    Login("GSUPER1")
                    Assert.True(Forms.LoginForm.gbStaff.Visible)
                    Assert.False(Forms.MainScreen.Visible)
                    Forms.LoginForm.txtStaffPwd.Text = "NOT THE STAFF"
                    Forms.LoginForm.OK.PerformClick()
                    Assert.Equal("Invalid User Password", Messages.Last())
                    Assert.False(Forms.MainScreen.Visible)
                End Sub)
            Answer(lToday)
            Run(Sub()
                    Forms.LoginForm.txtStaffPwd.Text = lStaff.Pwd
                    Forms.LoginForm.OK.PerformClick()
                End Sub)
            Run(Sub()
                    Assert.True(Forms.MainScreen.Visible)
                    Assert.Equal("SUPERVISOR", Belmevel.gUser)
                    Assert.EndsWith("] - [ LOGIN STAFF (TWO) ]", Forms.MainScreen.Text)
                End Sub)
        Finally
            BackToMaster()
        End Try
    End Sub

    <Fact>
    Public Sub FirstLoginOfTheDayMovesTheCurrentDateAndResetsTheMailCount()
        TestDb.Execute("update control set CurrDate = @p0, eMailCount = 7", #1/1/2026#)
        BackToMaster()
        Assert.Equal(0, CInt(TestDb.Scalar("select eMailCount from control")))
        Assert.Equal(Belmevel.gServerDate.Date, CDate(TestDb.Scalar("select CurrDate from control")).Date)
    End Sub
End Class

''' <summary>Login steps the tests share: each other login starts as a new run of the program does, and the
''' test leaves the program logged in as MASTER again for the other tests.</summary>
Friend Module LoginSteps
    Public Structure Staff
        Public Code As Integer
        Public Pwd As String
    End Structure

    ''' <summary>Ends the run as the user does (closing the main screen closes the connections) and gives the
    ''' login globals the values a new run of the program starts with.</summary>
    Public Sub StartAfresh()
        Run(Sub()
                If Forms.MainScreen.Visible Then Forms.MainScreen.Close()
                If Forms.LoginForm.Visible Then Forms.LoginForm.Close()
                If Belmevel.dbMaster.State = ConnectionState.Open Then Belmevel.dbMaster.Close()
                Belmevel.gUser = Nothing
                Belmevel.gStaffName = ""
                Belmevel.gStaffPWD = ""
                Belmevel.gGh4Staff = False
                Belmevel.gMasterAlt = False
            End Sub)
    End Sub

    Public Sub BackToMaster()
        StartAfresh()
        LoginAsMaster()
    End Sub

    ''' <summary>Today's password as the MASTER reads it: the toolbar's Today Password, then its Close button.</summary>
    Public Function TodayPassword() As String
        Dim lPwd As String = ""
        LoginAsMaster()
        Run(Sub()
                Dim lTimer As New Timer With {.Interval = 300}
                AddHandler lTimer.Tick, Sub()
                                            lTimer.Stop()
                                            lPwd = Forms.frmPassword.lblPswd.Text
                                            Forms.frmPassword.btnClose.PerformClick()
                                        End Sub
                lTimer.Start()
                Forms.MainScreen.ToolStripButtonTP.PerformClick()
            End Sub)
        Return lPwd
    End Function

    ''' <summary>A staff ledger (GL, gltype S) for two users, its staff password in GSTNo as the staff master keeps it.</summary>
    Public Function NewStaff(name As String, type As String) As Staff
        Dim lStaff As New Staff With {.Code = NewCode()}
        lStaff.Pwd = "GS" & lStaff.Code
        TestDb.Execute("insert into acm (code,slcd,name,trimname,gltype,groupcode,rootcode,status,GSTNo,type,maxuser) values (@p0,'GL',@p1,@p2,'S',1018,1,'',@p3,@p4,'TWO')",
                       lStaff.Code, name, Replace(name, " ", ""), lStaff.Pwd, type)
        Return lStaff
    End Function

    Private mCode As Integer = 500000

    ''' <summary>An account code no account has yet.</summary>
    Public Function NewCode() As Integer
        Do
            mCode += 1
        Loop While CInt(TestDb.Scalar("select count(*) from acm where code = @p0", mCode)) > 0
        Return mCode
    End Function

    ''' <summary>A UserMaster user, its password stored as the program stores it for the login to find.</summary>
    Public Sub AddUser(userName As String, password As String)
        If TestDb.Scalar("select count(*) from usermaster where pwd = @p0", Belmevel.EncryptDecrypt(password, "", True)) = 0 Then
            TestDb.Execute("insert into usermaster (UserName,Pwd,Code) values (@p0,@p1,9)", userName, Belmevel.EncryptDecrypt(password, "", True))
        End If
    End Sub
End Module
