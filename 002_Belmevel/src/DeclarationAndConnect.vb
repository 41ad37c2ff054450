' Holds the program-wide state that other code reads and sets: two shared SqlConnection objects,
' server and login settings, company details, lock dates and formatting constants. Connect and
' ConnectMaster build their connection strings from gServerName, gDBaseName, gServerUserID and
' gServerUserPWD, so those must be assigned before any DataAccess call opens a connection. GenDsn
' writes the same settings into an ODBC file data source. Connection failures show a message box
' and end the program rather than returning to the caller.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.AccessControl
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.[Shared]
Imports CrystalDecisions.Windows.Forms

Friend Module DeclarationAndConnect

    Public gStaffName As String = ""
    Public gStaffPWD As String = ""
    Public gClsDA As DataAccess = New DataAccess
    Public gSCB As New SqlCommandBuilder
    ''' <summary>
    ''' db and dbMaster start with no connection string; the DataAccess methods open them through
    ''' Connect or ConnectMaster only when their State is Closed, and they then stay open for reuse.
    ''' </summary>
    Public db As New SqlConnection
    Public dbMaster As New SqlConnection
    Public gSqlTransaction As SqlTransaction
    Public gStrSql As String
    Public gGh4Staff As Boolean
    Public gRPT As New ReportClass
    Public gServerUserID As String
    Public gServerUserPWD As String

    ''' <summary>
    ''' Day as two digits, abbreviated month name and four-digit year separated by hyphens; the
    ''' small form below uses a two-digit year.
    ''' </summary>
    Public Const DateFormat = "dd-MMM-yyyy"
    Public Const DateFormatSmall = "dd-MMM-yy"

    Public gServerName As String
    Public gDBaseName As String
    Public gUser As String
    Public gMasterAlt As Boolean
    Public gBackupDrive As String
    Public gMachineName As String
    Public sysip As String
    Public gServerDate As Date
    Public gTodayPassword As String
    Public gSetPassword As String

    Public gCurrDate As Date
    Public gLastEntryDate As Date
    Public gFinYearStartDt As Date
    Public gLedgerRefresh As Boolean = False
    Public gLedgerSearchRefresh As Boolean = False

    ''' <summary>
    ''' Format pattern with at least one integer digit and exactly two decimals: 5 becomes "5.00"
    ''' and 0.456 becomes "0.46".
    ''' </summary>
    Public Const gDecPlaces = "#0.00"
    Public gDSNPath As String
    Public gCompName As String
    Public gCompAlias As String
    Public gCompAddress As String
    Public gCompAddress1 As String
    Public gCompAddress2 As String
    Public gCompTel As String
    Public gCompEmail As String
    Public gCompDlNo As String
    Public gDataSepDate As Date
    Public gFyearFrom As Date
    Public gFyearTo As Date
    Public gSaleLock As Date
    Public gVATReturnLock As Date
    Public gMiscTrnLock As Date
    Public gCashLock As Date
    Public gBankLock As Date
    Public gDefBank As Long
    Public gSmsApi1 As String
    Public gSmsApi2 As String
    Public gSmsApi3 As String
    Public gExtraInfoSale As String
    Public gCINNO As String
    Public gGSTNo As String
    Public gVersion As String
    Public gESILimit As Double
    Public geInvRate As Double
    Public geInvAmt As Integer

    Public gAutoInvType As String
    Public gWarrantyExtendRT As Boolean
    Public gStopFocusNextRow As Boolean

    Public gHSNCode As String
    Public gCGSTPer As String
    Public gSGSTPer As String
    Public gIGSTPer As String

    Public gSaleNarr1 As String
    Public gSaleNarr2 As String
    Public gSaleNarr3 As String
    Public gSaleNarr4 As String
    Public gSaleNarr5 As String
    Public gSaleNarr6 As String
    Public gSaleNarr7 As String
    Public gSaleNarr8 As String
    Public gSaleNarr9 As String
    Public gSaleNarr10 As String

    Public gState As String()

    Public gSalaryExempt As Integer
    Public gTDSonSalary As Double
    ''' <summary>
    ''' The SQL quote character, for text the code builds into a quoted literal.
    ''' </summary>
    Public gp As String = "'"
    Public gEditFlag As Integer


    ''' <summary>
    ''' The string is converted to Date when the module initializes, using the current culture's
    ''' date parsing.
    ''' </summary>
    Public gGSTStartDt As Date = "01-Jul-2017"

    Public Function Connect() As Boolean
        On Error GoTo ErrHand

        ' Data source, catalog and SQL login come from the globals above;
        ' MultipleActiveResultSets=True lets several readers returned by GetRecords stay open on
        ' db together.
        db.ConnectionString = "Data Source= " + gServerName + ";Initial Catalog= " + gDBaseName + ";Persist Security Info=True;User ID=" + gServerUserID + ";password = " + gServerUserPWD + ";MultipleActiveResultSets=True"
        db.Open()
        Exit Function
ErrHand:
        ' Error 5 shows only the description and any other error shows number and description;
        ' either way End stops the application, so a failed connect never returns.
        Select Case Err.Number
            Case 5
                MsgBox(Err.Description, MsgBoxStyle.Critical)
                End
                Exit Function
            Case Else
                MsgBox(Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        End Select
        End
    End Function


    Public Sub ConnectMaster()

        ' Same server and login as Connect, but fixed to the master catalog and without
        ' MultipleActiveResultSets.
        dbMaster.ConnectionString = "Data Source= " + gServerName + ";Initial Catalog= " + "Master" + ";Persist Security Info=True;User ID=" + gServerUserID + ";password = " + gServerUserPWD + ""

        Try
            dbMaster.Open()
        Catch ex As Exception
            MsgBox(ex.Message)
            End
        End Try
    End Sub

    Public Sub GenDsn()
        ' RemoveDSN runs first for every user, while the file below is written only when gUser is
        ' "MASTER".
        Call RemoveDSN()
        If gUser = "MASTER" Then
            Dim sw As IO.FileStream
            ' The Documents folder named by gDSNPath is made when this machine lacks it (the folder
            ' of the file's full path, as File.Create below resolves it).
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(gDSNPath + "\Dorretra.dsn")))
            ' File.Create makes the file empty, replacing any existing one, and it is closed at
            ' once so the StreamWriter below can open it without a sharing conflict.
            sw = IO.File.Create(gDSNPath + "\Dorretra.dsn")
            Dim fileName = gDSNPath + "\Dorretra.dsn"
            sw.Close()
            If IO.File.Exists(gDSNPath + "\Dorretra.dsn") Then
                Using writer As StreamWriter = New StreamWriter(fileName)
                    ' An empty user ID selects Windows authentication through Trusted_Connection;
                    ' otherwise the SQL login and password are written into the file.
                    If gServerUserID = "" Then
                        writer.WriteLine("[Odbc]()")
                        writer.WriteLine("DRIVER=SQL Server")
                        writer.WriteLine("DATABASE=" + gDBaseName)
                        writer.WriteLine("Trusted_Connection = Yes")
                        writer.WriteLine("SERVER=" + gServerName)
                        writer.Close()
                    Else
                        writer.WriteLine("[ODBC]")
                        writer.WriteLine("DRIVER=SQL Server")
                        writer.WriteLine("UID=" + gServerUserID)
                        writer.WriteLine("PWD=" + gServerUserPWD)
                        writer.WriteLine("Trusted_Connection=NO")
                        writer.WriteLine("DATABASE=" + gDBaseName)
                        writer.WriteLine("APP=Microsoft Data Access Components")
                        writer.WriteLine("SERVER=" + gServerName)
                        writer.Close()
                    End If
                End Using
            End If
        End If
    End Sub

End Module
