' Stand-in for the report engine's .NET API (CrystalDecisions.CrystalReports.Engine, .Shared and
' .Windows.Forms): the engine is a renderer that can't be had here, so no .rpt file is read or
' rendered. A report keeps what the program sets on it (its file name, record selection formula,
' text objects and formula fields); the viewer shows that, ExportToDisk writes it to the file named
' (a PDF for PortableDocFormat, plain text otherwise), and PrintToPrinter does nothing: there is no
' printer here.
Namespace CrystalDecisions.Shared
    Public Enum ExportFormatType
        NoFormat = 0
        CrystalReport
        RichText
        WordForWindows
        Excel
        PortableDocFormat
    End Enum
End Namespace
Namespace CrystalDecisions.ReportSource
    ' Imported by the program (frmTrialGroupwise.3.vb) but none of its members is used.
    Friend Module Placeholder
    End Module
End Namespace
Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ReportObject
        Public Property Name As String
    End Class
    Public Class TextObject
        Inherits ReportObject
        Public Property Text As String
    End Class
    ' The report's layout is not read, so an object is made the first time the program names it.
    Public Class ReportObjects
        Friend ReadOnly Items As New Dictionary(Of String, ReportObject)(StringComparer.OrdinalIgnoreCase)
        Default Public ReadOnly Property Item(name As String) As ReportObject
            Get
                If Not Items.ContainsKey(name) Then Items(name) = New TextObject With {.Name = name}
                Return Items(name)
            End Get
        End Property
    End Class
    Public Class ReportDefinition
        Public ReadOnly Property ReportObjects As New ReportObjects
    End Class
    Public Class FormulaFieldDefinition
        Public Property Name As String
        Public Property Text As String
    End Class
    Public Class FormulaFieldDefinitions
        Friend ReadOnly Items As New Dictionary(Of String, FormulaFieldDefinition)(StringComparer.OrdinalIgnoreCase)
        Default Public ReadOnly Property Item(name As String) As FormulaFieldDefinition
            Get
                If Not Items.ContainsKey(name) Then Items(name) = New FormulaFieldDefinition With {.Name = name}
                Return Items(name)
            End Get
        End Property
    End Class
    Public Class DataDefinition
        Public ReadOnly Property FormulaFields As New FormulaFieldDefinitions
    End Class
    Public Class ReportDocument
        Private mFileName As String
        ' Setting the file name loads another report: what was set on the previous one is gone.
        Public Property FileName As String
            Get
                Return mFileName
            End Get
            Set(value As String)
                mFileName = value
                RecordSelectionFormula = ""
                ReportDefinition.ReportObjects.Items.Clear()
                DataDefinition.FormulaFields.Items.Clear()
            End Set
        End Property
        Public Property RecordSelectionFormula As String = ""
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property DataDefinition As New DataDefinition

        Public Sub PrintToPrinter(nCopies As Integer, collated As Boolean, startPageN As Integer, endPageN As Integer)
        End Sub

        Public Sub ExportToDisk(formatType As CrystalDecisions.Shared.ExportFormatType, fileName As String)
            If formatType <> CrystalDecisions.Shared.ExportFormatType.PortableDocFormat Then
                System.IO.File.WriteAllLines(fileName, Contents())
                Exit Sub
            End If
            Dim builder As New UglyToad.PdfPig.Writer.PdfDocumentBuilder()
            Dim font = builder.AddStandard14Font(UglyToad.PdfPig.Fonts.Standard14Fonts.Standard14Font.Helvetica)
            Dim page As UglyToad.PdfPig.Writer.PdfPageBuilder = Nothing
            Dim y As Double = 0
            For Each line In Contents()
                If page Is Nothing OrElse y < 40 Then
                    page = builder.AddPage(UglyToad.PdfPig.Content.PageSize.A4)
                    y = 800
                End If
                ' The standard font has no glyphs past Latin-1.
                Dim latin1 As New String(line.Select(Function(c) If(AscW(c) > 255 OrElse AscW(c) < 32, "?"c, c)).ToArray())
                If latin1 <> "" Then page.AddText(latin1, 10, New UglyToad.PdfPig.Core.PdfPoint(40, y), font)
                y -= 14
            Next
            System.IO.File.WriteAllBytes(fileName, builder.Build())
        End Sub

        ' What the viewer shows and ExportToDisk writes.
        Friend Function Contents() As List(Of String)
            Dim lines As New List(Of String) From {"Report: " & mFileName, "Record selection: " & RecordSelectionFormula}
            For Each o In ReportDefinition.ReportObjects.Items.Values
                If TypeOf o Is TextObject Then lines.Add(o.Name & ": " & DirectCast(o, TextObject).Text)
            Next
            For Each f In DataDefinition.FormulaFields.Items.Values
                lines.Add("{@" & f.Name & "}: " & f.Text)
            Next
            Return lines
        End Function
    End Class
    Public Class ReportClass
        Inherits ReportDocument
    End Class
End Namespace
Namespace CrystalDecisions.Windows.Forms
    ' Shows the report it is given as lines of text in a read-only box.
    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly mPage As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both,
            .WordWrap = False, .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 10)}
        Private mReportSource As Object

        Public Sub New()
            Controls.Add(mPage)
        End Sub

        Public Property ReportSource As Object
            Get
                Return mReportSource
            End Get
            Set(value As Object)
                mReportSource = value
                ShowReport()
            End Set
        End Property
        Public Property ShowCloseButton As Boolean
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""
        Public Property DisplayGroupTree As Boolean
        Public Property ActiveViewIndex As Integer

        Public Sub Zoom(percent As Integer)
            mPage.Font = New Font(FontFamily.GenericMonospace, 10.0F * percent / 100)
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            ShowReport()
        End Sub

        Private Sub ShowReport()
            Dim report = TryCast(mReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If report Is Nothing Then
                mPage.Text = ""
                Exit Sub
            End If
            Dim lines = report.Contents()
            If SelectionFormula <> "" Then lines.Add("Viewer selection: " & SelectionFormula)
            mPage.Lines = lines.ToArray()
        End Sub
    End Class
End Namespace
