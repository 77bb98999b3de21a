Module CheckPopaccount
    Public Function Checkpopaccount1(ByVal mailhost As String, ByVal username As String, ByVal pass As String, ByVal port As Integer, ByVal ssl As Boolean) As String
        Try
            Dim mm As Chilkat.MailMan = New Chilkat.MailMan()

            Dim success As Boolean = mm.UnlockComponent("YOUR-UNLOCK-CODE")
            mm.MailHost = mailhost
            mm.PopUsername = username
            mm.PopPassword = pass
            mm.MailPort = port
            mm.PopSsl = ssl
            ' Connection is tested before login, so an unreachable host, wrong port or SSL
            ' mismatch is reported as a bad server name.
            success = mm.VerifyPopConnection()
            If (success = True) Then
                success = mm.VerifyPopLogin()
                If (success = True) Then
                    Checkpopaccount1 = "Settings for this account is valid."
                Else
                    Checkpopaccount1 = "Please check your username and password."
                End If

            Else
                Checkpopaccount1 = "Invalid Server Name. Check your server name and then try again."
            End If
        Catch ex As Exception
            ' Exceptions are never rethrown; the caller always gets a message string.
            Checkpopaccount1 = "Error:" & vbCrLf & ex.Message
        End Try
    End Function

End Module
