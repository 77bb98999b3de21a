''' <summary>
''' Drives the main window end to end against the local IMAP account Mailbox seeds, besides two
''' checks without mail: the built program keeps running, and the free-version offer opens both
''' pages through the BROWSER script. Window disposes the default MainForm and SelectAccount and
''' answers the offer, so each scan test starts on fresh forms; Queue writes rows straight into the
''' default SelectAccount list, and Start clears the log and answers the delete-options dialog. A
''' scan is still running when Start returns, so tests pump messages until the log lists "Scan
''' finished."
''' </summary>
Public Class MainFormTests

    <Fact>
    Public Sub ProgramStartsAndKeepsRunning()
        Dim exe As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../src/bin/Debug/net48/BounceDetector.exe"))
        Using program As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            ' WaitForExit returns False if the process still runs after 8 seconds, so the test
            ' passes only when it has not exited; Kill then ends it.
            Assert.False(program.WaitForExit(8000))
            program.Kill()
        End Using
    End Sub

    <Fact>
    Public Sub FreeVersionOfferOpensBothPagesAndStaysOpen()
        Dim opened As String = IO.Path.GetTempFileName()
        Dim browser As String = opened & ".sh"
        ' The script appends its first argument to the temp file; with BROWSER set to it, each
        ' page the offer opens becomes one line there.
        IO.File.WriteAllText(browser, "#!/bin/sh" & vbLf & "echo ""$1"" >> " & opened & vbLf)
        Process.Start("chmod", "+x " & browser).WaitForExit()
        Environment.SetEnvironmentVariable("BROWSER", browser)
        Dim stayed As Boolean
        My.Forms.MainForm = Nothing
        Dialogs.Answer(Sub() MainForm.Show(),
            New Action(Of Form)(Sub(f)
                                    Dim offer As FreeVersionNotification = CType(f, FreeVersionNotification)
                                    offer.ButtonX2.PerformClick()
                                    offer.ButtonX3.PerformClick()
                                    stayed = offer.Visible
                                    offer.ButtonX1.PerformClick()
                                End Sub))
        ' The script runs in its own process, so messages are pumped until both lines are in; they
        ' are sorted below because they can land in either order.
        Dialogs.Pump(Function() IO.File.ReadAllLines(opened).Length = 2)
        Assert.True(stayed)
        Assert.Equal({"http://www.trialpay.com/productpage/?c=YOUR_CAMPAIGN_ID&tid=YOUR_TRACKING_ID", "http://www.vendorshop.example/BuyNow.aspx"}, IO.File.ReadAllLines(opened).OrderBy(Function(line) line))
    End Sub

    ''' <summary>The main window, shown with its free-version offer answered Not Now.</summary>
    Private Function Window() As MainForm
        My.Forms.MainForm = Nothing
        My.Forms.SelectAccount = Nothing
        Dialogs.Answer(Sub() MainForm.Show(), New Action(Of Form)(Sub(f) CType(f, FreeVersionNotification).ButtonX1.PerformClick()))
        Return MainForm
    End Function

    Private Sub Queue(ByVal type As String, ByVal port As String)
        SelectAccount.ListViewEx2.Items.Add(New ListViewItem({"test", "127.0.0.1", port, Crypto.Encrypt("test", "astgd"), "False", "N/A", "N/A", type}))
    End Sub

    Private Sub Start(ByVal form As MainForm, ByVal delete As Boolean)
        ' Cleared so a "Scan finished." from an earlier scan cannot end the wait early.
        form.ListBox1.Items.Clear()
        Dialogs.Answer(Sub() form.ButtonItem1.PerformClick(),
            New Action(Of Form)(Sub(f)
                                    ' Both tests pass False, and the INBOX count after the first
                                    ' scan shows the messages stay.
                                    CType(f, DeleteOptions).CheckBoxX1.Checked = delete
                                    CType(f, DeleteOptions).ButtonX1.PerformClick()
                                End Sub))
    End Sub

    <Fact>
    Public Sub StartScansEveryQueuedAccountAndSaveResultsWritesTheTickedKinds()
        Mailbox.Seed({Mailbox.Hard, Mailbox.Soft, Mailbox.AutoReply, Mailbox.Ordinary})
        Dim form As MainForm = Window()
        Assert.Same(SelectAccount, form.TabPage1.Controls(0))
        Assert.Same(Settings, form.TabPage3.Controls(0))
        Assert.Equal({"The account list is empty. Add an account to the list first."}, Dialogs.Answer(Sub() form.ButtonItem1.PerformClick(), DialogResult.OK))
        Assert.Equal({"There are no results to save."}, Dialogs.Answer(Sub() form.ButtonItem3.PerformClick(), DialogResult.OK))
        Queue("POP", "110")
        Queue("IMAP", "143")
        Start(form, False)
        Dialogs.Pump(Function() form.ListBox1.Items.Contains("Scan finished."))
        Assert.False(My.Settings.Processlog)
        ' Both accounts read the same four messages; of the six rows, the four saved below are two
        ' Hard Bounce and two Auto-Reply rows.
        Assert.Equal(6, form.DataGridViewX1.Rows.Count)
        Assert.Equal({"4", "100"}, AccountTests.Cells(SelectAccount.ListViewEx2.Items(0)).Skip(5).Take(2))
        Assert.Equal(4, Mailbox.Subjects("INBOX").Count)

        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "bounce-results-" & Guid.NewGuid().ToString("N") & ".txt")
        Dim faults As New List(Of String)
        Dim shown As List(Of String) = Dialogs.Answer(Sub() form.ButtonItem3.PerformClick(),
            New Action(Of Form)(Sub(f)
                                    Dim dialog As SavingDialog = CType(f, SavingDialog)
                                    For Each panel As DevComponents.DotNetBar.ItemPanel In {dialog.ItemPanel1, dialog.ItemPanel2, dialog.ItemPanel3, dialog.ItemPanel4}
                                        For Each box As DevComponents.DotNetBar.CheckBoxItem In panel.Items.OfType(Of DevComponents.DotNetBar.CheckBoxItem)()
                                            ' A box counts as out of sight unless it is placed in
                                            ' the panel's main area and ends within its parent's
                                            ' client height.
                                            If box.Placement <> ToolStripItemPlacement.Main OrElse panel.Top + box.Bounds.Bottom > panel.Parent.ClientSize.Height Then faults.Add(box.Tooltip & " out of sight")
                                            Dim wanted As Boolean = box.Tooltip = "Hard Bounce" OrElse box.Tooltip = "Auto-Reply"
                                            ' Only Hard Bounce and Auto-Reply should be ticked; a
                                            ' box in the wrong state gets mouse messages 5 pixels
                                            ' in and halfway down, and is noted if that did not
                                            ' flip it.
                                            If box.Checked <> wanted Then Dialogs.Click(panel, New Point(box.Bounds.Left + 5, box.Bounds.Top + box.Bounds.Height \ 2))
                                            If box.Checked <> wanted Then faults.Add(box.Tooltip & " not flipped")
                                        Next
                                    Next
                                    dialog.ButtonX1.PerformClick()
                                End Sub),
            file, DialogResult.OK)
        Assert.Empty(faults)
        Assert.Equal({"4 record(s) saved."}, shown)
        Dim hard As String = "gone@example.com,Hard Bounce,test,Delivery Status Notification 5.1.1,smtp; 5.1.1 mailbox says no"
        Dim away As String = "away@example.com,Auto-Reply,test,Out of Office: Re: News,I am away this week."
        ' Each line is sender, kind, account name, subject, then diagnostic or body; sorted, the
        ' away lines precede the gone ones.
        Assert.Equal({away, away, hard, hard}, IO.File.ReadAllLines(file).OrderBy(Function(line) line))
    End Sub

    <Fact>
    Public Sub StopStartsNoFurtherAccount()
        Mailbox.Seed({Mailbox.Hard})
        Dim form As MainForm = Window()
        Queue("POP", "110")
        Queue("POP", "110")
        Start(form, False)
        ' Stop is pressed straight after Start, so the second account must keep N/A and the grid
        ' hold at most one row.
        form.ButtonItem2.PerformClick()
        Dialogs.Pump(Function() form.ListBox1.Items.Contains("Scan finished."))
        Assert.Equal("N/A", SelectAccount.ListViewEx2.Items(1).SubItems(5).Text)
        Assert.True(form.DataGridViewX1.Rows.Count <= 1)
    End Sub
End Class
