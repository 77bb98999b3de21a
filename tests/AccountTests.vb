Imports BounceDetector.AccountStoreDataSetTableAdapters

Public Class AccountTests

    ''' <summary>
    ''' Inserts rows straight into the account data file, so a page built later loads them without
    ''' going through any dialog.
    ''' </summary>
    Private ReadOnly Store As New Table1TableAdapter

    Public Sub New()
        ' xUnit builds a new instance for every test, so each test starts with no data file and so
        ' no stored accounts; File.Delete does nothing if the file is absent.
        IO.File.Delete(Table1TableAdapter.DataFile)
    End Sub

    ''' <summary>Clicks the text of the row's first cell with the mouse.</summary>
    Friend Shared Sub ClickCell(ByVal grid As DataGridView, ByVal row As Integer)
        Dim cell As Rectangle = grid.GetCellDisplayRectangle(0, row, False)
        ' The point is 10 pixels in from the cell's left and halfway down its full, uncut
        ' rectangle, so a cell at Top 22 with Height 22 is clicked at Y 33.
        Dialogs.Click(grid, New Point(cell.Left + 10, cell.Top + cell.Height \ 2))
    End Sub

    Friend Shared Function Cells(ByVal item As ListViewItem) As String()
        Return item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray()
    End Function

    ''' <summary>A fresh Accounts page, shown as the main window shows it.</summary>
    Private Function Page() As SelectAccount
        ' Setting a My.Forms default instance to Nothing disposes it, so the next use of
        ' SelectAccount builds a new page that reads the reset data file and starts with an empty
        ' queue list.
        My.Forms.SelectAccount = Nothing
        SelectAccount.Show()
        Return SelectAccount
    End Function

    <Fact>
    Public Sub StoreKeepsInsertedAccountsAndFillReplacesRows()
        Store.Insert("a@x", "pa", "h", "110", "False", "POP", "", "")
        Store.Insert("b@x", "pb", "h", "143", "True", "IMAP", "", "")
        Dim data As New AccountStoreDataSet
        ' A second adapter reads back through the data file; ClearBeforeFill makes the second Fill
        ' replace the two rows, kept in insertion order, instead of adding two more.
        Dim adapter As New Table1TableAdapter With {.ClearBeforeFill = True}
        Assert.Equal(2, adapter.Fill(data.Table1))
        adapter.Fill(data.Table1)
        Assert.Equal(2, data.Table1.Rows.Count)
        Assert.Equal({"b@x", "pb", "h", "143", "True", "IMAP", "", ""}, data.Table1.Rows(1).ItemArray)
    End Sub

    <Fact>
    Public Sub AddAccountRefusesAnEmptyFieldThenSavesEncrypted()
        Dim form As SelectAccount = Page()
        ' The first answer leaves the password empty and saves; the refusal message takes the OK,
        ' and AddAccount1, back on top, gets the third answer that completes it.
        Dim shown As List(Of String) = Dialogs.Answer(Sub() form.ButtonItem1.PerformClick(),
            New Action(Of Form)(Sub(f)
                                    Dim dialog As AddAccount1 = CType(f, AddAccount1)
                                    dialog.TextBoxX1.Text = "x@y"
                                    dialog.TextBoxX3.Text = "127.0.0.1"
                                    dialog.ButtonX1.PerformClick()
                                End Sub),
            DialogResult.OK,
            New Action(Of Form)(Sub(f)
                                    Dim dialog As AddAccount1 = CType(f, AddAccount1)
                                    dialog.TextBoxX2.Text = "pw"
                                    dialog.ComboBoxEx1.SelectedIndex = 0
                                    dialog.ButtonX1.PerformClick()
                                End Sub))
        Assert.Equal({"Please enter the account name, password and server."}, shown)
        ' The password is stored as Crypto.Encrypt of the typed text, type index 0 became IMAP,
        ' and the untouched port and flag were saved as 110 and False.
        Assert.Equal({"x@y", Crypto.Encrypt("pw", "astgd"), "127.0.0.1", "110", "False", "IMAP", "", ""}, form.AccountStoreDataSet.Table1.Rows.Cast(Of DataRow).Single().ItemArray)
        Dim reopened As String = Nothing
        Dialogs.Answer(Sub() form.ButtonItem1.PerformClick(),
            New Action(Of Form)(Sub(f)
                                    Dim dialog As AddAccount1 = CType(f, AddAccount1)
                                    ' Joins the three boxes and the type index, so ",1" means all
                                    ' three open empty with the second type chosen, whatever was
                                    ' just saved.
                                    reopened = dialog.TextBoxX1.Text & dialog.TextBoxX2.Text & dialog.TextBoxX3.Text & "," & dialog.ComboBoxEx1.SelectedIndex
                                    dialog.ButtonX3.PerformClick()
                                End Sub))
        Assert.Equal(",1", reopened)
    End Sub

    <Fact>
    Public Sub EditAccountSaveWritesTheQueuedRowBackAndCloseLeavesIt()
        Store.Insert("e@y", Crypto.Encrypt("old", "astgd"), "127.0.0.1", "110", "False", "POP", "", "")
        Dim form As SelectAccount = Page()
        ' Clicking an account's first cell queues it and raises a message, the only window here,
        ' so one OK answers it.
        Dim shown As List(Of String) = Dialogs.Answer(Sub() ClickCell(form.DataGridViewX1, 0), DialogResult.OK)
        Assert.Equal({"Successfully added in queue list."}, shown)
        Dim item As ListViewItem = form.ListViewEx2.Items(0)
        ' The queue list reorders the stored fields: name, server, port, the still-encrypted
        ' password, flag, two N/A cells, and the type last.
        Assert.Equal({"e@y", "127.0.0.1", "110", Crypto.Encrypt("old", "astgd"), "False", "N/A", "N/A", "POP"}, Cells(item))
        item.Selected = True
        Dim filled As String = Nothing
        Dialogs.Answer(Sub() form.ButtonItem2.PerformClick(),
            New Action(Of Form)(Sub(f)
                                    Dim dialog As EditAccount = CType(f, EditAccount)
                                    ' Read before any change: EditAccount shows the decrypted
                                    ' password and selects index 1 for POP.
                                    filled = dialog.TextBoxX1.Text & "," & dialog.TextBoxX2.Text & "," & dialog.ComboBoxEx1.SelectedIndex
                                    dialog.TextBoxX3.Text = "mail.local"
                                    dialog.TextBoxX2.Text = "new"
                                    dialog.ComboBoxEx1.SelectedIndex = 0
                                    dialog.ButtonX1.PerformClick()
                                End Sub),
            DialogResult.OK)
        Assert.Equal("e@y,old,1", filled)
        ' Saving rewrites the same ListViewItem in place, encrypting the new password again and
        ' storing type index 0 as IMAP.
        Assert.Equal({"e@y", "mail.local", "110", Crypto.Encrypt("new", "astgd"), "False", "N/A", "N/A", "IMAP"}, Cells(item))
        Dialogs.Answer(Sub() form.ButtonItem2.PerformClick(),
            New Action(Of Form)(Sub(f)
                                    Dim dialog As EditAccount = CType(f, EditAccount)
                                    dialog.TextBoxX3.Text = "other"
                                    dialog.ButtonX3.PerformClick()
                                End Sub))
        Assert.Equal("mail.local", item.SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub DeleteSelectedAndDeleteAllRemoveOnlyAfterYes()
        Dim form As SelectAccount = Page()
        form.ListViewEx2.Items.Add("one")
        form.ListViewEx2.Items.Add("two")
        form.ListViewEx2.Items(0).Selected = True
        ' Each delete button asks first: No leaves the list alone, while Yes removes only the
        ' selected item for ButtonItem8 and every item for ButtonItem9.
        Dialogs.Answer(Sub() form.ButtonItem8.PerformClick(), DialogResult.No)
        Assert.Equal(2, form.ListViewEx2.Items.Count)
        Dialogs.Answer(Sub() form.ButtonItem8.PerformClick(), DialogResult.Yes)
        Assert.Equal("two", form.ListViewEx2.Items.Cast(Of ListViewItem).Single().Text)
        Dialogs.Answer(Sub() form.ButtonItem9.PerformClick(), DialogResult.No)
        Assert.Equal(1, form.ListViewEx2.Items.Count)
        Dialogs.Answer(Sub() form.ButtonItem9.PerformClick(), DialogResult.Yes)
        Assert.Equal(0, form.ListViewEx2.Items.Count)
    End Sub

    <Fact>
    Public Sub BulkImportSavesGoodLinesAndNamesTheSkippedOnes()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "bounce-import.txt")
        ' Import lines follow the queue list's order, name, server, port, password, flag, type;
        ' the middle line has two fields and is skipped.
        IO.File.WriteAllLines(file, {"a@x,127.0.0.1,110,pa,False,POP", "short,line", "b@x,127.0.0.1,143,pb,True,IMAP"})
        Dim form As SelectAccount = Page()
        Dim shown As List(Of String) = Dialogs.Answer(Sub() form.ButtonItem10.PerformClick(),
            New Action(Of Form)(Sub(f) CType(f, ImportBulk).ButtonX1.PerformClick()), file, DialogResult.OK)
        ' Only one line is skipped, so "Skipped lines: 2" names the line number of "short,line"
        ' rather than a count.
        Assert.Equal({"2 account(s) imported." & vbCrLf & "Skipped lines: 2"}, shown)
        Dim rows As DataRow() = form.AccountStoreDataSet.Table1.Rows.Cast(Of DataRow).ToArray()
        Assert.Equal(2, rows.Length)
        Assert.Equal({"b@x", Crypto.Encrypt("pb", "astgd"), "127.0.0.1", "143", "True", "IMAP", "", ""}, rows(1).ItemArray)
    End Sub

    <Fact>
    Public Sub AccountStoreAddThisQueuesTheAccountInListOrder()
        Store.Insert("s@y", Crypto.Encrypt("pw", "astgd"), "127.0.0.1", "995", "True", "POP", "", "")
        Dim form As SelectAccount = Page()
        ' ButtonItem4 of the default main window opens AccountStore; clicking its first row raises
        ' the confirmation, which takes the OK, and the action then closes the window.
        Dim shown As List(Of String) = Dialogs.Answer(Sub() MainForm.ButtonItem4.PerformClick(),
            New Action(Of Form)(Sub(f)
                                    ClickCell(CType(f, AccountStore).DataGridViewX1, 0)
                                    f.Close()
                                End Sub), DialogResult.OK)
        Assert.Equal({"Successfully added for extraction."}, shown)
        ' The account lands in the queue list of the page Page just built, in the same column
        ' order and with the same encrypted password as one queued from the Accounts page.
        Assert.Equal({"s@y", "127.0.0.1", "995", Crypto.Encrypt("pw", "astgd"), "True", "N/A", "N/A", "POP"}, Cells(form.ListViewEx2.Items(0)))
    End Sub
End Class
