' Builds the monthly salary sheet as an Excel workbook. It first clears and refills this
' workstation's and this form's rows of tempreporttable from Acm joined with SalaryTrn for the
' month in dtMonth. It then reads those rows back sorted by strfield5 and then by name, writes one
' row per employee from row 6 while keeping running totals, and adds title lines, headers, a
' totals row and a company-share block. The workbook is saved under \EsTemp\Reports, replacing any
' file of the same name, and is either closed when SendMail is True or shown to the user. The
' delete must come before the insert, and the insert before the read, or rows from an earlier run
' would be listed twice.
Imports System.Data.SqlClient

Partial Public Class frmSalary
    Inherits System.Windows.Forms.Form
    Private Sub ToExcel()
        ' Error 53 resumes at the next statement; any other error shows its description, closes
        ' the reader, quits Excel and leaves the sub, so the message hide and button re-enable at
        ' the end run only when every step succeeds.
        On Error GoTo ErrPart

        ' Excel and the Scripting runtime are reached late-bound through COM by ProgID, so no
        ' compile-time reference to their type libraries is needed.
        Dim oExcel As Object
        Dim oBook As Object
        Dim oSheet As Object
        Dim FSO As Object
        Dim TransDate As String

        TransDate = ""

        ' SysMark joins the machine name and sysip, and RepMark is the form's Name, so each
        ' workstation and report keeps its own rows in the shared temp table.
        gStrSql = "delete from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & "'"
        ExecuteBCA("B", gStrSql, 0)

        ' strfield1 is name plus invname joined with a space, decfield1 to decfield18 take the
        ' SalaryTrn amounts in the listed order, decfield19 is a constant 0, and strfield5 is
        ' ChqClearType. Accounts 2198 and 2199 and rows with Mode '#' are left out, and mMonth is
        ' compared with the short-date text of dtMonth.
        gStrSql = "insert into tempreporttable(sysmark,repmark,strfield1,strfield2,dtfield1,dtfield2,strfield3,strfield4,decfield1, " &
                  "decfield2,decfield3,decfield4,decfield5,decfield6,decfield7,decfield8,decfield9,decfield10,decfield11,decfield12,decfield13, " &
                  "decfield14,decfield15,decfield16,decfield17,decfield18,decfield19,strfield5) " &
                  "select '" & gMachineName & sysip & "','" & Me.Name & "',a.name + ' ' + a.invname,a.fathername,a.dob,a.Appdt,a.gender, " &
                  "a.maritalstatus,s.Basic,s.HRA,s.CCA,s.Conveyance,s.BasicPybl,s.HRAPybl,s.CCAPybl,s.ConvPybl,s.LWP,s.Payable,s.PF,s.ESI, " &
                  "s.ConvReim,s.TdsPybl,s.Deduction,s.FinalAmount,s.PFOnAmt,s.ESIOnAmt,0,a.ChqClearType  " &
                  "from Acm a join SalaryTrn s on a.Code=s.Acno " &
                  "where s.mMonth = '" & dtMonth.Value.ToShortDateString & "' and s.acno not in(2198,2199) and s.Mode<>'#'"

        ExecuteBCA("C", gStrSql, 0)

        ' There is one running total per amount column, each added from the cell just written;
        ' they are written into the totals row after the loop.
        Dim BasicAmt As Double = 0
        Dim HRAAmt As Double = 0
        Dim ConvAmt As Double = 0
        Dim CCAAmt As Double = 0
        Dim GrslAmt As Double = 0
        Dim BasicPyblAmt As Double = 0
        Dim HRAPyblAmt As Double = 0
        Dim ConvPyblAmt As Double = 0
        Dim EsiSalAmt As Double = 0
        Dim CCAPyblAmt As Double = 0
        Dim NetAmt As Double = 0
        Dim PFAmt As Double = 0
        Dim ESIAmt As Double = 0
        Dim ConvRemAmt As Double = 0
        Dim TdsAmt As Double = 0
        Dim AdvAmt As Double = 0
        Dim LoneAmt As Double = 0
        Dim PyblAmt As Double = 0
        Dim PftSalAmt As Double = 0

        ' This reads with the same SysMark/RepMark pair as the insert, and ordering by strfield5
        ' first groups employees by cheque clearing type before sorting them by name.
        gStrSql = "Select * from tempreporttable where tempreporttable.sysmark='" & gMachineName & sysip &
                    "'and tempreporttable.repmark='" & Me.Name & "' order by strfield5,strfield1 "
        Dim rsResult As SqlDataReader

        rsResult = gClsDA.GetRecords(gStrSql)

        FSO = CreateObject("Scripting.FileSystemObject")
        Dim cnt As Integer = 0
        ' Rows 1 to 3 hold title lines, row 4 is merged but empty, and row 5 holds headers, so
        ' data starts at row 6. After the loop Rows points at the first empty row, which becomes
        ' the totals row.
        Dim Rows As Long = 6
        ' A new Excel instance starts hidden; it is made visible only at the end when SendMail is
        ' False.
        oExcel = CreateObject("Excel.Application")
        oBook = oExcel.Workbooks.Add

        oSheet = oExcel.Sheets(1)

        With oSheet
            Do While rsResult.Read
                .cells(Rows, 1).Value = cnt + 1
                .cells(Rows, 2).Value = rsResult.Item("strfield1").ToString    ''Account Name
                .Cells(Rows, 3).Value = rsResult.Item("strfield2").ToString    'father's Name
                .Cells(Rows, 4).value = Format(rsResult.Item("dtfield1"), "dd-MMM-yyyy") 'Dob
                .Cells(Rows, 5).Value = Format(rsResult.Item("dtfield2"), "dd-MMM-yyyy") 'Doj
                ' Any gender code other than "M" is shown as Female, and on the next line any
                ' marital status other than "S" is shown as Married.
                .Cells(Rows, 6).Value = IIf(rsResult.Item("strfield3") = "M", "Male", "Female")
                .Cells(Rows, 7).value = IIf(rsResult.Item("strfield4") = "S", "Single", "Married") 'marital status
                .Cells(Rows, 8).Value = rsResult.Item("decfield1").ToString    'Basic
                ' Totals read the cell back rather than the reader field, so the string from
                ' ToString is first converted by Excel; for example "12000.00" adds 12000.
                BasicAmt = BasicAmt + .Cells(Rows, 8).Value                     'Totbasicamt
                .Cells(Rows, 9).Value = rsResult.Item("decfield2").ToString    'HRA
                HRAAmt = HRAAmt + .Cells(Rows, 9).Value
                ' Conveyance (decfield4) is placed before CCA (decfield3), swapping the insert
                ' order so the sheet shows Conv before CCA.
                .Cells(Rows, 10).value = rsResult.Item("decfield4").ToString    'Conv
                ConvAmt = ConvAmt + .Cells(Rows, 10).Value
                .Cells(Rows, 11).Value = rsResult.Item("decfield3").ToString    'CCA
                CCAAmt = CCAAmt + .Cells(Rows, 11).Value
                ' The row total is the sum of the four allowances: Basic 12000, HRA 4800, Conv
                ' 1600 and CCA 600 give 19000.
                .Cells(Rows, 12).Value = .Cells(Rows, 8).Value + .Cells(Rows, 9).Value +
                        .Cells(Rows, 10).Value + .Cells(Rows, 11).Value    'Total
                GrslAmt = GrslAmt + .Cells(Rows, 12).Value
                .Cells(Rows, 13).Value = lblNoOfDays.Text    'Days
                ' Working days are the days shown in lblNoOfDays minus LWP (decfield9), using
                ' implicit string-to-number conversion; 30 days with 2 LWP gives 28.
                .Cells(Rows, 14).Value = lblNoOfDays.Text - rsResult.Item("decfield9").ToString  'Wd.
                .Cells(Rows, 15).Value = rsResult.Item("decfield5").ToString    'Basic Payble
                BasicPyblAmt = BasicPyblAmt + .Cells(Rows, 15).Value
                .Cells(Rows, 16).value = rsResult.Item("decfield6").ToString    'HRA Payble
                HRAPyblAmt = HRAPyblAmt + .Cells(Rows, 16).Value
                ' As with the allowances, Conv payable (decfield8) comes before CCA payable
                ' (decfield7).
                .Cells(Rows, 17).Value = rsResult.Item("decfield8").ToString    'Conv Payble
                ConvPyblAmt = ConvPyblAmt + .Cells(Rows, 17).Value
                .Cells(Rows, 18).Value = rsResult.Item("decfield7").ToString    'CCA Payble
                CCAPyblAmt = CCAPyblAmt + .Cells(Rows, 18).Value
                .Cells(Rows, 19).value = rsResult.Item("decfield10").ToString   'Net
                NetAmt = NetAmt + .Cells(Rows, 19).Value
                .Cells(Rows, 20).Value = rsResult.Item("decfield11").ToString   'PF
                PFAmt = PFAmt + .Cells(Rows, 20).Value
                .Cells(Rows, 21).Value = rsResult.Item("decfield12").ToString   'ESI
                ESIAmt = ESIAmt + .Cells(Rows, 21).Value
                .Cells(Rows, 22).Value = rsResult.Item("decfield13").ToString   'Conv Reim
                ConvRemAmt = ConvRemAmt + .Cells(Rows, 22).Value
                .Cells(Rows, 23).Value = rsResult.Item("decfield14").ToString   'TDS
                TdsAmt = TdsAmt + .Cells(Rows, 23).Value
                .Cells(Rows, 24).Value = rsResult.Item("decfield15").ToString   'ADV
                AdvAmt = AdvAmt + .Cells(Rows, 24).Value
                ' Column 25, headed "Total Ded.", is left blank on every employee row and in the
                ' totals row.
                .Cells(Rows, 25).Value = ""
                LoneAmt = LoneAmt + .Cells(Rows, 25).Value
                ' decfield16, 17 and 18 hold FinalAmount, PFOnAmt and ESIOnAmt, following the
                ' column order of the insert.
                .Cells(Rows, 26).Value = rsResult.Item("decfield16").ToString   'Pybl
                PyblAmt = PyblAmt + .Cells(Rows, 26).Value
                .Cells(Rows, 27).Value = rsResult.Item("decfield17").ToString   'PF-Sal
                PftSalAmt = PftSalAmt + .Cells(Rows, 27).Value
                .Cells(Rows, 28).Value = rsResult.Item("decfield18").ToString    'ESI-Sal
                EsiSalAmt = EsiSalAmt + .Cells(Rows, 28).Value
                Rows = Rows + 1
                cnt = cnt + 1
            Loop
            ' The reader is closed once all rows are consumed; the error handler closes it too if
            ' an error stops the loop.
            rsResult.Close()
            .Cells(1, 1).Value = gCompName
            .Cells(2, 1).Value = gCompAddress
            .cells(3, 1).Value = "SALARY SHEET For " & Format(dtMonth.Value, "MMM-yyyy")

            ' Title rows are merged only across A to T, although data runs to AB, so the centred
            ' titles sit over the first 20 columns; -4108 is Excel's centre alignment.
            .Range("A00001:T00001").Merge()
            .Range("A00002:T00002").Merge()
            .Range("A00003:T00003").Merge()
            .Range("A00004:T00004").Merge()

            .Range("A00001:T00001").HorizontalAlignment = -4108
            .Range("A00002:T00002").HorizontalAlignment = -4108
            .Range("A00003:T00003").HorizontalAlignment = -4108

            .Columns("A").ColumnWidth = 5
            .Range("B5:C5").ColumnWidth = 30
            .Range("D5:E5").ColumnWidth = 10
            .Range("F5:G5").ColumnWidth = 7.86
            .Range("H5:L5").ColumnWidth = 9.25
            .Range("M5:N5").ColumnWidth = 4.57
            .Range("O5:AB5").ColumnWidth = 9.25
            .Range("A5" & Rows & ":A" & Rows & "").HorizontalAlignment = -4131
            .Range("B5" & Rows & ":G5" & Rows & "").HorizontalAlignment = -4152

            .Range("H5" & Rows & ":L5" & Rows & "").HorizontalAlignment = -4131
            .Range("M5" & Rows & ":N5" & Rows & "").HorizontalAlignment = -4108

            .Range("O5" & Rows & ":AB5" & Rows & "").HorizontalAlignment = -4131

            .PageSetup.LeftMargin = 0.25
            .PageSetup.RightMargin = 0.25
            .PageSetup.TopMargin = 0.25
            .PageSetup.BottomMargin = 0.25
            ' PaperSize 9 is A4 and Orientation 2 is landscape, in Excel's constants.
            .PageSetup.PaperSize = 9
            .PageSetup.Orientation = 2
            .PageSetup.CenterHorizontally = True
            .range("A1:D" & Rows & "").Font.Name = "Times New Roman"
            .range("A5:AB5" & Rows & "").Font.Name = "Rockwell"
            .range("A1:D3").font.size = 15
            .range("A1:AB1").Font.ColorIndex = 9
            .range("A1:AB3").Font.ColorIndex = 9
            ' This runs after the A1:AB3 colour, so row 2 ends with colour index 51 while rows 1
            ' and 3 keep 9.
            .range("A2:AB2").Font.ColorIndex = 51
            .Range("A5:AB" & Rows).Font.Size = 10
            .Cells(5, 1).Value = "Sr.No."
            .Cells(5, 2).Value = "Name"
            .Cells(5, 3).Value = "Father Name"
            .Cells(5, 4).Value = "DOB"
            .Cells(5, 5).Value = "DOJ"
            .Cells(5, 6).Value = "Gender"
            .Cells(5, 7).Value = "Mar.Sta."
            .Cells(5, 8).Value = "Basic"
            .Cells(5, 9).Value = "HRA"
            .Cells(5, 10).Value = "Conv."
            .Cells(5, 11).Value = "CCA."
            .Cells(5, 12).Value = "Total"
            .Cells(5, 13).Value = "Days"
            .Cells(5, 14).Value = "WD."
            .Cells(5, 15).Value = "Basic Pybl"
            .Cells(5, 16).Value = "HRA Pybl"
            .Cells(5, 17).Value = "Conv.Pybl"
            .Cells(5, 18).Value = "CCA Pybl"
            .Cells(5, 19).Value = "Net"
            .Cells(5, 20).Value = "PF"
            .Cells(5, 21).Value = "ESI"
            .Cells(5, 22).Value = "Conv."
            .Cells(5, 23).Value = "TDS"
            .Cells(5, 24).Value = "Adv."
            .Cells(5, 25).Value = "Total Ded."
            .Cells(5, 26).Value = "Pybl"
            .Cells(5, 27).Value = "Pf-Sal"
            .Cells(5, 28).Value = "ESI-Sal"
            ' With seven employees in rows 6 to 12, totals go to row 13. The Days and WD columns
            ' are not totalled.
            .Cells(Rows, 2).Value = "Total :"
            .Cells(Rows, 8).Value = BasicAmt
            .Cells(Rows, 9).Value = HRAAmt
            .Cells(Rows, 10).Value = ConvAmt
            .Cells(Rows, 11).Value = CCAAmt
            .Cells(Rows, 12).Value = GrslAmt
            .Cells(Rows, 15).Value = BasicPyblAmt
            .Cells(Rows, 16).Value = HRAPyblAmt
            .Cells(Rows, 17).Value = ConvPyblAmt
            .Cells(Rows, 18).Value = CCAPyblAmt
            .Cells(Rows, 19).Value = NetAmt
            .Cells(Rows, 20).Value = PFAmt
            .Cells(Rows, 21).Value = ESIAmt
            .Cells(Rows, 22).Value = ConvRemAmt
            .Cells(Rows, 23).Value = TdsAmt
            .Cells(Rows, 24).Value = AdvAmt
            .Cells(Rows, 26).Value = PyblAmt
            .Cells(Rows, 27).Value = PftSalAmt
            .Cells(Rows, 28).Value = EsiSalAmt


            ' The company-share block starts two rows below the totals, with labels in column R
            ' and figures in T and U, under the PF and ESI totals.
            .Cells(Rows + 2, 18).Value = "Company Share :"
            .Cells(Rows + 2, 20).Value = txtCompPFamt.Text
            .Cells(Rows + 2, 21).Value = txtCompESIamt.Text
            .Cells(Rows + 3, 18).Value = "PF Admin Chgs. :"
            .Cells(Rows + 3, 20).Value = txtAdminchg.Text
            .Cells(Rows + 5, 18).Value = "Total:"
            ' Text boxes are added as numbers, so PF 5000 with company share "1200" and admin
            ' charge "150" gives 6350. A blank box (no admin charge before the PF/ESI JV) counts as 0.
            .Cells(Rows + 5, 20).Value = PFAmt + Val(txtCompPFamt.Text) + Val(txtAdminchg.Text)
            ' The ESI total adds only the company ESI share; the admin charge applies to PF alone.
            .Cells(Rows + 5, 21).Value = ESIAmt + Val(txtCompESIamt.Text)

            .range("A" & Rows & ":AB" & Rows & "").Interior.ColorIndex = 6
            .range("A" & Rows & ":AB" & Rows & "").Font.Colorindex = 11
            .range("A" & Rows & ":AB" & Rows & "").font.bold = True
            .range("A" & Rows + 2 & ":AB" & Rows + 2).font.bold = True
            .range("A" & Rows + 3 & ":AB" & Rows + 3).font.bold = True
            .range("A" & Rows + 5 & ":AB" & Rows + 5).font.bold = True
            .range("A" & Rows + 2 & ":AB" & Rows + 2).font.ColorIndex = 9
            .range("A" & Rows + 3 & ":AB" & Rows + 3).font.ColorIndex = 9
            .range("A" & Rows + 5 & ":AB" & Rows + 5).font.ColorIndex = 9
            ' Only columns R to U of the final total line are shaded, covering its label and the
            ' PF and ESI figures.
            .range("R" & Rows + 5 & ":U" & Rows + 5).Interior.ColorIndex = 6

            ' Header styling comes last, so it overrides the size and colour set earlier for
            ' ranges that include row 5.
            .Range("A5:AB5").Interior.Pattern = 1
            .Range("A4:AB5").Font.Size = 10
            .Range("A1:AB5").Font.Bold = True
            .Range("A5:AB5").Interior.ColorIndex = 37
            .Range("A5:AB5").Font.ColorIndex = 11

        End With

        ''' Save file to excel

        Dim FileName As String
        ' The name matches the row-3 title, so there is one file per month and a later export for
        ' the same month replaces it.
        FileName = "SALARY SHEET For " & Format(dtMonth.Value, "MMM-yyyy")

        ' The paths have no drive letter, so they resolve from the root of the current drive. The
        ' parent folder is created before the Reports subfolder.
        If FSO.FolderExists("\EsTemp") = False Then
            FSO.CreateFolder("\EsTemp")
        End If

        If FSO.FolderExists("\EsTemp\Reports") = False Then
            FSO.CreateFolder("\EsTemp\Reports")
        End If

        ' The old file is removed so that SaveAs does not find an existing file at that path.
        If FSO.FileExists("\EsTemp\Reports\" & FileName & ".xlsx") = True Then
            ' Delete File
            FSO.DeleteFile("\EsTemp\Reports\" & FileName & ".xlsx")
        End If

        'Attach File
        '------------
        oBook.SaveAs("\EsTemp\Reports\" & FileName & ".xlsx")

        ' When SendMail is True the workbook is closed after saving and Excel is never shown;
        ' otherwise the saved workbook is left open and visible to the user.
        If SendMail = True Then
            oBook.Close("\EsTemp\Reports\" & FileName & ".xlsx")
        Else
            oExcel.Visible = True
        End If
        ' Only the .NET references are cleared here; a visible Excel keeps running for the user.
        oExcel = Nothing
        oBook = Nothing
        FSO = Nothing

        ShowHideMessage(False, "D", "")
        cmdExcel.Enabled = True

        Exit Sub

ErrPart:
        Select Case Err().Number
            ' Error 53 is the runtime's "file not found".
            Case 53
                Resume Next
            Case Else
                MsgBox(Err().Description)
                ' The reader may be Nothing if the error came before the read, or already closed
                ' if it came after the loop, so both cases are checked.
                If rsResult IsNot Nothing AndAlso Not rsResult.IsClosed Then rsResult.Close()
                ' Quitting ends the hidden Excel instance that was started for this export, so a
                ' failed run does not leave it open.
                If oExcel IsNot Nothing Then oExcel.Quit()
        End Select
    End Sub


End Class
