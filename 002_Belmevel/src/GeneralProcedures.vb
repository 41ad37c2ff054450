''' <summary>
''' Provides shared helpers for a SQL Server ledger and invoicing program. These cover statement
''' execution over the module-wide connection db and transaction gSqlTransaction, voucher numbering
''' and posting of Trn lines, date-lock and password prompts, invoice output through Excel
''' automation, and grid and sheet formatting. Most routines build their SQL in the shared gStrSql
''' and run it through ExecuteBCA, ExecuteBCAWithParams or gClsDA. A multi-step write is therefore
''' bracketed by ExecuteBCA with "B" and "C", or done in one "A" call, and the steps between pass ""
''' or use the parameter variant, which join whatever gSqlTransaction is open. CreateSaleTRN and
''' GenerateChallan post lines under numbers from GenVno, DateLockValidate relies on
''' CheckDateLockPW, and BillPrintingExcel hands its PDF to frmEmail. Failures in ExecuteBCA,
''' ExecuteBCAWithParams and GenVno show a message and end the program instead of returning.
''' </summary>
Module GeneralProcedures
    Public gReceiptDate As Date
    ''' <summary>
    ''' Set by CheckDateLockPW to the date it was asked about, when the unlock-date password is
    ''' entered.
    ''' </summary>
    Public gS0UnlockDate As Date
    Public gOnlineOnSite As Integer
    Public gSMName As String
    Public gCloseDate As String

    ''' <summary>
    ''' aSQLStatus steers the transaction: "B" begins one before the statement, "C" commits after
    ''' it, "A" does both around a single statement, and any other value, usually "", just runs
    ''' aSQLString inside the current gSqlTransaction. An empty aSQLString skips execution, so
    ''' ExecuteBCA("C", "") only commits. aRowsAffected receives the ExecuteNonQuery count when a
    ''' statement runs.
    ''' </summary>
    Public Sub ExecuteBCA(ByVal aSQLStatus As String, ByVal aSQLString As String, Optional ByRef aRowsAffected As Long = 0)
        On Error GoTo err_handler
        Dim SqlComm As SqlClient.SqlCommand
        If aSQLStatus = "B" Or aSQLStatus = "A" Then  'Begin Transaction 
            ' Beginning always closes db first, so the Closed test below is then true and Connect
            ' reopens it before the transaction starts; any transaction still open on db ends with
            ' the old connection.
            db.Close()
            '//if db is not open ... then do us's connect
            If db.State = ConnectionState.Closed Then Connect()
            gSqlTransaction = db.BeginTransaction 'BeginTransaction
        End If
        If aSQLString <> "" Then
            SqlComm = New SqlClient.SqlCommand(aSQLString, db, gSqlTransaction)
            aRowsAffected = SqlComm.ExecuteNonQuery()
            gStrSql = ""
        End If
        If aSQLStatus = "C" Or aSQLStatus = "A" Then  'Commit Transaction 
            ' The commit needs a transaction begun by an earlier "B" or by this call's "A". The
            ' connection is then closed, so later code that needs db open must reconnect, as
            ' ParamCommand does itself.
            gSqlTransaction.Commit()
            gSqlTransaction = Nothing
            db.Close()
        End If
        Exit Sub

err_handler:
        ' Error 5 is skipped by resuming at the next statement. Any other error shows its number
        ' and text, and End stops the whole program, so callers never receive a failure.
        Select Case Err.Number
            Case 5
                Resume Next
            Case Else
                MsgBox(Err.Number & " " & Err.Description & " From ExecuteBCA")
                End
        End Select
    End Sub

    ''' <summary>
    ''' Runs one parameterised statement inside the current gSqlTransaction, if any, without
    ''' beginning or committing. Unlike ParamCommand nothing here reconnects, so db must already be
    ''' open. The posting routines use it for text values such as voucher type, party code and
    ''' narration, while numbers and dates stay concatenated into the SQL.
    ''' </summary>
    Public Sub ExecuteBCAWithParams(ByVal aSQLString As String, ByVal ParamArray aParams() As SqlClient.SqlParameter)
        On Error GoTo err_handler
        Dim SqlComm As SqlClient.SqlCommand
        SqlComm = New SqlClient.SqlCommand(aSQLString, db, gSqlTransaction)
        SqlComm.Parameters.AddRange(aParams)
        SqlComm.ExecuteNonQuery()
        gStrSql = ""
        Exit Sub

err_handler:
        Select Case Err.Number
            Case 5
                Resume Next
            Case Else
                ' The message names ExecuteBCA here as well, so a report carrying that label can
                ' come from either routine.
                MsgBox(Err.Number & " " & Err.Description & " From ExecuteBCA")
                End
        End Select
    End Sub

    ''' <summary>A command on db (inside gSqlTransaction if one is open) with its values as parameters: name, value, name, value...</summary>
    Public Function ParamCommand(ByVal aSQLString As String, ByVal ParamArray aParams() As Object) As SqlClient.SqlCommand
        ' Reopens db when closed, so the command works even after an ExecuteBCA commit has closed
        ' the connection.
        If db.State = ConnectionState.Closed Then Connect()
        Dim lCmd As New SqlClient.SqlCommand(aSQLString, db, gSqlTransaction)
        ' aParams alternates names and values. With four items UBound is 3, i takes 0 and 2, and
        ' the pairs (0,1) and (2,3) are added. A trailing name without a value is skipped, and an
        ' empty list adds nothing because the loop runs 0 To -2.
        For i As Integer = 0 To UBound(aParams) - 1 Step 2
            lCmd.Parameters.AddWithValue(aParams(i), aParams(i + 1))
        Next
        Return lCmd
    End Function

    Public Function BCAParam(ByVal aName As String, ByVal aValue As Object) As SqlClient.SqlParameter
        ' Only Nothing is replaced by an empty string; a DBNull value passes through unchanged.
        Return New SqlClient.SqlParameter(aName, If(aValue, CObj("")))
    End Function

    ''' <summary>
    ''' Returns one more than the highest vno stored for LVtype. The types listed in the IIf are
    ''' looked up in Trn and all others in Sale1. The read runs inside gSqlTransaction and with
    ''' (Nolock), so it also counts rows not yet committed.
    ''' </summary>
    Public Function GenVno(ByVal LVtype As String, ByVal Ldate As Date) As Long
        On Error GoTo err_handler
        Dim lMydr As SqlClient.SqlDataReader
        Dim LFinYear As Integer

        GenVno = 1

        gStrSql = "select max(vno) from " & IIf(LVtype = "JV" Or LVtype = "PV" Or LVtype = "RV" Or LVtype = "TR" Or LVtype = "RQ" Or LVtype = "PA" Or LVtype = "CV" Or LVtype = "R0", "Trn", "Sale1") & " with (Nolock) where vtype='" & LVtype & "'"
        ' Sales bills (SB) and sales returns (SR) restart numbering each financial year, over 1
        ' April of the year FinancialYear gives for Ldate to 31 March of the next; all other types
        ' number continuously.
        If LVtype = "SB" Or LVtype = "SR" Then
            LFinYear = FinancialYear(Ldate)
            gStrSql = gStrSql & " and vdt between '01/Apr/" & LFinYear & "' and '31/Mar/" & LFinYear + 1 & "'"
        End If
        lMydr = gClsDA.GetRecords(gStrSql, gSqlTransaction)
        ' max() always returns one row. On an empty set it is NULL, ToString gives "" and Val
        ' gives 0, so numbering starts at 1. A stored maximum of 57 yields 58.
        While lMydr.Read
            GenVno = Val(lMydr.Item(0).ToString) + 1
        End While
        lMydr.Close()

        ' A first proforma invoice starts at 1090 instead of 1; later ones follow the stored
        ' maximum.
        If LVtype = "PI" And GenVno = 1 Then GenVno = 1090
        Exit Function

err_handler:
        ' Any failure shows a message and ends the program.
        MsgBox(Err.Number & " " & Err.Description & " From GenVno")
        End

    End Function

    ''' <summary>
    ''' Returns the next account code as the highest existing code plus one, untyped. For company
    ''' names beginning with a fixed eight-letter prefix, only codes strictly between 11000 and
    ''' 100000 count; otherwise every positive code does. A highest code of 11250 gives 11251.
    ''' </summary>
    Public Function GenAcmMaxCode()
        If Left(gCompName, 8) = "CYLAVIK" Then
            gStrSql = "Select max(code) from acm where code > 11000 and code < 100000"
        Else
            gStrSql = "Select max(code) from acm where code > 0"
        End If
        GenAcmMaxCode = gClsDA.GetRecordsScalar(gStrSql) + 1
    End Function

    ''' <summary>
    ''' True means the bill counts as done for e-invoicing. A bill with a GST number needs an
    ''' EInvoice row whose UploadMsg is 'ACT', and a bill without one passes only when aSkipUnReg is
    ''' set. When the Sale1 row is missing or the check fails, the untyped result stays Nothing,
    ''' which tests as False.
    ''' </summary>
    Public Function eInvoiceGenStatus(ByVal aVtype As String, ByVal aVdt As Date, ByVal aVno As Long, ByVal aSkipUnReg As Boolean)
        Dim lMyEdr As SqlClient.SqlDataReader
        gStrSql = "Select isnull(GSTNO,'') as GSTNO from Sale1 where Vtype='" & aVtype & "' and Vdt='" & aVdt & "' and Vno= " & aVno
        lMyEdr = gClsDA.GetRecords(gStrSql)
        While lMyEdr.Read()
            If lMyEdr("GSTNO") <> "" Then
                ' The Sale1 reader is closed before the variable is reused for the EInvoice query.
                ' Exit While then leaves at once, and the Close after the loop closes the EInvoice
                ' reader.
                lMyEdr.Close()
                gStrSql = "select * from EInvoice where Vtype='" & aVtype & "' and vno=" & aVno & " and vdt='" & aVdt & "' and UploadMsg='ACT'"
                lMyEdr = gClsDA.GetRecords(gStrSql)
                If lMyEdr.HasRows Then eInvoiceGenStatus = True
                Exit While
            Else
                If aSkipUnReg Then eInvoiceGenStatus = True
            End If
        End While
        lMyEdr.Close()
        Return eInvoiceGenStatus
    End Function

    ''' <summary>
    ''' Posts one sale's ledger lines to Trn through ExecuteBCAWithParams, so it joins whatever
    ''' gSqlTransaction the caller opened and commits nothing. Each line records its opposite side
    ''' in Crslcd and Cracno. The credits balance the debit only when the caller passes LBillAmt =
    ''' LAmt + taxes + LRndAmt: with 1000, CGST 90, SGST 90 and round-off 0.40, the debit is 1180.40
    ''' and the credits are 1000 + 90 + 90 + 0.40.
    ''' </summary>
    Public Sub CreateSaleTRN(ByVal LVtype As String, ByVal LVdt As Date, ByVal LVno As Long, ByVal Slcd As String, ByVal Code As Long, ByVal LSaleAcno As Long, ByVal LAmt As Double, ByVal LCGSTAmt As Double, ByVal LSGSTAmt As Double, ByVal LIGSTAmt As Double, ByVal LBillAmt As Double, ByVal LRndAmt As Double, ByVal lTrnNarr As String)
        Dim LCash As Double
        'S0-cash,S1-Credit
        gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,Cash)  values(@Vtype," & LVno & ",'" & LVdt & "',@Slcd," & Code & "," & LBillAmt & ",'Dr',@Narr,'S','SA'," & LSaleAcno & ",'" & IIf(LVtype = "S0", "Y", "N") & "')"
        ExecuteBCAWithParams(gStrSql, BCAParam("@Vtype", LVtype), BCAParam("@Slcd", Slcd), BCAParam("@Narr", lTrnNarr))

        ' With sale account -21 only the party debit and any round-off are written.
        ' GenerateChallan posts its single debit against the same -21 counter account.
        If LSaleAcno <> -21 Then
            gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,Cash)  values(@Vtype," & LVno & ",'" & LVdt & "','SA'," & LSaleAcno & "," & LAmt & ",'Cr',@Narr,'S',@Slcd," & Code & ",'N')"
            ExecuteBCAWithParams(gStrSql, BCAParam("@Vtype", LVtype), BCAParam("@Slcd", Slcd), BCAParam("@Narr", lTrnNarr))

            If LCGSTAmt > 0 Then
                ' Each tax amount goes to its own fixed GL account: 6502 for CGST, 6503 for SGST
                ' and 6504 for IGST. A zero or negative amount writes no line.
                gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,Cash)  values(@Vtype," & LVno & ",'" & LVdt & "','GL',6502," & LCGSTAmt & ",'Cr',@Narr,'S',@Slcd," & Code & ",'N')"
                ExecuteBCAWithParams(gStrSql, BCAParam("@Vtype", LVtype), BCAParam("@Slcd", Slcd), BCAParam("@Narr", lTrnNarr))
            End If

            If LSGSTAmt > 0 Then
                gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,Cash)  values(@Vtype," & LVno & ",'" & LVdt & "','GL',6503," & LSGSTAmt & ",'Cr',@Narr,'S',@Slcd," & Code & ",'N')"
                ExecuteBCAWithParams(gStrSql, BCAParam("@Vtype", LVtype), BCAParam("@Slcd", Slcd), BCAParam("@Narr", lTrnNarr))
            End If

            If LIGSTAmt > 0 Then
                gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,Cash)  values(@Vtype," & LVno & ",'" & LVdt & "','GL',6504," & LIGSTAmt & ",'Cr',@Narr,'S',@Slcd," & Code & ",'N')"
                ExecuteBCAWithParams(gStrSql, BCAParam("@Vtype", LVtype), BCAParam("@Slcd", Slcd), BCAParam("@Narr", lTrnNarr))
            End If
        End If

        'Roff
        If LRndAmt <> 0 Then
            ' Round-off goes to GL account -50 as an absolute value, Cr when positive and Dr when
            ' negative, so -0.40 writes 0.40 Dr. Only this line formats the date as dd-MMM-yyyy;
            ' the others use the default Date-to-text conversion.
            gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,Cash)  values(@Vtype," & LVno & ",'" & Format(LVdt, "dd-MMM-yyyy") & "','GL',-50," & Math.Abs(LRndAmt) & ",'" & IIf(LRndAmt > 0, "Cr", "Dr") & "',@Narr,'S',@Slcd," & Code & ",'N')"

            ExecuteBCAWithParams(gStrSql, BCAParam("@Vtype", LVtype), BCAParam("@Slcd", Slcd), BCAParam("@Narr", lTrnNarr))
        End If
    End Sub

    ''' <summary>
    ''' Deletes the data-source file under gDSNPath when it exists; a missing file is simply left
    ''' alone.
    ''' </summary>
    Public Sub RemoveDSN()
        If My.Computer.FileSystem.FileExists(gDSNPath & "\Dorretra.dsn") Then
            My.Computer.FileSystem.DeleteFile(gDSNPath & "\Dorretra.dsn")
        End If
    End Sub

    ''' <summary>
    ''' Returns True when LDate must be refused and False when it may be used. Dates within
    ''' gFyearFrom to gFyearTo pass silently. Outside that range MsgReq shows the reason first, and
    ''' then, unless a branch jumps to Step_2, CheckDateLockPW asks for a password. Only the
    ''' date-lock password keeps the result False, because a blank, wrong or unlock-date entry
    ''' leaves that function's result unset, and an unset result compares equal to False. The
    ''' password prompt appears even when MsgReq is False.
    ''' </summary>
    Public Function DateLockValidate(ByVal LDate As Date, ByVal MsgReq As Boolean, Optional ByVal lAllowed As Boolean = False) As Boolean
        Dim lMsg As String
        Dim lUser As String
        Dim lFinYear_after_OneYear As Date

        If LDate < gFyearFrom Or LDate > gFyearTo Then
            If MsgReq Then
                If LDate < gFyearFrom Then
                    lMsg = "Date Can't be Less than " & gFyearFrom
                    ' Shows the warning again for as long as the user presses Cancel, so only OK
                    ' leaves it; the password check still follows.
                    Do
                    Loop While MsgBox(lMsg, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Cancel
                ElseIf lAllowed = True Then
                    ' With lAllowed a later date can pass without a password: up to twelve months
                    ' past gFyearTo, a Yes answer is enough.
                    lFinYear_after_OneYear = DateAdd("m", 12, gFyearTo)
                    If LDate <= lFinYear_after_OneYear Then
                        'Whether to continue or not
                        If (MsgBox("Date is higher than the Locked Date " & gFyearTo & ", Want to Continue ", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)) = MsgBoxResult.Yes Then
                            ' Step_2 and step_2 are the same label because Visual Basic labels
                            ' ignore case. Jumping there skips CheckDateLockPW and leaves the
                            ' result False.
                            GoTo step_2
                        End If
                    ElseIf LDate > lFinYear_after_OneYear Then
                        'Whether to continue or not
                        If (MsgBox("Date is above one year or more than the Locked Date " & gFyearTo & ", Want to Continue ", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)) = MsgBoxResult.Yes Then
Step_1:
                            ' Beyond twelve months a user name is required. An empty entry or
                            ' Cancel repeats the prompt, a match with gUser after upper-casing and
                            ' trimming accepts the date, and any other name falls through to the
                            ' password check. Because the entry is upper-cased, gUser must be held
                            ' in upper case to match.
                            lUser = UCase(InputBox("Enter User Name", ""))
                            If lUser = "" Then
                                GoTo Step_1
                            Else
                                If Trim(lUser) = gUser Then
                                    GoTo step_2
                                End If
                            End If
                        End If

                    End If
                Else
                    lMsg = "Date Can't be Greater than " & gFyearTo
                    Do
                    Loop While MsgBox(lMsg, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Cancel
                End If
            End If
            ' The password prompt is given gServerDate, not LDate, so the unlock password records
            ' the server's date in gS0UnlockDate.
            If CheckDateLockPW(gServerDate) = False Then
                DateLockValidate = True
            End If
Step_2:
        End If

    End Function

    ''' <summary>
    ''' LTax is a "+"-separated list of percentages applied in cascade: the first is taken of
    ''' LAmount and each later one of the running tax total, which is returned. For "18+10" on 1000,
    ''' 1000*18/100 gives 180, then 180 + 180*10/100 gives 198. An empty or blank LTax returns 0.
    ''' </summary>
    Public Function TaxCalculation(ByVal LTax As String, ByVal LAmount As Double) As Double
        Dim Ltmp As Double
        Dim mExp As Double, mMId As String
        Do
            If Trim(LTax) = "" Then
                TaxCalculation = Ltmp
                Exit Do
            End If
            ' Takes Val of the text before the first "+", or of the whole remainder when none is
            ' left.
            mExp = Val(Mid(LTax, 1, IIf(InStr(LTax, "+") > 0, InStr(LTax, "+") - 1, Len(LTax))))
            ' Keeps the text after the "+". With no "+" it starts one past the end, giving "", so
            ' the next pass exits the loop.
            LTax = Mid(LTax, IIf(InStr(LTax, "+") > 0, InStr(LTax, "+") + 1, Len(LTax) + 1))

            ' While the total is still 0 the base is LAmount, so a leading 0 term makes the next
            ' term apply to LAmount again: "0+5" on 200 gives 10.
            Ltmp = Ltmp + ((IIf(Ltmp = 0, LAmount, Ltmp) * mExp) / 100)
        Loop
    End Function

    ''' <summary>
    ''' Returns an untyped True or False. The entry is upper-cased before it is compared with the
    ''' DeletePassword setting, so that setting must be stored in upper case to match.
    ''' </summary>
    Public Function CheckDeletePassword()
        Dim lDeletePW As String
        lDeletePW = UCase(InputBox("Enter Delete Password", "DorreTra", ""))
        If lDeletePW <> My.Settings.DeletePassword Then
            MsgBox("Password Incorrect")
            CheckDeletePassword = False
        Else
            CheckDeletePassword = True
        End If

    End Function

    ''' <summary>
    ''' One prompt captioned with lUnlockDate has three outcomes. The UnlockDatePassword setting
    ''' stores that date in gS0UnlockDate but leaves the result unset; the DateLockPassword setting
    ''' returns True; any other non-empty entry shows a message. A blank or cancelled entry is
    ''' silent. The entry is upper-cased before each comparison, and an unset result is Nothing,
    ''' which DateLockValidate treats as False.
    ''' </summary>
    Public Function CheckDateLockPW(ByVal lUnlockDate As Date)
        Dim lDateLockPW As String
        lDateLockPW = UCase(InputBox("Enter Date Lock Password", "DorreTra: " & lUnlockDate))
        If lDateLockPW = My.Settings.UnlockDatePassword Then
            gS0UnlockDate = lUnlockDate
        ElseIf lDateLockPW = My.Settings.DateLockPassword Then
            CheckDateLockPW = True
        ElseIf lDateLockPW <> "" Then
            MsgBox("Password Incorrect")
        End If
    End Function

    ''' <summary>
    ''' Returns True when account lslcd/lacno has no non-cancelled Sale1 rows and appears on neither
    ''' side of any Trn line; otherwise it shows a message and returns False. Trn is queried only
    ''' when Sale1 is clear.
    ''' </summary>
    Public Function CheckDelValidity(lslcd As String, lacno As Integer)
        Dim lMyDr As SqlClient.SqlDataReader
        CheckDelValidity = True
        gStrSql = "select * from sale1 where slcd='" & lslcd & "' and acno=" & lacno & " and status <> 'C'"
        lMyDr = gClsDA.GetRecords(gStrSql)
        If lMyDr.HasRows Then
            MsgBox("Can't delete !!!," & vbCrLf & vbCrLf & " Transactions exist ...", MsgBoxStyle.Information)
            CheckDelValidity = False
        Else
            lMyDr.Close()
            gStrSql = "select * from trn where (slcd='" & lslcd & "' and acno=" & lacno & ") or (crslcd='" & lslcd & "' and cracno=" & lacno & ")"
            lMyDr = gClsDA.GetRecords(gStrSql)
            If lMyDr.HasRows Then
                MsgBox("Can't delete !!!," & vbCrLf & vbCrLf & " Transactions exist ...", MsgBoxStyle.Information)
                CheckDelValidity = False
            End If
        End If
        ' Closes whichever reader is current: the Sale1 reader when it had rows, otherwise the Trn
        ' one.
        lMyDr.Close()
    End Function

    ''' <summary>
    ''' Shifts each character code of LText by the code of the mask character at the same position.
    ''' The code is added when ED is True and subtracted when False, so the same mask undoes the
    ''' other direction. A text code of 65 with a mask code of 70 gives 135, and decoding 135 with
    ''' that mask gives 65 back. The result is trimmed, so spaces produced at either end are
    ''' dropped.
    ''' </summary>
    Public Function EncryptDecrypt(ByVal LText As String, Optional ByVal LMask As String = "QAZEDCTGBUJMILP", Optional ByVal ED As Boolean = False) As String
        Dim iStr As Short 'iteration of text
        Dim iStr1 As Short
        Dim Asc_Val As Short 'asc value of text
        Dim Asc_Val_1 As Short 'asc value of text
        Dim Ed_Str_ As String 'encrypted string
        Dim eDI As Short 'Encryption/Decryption indicator

        Ed_Str_ = ""
        ' Appends the default mask until the mask is at least as long as the text, so Mid finds a
        ' mask character for every position.
        Do While Len(LMask) < Len(LText)
            LMask = LMask & "QAZEDCTGBUJMILP" ' Update Password to avoid loop and compare shorter length string to longer length string, which was causing - Err.Description = "Data is Null. This method or property is not available."
        Loop
        eDI = IIf(ED = True, 1, -1)

        For iStr1 = 1 To Len(LText)
            Asc_Val = Asc(Mid(LText, iStr1, 1)) + (Asc(Mid(LMask, iStr1, 1)) * eDI)
            Ed_Str_ = Ed_Str_ & Chr(Asc_Val)
        Next iStr1
        EncryptDecrypt = Trim(Ed_Str_)
    End Function

    ''' <summary>
    ''' Builds one invoice in a copied Excel template through late-bound automation. It reads Sale1,
    ''' the party's Acm, State and contact rows and the JVNarr footer lines, writes them to fixed
    ''' cells, may add a payment QR picture, and saves. It then either exports a PDF and may open
    ''' frmEmail, or prints. ToPDF False selects the InvoiceGSTPDF template and PDF export, while
    ''' ToPDF True selects InvoiceGST and a direct print. ShowHideMessage surrounds the work and is
    ''' hidden on each normal exit.
    ''' </summary>
    Public Sub BillPrintingExcel(ByVal LVtype As String, ByVal LVdt As Date, ByVal LVno As Long, ByVal ToPDF As Boolean, ByVal ToMail As Boolean, ByVal lWOMailID As Boolean, ByVal LFrm As Form, ByVal lAutoClickBtnSend As Boolean)

        On Error GoTo err_handler

        Dim LMyDR As SqlClient.SqlDataReader
        Dim LPAcno As Long
        Dim LParty As String
        Dim Lbillamt As Double
        Dim LProforma As String
        Dim LMobile As String
        Dim LNarr1 As String
        Dim LNarr2 As String
        Dim LNarr3 As String
        Dim LStatus As String
        Dim LTax As String
        Dim LAddress1 As String
        Dim LAddress2 As String
        Dim LAddress3 As String
        Dim LAddress5 As String
        Dim LAddress6 As String
        Dim LAddress7 As String
        Dim LAddress8 As String
        Dim LAddress9 As String
        Dim lGSTVno As String
        Dim lGSTNo As String
        Dim LMainAddName As String
        Dim LMailID As String = "invoices@mail.example"
        Dim LMailSub As String = "DorreTra-Invoice"
        Dim LMailBody As String = "Please find attachment"
        Dim lSendTo As String
        Dim SendCC As New ArrayList
        Dim LPdfPath As String = ""
        Dim lCustMail As String = ""
        Dim lGSTPhNo As String = ""
        Dim LDealer As Long = 0
        Dim lState As Long = 0
        Dim lstateAlterCode As String = ""

        Dim LPrCopy As String
        Dim objFS, objExcel, objwb As Object
        Dim exsheet As Object
        Dim excell As Object
        Dim XLSpath, lReportName As String
        Dim mrange As Object
        Dim temprange As String
        Dim xlbooks As Object
        Dim xlapp As Object
        Dim xlbook As Object
        Dim xlsheet As Object
        Dim xlimage As Object
        Dim LEmpName As String
        Dim j As Integer = 1  ' Starting Narr Index

        ' gCompAlias "SH" changes the mail subject here and further down skips the QR check and QR
        ' generation.
        If gCompAlias = "SH" Then LMailSub = "Cylavik-Invoice"

        ShowHideMessage(True, "R", "")

        gStrSql = "Select Slcd,Acno,BillAmt,Status,TaxRetInv,GSTVno,GSTNo from Sale1 where vtype = '" & LVtype & "' and vdt = '" & LVdt & "' and vno = " & LVno

        LMyDR = gClsDA.GetRecords(gStrSql)

        ' One Sale1 row is expected. SB bills are titled as tax invoices when the company has a
        ' GST number and as retail invoices otherwise, with cancelled ones (Status C) marked as
        ' such. PI is proforma, and other types get no title.
        While LMyDR.Read
            LPAcno = LMyDR.Item("Acno")
            LParty = LMyDR.Item("Slcd").ToString
            Lbillamt = LMyDR.Item("BillAmt")
            LStatus = LMyDR.Item("Status")
            LTax = LMyDR.Item("TaxRetInv").ToString
            lGSTVno = LMyDR.Item("GSTVno").ToString
            lGSTNo = LMyDR.Item("GSTNo").ToString

            Select Case LVtype
                Case "SB"
                    If gGSTNo = "" Then
                        LProforma = "RETAIL INVOICE"
                    Else
                        LProforma = "TAX INVOICE"
                    End If
                    If LStatus = "C" Then LProforma = "###   CANCELLED  INVOICE   ###"
                Case "PI"
                    LProforma = "PROFORMA INVOICE"
            End Select
        End While
        LMyDR.Close()

        If gCompAlias <> "SH" Then
            ' Only when called from frmSale: a bill whose GSTVno has no QR row asks before
            ' printing, defaulting to No, which leaves without output.
            If UCase(LFrm.Name) = "FRMSALE" Then
                gStrSql = "Select * from ICICIQRCode where MerchantTranID = '" & lGSTVno & "'"
                LMyDR = gClsDA.GetRecords(gStrSql)
                If LMyDR.HasRows = False Then
                    If MsgBox("QR Code not Generated, Want to Print...", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = vbNo Then
                        LMyDR.Close()
                        ShowHideMessage(False, "D", "")
                        Exit Sub
                    End If
                End If
                LMyDR.Close()
            End If
        End If

        ' LParty switches from the Slcd to the account name, which later forms the PDF file name.
        ' When mailing, a blank Email turns mailing off; otherwise the address goes to frmEmail as
        ' the customer address.
        gStrSql = "Select Name,Dealer,Email,Maxuser,GstNo,State,Cunit from Acm where Slcd = '" & LParty & "' and Code = " & LPAcno
        LMyDR = gClsDA.GetRecords(gStrSql)
        While LMyDR.Read
            LParty = LMyDR.Item("Name").ToString
            LDealer = LMyDR.Item("Dealer")
            LEmpName = LMyDR.Item("Maxuser").ToString
            lState = LMyDR.Item("State")
            If ToMail Then
                If LMyDR.Item("Email").ToString <> "" Then
                    frmEmail.pCustMailAddress = LMyDR.Item("Email").ToString
                Else
                    ToMail = False
                End If
            End If
        End While
        LMyDR.Close()

        ' altercode is the state code printed for the party in row 15; a party whose State matches
        ' no row leaves it empty.
        gStrSql = "Select altercode from State where code=" & lState
        LMyDR = gClsDA.GetRecords(gStrSql)
        While LMyDR.Read
            lstateAlterCode = LMyDR.Item("altercode")
        End While
        LMyDR.Close()

        ' Mobiles from contact serials 1 and 2 are joined with ", ", and zero or non-numeric
        ' values are skipped by the Val test.
        gStrSql = "select mobile from acmcontact where acno=" & LPAcno & " and srlno=1 order by srlno"
        LMyDR = gClsDA.GetRecords(gStrSql)
        While LMyDR.Read
            If Val(LMyDR.Item("mobile").ToString) <> 0 Then LMobile = LMyDR.Item("mobile").ToString
        End While
        LMyDR.Close()

        gStrSql = "select mobile from acmcontact where acno=" & LPAcno & " and srlno=2 order by srlno"
        LMyDR = gClsDA.GetRecords(gStrSql)
        While LMyDR.Read
            If Val(LMyDR.Item("mobile").ToString) <> 0 Then LMobile = LMobile & ", " & LMyDR.Item("mobile").ToString
        End While
        LMyDR.Close()

        ' The Acm telephone is used only when neither contact supplied a mobile.
        If LMobile = "" Then
            gStrSql = "select telephone,telephone1 from acm where code=" & LPAcno
            LMyDR = gClsDA.GetRecords(gStrSql)
            While LMyDR.Read
                LMobile = LMyDR.Item("telephone").ToString
                lGSTPhNo = IIf(IsDBNull(LMyDR.Item("telephone1")), 0, LMyDR.Item("telephone1"))
                If lGSTPhNo <> "" Then
                    LMobile = LMobile & ""
                Else
                    LMyDR.Item("telephone1").ToString()
                End If
            End While
            LMyDR.Close()
        End If



        ' Footer lines come from JVNarr keys beginning with I, and the number after the first
        ' character picks the target: I1 to I3 fill LAddress1 to 3, and I4 to I8 fill LAddress5 to
        ' 9. Keys with other numbers are ignored.
        gStrSql = "Select nKey,Narr from JVNarr where substring(nKey,1,1) like 'I' order by nKey"
        LMyDR = gClsDA.GetRecords(gStrSql)
        Do While LMyDR.Read
            Select Case Val(Mid(LMyDR(0).ToString, 2))
                Case 1
                    LAddress1 = LMyDR(1).ToString
                Case 2
                    LAddress2 = LMyDR(1).ToString
                Case 3
                    LAddress3 = LMyDR(1).ToString
                Case 4
                    LAddress5 = LMyDR(1).ToString
                Case 5
                    LAddress6 = LMyDR(1).ToString
                Case 6
                    LAddress7 = LMyDR(1).ToString
                Case 7
                    LAddress8 = LMyDR(1).ToString
                Case 8
                    LAddress9 = LMyDR(1).ToString
            End Select
        Loop
        LMyDR.Close()

        'Check this line unless system reports functioning properly,Earlier report with "\..\..\Reports\"
        objFS = CreateObject("Scripting.FileSystemObject")

        If ToPDF = False Then
            lReportName = "InvoiceGSTPDF"
        Else
            lReportName = "InvoiceGST"
        End If

        ' Only the template is required to exist; when it is missing the routine reports it and
        ' leaves before Excel is started.
        If Not My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\Reports\ExcelFormats\" & lReportName & ".xlsx") Then
            MsgBox("Report " & lReportName & " Does'nt Exits !!!")
            ShowHideMessage(False, "D", "")
            Exit Sub
        End If

        ' The template under Reports\ExcelFormats is copied over Reports\<name>.xlsx on every run,
        ' so the stored template itself is never filled in.
        If objFS.FileExists(My.Application.Info.DirectoryPath.ToString & "\Reports\" & lReportName & ".xlsx") = True Then
            objFS.DeleteFile(My.Application.Info.DirectoryPath.ToString & "\Reports\" & lReportName & ".xlsx", True)
        End If
        objFS.CopyFile(My.Application.Info.DirectoryPath.ToString & "\Reports\ExcelFormats\" & lReportName & ".xlsx", My.Application.Info.DirectoryPath.ToString & "\Reports\" & lReportName & ".xlsx", True)

        xlapp = CreateObject("Excel.Application")
        xlbook = xlapp.Workbooks.Open(My.Application.Info.DirectoryPath.ToString & "\Reports\" & lReportName & ".xlsx")
        xlsheet = Nothing
        xlsheet = xlapp.sheets("Sheet1")

        With xlapp
            .sheets(1).Select()

            If ToPDF = False Then 'To prevent header over writting wile generating PDF
                .Cells(3, 1).Value = gCompAddress1
                .Cells(4, 1).Value = gCompAddress2
            End If
            ' GST lines are written only when the company has a GST number. Its first two
            ' characters are shown as the company state code, and the party's GSTIN is printed
            ' only for TaxRetInv "T".
            If gGSTNo <> "" Then
                .Cells(7, 5).Value = "State Code : " & Mid(gGSTNo, 1, 2) & " "
                .Cells(8, 4).Value = "GSTIN :  " & gGSTNo & " "
                .Cells(15, 1).Value = "State Code : " & lstateAlterCode
                If LTax = "T" Then
                    .Cells(16, 1).Value = "GSTIN : " & lGSTNo
                Else
                    .Cells(16, 1).Value = "GSTIN : "
                End If
            End If
            .Cells(9, 1).Value = LProforma
            .Cells(14, 2).Value = LMobile
            .Cells(11, 6).Value = lGSTVno
            .Cells(12, 6).Value = LVdt


            gStrSql = "Select * from Sale1 where vtype = '" & LVtype & "' and vdt = '" & LVdt & "' and vno = " & LVno
            LMyDR = gClsDA.GetRecords(gStrSql)

            While LMyDR.Read

                .Cells(10, 2).Value = LMyDR.Item("InvName")
                .Cells(11, 2).Value = "'" & LMyDR.Item("InvAddress")
                .Cells(12, 2).Value = LMyDR.Item("InvAddress1")
                .Cells(13, 2).Value = LMyDR.Item("InvAddress2")


                ' Rows 18 to 27 receive Narr1 to Narr10 in order because j starts at 1. Only row
                ' 18 gets the HSN code, quantity, rate and amount.
                Dim i As Integer = 18 ' Starting row for item details
                While i <= 27   'Upto 27th Row
                    .Cells(i, 2).Value = LMyDR("Narr" & j).ToString
                    j = j + 1
                    i += 1
                End While
                .Cells(18, 3).Value = LMyDR.Item("HSNCode")
                .Cells(18, 4).Value = LMyDR.Item("Qty")
                .Cells(18, 5).Value = LMyDR.Item("Rate")
                .Cells(18, 6).Value = LMyDR.Item("Amt")

                If Val(LMyDR("CGST")) <> 0 Then
                    .Cells(33, 2).Value = "Add: CGST @ " & Val(LMyDR("CGST")) & "%"
                    .Cells(33, 6).Value = LMyDR.Item("CGSTAmt")
                End If

                If Val(LMyDR("SGST")) <> 0 Then
                    .Cells(34, 2).Value = "Add: SGST @ " & Val(LMyDR("SGST")) & "%"
                    .Cells(34, 6).Value = LMyDR.Item("SGSTAmt")
                End If

                ' IGST uses row 33 as CGST does, so when both are nonzero the IGST text and amount
                ' replace the CGST ones.
                If Val(LMyDR("IGST")) <> 0 Then
                    .Cells(33, 2).Value = "Add: IGST @ " & Val(LMyDR("IGST")) & "%"
                    .Cells(33, 6).Value = LMyDR.Item("IGSTAmt")
                End If

                .Cells(35, 6).Value = LMyDR.Item("RoffAmt")
                ' getRs receives the bill amount formatted to two decimals. Its result goes to row
                ' 38, column 1, with the numeric amount in column 5.
                .Cells(38, 1).Value = getRs(Format(Val(LMyDR.Item("BillAmt")), "#0.00"))

                .Cells(38, 5).Value = LMyDR.Item("BillAmt")


                .Cells(40, 2).Value = LAddress1
                .Cells(41, 2).Value = LAddress2
                .Cells(42, 2).Value = LAddress3
                .Cells(43, 2).Value = LAddress5
                .Cells(45, 2).Value = LAddress6
                .Cells(46, 2).Value = LAddress7
                .Cells(47, 2).Value = LAddress8
                .Cells(48, 2).Value = LAddress9
            End While
            LMyDR.Close()
        End With
        '-------------------------------------------To generate GSTImage---------------------------------------
        If (lGSTVno <> "") And (gCompAlias <> "SH") Then

            'To detect if GSTVno and not uploaded to trace . mark for ignore bug
            gStrSql = "update Sale1 set SyncMark = 'P' where SyncMark = '#' and Gstvno = '" & lGSTVno & "'"

            ' Runs as its own begun-and-committed transaction, which also closes db. Only rows
            ' still marked '#' for this GSTVno change to 'P'.
            ExecuteBCA("A", gStrSql)

            'To generate QR
            gStrSql = "Select * from ICICIQRCode where MerchantTranID = '" & lGSTVno & "'"
            LMyDR = gClsDA.GetRecords(gStrSql)
            If LMyDR.HasRows Then
                While LMyDR.Read()
                    xlapp.Cells(39, 5).Value = "  Scan here to Pay"
                    ' For each QR row, QRCoder encodes QrString at error-correction level Q and
                    ' renders 20 pixels per module. The PNG is written to the temp folder under a
                    ' name built from the GSTVno, then inserted into Sheet1 at 350, 553 points
                    ' with a 145 by 145 size. It is embedded rather than linked, so the temp file
                    ' can be deleted straight away.
                    Using qrGenerator As New QRCoder.QRCodeGenerator()

                        Dim qrCodeData = qrGenerator.CreateQrCode(LMyDR.Item("QrString"), QRCoder.QRCodeGenerator.ECCLevel.Q)

                        Using qrCode As New QRCoder.QRCode(qrCodeData)
                            Using qrCodeImage As System.Drawing.Bitmap = qrCode.GetGraphic(20)


                                Using ms As New System.IO.MemoryStream()
                                    ' Save the QR code image to the memory stream in PNG format
                                    qrCodeImage.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                                    ' Convert memory stream to byte array
                                    Dim qrCodeBytes As Byte() = ms.ToArray()

                                    ' Save the QR code image to the specified file path

                                    Dim temp1 As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "QRCode" & lGSTVno & ".png")
                                    System.IO.File.WriteAllBytes(temp1, qrCodeBytes)
                                    Dim xlpic = xlsheet.Shapes.AddPicture(temp1, Microsoft.Office.Core.MsoTriState.msoFalse, Microsoft.Office.Core.MsoTriState.msoCTrue, 350, 553, 145, 145)
                                    ' Cleanup: Delete the temporary image file after use
                                    System.IO.File.Delete(temp1)
                                End Using
                            End Using
                        End Using
                    End Using
                End While
            End If
            LMyDR.Close()
        End If
        '------------------------------------------------------------------------------------------------------
        xlapp.sheets("Sheet1").Select()  'To Make first sheet Default once file opened
        ' The workbook is saved before output, so the Reports copy keeps the filled invoice.
        xlbook.Save()
        If ToPDF = False Then
            ' A dealer's name and email go to LEmpName and to frmEmail's address before the PDF is
            ' produced.
            If LDealer <> 0 Then
                gStrSql = "Select Name,Email from Dealer where  Code = " & LDealer
                LMyDR = gClsDA.GetRecords(gStrSql)
                While LMyDR.Read
                    LEmpName = LMyDR.Item("Name").ToString
                    frmEmail.pEmailAddress = LMyDR.Item("Email").ToString

                End While
                LMyDR.Close()

            End If
            ' Slashes are removed because the party name becomes part of the file name. The PDF
            ' goes to \EsTemp\InvoicePDF\<party>_<vno>.pdf at the root of the current drive, and
            ' both folders are created when missing.
            LParty = Replace(LParty, "/", "")
            LPdfPath = "\EsTemp\InvoicePDF\" & LParty & "_" & LVno & ".pdf"

            If Not My.Computer.FileSystem.DirectoryExists("\EsTemp") Then
                My.Computer.FileSystem.CreateDirectory("\EsTemp")
            End If

            If Not My.Computer.FileSystem.DirectoryExists("\EsTemp\InvoicePDF") Then
                My.Computer.FileSystem.CreateDirectory("\EsTemp\InvoicePDF")
            End If


            ' Export type 0 is PDF, and only the active sheet is exported.
            xlbook.ActiveSheet.ExportAsFixedFormat(0, LPdfPath)


            ' The mail dialog opens when mailing was requested and the party has an email, or
            ' whenever lWOMailID is set. It is modal, so this routine waits until it closes.
            If ToMail = True Or lWOMailID = True Then
                lSendTo = LPdfPath
                frmEmail.LPath = lSendTo
                frmEmail.pDonotCovToPDF = True 'This flag is to avoid conversion in email from PDF to Image for thermalreport.
                frmEmail.pAutoClickBtnSend = lAutoClickBtnSend
                frmEmail.InvokingObject = LFrm
                frmEmail.ShowDialog()
            End If
        ElseIf ToPDF Then
            ' Prints the active sheet directly, without a preview.
            xlbook.ActiveSheet.PrintOut(preview:=False)
        End If
        xlapp.Quit()
Exit_Sub:
        xlapp = Nothing
        objFS = Nothing
        ShowHideMessage(False, "D", "")
        Exit Sub

err_handler:
        ' Error 53 resumes at the next statement. Any other error quits Excel, drops the object
        ' references and shows the error description.
        Select Case Err.Number
            Case 53 'File Not Exists
                Resume Next
            Case Else
                xlapp.Quit()
                xlapp = Nothing
                objFS = Nothing
                MsgBox(Err.Description)
        End Select

    End Sub

    ''' <summary>
    ''' Sets a bold header font of LHeaderFontSize points and a colour scheme chosen by LMode. An
    ''' unlisted mode changes only the header font, and the schemes other than S and D leave
    ''' BackgroundColor as it was.
    ''' </summary>
    Public Sub SetGridLayout(ByRef LGrid As DataGridView, ByVal LMode As String, Optional ByVal LHeaderFontSize As Byte = 12)


        With LGrid
            .ColumnHeadersDefaultCellStyle.Font = New Font(LGrid.Font.ToString, LHeaderFontSize, FontStyle.Bold)

            Select Case LMode
                Case "S"
                    .ForeColor = Color.DarkGreen
                    .BackgroundColor = Color.BurlyWood
                    .DefaultCellStyle.BackColor = Color.AliceBlue
                    .DefaultCellStyle.SelectionBackColor = Color.Chocolate
                    .DefaultCellStyle.SelectionForeColor = Color.AntiqueWhite

                Case "D"
                    .ForeColor = Color.Navy
                    .BackgroundColor = Color.DarkGoldenrod
                    .DefaultCellStyle.BackColor = Color.LavenderBlush
                    .DefaultCellStyle.SelectionBackColor = Color.PaleGreen
                    .DefaultCellStyle.SelectionForeColor = Color.Navy

                Case "L"
                    .ForeColor = Color.LemonChiffon
                    .DefaultCellStyle.BackColor = Color.Chocolate
                    .DefaultCellStyle.SelectionBackColor = Color.AliceBlue
                    .DefaultCellStyle.SelectionForeColor = Color.Blue

                Case "T"
                    .ForeColor = Color.Navy
                    .DefaultCellStyle.BackColor = Color.MintCream
                    .DefaultCellStyle.SelectionBackColor = Color.PaleGreen
                    .DefaultCellStyle.SelectionForeColor = Color.Crimson

                Case "BL" 'Brown-Like in excel
                    .ForeColor = Color.Navy
                    .DefaultCellStyle.BackColor = Color.MintCream
                    .DefaultCellStyle.SelectionBackColor = Color.Navy
                    .DefaultCellStyle.SelectionForeColor = Color.MintCream

                Case "BA" 'Brown-Approval in excel
                    .ForeColor = Color.Maroon
                    .DefaultCellStyle.BackColor = Color.Beige
                    .DefaultCellStyle.SelectionBackColor = Color.Maroon
                    .DefaultCellStyle.SelectionForeColor = Color.Beige

                Case "O"
                    .ForeColor = Color.DarkSlateBlue
                    .DefaultCellStyle.BackColor = Color.Khaki
                    .DefaultCellStyle.SelectionBackColor = Color.DarkSlateBlue
                    .DefaultCellStyle.SelectionForeColor = Color.Khaki

                Case "M"
                    .ForeColor = Color.Indigo
                    .DefaultCellStyle.BackColor = Color.NavajoWhite
                    .DefaultCellStyle.SelectionBackColor = Color.Indigo
                    .DefaultCellStyle.SelectionForeColor = Color.NavajoWhite

            End Select
        End With

    End Sub

    ''' <summary>
    ''' Opens the entry form for a voucher, for the MASTER user only. Sale-type vouchers load into
    ''' frmSale with entry mode off, and receipts load into frmReceipt in mode "M"; other types do
    ''' nothing. Each form remembers LFrm as its caller and is shown under LFrm's MDI parent.
    ''' </summary>
    Public Sub OpenTransaction(ByVal LVtype As String, ByVal LVdt As Date, ByVal LVno As Long, ByVal LFrm As Form, LSlcd As String)
        'Not using LSlcd now will open slcd bringing all transactions irrespective of Vdt & Vno & Vtype
        Select Case LVtype
            Case "SB", "S0", "S1", "PI", "DN"
                If gUser <> "MASTER" Then Exit Sub
                frmSale.InvokingObject = LFrm
                ' PickBillDetails must run first, because the area lookup that follows reads
                ' frmSale.Slcd and Code. The scalar is joined with "", so a missing row or a NULL
                ' area becomes 0 through Val.
                frmSale.PickBillDetails(LVtype, LVdt, LVno)
                ' The bill carries its customer's area, as the customer search's Sale sets it.
                frmSale.pArea = Val(ParamCommand("select area from acm where slcd=@Slcd and code=@Code", "@Slcd", frmSale.Slcd, "@Code", frmSale.Code).ExecuteScalar() & "")
                frmSale.pEntryMode = False
                ShowForm(frmSale, LFrm.MdiParent)
            Case "RT", "R0"
                If gUser <> "MASTER" Then Exit Sub
                frmReceipt.InvokingObject = LFrm
                frmReceipt.mMode = "M"
                frmReceipt.PickBillDetails(LVtype, LVdt, LVno)
                ShowForm(frmReceipt, LFrm.MdiParent)
        End Select
    End Sub

    ''' <summary>
    ''' True means the date should not be used. A Holidays row for ldate, or a Sunday when there is
    ''' no such row, returns True at once when lShowMsg is False. With lShowMsg the user is asked
    ''' with No as the default, and only No gives True. Several holiday rows are asked about in turn
    ''' until one is refused, and the Sunday test runs only when no holiday row exists.
    ''' </summary>
    Public Function CheckHoliday(ByVal ldate As Date, ByVal lShowMsg As Boolean) As Boolean
        Dim rs As SqlClient.SqlDataReader
        Dim lStrSql As String

        CheckHoliday = False
        lStrSql = "Select * from Holidays where hdt ='" & ldate & "'"
        rs = gClsDA.GetRecords(lStrSql)
        If rs.HasRows Then
            Do While rs.Read
                If lShowMsg Then
                    If MsgBox("It's Holiday on account of " & rs.Item("descp") & " !!! Want to Proceed ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        CheckHoliday = True
                        Exit Do
                    End If
                Else
                    CheckHoliday = True
                    Exit Do
                End If
            Loop
        Else
            If Weekday(ldate) = vbSunday Then
                If lShowMsg Then
                    If MsgBox("It is Sunday !!! Want to Proceed ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        CheckHoliday = True
                    End If
                Else
                    CheckHoliday = True
                End If
            End If
        End If
        rs.Close()

    End Function

    ''' <summary>
    ''' Finishes a generated sheet with quarter margins, horizontal centring, paper size 9 and the
    ''' given orientation. A non-empty mPass protects the sheet and turns off cell selection
    ''' (-4142). With mPath, an existing file is deleted first and FileFormat 56 saves in the older
    ''' .xls format. Hidden output closes the workbook; otherwise Excel is made visible. Because
    ''' mBook is ByRef the caller's reference is cleared too, whereas ByVal exApp clears only the
    ''' local copy.
    ''' </summary>
    Public Sub ExcelSetting(ByRef mSheet As Object, ByRef mBook As Object, ByVal mPath As String, ByVal mPass As String, ByVal mShow As Boolean, ByVal mOrientation As Integer, ByVal exApp As Object)

        With mSheet
            .pagesetup.LeftMargin = 0.25
            .pagesetup.RightMargin = 0.25
            .pagesetup.TopMargin = 0.25
            .pagesetup.BottomMargin = 0.25
            .pagesetup.CenterHorizontally = True
            .pagesetup.PaperSize = 9 'A4
            .pagesetup.Orientation = mOrientation
            If mPass <> "" Then
                .Protect(mPass)
                .EnableSelection = -4142
            End If
        End With

        If mPath <> "" Then
            If FileIO.FileSystem.FileExists(mPath) = True Then FileIO.FileSystem.DeleteFile(mPath)
            mBook.SaveAs(mPath, FileFormat:=56)
        End If

        If mShow = False Then mBook.Close()

        If mShow = True Then exApp.Visible = mShow

        mBook = Nothing
        exApp = Nothing
    End Sub

    ''' <summary>
    ''' Draws continuous lines (style 1) along every edge of mRange. Indexes 7 to 10 are the left,
    ''' top, bottom and right edges, and 11 and 12 are the inside vertical and horizontal lines, so
    ''' each cell is boxed.
    ''' </summary>
    Public Sub DrawBoxes(ByRef mSheet As Object, ByVal mRange As String)
        ''''Draw boxes''''''''
        With mSheet
            .range(mRange).Borders(10).LineStyle = 1
            .range(mRange).Borders(9).LineStyle = 1
            .range(mRange).Borders(8).LineStyle = 1
            .range(mRange).Borders(7).LineStyle = 1
            .range(mRange).Borders(11).LineStyle = 1
            .range(mRange).Borders(12).LineStyle = 1
        End With
    End Sub
    ''' <summary>
    ''' Expands a group row of an unbound grid in place. Column 2 holds the group code, and the
    ''' sub-groups and accounts under it with a nonzero balance are inserted just below the current
    ''' row. Column 4 is set to "1" to mark the row as expanded. Balances are shown as absolute
    ''' values with two decimals, so the grid does not show their sign.
    ''' </summary>
    Public Sub ExpandGrid(ByRef Lgrid As DataGridView)
        Dim lMyDr As SqlClient.SqlDataReader
        Dim locRows As String
        Dim lcntr As Integer

        ' Copies the current row's leading spaces. Added to the four spaces the SQL puts before
        ' each name, every level indents four more: a parent with 4 leading spaces yields children
        ' with 8.
        locRows = Space(Len(Lgrid.Item(0, Lgrid.CurrentRow.Index).Value.ToString) - Len(LTrim(Lgrid.Item(0, Lgrid.CurrentRow.Index).Value.ToString)))

        With Lgrid
            lcntr = Lgrid.CurrentRow.Index + 1
            .Item(4, Lgrid.CurrentRow.Index).Value = "1"
            gStrSql = "select '    '+name as name,Convert(Decimal(15,2),balance) as tempabop,code,'G' as slcd from groupmstbsheet where under = " & Val(.Item(2, .CurrentRow.Index).Value) & " and  balance <> 0 union " _
            & "select '    '+name as name,Convert(Decimal(15,2),netbal),code,slcd from acmbal where groupcode = " & Val(.Item(2, .CurrentRow.Index).Value) & " and netbal <>0"
            lMyDr = gClsDA.GetRecords(gStrSql)
            While lMyDr.Read
                ' Each result becomes a copy of the row after the current one, inserted at lcntr,
                ' which starts below the current row and advances, so results appear in query
                ' order. When lcntr reaches the last row, one more row is added.
                .Rows.InsertCopy(.CurrentRow.Index + 1, lcntr)
                .Item(0, lcntr).Value = locRows & lMyDr.Item("Name").ToString
                .Item(1, lcntr).Value = Format(Math.Abs(Val(lMyDr("TempAbop"))), "#0.00")
                .Item(2, lcntr).Value = lMyDr.Item("Code").ToString
                .Item(3, lcntr).Value = lMyDr.Item("Slcd").ToString
                lcntr = lcntr + 1
                If (lcntr = .RowCount - 1) Then
                    .RowCount = .RowCount + 1
                End If
            End While
            lMyDr.Close()
        End With
    End Sub

    ''' <summary>
    ''' Works like ExpandGrid but for a bound grid. The rows returned by aStrsql are inserted into
    ''' the DataSet table behind Grid, directly after its current row: table 0 for GridLiabilities
    ''' and table 1 otherwise. The first column is indented like the current row. The number of rows
    ''' inserted is stored in groupmstbsheet.tempCode for the row's group code and in column 5 of
    ''' row mGridRow.
    ''' </summary>
    Public Sub ExpandShrinkGrid(ByRef Grid As DataGridView, ByRef lds1 As DataSet, ByRef mGridRow As Integer, ByVal aStrsql As String)
        On Error GoTo Err_Handler

        Dim lMyDr As SqlClient.SqlDataReader
        Dim lclGridrow As Integer
        Dim lclDestRow As Integer
        Dim lclCol As Integer
        Dim lclDestCol As Integer
        Dim tempnarr As String
        Dim locrows As String
        Dim mExpand As Boolean
        mExpand = True

        With Grid
            lMyDr = gClsDA.GetRecords(aStrsql)

            tempnarr = ""
            Dim dtNarr As New DataTable
            locrows = Space(Len(Grid.Item(0, Grid.CurrentRow.Index).Value.ToString) - Len(LTrim(Grid.Item(0, Grid.CurrentRow.Index).Value.ToString)))
            dtNarr.Load(lMyDr)
            lMyDr.Close()
            lclDestRow = dtNarr.Rows.Count
            gStrSql = "update groupmstbsheet set tempCode = " & lclDestRow & " where code = " & Val(Grid.Item(2, Grid.CurrentRow.Index).Value)
            ' The count update commits as its own transaction through ExecuteBCA "A", which closes
            ' db afterwards.
            ExecuteBCA("A", gStrSql)

            lclGridrow = Grid.CurrentRow.Index + 1
            lclCol = IIf(Grid.Name = "GridLiabilities", 0, 1)
            Dim kount As Integer

            For kount = 0 To dtNarr.Rows.Count - 1
                Dim suNewRow As DataRow
                suNewRow = lds1.Tables(lclCol).NewRow()
                For lclDestCol = 0 To dtNarr.Columns.Count - 1
                    If lclDestCol = 0 Then
                        suNewRow(lclDestCol) = locrows & dtNarr.Rows(kount).Item(lclDestCol)
                    Else
                        suNewRow(lclDestCol) = dtNarr.Rows(kount).Item(lclDestCol)
                    End If
                Next

                ' Inserting at an index that rises by one each time keeps the query order, and
                ' CurrentCell follows the newest row.
                lds1.Tables(lclCol).Rows.InsertAt(suNewRow, lclGridrow)

                Grid.CurrentCell = Grid.Item(1, lclGridrow)
                lclGridrow = lclGridrow + 1
            Next kount
            ' Short tables are padded with blank rows up to 35. With 20 rows the loop runs from 20
            ' to 34 and adds 15; a table of 34 or more rows is left alone.
            If lds1.Tables(lclCol).Rows.Count < 34 Then
                For kount = lds1.Tables(lclCol).Rows.Count To 34
                    lds1.Tables(lclCol).Rows.Add("")
                Next
            End If
            .DataSource = lds1.Tables(lclCol)
            Grid.Item(5, mGridRow).Value = lclDestRow
            .Focus()
        End With
        Exit Sub
