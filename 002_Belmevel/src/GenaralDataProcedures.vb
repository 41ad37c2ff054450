Imports System.Security.Cryptography
Imports System.Drawing.Printing.PrinterSettings
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports Microsoft.Win32
Imports System.Text.RegularExpressions
Imports System.Math
Module GenaralDataProcedures

    Public LDesc1, LDesc2, LDesc3, LDesc4, LDesc5 As String

    ''' <summary>
    ''' Attaches the form to the MDI parent before showing it. The state the caller asked for is
    ''' captured first, so it can be put back once Show has run Load for a new form.
    ''' </summary>
    Public Sub ShowForm(ByRef Lform As Form, ByRef LMDI As Form)

        Lform.MdiParent = LMDI
        ' Mono raises Activated before Load for a new maximized MDI child (Windows raises Load
        ' first), so a new form is shown in its normal state and maximized after Load.
        Dim lState As FormWindowState = Lform.WindowState
        If Not Lform.IsHandleCreated Then Lform.WindowState = FormWindowState.Normal
        Lform.Show()
        ' For a form whose handle already existed, WindowState was never changed, so this puts
        ' back the same value. For a new form it restores the captured state, such as Maximized.
        If Lform.WindowState = FormWindowState.Normal Then Lform.WindowState = lState

    End Sub

    ''' <summary>
    ''' Loads the state names into the shared gState array. "ALL" is always at index 0, followed by
    ''' the names in code order, so index n of gState is the nth state row. With an empty table
    ''' gState holds only "ALL".
    ''' </summary>
    Public Sub FillState()

        Dim J As Integer
        Dim rstDtState As SqlDataReader
        Dim LState() As String
        Dim LSql As String
        ReDim LState(0)

        LState(0) = "ALL"
        J = 1

        LSql = "select name from state order by code"

        rstDtState = gClsDA.GetRecords(LSql)

        While rstDtState.Read()

            ' The array grows by one slot per row. J is the next free index and, after the loop,
            ' the number of entries.
            ReDim Preserve LState(J)
            LState(J) = rstDtState.Item("name").ToString
            J += 1
        End While

        gState = LState
        rstDtState.Close()

    End Sub
    ''' <summary>
    ''' Runs after login to fill the session globals. It caches the server date, derives the
    ''' financial-year start, checks the version and copies the Control row into globals. On the
    ''' first login of a new day it also moves the stored current date forward.
    ''' </summary>
    Public Sub LoginStandard()
        Dim LData As SqlDataReader

        LData = gClsDA.GetRecords("Select GetDate() as date")

        While LData.Read()
            ' gServerDate comes from the database server's clock, not the workstation's. Later
            ' date checks in this module, such as DtValidation, CalculateAge and UpdateClosingBal,
            ' therefore work on server time.
            gServerDate = Format(LData.Item("date"), "dd-MMM-yyyy")
            gS0UnlockDate = gServerDate
        End While

        LData.Close()

        ' The financial year starts on 1 April. FinancialYear returns the year in which the
        ' current one began, so a server date in February of year N gives a start of 1 April of
        ' year N-1.
        gFinYearStartDt = Format(CDate("01-Apr-" & FinancialYear(gServerDate)), "dd-MMM-yyyy")

        Version.CheckVersion()

        gStrSql = "Select * from Control"
        LData = gClsDA.GetRecords(gStrSql)
        ' Control is read as a single-row table. If it held several rows, the globals would end up
        ' with the last row's values.
        While LData.Read()
            gCompName = Trim(LData.Item("Compname1").ToString)
            ' The company alias is chosen by a fixed prefix of the company name; any other name
            ' gets "ES".
            If Left(gCompName, 8) = "CYLAVIK" Then
                gCompAlias = "SH"
            Else
                gCompAlias = "ES"
            End If
            gCompAddress = Trim(LData.Item("Address").ToString) & " " & Trim(LData.Item("Address1").ToString)
            gCompAddress1 = Trim(LData.Item("Address").ToString)
            gCompAddress2 = Trim(LData.Item("Address1").ToString)
            gCompTel = Trim(LData.Item("Tel").ToString)
            gCompEmail = Trim(LData.Item("Email").ToString)
            gBackupDrive = Trim(LData.Item("BackupDrive").ToString)
            gDataSepDate = "31-Mar-" & LData("FinYear")
            gFyearFrom = LData.Item("FyearFrom")
            gFyearTo = LData.Item("FyearTo")
            gSaleLock = LData.Item("SaleLock")
            gVATReturnLock = LData.Item("PurchaseLock")
            gMiscTrnLock = LData.Item("MiscTrnLock")
            gCashLock = LData.Item("CashLock")
            gBankLock = LData.Item("BankLock")
            gDefBank = LData.Item("DefaultBank")
            gCurrDate = LData.Item("CurrDate")
            gCINNO = LData.Item("CINNo").ToString
            gSmsApi1 = LData.Item("SmsAPI1")
            gSmsApi2 = LData.Item("SmsAPI2")
            gSmsApi3 = LData.Item("SmsAPI3")
            gSalaryExempt = LData.Item("SalaryExempt")
            gTDSonSalary = LData.Item("TDSonSalary")
            gCGSTPer = LData.Item("CGSTPer")
            gSGSTPer = LData.Item("SGSTPer")
            gIGSTPer = LData.Item("IGSTPer")
            gGSTNo = LData.Item("GSTNo")
            gHSNCode = LData.Item("HSNCode")
            gVersion = LData.Item("Version")
            gESILimit = LData.Item("ESILimit")
            geInvRate = 0.1
            geInvAmt = 100
        End While
        LData.Close()

        ' A stored CurrDate behind the server date means this is the first login of a new day.
        ' CurrDate is moved up, the daily eMailCount shown by ShowEmailCount is reset to 0, and
        ' the temporary tables are cleared.
        If gCurrDate < gServerDate Then
            gStrSql = "update control set CurrDate = '" & gServerDate & "',eMailCount = 0"
            ExecuteBCA("A", gStrSql)
            gCurrDate = gServerDate
            DelTempTables()
        End If
        ' gLastEntryDate starts at a fixed early date. No real entry shares it, so the first
        ' Sunday entered through DtValidation always raises the prompt.
        gLastEntryDate = CDate("01-Jan-2000")
    End Sub
    ''' <summary>
    ''' Sets the short date pattern to dd-MMM-yyyy. It writes the pattern into a user's registry
    ''' settings, or, where the registry exposes no user hives, applies it only to this process's
    ''' culture.
    ''' </summary>
    Public Function ChangeSysDateFormat() As Boolean

        Dim t() As String
        Dim strUsers As String = ""
        Dim vSubKey As RegistryKey

        t = Registry.Users.GetSubKeyNames
        ' Without user hives a clone of the current culture is changed, leaving the shared culture
        ' object as it was. The clone is set as the default for new threads and on the current
        ' thread.
        If UBound(t) < 0 Then
            ' No Windows user hives (Mono): give this program's own culture the same short date format.
            Dim lCulture As Globalization.CultureInfo = CType(Globalization.CultureInfo.CurrentCulture.Clone(), Globalization.CultureInfo)
            lCulture.DateTimeFormat.ShortDatePattern = "dd-MMM-yyyy"
            Globalization.CultureInfo.DefaultThreadCurrentCulture = lCulture
            Threading.Thread.CurrentThread.CurrentCulture = lCulture
            Return True
        End If

        Dim i As Byte
        ' Picks the user hive whose name is longer than 30 characters and does not contain
        ' "Classes". If several match, the last one in the list wins; if none match, strUsers
        ' stays empty.
        For i = 0 To UBound(t)
            If Len(t(i)) > 30 And InStr(t(i), "Classes") = 0 Then
                strUsers = t(i)
            End If
        Next

        vSubKey = Registry.Users.OpenSubKey(strUsers & "\Control Panel\International", True)
        ' Convert.ToString of Nothing gives an empty string. So when the key cannot be opened,
        ' nothing is written and the function returns its default False.
        If Convert.ToString(vSubKey).Trim <> String.Empty Then
            vSubKey.SetValue("sShortDate", "dd-MMM-yyyy")
            ChangeSysDateFormat = True
        End If

    End Function
    ''' <summary>
    ''' Compares the server date cached at login with the server's current date, so a session that
    ''' runs past midnight is caught.
    ''' </summary>
    Public Sub CheckServerDateMismatch()
        Dim LData As SqlDataReader

        LData = gClsDA.GetRecords("Select GetDate() as date")

        While LData.Read()
            If gServerDate <> Format(LData.Item("date"), "dd-MMM-yyyy") Then
L1:
                ' Cancel, the default button, loops back and shows the message again. Only OK
                ' leaves, and it ends the whole program, so work cannot go on with a stale date.
                If MsgBox("System Date Mismatch with Server Date !!!!" & vbNewLine & vbNewLine & "Restart the Software again ....", vbDefaultButton2 + vbCritical + vbOKCancel) = vbCancel Then
                    GoTo L1
                Else
                    End
                End If
            End If
        End While

        LData.Close()

    End Sub

    ''' <summary>
    ''' Returns a compact form of a name that keeps only ASCII letters and digits after the first
    ''' character. Through mAbrvName it also returns an abbreviation: each word's first letter,
    ''' except the last word, which is kept whole. Example: "M/S. ABC Traders" loses its prefix,
    ''' returns "ABCTraders" and sets mAbrvName to "ATraders".
    ''' </summary>
    Public Function TrimText(ByVal mText As String, Optional ByRef mAbrvName As String = "") As String
        ' The "M/S" prefix, written with either slash, is removed together with its trailing space
        ' or dot. "M/S." followed directly by a letter loses only its four prefix characters.
        If Left(mText, 4) = "M/S " Or Left(mText, 4) = "M\S " Then
            mText = Mid(mText, 5)
        ElseIf Left(mText, 4) = "M/S." Or Left(mText, 4) = "M\S." Then
            If Mid(mText, 5, 1) <> " " Then
                mText = Mid(mText, 5)
            Else
                mText = Mid(mText, 6)
            End If
        End If

        ' The first character goes into both results whatever it is, even a space or a symbol,
        ' because the loop starts at position 2.
        Dim mTrimText As String = Mid(mText, 1, 1)
        mAbrvName = mTrimText

        Dim mLen As Single = Len(mText)
        Dim i As Integer = 2
        Dim mChar As String
        Dim mSpaceFound As Boolean
        Dim mName As String
        Do While i <= mLen
            mChar = Mid(mText, i, 1)
            If (mChar >= "A" And mChar <= "Z") Or (mChar >= "0" And mChar <= "9") Or (mChar >= "a" And mChar <= "z") Then
                mTrimText = mTrimText & mChar
            End If
            ' Space, dot, ampersand and opening brackets split words. The character after a
            ' separator joins the abbreviation and starts a fresh mName. Other characters, symbols
            ' included, collect in mName, which holds the rest of the current word.
            If mChar = " " Or mChar = "." Or mChar = "&" Or mChar = "[" Or mChar = "{" Or mChar = "(" Then
                mSpaceFound = True
            Else
                If mSpaceFound Then
                    mAbrvName = mAbrvName & mChar
                    mSpaceFound = False
                    mName = ""
                Else
                    mName = mName & mChar
                End If
            End If
            i = i + 1

        Loop

        ' Appending mName completes the last word. A one-word name such as "Alpha" therefore gives
        ' "A" & "lpha", that is "Alpha", as its abbreviation.
        mAbrvName = mAbrvName & mName
        Return mTrimText
    End Function

    ''' <summary>
    ''' Returns the calendar year in which the April-to-March financial year containing mDate began.
    ''' January to March belong to the previous year's financial year; April onward belongs to the
    ''' current one.
    ''' </summary>
    Public Function FinancialYear(ByVal mDate As Date) As Integer
        FinancialYear = Year(mDate)
        If Month(mDate) < 4 Then
            FinancialYear = FinancialYear - 1
        End If
    End Function

    ''' <summary>
    ''' Finds a month's last day by moving one month ahead, snapping to the 1st of that month and
    ''' stepping back one day. Example: the 31st of January moves to the end of February (DateAdd
    ''' clamps the day), snaps to the 1st of February and returns the 31st of January. In a leap
    ''' year the 15th of February gives the 29th.
    ''' </summary>
    Public Function LastDayOfMonth(ByVal lDate As Date) As Date

        lDate = DateAdd(DateInterval.Month, CDbl(1), lDate)
        ' Rebuilding the date from a "01-MMM-yyyy" string drops the day and any time part.
        lDate = CDate(Format(CDate("01-" & Format(lDate, "MMM").ToString & "-" & Format(lDate, "yyyy").ToString), "dd-MMM-yyyy"))
        lDate = DateAdd(DateInterval.Day, -1, lDate)
        Return lDate

    End Function

    ''' <summary>
    ''' Builds a voucher number from the type, the last two digits of the financial year and the
    ''' running number. Example: type "PB", a date in financial year 2019 and number 42 give
    ''' "PB-19-42".
    ''' </summary>
    Public Function GenGSTVno(ByVal lVtype As String, ByVal lVdt As Date, ByVal lVno As Long) As String

        ' Sale bills ("SB") dated inside the hard-coded January-to-March range get an "A" after
        ' the year, e.g. "SB-18A-42". Those numbers then differ from the same running numbers used
        ' elsewhere in that financial year.
        If lVtype = "SB" And lVdt >= "01-Jan-2019" And lVdt <= "31-Mar-2019" Then
            Return lVtype & "-" & Mid(CStr(FinancialYear(lVdt)), 3) & "A" & "-" & lVno
        Else
            Return lVtype & "-" & Mid(CStr(FinancialYear(lVdt)), 3) & "-" & lVno
        End If

    End Function

    ''' <summary>
    ''' Spells a whole number in words in the Indian system of thousands, lakhs (100,000) and crores
    ''' (10,000,000). The sign is dropped, and the size of the number decides which helper starts
    ''' the split. Example: 12,345,678 gives One Crores, Twenty Three Lakh, Forty Five Thousand, Six
    ''' Hundred Seventy Eight.
    ''' </summary>
    Public Function toWords(ByVal num1 As Long) As String
        num1 = Math.Abs(num1)

        Select Case num1
            Case 0
                ' "Zero" is produced only at this top level. Inside the helpers a zero part gives
                ' an empty string, so 1000 comes out as "One Thousand" followed by nothing.
                toWords = "Zero"

            Case Is < 20
                toWords = getOnes(num1)

            Case Is < 100
                toWords = getTens(num1)

            Case Is < 1000
                toWords = getHundreds(num1)

            Case Is < 100000
                toWords = getThousands(num1)

            Case Is < 10000000
                toWords = getLakhs(num1)

            Case Else
                toWords = getCrores(num1)

        End Select

    End Function

    ''' <summary>
    ''' Indexes the table directly, so num1 must be 0 to 19. An index of 0 yields an empty string.
    ''' </summary>
    Private Function getOnes(ByVal num1 As Long) As String
        Dim strOneToNineteen() As String = {"", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten", "Eleven", _
                           "Twelve", "Thirteen", "Fourteen", _
                           "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"} ' Package to hold Words

        Return strOneToNineteen(num1)
    End Function

    Private Function getTens(ByVal num1 As Long) As String
        Dim t, u As Integer ' quotient and reminder 
        Dim strTens As String
        Dim rtnStr As String = ""
        'Numbers less than 20
        'are treated as special cases
        If num1 < 20 Then
            rtnStr = getOnes(num1)
        Else
            ' Splits the number into tens digit t and units u; 47 gives t=4, u=7 and "Forty
            ' Seven". For round tens, getOnes(0) adds nothing after the space.
            t = Fix(num1 \ 10)
            u = num1 Mod 10

            Select Case t
                Case 1 : strTens = "Ten"
                Case 2 : strTens = "Twenty"
                Case 3 : strTens = "Thirty"
                Case 4 : strTens = "Forty"
                Case 5 : strTens = "Fifty"
                Case 6 : strTens = "Sixty"
                Case 7 : strTens = "Seventy"
                Case 8 : strTens = "Eighty"
                Case 9 : strTens = "Ninety"
            End Select

            rtnStr = strTens & " " & getOnes(u)
        End If

        Return rtnStr
    End Function

    ''' <summary>
    ''' The hundreds digit and the remaining 0-99 both go through getTens. Example: 305 gives "Three
    ''' Hundred Five".
    ''' </summary>
    Private Function getHundreds(ByVal num1 As Long) As String
        Dim h, t As Integer  'quotient and reminder
        Dim rtnStr As String = ""

        If num1 < 100 Then
            Return getTens(num1)
        Else
            h = Fix(num1 \ 100)
            t = num1 Mod 100
            rtnStr = getTens(h) & " Hundred " & getTens(t)
        End If

        Return rtnStr

    End Function

    ''' <summary>
    ''' Up to 99 thousands are spelled through getTens, which is why toWords sends only values below
    ''' 100,000 here. Example: 45,678 gives "Forty Five Thousand Six Hundred Seventy Eight".
    ''' </summary>
    Private Function getThousands(ByVal num1 As Long) As String
        Dim th As Integer  'quotient 
        Dim h As Integer  'remainder
        Dim rtnStr As String = ""

        If num1 < 1000 Then
            Return getHundreds(num1)
        Else
            th = Fix(num1 \ 1000)
            h = num1 Mod 1000

            rtnStr = getTens(th) & " Thousand " & _
            getHundreds(h)
        End If

        Return rtnStr
    End Function

    ''' <summary>
    ''' The lakh count (up to 99) goes through getTens and the 0-99,999 remainder through
    ''' getThousands. Example: 2,345,678 splits into 23 lakh and 45,678.
    ''' </summary>
    Private Function getLakhs(ByVal num1 As Long) As String
        Dim L As Integer        'Quotient
        Dim th As Long        'remainder
        Dim rtnStr As String = ""

        If num1 < 100000 Then
            Return getThousands(num1)
        Else
            L = Fix(num1 \ 100000)
            th = num1 Mod 100000

            rtnStr = getTens(L) & " Lakh " & _
            getThousands(th)
        End If

        Return rtnStr
    End Function

    ''' <summary>
    ''' The crore count is spelled through getLakhs, so a count above 99, such as 150 crore, still
    ''' reads as words. getRs keeps its inputs below 100 crore.
    ''' </summary>
    Private Function getCrores(ByVal num1 As Long) As String
        Dim L As Integer        'Quotient
        Dim th As Long        'remainder
        Dim rtnStr As String = ""

        If num1 < 10000000 Then
            Return getLakhs(num1)
        Else
            L = Fix(num1 \ 10000000)
            th = num1 Mod 10000000

            rtnStr = getLakhs(L) & " Crores " & _
            getLakhs(th)
        End If

        Return rtnStr
    End Function
    ''' <summary>
    ''' Turns an amount string with a decimal point and two decimals, as made by Format(x, "#0.00"),
    ''' into an upper-case rupee phrase. Example: "1234.50" gives r=1234 and p=50, producing "Rupees
    ''' ONE THOUSAND TWO HUNDRED THIRTY FOUR AND FIFTY PAISE ONLY".
    ''' </summary>
    Public Function getRs(ByVal rs As String) As String
        ' Amounts with ten or more integer digits make the string 13 characters or longer and
        ' return an empty string.
        If Len(rs) >= 13 Then Return ""
        Dim mloc As Integer = InStr(1, rs, ".")
        ' Everything before the point is the rupee part. The string is expected to contain a
        ' point.
        Dim r As Long = Left(rs, mloc - 1)
        ' The last two characters are the paise. Zero paise leaves out the "and ... Paise" part.
        Dim p As Integer = Val(Right(rs, 2))
        Dim I As String
        If p = 0 Then
            I = toWords(r)
        Else
            I = toWords(r) & " and " & toWords(p) & " Paise"
        End If
        Return "Rupees " & UCase(I & " Only")
    End Function

    ''' <summary>
    ''' Returns the whole years between LDOB and the cached server date as text such as "33yrs". One
    ''' year is taken off while this year's birthday is still ahead. Example: born on the 20th of
    ''' August and checked on the 15th of August 34 years later gives "33yrs".
    ''' </summary>
    Public Function CalculateAge(ByVal LDOB As Date) As String
        Dim LAge As Int16
        ' A birth year equal to or after the server year leaves LAge at 0, giving "0yrs".
        If LDOB.Year < gServerDate.Year Then
            LAge = gServerDate.Year - LDOB.Year
            If LDOB.Month > gServerDate.Month Then
                LAge = LAge - 1
            ElseIf LDOB.Month = gServerDate.Month Then
                If DateAndTime.Day(LDOB) > DateAndTime.Day(gServerDate) Then
                    LAge = LAge - 1
                End If
            End If
        End If
        Return LAge.ToString & "yrs"
    End Function

    ''' <summary>
    ''' Walks up the groupmst parent chain (column under) from a group to its top-level group and
    ''' returns that group's code. With FindCode False it also lists each ancestor's name in mList,
    ''' nearest first, each prefixed "---- ".
    ''' </summary>
    Public Function Findingroot(ByVal LRetgCode As Long, ByVal LCode As Long, ByVal FindCode As Boolean, ByRef mList As ListBox, Optional ByVal lMidRoot As Long = 0, Optional ByVal isLedgr As Boolean = False) As Long

        Dim lgroupcode As Long
        Dim lgroup As String
        Dim mrst As SqlDataReader

        If FindCode = False Then
            mList.Items.Clear()
        End If
        ' For a ledger, the starting group's own name is listed first, ahead of its ancestors.
        If isLedgr Then
            gStrSql = "select name from groupmst where code=" & LRetgCode
            mrst = gClsDA.GetRecords(gStrSql)

            If mrst.HasRows Then
                mrst.Read()
                mList.Items.Add("---- " & mrst("name"))
            End If
            mrst.Close()

        End If

        ' LCode is only the fallback start, used when LRetgCode is 0.
        If LRetgCode = 0 Then LRetgCode = LCode
        Do
            gStrSql = "select under from groupmst where code=" & LRetgCode
            mrst = gClsDA.GetRecords(gStrSql)
            If mrst.HasRows Then
                mrst.Read()
                lgroupcode = IIf(IsDBNull(mrst("under")) = True, 0, mrst("under"))

                ' Meeting lMidRoot as a parent stops the walk with -1, telling the caller the
                ' group lies below lMidRoot.
                If lMidRoot <> 0 And lgroupcode = lMidRoot Then
                    Findingroot = -1
                    mrst.Close()
                    GoTo 100
                End If

                ' A NULL or 0 parent marks the top of the chain, and the current code is the
                ' result. Example: 57 under 12 under 3 under 0 lists groups 12 and 3 and returns
                ' 3.
                If lgroupcode = 0 Then
                    Findingroot = LRetgCode
                    mrst.Close()
                    GoTo 100
                End If
                mrst.Close()
                mrst = Nothing
                mrst = gClsDA.GetRecords("select name,code from groupmst where code=" & lgroupcode)
                mrst.Read()
                LRetgCode = mrst("Code")

                If FindCode = False Then
                    lgroup = mrst("Name")
                    mList.Items.Add("---- " & lgroup)
                End If
            Else
                ' A code with no groupmst row ends the walk, and the function returns its default
                ' 0.
                Exit Do
            End If
        Loop
        mrst.Close()
        mrst = Nothing
100:

    End Function

    ''' <summary>
    ''' Returns the signed balance (debit positive) brought forward to the start of LDate, for one
    ''' account or a whole sub-ledger. It adds the account master's opening balance to the earlier
    ''' transactions. For root codes 3 to 6, only transactions of the current financial year count.
    ''' </summary>
    Public Function GetOpBal(ByVal LSlcd As String, ByVal LAcno As Long, ByVal LDate As Date, ByVal LClosing As Boolean, Optional ByVal LFromTrial As Boolean = False, Optional ByVal LCustSuppLedger As Boolean = False, Optional ByVal LFromLedger As Boolean = False, Optional ByVal lBalSheet As Boolean = False) As Double

        Dim mRst As SqlDataReader
        Dim strAcno As String
        Dim LSDate As Date
        Dim LRootCode As Integer

        ' LSDate is the 31st of March before the financial year. With LClosing, the day before
        ' LDate decides the year. Example: for an LDate of 1 April, LSDate is 31 March of the same
        ' calendar year, but with LClosing it is a year earlier, so the year just ended is still
        ' counted.
        If LClosing = True Then
            LSDate = CDate("31-Mar-" & FinancialYear(LDate.AddDays(-1)))
        Else
            LSDate = CDate("31-Mar-" & FinancialYear(LDate))
        End If

        ' Account number -1 selects the whole CL sub-ledger and -2 the whole SL sub-ledger. The
        ' code filter is then left out of both queries.
        If LCustSuppLedger = True Then
            If LAcno = -1 Then LSlcd = "CL"
            If LAcno = -2 Then LSlcd = "SL"
        End If

        ' The master opening balance abop is added for D and subtracted otherwise. Grouping by
        ' RootCode lets LRootCode pick up the account's root; if several groups appear, the last
        ' one read wins.
        gStrSql = "Select sum(case dc when 'D' then abop else -abop end) as OpAmt,RootCode from acm where slcd = '" & LSlcd & "'"
        If (LCustSuppLedger = True) And ((LAcno = -1) Or (LAcno = -2)) Then
            strAcno = ""
        Else
            strAcno = " and code = " & LAcno
        End If
        gStrSql = gStrSql + strAcno
        gStrSql = gStrSql + " Group By RootCode"

        ' Both reads pass gSqlTransaction, so they see rows written earlier in the open
        ' transaction.
        mRst = gClsDA.GetRecords(gStrSql, gSqlTransaction)

        While mRst.Read()
            ' With no matching acm row the loop never runs, LRootCode stays 0, and only
            ' transactions are summed.
            GetOpBal = GetOpBal + IIf(IsDBNull((mRst.Item("OpAmt"))), 0, (mRst.Item("OpAmt")))
            LRootCode = mRst.Item("RootCode")
        End While
        mRst.Close()

        ' Transactions count 'Dr' as debit and any other value as credit, unlike the 'D' used in
        ' acm.
        gStrSql = "Select sum(case dc when 'Dr' then amt else -amt end) from trn where slcd = '" & LSlcd & "'"

        If (LCustSuppLedger = True) And ((LAcno = -1) Or (LAcno = -2)) Then
            strAcno = ""
        Else
            strAcno = " and Acno = " & LAcno
        End If

        gStrSql = gStrSql + strAcno

        ' Cash-marked transactions are left out except for ledger callers.
        If LFromLedger = False Then gStrSql = gStrSql + " and Cash <> 'Y'"

        gStrSql = gStrSql + " and vdt < '" & Format(LDate, "dd-MMM-yyyy") & "'"
        ' Root codes 3 to 6 are matched as single digits. For them, unless the balance-sheet flag
        ' is set, only transactions after LSDate count, so their balance restarts each financial
        ' year from the master opening balance. Example: an LDate in June counts only entries from
        ' April up to the day before LDate.
        If lBalSheet = False And LRootCode Like "[3,4,5,6]" Then
            gStrSql = gStrSql & " and vdt > '" & Format(LSDate, "dd-MMM-yyyy") & "'"
        End If

        mRst = gClsDA.GetRecords(gStrSql, gSqlTransaction)

        While mRst.Read()
            GetOpBal = GetOpBal + IIf(IsDBNull(mRst.Item(0)), 0, mRst.Item(0))
        End While

        mRst.Close()

    End Function

    ''' <summary>
    ''' Fills a list box with the chain of groups above LCode. The top-level group comes first, and
    ''' each lower level is indented with one more "-". lRootCode returns the code of the topmost
    ''' group found.
    ''' </summary>
    Public Sub GetUnder(ByVal LCode As Long, ByRef LLbx As ListBox, Optional ByVal LStart As Boolean = False, Optional ByRef lRootCode As Long = 0)

        Dim i As Short
        Dim j As Short
        Dim LArr() As String
        Dim rs As SqlDataReader

        ReDim LArr(0)

        LLbx.Items.Clear()


        i = 0

100:
        ' Each pass reads one group and jumps back here with its parent. The walk ends at a code
        ' with no row, such as the 0 above a top-level group.
        gStrSql = "Select name,under,code as RootCode from groupmst where code = " & LCode
        rs = gClsDA.GetRecords(gStrSql)

        While rs.Read()
            ' Each time a new ancestor is found, every name collected so far gains a "-", so the
            ' start group ends with the most dashes.
            If i > 0 Then
                For j = 0 To i - 1
                    LArr(j) = "-" & LArr(j)
                Next
            End If
            LArr(i) = rs.Item("Name").ToString
            LCode = rs.Item("Under")
            lRootCode = rs.Item("RootCode")
            i = i + 1
            ReDim Preserve LArr(i)
            rs.Close()
            GoTo 100
        End While

        rs.Close()

        If i > 0 Then
            ' LArr holds i names plus one empty trailing slot, so UBound(LArr) equals i. Example:
            ' A under B under C gives "--A", "-B", "C"; the loop adds "C" and "-B", and adds "--A"
            ' only when LStart is True.
            For j = 0 To UBound(LArr) - IIf(LStart = True, 1, 2)
                i = UBound(LArr) - j - 1
                LLbx.Items.Add(LArr(i))
            Next
        End If

    End Sub

    ''' <summary>
    ''' Returns True when lOldGroupCode is one of the ancestors above lGroupCode, found by climbing
    ''' the under chain one row at a time. Returns False when the chain ends first.
    ''' </summary>
    Public Function GroupExists(ByVal lGroupCode As Long, ByVal lOldGroupCode As Long) As Boolean

        Dim rs As SqlDataReader

100:
        gStrSql = "Select under from groupmst where code = " & lGroupCode
        rs = gClsDA.GetRecords(gStrSql)

        While rs.Read()
            If lOldGroupCode = rs.Item("under") Then
                GroupExists = True
                rs.Close()
                GoTo 200
            End If
            lGroupCode = rs.Item("under")
            rs.Close()
            GoTo 100
        End While

        rs.Close()
200:

    End Function

    ''' <summary>
    ''' Climbs the under chain while codes are above 1000. Returns the first code that is 1000 or
    ''' below, or that has no row. Example: 1005 under 1002 under 12 returns 12; a start code of 12
    ''' returns 12 unchanged.
    ''' </summary>
    Public Function GetUnderCode(ByVal LCode As Long) As Double
