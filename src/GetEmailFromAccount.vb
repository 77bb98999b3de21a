''' <summary>
''' Scans every mailbox of one IMAP account for bounce and other automated replies and hands them
''' out as comma-separated records. The constructor only stores the account string. Getemailbundle
''' then connects, logs in, reads each mailbox in batches of ten, classifies messages with
''' Chilkat.Bounce and raises Sendresult per batch, with Sendnotice and Sendprogress reporting along
''' the way. It returns nothing, so callers read Issuccess and Errordetails once it ends.
''' Cancellation requested through Cancelcurrenttask is acted on only inside the Chilkat progress
''' callback.
''' </summary>
Public Class GetEmailFromAccount
    Implements IDisposable
    Private WithEvents imap1 As New Chilkat.Imap
    Private maildetail As String
    Private success As Boolean
    Private errordetail As String
    Private emailarray As New Chilkat.StringArray
    Event Sendnotice(ByVal noticedetails As String)
    Event Sendprogress(ByVal progress As String, ByVal totalcon As Boolean, ByVal actprog As Boolean)
    Event Sendresult(ByVal emaillist As Chilkat.StringArray)
    Private canceltask As Boolean
    Sub Getemailbundle()
        Dim separated As Char() = {","}
        Dim arrdetail As String() = maildetail.Split(separated)
        Dim user As String = arrdetail(0)
        Dim host As String = arrdetail(1)
        Dim port As String = arrdetail(2)
        Dim pass As String = arrdetail(3)
        Dim ssl As Boolean = CBool(arrdetail(4))
        success = imap1.UnlockComponent("YOUR_IMAP_UNLOCK_CODE")
        Dim bounce As New Chilkat.Bounce
        bounce.UnlockComponent("YOUR_BOUNCE_UNLOCK_CODE")
        imap1.AutoDownloadAttachments = False
        ' Without this, imap1_OnPercentDone never fires, which removes both the per-operation
        ' progress and the only cancellation check.
        imap1.EnableEvents = True
        imap1.ConnectTimeout = My.Settings.connectiontimeout
        imap1.ReadTimeout = 300
        imap1.Port = port
        imap1.Ssl = ssl
        success = imap1.Connect(host)
        If success <> True Then
            errordetail = "Connection failed." & vbCrLf & imap1.LastErrorText
            Exit Sub
        End If
        RaiseEvent Sendnotice("Connected to " & user)
        If host = "imap.mail.yahoo.com" Then
            ' Yahoo's server is sent an IMAP ID command before login. In VB, comparing a String to
            ' Nothing is also true for an empty string, so an empty reply aborts the run as well.
            Dim rawResponse As String = imap1.SendRawCommand("ID (""GUID"" ""1"")")
            If rawResponse = Nothing Then
                errordetail = "Raw response failed." & vbCrLf & imap1.LastErrorText
                success = False
                Exit Sub
            End If
        End If
        success = imap1.Login(user, pass)
        If success <> True Then
            errordetail = "Login Failed." & vbCrLf & imap1.LastErrorText
            Exit Sub
        End If
        RaiseEvent Sendnotice(user & ": LogIn Successful")
        ' The pattern "*" lists mailboxes at any depth. Nothing ends the run as a failure, while
        ' an empty list leaves the loops below with no work.
        Dim boxes As Chilkat.Mailboxes = imap1.ListMailboxes("", "*")
        If boxes Is Nothing Then
            errordetail = "No mailbox found." & vbCrLf & imap1.LastErrorText
            success = False
            Exit Sub
        End If
        RaiseEvent Sendnotice(user & ": Total mailbox " & boxes.Count)
        For I As Integer = 0 To boxes.Count - 1
            RaiseEvent Sendnotice(IIf(boxes.IsSelectable(I), boxes.GetName(I) & " is selectable", boxes.GetName(I) & " is not selectable"))
        Next I
        RaiseEvent Sendnotice(user & ": Searching each mailbox started")

        For J As Integer = 0 To boxes.Count - 1
            Dim selected As Boolean = False
            Try
                ' A select that throws is handled like a failed select, so only that mailbox is
                ' skipped.
                selected = imap1.SelectMailbox(boxes.GetName(J))
            Catch ex As Exception
                RaiseEvent Sendnotice(imap1.LastErrorText)
            End Try
            If selected <> True Then
                RaiseEvent Sendnotice("Can not select mailbox " & boxes.GetName(J))
                Continue For
            End If
            RaiseEvent Sendnotice("Processing " & imap1.NumMessages & " messages from " & imap1.SelectedMailbox)
            Dim totalmcount As Integer = imap1.NumMessages
            ' With totalcon True the progress argument is a message count, not a percent. The
            ' per-batch call sends a percent with actprog True, and the Chilkat callback sends one
            ' with both flags False.
            RaiseEvent Sendprogress(totalmcount, True, False)
            Dim I As Integer = 1
            ' Clamping count keeps the first fetch within the mailbox, and a mailbox with zero
            ' messages never enters the loop.
            Dim count As Integer = 10
            If count > totalmcount Then
                count = totalmcount
            End If
            Dim bundle As Chilkat.EmailBundle
            Do While I <= totalmcount
                ' A Nothing bundle ends this mailbox even partway through, still reporting 0
                ' found.
                bundle = imap1.FetchSequence(I, count)
                If bundle Is Nothing Then
                    RaiseEvent Sendnotice(user & ": 0 email found in " & imap1.SelectedMailbox)
                    Exit Do
                End If
                RaiseEvent Sendnotice(user & ": " & I + count - 1 & "/" & totalmcount & " email(s) extracted so far from " & imap1.SelectedMailbox)
                RaiseEvent Sendprogress(CInt((I + count - 1) / totalmcount * 100), False, True)

                For K As Integer = 0 To bundle.MessageCount - 1
                    Dim email As Chilkat.Email = bundle.GetEmail(K)
                    Dim isbounce As Boolean = bounce.ExamineEmail(email)
                    Dim bouncedetail As String = "test"
                    If isbounce Then
                        Select Case bounce.BounceType
                            Case 1
                                ' Records are address, type label, user, subject, bounce data,
                                ' with commas replaced in the free-text fields so they add no
                                ' extra fields. Type 3 uses the sender address instead of
                                ' BounceAddress.
                                bouncedetail = bounce.BounceAddress & ",Hard Bounce," & user & "," & email.Subject.Replace(",", " ") & "," & bounce.BounceData.Replace(",", " ")
                            Case 2
                                bouncedetail = bounce.BounceAddress & ",Soft Bounce," & user & "," & email.Subject.Replace(",", " ") & "," & bounce.BounceData.Replace(",", " ")
                            Case 3
                                bouncedetail = email.FromAddress & ",General Bounce," & user & "," & email.Subject.Replace(",", " ") & "," & bounce.BounceData.Replace(",", " ")
                            Case 4
                                bouncedetail = bounce.BounceAddress & ",General Bounce," & user & "," & email.Subject.Replace(",", " ") & "," & bounce.BounceData.Replace(",", " ")
                            Case 5
                                bouncedetail = bounce.BounceAddress & ",Mail Blocked," & user & "," & email.Subject.Replace(",", " ") & "," & bounce.BounceData.Replace(",", " ")
                            Case 6
                                bouncedetail = bounce.BounceAddress & ",Auto-Reply," & user & "," & email.Subject.Replace(",", " ") & "," & bounce.BounceData.Replace(",", " ")
                            Case 7
                            Case 8
                                bouncedetail = bounce.BounceAddress & ",Subscribe Request," & user & "," & email.Subject.Replace(",", " ") & "," & bounce.BounceData.Replace(",", " ")
                            Case 9
                                bouncedetail = bounce.BounceAddress & ",Unsubscribe Request," & user & "," & email.Subject.Replace(",", " ") & "," & bounce.BounceData.Replace(",", " ")
                            Case 10
                                bouncedetail = bounce.BounceAddress & ",Virus Notification," & user & "," & email.Subject.Replace(",", " ") & "," & bounce.BounceData.Replace(",", " ")
                            Case 11
                            Case 12
                                bouncedetail = bounce.BounceAddress & ",Challenge," & user & "," & email.Subject.Replace(",", " ") & "," & bounce.BounceData.Replace(",", " ")
                            Case 13
                                bouncedetail = bounce.BounceAddress & ",Address Change," & user & "," & email.Subject.Replace(",", " ") & "," & bounce.BounceData.Replace(",", " ")
                            Case 14
                        End Select
                        ' Types 7, 11, 14 and any unlisted value keep the "test" marker, so the
                        ' message is neither recorded nor flagged.
                        If bouncedetail = "test" Then
                            Continue For
                        End If
                        emailarray.Append(bouncedetail)
                        ' Messages are only flagged here and are removed by ExpungeAndClose once
                        ' their mailbox is scanned. A failed flag is recorded but does not stop
                        ' the scan.
                        If My.Settings.Processlog Then
                            Dim deleted As Boolean = imap1.SetMailFlag(email, "Deleted", 1)
                            If deleted <> True Then
                                errordetail = "Delete failed." & vbCrLf & imap1.LastErrorText
                            End If
                        End If
                    End If
                Next K
                If emailarray.Count > 0 Then
                    ' Handlers get the shared array, which is cleared as soon as they return, so a
                    ' listener must copy the records during the event.
                    RaiseEvent Sendresult(emailarray)
                    emailarray.Clear()
                End If
                ' For 25 messages, batches 1-10 and 11-20 use count 10. Then I = 21 makes count 25
                ' - 21 + 1 = 5, and I = 31 sets success and ends the loop.
                I = I + 10
                If I >= totalmcount Then
                    success = True
                End If
                If I + 10 > totalmcount Then
                    count = totalmcount - I + 1
                End If
            Loop
            If My.Settings.Processlog Then
                imap1.ExpungeAndClose()
            End If
        Next J
        imap1.Disconnect()
    End Sub
    ''' <summary>
    ''' A cancel takes effect only at the next percent update, which aborts the running operation
    ''' and records the failure.
    ''' </summary>
    Private Sub imap1_OnPercentDone(ByVal sender As Object, ByVal args As Chilkat.PercentDoneEventArgs) Handles imap1.OnPercentDone
        RaiseEvent Sendprogress(CStr(args.PercentDone), False, False)
        If canceltask = True Then
            args.Abort = True
            success = False
            errordetail = "Task Cancelled"
        End If
    End Sub

    Public Sub New(ByVal emaildetail As String)
        Me.maildetail = emaildetail
        Cancelcurrenttask = False
    End Sub
    ''' <summary>
    ''' Only the constructor resets this flag, so once it is set, every later progress update
    ''' aborts.
    ''' </summary>
    Public WriteOnly Property Cancelcurrenttask() As Boolean
        Set(ByVal value As Boolean)
            canceltask = value
        End Set
    End Property

    ''' <summary>
    ''' Before Getemailbundle runs, Errordetails is Nothing and Issuccess is False.
    ''' </summary>
    Public ReadOnly Property Errordetails() As String
        Get
            Return Me.errordetail
        End Get
    End Property
    Public ReadOnly Property Issuccess() As Boolean
        Get
            Return Me.success
        End Get
    End Property
#Region "IDisposable Support"
    Protected disposed As Boolean = False
    ''' <summary>
    ''' SyncLock serialises concurrent calls, and the disposed flag turns repeat calls into no-ops.
    ''' The Chilkat objects are released only when disposing is True.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        SyncLock Me
            If Not Me.disposed Then
                If disposing Then
                    If imap1 IsNot Nothing Then imap1.Dispose()
                    If emailarray IsNot Nothing Then emailarray.Dispose()
                End If
            End If
            Me.disposed = True
        End SyncLock
    End Sub
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        System.GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
