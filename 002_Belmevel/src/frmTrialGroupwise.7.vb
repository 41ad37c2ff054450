' Exports the trial balance grid on this form to a new Excel workbook. It copies the grid rows and
' the on-screen totals into a sheet and adds a difference or balance row. It then builds the title
' block and a two-level column heading, and drops the opening or transaction column pairs
' according to the two check boxes. Row positions are tracked in the shared field irow. The Excel
' objects live in the form fields exApp, wBook and wSheet, and vFromToExcel is cleared when the
' export ends.
Imports VB = Microsoft.VisualBasic
Imports Newtonsoft.Json.Linq
Imports System.Data.SqlClient
Imports Belmevel.DBGateway
Imports Belmevel.CommonFunctions
Imports Belmevel.GlobalFun
Partial Public Class frmTrialGroupwise
    Inherits System.Windows.Forms.Form

    Private Sub Pro_PrintInExcel()
        Dim vTitle As String = "TRIAL BALANCE"
        Dim i As Integer
        Dim vSN As Integer

        exApp = CreateObject("Excel.Application")
        wBook = exApp.Workbooks.Add
        wSheet = exApp.sheets(1)
        With wSheet

            ' When the grid is empty this default stays, so the difference row and formatting
            ' ranges start at row 8.
            irow = 8


            ' Data rows are written only when the first grid row has a name; they start at row 7,
            ' just under the headings in row 6.
            If Grid.Item(1, 0).Value <> "" Then
                irow = 7
                .Rows(3).RowHeight = 18

                vAmt1 = 0
                vAmt2 = 0

                vSN = 1
                For i = 0 To Grid.Rows.Count - 1
                    ' The grid may hold trailing blank rows, so copying stops at the first row
                    ' whose name column is empty.
                    If Grid.Item(1, i).Value = "" Then Exit For
                    ' A "G" in grid column 11 marks a group row, which is set in bold across A to
                    ' I.
                    If Grid.Item(11, i).Value = "G" Then
                        .range("A" & irow & ":I" & irow).Font.Bold = True
                    End If
                    .cells(irow, 1).Value = vSN
                    .cells(irow, 2).Value = Grid.Item(0, i).Value
                    .cells(irow, 3).Value = Grid.Item(1, i).Value
                    .cells(irow, 4).Value = Grid.Item(2, i).Value
                    .cells(irow, 5).Value = Grid.Item(3, i).Value
                    .cells(irow, 6).Value = Grid.Item(4, i).Value
                    .cells(irow, 7).Value = Grid.Item(5, i).Value
                    .cells(irow, 8).Value = Grid.Item(6, i).Value
                    .cells(irow, 9).Value = Grid.Item(7, i).Value
                    irow = irow + 1
                    vSN = vSN + 1
                Next

                ' Totals are copied from the on-screen labels rather than summed from the copied
                ' rows.
                .cells(irow, 3).Value = "Total : "

                .cells(irow, 4).Value = lblTotalDr.Text
                .cells(irow, 5).Value = lblTotalCr.Text

                .cells(irow, 6).Value = Label20.Text
                .cells(irow, 7).Value = Label19.Text
                .cells(irow, 8).Value = Label22.Text
                .cells(irow, 9).Value = Label21.Text


                ' Border indexes 8 and 9 are Excel's top and bottom edges, and colour index -4105
                ' is automatic.
                .range("A" & irow & ":I" & irow).Interior.colorindex = 35
                .range("A" & irow & ":I" & irow).Interior.Pattern = 1
                .range("C" & irow & ":I" & irow).Font.Bold = True
                .range("A" & irow & ":I" & irow).Borders(8).LineStyle = 1
                .range("A" & irow & ":I" & irow).Borders(8).Weight = 2
                .range("A" & irow & ":I" & irow).Borders(8).colorindex = -4105
                .range("A" & irow & ":I" & irow).Borders(9).LineStyle = 1
                .range("A" & irow & ":I" & irow).Borders(9).Weight = 2
                .range("A" & irow & ":I" & irow).Borders(9).colorindex = -4105
                irow = irow + 1
            End If

            ' At level 0 the gap between debit and credit is labelled as a difference; inside a
            ' group it is labelled as a balance.
            If lblDff.Visible = True Then
                If lLvlIndex = 0 Then
                    .cells(irow, 3).Value = "Difference : "
                Else
                    .Rows("5:5").RowHeight = 25
                    .cells(irow, 3).Value = "Balance : "
                End If

                ' The value goes under closing debit when the label is aligned with the debit
                ' total, and under closing credit otherwise.
                If lblTotalDr.Left = lblDff.Left Then
                    .cells(irow, 8).Value = lblDff.Text
                Else
                    .cells(irow, 9).Value = lblDff.Text
                End If


                .range("A" & irow & ":I" & irow).Interior.colorindex = 40
                .range("A" & irow & ":I" & irow).Interior.Pattern = 1
                .range("A" & irow & ":I" & irow).Borders(9).LineStyle = 1
                .range("A" & irow & ":I" & irow).Borders(9).Weight = 2
                .range("A" & irow & ":I" & irow).Borders(9).colorindex = -4105
                .range("A" & irow & ":I" & irow).Font.Bold = True
            End If


            .Columns("A").ColumnWidth = 7
            .Columns("B").ColumnWidth = 10
            .Columns("C").ColumnWidth = 35
            .Columns("D").ColumnWidth = 17
            .Columns("E").ColumnWidth = 17
            .Columns("F").ColumnWidth = 17
            .Columns("G").ColumnWidth = 17
            .Columns("H").ColumnWidth = 17
            .Columns("I").ColumnWidth = 17

            .Rows(3).RowHeight = 25
            .Rows("4:4").RowHeight = 15
            .Rows(1).RowHeight = 25
            .Rows("6:" & irow).RowHeight = 15


            .range("A1:I1").Merge
            .range("A2:I2").Merge
            .range("A3:I3").Merge
            .range("A4:I4").Merge
            .range("A5:I5").Merge


            .range("A1:I3").HorizontalAlignment = -4108
            .range("A1:I" & irow).VerticalAlignment = -4108
            .range("A1:A" & irow).HorizontalAlignment = -4108

            .range("A4:I5").HorizontalAlignment = -4131
            .range("A4:I4").VerticalAlignment = -4108

            .range("A6:I6").VerticalAlignment = -4108
            .range("D6:I" & irow).HorizontalAlignment = -4152


            .range("A6:I6").Interior.colorindex = 34
            .range("A6:I6").Interior.Pattern = 1
            .range("A6:I6").Borders(8).LineStyle = 1
            .range("A6:I6").Borders(8).Weight = 2
            .range("A6:I6").Borders(8).colorindex = -4105
            .range("A6:I6").Borders(9).LineStyle = 1
            .range("A6:I6").Borders(9).Weight = 2
            .range("A6:I6").Borders(9).colorindex = -4105


            .cells(1, 1).Value = gCompName
            .cells(2, 1).Value = gCompAddress
            .cells(3, 1).Value = vTitle
            .cells(4, 1).Value = "As on : " & Format(dtpTo.Value, "dd-MMM-yyyy")

            ' lLvlIndex is the drill-down depth, and the group name for the current level is held
            ' one slot lower in lUnderGroup.
            If lLvlIndex > 0 Then
                .cells(5, 1).Value = "GROUP : " & lUnderGroup(lLvlIndex - 1)
            Else
                .cells(5, 1).Value = ""
            End If


            .range("A1:I1").Font.Size = 14
            .range("A2:I2").Font.Size = 10
            .range("A3:I3").Font.Size = 16

            .range("A1:I5").Font.Bold = True
            .range("A1:I5").Font.Color = 128L
            .range("A3:I3").Font.Underline = True

            .range("A2:I2").Font.color = 0


            .cells(6, 1).Value = "SR.No."
            .cells(6, 2).Value = "CODE"
            .cells(6, 3).Value = "NAME"

            .cells(6, 4).Value = "DEBIT"
            .cells(6, 5).Value = "CREDIT"
            .cells(6, 6).Value = "DEBIT"
            .cells(6, 7).Value = "CREDIT"
            .cells(6, 8).Value = "DEBIT"
            .cells(6, 9).Value = "CREDIT"


            .range("A6:I6").Font.Size = 10
            .range("A6:I6").Font.Bold = True
            .range("A6:I6").Font.Color = 16711680
            ' Ending at irow + 1 also covers the difference row when one was written.
            .range("A6:I" & irow + 1).Font.Size = 8


            ' Inserting here moves the DEBIT/CREDIT headings to row 7 and every data row down one.
            ' The new row 6 takes the OPENING, TRANSACTION and CLOSING headings, each merged over
            ' its pair.
            .Rows("6").Insert

            .range("A6:I6").Font.Size = 9
            .range("A6:I6").Font.Bold = True
            .range("A6:I6").Font.Color = Color.Black.ToArgb

            .range("D6:E6").Merge
            .range("F6:G6").Merge
            .range("H6:I6").Merge

            .cells(6, 4).Value = "OPENING"
            .cells(6, 6).Value = "TRANSACTION"
            .cells(6, 8).Value = "CLOSING"

            ' Border indexes 10 and 7 are the right and left edges, which box in the merged group
            ' headings.
            .range("D6:I6").Borders(10).LineStyle = 1
            .range("D6:I6").Borders(8).LineStyle = 1
            .range("D6:I6").Borders(7).LineStyle = 1

            .range("A6:I6").HorizontalAlignment = -4108

            ' Each delete shifts later columns left, so deleting D twice removes the opening pair.
            ' Deleting it twice more removes the transaction pair. With both boxes unchecked, only
            ' the closing pair is left, in D and E.
            If Me.CheckBox1.Checked = False Then
                .Columns("D").Delete
                .Columns("D").Delete
                If Me.CheckBox2.Checked = False Then
                    .Columns("D").Delete
                    .Columns("D").Delete
                End If
            End If

            ' With the opening pair kept, the transaction pair sits in F and G, so F is deleted
            ' twice.
            If Me.CheckBox2.Checked = False And Me.CheckBox1.Checked = True Then
                .Columns("F").Delete
                .Columns("F").Delete
            End If
        End With


        ' Excel is left open for the user, and the form drops its references to the workbook and
        ' application.
        exApp.Visible = True
        wBook = Nothing
        exApp = Nothing

        vFromToExcel = False
    End Sub

End Class
