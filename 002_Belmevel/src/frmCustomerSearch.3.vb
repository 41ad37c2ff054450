' Exports the rows saved for this machine and form in a temporary report table to a new Excel
' workbook, driven through late-bound COM. The query's rows go to the sheet from row 5 down.
' Headings, fonts, widths and alignment are applied after the loop, and then Excel is shown to the
' user. The export button stays disabled while the export runs. On an error, the handler closes
' the reader, hides the progress message, shows the error text and enables the button again.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Data
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports Microsoft.Win32

Partial Public Class frmCustomerSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the customer sheet with eleven columns (serial, code, name, area, contact person,
    ''' numbers, type, user, two dates, email), without any address column.
    ''' </summary>
    Private Sub ExcelWithoutAddress()


        On Error GoTo ErrHandler
        ' The serial number counts from 1 on its own, while the sheet row counts from 5.
        Dim lSrNo As Integer = 1
        Dim lRow As Integer
        Dim oexcel1, obook1, osheet1
        Dim rssearch As SqlClient.SqlDataReader
        Dim lMobiles As String
        BtnExportToExcel.Enabled = False
        ' Only rows tagged with this machine (machine name followed by sysip) and with this form's
        ' name are read, sorted by intfield2.
        gStrSql = "Select * from tempreporttable" & _
        " where tempreporttable.sysmark='" & gMachineName & sysip & "'and tempreporttable.repmark='" & Me.Name & "'" & _
        " order by intfield2 "
        rssearch = gClsDA.GetRecords(gStrSql)
        Call ShowHideMessage(True, "R", "Generating Report Please wait ...... ")

        ' Rows 1 to 3 are styled as a title block and row 4 gets the headings, so data starts on
        ' row 5.
        lRow = 5
        oexcel1 = CreateObject("Excel.Application")
        obook1 = oexcel1.Workbooks.Add
        osheet1 = oexcel1.Sheets(1)
        With oexcel1
            While rssearch.Read
                .Cells(lRow, 1).value = lSrNo
                .Cells(lRow, 2).value = rssearch.Item("intfield1").ToString
                .Cells(lRow, 3).value = rssearch.Item("strfield1").ToString
                .Cells(lRow, 4).value = rssearch.Item("strfield17").ToString

                ' strfield12 and strfield18 are joined with " ; " only when strfield18 is not
                ' empty.
                If rssearch.Item("Strfield18").ToString <> "" Then
                    .Cells(lRow, 5).Value = rssearch.Item("strfield12").ToString & " ; " & rssearch.Item("strfield18").ToString
                Else
                    .Cells(lRow, 5).Value = rssearch.Item("strfield12").ToString
                End If
                ' strfield13 = "111", strfield14 empty, strfield10 = "222" and strfield11 = "333"
                ' give "(M) : 111 (R) : 222; 333" in column 6.
                If rssearch.Item("Strfield14").ToString <> "" Then
                    lMobiles = "(M) : " & rssearch.Item("strfield13").ToString & "; " & rssearch.Item("strfield14").ToString
                Else
                    lMobiles = "(M) : " & rssearch.Item("strfield13").ToString
                End If
                If rssearch.Item("Strfield11").ToString <> "" Then
                    .Cells(lRow, 6).Value = lMobiles & " (R) : " & rssearch.Item("strfield10").ToString & "; " & rssearch.Item("strfield11").ToString
                Else
                    .Cells(lRow, 6).Value = lMobiles & " (R) : " & rssearch.Item("strfield10").ToString
                End If
                .Cells(lRow, 7).value = rssearch.Item("strfield15").ToString
                ' The user column is filled only when strfield8 is exactly "Y".
                .Cells(lRow, 8).value = IIf(rssearch.Item("strfield8").ToString = "Y", rssearch.Item("strfield16").ToString, "")
                ' The leading apostrophe makes Excel keep the formatted date as text instead of
                ' converting it.
                .Cells(lRow, 9).value = "'" & Format(rssearch.Item("dtfield1"), "dd-MMM-yyyy")
                .Cells(lRow, 10).value = "'" & Format(rssearch.Item("dtfield2"), "dd-MMM-yyyy")
                .Cells(lRow, 11).value = rssearch.Item("strfield19")
                ' A row whose strfield6 is "*" gets a different font colour across columns A to Z.
                If rssearch.Item("Strfield6").ToString = "*" Then
                    .Range("A" & lRow & ":Z" & lRow & "").font.color = &HFF&
                End If
                lRow = lRow + 1
                lSrNo = lSrNo + 1
            End While
            rssearch.Close()

            .Columns("A").ColumnWidth = 5
            .Columns("B").ColumnWidth = 10
            .Columns("C").ColumnWidth = 30
            .Columns("D").ColumnWidth = 20
            .Columns("E").ColumnWidth = 30
            .Columns("F").ColumnWidth = 50
            .Columns("G").ColumnWidth = 8
            .Columns("H").ColumnWidth = 6
            .Columns("I").ColumnWidth = 15
            .Columns("J").ColumnWidth = 15
            .Columns("K").ColumnWidth = 15


            .Columns("A:M").Select()
            .Range("A1:Z3").Font.Size = 12
            .Range("A1:Z3").Font.Bold = True
            .Range("A1:Z3").Font.Color = 128&
            .Cells(4, 1).Value = "Sr.No."
            .Cells(4, 2).Value = "Reg.Code"
            .Cells(4, 3).Value = "Name"
            .Cells(4, 4).Value = "Area"
            .Cells(4, 5).Value = "Contact Person"
            .Cells(4, 6).Value = "Contact No."
            .Cells(4, 7).Value = "Type"
            .Cells(4, 8).Value = "User"
            .Cells(4, 9).Value = "Reg.Date"
            .Cells(4, 10).Value = "Amc Date"
            .Cells(4, 11).Value = "Email"
            .Range("A4:Z4").Font.Size = 10
            .Range("A4:Z4").Font.Bold = True
            .Range("A4:Z4").Font.UnderLine = True
            ' Centring covers only rows 4 to 20000 in columns A:B and H:J.
            .Range("A4:B20000").horizontalalignment = -4108
            .Range("H4:J20000").horizontalalignment = -4108
            .Columns("M:M").Select()

            .Cells(5, 1).Select()
            ' Autofit runs after the fixed widths, so the final widths follow the cell contents.
            .Range("A:Z").entirecolumn.autofit()
        End With

        ' Excel is left open and visible for the user, and only the local references are cleared.
        oexcel1.Visible = True
        oexcel1 = Nothing
        obook1 = Nothing
        oexcel1 = Nothing
        Call ShowHideMessage(False, "D", "")
        Exit Sub
ErrHandler:
        ' Error 53 resumes at the statement after the one that failed, and any other error ends
        ' the export.
        Select Case Err.Number
            Case 53
                Resume Next

        End Select
        ' The reader may never have been opened, or may already be closed, so it is closed only
        ' when it still exists and is open.
        If Not rssearch Is Nothing AndAlso Not rssearch.IsClosed Then rssearch.Close()
        Call ShowHideMessage(False, "D", "")
        MsgBox(Err.Description)
        BtnExportToExcel.Enabled = True
    End Sub


End Class
