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
End Class
