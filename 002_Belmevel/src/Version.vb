' Brings the database schema up to the version this program expects. CheckVersion reads the stored
' version from the control table and stops the program if the database is newer. It then steps the
' version forward by 0.01 at a time with GetNextVersion, letting UpdateVersion run the schema
' changes tied to each step. Each new version is written back to control before the next step, so
' an interrupted upgrade resumes from the last recorded step.
Imports System.Data.SqlClient

Module Version
    ''' <summary>
    ''' Adds 0.01 to a version string and formats it with two decimals: "4.99" gives 499, plus 1 is
    ''' 500, the remainder 0 is padded to "00", and the integer part 5 yields "5.00".
    ''' </summary>
    Private Function GetNextVersion(mVersion As String) As Object
        Dim mNValue As Integer
        Dim MainValue As String
        Dim SecondDigit As String

        mNValue = Val(mVersion) * 100
        mNValue = mNValue + 1
        SecondDigit = Fix(mNValue Mod 100)
        If SecondDigit < 10 Then SecondDigit = "0" & SecondDigit
        MainValue = Fix(mNValue / 100) & "." & SecondDigit
        If Len(MainValue) = 3 Then
            MainValue = MainValue & "0"
        End If
        GetNextVersion = MainValue
    End Function

    Public Sub CheckVersion()
        Dim mVersion As String
        Dim mNVersion, mCVersion As String

        Dim GenQry As SqlDataReader
        GenQry = gClsDA.GetRecords("Select Version from control")
        ' When the control table has several rows, the last one read wins.
        Do While GenQry.Read
            mVersion = GenQry.Item(0).ToString
        Loop
        GenQry.Close()

        ' Target schema version of this build; the stored version is walked up to it.
        mCVersion = "5.19"

        ' A database newer than this build stops the program, except that the MASTER user may
        ' choose to continue.
        If Val(mVersion) > Val(mCVersion) Then
            If gUser = "MASTER" Then
                If MsgBox("Invalid Version ???, Want to continue ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                    End
                End If
            Else
                MsgBox("Invalid Version, Get your Software Updated Immediately", MsgBoxStyle.Critical)
                End
            End If
        End If

        Do While Val(mVersion) < Val(mCVersion)
            mNVersion = GetNextVersion(mVersion)
            ' Passes the new version in hundredths, so 4.76 becomes 476, which is the key the
            ' Select Case in UpdateVersion matches.
            UpdateVersion(Val(mNVersion) * 100)
            mVersion = mNVersion
            gStrSql = "update control set version = " & mVersion
            ExecuteBCA("A", gStrSql, 0)
        Loop
    End Sub

    Private Sub UpdateVersion(LVersion As Integer)
        Dim mAdapter As New SqlDataAdapter
        On Error GoTo Err

        ' Steps without a Case change nothing and only advance the recorded version.
        Select Case LVersion
            Case 476
                gStrSql = "alter table pdir alter column Contact nvarchar(30)"
                ExecuteBCA("A", gStrSql, 0)
                gStrSql = "alter table pdir add Contact1 nvarchar(30)"
                ExecuteBCA("A", gStrSql, 0)
                gStrSql = "alter table pdir add Contact2 nvarchar(30)"
                ExecuteBCA("A", gStrSql, 0)
                gStrSql = "alter table pdir add Mobile2 nvarchar(10)"
                ExecuteBCA("A", gStrSql, 0)

            Case 481
                gStrSql = "alter table AcmServices add UserName nvarchar(50) default '' not null"
                ExecuteBCA("A", gStrSql, 0)
                gStrSql = "alter table Acm alter column Fax nvarchar(50)"
                ExecuteBCA("A", gStrSql, 0)

            Case 489
                ' SQL Server refuses to drop a column that still has a default constraint, so the
                ' generated constraint name is looked up and dropped first.
                gStrSql = "declare @n sysname; select @n = d.name from sys.default_constraints d join sys.columns c on c.object_id = d.parent_object_id and c.column_id = d.parent_column_id where d.parent_object_id = object_id('Acm') and c.name = 'PharmarackYear'; if @n is not null exec('alter table Acm drop constraint [' + @n + ']')"
                ExecuteBCA("A", gStrSql, 0)
                gStrSql = "alter table Acm drop column PharmarackYear"
                ExecuteBCA("A", gStrSql, 0)

            Case 499
                gStrSql = "alter table Control add AppVersion decimal(18,2)"
                ExecuteBCA("A", gStrSql, 0)
                ' Fills the new column so existing rows hold 0 rather than null.
                gStrSql = "update Control set AppVersion=0"
                ExecuteBCA("A", gStrSql, 0)

            Case 501
                gStrSql = "alter table Acm drop column Verified"
                ExecuteBCA("A", gStrSql, 0)

            Case 503
                gStrSql = "alter table UserMaster drop column DRights"
                ExecuteBCA("A", gStrSql, 0)
                gStrSql = "alter table UserMaster drop column MRights"
                ExecuteBCA("A", gStrSql, 0)
                gStrSql = "alter table UserMaster drop column NoteBook"
                ExecuteBCA("A", gStrSql, 0)
                gStrSql = "alter table UserMaster add Code Integer"
                ExecuteBCA("A", gStrSql, 0)

            Case 518
                gStrSql = "Create Table MacIDMaster(Code Int,MacName nvarchar(30),MacID nvarchar(30))"
                ExecuteBCA("A", gStrSql, 0)
                gStrSql = "insert into MacIDMaster(Code,MacName,MacID) values(1,'OFFICE-PC1','02005E000001')"
                ExecuteBCA("A", gStrSql, 0)
                gStrSql = "insert into MacIDMaster(Code,MacName,MacID) values(2,'OFFICE-PC2','02005E000002')"
                ExecuteBCA("A", gStrSql, 0)
            Case 519

        End Select

        Exit Sub
Err:
        ' Error 5 resumes at the next statement so the step's remaining changes still run; any
        ' other error is shown and the Sub ends, skipping the rest of that step while CheckVersion
        ' still records the new version.
        Select Case Err.Number
            Case 5
                Resume Next
        End Select
        MsgBox(Err.Number & vbNewLine & Err.Description)
    End Sub


End Module
