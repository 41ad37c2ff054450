''' <summary>
''' Runs SQL Server commands through ADO.NET SqlClient on the shared db. Each method first calls
''' Connect when db's State is Closed, so callers never have to open it themselves. The methods run
''' stored procedures, load SQL text into a DataTable or DataSet, return a forward-only reader or a
''' scalar count, or run non-query statements that report whether any rows changed. Every command
''' uses a 200-second timeout, except the non-transactional InsertUpdateDeleteRecord, which uses
''' 700.
''' </summary>
Public Class DataAccess

    ''' <summary>
    ''' Sends the whole DataTable as the one parameter named by lParam. It returns True whenever
    ''' ExecuteNonQuery completes; a failure raises an exception rather than returning False.
    ''' </summary>
    Function ExecuteProcType(ByVal CommText As String, ByVal SqlParam As DataTable, ByVal lParam As String) As Boolean
        Dim ds As New DataTable
        If db.State = ConnectionState.Closed Then Call Connect()
        Using Cmd As New SqlClient.SqlCommand
            Cmd.Connection = db
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.CommandText = CommText
            ' AddWithValue with a DataTable value sends it to SQL Server as a table-valued
            ' parameter, so its columns must match the procedure's table type.
            Cmd.Parameters.AddWithValue(lParam, SqlParam)
            Cmd.CommandTimeout = 200
            Cmd.ExecuteNonQuery()
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Fill puts each result set the procedure returns into its own table, named Table, Table1 and
    ''' so on in order.
    ''' </summary>
    Function ExecuteProc(ByVal CommText As String, ByVal SqlParam() As SqlClient.SqlParameter) As DataSet

        If db.State = ConnectionState.Closed Then Call Connect()

        Using Cmd As New SqlClient.SqlCommand
            Cmd.Connection = db
            Cmd.CommandType = CommandType.StoredProcedure
            Cmd.CommandText = CommText
            ' A SqlParameter already held by another command's collection makes AddRange throw, so
            ' callers must build fresh parameters for each call.
            Cmd.Parameters.AddRange(SqlParam)
            Dim objdataAdapterLoc As New System.Data.SqlClient.SqlDataAdapter(Cmd)
            Dim ds As New DataSet
            ds.Clear()
            objdataAdapterLoc.SelectCommand.CommandTimeout = 200
            objdataAdapterLoc.Fill(ds)
            Return ds
        End Using
    End Function

    ''' <summary>
    ''' The command is not disposed here, and the returned reader stays open until the caller closes
    ''' it.
    ''' </summary>
    Function GetRecords(ByVal LstrSQL As String) As SqlClient.SqlDataReader

        Dim lCommand As SqlClient.SqlCommand
        Dim lData_Reader As SqlClient.SqlDataReader

        If db.State = ConnectionState.Closed Then Call Connect()

        lCommand = New SqlClient.SqlCommand(LstrSQL, db)
        lCommand.CommandTimeout = 200
        lData_Reader = lCommand.ExecuteReader

        Return lData_Reader

    End Function

    ''' <summary>
    ''' Only the first result set is loaded; a query that returns no rows gives a table with columns
    ''' but no rows.
    ''' </summary>
    Function GetDataTable(ByVal str As String) As DataTable
        Dim dt As New DataTable
        If db.State = ConnectionState.Closed Then Call Connect()
        Using objdataAdapterLoc As New System.Data.SqlClient.SqlDataAdapter(str, db)
            objdataAdapterLoc.SelectCommand.CommandTimeout = 200
            objdataAdapterLoc.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Works like GetDataTable but keeps every result set as a separate table.
    ''' </summary>
    Public Function GetDataSet(ByVal str As String) As DataSet
        Dim Ds As New DataSet
        If db.State = ConnectionState.Closed Then Call Connect()
        Using objcom As New System.Data.SqlClient.SqlCommand(str, db)
            objcom.CommandType = CommandType.Text
            Using objdataAdapterLoc As New System.Data.SqlClient.SqlDataAdapter(objcom)
                Ds = New DataSet
                Ds.Clear()
                objdataAdapterLoc.SelectCommand.CommandTimeout = 200
                objdataAdapterLoc.Fill(Ds)
            End Using
        End Using
        Return Ds
    End Function

    Function GetRecordsCount(ByVal str As String) As Integer
        Dim NoOfRecords As Integer

        If db.State = ConnectionState.Closed Then Call Connect()
        Using lCmd As New SqlClient.SqlCommand(str, db)
            lCmd.CommandTimeout = 200
            ' For example, COUNT(*) returning 5 gives 5, and MAX over no rows returns DBNull,
            ' which gives 0. A query with no rows at all returns Nothing, which IsDBNull treats as
            ' not null and which converts to 0 on assignment.
            NoOfRecords = IIf(IsDBNull(lCmd.ExecuteScalar), 0, lCmd.ExecuteScalar)
        End Using

        Return NoOfRecords
    End Function

    ''' <summary>
    ''' A valid UPDATE that matches nothing returns False. LRecordsAffected receives the raw count,
    ''' which is -1 for statements other than insert, update or delete.
    ''' </summary>
    Function InsertUpdateDeleteRecord(ByVal lstr As String, Optional ByRef LRecordsAffected As Long = 0) As Boolean

        If db.State = ConnectionState.Closed Then Call Connect()
        Using LCmd As New SqlClient.SqlCommand(lstr, db)
            LCmd.CommandTimeout = 700
            LRecordsAffected = LCmd.ExecuteNonQuery()
            Return (LRecordsAffected > 0)
        End Using

    End Function

    ''' <summary>
    ''' Enlists the command in lTrn, which must belong to db; committing or rolling back is left to
    ''' the caller.
    ''' </summary>
    Function InsertUpdateDeleteRecord(ByVal lstr As String, ByRef lTrn As SqlClient.SqlTransaction, Optional ByRef lRecordsAffected As Long = 0) As Boolean

        If db.State = ConnectionState.Closed Then Call Connect()
        Using LCmd As New SqlClient.SqlCommand(lstr, db, lTrn)
            LCmd.CommandTimeout = 200
            lRecordsAffected = LCmd.ExecuteNonQuery
            Return lRecordsAffected > 0
        End Using

    End Function

End Class
