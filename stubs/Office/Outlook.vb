' Stand-in for Microsoft Outlook's automation server, ProgId "Outlook.Application" (a host program,
' not to be had here), with the members the program calls. Send puts the message in an outbox
' folder instead of mailing it: each message gets a folder of its own holding message.txt (To,
' Subject, the attachments' names and the body) and a copy of each attachment. The outbox is the
' folder named by OUTLOOK_OUTBOX, or else the folder "Outbox" beside the program.
Namespace Outlook
    <System.Runtime.InteropServices.ProgId("Outlook.Application")>
    Public Class Application
        ' Only mail items (ItemType 0, olMailItem) are made by the program.
        Public Function CreateItem(ItemType As Integer) As MailItem
            Return New MailItem
        End Function
    End Class

    Public Class MailItem
        Private Shared mSent As Integer
        Public Property [To] As String
        Public Property Subject As String
        Public Property Body As String
        Public ReadOnly Property Attachments As New Attachments

        Public Sub Send()
            Dim outbox = Environment.GetEnvironmentVariable("OUTLOOK_OUTBOX")
            If String.IsNullOrEmpty(outbox) Then outbox = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Outbox")
            mSent += 1
            Dim folder = Path.Combine(outbox, Now.ToString("yyyyMMdd-HHmmss-fff", CultureInfo.InvariantCulture) & "-" & mSent)
            Directory.CreateDirectory(folder)
            Dim names As New List(Of String)
            For Each a In Attachments.Files
                names.Add(a.Key)
                File.WriteAllBytes(Path.Combine(folder, a.Key), a.Value)
            Next
            File.WriteAllLines(Path.Combine(folder, "message.txt"),
                {"To: " & [To], "Subject: " & Subject, "Attachments: " & String.Join(", ", names), "", Body})
        End Sub
    End Class

    ' Outlook takes a copy of the file when it is attached.
    Public Class Attachments
        Friend ReadOnly Files As New List(Of KeyValuePair(Of String, Byte()))
        Public Sub Add(Source As String)
            Files.Add(New KeyValuePair(Of String, Byte())(Excel.LeafName(Source), File.ReadAllBytes(Source)))
        End Sub
    End Class
End Namespace
