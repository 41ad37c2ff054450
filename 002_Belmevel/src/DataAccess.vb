' Runs caller-supplied SQL text against one of two shared module connections, db for the company
' database and dbMaster for the server's master database. Results come back as an open reader, a
' single Long, or a filled DataSet. Every method first opens its connection through Connect or
' ConnectMaster when it is closed, so callers never open connections themselves. Overloads taking
' a SqlTransaction enlist the command in it, and that transaction must belong to the same
' connection. The reader and scalar methods on db trap errors by showing a message and ending the
' program, while the others let query exceptions reach the caller.
Imports System.Data.SqlClient

Public Class DataAccess

    ''' <summary>
    ''' Returns a reader that stays open on db and must be closed by the caller; because Connect
    ''' enables MultipleActiveResultSets, several such readers can be open on db at once.
    ''' </summary>
    Public Function GetRecords(ByVal aSQLString As String) As SqlDataReader
        Dim LCmd As SqlCommand
        Dim LDR As SqlDataReader
        On Error GoTo ErrHand
        If db.State = ConnectionState.Closed Then
            Connect()
        End If
        LCmd = New SqlCommand(aSQLString, db)
        ' A timeout of 0 lets the command wait without limit; the transaction overload below keeps
        ' the default timeout.
        LCmd.CommandTimeout = 0
        LDR = LCmd.ExecuteReader()
        Return LDR
        Exit Function
' Any failure here, including one while connecting, shows the error number and text and then stops
' the whole application, so no exception reaches the caller.
ErrHand:
        MsgBox(Err.Number & " " & Err.Description & " From GetRecords")
        End
        Return Nothing
    End Function

    Public Function GetRecords(ByVal aSQLString As String, ByRef LTran As SqlTransaction) As SqlDataReader 'No need for mars
        Dim LCmd As SqlCommand
        Dim LDR As SqlDataReader
        On Error GoTo ErrHand
        If db.State = ConnectionState.Closed Then
            Connect()
        End If
        ' Passing LTran ties the command to the open transaction; ADO.NET rejects a command
        ' without it while db has a pending local transaction.
        LCmd = New SqlCommand(aSQLString, db, LTran)
        LDR = LCmd.ExecuteReader
        Return LDR
        Exit Function
ErrHand:
        MsgBox(Err.Number & " " & Err.Description & " From GetRecords")
        End
        Return Nothing
    End Function

    Public Function GetRecordsScalar(ByVal aSQLString As String) As Long
        Dim LCmd As SqlCommand
        On Error GoTo ErrHand
        If db.State = ConnectionState.Closed Then Call Connect()
        LCmd = New SqlCommand(aSQLString, db)
        ' A NULL result becomes 0, and otherwise the first column of the first row is converted to
        ' Long: a SUM over no rows gives DBNull and so 0, a query returning no rows gives Nothing,
        ' which also converts to 0, and 12.6 rounds to 13.
        Return IIf(IsDBNull(LCmd.ExecuteScalar), 0, LCmd.ExecuteScalar)
        Exit Function
ErrHand:
        MsgBox(Err.Number & " " & Err.Description & " From GetRecordsScalar")
        End
        Exit Function
    End Function

    Public Function GetRecordsScalar(ByVal aSQLString As String, ByRef LTran As SqlTransaction) As Long 'No need for mars
        Dim LCmd As SqlCommand
        On Error GoTo ErrHand
        If db.State = ConnectionState.Closed Then Call Connect()
        LCmd = New SqlCommand(aSQLString, db, LTran)
        Return IIf(IsDBNull(LCmd.ExecuteScalar), 0, LCmd.ExecuteScalar)
        Exit Function
