' Exports the trial balance shown on this form to a new Excel workbook through late-bound
' automation. PrintAll fills grouped rows from row 7 by calling PrintNestedGroupLevel for levels
' one to six against a per-machine temporary view. It then lays out the company title block, a
' two-row Opening/Transaction/Closing header, a grand total row copied from the form's total
' labels and an optional difference row. Two check boxes decide which amount columns remain, and
' the finished sheet goes to ExcelSetting before the references are released.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Math
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Partial Public Class frmTrialGroupwise
    Inherits System.Windows.Forms.Form

    Private Sub PrintAll()
        On Error GoTo Err
        Dim vMsg As String
        Dim lTotRow As Long
        Dim lProg(2) As Double
        Dim vTotOp(2) As Double
        Dim vTotDr(2) As Double
        Dim vTotCr(2) As Double
        Dim vTotCl(2) As Double
        Dim vTotBal(2) As Double

        vMsg = "TRIAL BALANCE"
        ' Excel is created by ProgID and driven late-bound, so members such as range and cells are
        ' resolved at run time.
        exApp = CreateObject("Excel.Application")
        wBook = exApp.Workbooks.Add()
        wSheet = exApp.sheets(1)
        With wSheet
            ' Row 7 is the first data row below the six title and header rows; lxlRow is the
            ' running next row.
            lxlRow = 7
            .Rows(3).RowHeight = 18

            ' These values are reset before the group passes, so each export starts from zero
            ' amounts and the first print row.
            vAmt1 = 0
            vAmt2 = 0
            lPrintRow = 1
            ' The view name is tied to gMachineName, so each machine reads its own temporary group
            ' table.
            lTempTblName = "TempGMst" & gMachineName
            ' Levels are passed in order 1 to 6; each True result moves lxlRow down one more row,
            ' and the row reached after level 6 becomes the grand total row.
            If PrintNestedGroupLevel("V_" & lTempTblName, 1, 0) = True Then lxlRow = lxlRow + 1
            If PrintNestedGroupLevel("V_" & lTempTblName, 2, 0) = True Then lxlRow = lxlRow + 1
            If PrintNestedGroupLevel("V_" & lTempTblName, 3, 0) = True Then lxlRow = lxlRow + 1
            If PrintNestedGroupLevel("V_" & lTempTblName, 4, 0) = True Then lxlRow = lxlRow + 1
            If PrintNestedGroupLevel("V_" & lTempTblName, 5, 0) = True Then lxlRow = lxlRow + 1
            If PrintNestedGroupLevel("V_" & lTempTblName, 6, 0) = True Then lxlRow = lxlRow + 1
            lTotRow = lxlRow

            .Rows(3).RowHeight = 25
            .Rows("4:4").RowHeight = 15
            .Rows(1).RowHeight = 25
            .Rows("6:" & lxlRow).RowHeight = 15

            .range("A1:G1").Merge()
            .range("A2:G2").Merge()
            .range("A3:G3").Merge()
            .range("A4:G4").Merge()

            ' -4108, -4131 and -4152 are Excel's center, left and right alignment constants, so
            ' the title is centered, the header text left-aligned and amounts right-aligned.
            .range("A1:G3").HorizontalAlignment = -4108
            .range("A1:G" & lxlRow).VerticalAlignment = -4108

            .range("A4:G5").HorizontalAlignment = -4131

            .range("A4:G4").VerticalAlignment = -4108
            .range("A5:G6").VerticalAlignment = -4108

            .range("B5:G" & lxlRow).HorizontalAlignment = -4152

            .range("A5:G6").Interior.colorindex = 34
            .range("A5:G6").Interior.Pattern = 1
            'Grid
            .range("A5:G6").Borders(8).LineStyle = 1 ' xlcontinous
            .range("A5:G6").Borders(8).Weight = 2 ' xlthin
            .range("A5:G6").Borders(8).colorindex = -4105 ' xlAutomatic
            .range("A5:G6").Borders(9).LineStyle = 1 ' xlcontinous
            .range("A5:G6").Borders(9).Weight = 2 ' xlthin
            .range("A5:G6").Borders(9).colorindex = -4105 ' xlAutomatic

            .range("B6:G" & lxlRow).NumberFormat = "0.00"

            .cells(1, 1).Value = gCompName
            .cells(2, 1).Value = gCompAddress
            .cells(3, 1).Value = vMsg
            .cells(4, 1).Value = "As on : " & Format(dtpTo.Value, "dd-MMM-yyyy")


            .range("A1:I1").Font.Size = 14
            .range("A2:I2").Font.Size = 10
            .range("A3:I3").Font.Size = 14

            .range("A1:I5").Font.Bold = True
            .range("A1:I5").Font.Color = 128L

            .range("A3:I3").Font.Underline = True
            .range("A2:I2").Font.color = 0

            'Amount
            .range("D5:E5").Merge()
            .range("F5:G5").Merge()
            .range("B5:C5").Merge()
            .cells(5, 2).Value = "Opening"
            .range("D5:E5").HorizontalAlignment = -4108
            .range("D5:E6").Borders(7).LineStyle = 1 ' xlcontinous
            .range("D5:E6").Borders(10).LineStyle = 1 ' xlcontinous

            .cells(5, 4).Value = "Transaction"
            .range("F5:G5").HorizontalAlignment = -4108
            .range("F5:G6").Borders(7).LineStyle = 1 ' xlcontinous
            .range("F5:G6").Borders(10).LineStyle = 1 ' xlcontinous

            .cells(5, 6).Value = "Closing"
            .range("B5:C5").HorizontalAlignment = -4108
            .range("B5:C6").Borders(7).LineStyle = 1 ' xlcontinous
            .range("B5:C6").Borders(10).LineStyle = 1 ' xlcontinous
            .range("A5:B6").Borders(7).LineStyle = 1 ' xlcontinous

            .cells(6, 1).Value = "NAME"
            .cells(6, 2).Value = "DEBIT"
            .cells(6, 3).Value = "CREDIT"

            .cells(6, 4).Value = "DEBIT"
            .cells(6, 5).Value = "CREDIT"

            .cells(6, 6).Value = "DEBIT"
            .cells(6, 7).Value = "CREDIT"

            ' Column H lies outside the A:G layout and is removed.
            .Columns("H").Delete()
            .range("A5:G6").Font.Size = 10
            .range("A5:G6").Font.Bold = True
            .range("A5:G6").Font.Color = 16711680
            ' This range also covers the grand total and difference rows; the grand total pair is
            ' raised to size 9 below.
            .range("A6:G" & lxlRow + 1 & "").Font.Size = 8.0

            .Columns("A").ColumnWidth = 60
            .range("B:G").EntireColumn.AutoFit()

            ' Totals are copied as text from the form's labels rather than summed from the sheet,
            ' so the row matches what the screen shows.
            .cells(lTotRow, 1).Value = "Grand Total"
            .cells(lTotRow, 2).Value = lblTotalDr.Text
            .cells(lTotRow, 3).Value = lblTotalCr.Text
            .cells(lTotRow, 4).Value = Label20.Text
            .cells(lTotRow, 5).Value = Label19.Text
            .cells(lTotRow, 6).Value = Label22.Text
            .cells(lTotRow, 7).Value = Label21.Text
            .range("A" & lTotRow & ":G" & lTotRow + 1).Font.Bold = True
            .range("A" & lTotRow & ":G" & lTotRow + 1).Font.Size = 9

            ' From here lTotRow is the row under the grand total, which holds the difference when
            ' lblD is visible.
            lTotRow = lTotRow + 1

            If lblD.Visible = True Then
                .Cells(lTotRow, 1).Value = "Difference : "
                ' The Difference goes under Debit or Credit by whichever on-screen total label
                ' shares its difference label's Left position. Each pair is compared against its own difference label.
                If lblTotalDr.Left = lblDff.Left Then
                    .Cells(lTotRow, 2).Value = lblDff.Text
                Else
                    .Cells(lTotRow, 3).Value = lblDff.Text
                End If
                If Label20.Left = Label24.Left Then
                    .Cells(lTotRow, 4).Value = Label24.Text
                Else
                    .Cells(lTotRow, 5).Value = Label24.Text
                End If
                If Label22.Left = Label23.Left Then
                    .Cells(lTotRow, 6).Value = Label23.Text
                Else
                    .Cells(lTotRow, 7).Value = Label23.Text
                End If
                .Range("A" & lTotRow & ":G" & lTotRow).Interior.colorindex = 40
                .Range("A" & lTotRow & ":G" & lTotRow).Borders(9).LineStyle = 1 ' xlcontinous
                .Range("A" & lTotRow & ":G" & lTotRow).Borders(9).Weight = 2 ' xlthin
                .Range("A" & lTotRow & ":G" & lTotRow).Borders(9).colorindex = -4105 ' xlAutomatic

                .Range("A" & lTotRow & ":G" & lTotRow).Font.bold = True
            End If

            ' lTotRow-2 is the last group row and lTotRow-1 the grand total, so the next lines
            ' underline both and shade the total.
            .Range("A" & lTotRow & ":G" & lTotRow).Interior.Pattern = 1
            .Range("A" & lTotRow - 2 & ":G" & lTotRow - 2).Borders(9).LineStyle = 1 ' xlcontinous
            .Range("A" & lTotRow - 1 & ":G" & lTotRow - 1).Borders(9).LineStyle = 1 ' xlcontinous
            .Range("A" & lTotRow - 1 & ":G" & lTotRow - 1).Interior.colorindex = 35

            ' Deleting column B twice removes the opening pair; two more deletes of B then remove
            ' the transaction pair, which has shifted into B:C. Example: both boxes unchecked
            ' leaves A, B and C as name, closing debit and closing credit.
            If CheckBox1.Checked = False Then
                .Columns("B").Delete()
                .Columns("B").Delete()
                If CheckBox2.Checked = False Then
                    .Columns("B").Delete()
                    .Columns("B").Delete()
                End If
            End If
            ' With the opening pair kept, the transaction pair still sits in D:E, so D is deleted
            ' twice.
            If CheckBox2.Checked = False And CheckBox1.Checked = True Then
                .Columns("D").Delete()
                .Columns("D").Delete()
            End If
        End With

        ' ExcelSetting receives the sheet, book and application before the references are set to
        ' Nothing and vFromToExcel is reset.
        ExcelSetting(wSheet, wBook, "", "", True, 1, exApp)
        wSheet = Nothing
        wBook = Nothing
        exApp = Nothing
        vFromToExcel = False
        Exit Sub
Err:
        ' Only error -2147217865 is skipped, with execution resuming at the statement after the
        ' failing one; any other error is shown in a message box and ends the export.
        Select Case Err.Number
            Case -2147217865
                Resume Next
            Case Else
                MsgBox(Err.Number & " " & Err.Description)
        End Select


    End Sub

End Class
