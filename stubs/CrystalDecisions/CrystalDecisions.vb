' Stand-in for the report engine's .NET API (a renderer, not to be had here).
' SKELETON - to be filled in.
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
    Public Class ReportObjects
        Private ReadOnly mItems As New Dictionary(Of String, ReportObject)(StringComparer.OrdinalIgnoreCase)
        Default Public ReadOnly Property Item(name As String) As ReportObject
            Get
                If Not mItems.ContainsKey(name) Then mItems(name) = New TextObject With {.Name = name}
                Return mItems(name)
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
        Private ReadOnly mItems As New Dictionary(Of String, FormulaFieldDefinition)(StringComparer.OrdinalIgnoreCase)
        Default Public ReadOnly Property Item(name As String) As FormulaFieldDefinition
            Get
                If Not mItems.ContainsKey(name) Then mItems(name) = New FormulaFieldDefinition With {.Name = name}
                Return mItems(name)
            End Get
        End Property
    End Class
    Public Class DataDefinition
        Public ReadOnly Property FormulaFields As New FormulaFieldDefinitions
    End Class
    Public Class ReportDocument
        Public Property FileName As String
        Public Property RecordSelectionFormula As String
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property DataDefinition As New DataDefinition
        Public Sub PrintToPrinter(nCopies As Integer, collated As Boolean, startPage As Integer, endPage As Integer)
        End Sub
        Public Sub ExportToDisk(formatType As CrystalDecisions.Shared.ExportFormatType, fileName As String)
        End Sub
    End Class
    Public Class ReportClass
        Inherits ReportDocument
    End Class
End Namespace
Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits UserControl
        Public Property ReportSource As Object
        Public Property ShowCloseButton As Boolean
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String
        Public Property DisplayGroupTree As Boolean
        Public Property ActiveViewIndex As Integer
        Public Sub Zoom(percent As Integer)
        End Sub
    End Class
End Namespace
