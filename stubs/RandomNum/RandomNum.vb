' Stand-in for the outside program RandomValue\RandomNum.exe: writes two random numbers, one a line,
' to RandomNum.txt beside itself; the login's InitTodaySetPassword reads them back.
Module RandomNum
    Sub Main()
        Randomize()
        Dim lFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RandomNum.txt")
        IO.File.WriteAllText(lFile, CStr(Rnd()) & vbCrLf & CStr(Rnd()))
    End Sub
End Module
