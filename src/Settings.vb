''' <summary>
''' Form for editing settings: on load it copies each My.Settings value into its control, the save
''' handler validates the controls and writes them back, and the reset handler only refills the
''' controls with fixed defaults. Nothing reaches My.Settings unless the save handler passes every
''' check.
''' </summary>
Public Class Settings

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        IntegerInput1.Value = 30
        IntegerInput2.Value = 30
        CheckBoxX1.Checked = True
        CheckBoxX2.Checked = True
        CheckBoxX4.Checked = True
        CheckBoxX3.Checked = False
        TextBoxX1.Text = ""
        IntegerInput3.Value = 0
        CheckBoxX5.Checked = False
        TextBoxX2.Text = ""
        TextBoxX3.Text = ""
        ' Only the controls change here; the stored settings stay as they were until the save
        ' handler runs.
        MsgBox("Factory settings loaded.")
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Credentials are checked only when CheckBoxX5 is ticked, so unticking it lets empty
        ' username and password fields be saved.
        If CheckBoxX5.Checked = True Then
            Dim userMissing As Integer
            ' Only an empty string counts as missing, so a value of only spaces passes.
            If TextBoxX2.Text IsNot Nothing AndAlso String.IsNullOrEmpty(TextBoxX2.Text) = True Then
                userMissing = 1
            Else
                userMissing = 0
            End If
            Dim passwordMissing As Integer
            If TextBoxX3.Text IsNot Nothing AndAlso String.IsNullOrEmpty(TextBoxX3.Text) = True Then
                passwordMissing = 1
            Else
                passwordMissing = 0
            End If
            ' Or combines the two 0/1 flags bitwise, and any nonzero result counts as True:
            ' username empty (1) with password filled (0) gives 1, which blocks the save.
            If userMissing Or passwordMissing Then
                MsgBox("Please enter your Proxy username and proxy password as you checked Authentication Needed. You can also uncheck Authentication Needed.")
                Exit Sub
            End If
        End If
        ' Checks run in order and the first failure exits with one message. IntegerInput3 has no
        ' check here, so a port of 0 is saved as entered.
        If IntegerInput1.Value <= 0 Then
            MsgBox("Connection timeout must be greater than 0 seconds.")
            Exit Sub
        End If
        If IntegerInput2.Value <= 0 Then
            MsgBox("Read timeout must be greater than 0 seconds.")
            Exit Sub
        End If
        My.Settings.connectiontimeout = IntegerInput1.Value
        My.Settings.readtimeout = IntegerInput2.Value
        My.Settings.Processlog = CheckBoxX1.Checked
        My.Settings.processheader = CheckBoxX2.Checked
        My.Settings.Automatic = CheckBoxX4.Checked
        My.Settings.proxy = CheckBoxX3.Checked
        My.Settings.proxyaddress = TextBoxX1.Text
        My.Settings.proxyport = IntegerInput3.Value
        My.Settings.proxyauth = CheckBoxX5.Checked
        My.Settings.ProxyUser = TextBoxX2.Text
        My.Settings.ProxyPass = TextBoxX3.Text
        MsgBox("Settings saved.")
    End Sub

    Private Sub Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IntegerInput1.Value = My.Settings.connectiontimeout
        IntegerInput2.Value = My.Settings.readtimeout
        CheckBoxX1.Checked = My.Settings.Processlog
        CheckBoxX2.Checked = My.Settings.processheader
        CheckBoxX4.Checked = My.Settings.Automatic
        CheckBoxX3.Checked = My.Settings.proxy
        TextBoxX1.Text = My.Settings.proxyaddress
        IntegerInput3.Value = My.Settings.proxyport
        TextBoxX2.Text = My.Settings.ProxyUser
        TextBoxX3.Text = My.Settings.ProxyPass
        CheckBoxX5.Checked = My.Settings.proxyauth
    End Sub
End Class
