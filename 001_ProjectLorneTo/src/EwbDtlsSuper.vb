''' <summary>
''' Holds eight String properties; Distance and TransDocDt stay strings, so nothing here parses or
''' checks numbers or dates.
''' </summary>
Public Class EwbDtlsSuper
    Public Property TransId As String
    Public Property TransName As String
    Public Property Distance As String
    Public Property TransDocNo As String
    Public Property TransDocDt As String
    Public Property VehNo As String
    Public Property VehType As String
    Public Property TransMode As String
End Class