200:
        gStrSql = "Select under from groupmst where code > 1000 and code = " & LCode
        Dim rs As SqlDataReader

        rs = gClsDA.GetRecords(gStrSql)

        While rs.Read()
            LCode = rs.Item("Under")
            rs.Close()
            GoTo 200
        End While

        rs.Close()

        Return LCode

    End Function

    ''' <summary>
    ''' Filters key presses for numeric text boxes. Returns the key code to accept the key or 0 to
    ''' drop it, and writes the same result back through LStrValue.
    ''' </summary>
    Public Function ConvNum(ByRef LStrValue As Integer, ByRef LTextBox As TextBox, Optional ByVal AllowDouble As Boolean = False, Optional ByVal LockMinus As Boolean = True) As Integer
        Select Case LStrValue
            ' A minus is accepted only when LockMinus is False, the box has no minus yet and the
            ' caret is at the start. So "-" typed after "12" is dropped.
            Case 45 'for minus
                If LockMinus = True Then LStrValue = 0
                If InStr(LTextBox.Text, "-") > 0 Then LStrValue = 0
                If Len(LTextBox.Text) > 0 And LTextBox.SelectionStart > 0 Then LStrValue = 0
            ' A point needs AllowDouble and no point already in the text, so "12.5" cannot take a
            ' second one.
            Case 46 'for double
                If AllowDouble = False Then LStrValue = 0
                If InStr(LTextBox.Text, ".") > 0 Then LStrValue = 0
            Case Else
                ' Any other key must be a digit, backspace (8) or Enter (13).
                If Not (Chr(LStrValue) Like "[0-9]" Or LStrValue = 8 Or LStrValue = 13) Then LStrValue = 0
        End Select
        ConvNum = LStrValue
    End Function

    ''' <summary>
    ''' Upper-cases a typed character and keeps it only if it is listed in LVal (default "YN") or
    ''' matches the Back or Return key names. Anything else becomes empty before the conversion to
    ''' Char. Example: "y" returns "Y" and "x" is rejected.
    ''' </summary>
    Public Function CharCheck(ByVal LStrValue As String, Optional ByVal LVal As String = "YN") As Char
        LStrValue = UCase(LStrValue)
        If Not (LStrValue Like "[" & LVal & "]" Or LStrValue = Keys.Back.ToString Or LStrValue = Keys.Return.ToString) Then LStrValue = ""
        Return LStrValue
    End Function

    ''' <summary>
    ''' Selects LLength characters from LStart. A length of 0 means the whole text, so the default
    ''' call selects everything.
    ''' </summary>
    Public Sub SelText(ByRef txt As TextBox, Optional ByVal LStart As Integer = 0, Optional ByVal LLength As Long = 0)

        If LLength = 0 Then LLength = Len(txt.Text)
        txt.SelectionStart = LStart
        txt.SelectionLength = LLength

    End Sub

    ''' <summary>
    ''' Replaces LPathTo with a fresh copy of LPathFrom, which defaults to the program's folder. An
    ''' existing destination folder is deleted with all its contents first, then the source tree is
    ''' copied with overwrite.
    ''' </summary>
    Public Sub CopyFolder(ByVal LPathTo As String, Optional ByVal LPathFrom As String = "", Optional ByVal LFile As String = "")

        If LPathFrom = "" Then
            LPathFrom = My.Application.Info.DirectoryPath.ToString()
        End If

        If My.Computer.FileSystem.DirectoryExists(LPathTo) = True Then
            My.Computer.FileSystem.DeleteDirectory(LPathTo, FileIO.DeleteDirectoryOption.DeleteAllContents)
        End If

        My.Computer.FileSystem.CreateDirectory(LPathTo)
        LPathTo = LPathTo & "\"

        My.Computer.FileSystem.CopyDirectory(LPathFrom, LPathTo, True)

    End Sub
    ''' <summary>
    ''' Stores each account's opening balance as at LDate in TempAbop and TempDc, calling GetOpBal
    ''' once per acm row. The reset must run before the table is loaded, because the loaded TempAbop
    ''' values are read back below.
    ''' </summary>
    Public Sub GenAllAbop(ByVal LDate As Date, Optional ByVal LFromTrial As Boolean = False)

        Dim lRst As DataSet
        Dim lDa As New SqlDataAdapter
        Dim lOpBal, lOldDateBal As Double

        ' Outside trial-balance use only root codes 1 and 2 are zeroed, so rows with root codes 3
        ' to 6 keep their previous TempAbop.
        gStrSql = "update acm set tempabop = 0"
        If LFromTrial = False Then
            gStrSql = gStrSql + " where rootcode in (1,2)"

        End If
        ExecuteBCA("A", gStrSql)

        lRst = gClsDA.GetRecordsLocal("Select * from acm", lDa)

        Dim i As Integer

        For i = 0 To (lRst.Tables(0).Rows.Count - 1)
            lOldDateBal = 0
            If LFromTrial = False Then
                ' For those rows the previous TempAbop is subtracted from the new balance, so the
                ' stored value is the change since the earlier figure. Example: an old TempAbop of
                ' 800 and a new balance of 1,300 store 500.
                If lRst.Tables(0).Rows(i).Item("Rootcode") = 3 Or lRst.Tables(0).Rows(i).Item("Rootcode") = 4 Or lRst.Tables(0).Rows(i).Item("Rootcode") = 5 Or lRst.Tables(0).Rows(i).Item("Rootcode") = 6 Then
                    lOldDateBal = lRst.Tables(0).Rows(i).Item("TempAbop")
                End If
            End If
            lOpBal = GetOpBal(IIf(IsDBNull(lRst.Tables(0).Rows(i).Item("Slcd")) = True, "", lRst.Tables(0).Rows(i).Item("Slcd")), lRst.Tables(0).Rows(i).Item("Code"), LDate, False, LFromTrial)
            ' TempDc follows the sign of the full balance, not of the stored difference, and zero
            ' counts as "C". The update is parameterised and keyed on both Slcd and Code.
            ParamCommand("update acm set TempAbop = @Abop, TempDc = @Dc where Slcd = @Slcd and Code = @Code", "@Abop", lOpBal - lOldDateBal, "@Dc", IIf(lOpBal > 0, "D", "C"),
                         "@Slcd", lRst.Tables(0).Rows(i).Item("Slcd"), "@Code", lRst.Tables(0).Rows(i).Item("Code")).ExecuteNonQuery()
        Next

        lRst.Dispose()
        lDa.Dispose()

    End Sub
    ''' <summary>
    ''' Sends an SMS by calling Navigate on the late-bound obj. The URL is gSmsApi1 + mobile +
    ''' gSmsApi2 + message + gSmsApi3, all three parts loaded from Control at login. pSuppressMsg
    ''' skips both the confirmation and the "Message Sent" box.
    ''' </summary>
    Public Sub SendSMS(obj As Object, ByVal pSMS As String, ByVal pMobile As String, ByVal pName As String, Optional ByVal pSuppressMsg As Boolean = False)
        Dim MsgResult As MsgBoxResult
        If pSuppressMsg = True Then
            MsgResult = vbYes
        Else
            MsgResult = MsgBox("Want to Send SMS to " & pName & "  [" & pMobile & "] ?", MsgBoxStyle.YesNo + vbQuestion)
        End If

        Try
            If MsgResult = vbYes Then
                obj.Navigate(gSmsApi1 + pMobile + gSmsApi2 + pSMS + gSmsApi3)
                ' Waits about two seconds while still processing window messages, giving the
                ' navigation time to start before the confirmation appears.
                Sleep(2)
                If pSuppressMsg = False Then
                    MsgBox("Message Sent", vbInformation)
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Number & " " & ex.Message.ToString, MsgBoxStyle.OkOnly)
        End Try

    End Sub

    ''' <summary>
    ''' Busy-waits for pSeconds while pumping messages through DoEvents. The UI keeps repainting,
    ''' and other event handlers can run during the wait.
    ''' </summary>
    Private Sub Sleep(ByVal pSeconds As Integer)

        Dim tS As DateTime = Now

        Do While DateAdd("s", pSeconds, tS) > Now
            Application.DoEvents()
        Loop

    End Sub

    ''' <summary>
    ''' Encodes a day and a three-letter upper-case month as month times 100 plus day, so "15" and
    ''' "AUG" give 815 and values sort in calendar order within a year. An unknown month returns 0.
    ''' </summary>
    Public Function BdayToNum(ByVal LDay As String, ByVal LMon As String) As Integer
        Select Case LMon
            Case "JAN"
                If Val(LDay) > 31 Then
                    BdayToNum = ""
                    Exit Function
                Else
                    BdayToNum = 100 + Val(LDay)
                End If
            Case "FEB"
                If Val(LDay) > 28 Then
                    BdayToNum = ""
                    Exit Function
                Else
                    BdayToNum = 200 + Val(LDay)
                End If
            Case "MAR"
                If Val(LDay) > 31 Then
                    BdayToNum = ""
                    Exit Function
                Else
                    BdayToNum = 300 + Val(LDay)
                End If
            Case "APR"
                If Val(LDay) > 30 Then
                    BdayToNum = ""
                    Exit Function
                Else
                    BdayToNum = 400 + Val(LDay)
                End If
            Case "MAY"
                If Val(LDay) > 31 Then
                    BdayToNum = ""
                    Exit Function
                Else
                    BdayToNum = 500 + Val(LDay)
                End If
            Case "JUN"
                If Val(LDay) > 30 Then
                    BdayToNum = ""
                    Exit Function
                Else
                    BdayToNum = 600 + Val(LDay)
                End If
            Case "JUL"
                If Val(LDay) > 31 Then
                    BdayToNum = ""
                    Exit Function
                Else
                    BdayToNum = 700 + Val(LDay)
                End If
            Case "AUG"
                If Val(LDay) > 31 Then
                    BdayToNum = ""
                    Exit Function
                Else
                    BdayToNum = 800 + Val(LDay)
                End If
            Case "SEP"
                If Val(LDay) > 30 Then
                    BdayToNum = ""
                    Exit Function
                Else
                    BdayToNum = 900 + Val(LDay)
                End If
            Case "OCT"
                If Val(LDay) > 31 Then
                    BdayToNum = ""
                    Exit Function
                Else
                    BdayToNum = 1000 + Val(LDay)
                End If
            Case "NOV"
                If Val(LDay) > 30 Then
                    BdayToNum = ""
                    Exit Function
                Else
                    BdayToNum = 1100 + Val(LDay)
                End If
            Case "DEC"
                If Val(LDay) > 31 Then
                    BdayToNum = ""
                    Exit Function
                Else
                    BdayToNum = 1200 + Val(LDay)
                End If
        End Select
    End Function

    ''' <summary>
    ''' Rolls group balances up the hierarchy one level at a time, from the deepest mlevel to level
    ''' 1, adding each group's Balance to its parent's.
    ''' </summary>
    Public Sub ReGenGroupBalances()

        Dim LData As SqlDataReader
        Dim mTable(1, 1) As Double
        Dim j, k As Integer

        ' Working deepest first means a parent's balance grows while its own level waits. By the
        ' time its level is processed it already holds its children's totals. Example: a level-3
        ' group with 500 under a level-2 group with 100 raises that group to 600, and the level-2
        ' pass then passes 600 up.
        Dim mMaxLevel As Integer = gClsDA.GetRecordsScalar("Select Max(mlevel) from groupmst")

        Do While mMaxLevel > 0
            j = 0
            LData = gClsDA.GetRecords("Select * from groupmst where under <> 0 and Balance <> 0 and mlevel = " & mMaxLevel)

            ' The pairs are buffered and the reader is closed before updating, so no reader is
            ' open while the updates run. ReDim Preserve can grow only the last dimension, which
            ' is why the pair index is the second one.
            While LData.Read()
                mTable(0, j) = LData.Item("Under")
                mTable(1, j) = LData.Item("Balance")
                j = j + 1
                ReDim Preserve mTable(1, j)
            End While
            LData.Close()
            ' All updates for one level are sent between the ExecuteBCA "B" and "C" calls, the
            ' same bracket ReGenAcmBal uses.
            ExecuteBCA("B", "")
            k = 0
            For k = 0 To j - 1
                gStrSql = "update groupmst set balance = isnull(balance,0) + '" & Val(mTable(1, k)) & "' where code  = " & Val(mTable(0, k))
                ExecuteBCA("", gStrSql)
            Next
            ExecuteBCA("C", "")
            mMaxLevel = mMaxLevel - 1
            ' The buffer is reset to its initial size before the next, higher level.
            ReDim mTable(1, 1)
        Loop

    End Sub

    ''' <summary>
    ''' Shrinks the database log and runs the compactdatabase procedure, but only when no other
    ''' workstation is connected. Afterwards it stamps NextCompactDate in Control.
    ''' </summary>
    Public Sub CompactDatabase()
        On Error GoTo CompactDatabase_Err
        Dim mLDFname As String
        Dim wrst As SqlDataReader
        mLDFname = ""
        ' Looks for sessions on this database from any network address other than this session's
        ' own, so extra connections from this machine do not block the run.
        gStrSql = "Select * from sysprocesses where dbid = db_id('" & gDBaseName & "') and net_address" & _
        " not in (select net_address from sysprocesses where spid = @@spid)"

        wrst = gClsDA.GetRecordsMaster(gStrSql)

        While wrst.Read()
            ' Any other user ends the whole program after the message, not just this routine.
            MsgBox("Databse is being currently used by " & Trim(wrst("HostName").ToString) & " !!!" & vbNewLine & vbNewLine & "Please try after sometime", vbCritical)
            End
        End While
        wrst.Close()
        dbMaster.Close()

        ' The log file's logical name is taken from SysFiles by its .ldf extension and passed to
        ' DBCC SHRINKFILE with a target size of 0.
        wrst = gClsDA.GetRecords("Select Name From SysFiles where FileName like '%.ldf%'")
        While wrst.Read()
            mLDFname = wrst.Item("name").ToString
        End While
        wrst.Close()

        gStrSql = "dbcc shrinkfile(" & mLDFname & ",0)"
        ExecuteBCA("A", gStrSql)
        gStrSql = "exec compactdatabase '" & gDBaseName & "'"

        ExecuteBCA("A", gStrSql)

        gStrSql = "update control set NextCompactDate = getdate()"
        ExecuteBCA("A", gStrSql)

        Exit Sub

