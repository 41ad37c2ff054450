Imports System.IO

''' <summary>
''' ProjectLorneTo's own globals and helpers. The company connection and its settings (db, Connect,
''' gMachineName ...) are Belmevel's, from its DeclarationAndConnect module.
''' </summary>
Module Declarations

    Public gda As New DataAccess
    Public gHostName As String = ""
    Public gBatch As Integer = 1

    Public Function NullToString(ByVal lValue As Object) As String
        If lValue Is Nothing OrElse IsDBNull(lValue) Then Return ""
        Return lValue.ToString
    End Function

    ''' <summary>
    ''' Error log: appends lText to lFileName in the lFolder folder beside the program.
    ''' </summary>
    Public Sub CreateTextFile(ByVal lFileName As String, ByVal lText As String, ByVal lFolder As String)
        WriteLogFile(lFileName, lText, lFolder, True)
    End Sub

    ''' <summary>
    ''' Request/response log: writes lText as the whole of lFileName in the lFolder folder.
    ''' </summary>
    Public Sub WriteTextFile(ByVal lFileName As String, ByVal lText As String, ByVal lFolder As String)
        WriteLogFile(lFileName, lText, lFolder, False)
    End Sub

    ' Called from Catch blocks, so a log that cannot be written is skipped, never thrown.
    Private Sub WriteLogFile(ByVal lFileName As String, ByVal lText As String, ByVal lFolder As String, ByVal lAppend As Boolean)
        Try
            ' Names made from dates carry "/" and ":", which no file name may hold.
            For Each lChar As Char In Path.GetInvalidFileNameChars().Concat({"/"c, "\"c, ":"c})
                lFileName = lFileName.Replace(lChar, "-"c)
            Next
            Dim lPath As String = Path.Combine(Application.StartupPath, lFolder)
            Directory.CreateDirectory(lPath)
            If lAppend Then
                File.AppendAllText(Path.Combine(lPath, lFileName), lText & vbNewLine)
            Else
                File.WriteAllText(Path.Combine(lPath, lFileName), lText)
            End If
        Catch ex As Exception
        End Try
    End Sub

End Module
