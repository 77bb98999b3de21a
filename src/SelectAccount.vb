Imports System.ComponentModel
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Public Class SelectAccount
    Private Sub NextStepButton1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub SelectAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ClearBeforeFill is set, so loading again replaces the rows instead of appending to them.
        Me.Table1TableAdapter.Fill(Me.AccountStoreDataSet.Table1)
    End Sub

    Private Sub DeleteSel_Executed(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteSel.Executed
        ' MultiSelect is off, so at most one item can be selected.
        If Me.ListViewEx2.SelectedItems.Count > 0 Then
            Select Case MsgBox("Are you sure to delete the selected account?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    ' This removes the account only from the queue list; the saved account stays
                    ' in the table.
                    Me.ListViewEx2.SelectedItems.Item(0).Remove()
                Case MsgBoxResult.No

            End Select

        Else
            MsgBox("Select an account first to delete.")
        End If
    End Sub

    Private Sub DeleteAll_Executed(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteAll.Executed
        ' An empty list exits without a prompt.
        If Me.ListViewEx2.Items.Count > 0 Then
            Dim res As MsgBoxResult
            res = MsgBox("Are you sure to delete all account from list?", MsgBoxStyle.YesNo)
            Select Case res
                Case MsgBoxResult.Yes
                    Me.ListViewEx2.Items.Clear()
            End Select
        End If
    End Sub

    Private Sub AddAccount_Executed(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddAccountcmd.Executed
        AddAccount1.ShowDialog(Me)
        Me.Table1TableAdapter.Fill(Me.AccountStoreDataSet.Table1)
    End Sub

    Private Sub EditAccountcmd_Executed(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditAccountcmd.Executed
        If Me.ListViewEx2.SelectedItems.Count > 0 Then
            With EditAccount
                .TextBoxX1.Text = Me.ListViewEx2.SelectedItems.Item(0).Text
                .TextBoxX3.Text = Me.ListViewEx2.SelectedItems.Item(0).SubItems(1).Text
                .IntegerInput1.Value = Me.ListViewEx2.SelectedItems.Item(0).SubItems(2).Text
                ' The password is kept encrypted in sub-item 3, so the key here must match the one
                ' used in the Save branch below.
                .TextBoxX2.Text = Crypto.Decrypt(Me.ListViewEx2.SelectedItems.Item(0).SubItems(3).Text, "astgd")
                ' This expects the "True" or "False" text that the Save branch writes.
                .CheckBoxX1.Checked = Me.ListViewEx2.SelectedItems.Item(0).SubItems(4).Text
                ' Any type other than "IMAP" selects index 1.
                If Me.ListViewEx2.SelectedItems.Item(0).SubItems(7).Text = "IMAP" Then
                    .ComboBoxEx1.SelectedIndex = 0
                Else
                    .ComboBoxEx1.SelectedIndex = 1
                End If
                .ShowDialog(Me)
                ' Only "Save" writes back to the row; any other value leaves it unchanged.
                Select Case EditAccount.Buttonpressed
                    Case "Close"
                    Case "Save"
                        Me.ListViewEx2.SelectedItems.Item(0).Text = .TextBoxX1.Text
                        Me.ListViewEx2.SelectedItems.Item(0).SubItems(1).Text = .TextBoxX3.Text
                        Me.ListViewEx2.SelectedItems.Item(0).SubItems(2).Text = .IntegerInput1.Value
                        Me.ListViewEx2.SelectedItems.Item(0).SubItems(3).Text = Crypto.Encrypt(.TextBoxX2.Text, "astgd")
                        Me.ListViewEx2.SelectedItems.Item(0).SubItems(4).Text = .CheckBoxX1.Checked.ToString
                        If .ComboBoxEx1.SelectedIndex = 0 Then
                            Me.ListViewEx2.SelectedItems.Item(0).SubItems(7).Text = "IMAP"
                        Else
                            Me.ListViewEx2.SelectedItems.Item(0).SubItems(7).Text = "POP"
                        End If
                        MsgBox("Account saved.")

                End Select


            End With

        Else
            MsgBox("Please select a account from below list and then try again.")
        End If
    End Sub

    Private Sub ButtonItem10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem10.Click
        ImportBulk.ShowDialog(Me)
        Me.Table1TableAdapter.Fill(Me.AccountStoreDataSet.Table1)
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Only the button column (index 0) queues an account; the saved accounts table is never
    ''' changed here.
    ''' </summary>
    Private Sub DataGridViewX1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewX1.CellContentClick
        Try
            If (e.ColumnIndex = 0) Then
                Dim TypeStr As String
                Dim rowIndex As Integer = e.RowIndex
                Dim accountName, sslStr, accountPassword, popServer, popPort As String
                Dim addedIndex As Integer
                ' Cells follow the grid's column order: 1 AccName, 2 AccPass, 3 Popserver, 4
                ' Popport, 5 EnableSSL, 6 Custom1.
                accountName = DataGridViewX1.Rows(rowIndex).Cells(1).Value
                accountPassword = DataGridViewX1.Rows(rowIndex).Cells(2).Value
                popServer = DataGridViewX1.Rows(rowIndex).Cells(3).Value
                popPort = DataGridViewX1.Rows(rowIndex).Cells(4).Value
                sslStr = DataGridViewX1.Rows(rowIndex).Cells(5).Value
                TypeStr = DataGridViewX1.Rows(rowIndex).Cells(6).Value
                ListViewEx2.Items.Add(accountName)
                addedIndex = ListViewEx2.Items.Count - 1
                ' Sub-items must be added in the list's column order (server, port, password, SSL,
                ' Count, Done, Type) because the edit handler reads them back by index.
                ListViewEx2.Items.Item(addedIndex).SubItems.Add(popServer)
                ListViewEx2.Items.Item(addedIndex).SubItems.Add(popPort)
                ListViewEx2.Items.Item(addedIndex).SubItems.Add(accountPassword)
                ListViewEx2.Items.Item(addedIndex).SubItems.Add(sslStr)
                ListViewEx2.Items.Item(addedIndex).SubItems.Add("N/A")
                ListViewEx2.Items.Item(addedIndex).SubItems.Add("N/A")
                ListViewEx2.Items.Item(addedIndex).SubItems.Add(TypeStr)
                MsgBox("Successfully added in queue list.")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