ErrHand:
        MsgBox(Err.Number & " " & Err.Description & " From GetRecordsScalar")
        End
        Exit Function
    End Function

    Public Function GetRecordsGrid(ByVal aSQLString As String) As DataSet
        Dim LDAC As New SqlDataAdapter()
        Dim LDSet As New DataSet()
        If db.State = ConnectionState.Closed Then
            Connect()
        End If
        LDAC.SelectCommand = New SqlCommand(aSQLString, db)
        ' Because the connection is already open, Fill leaves it open afterwards instead of
        ' closing it, so the shared state of db is unchanged.
        LDAC.Fill(LDSet)
        Return LDSet
    End Function

    ''' <summary>
    ''' Unlike GetRecordsGrid, the adapter comes from the caller and keeps this SelectCommand after
    ''' return, so the caller can reuse it with the same query; LDAC must already exist.
    ''' </summary>
    Public Function GetRecordsLocal(ByVal aSQLString As String, ByRef LDAC As SqlDataAdapter) As DataSet
        Dim LDSet As New DataSet()
        If db.State = ConnectionState.Closed Then Call Connect()
        LDAC.SelectCommand = New SqlCommand(aSQLString, db)
        LDAC.Fill(LDSet)
        Return LDSet
    End Function

    Public Function GetRecordsLocal(ByVal aSQLString As String, ByRef LDAC As SqlDataAdapter, ByRef LTran As SqlTransaction) As DataSet
        Dim LDSet As New DataSet()
        If db.State = ConnectionState.Closed Then Call Connect()
        LDAC.SelectCommand = New SqlCommand(aSQLString, db, LTran)
        LDAC.Fill(LDSet)
        Return LDSet
    End Function

    Public Function GetRecordsMaster(ByVal aSQLString As String) As SqlDataReader
        Dim LCmd As SqlCommand
        Dim LDR As SqlDataReader
        ' dbMaster is opened without MultipleActiveResultSets, so a reader returned here must be
        ' closed before another command runs on dbMaster.
        If dbMaster.State = ConnectionState.Closed Then Call ConnectMaster()
        LCmd = New SqlCommand(aSQLString, dbMaster)
        LDR = LCmd.ExecuteReader
        Return LDR
    End Function

    Public Function GetRecordsMaster(ByVal aSQLString As String, ByRef LTran As SqlTransaction) As SqlDataReader 'No need for mars
        Dim LCmd As SqlCommand
        Dim LDR As SqlDataReader
        If dbMaster.State = ConnectionState.Closed Then Call ConnectMaster()
        LCmd = New SqlCommand(aSQLString, dbMaster, LTran)
        LDR = LCmd.ExecuteReader
        Return LDR
    End Function

    Public Function GetRecordsScalarMaster(ByVal aSQLString As String) As Long
        Dim LCmd As SqlCommand
        If dbMaster.State = ConnectionState.Closed Then Call ConnectMaster()
        LCmd = New SqlCommand(aSQLString, dbMaster)
        Return IIf(IsDBNull(LCmd.ExecuteScalar), 0, LCmd.ExecuteScalar)
    End Function

    Public Function GetRecordsScalarMaster(ByVal aSQLString As String, ByRef LTran As SqlTransaction) As Long 'No need for mars
        Dim LCmd As SqlCommand
        If dbMaster.State = ConnectionState.Closed Then Call ConnectMaster()
        LCmd = New SqlCommand(aSQLString, dbMaster, LTran)
        Return IIf(IsDBNull(LCmd.ExecuteScalar), 0, LCmd.ExecuteScalar)
    End Function

    Public Function GetRecordsGridMaster(ByVal aSQLString As String) As DataSet
        Dim LDAC As New SqlDataAdapter()
        Dim LDSet As New DataSet()
        If dbMaster.State = ConnectionState.Closed Then Call ConnectMaster()
        LDAC.SelectCommand = New SqlCommand(aSQLString, dbMaster)
        LDAC.Fill(LDSet)
        Return LDSet
    End Function

    Public Function GetRecordsLocalMaster(ByVal aSQLString As String, ByRef LDAC As SqlDataAdapter, ByRef LTran As SqlTransaction) As DataSet
        Dim LDSet As New DataSet()
        If dbMaster.State = ConnectionState.Closed Then Call ConnectMaster()
        LDAC.SelectCommand = New SqlCommand(aSQLString, dbMaster, LTran)
        LDAC.Fill(LDSet)
        Return LDSet
    End Function

End Class
