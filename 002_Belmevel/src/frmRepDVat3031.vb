''' <summary>
''' Builds a quarterly sales-tax return sheet in Excel from sale bills. The quarter and year combos
''' set dtpFrom and dtpTo through ChangeFromToDate. On export, SaleGroup fills tempreporttable with
''' per-party, per-rate totals for that date range. SetReportPath then copies the Excel template to
''' D:\EsTemp and opens it, and the grouped rows are written from row 3 down. Temp rows are keyed by
''' machine name plus sysip and the form name, and each export first deletes that key's earlier
''' rows.
''' </summary>
Public Class frmRepDVat3031
    ''' <summary>
    ''' Late-bound Excel objects created by SetReportPath; SaleGroup must call SetReportPath before
    ''' it uses them.
    ''' </summary>
    Dim exApp, wBook, wSheet As Object 'Excel.Application
    Dim mReader As SqlClient.SqlDataReader
    ''' <summary>
    ''' Set at load and cleared by the first CmbMonth_Change call; nothing else in this form reads
    ''' it.
    ''' </summary>
    Dim FromLoad As Boolean
    Private mFrm As Form
    Private mInvoked As Boolean
    Dim Dtfrom, Dtto, LTempDate As Date
    ''' <summary>
    ''' Setting the invoking form also sets mInvoked to True; reading the property has no side
    ''' effect.
    ''' </summary>
    Public Property InvokingObject() As Form
        Get
            Return mFrm
        End Get
        Set(ByVal Value As Form)
            mFrm = Value
            mInvoked = True
        End Set
    End Property
    Public Sub FillCombo()
        CmbMonth.Items.Add("Apr - Jun") 'Apr to Jun
        CmbMonth.Items.Add("Jul - Sep") 'Jul to Sep
        CmbMonth.Items.Add("Oct - Dec") 'Oct to Dec
        CmbMonth.Items.Add("Jan - Mar") 'Jan to Mar
        ' Selects the quarter before the server date's quarter. Index 0 is Apr-Jun, so January to
        ' March selects Oct-Dec of the previous year.
        If DateAndTime.Month(gServerDate) = 1 Or DateAndTime.Month(gServerDate) = 2 Or DateAndTime.Month(gServerDate) = 3 Then
            Me.CmbMonth.SelectedIndex = 2
        ElseIf DateAndTime.Month(gServerDate) = 4 Or DateAndTime.Month(gServerDate) = 5 Or DateAndTime.Month(gServerDate) = 6 Then
            Me.CmbMonth.SelectedIndex = 3
        ElseIf DateAndTime.Month(gServerDate) = 7 Or DateAndTime.Month(gServerDate) = 8 Or DateAndTime.Month(gServerDate) = 9 Then
            Me.CmbMonth.SelectedIndex = 0
        ElseIf DateAndTime.Month(gServerDate) = 10 Or DateAndTime.Month(gServerDate) = 11 Or DateAndTime.Month(gServerDate) = 12 Then
            Me.CmbMonth.SelectedIndex = 1
        End If
        ' LoadYear picks the server's calendar year, and the next line steps back one year for
        ' January to March so the year matches the previous quarter, e.g. a February 2024 server
        ' date gives Oct - Dec with 2023.
        LoadYear()
        If DateAndTime.Month(gServerDate) <= 3 Then Me.CmbYear.SelectedIndex = Me.CmbYear.SelectedIndex - 1
    End Sub
    Public Sub LoadYear()
        ' Index 0 is a blank entry, so year Y sits at index Y - 1999 (2000 at 1, 2050 at 51).
        Me.CmbYear.Items.Insert(0, "")
        For I As Integer = 2000 To 2050
            Me.CmbYear.Items.Insert((I - 1999), CType(I, String))
        Next
        ' A server year outside 2000 to 2050 gives an index out of range, and setting
        ' SelectedIndex then throws.
        Me.CmbYear.SelectedIndex = (DateAndTime.Year(gServerDate) - 1999)
    End Sub
    Public Sub ChangeFromToDate()
        Dim MonthI As Integer
        ' Exits without touching the pickers when the year text is blank or not a valid year, as
        ' with the blank first entry.
        If Not IsDate("01-" & MonthName(1, False) & "-" & CmbYear.Text) Then Exit Sub
        ' For any selected quarter the first pass sets both pickers and exits; with no quarter
        ' selected (index -1) no branch matches and the pickers keep their values.
        For MonthI = 0 To CmbMonth.Items.Count - 1
            If CmbMonth.SelectedIndex = 0 Then
                dtpFrom.Value = CDate("01-" & MonthName(4, False) & "-" & CmbYear.Text)
                dtpTo.Value = CDate("30-" & MonthName(6, False) & "-" & CmbYear.Text)
                Exit Sub
            ElseIf CmbMonth.SelectedIndex = 1 Then
                dtpFrom.Value = CDate("01-" & MonthName(7, False) & "-" & CmbYear.Text)
                dtpTo.Value = CDate("30-" & MonthName(9, False) & "-" & CmbYear.Text)
                Exit Sub
            ElseIf CmbMonth.SelectedIndex = 2 Then
                dtpFrom.Value = CDate("01-" & MonthName(10, False) & "-" & CmbYear.Text)
                dtpTo.Value = CDate("31-" & MonthName(12, False) & "-" & CmbYear.Text)
                Exit Sub
            ElseIf CmbMonth.SelectedIndex = 3 Then
                ' Jan - Mar uses the selected year itself, so 2024 gives 01-Jan-2024 to
                ' 31-Mar-2024; the year combo is the quarter's calendar year.
                dtpFrom.Value = CDate("01-" & MonthName(1, False) & "-" & CmbYear.Text)
                dtpTo.Value = CDate("31-" & MonthName(3, False) & "-" & CmbYear.Text)
                Exit Sub
            End If
        Next
    End Sub
    Private Sub frmRepDVat3031_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FromLoad = True
        FillCombo()
        ChangeFromToDate()
        CmbMonth_Change()
    End Sub
    Private Sub CmbYear_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbYear.SelectedIndexChanged
        CmbMonth_Change()
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Dispose(True)
        Me.Close()
    End Sub
    Private Sub CmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExport.Click
        ' Only the export button's cursor changes; SaleGroup handles its own errors, so the reset
        ' on the next line still runs when the export fails.
        Me.CmdExport.Cursor = Cursors.AppStarting
        SaleGroup()
        Me.CmdExport.Cursor = Cursors.Default
    End Sub
    Private Sub CmbMonth_Change()
        ' The method does no other work; it only clears FromLoad on its first call.
        If FromLoad = True Then
            FromLoad = False
            Exit Sub
        End If
    End Sub
    Private Sub cmbMonth_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbMonth.DropDownClosed, CmbYear.DropDownClosed
        ChangeFromToDate()
    End Sub
    Private Sub cmbYear_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbMonth.KeyDown, CmbYear.KeyDown
        ' Dates are recomputed on every key press and release, so typed changes reach the pickers
        ' at once; Enter is sent on as Tab to move focus.
        ChangeFromToDate()
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")
    End Sub
    Private Sub cmbYear_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbMonth.KeyUp, CmbYear.KeyUp
        ChangeFromToDate()
    End Sub

    Private Function QuarterDate() As String
        ' The quarter code is the year text followed by 41 to 44 in combo order, e.g. 2023 with
        ' Oct - Dec gives "202343"; with no quarter selected the function returns Nothing.
        If CmbMonth.SelectedIndex = 0 Then
            QuarterDate = CmbYear.Text & CStr(41)
        ElseIf CmbMonth.SelectedIndex = 1 Then
            QuarterDate = CmbYear.Text & CStr(42)
        ElseIf CmbMonth.SelectedIndex = 2 Then
            QuarterDate = CmbYear.Text & CStr(43)
        ElseIf CmbMonth.SelectedIndex = 3 Then
            QuarterDate = CmbYear.Text & CStr(44)
        End If
    End Function
    Public Sub SetReportPath()
        Dim FSO As Object
        Dim FilePath As String
        Dim Folder As String
        FSO = CreateObject("Scripting.FileSystemObject")
        ' The file name uses the first three letters of the quarter label, e.g.
        ' Annexure2B_Oct_2023.xls.
        FilePath = "Annexure2B" & "_" & Microsoft.VisualBasic.Left(Me.CmbMonth.Text, 3) & "_" & CmbYear.Text
        Folder = "Annexure2B"
        If FSO.FolderExists("D:\EsTemp") = False Then
            FSO.CreateFolder("D:\EsTemp")
        End If
        ' Removes a copy left by an earlier export of the same quarter so the fresh template
        ' replaces it.
        If FSO.FileExists("D:\EsTemp\" & FilePath & ".xls") = True Then
            FSO.DeleteFile("D:\EsTemp\" & FilePath & ".xls", True)
        End If
        ' The template under Reports\ExcelFormats beside the executable is only copied; only the
        ' copy is filled and saved.
        FSO.CopyFile(My.Application.Info.DirectoryPath.ToString & "\Reports\ExcelFormats\" & Folder & ".xls", "D:\EsTemp\" & FilePath & ".xls", True)
        ' Each export starts a new Excel instance, which SaleGroup later makes visible instead of
        ' quitting.
        exApp = CreateObject("Excel.Application")
        wBook = exApp.Workbooks.Open("D:\EsTemp\" & FilePath & ".xls")
        wSheet = Nothing
        wSheet = exApp.sheets("Sheet1")
    End Sub
    Private Sub SaleGroup()
        ' Errors jump to L0, which resumes past error 53 and otherwise reports the error and
        ' cleans up.
        On Error GoTo L0
        Dim sno As Integer
        ' Data rows start at row 3 of the template; rows 1 and 2 are left as they are.
        Dim Row As Integer = 3
        ShowHideMessage(True, "R", "")

        ' Clears this machine's earlier rows for this report so the new totals are not added on
        ' top of a previous export.
        gStrSql = "delete from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & "'"
        ExecuteBCA("B", gStrSql)


        ' First group: bills with TaxRetInv 'T', one row per tax rate, party TIN, name and lorc,
        ' summing amt, taxamt and billamt. Both date bounds are inclusive and come from the
        ' pickers as dd-MMM-yyyy text. The status test keeps rows with null status, because
        ' status<>'C' alone is not true for null.
        gStrSql = "insert into tempreporttable(sysmark,repmark,decfield2,strfield2,decfield3,decfield4,decfield5,strfield4,strfield5) " & _
               "select '" & gMachineName & sysip & "','" & Me.Name & "', sum(sale1.amt),sale1.lorc,sale1.taxper,sum(sale1.taxamt),sum(sale1.billamt), Acm.Name,Acm.Tin " & _
               "from sale1 join Acm on Sale1.Acno=Acm.code where " & _
               "sale1.vdt between'" & Format(Me.dtpFrom.Value, "dd-MMM-yyyy") & "' and '" & Format(Me.dtpTo.Value, "dd-MMM-yyyy") & "' and " & _
               " sale1.slcd='CL' and Sale1.TaxRetInv = 'T' and sale1.vtype = 'SB' and (sale1.status<>'C' or Sale1.status is null)" & _
               " group by sale1.taxper,Acm.tin,Acm.Name,sale1.lorc"

        ExecuteBCA("", gStrSql)


        ' Second group: TaxRetInv 'R' bills with lorc 'C' to parties that have a non-empty TIN,
        ' kept per party name.
        gStrSql = "insert into tempreporttable(sysmark,repmark,decfield2,strfield2,decfield3,decfield4,decfield5,strfield4,strfield5) " & _
               "select '" & gMachineName & sysip & "','" & Me.Name & "', sum(sale1.amt),sale1.lorc,sale1.taxper,sum(sale1.taxamt),sum(sale1.billamt), Acm.Name,Acm.Tin " & _
               "from sale1 join Acm on Sale1.Acno=Acm.code where " & _
               "sale1.vdt between'" & Format(Me.dtpFrom.Value, "dd-MMM-yyyy") & "' and '" & Format(Me.dtpTo.Value, "dd-MMM-yyyy") & "' and " & _
               " sale1.slcd='CL' and Sale1.TaxRetInv = 'R' and sale1.vtype = 'SB' and sale1.lorc='C' and Acm.tin <> '' and (sale1.status<>'C' or Sale1.status is null)" & _
               " group by sale1.taxper,Acm.tin,Acm.Name,sale1.lorc"

        ExecuteBCA("", gStrSql)


        ' Third group: the other TaxRetInv 'R' bills, lorc 'L' or lorc 'C' with an empty TIN. The
        ' name becomes 'UNREGISTERED DEALERS' and is left out of the grouping, so these parties
        ' merge into one row per rate, TIN and lorc.
        gStrSql = "insert into tempreporttable(sysmark,repmark,decfield2,strfield2,decfield3,decfield4,decfield5,strfield4,strfield5) " & _
                   "select '" & gMachineName & sysip & "','" & Me.Name & "', sum(sale1.amt),sale1.lorc,sale1.taxper,sum(sale1.taxamt),sum(sale1.billamt),'UNREGISTERED DEALERS',Acm.tin " & _
                   "from sale1 join Acm on Sale1.Acno=Acm.code where " & _
                   "sale1.vdt between'" & Format(Me.dtpFrom.Value, "dd-MMM-yyyy") & "' and '" & Format(Me.dtpTo.Value, "dd-MMM-yyyy") & "' and " & _
                   " sale1.vtype = 'SB' and (sale1.status<>'C' or Sale1.status is null) and sale1.slcd='CL' and Sale1.TaxRetInv = 'R' and " & _
                   " (sale1.lorc='L' or (sale1.lorc='C' and Acm.tin ='')) group by sale1.taxper,Acm.tin,sale1.lorc"
        ExecuteBCA("C", gStrSql)

        ' Named parties come first in name order, and the merged unregistered rows come last.
        gStrSql = "Select * from tempreporttable where tempreporttable.sysmark='" & gMachineName & sysip & "'and tempreporttable.repmark='" & Me.Name & "' order by case when strfield4='UNREGISTERED DEALERS' THEN 1 ELSE 0 END,strfield4 "
        mReader = gClsDA.GetRecords(gStrSql)
        ' The workbook copy is opened only after the reader is ready, so exApp exists before the
        ' loop below.
        SetReportPath()
        With exApp
            .sheets(1).Select()
            While mReader.Read
                ' Example: the first record goes to row 3 with serial 1, the next to row 4 with
                ' serial 2.
                .Cells(Row, 1).Value = sno + 1
                .Cells(Row, 2).Value = QuarterDate()
                ' Column map: strfield5 is the TIN, strfield4 the name, decfield3 the tax rate,
                ' decfield2 the amount, decfield4 the tax, decfield5 the bill total and strfield2
                ' the lorc.
                .Cells(Row, 3).Value = mReader.Item("strfield5").ToString
                .Cells(Row, 4).Value = mReader.Item("strfield4").ToString
                ' lorc 'L' fills columns 15 to 20 with "GD" and repeats the rate in column 20. Any
                ' other lorc fills columns 9 to 14 with "OT" and "None" and puts "0.00" in column
                ' 20. All values are written as text via ToString.
                If mReader.Item("strfield2").ToString = "L" Then
                    .Cells(Row, 15).Value = "GD"
                    .Cells(Row, 16).Value = mReader.Item("decfield3").ToString
                    .Cells(Row, 17).Value = mReader.Item("decfield2").ToString
                    .Cells(Row, 18).Value = mReader.Item("decfield4").ToString
                    .Cells(Row, 19).Value = mReader.Item("decfield5").ToString
                    .Cells(Row, 20).Value = mReader.Item("decfield3").ToString
                Else
                    .Cells(Row, 9).Value = "OT"
                    .Cells(Row, 10).Value = "None"
                    .Cells(Row, 11).Value = mReader.Item("decfield3").ToString
                    .Cells(Row, 12).Value = mReader.Item("decfield2").ToString
                    .Cells(Row, 13).Value = mReader.Item("decfield4").ToString
                    .Cells(Row, 14).Value = mReader.Item("decfield5").ToString
                    .Cells(Row, 20).Value = "0.00"
                End If
                Row = Row + 1
                sno = sno + 1
            End While
        End With
        mReader.Close()
        exApp.sheets("Sheet1").Select()
        ' Saves the copy in D:\EsTemp; Excel is then shown and the reference dropped without Quit,
        ' leaving the workbook open for the user.
        wBook.Save()
        exApp.Visible = True
        exApp = Nothing
        exApp = Nothing
        ShowHideMessage(False)
        Exit Sub

' Error 53 (file not found) resumes at the next statement, so only the failing step is skipped.
L0:     Select Case Err.Number
            Case 53
                Resume Next
        End Select
        MsgBox(Err.Description)
        ' Other errors close the reader if it is open and quit Excel, so no hidden Excel instance
        ' is left running.
        If mReader IsNot Nothing AndAlso Not mReader.IsClosed Then mReader.Close()
        If exApp IsNot Nothing Then
            exApp.Quit()
            exApp = Nothing
        End If
        ShowHideMessage(False)
    End Sub

End Class
