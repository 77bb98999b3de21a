''' <summary>
''' Drives the POP and IMAP bounce scanners against a seeded local mail server, then checks the
''' records they raise, the mail they leave behind and their failure texts. Each test seeds mail
''' through Mailbox and sets My.Settings.Processlog, which decides whether reported mail is deleted.
''' It then calls Scan, which wires the result and progress handlers, runs Getemailbundle and
''' returns the sorted records with the outcome. Each record joins address, type, the first field of
''' the detail string, subject and detail text with commas.
''' </summary>
Public Class ScanTests

    ''' <summary>
    ''' Holds what one scan reported, so a test can assert on records, success and error text
    ''' together.
    ''' </summary>
    Private Class Outcome
        Public Records As New List(Of String)
        Public Success As Boolean
        Public Errors As String
    End Class

    ''' <summary>Runs one scanner as the main window does and keeps what it reports.</summary>
    Private Function Scan(ByVal imap As Boolean, ByVal detail As String, Optional ByVal cancel As Boolean = False) As Outcome
        Dim result As New Outcome
        ' Appends every string of each Sendresult batch, so records from several batches add up in
        ' one list.
        Dim keep = Sub(list As Chilkat.StringArray)
                       For i As Integer = 0 To list.Count - 1
                           result.Records.Add(list.GetString(i))
                       Next
                   End Sub
        ' Declared as Object so either scanner type can be driven through late-bound calls with
        ' the same member names.
        Dim scanner As Object
        ' Ignores the progress values and, when cancel was requested, sets the scanner's cancel
        ' flag on the first progress event, so cancellation happens while the scan runs; scanner
        ' is assigned before any event can fire.
        Dim halt = Sub(progress As String, totalcon As Boolean, actprog As Boolean) If cancel Then scanner.Cancelcurrenttask = True
        If imap Then
            Dim imapScanner As New GetEmailFromAccount(detail)
            AddHandler imapScanner.Sendresult, keep
            AddHandler imapScanner.Sendprogress, halt
            scanner = imapScanner
        Else
            Dim popScanner As New GetEmailFromAccountPop(detail)
            AddHandler popScanner.Sendresult, keep
            AddHandler popScanner.Sendprogress, halt
            scanner = popScanner
        End If
        ' Issuccess and Errordetails are read only after this call returns.
        scanner.Getemailbundle()
        result.Success = scanner.Issuccess
        result.Errors = scanner.Errordetails
        scanner.Dispose()
        ' Sorting makes the comparison with Expected, which is ordered by address, independent of
        ' the order mail was read.
        result.Records.Sort()
        Return result
    End Function

    ''' <summary>
    ''' Each entry is address, bounce type, account name, subject and detail, in the sorted order
    ''' that Scan returns.
    ''' </summary>
    Private ReadOnly Expected As String() = {
        "away@example.com,Auto-Reply,test,Out of Office: Re: News,I am away this week.",
        "full@example.com,Soft Bounce,test,Delivery Status Notification 4.2.2,smtp; 4.2.2 mailbox says no",
        "gone@example.com,Hard Bounce,test,Delivery Status Notification 5.1.1,smtp; 5.1.1 mailbox says no"}

    <Fact>
    Public Sub ImapScanReportsBouncesOfEveryMailboxAndDeletesThem()
        ' Two folders are seeded; afterwards INBOX must hold only the ordinary mail and Reports
        ' must be empty, so reported mail is found and deleted in both.
        Mailbox.Seed({Mailbox.Hard, Mailbox.Ordinary}, {Mailbox.Soft, Mailbox.AutoReply})
        My.Settings.Processlog = True
        Dim result As Outcome = Scan(True, Mailbox.Detail)
        Assert.True(result.Success, result.Errors)
        Assert.Equal(Expected, result.Records)
        Assert.Equal({"Lunch"}, Mailbox.Subjects("INBOX"))
        Assert.Empty(Mailbox.Subjects("Reports"))
    End Sub

    <Fact>
    Public Sub PopScanReportsBouncesAndDeletesThemOnlyWithProcesslog()
        Mailbox.Seed({Mailbox.Hard, Mailbox.Soft, Mailbox.AutoReply, Mailbox.Ordinary})
        My.Settings.Processlog = False
        Dim result As Outcome = Scan(False, "test,127.0.0.1,110,test,False")
        Assert.True(result.Success, result.Errors)
        Assert.Equal(Expected, result.Records)
        ' With Processlog off, all four messages stay on the server.
        Assert.Equal(4, Mailbox.Subjects("INBOX").Count)
        My.Settings.Processlog = True
        ' A second scan of the untouched mail gives the same records, and with Processlog on it
        ' deletes the three reported ones.
        Assert.Equal(Expected, Scan(False, "test,127.0.0.1,110,test,False").Records)
        Assert.Equal({"Lunch"}, Mailbox.Subjects("INBOX"))
    End Sub

    <Fact>
    Public Sub WrongPasswordAndClosedPortFailWithTheirReasons()
        For Each imap As Boolean In {True, False}
            ' Ports 143 and 110 accept plain connections, so only the password is wrong; port 1
            ' below has nothing listening.
            Dim port As String = IIf(imap, "143", "110")
            Dim result As Outcome = Scan(imap, "test,127.0.0.1," & port & ",wrong,False")
            Assert.False(result.Success)
            Assert.StartsWith("Login Failed.", result.Errors)
            result = Scan(imap, "test,127.0.0.1,1,test,False")
            Assert.False(result.Success)
            Assert.StartsWith("Connection failed.", result.Errors)
        Next
    End Sub

    <Fact>
    Public Sub SslPortsWork()
        Mailbox.Seed({Mailbox.Hard})
        My.Settings.Processlog = False
        ' Expected(2) is the hard bounce record, the only seeded mail.
        Assert.Equal({Expected(2)}, Scan(True, "test,127.0.0.1,993,test,True").Records)
        Assert.Equal({Expected(2)}, Scan(False, "test,127.0.0.1,995,test,True").Records)
    End Sub

    <Fact>
    Public Sub LaterBatchesAreScannedAndGeneralBounceReportsTheSender()
        ' The bounce comes after eleven ordinary messages, so it is found only if scanning reaches
        ' the later batch.
        Dim mails As New List(Of String)(Enumerable.Repeat(Mailbox.Ordinary, 11))
        mails.Add(Mailbox.Plain("postmaster@example.org", "Returned mail, sorry", "It could not be sent, really."))
        Mailbox.Seed(mails.ToArray())
        My.Settings.Processlog = False
        ' Commas inside subject and body become spaces to keep five fields, so "Returned mail,
        ' sorry" turns into "Returned mail  sorry"; the sender fills the address field.
        Dim record As String = "postmaster@example.org,General Bounce,test,Returned mail  sorry,It could not be sent  really."
        Assert.Equal({record}, Scan(False, "test,127.0.0.1,110,test,False").Records)
        Assert.Equal({record}, Scan(True, Mailbox.Detail).Records)
    End Sub

    <Fact>
    Public Sub SubjectWordsDecideAndAReportWithoutRecipientKeepsItsType()
        Dim newsletter As String = Mailbox.Plain("news@example.com", "Weekly news", "Hello. To unsubscribe click here.")
        Dim unsubscribe As String = Mailbox.Plain("friend@example.com", "unsubscribe", "please.")
        ' Dropping the Final-Recipient line leaves the record's address empty, while its type
        ' stays Hard Bounce.
        Dim noRecipient As String = Mailbox.Dsn("x", "5.1.1").Replace("Final-Recipient: rfc822; x" & vbCrLf, "")
        Mailbox.Seed({newsletter, unsubscribe, noRecipient})
        My.Settings.Processlog = True
        Assert.Equal({",Hard Bounce,test,Delivery Status Notification 5.1.1,smtp; 5.1.1 mailbox says no",
                      "friend@example.com,Unsubscribe Request,test,unsubscribe,please."}, Scan(False, "test,127.0.0.1,110,test,False").Records)
        ' The newsletter mentions unsubscribe only in its body, so it is not reported and stays;
        ' both reported messages are deleted.
        Assert.Equal({"Weekly news"}, Mailbox.Subjects("INBOX"))
    End Sub

    <Fact>
    Public Sub CancelStopsTheRunningScan()
        Mailbox.Seed({Mailbox.Hard})
        Dim result As Outcome = Scan(False, "test,127.0.0.1,110,test,False", True)
        ' POP and IMAP report cancellation with different texts, and neither returns records.
        Assert.Equal("Task cancelled.", result.Errors)
        Assert.Empty(result.Records)
        result = Scan(True, Mailbox.Detail, True)
        Assert.False(result.Success)
        Assert.Equal("Task Cancelled", result.Errors)
        Assert.Empty(result.Records)
    End Sub

    <Fact>
    Public Sub PopHelpersCountReadAndCheckTheAccount()
        Mailbox.Seed({Mailbox.Hard, Mailbox.Ordinary})
        ' Returncount gives the message count, and 0 instead of an error when the login fails.
        Assert.Equal(2L, New GetCount().Returncount("test,127.0.0.1,110,test,False"))
        Assert.Equal(0L, New GetCount().Returncount("test,127.0.0.1,110,wrong,False"))
        Assert.Equal("successful", New ExtractAccount().Extractaccount("test", "127.0.0.1", "110", "test", False))
        Assert.Equal("nothing", New ExtractAccount().Extractaccount("test", "127.0.0.1", "110", "wrong", False))
        ' The port and SSL fields are used: the SSL port answers, and the plain port refuses TLS.
        Assert.Equal(2L, New GetCount().Returncount("test,127.0.0.1,995,test,True"))
        Assert.Equal(0L, New GetCount().Returncount("test,127.0.0.1,110,test,True"))
        Assert.Equal("successful", New ExtractAccount().Extractaccount("test", "127.0.0.1", "995", "test", True))
        Assert.Equal("nothing", New ExtractAccount().Extractaccount("test", "127.0.0.1", "110", "test", True))
        ' Arguments run host, user, password, port, SSL flag.
        Assert.Equal("Settings for this account is valid.", CheckPopaccount.CheckAccount("127.0.0.1", "test", "test", 110, False))
        Assert.Equal("Please check your username and password.", CheckPopaccount.CheckAccount("127.0.0.1", "test", "wrong", 110, False))
        Assert.StartsWith("Invalid Server Name.", CheckPopaccount.CheckAccount("127.0.0.1", "test", "test", 1, False))
    End Sub
End Class
