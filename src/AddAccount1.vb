Public Class AddAccount1

    ''' <summary>
    ''' Saves the account to the store with its password encrypted, then closes.
    ''' </summary>
    Protected Overridable Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If TextBoxX1.Text = "" OrElse TextBoxX2.Text = "" OrElse TextBoxX3.Text = "" Then
            MsgBox("Please enter the account name, password and server.")
            Exit Sub
        End If
        Dim adapter As New AccountStoreDataSetTableAdapters.Table1TableAdapter
        adapter.Insert(TextBoxX1.Text, Crypto.Encrypt(TextBoxX2.Text, "astgd"), TextBoxX3.Text, IntegerInput1.Value, CheckBoxX1.Checked.ToString, IIf(ComboBoxEx1.SelectedIndex = 0, "IMAP", "POP"), "", "")
        ' The dialog is a default instance: cleared, so the next Add starts empty.
        TextBoxX1.Text = ""
        TextBoxX2.Text = ""
        TextBoxX3.Text = ""
        IntegerInput1.Value = 110
        CheckBoxX1.Checked = False
        ComboBoxEx1.SelectedIndex = 1
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        MsgBox(CheckPopaccount.CheckAccount(TextBoxX3.Text, TextBoxX1.Text, TextBoxX2.Text, IntegerInput1.Value, CheckBoxX1.Checked))
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Me.Close()
    End Sub
End Class