Err_Handler:
        Select Case Err.Number
            ' This error number is resumed at the next statement, and any other error is shown
            ' with its number.
            Case -2147217865
                Resume Next
            Case Else
                MsgBox(Err.Description & " " & Err.Number)
        End Select
    End Sub

    ''' <summary>
    ''' Empties the report work tables in one transaction. The first truncate begins it with "B",
    ''' the middle ones join it with "", and the last commits it with "C" and closes db. A failure
    ''' at any step ends the program through ExecuteBCA's handler.
    ''' </summary>
    Public Sub DelTempTables()
        gStrSql = "truncate table ZzTempReport"
        ExecuteBCA("B", gStrSql)
        gStrSql = "truncate table ZzTempReport2"
        ExecuteBCA("", gStrSql)
        gStrSql = "truncate table ZzTrialBalance"
        ExecuteBCA("", gStrSql)
        gStrSql = "truncate table ZzTrialBalanceDRCR"
        ExecuteBCA("", gStrSql)

        gStrSql = "truncate table temptrn"
        ExecuteBCA("", gStrSql)
        gStrSql = "truncate table temptrnbal"
        ExecuteBCA("", gStrSql)
        gStrSql = "truncate table TempLedgerBal"
        ExecuteBCA("", gStrSql)
        gStrSql = "truncate table TempReportTable"
        ExecuteBCA("C", gStrSql)
    End Sub

    ''' <summary>
    ''' Writes a cash sale of type S0 for account lAcno under party code 'CL', with quantity 1 at
    ''' lRate and a number from GenVno for the server date, plus its single Trn debit line. Reads
    ''' use gSqlTransaction and the inserts go through ExecuteBCAWithParams, so db must be open and
    ''' the caller controls any transaction; nothing here commits. The parameters are untyped and
    ''' are converted as the SQL text is built.
    ''' </summary>
    Public Sub GenerateChallan(ByVal lAcno, ByVal lRate, ByVal lNarr1, ByVal lStatus)
        Dim LBaddress As String
        Dim LSCode As Long = GenVno("S0", gServerDate)
        Dim LSfirstTRNCode As Long
        Dim LSMan As String = ""
        Dim LSManCommPer As Double
        Dim LMyDR As SqlClient.SqlDataReader
        Dim LSManCode, LDealer As Integer
        Dim LDealerCommPer As Double
        Dim LVdt As Date = gServerDate
        Dim LSfirstTRNSlcd As String = "CL"
        'Sale transaction
        LSfirstTRNCode = -21

        ' The narration gets the "Challan-" prefix once; one that already starts with it is kept
        ' as it is.
        If Left(lNarr1, 8) <> "Challan-" Then lNarr1 = "Challan-" & lNarr1

        gStrSql = "select dealer from acm where code=" & lAcno
        LMyDR = gClsDA.GetRecords(gStrSql, gSqlTransaction)

        While LMyDR.Read
            LDealer = LMyDR.Item("Dealer")
        End While
        LMyDR.Close()

        ' The dealer's commission percentage is copied onto the bill when the account has a
        ' dealer; otherwise dealer and commission stay 0.
        If LDealer <> 0 Then
            gStrSql = "Select Name,Commision from Dealer where Code = " & LDealer
            LMyDR = gClsDA.GetRecords(gStrSql, gSqlTransaction)
            While LMyDR.Read
                LDealerCommPer = Format(LMyDR.Item("Commision"), "#0.00")
            End While
            LMyDR.Close()
        End If

        gStrSql = "insert into Sale1(vtype,vno,vdt,slcd,acno,Qty,Rate,Amt,LorC,TaxPer,TaxAmt,BillAmt,TaxRetInv,Narr1,Narr2,Narr3,Narr4,Narr5,Narr6,Narr7,Narr8,Narr9,Narr10,FirstTrn,Status,SMan,SManCommPer,Dealer,DealerCommPer,amtrecd) values('S0'," & LSCode & ",'" & LVdt & "','CL'," & lAcno & ",1," & lRate & "," & lRate & ",'L',0.0,0.0," & lRate & ",'R',@Narr,'','','','','','','','','',0,@Status,0,0," & LDealer & "," & LDealerCommPer & ",0)"
        ExecuteBCAWithParams(gStrSql, BCAParam("@Narr", lNarr1), BCAParam("@Status", lStatus))
        ' Only the debit side is posted, against counter account -21 with Cash 'Y', matching what
        ' CreateSaleTRN writes for an S0 bill with sale account -21.
        gStrSql = "insert into Trn(vtype,vno,vdt,slcd,acno,amt,dc,narr,status,Crslcd,Cracno,Cash)  values('S0'," & LSCode & ",'" & LVdt & "','CL'," & lAcno & "," & lRate & ",'Dr',@Narr,'S','SA'," & LSfirstTRNCode & ",'Y')"
        ExecuteBCAWithParams(gStrSql, BCAParam("@Narr", lNarr1))
    End Sub

    ''' <summary>
    ''' Fills lBasicAMC and lNodeAMC, the rates ReGenNewAMCAmount takes, from the package number and
    ''' the lSQL flag. The zero-rate packages are tested before the flag, so 32, 33 and 24 give 0
    ''' and 0 even when lSQL is "Y".
    ''' </summary>
    Public Sub GetBasicNodeAMC(ByRef lBasicAMC As Integer, ByRef lNodeAMC As Integer, ByVal lSQL As String, ByVal lPackage As Integer)
        If lPackage = 32 Or lPackage = 33 Or lPackage = 24 Then
            lBasicAMC = 0
            lNodeAMC = 0
        ElseIf lSQL = "Y" Then
            If lPackage = 22 Then
                lBasicAMC = 5000
                lNodeAMC = 1500
            Else
                lBasicAMC = 5000
                lNodeAMC = 1000
            End If
        Else
            If lPackage = 1 Then
                lBasicAMC = 2000
                lNodeAMC = 1000
            ElseIf lPackage = 31 Then
                lBasicAMC = 4000
                lNodeAMC = 1000
            ElseIf lPackage = 18 Then
                lBasicAMC = 5000
                lNodeAMC = 1000
            Else
                lBasicAMC = 4000
                lNodeAMC = 1000
            End If
        End If
    End Sub

    ''' <summary>
    ''' Computes the AMC charge for a user count, raising the stored amount but never lowering it.
    ''' The rates passed in are replaced by the account's own BasicAMC and NodeAMC when both are
    ''' nonzero, or else by its area's when both of those are nonzero. Each word in lMaxuser stands
    ''' for a user count n, and the charge is basic + node × (n − 1): "FIVE" with 4000 and 1000
    ''' gives 8000.
    ''' </summary>
    Public Function ReGenNewAMCAmount(ByVal lMaxuser As String, ByVal lAMCAmount As Long, ByVal lBasicAMC As Integer, ByVal lNodeAMC As Integer, ByVal lCode As Long, lUpdateMaster As Boolean) As Long
        Dim lNewAMCAmount As Long
        Dim LMyDR As SqlClient.SqlDataReader

        If lCode > 0 Then
            gStrSql = "select isnull(ar.BasicAMC,0) as AreaBasicAMC,isnull(ar.NodeAMC,0) as AreaNodeAMC,a.BasicAMC,a.NodeAMC from acm a left join area ar on a.area=ar.code where a.code=" & lCode
            LMyDR = gClsDA.GetRecords(gStrSql, gSqlTransaction)
            While LMyDR.Read
                If Val(LMyDR.Item("BasicAMC").ToString) <> 0 And Val(LMyDR.Item("NodeAMC").ToString) <> 0 Then
                    lBasicAMC = Val(LMyDR.Item("BasicAMC").ToString)
                    lNodeAMC = Val(LMyDR.Item("NodeAMC").ToString)
                ElseIf Val(LMyDR.Item("AreaBasicAMC").ToString) <> 0 And Val(LMyDR.Item("AreaNodeAMC").ToString) <> 0 Then
                    lBasicAMC = Val(LMyDR.Item("AreaBasicAMC").ToString)
                    lNodeAMC = Val(LMyDR.Item("AreaNodeAMC").ToString)
                End If
            End While
            LMyDR.Close()
        End If

        ' An unlisted word, including counts between twenty and twenty-five, leaves lNewAMCAmount
        ' at 0, so lAMCAmount is returned unchanged.
        If lMaxuser = "ONE" Then
            lNewAMCAmount = lBasicAMC
        ElseIf lMaxuser = "TWO" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 1)
        ElseIf lMaxuser = "THREE" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 2)
        ElseIf lMaxuser = "FOUR" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 3)
        ElseIf lMaxuser = "FIVE" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 4)
        ElseIf lMaxuser = "SIX" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 5)
        ElseIf lMaxuser = "SEVEN" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 6)
        ElseIf lMaxuser = "EIGHT" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 7)
        ElseIf lMaxuser = "NINE" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 8)
        ElseIf lMaxuser = "TEN" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 9)
        ElseIf lMaxuser = "ELEVN" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 10)
        ElseIf lMaxuser = "TWELV" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 11)
        ElseIf lMaxuser = "THRTN" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 12)
        ElseIf lMaxuser = "FORTN" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 13)
        ElseIf lMaxuser = "FIFTN" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 14)
        ElseIf lMaxuser = "SIXTN" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 15)
        ElseIf lMaxuser = "SVNTN" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 16)
        ElseIf lMaxuser = "EGHTN" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 17)
        ElseIf lMaxuser = "NINTN" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 18)
        ElseIf lMaxuser = "TWNTY" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 19)

        ElseIf lMaxuser = "2FIVE" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 24)
        ElseIf lMaxuser = "THRTY" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 29)
        ElseIf lMaxuser = "3FIVE" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 34)
        ElseIf lMaxuser = "FORTY" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 39)
        ElseIf lMaxuser = "4FIVE" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 44)
        ElseIf lMaxuser = "FIFTY" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 49)
        ElseIf lMaxuser = "5FIVE" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 54)
        ElseIf lMaxuser = "SIXTY" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 59)
        ElseIf lMaxuser = "6FIVE" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 64)
        ElseIf lMaxuser = "SVNTY" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 69)
        ElseIf lMaxuser = "7FIVE" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 74)
        ElseIf lMaxuser = "EGHTY" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 79)
        ElseIf lMaxuser = "8FIVE" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 84)
        ElseIf lMaxuser = "NINTY" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 89)
        ElseIf lMaxuser = "9FIVE" Then
            lNewAMCAmount = lBasicAMC + (lNodeAMC * 94)
        End If

        ' Only a higher amount is returned, and with lUpdateMaster it is written to Acm inside the
        ' current gSqlTransaction, since ExecuteBCA with "" neither begins nor commits. An equal
        ' or lower amount returns lAMCAmount.
        If lNewAMCAmount > lAMCAmount Then
            If lUpdateMaster Then
                gStrSql = "update Acm set AMCAmount=" & lNewAMCAmount & " where Code=" & lCode
                ExecuteBCA("", gStrSql)
            End If
        Else
            lNewAMCAmount = lAMCAmount
        End If

        Return lNewAMCAmount
    End Function

    ''' <summary>
    ''' Regroups account lCode and its child accounts (cunit = lCode) by name, inside the current
    ''' gSqlTransaction without committing. All of them are first reset to addons 0 and GroupCode 0.
    ''' Then, for each name shared by more than one row whose status is not '*', one head row gets
    ''' addons set to that count and GroupCode -1, and every other row of that name gets GroupCode
    ''' set to the head's code.
    ''' </summary>
    Public Sub UpdateAddOnGroupCode(ByVal lCode As Long)
        Dim Lmydr As SqlClient.SqlDataReader
        Dim lcunit As Long

        gStrSql = "update acm set addons=0,GroupCode=0 where (code = " & lCode & " or cunit = " & lCode & ")"
        ExecuteBCA("", gStrSql)

        gStrSql = "select count(Name) as totCount,name from acm with (nolock) where (code = " & lCode & " or cunit = " & lCode & ") and status <> '*' group by name having count(*) > 1"
        Lmydr = gClsDA.GetRecords(gStrSql, gSqlTransaction)
        Dim lDtNames As New DataTable
        lDtNames.Load(Lmydr)
        Lmydr.Close()
        For Each lRow As DataRow In lDtNames.Rows
            ' The head is row 1 in this order: status other than '*' first, then cunit -1, then
            ' the lowest code. Take name X on codes 105 (cunit -1), 210 and 230, all active: 105
            ' gets addons 3 and GroupCode -1, while 210 and 230 get GroupCode 105. '*' rows are
            ' left out of the count but still share in the grouping.
            gStrSql = "with cte as (select ROW_NUMBER() over (order by case when status <> '*' then 0 else 1 end,case when cunit = -1 then 0 else 1 end,code) as r1,name,code,addons,Groupcode from acm with (nolock) where name = @Name and (code = " & lCode & " or cunit = " & lCode & ") ) " _
            & " update cte set addons = " & lRow("totCount") & ",groupcode = -1 where r1 =1"
            ExecuteBCAWithParams(gStrSql, BCAParam("@Name", lRow("name").ToString))
            gStrSql = "with cte as (select ROW_NUMBER() over (order by case when status <> '*' then 0 else 1 end,case when cunit = -1 then 0 else 1 end,code) as r1,name,code,addons,Groupcode from acm with (nolock) where name = @Name and (code = " & lCode & " or cunit = " & lCode & ") ) " _
            & "  update c  set c.groupcode =c1.code from cte c inner join cte c1 on c.name = c1.name where c1.r1 = 1 and c.r1 > 1"
            ExecuteBCAWithParams(gStrSql, BCAParam("@Name", lRow("name").ToString))
        Next
    End Sub

    ''' <summary>
    ''' Returns, untyped, the first day of the calendar quarter that holds lDate: August gives the
    ''' first of July of the same year, and February gives the first of January. The date is parsed
    ''' from text built from a day-month prefix and the year.
    ''' </summary>
    Public Function GetQtrStartDt(ByVal lDate As Date)
        Dim lQtrDt As Date

        If Month(lDate) >= 1 And Month(lDate) <= 3 Then
            Return CDate("01-Jan-" & (Year(lDate)))
        ElseIf Month(lDate) >= 4 And Month(lDate) <= 6 Then
            Return CDate("01-Apr-" & (Year(lDate)))
        ElseIf Month(lDate) >= 7 And Month(lDate) <= 9 Then
            Return CDate("01-Jul-" & (Year(lDate)))
        Else
            Return CDate("01-Oct-" & (Year(lDate)))
        End If
    End Function

    ''' <summary>
    ''' Accepts the machine when the physical address of any up, non-loopback network interface is
    ''' in MacIDMaster, and the first match ends the search. Otherwise the user must type
    ''' gTodayPassword: a wrong entry ends the program, and a correct one sends Ctrl+F11 to the
    ''' active window.
    ''' </summary>
    Public Sub CheckMacID()
        Dim LMyDrTemp As SqlClient.SqlDataReader
        Dim sMacAdd As String
        Dim lFound As Boolean
        Dim lTodayPass As String

        sMacAdd = String.Empty

        For Each nic In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces
            If nic.NetworkInterfaceType <> System.Net.NetworkInformation.NetworkInterfaceType.Loopback AndAlso nic.OperationalStatus = System.Net.NetworkInformation.OperationalStatus.Up Then
                sMacAdd = nic.GetPhysicalAddress.ToString
                gStrSql = "select * from MacIDMaster where MacID='" & sMacAdd & "'"
                LMyDrTemp = gClsDA.GetRecords(gStrSql)
                If LMyDrTemp.HasRows Then
                    lFound = True
                    Exit For
                End If
            End If
        Next
        If lFound = False Then
            lTodayPass = InputBox("MacID not Registered !!!" & vbCrLf & vbCrLf & "Enter Today's Password to Login ...")
            If lTodayPass <> gTodayPassword Then
                MsgBox("Invalid Password !!!", MsgBoxStyle.Critical)
                End
            Else
                SendKeys.Send("^{F11}")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Starts the RandomNum program with window style 2 (minimised with focus) and reads two
    ''' numbers from RandomNum.txt: the first line is ValA and the rest is ValB. Each password adds
    ''' the server date's year and month, the day times its file value, and the day times a fixed
    ''' factor. The sum is turned to text and cut to its first ten characters. CheckMacID compares
    ''' its entry against gTodayPassword.
    ''' </summary>
    Public Sub InitTodaySetPassword()
        Dim ValA, ValB As Object
        Dim lfh As System.IO.StreamReader

        Shell(My.Application.Info.DirectoryPath & "\RandomValue\RandomNum.exe", 2)

        lfh = My.Computer.FileSystem.OpenTextFileReader(My.Application.Info.DirectoryPath & "\RandomValue\RandomNum.txt")
        ValA = Convert.ToSingle(lfh.ReadLine)
        ValB = Convert.ToSingle(lfh.ReadToEnd)
        lfh.Close()
        lfh = Nothing

        gTodayPassword = Left(((gServerDate.Year + gServerDate.Month) + (gServerDate.Day * ValA)) + (gServerDate.Day * 2479.82), 10)
        gSetPassword = Left(((gServerDate.Year + gServerDate.Month) + (gServerDate.Day * ValB)) + (gServerDate.Day * 3649.86), 10)

    End Sub


End Module
