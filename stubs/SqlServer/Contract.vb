' SQL Server stand-in: the contract between the TDS front end (Tds*.vb, Program.vb) and the
' SQL engine that runs T-SQL on SQLite (Sql*.vb).

''' <summary>What a statement was, for the DONE token's command code.</summary>
Public Enum StatementKind
    [Select]
    Insert
    Update
    Delete
    Other
End Enum

Public Class ColumnInfo
    Public Name As String
    ''' <summary>The T-SQL type as declared or derived: int, bigint, smallint, tinyint, bit, float, real,
    ''' decimal(p,s), numeric(p,s), money, datetime, date, nvarchar(n|max), varchar(n|max), nchar(n),
    ''' char(n), ntext, text, uniqueidentifier, varbinary(n|max).</summary>
    Public SqlType As String
    Public Nullable As Boolean = True
End Class

''' <summary>One statement's outcome. Rows are .NET values (Nothing or DBNull = NULL; Integer, Long, Short,
''' Byte, Boolean, Double, Single, Decimal, Date, String, Byte(), Guid) typed as Columns say.</summary>
Public Class StatementResult
    Public Kind As StatementKind = StatementKind.Other
    Public Columns As List(Of ColumnInfo)      ' Nothing when the statement returns no result set
    Public Rows As List(Of Object())
    Public RowsAffected As Long = -1           ' -1 = no count
    Public ErrorNumber As Integer              ' 0 = success
    Public ErrorMessage As String
    Public ErrorClass As Byte = 16
End Class

Public Class SqlParam
    Public Name As String                      ' with the leading @
    Public SqlType As String                   ' as declared in sp_executesql's declaration
    Public Value As Object                     ' Nothing = NULL
End Class

''' <summary>One physical client connection (all of its MARS sessions share it and its transaction).</summary>
Public Interface ISqlSession
    ReadOnly Property Database As String
    ReadOnly Property InTransaction As Boolean
    ''' <summary>Runs a batch (one or more statements). A failing statement gives a result with ErrorNumber set;
    ''' the session and any open transaction stay usable.</summary>
    Function Execute(sql As String, params As IList(Of SqlParam)) As List(Of StatementResult)
    Sub BeginTransaction()
    Sub Commit()
    Sub Rollback()
    ''' <summary>The RESETCONNECTION flag: roll back, return to the login database, drop session state.</summary>
    Sub Reset()
    Sub Close()
End Interface

' The engine class itself (Sql*.vb) is:
'   Public Class SqlEngine
'       Public Sub New(dataFolder As String, schemaFile As String)
'       ' A database missing from dataFolder is created (company databases from schemaFile; "master" with the
'       ' system objects). Names are case-insensitive. spid and hostName feed sysprocesses/@@spid.
'       Public Function OpenSession(database As String, spid As Integer, hostName As String, netAddress As String) As ISqlSession
'   End Class
