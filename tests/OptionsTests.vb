Imports System.Text

<Collection("Program")>
Public Class OptionsTests

    <Fact>
    Public Sub ShowsTheSavedSettingsAndOkSavesWhatWasTyped()
        ' Arguments alternate setting names and values; both passwords are given as UTF-8 bytes,
        ' so the dialog must decode them to show the text checked below.
        ResetSettings("Username", "ann", "Password", Encoding.UTF8.GetBytes("pw1"), "ProxyServer", "proxy.local:3128",
                      "ProxyUsername", "pu", "ProxyPassword", Encoding.UTF8.GetBytes("ppw"), "Proxy", True,
                      "UploadImmediate", True, "Nodisturb", False, "SaveQueue", True, "NoTips", False)
        Using op As New Options
            op.Show()
            Assert.Equal("ann", op.tbzUsername.Text)
            Assert.Equal("pw1", op.tbzPassword.Text)
            Assert.Equal("proxy.local:3128", op.tbpServer.Text)
            Assert.Equal("pu", op.tbpUsername.Text)
            Assert.Equal("ppw", op.tbpPassword.Text)
            Assert.True(op.cProxy.Checked)
            Assert.True(op.cImmediate.Checked)
            Assert.False(op.cTray.Checked)
            Assert.True(op.cSaveQ.Checked)
            Assert.False(op.cTips.Checked)

            op.tbzUsername.Text = "bob"
            op.tbzPassword.Text = "pw2"
            op.cProxy.Checked = False
            op.cTray.Checked = True
            op.cTips.Checked = True
            ' Only the user name, the password and three boxes were changed; OK must write the
            ' whole form back, as the reads after the dialog is disposed check.
            op.OK_Button.PerformClick()

            Assert.Equal(DialogResult.OK, op.DialogResult)
        End Using
        Assert.Equal("bob", ReadFromRegistry("Username"))
        Assert.Equal("pw2", Encoding.UTF8.GetString(ReadFromRegistry("Password")))
        Assert.False(CBool(ReadFromRegistry("Proxy")))
        Assert.True(CBool(ReadFromRegistry("Nodisturb")))
        Assert.True(CBool(ReadFromRegistry("NoTips")))
        ' The proxy password was never edited, so it must come back as the same bytes it was saved
        ' with.
        Assert.Equal("ppw", Encoding.UTF8.GetString(ReadFromRegistry("ProxyPassword")))
    End Sub

    <Fact>
    Public Sub AnEmptyUsernameOrPasswordAsksToExitAndNoKeepsTheDialogOpen()
        ' With no settings given, only the user name gets typed and the password box is left
        ' empty.
        ResetSettings()
        Using op As New Options, d As New Dialogs
            op.Show()
            op.tbzUsername.Text = "ann"
            ' The answer No is set up before the click that brings up the question; answering No
            ' must leave the dialog open and write nothing.
            d.Message(DialogResult.No)
            op.OK_Button.PerformClick()

            Assert.True(d.Done)
            Assert.Contains("Do you wish to exit?", d.Messages(0))
            Assert.True(op.Visible)
            Assert.Null(ReadFromRegistry("Username"))

            ' Cancel with nothing saved asks the same.
            d.Message(DialogResult.No)
            op.Cancel_Button.PerformClick()
            Assert.True(d.Done)
            Assert.True(op.Visible)
        End Using
    End Sub
End Class
