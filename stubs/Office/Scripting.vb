' Stand-in for the Windows Script Runtime's FileSystemObject, ProgId "Scripting.FileSystemObject"
' (scrrun.dll, a COM server not to be had here), with the members the program calls. It does the
' real file work through System.IO, so a missing file raises the same "File not found" (53) that
' the callers' error handlers expect.
Namespace Scripting
    <System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        Public Function FileExists(FileSpec As String) As Boolean
            Return File.Exists(FileSpec)
        End Function
        ' A Windows path's backslashes are separators here too, as the File calls already take them.
        Public Function FolderExists(FolderSpec As String) As Boolean
            Return Directory.Exists(FolderSpec.Replace("\"c, IO.Path.DirectorySeparatorChar))
        End Function
        Public Sub CreateFolder(Path As String)
            Directory.CreateDirectory(Path.Replace("\"c, IO.Path.DirectorySeparatorChar))
        End Sub
        Public Sub CopyFile(Source As String, Destination As String, Optional OverWriteFiles As Boolean = True)
            File.Copy(Source, Destination, OverWriteFiles)
        End Sub
        Public Sub DeleteFile(FileSpec As String, Optional Force As Boolean = False)
            If Not File.Exists(FileSpec) Then Throw New FileNotFoundException("File not found", FileSpec)
            File.Delete(FileSpec)
        End Sub
        Public ReadOnly Property Drives As List(Of Drive)
            Get
                Dim list As New List(Of Drive)
                For Each d In DriveInfo.GetDrives()
                    list.Add(New Drive(d))
                Next
                Return list
            End Get
        End Property
    End Class

    Public Class Drive
        Public ReadOnly Property DriveLetter As String
        ' 0 unknown, 1 removable, 2 fixed, 3 network, 4 CD-ROM, 5 RAM disk: the DriveInfo kinds
        ' less one, with "no root directory" as unknown.
        Public ReadOnly Property DriveType As Integer
        Friend Sub New(d As DriveInfo)
            ' "C:\" gives "C"; a drive of this machine is a mount point such as "/", which stays whole.
            DriveLetter = If(d.Name Like "?:*", d.Name.Substring(0, 1), d.Name)
            DriveType = Math.Max(0, CInt(d.DriveType) - 1)
        End Sub
    End Class
End Namespace
