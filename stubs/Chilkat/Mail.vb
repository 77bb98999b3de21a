' Stand-in for the Chilkat mail components, which no registry here serves: only the members that
' BounceDetector calls. POP3 and IMAP are handed on to MailKit; as with the library it replaces, a
' server certificate need not verify. UnlockComponent unlocks nothing and returns False, and no
' member looks at it. Timeouts are in seconds. A failed call returns False or Nothing and says why
' in LastErrorText.
Imports MailKit
Imports MailKit.Net.Imap
Imports MailKit.Net.Pop3
Imports MailKit.Net.Proxy
Imports MailKit.Security
Imports MimeKit

Namespace Chilkat

    Public Class StringArray
        Implements IDisposable
        Private ReadOnly items As New List(Of String)
        Public Sub Append(ByVal value As String)
            items.Add(value)
        End Sub
        Public Sub Clear()
            items.Clear()
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return items.Count
            End Get
        End Property
        Public Function GetString(ByVal index As Integer) As String
            Return items(index)
        End Function
        Public Sub Dispose() Implements IDisposable.Dispose
            items.Clear()
        End Sub
    End Class

    Public Class Email
        Friend ReadOnly Message As MimeMessage
        Friend Uidl As String
        Friend Uid As UniqueId
        Friend Sub New(ByVal message As MimeMessage)
            Me.Message = message
        End Sub
        Public ReadOnly Property Subject As String
            Get
                Return If(Message.Subject, "")
            End Get
        End Property
        Public ReadOnly Property FromAddress As String
            Get
                Dim sender = Message.From.Mailboxes.FirstOrDefault()
                Return If(sender Is Nothing, "", sender.Address)
            End Get
        End Property
    End Class

    Public Class EmailBundle
        Friend ReadOnly Emails As New List(Of Email)
        Public ReadOnly Property MessageCount As Integer
            Get
                Return Emails.Count
            End Get
        End Property
        Public Function GetEmail(ByVal index As Integer) As Email
            Return Emails(index)
        End Function
    End Class

    Public Class Mailboxes
        Friend ReadOnly Folders As New List(Of IMailFolder)
        Public ReadOnly Property Count As Integer
            Get
                Return Folders.Count
            End Get
        End Property
        Public Function GetName(ByVal index As Integer) As String
            Return Folders(index).FullName
        End Function
        Public Function IsSelectable(ByVal index As Integer) As Boolean
            Return (Folders(index).Attributes And (FolderAttributes.NoSelect Or FolderAttributes.NonExistent)) = 0
        End Function
    End Class

    Public Class PercentDoneEventArgs
        Inherits EventArgs
        Public Property PercentDone As Integer
        Public Property Abort As Boolean
    End Class

    Public Class MailPercentDoneEventArgs
        Inherits EventArgs
        Public Property PercentDone As Integer
    End Class

    ''' <summary>What the POP3 and IMAP components share.</summary>
    Public MustInherit Class MailComponent
        Public Property ConnectTimeout As Integer
        Public Property ReadTimeout As Integer
        Public Property EnableEvents As Boolean
        Public Property LastErrorText As String = ""

        Public Function UnlockComponent(ByVal unlockCode As String) As Boolean
            Return False
        End Function

        Protected Function Fail(ByVal ex As Exception) As Boolean
            LastErrorText = ex.Message
            Return False
        End Function

        ''' <summary>Connects without verifying the server's certificate.</summary>
        Protected Sub Open(ByVal service As MailService, ByVal host As String, ByVal port As Integer, ByVal ssl As Boolean)
            service.ServerCertificateValidationCallback = Function(s, c, ch, e) True
            If ConnectTimeout > 0 Then service.Timeout = ConnectTimeout * 1000
            service.Connect(host, port, If(ssl, SecureSocketOptions.SslOnConnect, SecureSocketOptions.None))
            If ReadTimeout > 0 Then service.Timeout = ReadTimeout * 1000
        End Sub
    End Class

    ''' <summary>POP3 over MailKit. The session opened by VerifyPopConnection or the first call
    ''' stays open until Pop3EndSession, which also commits the deletions marked in it.</summary>
    Public Class MailMan
        Inherits MailComponent
        Implements IDisposable
        Private client As Pop3Client
        Private uids As IList(Of String)
        Public Event OnReadPercentDone(ByVal sender As Object, ByVal args As MailPercentDoneEventArgs)
        Public Property MailHost As String
        Public Property MailPort As Integer = 110
        Public Property PopSsl As Boolean
        Public Property PopUsername As String
        Public Property PopPassword As String
        Public Property HttpProxyHostname As String
        Public Property HttpProxyPort As Integer
        ''' <summary>
        ''' HttpProxyAuthMethod is kept but never read here: when a user name is set, the
        ''' credentials go to the proxy whatever this holds. Chilkat uses it to choose the proxy
        ''' authentication method, such as Basic or NTLM.
        ''' </summary>
        Public Property HttpProxyAuthMethod As String
        Public Property HttpProxyUsername As String
        Public Property HttpProxyPassword As String

        Private Sub OpenSession()
            Pop3EndSession()
            If client IsNot Nothing Then client.Dispose()
            client = New Pop3Client()
            If Not String.IsNullOrEmpty(HttpProxyHostname) Then
                client.ProxyClient = If(String.IsNullOrEmpty(HttpProxyUsername),
                    New HttpProxyClient(HttpProxyHostname, HttpProxyPort),
                    New HttpProxyClient(HttpProxyHostname, HttpProxyPort, New System.Net.NetworkCredential(HttpProxyUsername, HttpProxyPassword)))
            End If
            Open(client, MailHost, MailPort, PopSsl)
        End Sub

        Private Function Session() As Pop3Client
            If client Is Nothing OrElse Not client.IsConnected Then OpenSession()
            If Not client.IsAuthenticated Then client.Authenticate(PopUsername, PopPassword)
            Return client
        End Function

        Public Function VerifyPopConnection() As Boolean
            Try
                OpenSession()
                Return True
            Catch ex As Exception
                Return Fail(ex)
            End Try
        End Function

        Public Function VerifyPopLogin() As Boolean
            Try
                Session()
                Return True
            Catch ex As Exception
                Return Fail(ex)
            End Try
        End Function

        Public Function GetMailboxCount() As Integer
            Try
                Return Session().Count
            Catch ex As Exception
                Fail(ex)
                Return 0
            End Try
        End Function

        Public Function GetUidls() As StringArray
            Try
                uids = Session().GetMessageUids()
                Dim result As New StringArray
                For Each uid In uids
                    result.Append(uid)
                Next
                Return result
            Catch ex As Exception
                Fail(ex)
                Return Nothing
            End Try
        End Function

        ''' <summary>Whole messages for the given UIDLs; OnReadPercentDone follows the reading.</summary>
        Public Function FetchMultiple(ByVal uidls As StringArray) As EmailBundle
            Try
                If uids Is Nothing Then GetUidls()
                Dim bundle As New EmailBundle
                For i As Integer = 0 To uidls.Count - 1
                    Dim email As New Email(Session().GetMessage(uids.IndexOf(uidls.GetString(i))))
                    email.Uidl = uidls.GetString(i)
                    bundle.Emails.Add(email)
                    If EnableEvents Then RaiseEvent OnReadPercentDone(Me, New MailPercentDoneEventArgs With {.PercentDone = (i + 1) * 100 \ uidls.Count})
                Next
                Return bundle
            Catch ex As Exception
                Fail(ex)
                Return Nothing
            End Try
        End Function

        ''' <summary>Headers of every message; no body lines are read.</summary>
        Public Function GetAllHeaders(ByVal numBodyLines As Integer) As EmailBundle
            Try
                Dim pop = Session()
                Dim bundle As New EmailBundle
                For i As Integer = 0 To pop.Count - 1
                    bundle.Emails.Add(New Email(New MimeMessage(pop.GetMessageHeaders(i))))
                Next
                Return bundle
            Catch ex As Exception
                Fail(ex)
                Return Nothing
            End Try
        End Function

        ''' <summary>Marks the message for deletion in the open session.</summary>
        Public Function DeleteEmail(ByVal email As Email) As Boolean
            Try
                If uids Is Nothing Then GetUidls()
                Session().DeleteMessage(uids.IndexOf(email.Uidl))
                Return True
            Catch ex As Exception
                Return Fail(ex)
            End Try
        End Function

        Public Function Pop3EndSession() As Boolean
            Try
                If client IsNot Nothing AndAlso client.IsConnected Then client.Disconnect(True)
                Return True
            Catch ex As Exception
                Return Fail(ex)
            Finally
                uids = Nothing
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If client IsNot Nothing Then client.Dispose()
        End Sub
    End Class

    ''' <summary>IMAP over MailKit, one selected mailbox at a time.</summary>
    Public Class Imap
        Inherits MailComponent
        Implements IDisposable
        Private client As ImapClient
        Private selected As IMailFolder
        Public Event OnPercentDone(ByVal sender As Object, ByVal args As PercentDoneEventArgs)
        Public Property Port As Integer = 143
        Public Property Ssl As Boolean
        Public Property AutoDownloadAttachments As Boolean

        Public Function Connect(ByVal host As String) As Boolean
            Try
                client = New ImapClient()
                Open(client, host, Port, Ssl)
                Return True
            Catch ex As Exception
                Return Fail(ex)
            End Try
        End Function

        ''' <summary>Only the ID command is understood: its quoted pairs go out through Identify, and
        ''' the server's answer comes back as an ID response line.</summary>
        Public Function SendRawCommand(ByVal command As String) As String
            Try
                Dim quoted = System.Text.RegularExpressions.Regex.Matches(command, """([^""]*)""")
                Dim mine As New ImapImplementation
                For i As Integer = 0 To quoted.Count - 2 Step 2
                    mine.Properties(quoted(i).Groups(1).Value) = quoted(i + 1).Groups(1).Value
                Next
                Dim theirs = client.Identify(mine)
                If theirs Is Nothing Then Return "* ID NIL"
                Return "* ID (" & String.Join(" ", theirs.Properties.Select(Function(p) """" & p.Key & """ """ & p.Value & """")) & ")"
            Catch ex As Exception
                Fail(ex)
                Return Nothing
            End Try
        End Function

        Public Function Login(ByVal user As String, ByVal password As String) As Boolean
            Try
                client.Authenticate(user, password)
                Return True
            Catch ex As Exception
                Return Fail(ex)
            End Try
        End Function

        ''' <summary>Every mailbox of the personal namespace, the Inbox among them.</summary>
        Public Function ListMailboxes(ByVal reference As String, ByVal wildcardedMailbox As String) As Mailboxes
            Try
                Dim boxes As New Mailboxes
                ' Both arguments are ignored in this stub, which lists every folder of the first
                ' personal namespace. Chilkat passes the arguments to the server's LIST command to
                ' narrow the result.
                boxes.Folders.AddRange(client.GetFolders(client.PersonalNamespaces(0)))
                Return boxes
            Catch ex As Exception
                Fail(ex)
                Return Nothing
            End Try
        End Function

        Public Function SelectMailbox(ByVal name As String) As Boolean
            Try
                Dim folder = client.GetFolder(name)
                folder.Open(FolderAccess.ReadWrite)
                selected = folder
                Return True
            Catch ex As Exception
                Return Fail(ex)
            End Try
        End Function

        Public ReadOnly Property NumMessages As Integer
            Get
                Return If(selected Is Nothing, 0, selected.Count)
            End Get
        End Property

        Public ReadOnly Property SelectedMailbox As String
            Get
                Return If(selected Is Nothing, "", selected.FullName)
            End Get
        End Property

        ''' <summary>count messages from sequence number startSeqNum on; OnPercentDone follows the
        ''' fetch, and setting its Abort stops it with Nothing returned.</summary>
        Public Function FetchSequence(ByVal startSeqNum As Integer, ByVal count As Integer) As EmailBundle
            Try
                Dim bundle As New EmailBundle
                Dim summaries = selected.Fetch(startSeqNum - 1, startSeqNum + count - 2, MessageSummaryItems.UniqueId)
                For i As Integer = 0 To summaries.Count - 1
                    Dim email As New Email(selected.GetMessage(summaries(i).UniqueId))
                    email.Uid = summaries(i).UniqueId
                    bundle.Emails.Add(email)
                    If EnableEvents Then
                        Dim args As New PercentDoneEventArgs With {.PercentDone = (i + 1) * 100 \ summaries.Count}
                        RaiseEvent OnPercentDone(Me, args)
                        If args.Abort Then
                            LastErrorText = "Aborted by the application."
                            Return Nothing
                        End If
                    End If
                Next
                Return bundle
            Catch ex As Exception
                Fail(ex)
                Return Nothing
            End Try
        End Function

        Public Function SetMailFlag(ByVal email As Email, ByVal flagName As String, ByVal value As Integer) As Boolean
            Try
                Dim flag As MessageFlags = [Enum].Parse(GetType(MessageFlags), flagName, True)
                If value = 0 Then
                    selected.RemoveFlags(email.Uid, flag, True)
                Else
                    selected.AddFlags(email.Uid, flag, True)
                End If
                Return True
            Catch ex As Exception
                Return Fail(ex)
            End Try
        End Function

        ''' <summary>Removes the messages flagged Deleted from the selected mailbox and closes it.</summary>
        Public Function ExpungeAndClose() As Boolean
            Try
                If selected IsNot Nothing Then selected.Close(True)
                selected = Nothing
                Return True
            Catch ex As Exception
                Return Fail(ex)
            End Try
        End Function

        Public Function Disconnect() As Boolean
            Try
                If client IsNot Nothing AndAlso client.IsConnected Then client.Disconnect(True)
                Return True
            Catch ex As Exception
                Return Fail(ex)
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If client IsNot Nothing Then client.Dispose()
        End Sub
    End Class

End Namespace
