Public Class ImportBulk

    ''' <summary>
    ''' Saves each line "user,host,port,password,ssl,type" of the chosen file to the store as Add
    ''' Account does; a line with too few fields, or an SSL value that is not True or False, is
    ''' skipped.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If OpenFileDialog1.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim adapter As New AccountStoreDataSetTableAdapters.Table1TableAdapter
        Dim imported As Integer = 0
        Dim skipped As New List(Of String)
        Dim lines As String() = IO.File.ReadAllLines(OpenFileDialog1.FileName)
        For i As Integer = 0 To lines.Length - 1
            Dim fields As String() = lines(i).Split(","c)
            Try
                If fields.Length < 6 Then Throw New FormatException()
                adapter.Insert(fields(0).Trim, Crypto.Encrypt(fields(3).Trim, "astgd"), fields(1).Trim, fields(2).Trim, CBool(fields(4).Trim).ToString, IIf(fields(5).Trim.ToUpper = "IMAP", "IMAP", "POP"), "", "")
                imported += 1
            Catch ex As Exception
                skipped.Add(CStr(i + 1))
            End Try
        Next
        MsgBox(imported & " account(s) imported." & IIf(skipped.Count > 0, vbCrLf & "Skipped lines: " & String.Join(", ", skipped), ""))
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
End Class
