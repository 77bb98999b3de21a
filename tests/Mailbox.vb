Imports MailKit
Imports MailKit.Net.Imap
Imports MimeKit

''' <summary>
''' Seeds the local Dovecot account test/test (tools/mailserver.sh) over IMAP: an INBOX and a second
''' mailbox, Reports, each emptied first.
''' </summary>
Public Module Mailbox

    ''' <summary>
    ''' An account on local IMAP port 143, in the first five comma fields of an import line: name,
    ''' server, port, password, flag.
    ''' </summary>
    Public Const Detail As String = "test,127.0.0.1,143,test,False"

    Public Function Dsn(ByVal recipient As String, ByVal status As String) As String
        ' Builds a multipart/report bounce naming the recipient as Final-Recipient; the status
        ' goes into the subject, Status and Diagnostic-Code, so 5.1.1 gives the subject "Delivery
        ' Status Notification 5.1.1" and the diagnostic "smtp; 5.1.1 mailbox says no".
        Return "From: MAILER-DAEMON@localhost" & vbCrLf & "Subject: Delivery Status Notification " & status & vbCrLf &
            "MIME-Version: 1.0" & vbCrLf & "Content-Type: multipart/report; report-type=delivery-status; boundary=b" & vbCrLf & vbCrLf &
            "--b" & vbCrLf & "Content-Type: text/plain" & vbCrLf & vbCrLf & "Your message could not be delivered." & vbCrLf &
            "--b" & vbCrLf & "Content-Type: message/delivery-status" & vbCrLf & vbCrLf & "Reporting-MTA: dns; localhost" & vbCrLf & vbCrLf &
            "Final-Recipient: rfc822; " & recipient & vbCrLf & "Action: failed" & vbCrLf & "Status: " & status & vbCrLf &
            "Diagnostic-Code: smtp; " & status & " mailbox says no" & vbCrLf & vbCrLf & "--b--" & vbCrLf
    End Function

    Public Function Plain(ByVal from As String, ByVal subject As String, ByVal body As String) As String
        ' With no MIME headers the body is read as plain text.
        Return "From: " & from & vbCrLf & "Subject: " & subject & vbCrLf & vbCrLf & body & vbCrLf
    End Function

    ''' <summary>
    ''' In enhanced status codes 5.x is a permanent and 4.x a transient failure; AutoReply is marked
    ''' only by its "Out of Office" subject.
    ''' </summary>
    Public ReadOnly Hard As String = Dsn("gone@example.com", "5.1.1")
    Public ReadOnly Soft As String = Dsn("full@example.com", "4.2.2")
    Public ReadOnly AutoReply As String = Plain("away@example.com", "Out of Office: Re: News", "I am away this week.")
    Public ReadOnly Ordinary As String = Plain("friend@example.com", "Lunch", "See you at noon.")

    Private Function Connect() As ImapClient
        Dim client As New ImapClient
        client.Connect("127.0.0.1", 143, Security.SecureSocketOptions.None)
        client.Authenticate("test", "test")
        Return client
    End Function

    ''' <summary>Empties both mailboxes, then appends inbox's and reports' messages.</summary>
    Public Sub Seed(ByVal inbox As String(), Optional ByVal reports As String() = Nothing)
        Using client As ImapClient = Connect()
            ' Reports is created under the first personal namespace when absent, so seeding also
            ' works on a fresh mailbox.
            Dim second As IMailFolder = client.GetFolders(client.PersonalNamespaces(0)).FirstOrDefault(Function(f) f.Name = "Reports")
            If second Is Nothing Then second = client.GetFolder(client.PersonalNamespaces(0)).Create("Reports", True)
            For Each pair In {Tuple.Create(client.Inbox, inbox), Tuple.Create(second, If(reports, New String() {}))}
                pair.Item1.Open(FolderAccess.ReadWrite)
                ' Flags every message deleted without asking for the new flags back, and
                ' Close(True) expunges them before the appends.
                pair.Item1.AddFlags(pair.Item1.Search(Search.SearchQuery.All), MessageFlags.Deleted, True)
                pair.Item1.Close(True)
                For Each raw As String In pair.Item2
                    ' Each raw string is parsed by MimeKit from its ASCII bytes; a Nothing reports
                    ' list was turned into an empty array, so Reports is then just emptied.
                    pair.Item1.Append(MimeMessage.Load(New System.IO.MemoryStream(System.Text.Encoding.ASCII.GetBytes(raw))))
                Next
            Next
            client.Disconnect(True)
        End Using
    End Sub

    ''' <summary>The subjects left in a mailbox, INBOX or Reports.</summary>
    Public Function Subjects(ByVal name As String) As List(Of String)
        Using client As ImapClient = Connect()
            Dim folder As IMailFolder = client.GetFolder(name)
            folder.Open(FolderAccess.ReadOnly)
            ' Opened read-only so no flags change; Fetch from 0 to -1 covers every message, in
            ' mailbox order.
            Dim found As List(Of String) = folder.Fetch(0, -1, MessageSummaryItems.Envelope).Select(Function(m) m.Envelope.Subject).ToList()
            client.Disconnect(True)
            Return found
        End Using
    End Function
End Module
