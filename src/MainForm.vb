''' <summary>
''' Runs the scan of the queued accounts on a background thread, while the account list and settings
''' forms sit inside its tabs. For each queued row, the worker reads the cells through Invoke and
''' joins them into one detail string, with the password cell passed through Crypto.Decrypt. It
''' hands that string to an IMAP or POP scanner, chosen by the row's type cell. The scanners' events
''' come back through Invoke to the notice list, the current row's cells, the progress bar and the
''' grid. Stop sets a flag that is read between accounts, and it also cancels the running scanner's
''' task.
''' </summary>
Public Class MainForm

    ''' <summary>
    ''' WithEvents makes the Handles clauses below follow whichever instance is assigned, so each
    ''' new scanner reaches the same handlers.
    ''' </summary>
    Private WithEvents imapScanner As GetEmailFromAccount
    Private WithEvents popScanner As GetEmailFromAccountPop
    ' The scanner of the account being scanned, Nothing between accounts.
    Private scanner As Object
    Private scanRow As ListViewItem
    Private worker As Threading.Thread
    Private stopping As Boolean

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HostPage(SelectAccount, TabPage1)
        HostPage(Settings, TabPage3)
    End Sub

    Private Sub HostPage(ByVal page As Form, ByVal tab As TabPage)
        ' A Form must stop being top-level before it can be added to a TabPage's controls; adding
        ' it otherwise throws.
        page.TopLevel = False
        page.Dock = DockStyle.Fill
        tab.Controls.Add(page)
        page.Show()
    End Sub

    Private Sub MainForm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        FreeVersionNotification.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Asks the delete option, then scans each queued account in turn off the UI thread.
    ''' </summary>
    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        If worker IsNot Nothing AndAlso worker.IsAlive Then Exit Sub
        If SelectAccount.ListViewEx2.Items.Count = 0 Then
            MsgBox("The account list is empty. Add an account to the list first.")
            Exit Sub
        End If
        DeleteOptions.ShowDialog(Me)
        ' The rows are copied to a list so that the worker walks a fixed snapshot rather than the
        ' ListView's own collection.
        Dim rows As New List(Of ListViewItem)
        For Each row As ListViewItem In SelectAccount.ListViewEx2.Items
            rows.Add(row)
        Next
        stopping = False
        TabControl1.SelectedTab = TabPage2
        worker = New Threading.Thread(Sub() ScanAll(rows))
        worker.IsBackground = True
        worker.Start()
    End Sub

    Private Sub ScanAll(ByVal rows As List(Of ListViewItem))
        For Each row As ListViewItem In rows
            If stopping Then Exit For
            ' A row needs at least eight sub-items: sub-item 3 is the one decrypted, sub-item 7
            ' picks the scanner, and sub-items 5 and 6 are later overwritten by progress.
            Dim cells As String() = CType(Me.Invoke(New Func(Of String())(Function() {row.Text, row.SubItems(1).Text, row.SubItems(2).Text, row.SubItems(3).Text, row.SubItems(4).Text, row.SubItems(7).Text})), String())
            Dim maildetail As String = cells(0) & "," & cells(1) & "," & cells(2) & "," & Crypto.Decrypt(cells(3), "astgd") & "," & cells(4)
            scanRow = row
            If cells(5) = "IMAP" Then
                imapScanner = New GetEmailFromAccount(maildetail)
                scanner = imapScanner
            Else
                popScanner = New GetEmailFromAccountPop(maildetail)
                scanner = popScanner
            End If
            Try
                scanner.Getemailbundle()
                ' A failed account only adds a notice prefixed with its name, and the loop goes on
                ' to the next account.
                If scanner.Issuccess = False Then Scanner_Sendnotice(cells(0) & ": " & scanner.Errordetails)
            Catch ex As Exception
                Scanner_Sendnotice(cells(0) & ": " & ex.Message)
            End Try
            scanner.Dispose()
            scanner = Nothing
        Next
        Scanner_Sendnotice("Scan finished.")
    End Sub

    Private Sub Scanner_Sendnotice(ByVal noticedetails As String) Handles imapScanner.Sendnotice, popScanner.Sendnotice
        ' Setting TopIndex to the new item's index scrolls the list to the latest notice.
        Me.Invoke(New MethodInvoker(Sub() ListBox1.TopIndex = ListBox1.Items.Add(noticedetails)))
    End Sub

    Private Sub Scanner_Sendprogress(ByVal progress As String, ByVal totalcon As Boolean, ByVal actprog As Boolean) Handles imapScanner.Sendprogress, popScanner.Sendprogress
        Me.Invoke(New MethodInvoker(Sub()
                      If totalcon Then
                          scanRow.SubItems(5).Text = progress
                      ElseIf actprog Then
                          scanRow.SubItems(6).Text = progress
                      Else
                          ' Neither flag set means overall progress: the text is read as a whole
                          ' number and clamped, so "130" shows 100 and "-5" shows 0. Text that is
                          ' not a number makes CInt throw.
                          ProgressBar1.Value = Math.Max(0, Math.Min(100, CInt(progress)))
                      End If
                  End Sub))
    End Sub

    ''' <summary>
    ''' Copies the records now: the scanner clears the array after the event.
    ''' </summary>
    Private Sub Scanner_Sendresult(ByVal emaillist As Chilkat.StringArray) Handles imapScanner.Sendresult, popScanner.Sendresult
        Dim records As New List(Of String())
        For i As Integer = 0 To emaillist.Count - 1
            records.Add(emaillist.GetString(i).Split(","c))
        Next
        Me.Invoke(New MethodInvoker(Sub()
                      For Each record As String() In records
                          DataGridViewX1.Rows.Add(record)
                      Next
                  End Sub))
    End Sub

    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        stopping = True
        ' Taken into a local first, because the worker may set scanner to Nothing between the
        ' check and the assignment.
        Dim running As Object = scanner
        If running IsNot Nothing Then running.Cancelcurrenttask = True
    End Sub

    ''' <summary>
    ''' Writes the results of the bounce types picked in SavingDialog, one record a line.
    ''' </summary>
    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        If DataGridViewX1.Rows.Count = 0 Then
            MsgBox("There are no results to save.")
            Exit Sub
        End If
        ' Reset before showing, so closing SavingDialog without proceeding cannot reuse a True
        ' left by an earlier save.
        SavingDialog.proceedpressed = False
        SavingDialog.ShowDialog(Me)
        If Not SavingDialog.proceedpressed OrElse SaveFileDialog1.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim types As New List(Of String)
        For i As Integer = 0 To SavingDialog.savebouncecollection.Count - 1
            types.Add(SavingDialog.savebouncecollection.GetString(i))
        Next
        Dim lines As New List(Of String)
        For Each row As DataGridViewRow In DataGridViewX1.Rows
            If types.Contains(CStr(row.Cells(1).Value)) Then
                lines.Add(String.Join(",", row.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value))))
            End If
        Next
        ' Overwrites the chosen file; with no matching rows, the file is left empty.
        IO.File.WriteAllLines(SaveFileDialog1.FileName, lines)
        MsgBox(lines.Count & " record(s) saved.")
    End Sub

    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        AccountStore.ShowDialog(Me)
    End Sub
End Class
