''' <summary>
''' Tests POP3 account settings with a Chilkat MailMan by checking the server connection, then the
''' login, and returns a message naming which stage failed, or the exception text.
''' </summary>
Module CheckPopaccount
    Public Function CheckAccount(ByVal mailhost As String, ByVal username As String, ByVal pass As String, ByVal port As Integer, ByVal ssl As Boolean) As String
        Try
            Dim mailman As Chilkat.MailMan = New Chilkat.MailMan()

            Dim success As Boolean = mailman.UnlockComponent("YOUR-UNLOCK-CODE")
            mailman.MailHost = mailhost
            mailman.PopUsername = username
            mailman.PopPassword = pass
            mailman.MailPort = port
            mailman.PopSsl = ssl
            ' The connection is checked before the login, so a wrong host, port or SSL setting is
            ' reported as a server-name problem before the credentials are tried.
            success = mailman.VerifyPopConnection()
            If (success = True) Then
                success = mailman.VerifyPopLogin()
                If (success = True) Then
                    CheckAccount = "Settings for this account is valid."
                Else
                    CheckAccount = "Please check your username and password."
                End If

            Else
                CheckAccount = "Invalid Server Name. Check your server name and then try again."
            End If
        Catch ex As Exception
            ' Any exception is turned into the returned message instead of reaching the caller.
            CheckAccount = "Error:" & vbCrLf & ex.Message
        End Try
    End Function

End Module
