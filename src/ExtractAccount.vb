Imports Chilkat
Public Class ExtractAccount

    ''' <summary>
    ''' Returns the string "nothing" when the server gives no header bundle and "successful"
    ''' otherwise; exceptions thrown by the mail calls are not caught here.
    ''' </summary>
    Public Function Extractaccount(ByVal mailaccount As String, ByVal popserver As String, ByVal popport As String, ByVal poppassword As String, ByVal popssl As Boolean) As Object
        Dim bundle As EmailBundle
        Dim message As Email
        Dim i As Integer
        Dim MailServer As New MailMan
        Dim success As Boolean = MailServer.UnlockComponent("YOUR_CHILKAT_UNLOCK_CODE")
        MailServer.MailHost = popserver
        MailServer.PopUsername = mailaccount
        MailServer.PopPassword = poppassword
        ' popport is a String converted implicitly to the port number, so non-numeric text throws.
        MailServer.MailPort = popport
        MailServer.PopSsl = popssl
        ' The argument 0 requests headers with no body lines.
        bundle = MailServer.GetAllHeaders(0)
        If bundle Is Nothing Then
            Return "nothing"
        End If
        For i = 0 To bundle.MessageCount - 1
            message = bundle.GetEmail(i)
        Next
        Return "successful"

    End Function

    Private Delegate Sub Updatedelegate(ByVal s As String)

    Public Sub Addemail(ByVal s As String)

    End Sub
End Class
