' SQL Server stand-in: the database engine. One SQLite file per database name (case-insensitive) in the data
' folder; a missing company database is created by running the schema script as a client's batches would run;
' "master" holds the system tables that list the sessions and databases.
Public Class SqlEngine
    Private ReadOnly Folder As String
    Private ReadOnly SchemaFile As String
    Private ReadOnly Sessions As New List(Of SqlSession)
    Private ReadOnly Ids As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase) From {{"master", 1}, {"tempdb", 2}, {"model", 3}, {"msdb", 4}}

    Public Sub New(dataFolder As String, schemaFile As String)
        Folder = Path.GetFullPath(dataFolder)
        Directory.CreateDirectory(Folder)
        Me.SchemaFile = schemaFile
    End Sub

    ''' <summary>A session on database (created when missing); spid, hostName and netAddress feed sysprocesses and @@spid.</summary>
    Public Function OpenSession(database As String, spid As Integer, hostName As String, netAddress As String) As ISqlSession
        Dim s As New SqlSession(Me, If(String.IsNullOrEmpty(database), "master", database), spid, hostName, netAddress)
        SyncLock Sessions
            Sessions.Add(s)
        End SyncLock
        Return s
    End Function

    Friend Function OpenSessions() As List(Of SqlSession)
        SyncLock Sessions
            Return Sessions.ToList()
        End SyncLock
    End Function

    Friend Sub Forget(s As SqlSession)
        SyncLock Sessions
            Sessions.Remove(s)
        End SyncLock
    End Sub

    Friend Function FilePath(db As String) As String
        Return Path.Combine(Folder, db.ToLowerInvariant() & ".sqlite")
    End Function

    ''' <summary>The file a client's path names on this machine: a Windows path ("C:\dir\x.bak") lies under the data
    ''' folder (C/dir/x.bak), any other path is taken as it is.</summary>
    Friend Function DiskPath(p As String) As String
        Return Path.Combine(Folder, Regex.Replace(p, "^([A-Za-z]):", "$1").Replace("\", "/"))
    End Function

    Friend Function LogPath(db As String) As String
        Return Path.Combine(Folder, db.ToLowerInvariant() & "_log.ldf")
    End Function

    Friend Function Exists(db As String) As Boolean
        Return Same(db, "master") OrElse File.Exists(FilePath(db))
    End Function

    ''' <summary>db_id(): fixed for the system databases, given out in order of first use for the others.</summary>
    Friend Function DbId(db As String) As Object
        SyncLock Ids
            Dim id As Integer
            If Ids.TryGetValue(db, id) Then Return CLng(id)
            If Not File.Exists(FilePath(db)) Then Return Nothing
            id = Math.Max(4, Ids.Values.Max()) + 1
            Ids(db) = id
            Return CLng(id)
        End SyncLock
    End Function

    Friend Function Connect(db As String) As SqliteConnection
        Dim p = FilePath(db)
        SyncLock Ids
            If Not File.Exists(p) Then Create(db, p)
        End SyncLock
        Return OpenFile(p)
    End Function

    Private Shared Function OpenFile(p As String) As SqliteConnection
        Dim c As New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = p, .Pooling = False}.ToString())
        c.Open()
        Using cmd = c.CreateCommand()
            cmd.CommandText = "PRAGMA journal_mode=WAL; PRAGMA synchronous=NORMAL; PRAGMA busy_timeout=30000"
            cmd.ExecuteNonQuery()
        End Using
        Return c
    End Function

    ' Built under another name and moved in place when complete, so a half-made database is never opened.
    Private Sub Create(db As String, p As String)
        Dim tmp = p & ".new"
        For Each f In {tmp, tmp & "-wal", tmp & "-shm"}
            File.Delete(f)
        Next
        Dim c = OpenFile(tmp)
        SqlCatalog.Init(c)
        If Not Same(db, "master") Then
            If String.IsNullOrEmpty(SchemaFile) OrElse Not File.Exists(SchemaFile) Then
                Console.Error.WriteLine("SqlServer: no schema script at '" & SchemaFile & "'; database " & db & " starts empty.")
            Else
                Console.Error.WriteLine("SqlServer: creating database " & db & " from " & SchemaFile)
                Dim s As New SqlSession(Me, db, 0, "", "", c)
                s.BeginTransaction()
                For Each batch In Regex.Split(File.ReadAllText(SchemaFile), "^[ \t]*GO[ \t]*;?[ \t]*\r?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                    If batch.Trim() <> "" Then s.Execute(batch, Nothing)
                Next
                s.Commit()
            End If
        End If
        c.Dispose()
        File.Move(tmp, p)
    End Sub
End Class
