' Exports the customer or supplier ledger shown in Grid to a new, visible Excel workbook, with the
' item quantities of each voucher listed under its line. Excel is driven through late-bound COM
' objects, so every member call is resolved at run time. The voucher rows are written first, from
' row 7 down, and the heading, column titles and totals are added afterwards, because their ranges
' depend on the last row reached. RwN is the shared cursor for the next free sheet row, and
' ItemRwN carries it past each voucher's item list. Any error jumps to EndFunc; error 53 resumes
' at the next statement, and any other error shows its description and ends the export.
Partial Public Class frmLedger
    Inherits System.Windows.Forms.Form

    Private Sub LdgrToExcelWithItems()
        Dim ExW, ExB, ExWs As Object
        Dim RwN As Int64
        Dim C As Integer = 0
        Dim ItemRwN As Int64
        Dim VDte As DateTime
        Dim VnoPr As Integer
        Dim VtypePr As String
        Dim ItemReader As System.Data.SqlClient.SqlDataReader
        On Error GoTo EndFunc
        ' Rows 1 to 5 are kept for the heading and row 6 for column titles, so the data starts at
        ' row 7.
        RwN = 7
        GenaralDataProcedures.ShowHideMessage(True, "R", "Generating Report Please wait ...... ")

        ExW = CreateObject("Excel.Application")
        ExB = ExW.Workbooks.Add
        ExWs = ExW.Sheets(1)

        With ExW
            .sheets(1).Select()
            ' The grid's last row is left out, and the loop also stops at the first row whose
            ' voucher number is empty.
            Do While C < (Grid.RowCount - 1)
                If Grid.Item("GrVouNo", C).Value = "" Then
                    Exit Do
                End If
                .Cells(RwN, 1).Value = (C + 1)
                .Cells(RwN, 2).Value = Grid.Item("GrVouNo", C).Value
                ' The leading apostrophe makes Excel store the date as the grid's text instead of
                ' converting it.
                .Cells(RwN, 3).Value = "'" & Grid.Item("GrDate", C).Value
                .Cells(RwN, 4).Value = Grid.Item("GrAccName", C).Value
                .Cells(RwN, 6).Value = Grid.Item("GrDr", C).Value
                .Cells(RwN, 7).Value = Grid.Item("GrCr", C).Value
                .Cells(RwN, 8).Value = Grid.Item("GrBalance", C).Value
                ' These hidden grid values become the voucher key for the item query.
                VnoPr = Grid.Item("GrVno", C).Value
                VtypePr = Grid.Item("GrVtype", C).Value
                VDte = Format(CDate(Grid.Item("GrVdt", C).Value), "dd-MMM-yyyy")
                ' Columns D and E are merged so the account name can use the space above the item
                ' name and quantity columns.
                .range("D" & RwN & ":" & "E" & RwN).Merge
                .range("D" & RwN).Font.Bold = True
                .range("D" & RwN).Font.ColorIndex = 9
                RwN = RwN + 1
                ' A narration takes its own row only when it is not empty; otherwise the item
                ' header follows directly.
                If Grid.Item("GrNarr", C).Value <> "" Then
                    .Cells(RwN, 4).Value = Grid.Item("GrNarr", C).Value
                    .range("D" & RwN).WrapText = True
                    .range("D" & RwN).Font.Italic = True
                    .range("D" & RwN).Font.Size = 11
                    RwN = RwN + 1
                End If
                ItemRwN = RwN + 1  'This is the row number from where item quantities will be inserted
                .range("D" & RwN & ":" & "E" & RwN).Interior.ColorIndex = 34
                .range("D" & RwN & ":" & "E" & RwN).Font.Colorindex = 10
                .range("D" & RwN & ":" & "E" & RwN).Font.Bold = True
                .Cells(RwN, 4).Value = "Item Name"
                .Cells(RwN, 5).Value = "Qty."
                ' Code Here For Item Wise SubHead Posting Where Debit/Credit Done By User
                gStrSql = "Select I.name,s2.Qty,s2.vdt,s2.vtype,s2.vno from Salepur2 s2 left join Item I on s2.Itemc = I.Code  " & _
                " where s2.vtype = '" & Replace(VtypePr, "'", "''") & "' and s2.acno = " & mCode & " and s2.vno=" & VnoPr _
                & " and s2.vdt ='" & VDte & "'"
                ' The query selects the item name and quantity of each matching Salepur2 row, and
                ' the loop below writes them from ItemRwN down. For example, a voucher at row 7
                ' with a narration at row 8 and a header at row 9 writes two items to rows 10 and
                ' 11, so the next voucher starts at row 12.
                ItemReader = gClsDA.GetRecords(gStrSql)
                While ItemReader.Read
                    .Cells(ItemRwN, 4).Value = ItemReader.Item("name").ToString
                    .Cells(ItemRwN, 5).Value = ItemReader.Item("Qty").ToString
                    ItemRwN = ItemRwN + 1
                End While
                ItemReader.Close()
                ' Code Over Here For Item Wise SubHead Posting Where Debit/Credit Done By User
                RwN = ItemRwN
                C = C + 1
            Loop

            ' For Ledger Heading And Company Address Printing In Excel
            .Range("A00001:H00001").Merge()
            .Range("A00002:H00002").Merge()
            .Range("A00003:H00003").Merge()
            .Range("A00004:H00004").Merge()
            .Range("A00005:H00005").Merge()
            .Range("A00001:A00001").HorizontalAlignment = -4108
            .Range("A00002:A00002").HorizontalAlignment = -4108
            .Range("A00003:A00003").HorizontalAlignment = -4108
            .Range("A00004:A00004").HorizontalAlignment = -4131
            .Range("A00005:A00005").HorizontalAlignment = -4131
            .Range("A1:A2").Font.Bold = True
            .range("A1:H3").font.size = 15
            .range("A5:H5").Font.Size = 13

            .Range("A1:A1").Font.ColorIndex = 9
            .range("A2:A2").Font.ColorIndex = 11
            .Range("A3:A3").Font.ColorIndex = 9
            .Range("A5:A5").Font.ColorIndex = 16

            ' After the loop ItemRwN equals RwN, the totals row, so the fonts reach the totals.
            .range("A2:A" & ItemRwN).Font.Name = "Times New Roman"
            .range("A5:H" & ItemRwN).Font.Name = "Rockwell"

            .Range("A4:H4").Font.Size = 12
            .range("A3:H3").Font.bold = True
            .range("A4:H4").Font.bold = True
            .range("A5:H5").Font.bold = True
            .Columns("D").Columnwidth = 27

            ' The company name, address and title go only in column A, where the merged cells show
            ' them across the sheet.
            .Cells(1, 1) = gCompName
            .Cells(2, 1) = gCompAddress
            ' mSlcd decides whether the title calls the ledger a customer or a supplier ledger.
            If mSlcd = "CL" Then
                .Cells(3, 1).Value = " Customer " & Me.Text
            Else
                .Cells(3, 1).Value = " Supplier " & Me.Text
            End If
            .range("A3:A3").Font.Underline = 2 'xlUnderlineStyleSingle
            .Cells(4, 1).Value = "From :  " + dtpFrom.Text + "    To :  " + dtpTo.Text
            .Cells(5, 1) = "Name :- " & mCaption
            .Columns("A:H").Select()
            .range("A6:H6").horizontalalignment = -4108
            .range("A6:H6").Font.Size = 12
            .range("A6:H6").Font.Bold = True
            .range("A6:H6").Font.ColorIndex = 11
            .range("A6:H6").Interior.Color = 11370234

            .Cells(6, 1).Value = "SrNo."
            .Cells(6, 2).Value = "Vou.No"
            .Cells(6, 3).Value = "Date"
            .Cells(6, 4).Value = "Narration"
            .Cells(6, 6).Value = "Debit"
            .Cells(6, 7).Value = "Credit"
            .Cells(6, 8).Value = "Balance"

            ' Columns E to H, the quantity and amount columns, are shown with two decimals.
            .Columns("E:H").NumberFormat = "0.00"

            ' After the loop RwN is the first free row, so the totals follow the last item list
            ' and take their values from the on-screen debit and credit labels.
            .Cells(RwN, 4).Value = "Total : "
            .Cells(RwN, 6).Value = lblDebitCL.Text
            .Cells(RwN, 7).Value = lblCreditCL.Text
            ' RwN and ItemRwN are the same row here, so only the totals row is coloured.
            .range("A" & RwN & ":" & "H" & ItemRwN).Interior.Color = 8454143
            .range("A" & RwN & ":" & "H" & ItemRwN).Font.Colorindex = 11
            .range("A" & RwN & ":" & "H" & ItemRwN).Font.Size = 12
            .range("A" & RwN & ":" & "H" & ItemRwN).Font.Bold = True
            .range("A:H").Select()
            With .Selection
                .Orientation = 0
                .AddIndent = False
                .IndentLevel = 0
                .ShrinkToFit = False
                .ReadingOrder = -5002
            End With
            ' Freezing panes with A7 selected keeps the heading and the column titles (rows 1 to
            ' 6) in view while scrolling.
            .Cells(7, 1).Select()
            ExW.ActiveWindow.freezepanes = True
            .range("A:C").entirecolumn.autofit
            .range("F:H").entirecolumn.autofit
        End With
        ' Excel is shown only after the whole sheet is built.
        ExW.Visible = True

        ExB = Nothing
        ExW = Nothing
        GenaralDataProcedures.ShowHideMessage(False, "D", "")
        Exit Sub
EndFunc:
        Select Case Err.Number
            ' Error 53 is passed over so the export goes on at the statement after the one that
            ' failed.
            Case 53
                Resume Next
        End Select
        MsgBox(Err.Description)
    End Sub
End Class
