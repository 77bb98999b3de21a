''' <summary>
''' Counts the messages in a POP mailbox with Chilkat MailMan, configured from one comma-separated
''' detail string.
''' </summary>
Public Class GetCount
    ''' <summary>
    ''' Expects "user,host,port,password,ssl". Any failure returns 0, so 0 can also mean an error.
    ''' </summary>
    Public Function Returncount(ByVal maildetail As String) As Long
        Try
            Dim separator As Char() = {","}
            ' Fields are read by position, so a comma inside any value shifts the later fields,
            ' and fewer than five fields throws into the Catch.
            Dim arrdetail As String() = maildetail.Split(separator)
            Dim username As String = arrdetail(0)
            Dim host As String = arrdetail(1)
            Dim pass As String = arrdetail(3)
            ' CBool accepts "True", "False" or numeric text; any other text throws, so the method
            ' returns 0.
            Dim ssl As Boolean = CBool(arrdetail(4))
            Dim mailman As New Chilkat.MailMan
            Dim unlock As Boolean = mailman.UnlockComponent("YOUR_MAILMAN_UNLOCK_CODE")
            mailman.MailHost = host
            mailman.PopUsername = username
            mailman.PopPassword = pass
            mailman.MailPort = arrdetail(2)
            mailman.PopSsl = ssl
            ' All connection settings must be assigned before this call.
            Return mailman.GetMailboxCount()
        Catch
            Return 0
        End Try
    End Function
End Class
