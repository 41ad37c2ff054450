' Stand-in for Microsoft Excel's automation server, ProgId "Excel.Application" (a host program, not
' to be had here), with the members the program's late-bound Excel code calls.
' It keeps the cell values the code sets (strings turn into numbers where they read as one, a
' leading apostrophe keeps text, "" empties the cell, as Excel does), and writes a sheet's values
' tab-separated, one line per row, to the file named on SaveAs, Save or ExportAsFixedFormat.
' Workbooks.Open reads such a tab-separated file when it exists. Setting Visible to True stands
' for showing the open workbooks: each is written the same way to <name>.txt in the folder named
' by EXCEL_SHOWN_DIR, or else in the folder "ExcelShown" beside the program.
' Formatting (fonts, colours, borders, widths, alignment, page setup, merges) is taken and not
' kept; PrintOut does nothing: there is no printer here.
Namespace Excel
    <System.Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As Workbooks
        Public ReadOnly Property ActiveWindow As New Window
        Friend mSelection As Range
        Private mVisible As Boolean

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property ActiveWorkbook As Workbook
            Get
                If Workbooks.Items.Count = 0 Then Return Nothing
                ' Excel's active workbook is the one last activated, whereas this stub always
                ' takes the one opened or added last, so activating an earlier workbook does not
                ' change it here.
                Return Workbooks.Items(Workbooks.Items.Count - 1)
            End Get
        End Property
        Public ReadOnly Property Sheets(index As Object) As Worksheet
            Get
                Return ActiveWorkbook.Sheets(index)
            End Get
        End Property
        Public Property Cells(row As Object, column As Object) As Object
            Get
                Return ActiveWorkbook.ActiveSheet.Cells(row, column)
            End Get
            Set(value As Object)
                ActiveWorkbook.ActiveSheet.Cells(row, column) = value
            End Set
        End Property
        Public ReadOnly Property Range(address As Object) As Range
            Get
                Return ActiveWorkbook.ActiveSheet.Range(address)
            End Get
        End Property
        Public ReadOnly Property Columns(index As Object) As Range
            Get
                Return ActiveWorkbook.ActiveSheet.Columns(index)
            End Get
        End Property
        Public ReadOnly Property Selection As Range
            Get
                If mSelection Is Nothing Then mSelection = ActiveWorkbook.ActiveSheet.Cells(1, 1)
                Return mSelection
            End Get
        End Property
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If Not value Then Exit Property
                Dim folder = Environment.GetEnvironmentVariable("EXCEL_SHOWN_DIR")
                If String.IsNullOrEmpty(folder) Then folder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ExcelShown")
                Directory.CreateDirectory(folder)
                For Each book In Workbooks.Items
                    book.Sheets(1).WriteText(Path.Combine(folder, book.Name & ".txt"))
                Next
            End Set
        End Property
        ' Closes every workbook without saving it.
        Public Sub Quit()
            Workbooks.Items.Clear()
        End Sub
    End Class

    Public Class Workbooks
        Friend ReadOnly App As Application
        Friend ReadOnly Items As New List(Of Workbook)
        Friend NewBooks As Integer
        Friend Sub New(app As Application)
            Me.App = app
        End Sub
        Public Function Add() As Workbook
            NewBooks += 1
            Dim book As New Workbook(App, "", "Book" & NewBooks)
            Items.Add(book)
            Return book
        End Function
        Public Function Open(Filename As String) As Workbook
            Dim book As New Workbook(App, Filename, LeafName(Filename))
            ' Backslashes are separators, as File.Copy and the writes here take them.
            Dim lPath = Filename.Replace("\"c, Path.DirectorySeparatorChar)
            ' Excel raises an error when Open is given a file that does not exist, whereas this
            ' stub adds an empty workbook under that name.
            If File.Exists(lPath) Then book.Sheets(1).ReadText(lPath)
            Items.Add(book)
            Return book
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly App As Application
        Private ReadOnly mSheets As New List(Of Worksheet)
        Public ReadOnly Property FullName As String
        Public ReadOnly Property Name As String
        Public Property ActiveSheet As Worksheet

        Friend Sub New(app As Application, fullName As String, name As String)
            Me.App = app
            Me.FullName = fullName
            Me.Name = name
            mSheets.Add(New Worksheet(Me, "Sheet1"))
            ActiveSheet = mSheets(0)
        End Sub
        ' By number from 1, or by name.
        Public ReadOnly Property Sheets(index As Object) As Worksheet
            Get
                If TypeOf index Is String Then
                    ' Excel raises an error for a sheet name that no sheet has, whereas this stub
                    ' returns Nothing, so the caller fails later on the Nothing.
                    Return mSheets.Find(Function(s) String.Equals(s.Name, CStr(index), StringComparison.OrdinalIgnoreCase))
                End If
                Return mSheets(CInt(index) - 1)
            End Get
        End Property
        Public Sub Save()
            SaveAs(If(FullName <> "", FullName, Name & ".xlsx"))
        End Sub
        Public Sub SaveAs(Filename As String, Optional FileFormat As Object = Nothing)
            _FullName = Filename
            _Name = LeafName(Filename)
            ' FileFormat is ignored, unlike in Excel, and only the first sheet's values are
            ' written, whatever the file name's extension.
            mSheets(0).WriteText(Filename)
        End Sub
        Public Sub Close(Optional SaveChanges As Object = Nothing)
            ' Excel asks the user about unsaved changes when SaveChanges is left out, whereas this
            ' stub closes the workbook unsaved without asking.
            If TypeOf SaveChanges Is Boolean AndAlso CBool(SaveChanges) Then Save()
            App.Workbooks.Items.Remove(Me)
        End Sub
    End Class

    Public Class Worksheet
        Public Const MaxRows As Integer = 1048576
        Public Const MaxColumns As Integer = 16384
        Friend ReadOnly Book As Workbook
        Friend Values As New Dictionary(Of (Integer, Integer), Object)
        Public Property Name As String
        Public ReadOnly Property PageSetup As New PageSetup
        Public ReadOnly Property Shapes As New Shapes
        Public Property EnableSelection As Object

        Friend Sub New(book As Workbook, name As String)
            Me.Book = book
            Me.Name = name
        End Sub

        ' Cells(r, c) = value sets the cell's value, as Excel's default member does.
        Public Property Cells(row As Object, column As Object) As Object
            Get
                Return New Range(Me, CInt(row), CInt(column), CInt(row), CInt(column))
            End Get
            Set(value As Object)
                CType(Cells(row, column), Range).Value = value
            End Set
        End Property
        ' "A1", "A00001:H00001", "B5:C5"; "A:Z" is whole columns, "4:4" whole rows.
        Public ReadOnly Property Range(address As Object) As Range
            Get
                Dim parts = CStr(address).Split(":"c)
                Dim first = Ref(parts(0)), last = Ref(parts(parts.Length - 1))
                Dim r1 = first.Item1, c1 = first.Item2, r2 = last.Item1, c2 = last.Item2
                If r1 = 0 AndAlso r2 = 0 Then r1 = 1 : r2 = MaxRows
                If c1 = 0 AndAlso c2 = 0 Then c1 = 1 : c2 = MaxColumns
                Return New Range(Me, Math.Min(r1, r2), Math.Min(c1, c2), Math.Max(r1, r2), Math.Max(c1, c2))
            End Get
        End Property
        Public ReadOnly Property Columns(index As Object) As Range
            Get
                If TypeOf index Is String Then Return Range(index)
                Return New Range(Me, 1, CInt(index), MaxRows, CInt(index))
            End Get
        End Property
        Public ReadOnly Property Rows(index As Object) As Range
            Get
                If TypeOf index Is String Then Return Range(index)
                Return New Range(Me, CInt(index), 1, CInt(index), MaxColumns)
            End Get
        End Property

        Public Sub [Select]()
            Book.ActiveSheet = Me
        End Sub
        ''' <summary>
        ''' The body is empty, so the sheet is not protected and the password is dropped, unlike in
        ''' Excel, which then refuses edits to locked cells.
        ''' </summary>
        Public Sub Protect(Optional Password As Object = Nothing)
        End Sub
        ' Type 0 is a PDF in Excel; the values are written as text all the same.
        Public Sub ExportAsFixedFormat(Type As Object, Filename As String)
            WriteText(Filename)
        End Sub
        Public Sub PrintOut(Optional Preview As Object = Nothing)
        End Sub

        ' (row, column) of "B12"; 0 where the part is missing ("B" or "12").
        Private Shared Function Ref(text As String) As (Integer, Integer)
            Dim row = 0, column = 0
            For Each ch In text.Trim().ToUpperInvariant()
                If ch >= "A"c AndAlso ch <= "Z"c Then
                    column = column * 26 + (AscW(ch) - AscW("A"c) + 1)
                ElseIf ch >= "0"c AndAlso ch <= "9"c Then
                    row = row * 10 + (AscW(ch) - AscW("0"c))
                End If
            Next
            Return (row, column)
        End Function

        ' Moves the cells at row (or column) from on by count; with a negative count the
        ' -count rows (columns) from on are removed first.
        Friend Sub Shift(byRows As Boolean, from As Integer, count As Integer)
            Dim moved As New Dictionary(Of (Integer, Integer), Object)
            For Each cell In Values
                Dim r = cell.Key.Item1, c = cell.Key.Item2
                Dim at = If(byRows, r, c)
                If count < 0 AndAlso at >= from AndAlso at < from - count Then Continue For
                If at >= from Then
                    If byRows Then r += count Else c += count
                End If
                moved((r, c)) = cell.Value
            Next
            Values = moved
        End Sub

        Friend Sub WriteText(fileName As String)
            Dim lastRow = 0
            For Each key In Values.Keys
                lastRow = Math.Max(lastRow, key.Item1)
            Next
            Dim lines As New List(Of String)
            For r = 1 To lastRow
                Dim lastColumn = 0
                For Each key In Values.Keys
                    If key.Item1 = r Then lastColumn = Math.Max(lastColumn, key.Item2)
                Next
                Dim fields As New List(Of String)
                For c = 1 To lastColumn
                    Dim v As Object = Nothing
                    Values.TryGetValue((r, c), v)
                    fields.Add(ShownText(v))
                Next
                lines.Add(String.Join(vbTab, fields))
            Next
            File.WriteAllLines(fileName, lines)
        End Sub

        Friend Sub ReadText(fileName As String)
            Dim lines = File.ReadAllLines(fileName)
            For r = 1 To lines.Length
                Dim fields = lines(r - 1).Split(CChar(vbTab))
                For c = 1 To fields.Length
                    CType(Cells(r, c), Range).Value = fields(c - 1)
                Next
            Next
        End Sub

        Private Shared Function ShownText(v As Object) As String
            If v Is Nothing Then Return ""
            If TypeOf v Is Double Then Return CDbl(v).ToString(CultureInfo.InvariantCulture)
            If TypeOf v Is Date Then Return CDate(v).ToString("dd-MMM-yyyy", CultureInfo.InvariantCulture)
            If TypeOf v Is Boolean Then Return If(CBool(v), "TRUE", "FALSE")
            Return v.ToString().Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " ")
        End Function
    End Class

    Public Class Range
        Private ReadOnly mSheet As Worksheet
        Private ReadOnly r1, c1, r2, c2 As Integer
        Public ReadOnly Property Font As New Font
        Public ReadOnly Property Interior As New Interior
        Public Property HorizontalAlignment As Object
        Public Property VerticalAlignment As Object
        Public Property NumberFormat As Object
        Public Property ColumnWidth As Object
        Public Property RowHeight As Object
        Public Property WrapText As Object
        Public Property Orientation As Object
        Public Property AddIndent As Object
        Public Property IndentLevel As Object
        Public Property ShrinkToFit As Object
        Public Property ReadingOrder As Object

        Friend Sub New(sheet As Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            mSheet = sheet
            Me.r1 = r1 : Me.c1 = c1 : Me.r2 = r2 : Me.c2 = c2
        End Sub

        ' The value of the range's first cell; setting it sets every cell of the range.
        Public Property Value As Object
            Get
                ' Excel returns a two-dimensional array for a range of several cells, whereas this
                ' stub returns only the top left cell's value.
                Dim v As Object = Nothing
                mSheet.Values.TryGetValue((r1, c1), v)
                Return v
            End Get
            Set(value As Object)
                Dim stored = CellValue(value)
                For r = r1 To r2
                    For c = c1 To c2
                        If stored Is Nothing Then mSheet.Values.Remove((r, c)) Else mSheet.Values((r, c)) = stored
                    Next
                Next
            End Set
        End Property
        Public ReadOnly Property Borders(index As Object) As Border
            Get
                ' Each call returns a new Border, so a line style or weight set on it is lost at
                ' once, unlike in Excel.
                Return New Border
            End Get
        End Property
        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(mSheet, 1, c1, Worksheet.MaxRows, c2)
            End Get
        End Property

        ''' <summary>
        ''' The body is empty, so column widths and row heights stay as they were, unlike in Excel,
        ''' which sizes them to their contents.
        ''' </summary>
        Public Sub AutoFit()
        End Sub
        ' Excel keeps only the top left value of merged cells.
        Public Sub Merge()
            Dim keep = Value
            Value = Nothing
            If keep IsNot Nothing Then mSheet.Values((r1, c1)) = keep
        End Sub
        Public Sub [Select]()
            mSheet.Book.ActiveSheet = mSheet
            mSheet.Book.App.mSelection = Me
        End Sub
        ' Whole rows shift the rows below up, anything else the columns to the right left.
        Public Sub Delete()
            If c1 = 1 AndAlso c2 = Worksheet.MaxColumns Then mSheet.Shift(True, r1, -(r2 - r1 + 1)) Else mSheet.Shift(False, c1, -(c2 - c1 + 1))
        End Sub
        ' Whole rows shift the rows from here down, anything else the columns from here right.
        Public Sub Insert()
            If c1 = 1 AndAlso c2 = Worksheet.MaxColumns Then mSheet.Shift(True, r1, r2 - r1 + 1) Else mSheet.Shift(False, c1, c2 - c1 + 1)
        End Sub

        ' What Excel stores for a value put into a cell.
        Private Shared Function CellValue(value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            If TypeOf value Is String Then
                Dim text = CStr(value), number As Double
                If text = "" Then Return Nothing
                If text.StartsWith("'") Then Return text.Substring(1)
                ' Excel reads number and date text by the user's locale and turns dates into date
                ' values, whereas this stub reads only invariant-culture numbers, so "01/02/2024"
                ' stays text.
                If Double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, number) Then Return number
                Return text
            End If
            If TypeOf value Is Boolean OrElse TypeOf value Is Date Then Return value
            If IsNumeric(value) Then Return CDbl(value)
            Return value.ToString()
        End Function
    End Class

    Public Class Font
        Public Property Bold As Object
        Public Property Italic As Object
        Public Property Size As Object
        Public Property Color As Object
        Public Property ColorIndex As Object
        Public Property Name As Object
        Public Property Underline As Object
    End Class
    Public Class Interior
        Public Property Color As Object
        Public Property ColorIndex As Object
        Public Property Pattern As Object
    End Class
    Public Class Border
        Public Property LineStyle As Object
        Public Property Weight As Object
        Public Property ColorIndex As Object
    End Class
    Public Class PageSetup
        Public Property LeftMargin As Object
        Public Property RightMargin As Object
        Public Property TopMargin As Object
        Public Property BottomMargin As Object
        Public Property CenterHorizontally As Object
        Public Property PaperSize As Object
        Public Property Orientation As Object
    End Class
    Public Class Window
        Public Property FreezePanes As Object
    End Class

    Public Class Shapes
        Friend ReadOnly Items As New List(Of Shape)
        Public Function AddPicture(Filename As String, LinkToFile As Microsoft.Office.Core.MsoTriState, SaveWithDocument As Microsoft.Office.Core.MsoTriState,
                                   Left As Single, Top As Single, Width As Single, Height As Single) As Shape
            Dim picture As New Shape With {.Name = "Picture " & (Items.Count + 1), .Left = Left, .Top = Top, .Width = Width, .Height = Height}
            Items.Add(picture)
            Return picture
        End Function
    End Class
    Public Class Shape
        Public Property Name As String
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
    End Class

    Friend Module FileNames
        ' The file name after the last \ or /: the program's paths use backslashes, which are no
        ' separators to Path.GetFileName here.
        Friend Function LeafName(fileName As String) As String
            Return fileName.Substring(fileName.LastIndexOfAny({"\"c, "/"c}) + 1)
        End Function
    End Module
End Namespace