' Any runtime error jumps here and only shows its description. Steps already done are not undone.
CompactDatabase_Err:
        Dim X As Integer
        X = Err.Number
        MsgBox(Err.Description, vbOKOnly, "Error In Compacting Database")
    End Sub

    ''' <summary>
    ''' Returns True when the same purchase bill number already exists for this account and
    ''' sub-ledger within the financial year of LVdt. Example: a date in January of year N checks
    ''' the range 1 April of N-1 to 31 March of N.
    ''' </summary>
    Public Function CheckPBillNo(ByVal LPBillNo As String, ByVal LVdt As Date, ByVal LAcno As Integer, Optional ByVal LSlcd As String = "SL") As Boolean

        Dim cmd As SqlCommand
        Using Conn As New SqlConnection
            ' The check opens its own connection, and the bill number and sub-ledger go in as
            ' parameters.
            Conn.ConnectionString = db.ConnectionString
            Conn.Open()
            gStrSql = "Select count(vno) from salepurchase1 where pbillno = @PBillNo " & _
                                        "and vdt between '01/04/" & FinancialYear(LVdt) & "' and '31/03/" & FinancialYear(LVdt) + 1 & "' and slcd = @Slcd and acno = " & LAcno
            cmd = New SqlCommand(gStrSql, Conn)
            cmd.Parameters.AddWithValue("@PBillNo", If(LPBillNo, ""))
            cmd.Parameters.AddWithValue("@Slcd", If(LSlcd, ""))
            If CInt(cmd.ExecuteScalar()) > 0 Then
                CheckPBillNo = True
            End If
        End Using

    End Function

    ''' <summary>
    ''' Sends a mail through a desktop mail client's COM automation object, created at run time. The
    ''' address is checked first, and unless lSkipMsg is set the user must confirm before anything
    ''' is sent.
    ''' </summary>
    Public Sub SendEmailMessageOutLook(ByVal sendTo As String, ByVal sendSubject As String, ByVal sendMessage As String, ByVal lSkipMsg As Boolean, Optional attachments As ArrayList = Nothing)
        Dim AttachmentFile As String
        If ValidateEmailAddress(sendTo) = False Then
            MsgBox("Invalid Email-ID")
            Exit Sub
        End If
        If lSkipMsg = True Then

        ElseIf MsgBox("Want to Send Mail To : " & vbNewLine & vbNewLine & sendTo, vbQuestion + vbYesNo) <> vbYes Then
            Exit Sub
        End If
        ' The send button on frmEmail is disabled and relabelled here; this routine does not
        ' restore it.
        frmEmail.btnSend.Text = "Sending Mail ...."
        frmEmail.btnSend.Enabled = False
        Try
            Dim objMail As Object = CreateObject("Outlook.Application")
            Dim mItem As Object = objMail.CreateItem(0)

            ' Comma-separated recipients are changed to semicolons before being handed to the
            ' client.
            mItem.To = Replace(sendTo, ",", ";")
            mItem.Subject = sendSubject
            mItem.Body = sendMessage
            If attachments IsNot Nothing Then
                For Each AttachmentFile In attachments
                    mItem.Attachments.Add(AttachmentFile)
                Next
            End If
            mItem.Send()
            mItem = Nothing
            objMail = Nothing
            ' Only the MASTER user's sends are counted in Control.eMailCount, which LoginStandard
            ' resets on the first login of a day.
            If gUser = "MASTER" Then
                gStrSql = "Update Control set eMailCount = eMailCount + 1"
                ExecuteBCA("A", gStrSql)
                ShowEmailCount()
            End If

        Catch ex As Exception
            ' With lSkipMsg set, a failure is dropped without any message.
            If lSkipMsg = False Then
                MsgBox(ex.Message.ToString)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Shows the eMailCount from Control on the customer search form as "e: n".
    ''' </summary>
    Public Sub ShowEmailCount()
        Dim rs As SqlDataReader
        gStrSql = "select  eMailCount from Control"

        rs = gClsDA.GetRecords(gStrSql)

        While rs.Read()
            frmCustomerSearch.lblEmailCount.Text = "e: " & rs.Item("eMailCount")
        End While
        rs.Close()

    End Sub

    ''' <summary>
    ''' Sends a mail over SMTP with SSL from sendFrom to sendTo, always after a confirmation, with
    ''' optional blind copies and file attachments.
    ''' </summary>
    Public Sub SendEmailMessage(ByVal sendTo As String, ByVal sendFrom As String, ByVal sendSubject As String, ByVal sendMessage As String, ByVal lPath As String, Optional ByVal toBcc As ArrayList = Nothing, Optional attachments As ArrayList = Nothing)
        Dim AttachmentFile As String
        If ValidateEmailAddress(sendTo) = False Then
            MsgBox("Invalid Email-ID")
            Exit Sub
        End If

        If MsgBox("Want to Send Mail To : " & vbNewLine & vbNewLine & sendTo, vbQuestion + vbYesNo) <> vbYes Then
            Exit Sub
        End If

        frmEmail.btnSend.Text = "Sending Mail ...."
        frmEmail.btnSend.Enabled = False

        Try
            Dim MessageMail As New MailMessage(sendFrom, sendTo, sendSubject, sendMessage)

            If toBcc IsNot Nothing Then
                If toBcc.Count > 0 Then
                    ' Empty strings in toBcc are skipped; each other entry is added as a
                    ' blind-copy address.
                    For Each AttachmentTobcc As String In toBcc
                        If AttachmentTobcc <> "" Then
                            MessageMail.Bcc.Add(AttachmentTobcc)
                        End If
                    Next
                End If
            End If

            If attachments IsNot Nothing Then
                For Each AttachmentFile In attachments
                    ' Each file is attached with the generic binary media type, so the receiver
                    ' sees it as an octet-stream attachment.
                    Dim attach As New System.Net.Mail.Attachment(AttachmentFile, System.Net.Mime.MediaTypeNames.Application.Octet)
                    MessageMail.Attachments.Add(attach)
                Next
            End If

            Dim SmtpMail As New SmtpClient("smtp.gmail.com")
            SmtpMail.EnableSsl = True
            SmtpMail.Credentials = New System.Net.NetworkCredential("billing@mail.example", "<SMTP_PASSWORD>")
            SmtpMail.Send(MessageMail)
            ' Closes the attached files, so the report can be exported again under the same name.
            MessageMail.Attachments.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Public Function ValidateEmailAddress(emailAddress As String) As Boolean
        Try
            Dim emailRegex As String = emailAddress
            Dim rgx As Regex = New Regex("\w+@[a-zA-Z_]+?\.[a-zA-Z]{2,3}")
            Return True

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Writes a gzip copy of the file next to it as path &amp; ".gz". The whole source is read into
    ''' memory first, so file size is bounded by available memory and array size.
    ''' </summary>
    Public Sub CompressFile(ByVal path As String)
        Dim infile As IO.FileStream = IO.File.OpenRead(path)
        Dim outfile As IO.FileStream = IO.File.Create(path & ".gz")
        Dim Buffer(infile.Length - 1) As Byte

        infile.Read(Buffer, 0, Buffer.Length)

        ' Disposing the GZipStream at End Using flushes the compressed data and closes outfile
        ' with it.
        Using Compress As New IO.Compression.GZipStream(outfile, IO.Compression.CompressionMode.Compress)

            Console.WriteLine("Compressing {0} to {1}.", infile.Name, outfile.Name, False)
            Compress.Write(Buffer, 0, Buffer.Length)

        End Using

        infile.Close()
        outfile.Close()

    End Sub

    ''' <summary>
    ''' Prints one journal voucher through Voucher.rpt, filtered to the voucher's type, date and
    ''' number, with the amount in words in its header.
    ''' </summary>
    Public Sub VoucherPrinting(ByVal LVtype As String, ByVal LVdt As Date, ByVal LVno As Long, Optional ByVal LAmt As Double = 0)


        Dim LData As SqlDataReader

        ShowHideMessage(True, "R")

        ' When no amount is passed it is read from Trn. If the voucher has several rows, the last
        ' row read supplies LAmt.
        If LAmt = 0 Then
            gStrSql = "Select Amt from Trn where vtype = '" & LVtype & "' and vdt = '" & LVdt & "' and vno = " & LVno
            LData = gClsDA.GetRecords(gStrSql)
            While LData.Read()
                LAmt = LData.Item("Amt")
            End While
            LData.Close()
        End If


        gRPT.FileName = My.Application.Info.DirectoryPath & "\ReportsStnd\Voucher.rpt"

        ' ShowHideMessage calls RemoveDSN every time, so GenDsn must come after this call. The
        ' final ShowHideMessage removes the DSN again once printing is done.
        ShowHideMessage(True, "R")
        GenDsn()

        ' The date is passed as yyyy-MM-dd text, with month and day zero-padded by Right("0" & n,
        ' 2). Example: the 5th of March gives the parts 03 and 05.
        gRPT.RecordSelectionFormula = "{Trn.vtype} = '" & LVtype & "' and {Trn.vdt} = totext('" & DateAndTime.Year(LVdt) & "-" & Right("0" & DateAndTime.Month(LVdt), 2) & "-" & Right("0" & DateAndTime.Day(LVdt), 2) & "') and {Trn.vno} = " & LVno

        CType(gRPT.ReportDefinition.ReportObjects("CompName"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = gCompName
        CType(gRPT.ReportDefinition.ReportObjects("CompAddress"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = gCompAddress
        CType(gRPT.ReportDefinition.ReportObjects("TelNo"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = gCompTel
        CType(gRPT.ReportDefinition.ReportObjects("Caption"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = "JOURNAL VOUCHER"
        ' The words are wrapped in single quotes because the formula field expects a string
        ' literal. getRs receives the amount formatted with two decimals.
        gRPT.DataDefinition.FormulaFields("Towords").Text = "'" & getRs(Format(LAmt, "#0.00")) & "'"

        ' Prints one copy, collated, with page range 0 to 0.
        gRPT.PrintToPrinter(1, True, 0, 0)
        ShowHideMessage(False, "D")

    End Sub

    ''' <summary>
    ''' Recomputes acm.ClosingBal as the signed sum of transactions (Dr positive) per sub-ledger and
    ''' account. The sums pass through TempReportTable rows tagged with this machine's name and IP,
    ''' so other workstations' rows are not touched.
    ''' </summary>
    Public Sub ReGenAcmBal(Optional ByVal LAcno As Long = 0, Optional ByVal LSlcd As String = "CL")

        ShowHideMessage(True, "D")

        gStrSql = "delete from TempReportTable where SysMark = '" & gMachineName & sysip & "' and RepMark = 'ReGenCustBal'"
        ' The run is bracketed by ExecuteBCA "B" here and "C" at the final delete. Leftover rows
        ' from an earlier run on this machine are cleared first.
        ExecuteBCA("B", gStrSql)

        ' Every account is zeroed, even when only LAcno is recomputed, and accounts without
        ' transactions stay at 0.
        gStrSql = "Update Acm Set ClosingBal = 0"
        ExecuteBCA("", gStrSql)

        gStrSql = "insert into TempReportTable(SysMark,RepMark,strField1,intField1,decField1) " & _
                    " Select '" & gMachineName & sysip & "','ReGenCustBal',Slcd,Acno,sum(case when Dc = 'Dr' then Amt else -Amt end) from Trn"
        ' With LAcno set, only that account in LSlcd is summed. With 0, every sub-ledger and
        ' account that has transactions is summed.
        If LAcno <> 0 Then
            gStrSql = gStrSql & " Where Slcd = '" & LSlcd & "' and Acno = " & LAcno
        End If
        gStrSql = gStrSql & " Group By Slcd,Acno"
        ExecuteBCA("", gStrSql)

        ' The join writes each summed total into the acm row with the same Slcd and Code. Example:
        ' Dr 1,000 and Cr 300 for account 15 in CL give a ClosingBal of 700.
        gStrSql = "Update Acm Set Acm.ClosingBal = TempReportTable.decField1 " & _
                    " from Acm inner join TempReportTable on Acm.Slcd = TempReportTable.strField1 and Acm.Code = TempReportTable.intField1" & _
                    " where TempReportTable.SysMark = '" & gMachineName & sysip & "' and TempReportTable.RepMark = 'ReGenCustBal'"
        ExecuteBCA("", gStrSql)

        gStrSql = "delete from TempReportTable where SysMark = '" & gMachineName & sysip & "' and RepMark = 'ReGenCustBal'"
        ExecuteBCA("C", gStrSql)

        ShowHideMessage(False, "D")

        MsgBox("Process Completed.", MsgBoxStyle.Information + MsgBoxStyle.DefaultButton2)

    End Sub

    ''' <summary>
    ''' Returns True when the date must be rejected and False when it may be used. Dates outside
    ''' gFyearFrom..gFyearTo need CheckDateLockPW; dates inside may face the Sunday and future-date
    ''' prompts.
    ''' </summary>
    Public Function DtValidation(ByVal LDate As Date, Optional lModMode As Boolean = False, Optional llSkipSunday As Boolean = False) As Boolean

        If LDate < gFyearFrom Or LDate > gFyearTo Then
            MsgBox("Date Locked !!!!")
            ' A locked date is still accepted when CheckDateLockPW returns True.
            If CheckDateLockPW(LDate) = False Then
                DtValidation = True
                Exit Function
            End If
        Else
            ' Modification mode skips both prompts and leaves gLastEntryDate unchanged.
            If lModMode = True Then
            Else
                If llSkipSunday = False Then
                    ' A Sunday is asked about only while it is not the last accepted date. So
                    ' several vouchers entered for the same Sunday prompt on the first one only.
                    If LDate.ToString("ddd") = "Sun" And LDate <> gLastEntryDate Then
                        If MsgBox("It is Sunday !!! Want to Proceed ?", vbYesNo) = vbNo Then
                            DtValidation = True
                            Exit Function
                        End If
                    End If
                End If
                ' Dates after the server date need confirmation. No is the default button here,
                ' unlike the Sunday prompt.
                If LDate > gServerDate Then
                    If MsgBox("Date is ahead of Current Date !!! Want to Proceed ?", vbDefaultButton2 + vbCritical + vbYesNo) = vbNo Then
                        DtValidation = True
                        Exit Function
                    End If
                End If
                ' Only accepted dates for new entries are remembered.
                gLastEntryDate = LDate
            End If
        End If

    End Function
    ''' <summary>
    ''' Sets the main screen's status text. It is cleared when LShow is False; otherwise it shows
    ''' LMessage, or a default for type "D" (data) or "R" (report). DoEvents lets the text paint
    ''' before long work starts.
    ''' </summary>
    Public Sub ShowHideMessage(Optional ByVal LShow As Boolean = False, Optional ByVal LType As String = "D", Optional ByVal LMessage As String = "")
        ' RemoveDSN runs on every call, show or hide, so any DSN needed afterwards must be created
        ' after calling this, as VoucherPrinting does.
        RemoveDSN()
        If LShow = False Then
            MainScreen.stsMessage.Text = ""
        Else
            If LMessage = "" Then
                Select Case LType
                    Case "D"
                        LMessage = "Generating Data"
                    Case "R"
                        LMessage = "Generating Report"
                End Select
            End If
            MainScreen.stsMessage.Text = LMessage
        End If
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Maps a one-letter GL type code to its display name; unknown codes give an empty string.
    ''' </summary>
    Public Function GetGlType(ByVal lGltype As String) As String
        GetGlType = ""

        Select Case lGltype
            Case "T"
                GetGlType = "Cash / Bank Books"
            Case "E"
                GetGlType = "Expenses"
            Case "S"
                GetGlType = "Staff"
            Case "F"
                GetGlType = "Fixed Assets"
            Case "G"
                GetGlType = "General Ledger"
            Case "I"
                GetGlType = "Income"

        End Select

    End Function

    ''' <summary>
    ''' Shifts each character of lPass by the character code of the key character at the same
    ''' position plus the 1-based position. Ltype "E" adds the shift and any other type subtracts
    ''' it, so running the result through the other type restores the original text.
    ''' </summary>
    Public Function EncryptPassword(ByVal lPass As String, ByVal Ltype As String) As String
        'This is for Check Pass-Word Collect  & Replace Password
        EncryptPassword = ""
        Dim Len, J As Integer
        Dim Pas As String
        Dim LChar As String
        Len = Strings.Len(lPass)
        Pas = "ULTHEFQSDVZJGAOMCRNW"
        For J = 1 To Len
            LChar = Mid(lPass, J, 1)
            Dim LTemp As String = Mid(Pas, J, 1)
            ' A key character "°" is treated as "0".
            If LTemp = "°" Then LTemp = "0"

            If Ltype = "E" Then
                EncryptPassword = EncryptPassword & Chr(Asc(LChar) + Asc(LTemp) + J)
            Else
                EncryptPassword = EncryptPassword & Chr(Asc(LChar) - Asc(LTemp) - J)
            End If
        Next
    End Function
    ''' <summary>
    ''' Moves focus on key down: Enter acts as Tab and Up as Shift+Tab, while Escape is sent on
    ''' again as a keystroke.
    ''' </summary>
    Public Sub Checkkeyvalue(ByVal e As KeyEventArgs)

        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{tab}")
        ElseIf e.KeyCode = Keys.Up Then
            SendKeys.Send("+{tab}")
        ElseIf e.KeyCode = Keys.Escape Then
            SendKeys.Send("{Escape}")
        End If
    End Sub

    '''*********************************************************************************************
    ''' Generate trim name 
    '''*********************************************************************************************
    Public Sub GenTrimName()
        ' Fills TrimName, AbrvName and TrimAdd1-3 for every acm row using TrimText. Each row is
        ' written back through UpdateTrimName on its own connection while this reader stays open.
        Dim rs As SqlDataReader
        Dim temp_Name, temp_Add1, temp_Add2, temp_Add3 As String
        Dim temp_Abrv As String
        Dim mCode As Long

        gStrSql = "select code,name,address,address1,address2 from acm"
        rs = gClsDA.GetRecords(gStrSql)
        While rs.Read()
            ' Column 1 is name. A NULL name becomes an empty string, for which TrimText returns
            ' empty results.
            temp_Name = IIf(rs.IsDBNull(1) = True, "", rs.Item("name").ToString)
            mCode = rs.Item("code")
            temp_Abrv = ""
            temp_Name = TrimText(temp_Name, temp_Abrv)
            temp_Add1 = rs.Item("address").ToString
            temp_Add1 = TrimText(temp_Add1)
            temp_Add2 = rs.Item("address1").ToString
            temp_Add2 = TrimText(temp_Add2)
            temp_Add3 = rs.Item("address2").ToString
            temp_Add3 = TrimText(temp_Add3)
            Call UpdateTrimName("acm", temp_Name, temp_Add1, temp_Add2, temp_Add3, temp_Abrv, mCode)
        End While
        rs.Close()
    End Sub
    ''' UpdateTrimName is called 
    Public Sub UpdateTrimName(ByVal lTablename As String, ByVal lTrimname As String, ByVal lTrimAdd1 As String, ByVal lTrimAdd2 As String, ByVal lTrimAdd3 As String, ByVal lAbrvname As String, ByVal lCode As Long)
        ' Writes the trimmed name and abbreviation, then the three trimmed address lines, for the
        ' row with lCode. The table name is placed into the SQL text, while the values go in as
        ' parameters.
        Dim cmd As SqlCommand
        Using Conn As New SqlConnection
            Conn.ConnectionString = db.ConnectionString
            Conn.Open()
            gStrSql = "update " & lTablename & " set Trimname = @Trimname,AbrvName = @AbrvName where code = @Code"
            cmd = New SqlCommand(gStrSql, Conn)
            cmd.Parameters.AddWithValue("@Trimname", If(lTrimname, ""))
            cmd.Parameters.AddWithValue("@AbrvName", If(lAbrvname, ""))
            cmd.Parameters.AddWithValue("@Code", lCode)
            cmd.ExecuteNonQuery()
            gStrSql = "update " & lTablename & " set TrimAdd1 = @TrimAdd1,TrimAdd2 = @TrimAdd2,TrimAdd3 = @TrimAdd3 where code = @Code"
            cmd = New SqlCommand(gStrSql, Conn)
            cmd.Parameters.AddWithValue("@TrimAdd1", If(lTrimAdd1, ""))
            cmd.Parameters.AddWithValue("@TrimAdd2", If(lTrimAdd2, ""))
            cmd.Parameters.AddWithValue("@TrimAdd3", If(lTrimAdd3, ""))
            cmd.Parameters.AddWithValue("@Code", lCode)
            cmd.ExecuteNonQuery()
        End Using
    End Sub
    ''' <summary>
    ''' Returns True when another row in lTableName, optionally limited to lSlcd, already uses
    ''' lAlterCode. It then names that row's owner and moves focus back to Textbox.
    ''' </summary>
    Public Function CheckAlterCode(ByVal Textbox As Object, ByVal lTableName As String, ByVal lCode As Long, ByVal lAlterCode As String, ByVal lName As String, Optional ByVal lSlcd As String = "") As Boolean
        Dim mRst As SqlDataReader
        Dim cmd As SqlCommand
        '' CheckAlterCode is called from acm and txn 
        Using Conn As New SqlConnection
            Conn.ConnectionString = db.ConnectionString
            Conn.Open()
            ' The current record is excluded by Code, so saving a record with its own unchanged
            ' code is not a clash.
            gStrSql = "select Altercode,Code,Name from " & lTableName & " where AlterCode=@AlterCode and Code <>" & lCode
            If lSlcd <> "" Then
                gStrSql = gStrSql & " and Slcd = @Slcd"
            End If
            cmd = New SqlCommand(gStrSql, Conn)
            cmd.Parameters.AddWithValue("@AlterCode", If(lAlterCode, ""))
            If lSlcd <> "" Then
                cmd.Parameters.AddWithValue("@Slcd", lSlcd)
            End If
            mRst = cmd.ExecuteReader()
            If mRst.HasRows Then
                While mRst.Read()
                    ' Each returned row is checked again with VB string comparison before a clash
                    ' is reported.
                    If lAlterCode = mRst.Item("Altercode") Then
                        lName = mRst.Item("name")
                        MsgBox("Code Already Assigned to (" & lName & ")", MsgBoxStyle.Information)
                        Textbox.Focus()
                        CheckAlterCode = True
                        Exit While
                    Else
                        CheckAlterCode = False
                    End If
                End While
            End If
            mRst.Close()
        End Using
    End Function

    ''' <summary>
    ''' Saves a control's current value into Defaults under the form's and control's names:
    ''' CheckState for a CheckBox, Text otherwise. It only updates, so the row must already exist,
    ''' which PickDefaults ensures.
    ''' </summary>
    Public Sub UpdateDefaults(ByVal mFrm As Form, ByVal Txt As Object, Optional ByVal LField As String = "")
        On Error GoTo UpdateDefaults_err
        Dim mTxtName As String = Txt.name
        Dim cmd As SqlCommand
        Using Conn As New SqlConnection
            Conn.ConnectionString = db.ConnectionString
            Conn.Open()
            gStrSql = "update Defaults set DValue=@DValue where Formname = @Formname and Txt = @Txt"
            cmd = New SqlCommand(gStrSql, Conn)
            cmd.Parameters.AddWithValue("@DValue", If(CStr(IIf(TypeOf (Txt) Is CheckBox, Txt.checkstate, Txt.text)), ""))
            cmd.Parameters.AddWithValue("@Formname", If(mFrm.Name, ""))
            cmd.Parameters.AddWithValue("@Txt", If(mTxtName, ""))
            cmd.ExecuteNonQuery()
        End Using
        Exit Sub
' Any error shows its number and ends the whole program.
UpdateDefaults_err:
        MsgBox(Err.Number & " " & Err.Description)
        End
    End Sub

    ''' <summary>
    ''' Loads a saved default into the control. The first time a form and control pair is seen, it
    ''' inserts a row holding LField and leaves the control as it is.
    ''' </summary>
    Public Sub PickDefaults(ByVal mFrm As Form, ByVal Txt As Object, Optional ByVal LField As String = "")
        On Error GoTo PickDefaults_err
        Dim mTxtName As String = Txt.Name
        Dim mRst As SqlDataReader
        gStrSql = "select DValue from Defaults where FormName = '" & mFrm.Name & "' and Txt = '" & mTxtName & "'"
        mRst = gClsDA.GetRecords(gStrSql)
        If mRst.HasRows = False Then

            gStrSql = "insert into Defaults(Formname,Txt,DValue) values('" & mFrm.Name & "','" & mTxtName & "','" & LField & "')"
            ExecuteBCA("A", gStrSql)
        Else
            While mRst.Read()
                ' CheckBoxes take the stored value as a CheckState; other controls take it as
                ' text.
                If TypeOf (Txt) Is CheckBox Then
                    Txt.checkstate = mRst.Item("DValue")
                Else
                    Txt.Text = mRst.Item("DValue")
                End If
            End While
        End If
        mRst.Close()
        Exit Sub
PickDefaults_err:
        MsgBox(Err.Number & " " & Err.Description)
        End
    End Sub

    ''' <summary>
    ''' Recomputes acm.ClosingBal for sub-ledger lSlcd, or for one account in it, as the signed
    ''' opening balance plus all transactions up to a cutoff date. For CL it then refreshes the
    ''' GroupClBal of the group head.
    ''' </summary>
    Public Sub UpdateClosingBal(ByVal lSlcd As String, Optional ByVal lGlType As String = "", Optional ByVal lAcno As Long = 0)
        Dim mDate As Date
        Dim mstr As String
        Dim mRst As SqlDataReader
        Dim mCode As Long

        ' Cash and bank accounts (GL type "T") include entries dated up to ten days past the
        ' server date; all others stop at the server date.
        If lGlType = "T" Then mDate = DateAdd(DateInterval.Day, 10, gServerDate) Else mDate = gServerDate
        ' The opening abop counts positive for D and negative otherwise, and transactions count
        ' 'Dr' as positive. Example: abop 1,000 C with Dr 1,500 gives 500.
        gStrSql = "Update a set a.closingbal = a.abop * case when a.dc = 'D' then 1 else -1 end " & _
                               "+ (select isnull(sum(case when t.dc = 'Dr' then t.amt else (t.amt) * -1 end),0) from trn t with (nolock) where a.code = t.acno and a.slcd = t.slcd and t.vdt <= '" & Format(mDate, "dd-MMM-yyyy") & "') from acm a with (nolock) where a.slcd = '" & lSlcd & "'"
        If lAcno <> 0 Then
            gStrSql = gStrSql & " and a.Code = " & lAcno
        End If

        ExecuteBCA("A", gStrSql)

        ' In CL, an account with GroupCode -1 heads a group, and its members carry the head's Code
        ' in GroupCode. GroupClBal is the head's own balance plus its members'.
        If lSlcd = "CL" Then
            gStrSql = "Update a set a.GroupClBal = a.ClosingBal + (select sum(a1.Closingbal) from Acm a1 with (nolock) where a1.GroupCode = a.Code) from Acm a with (nolock) where "
            ' Without an account, every head is refreshed. With one, the head is the account
            ' itself (GroupCode -1) or the account its GroupCode names. An ungrouped account
            ' (GroupCode 0) exits before this step.
            If lAcno = 0 Then
                gStrSql = gStrSql & " a.GroupCode = -1"
            Else
                mstr = "Select Code,GroupCode from Acm where Code = " & lAcno
                mRst = gClsDA.GetRecords(mstr)
                While mRst.Read()
                    If Val(mRst.Item("GroupCode")) = 0 Then
                        Exit Sub
                    ElseIf Val(mRst("GroupCode")) = -1 Then
                        mCode = Val(mRst.Item("Code"))
                    Else
                        mCode = Val(mRst.Item("GroupCode"))
                    End If
                End While
                gStrSql = gStrSql & " a.Code = " & mCode
            End If
            ExecuteBCA("A", gStrSql)
        End If


    End Sub

    ''' <summary>
    ''' Rolls balances and debit/credit totals up a group tree depth-first. Each child group of
    ''' LCode is processed recursively first, then the children's sums are added onto LCode's own
    ''' values.
    ''' </summary>
    Public Sub UpdateGroupMst(ByVal LCode As Long, Optional ByVal lFrom As String = "")
        On Error GoTo UpdateGroupMst_err
        Dim rs, rsInfo As SqlDataReader
        ' An empty lFrom works on groupmst; any other value works on groupmstbSheet.
        Dim mTablename As String = IIf(lFrom = "", "groupmst", "groupmstbSheet")
        '' rsInfo is used to compute next level group Code and summing
        gStrSql = " Select Code from " & mTablename & " where under=" & LCode

        rs = gClsDA.GetRecords(gStrSql)
        If rs.HasRows Then
            While rs.Read()
                UpdateGroupMst(rs.Item("Code"), lFrom)
            End While
        End If
        rs.Close()

        ' Sums are taken after the recursion, so they already include what the grandchildren added
        ' into each child. Example: children holding 200 and 300 add 500 to the parent.
        gStrSql = "select sum(balance) as Bal,sum(debitcl) as debitCl,sum(creditcl) as creditcl" & _
                        ",isnull(sum(debittrn),0) as DrTrn,isnull(sum(credittrn),0) as CrTrn" & _
                        ",isnull(sum(debitop),0) as [Drop],isnull(sum(creditop),0) as Crop" & _
                        " from " & mTablename & " with (nolock) where under=" & LCode & " group by under"

        rsInfo = gClsDA.GetRecords(gStrSql)
        ' A group with no children returns no row and is left unchanged.
        If rsInfo.HasRows Then
            While rsInfo.Read()
                gStrSql = "update " & mTablename & " set balance=balance+" & rsInfo.Item("bal") & _
                                               ",debitCl=debitCl+" & rsInfo.Item("debitCl") & _
                                               ", creditcl=creditcl+" & rsInfo.Item("creditcl") & _
                                               ",debittrn=debittrn+" & rsInfo.Item("DrTrn") & _
                                               ",credittrn=credittrn+" & rsInfo.Item("CrTrn") & _
                                               ",debitop=debitop+" & rsInfo.Item("Drop") & _
                                               ",creditop=creditop+" & rsInfo.Item("Crop") & _
                                               " where code=" & LCode
                ExecuteBCA("", gStrSql)
            End While
        End If
        rsInfo.Close()

        Exit Sub

' Errors show a message and end the program.
UpdateGroupMst_err:
        Dim X As Integer
        X = Err.Number
        MsgBox(CStr(Err.Number) & " " & Err.Description & " From UpdateGroupMst")
        End
    End Sub
    ''' <summary>
    ''' fetch first word of Account Name
    ''' </summary>
    ''' <param name="lName">It take a Name in which Find first word is to be exist </param>
    Public Function FirstWord(ByVal lName As String)
        ' Collects the leading digits and characters matching [A-Z] up to the first other
        ' character. Example: "ABC123 Traders" gives "ABC123". A name starting with any other
        ' character collects nothing.
        Dim lAlterName As String
        If lName <> "" Then
            Do While IsNumeric(Left(lName, 1)) = True Or Left(lName, 1) Like "[A-Z]"
                lAlterName = lAlterName & Left(lName, 1)
                lName = Right(lName, Len(lName) - 1)
            Loop
        End If
        Return lAlterName
    End Function

    ''' <summary>
    ''' Maps a user-count word to its number as text, such as "TWELV" to "12" or "3FIVE" to "35".
    ''' "MAX" gives "Max" and any unknown word gives "1".
    ''' </summary>
    Public Function GetMaxUser(ByVal lMaxUser As String) As String
        Select Case lMaxUser
            Case "ONE"
                Return "1"
            Case "TWO"
                Return "2"
            Case "THREE"
                Return "3"
            Case "FOUR"
                Return "4"
            Case "FIVE"
                Return "5"
            Case "SIX"
                Return "6"
            Case "SEVEN"
                Return "7"
            Case "EIGHT"
                Return "8"
            Case "NINE"
                Return "9"
            Case "TEN"
                Return "10"
            Case "ELEVN"
                Return "11"
            Case "TWELV"
                Return "12"
            Case "THRTN"
                Return "13"
            Case "FORTN"
                Return "14"
            Case "FIFTN"
                Return "15"
            Case "SIXTN"
                Return "16"
            Case "SVNTN"
                Return "17"
            Case "EGHTN"
                Return "18"
            Case "NINTN"
                Return "19"
            Case "TWNTY"
                Return "20"
            Case "2FIVE"
                Return "25"
            Case "THRTY"
                Return "30"
            Case "3FIVE"
                Return "35"
            Case "FORTY"
                Return "40"
            Case "4FIVE"
                Return "45"
            Case "FIFTY"
                Return "50"
            Case "5FIVE"
                Return "55"
            Case "SIXTY"
                Return "60"
            Case "6FIVE"
                Return "65"
            Case "SVNTY"
                Return "70"
            Case "EGHTY"
                Return "80"
            Case "8FIVE"
                Return "85"
            Case "NINTY"
                Return "90"
            Case "9FIVE"
                Return "95"
            Case "MAX"
                Return "Max"
        End Select
        Return "1"
    End Function

    ''' <summary>
    ''' Checks only the shape of a GSTIN: length 15, positions 3-7 letters, 8-11 digits, 12 a letter
    ''' and 14 the letter Z. Positions 1, 2, 13 and 15 are not tested. Any failed test returns
    ''' False.
    ''' </summary>
    Public Function CheckValidGSTIN(ByVal lGSTIN As String) As Boolean

        CheckValidGSTIN = True
        'GSTIN is alpha-numeric, 15 positions and contains state-code, PPAN, Entity-code, Checksum
        If Len(lGSTIN) <> 15 Or Not Mid(lGSTIN, 3, 1) Like "[A-Z]" Or Not Mid(lGSTIN, 4, 1) Like "[A-Z]" Or Not Mid(lGSTIN, 5, 1) Like "[A-Z]" Or Not Mid(lGSTIN, 6, 1) Like "[A-Z]" Or Not Mid(lGSTIN, 7, 1) Like "[A-Z]" Or Not Mid(lGSTIN, 8, 1) Like "[0-9]" Or Not Mid(lGSTIN, 9, 1) Like "[0-9]" Or Not Mid(lGSTIN, 10, 1) Like "[0-9]" Or Not Mid(lGSTIN, 11, 1) Like "[0-9]" Or Not Mid(lGSTIN, 12, 1) Like "[A-Z]" Or Not Mid(lGSTIN, 14, 1) Like "Z" Then
            CheckValidGSTIN = False
        End If
    End Function
    ''' <summary>
    ''' Maps group codes 1, 2, 3 and 9 to display names. Any other code returns Nothing, since the
    ''' function has no declared type and no default.
    ''' </summary>
    Public Function GetGroupName(ByVal lGroupCode As Integer)
        Select Case lGroupCode
            Case 1
                GetGroupName = "POS"
            Case 2
                GetGroupName = "Trade"
            Case 3
                GetGroupName = "Mfg."
            Case 9
                GetGroupName = "Others"

        End Select

    End Function

End Module
