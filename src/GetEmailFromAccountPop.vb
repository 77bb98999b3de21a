' Scans a POP3 mailbox for bounce and other automated replies and reports each one as a
' comma-separated line. The constructor stores a "user,host,port,password,ssl" string, and
' Getemailbundle does the whole job synchronously: it connects, logs in, lists the message UIDLs
' and fetches them in batches of ten. Each fetched message goes through the bounce detector, and
' every batch's matches are handed to listeners through Sendresult. Progress and status go out
' through Sendprogress and Sendnotice, and Issuccess and Errordetails are only meaningful after
' Getemailbundle returns. Cancelcurrenttask can be set from another thread and is checked before
' fetching starts and before each message.
Imports System.Text
Public Class GetEmailFromAccountPop : Implements IDisposable
    ''' <summary>
    ''' Declared WithEvents so that mailman_OnReadPercentDone receives download progress;
    ''' EnableEvents must also be set before that event fires.
    ''' </summary>
    Dim WithEvents mailman As New Chilkat.MailMan
    Dim maildetail As String
    Dim success As Boolean
    Dim errordetail As String
    ''' <summary>
    ''' Holds only the results not yet sent through Sendresult, because it is cleared after each
    ''' batch. After a completed run Totalresult is therefore normally empty.
    ''' </summary>
    Dim emailarray As New Chilkat.StringArray
    Dim canceltask As Boolean
    Public Event Sendnotice(ByVal noticedetails As String)
    Public Event Sendprogress(ByVal progress As String, ByVal totalcon As Boolean, ByVal actprog As Boolean)
    Public Event Sendresult(ByVal emaillist As Chilkat.StringArray)
    Public WriteOnly Property Cancelcurrenttask() As Boolean
        Set(ByVal value As Boolean)
            canceltask = value
        End Set
    End Property
    Public ReadOnly Property Issuccess() As Boolean
        Get
            Return success
        End Get
    End Property
    Public ReadOnly Property Errordetails() As String
        Get
            Return errordetail
        End Get
    End Property
    Public ReadOnly Property Totalresult() As Chilkat.StringArray
        Get
            Return emailarray
        End Get
    End Property
    Public Sub New(ByVal emaildetail As String)
        maildetail = emaildetail
        Cancelcurrenttask = False
    End Sub
    Public Sub Getemailbundle()
        Dim strarr() As String
        ' Needs at least five comma-separated fields, or the indexing below throws. No field may
        ' itself contain a comma, since that would shift every later field. The fifth field is
        ' converted implicitly to Boolean, so text such as "True" or "False" is expected.
        strarr = maildetail.Split(",")
        Dim username As String = strarr(0)
        Dim hostname As String = strarr(1)
        Dim hostport As String = strarr(2)
        Dim accountpass As String = strarr(3)
        Dim ssl As Boolean = strarr(4)

        success = mailman.UnlockComponent("YOUR_MAILMAN_UNLOCK_CODE")

        Dim detector As New Chilkat.Bounce
        detector.UnlockComponent("YOUR_BOUNCE_UNLOCK_CODE")
        mailman.EnableEvents = True
        mailman.MailHost = hostname
        mailman.PopUsername = username
        mailman.PopPassword = accountpass
        mailman.MailPort = hostport
        mailman.PopSsl = ssl

        mailman.ConnectTimeout = My.Settings.connectiontimeout
        mailman.ReadTimeout = My.Settings.readtimeout

        If My.Settings.proxy = True Then
            mailman.HttpProxyHostname = My.Settings.proxyaddress
            mailman.HttpProxyPort = My.Settings.proxyport
            If My.Settings.proxyauth = True Then
                mailman.HttpProxyAuthMethod = "Login"
                mailman.HttpProxyUsername = My.Settings.ProxyUser
                mailman.HttpProxyPassword = My.Settings.ProxyPass
            End If
        End If

        ' Each failure path returns with success False and errordetail set, so callers should
        ' check Issuccess rather than expect an exception.
        success = mailman.VerifyPopConnection
        If success = False Then
            errordetail = "Connection failed." & vbCrLf & mailman.LastErrorText
            Exit Sub
        End If

        RaiseEvent Sendnotice("Connected to " & username)
        success = mailman.VerifyPopLogin
        If success = False Then
            errordetail = "Login Failed." & vbCrLf & mailman.LastErrorText
            Exit Sub
        End If
        RaiseEvent Sendnotice("Login Successful. " & username)
        Dim uidls As Chilkat.StringArray = mailman.GetUidls
        If uidls Is Nothing Then
            success = False
            errordetail = mailman.LastErrorText
            Exit Sub
        End If

        Dim iCount As Long = uidls.Count
        RaiseEvent Sendnotice(username & ": " & CStr(iCount) & " email(s) found in Inbox")
        ' Sends the total message count with totalcon True. Per-batch calls set actprog True
        ' instead, and calls from the read-progress handler pass False for both.
        RaiseEvent Sendprogress(CStr(iCount), True, False)
        Dim startindex As Long = 0
        ' The batch window runs from startindex to endindex inclusive and holds ten UIDLs. For a
        ' mailbox of fewer than ten messages it is clamped to the last index, so five messages
        ' give the single window 0 to 4.
        Dim endindex As Long = 9
        Dim i As Int64
        If endindex >= iCount Then
            endindex = iCount - 1
        End If

        Dim templist As New Chilkat.StringArray
        If canceltask = True Then
            success = False
            errordetail = "Task cancelled."
            Exit Sub
        End If
        RaiseEvent Sendnotice(username & ": " & "Extracting emails for processing from inbox")
        ' Windows for 25 messages are 0-9, 10-19 and then 20-29 clamped to 20-24. After that
        ' startindex becomes 30, which is at least 25, so success is set and the loop exits. With
        ' zero messages the loop never runs and success keeps the True value from the login check.
        While iCount > 0 AndAlso endindex < iCount
            templist.Clear()
            For i = startindex To endindex
                templist.Append(uidls.GetString(i))
            Next

            ' A Nothing result means the fetch failed. The session is ended before returning.
            Dim emails As Chilkat.EmailBundle = mailman.FetchMultiple(templist)
            If emails Is Nothing Then
                errordetail = "Error occured" & vbCrLf & mailman.LastErrorText
                RaiseEvent Sendnotice(username & ": 0 email found in ")
                success = False
                mailman.Pop3EndSession()
                Exit Sub
            End If
            RaiseEvent Sendnotice(username & ": " & CStr(endindex + 1) & "/" & CStr(iCount) & " email(s) extracted for processing from inbox")
            ' The percentage is cumulative over the whole mailbox. After the first batch of 25
            ' messages it is (9 + 1) / 25 * 100 = 40.
            RaiseEvent Sendprogress(CStr(CInt((endindex + 1) / iCount * 100)), False, True)
            'Enumerate the loaded emails
            For j As Integer = 0 To emails.MessageCount - 1

                Dim bouncetypecurrentemail As String
                If canceltask = True Then
                    success = False
                    errordetail = "Task cancelled."
                    Exit Sub
                End If
                Dim email As Chilkat.Email = emails.GetEmail(j)
                Dim emailSuccess As Boolean = detector.ExamineEmail(email)
                ' Serves as a sentinel. Bounce types with no assignment below (7, 11 and 14) and
                ' types outside 1 to 13 leave it unchanged, so those messages are skipped rather
                ' than recorded.
                bouncetypecurrentemail = "test"
                If emailSuccess = True Then
                    Select Case detector.BounceType
                        Case 1
                            ' Every recorded line has five fields: address, category, account,
                            ' subject and bounce data. Commas are replaced with spaces in the
                            ' subject and the bounce data so the field count stays at five.
                            bouncetypecurrentemail = detector.BounceAddress & ",Hard Bounce," & username & "," & email.Subject.Replace(",", " ") & "," & detector.BounceData.Replace(",", " ")
                        Case 2
                            bouncetypecurrentemail = detector.BounceAddress & ",Soft Bounce," & username & "," & email.Subject.Replace(",", " ") & "," & detector.BounceData.Replace(",", " ")
                        Case 3
                            ' Type 3 records the message's From address instead of
                            ' detector.BounceAddress.
                            bouncetypecurrentemail = email.FromAddress & ",General Bounce," & username & "," & email.Subject.Replace(",", " ") & "," & detector.BounceData.Replace(",", " ")
                        Case 4
                            bouncetypecurrentemail = detector.BounceAddress & ",General Bounce," & username & "," & email.Subject.Replace(",", " ") & "," & detector.BounceData.Replace(",", " ")
                        Case 5
                            bouncetypecurrentemail = detector.BounceAddress & ",Mail Blocked," & username & "," & email.Subject.Replace(",", " ") & "," & detector.BounceData.Replace(",", " ")
                        Case 6
                            bouncetypecurrentemail = detector.BounceAddress & ",Auto-Reply," & username & "," & email.Subject.Replace(",", " ") & "," & detector.BounceData.Replace(",", " ")
                        Case 7
                        Case 8
                            bouncetypecurrentemail = detector.BounceAddress & ",Subscribe Request," & username & "," & email.Subject.Replace(",", " ") & "," & detector.BounceData.Replace(",", " ")
                        Case 9
                            bouncetypecurrentemail = detector.BounceAddress & ",Unsubscribe Request," & username & "," & email.Subject.Replace(",", " ") & "," & detector.BounceData.Replace(",", " ")
                        Case 10
                            bouncetypecurrentemail = detector.BounceAddress & ",Virus Notification," & username & "," & email.Subject.Replace(",", " ") & "," & detector.BounceData.Replace(",", " ")
                        Case 11
                        Case 12
                            bouncetypecurrentemail = detector.BounceAddress & ",Challenge," & username & "," & email.Subject.Replace(",", " ") & "," & detector.BounceData.Replace(",", " ")
                        Case 13
                            bouncetypecurrentemail = detector.BounceAddress & ",Address Change," & username & "," & email.Subject.Replace(",", " ") & "," & detector.BounceData.Replace(",", " ")
                        Case 14
                    End Select
                    If bouncetypecurrentemail = "test" Then
                        Continue For
                    End If
                    emailarray.Append(bouncetypecurrentemail)
                    ' Only messages that produced a result line are deleted from the server, and
                    ' only when the Processlog setting is on.
                    If My.Settings.Processlog = True Then
                        emailSuccess = mailman.DeleteEmail(email)
                    End If
                End If
            Next
            ' Results are delivered once per batch of ten rather than once per message.
            If emailarray.Count > 0 Then
                RaiseEvent Sendresult(emailarray)
                emailarray.Clear()
            End If


            ' Advancing the start first makes the loop end cleanly when the previous window
            ' already reached the last message. The end is only advanced, and then clamped, when
            ' another batch remains.
            startindex += 10
            If startindex >= iCount Then
                success = True
                Exit While
            End If
            endindex += 10
            If endindex >= iCount Then
                endindex = iCount - 1
            End If
        End While
        mailman.Pop3EndSession()
        mailman = Nothing
    End Sub
    Private Sub mailman_OnReadPercentDone(ByVal sender As Object, ByVal args As Chilkat.MailPercentDoneEventArgs) Handles mailman.OnReadPercentDone
        ' Passes the library's per-read percentage with both flags False, which separates it from
        ' the count and batch-progress calls.
        RaiseEvent Sendprogress(args.PercentDone.ToString(), False, False)
    End Sub
    ' Track whether Dispose has been called.
    Protected disposed As Boolean = False

    ' NOTE: Leave out the finalizer altogether if this class doesn't 
    ' own unmanaged resources itself, but leave the other methods
    ' exactly as they are.

    ' Protected implementation of Dispose pattern.
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The lock and the disposed flag make repeated or concurrent Dispose calls release the
        ' mail and array objects at most once.
        SyncLock Me
            ' Check to see if Dispose has already been called.
            If disposed Then Return

            If disposing Then
                ' The disposing parameter is true, so it 
                ' is safe to call managed objects.

                ' Release disposable objects used by this instance here.
                If Not mailman Is Nothing Then
                    mailman.Dispose()
                End If
                If Not emailarray Is Nothing Then
                    emailarray.Dispose()
                End If
            End If

            ' Release unmanaged resources. If disposing is false, only the following 
            ' code is executed.

            disposed = True
        End SyncLock
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        ' The finalizer is suppressed because the managed objects have already been released
        ' explicitly here.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub



End Class
