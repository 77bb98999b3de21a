<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the Settings form's buttons and checks the message boxes it shows and what it writes to
''' My.Settings, resetting the shared settings around the tests.
''' </summary>
Public Class SettingsTests

    ''' <summary>
    ''' CreateControl builds the form before Show, and Show runs inside Dialogs.Answer so a message
    ''' box raised while loading cannot block the test.
    ''' </summary>
    Private Function Page() As Settings
        Dim form As New Settings
        form.CreateControl()
        Dialogs.Answer(Sub() form.Show())
        Return form
    End Function

    <Fact>
    Public Sub SaveWritesValidValuesToMySettings()
        Dim form As Settings = Page()
        form.IntegerInput1.Value = 12
        form.IntegerInput2.Value = 34
        form.CheckBoxX3.Checked = True
        form.TextBoxX1.Text = "proxy.local"
        form.IntegerInput3.Value = 8080
        form.CheckBoxX5.Checked = True
        form.TextBoxX2.Text = "user"
        form.TextBoxX3.Text = "pass"
        ' Answer presses OK on every message box raised by the click and returns their texts.
        Dim shown As List(Of String) = Dialogs.Answer(Sub() form.ButtonX2.PerformClick(), DialogResult.OK)
        Assert.Equal({"Settings saved."}, shown)
        Assert.Equal(12, My.Settings.connectiontimeout)
        Assert.Equal(34, My.Settings.readtimeout)
        Assert.True(My.Settings.proxy)
        ' Choosing CheckBoxX3 is expected to leave Automatic off.
        Assert.False(My.Settings.Automatic)
        Assert.Equal("proxy.local", My.Settings.proxyaddress)
        Assert.Equal(8080, My.Settings.proxyport)
        Assert.True(My.Settings.proxyauth)
        Assert.Equal("user", My.Settings.ProxyUser)
        Assert.Equal("pass", My.Settings.ProxyPass)
        ' Restores defaults so these values do not carry into other tests.
        My.Settings.Reset()
    End Sub

    <Fact>
    Public Sub SaveRefusesMissingProxyUserAndZeroTimeout()
        ' Starts from defaults so the untouched 30-second default can be checked at the end.
        My.Settings.Reset()
        Dim form As Settings = Page()
        form.IntegerInput1.Value = 99
        form.CheckBoxX5.Checked = True
        form.TextBoxX2.Text = ""
        form.TextBoxX3.Text = "pass"
        Dim shown As List(Of String) = Dialogs.Answer(Sub() form.ButtonX2.PerformClick(), DialogResult.OK)
        ' Proxy authentication with an empty username is refused even though the other fields are
        ' valid.
        Assert.StartsWith("Please enter your Proxy username", shown.Single())
        form.CheckBoxX5.Checked = False
        form.IntegerInput1.Value = 0
        shown = Dialogs.Answer(Sub() form.ButtonX2.PerformClick(), DialogResult.OK)
        Assert.Equal({"Connection timeout must be greater than 0 seconds."}, shown)
        form.IntegerInput1.Value = 5
        form.IntegerInput2.Value = 0
        shown = Dialogs.Answer(Sub() form.ButtonX2.PerformClick(), DialogResult.OK)
        Assert.Equal({"Read timeout must be greater than 0 seconds."}, shown)
        ' None of the three refused saves wrote anything: the timeout is still the default 30, not
        ' 99, and proxyauth is still off.
        Assert.Equal(30, My.Settings.connectiontimeout)
        Assert.False(My.Settings.proxyauth)
    End Sub

    <Fact>
    Public Sub FactorySettingsResetsTheControlsOnly()
        My.Settings.Reset()
        Dim form As Settings = Page()
        form.IntegerInput1.Value = 7
        form.CheckBoxX3.Checked = True
        form.TextBoxX1.Text = "proxy.local"
        form.CheckBoxX5.Checked = True
        ' Factory settings refill the controls with defaults: a 30-second timeout, CheckBoxX4
        ' checked and the proxy fields cleared.
        Dim shown As List(Of String) = Dialogs.Answer(Sub() form.ButtonX3.PerformClick(), DialogResult.OK)
        Assert.Equal({"Factory settings loaded."}, shown)
        Assert.Equal(30, form.IntegerInput1.Value)
        Assert.True(form.CheckBoxX4.Checked)
        Assert.False(form.CheckBoxX3.Checked)
        Assert.Equal("", form.TextBoxX1.Text)
        Assert.False(form.CheckBoxX5.Checked)
    End Sub
End Class

''' <summary>
''' Checks that both ciphers round-trip a value, and that bad input gives a marker string instead of
''' an exception.
''' </summary>
Public Class CryptoTests

    <Fact>
    Public Sub BothCiphersRoundTripAndReportBadInput()
        Dim sealed As String = Crypto.Encrypt("secret", "astgd")
        Assert.NotEqual("secret", sealed)
        Assert.Equal("secret", Crypto.Decrypt(sealed, "astgd"))
        ' Crypto answers a wrong key or non-Base64 input with "Error", while EncryptionClass
        ' answers bad input with "Invalid".
        Assert.Equal("Error", Crypto.Decrypt(sealed, "other"))
        Assert.Equal("Error", Crypto.Decrypt("not base64!", "astgd"))
        Assert.Equal("secret", EncryptionClass.Decrypt(EncryptionClass.Encrypt("secret", "k"), "k"))
        Assert.Equal("Invalid", EncryptionClass.Decrypt("not base64!", "k"))
    End Sub
End Class
