' Stand-in for the Chilkat bounce classifier, which no registry here serves: own code on MimeKit that
' classifies from the message itself, with the type numbers that BounceDetector's scanners name.
Imports System.Text.RegularExpressions
Imports MimeKit

Namespace Chilkat

    Public Class Bounce
        Public ReadOnly Property BounceType As Integer
        Public ReadOnly Property BounceAddress As String = ""
        Public ReadOnly Property BounceData As String = ""

        Public Function UnlockComponent(ByVal unlockCode As String) As Boolean
            Return False
        End Function

        Private Shared Function OneLine(ByVal text As String) As String
            Return Regex.Replace(If(text, ""), "\s+", " ").Trim()
        End Function

        ''' <summary>True when the email is a bounce; BounceType, BounceAddress and BounceData then
        ''' tell of it. A delivery-status report gives its failed recipient and diagnostic: status
        ''' 5.7.x is Mail Blocked (5), other 5.x.x Hard (1), 4.x.x Soft (2). Otherwise words of the
        ''' subject decide; the body gives the address of a blocked or undeliverable mail.</summary>
        Public Function ExamineEmail(ByVal email As Email) As Boolean
            _BounceType = 0
            _BounceAddress = ""
            _BounceData = ""
            Dim report = email.Message.BodyParts.OfType(Of MessageDeliveryStatus)().FirstOrDefault()
            If report IsNot Nothing Then
                For Each group In report.StatusGroups
                    Dim status = If(group("Status"), "").Trim()
                    If status.StartsWith("5.7") Then
                        _BounceType = 5
                    ElseIf status.StartsWith("5.") Then
                        _BounceType = 1
                    ElseIf status.StartsWith("4.") Then
                        _BounceType = 2
                    Else
                        Continue For
                    End If
                    _BounceAddress = Regex.Replace(If(group("Final-Recipient"), If(group("Original-Recipient"), "")), "^\s*[\w-]+\s*;", "").Trim()
                    _BounceData = OneLine(If(group("Diagnostic-Code"), status))
                    Return True
                Next
            End If

            Dim body = If(email.Message.TextBody, If(email.Message.HtmlBody, ""))
            Dim words = email.Subject.ToLowerInvariant()
            Dim found = Regex.Match(body, "[\w.+-]+@[\w-]+(\.[\w-]+)+")
            _BounceData = OneLine(body)
            If _BounceData.Length > 200 Then _BounceData = _BounceData.Substring(0, 200)
            _BounceAddress = email.FromAddress
            If words.Contains("unsubscribe") Then
                _BounceType = 9
            ElseIf words.Contains("subscribe") Then
                _BounceType = 8
            ElseIf words.Contains("virus") Then
                _BounceType = 10
            ElseIf Regex.IsMatch(words, "auto[- ]?reply|automatic reply|out of (the )?office") Then
                _BounceType = 6
            ElseIf words.Contains("challenge") OrElse words.Contains("sender verification") Then
                _BounceType = 12
            ElseIf words.Contains("address change") OrElse words.Contains("new address") OrElse words.Contains("new email address") Then
                _BounceType = 13
            ElseIf words.Contains("blocked") OrElse words.Contains("blacklisted") Then
                _BounceType = 5
                If found.Success Then _BounceAddress = found.Value
            ElseIf words.Contains("undeliverable") OrElse words.Contains("returned mail") Then
                If found.Success Then
                    _BounceType = 1
                    _BounceAddress = found.Value
                Else
                    _BounceType = 3
                    _BounceAddress = ""
                End If
            Else
                _BounceData = ""
                _BounceAddress = ""
                Return False
            End If
            Return True
        End Function
    End Class

End Namespace
