Imports System.Text
''' <summary>
''' Dialog that fills its controls from saved settings when opened, writes them back on OK, and will
''' not close while no username and password are available, offering instead to quit the whole
''' application.
''' </summary>
Public Class Options

    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Each control is filled from the value stored under its key. The two passwords are stored
        ' as UTF-8 bytes and are decoded only when a value exists, so a missing entry leaves the
        ' box empty.
        tbzUsername.Text = ReadFromRegistry("Username")
        Dim savedPassword As Byte() = ReadFromRegistry("Password")
        If savedPassword IsNot Nothing Then tbzPassword.Text = Encoding.UTF8.GetString(savedPassword)
        tbpUsername.Text = ReadFromRegistry("ProxyUsername")
        Dim savedProxyPassword As Byte() = ReadFromRegistry("ProxyPassword")
        If savedProxyPassword IsNot Nothing Then tbpPassword.Text = Encoding.UTF8.GetString(savedProxyPassword)
        tbpServer.Text = ReadFromRegistry("ProxyServer")
        cProxy.Checked = ReadFromRegistry("Proxy")
        cImmediate.Checked = ReadFromRegistry("UploadImmediate")
        cTray.Checked = ReadFromRegistry("Nodisturb")
        cSaveQ.Checked = ReadFromRegistry("SaveQueue")
        cTips.Checked = ReadFromRegistry("NoTips")

        ttOptions.SetToolTip(Me.tbzUsername, "Provide your Zenfolio Username")
        ttOptions.SetToolTip(Me.tbzPassword, "Provide your Zenfolio Password")
        ttOptions.SetToolTip(Me.tbpUsername, "Provide your proxy Username")
        ttOptions.SetToolTip(Me.tbpPassword, "Provide your proxy Password")
        ttOptions.SetToolTip(Me.tbpServer, "Provide your proxy server IP address or name")
        ttOptions.SetToolTip(Me.cProxy, "Check this if you are behind firewall" & vbNewLine & _
                             "Please specify Server name, Username and Password if any")
        ttOptions.SetToolTip(Me.cSaveQ, "Upload queue will be saved if you check this")
        ttOptions.SetToolTip(Me.cTray, "Zenfolio Dropbox will load in system tray next to the clock" & vbNewLine & _
                             "Upload immediately must be checked and Default Gallery must be set" & vbNewLine & _
                             "for silent background uploads")
        ttOptions.SetToolTip(Me.cImmediate, "Files will be uploaded immediately when added " & vbNewLine & _
                             "to the upload queue if you check this" & vbNewLine & _
                             "Otherwise Upload button must be clicked to start uploading files in the queue")

        ' The checkbox stores the NoTips key, so tooltips are active only while it is unchecked.
        ttOptions.Active = Not cTips.Checked

    End Sub

    ''' <summary>
    ''' Both OK_Button and Button1 are routed here, so either control validates and saves the
    ''' settings.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click, Button1.Click

        ' Validation uses the text typed in the form, not the stored values. If either field is
        ' empty, nothing is written; answering Yes ends the application at once, while No returns
        ' to the open dialog.
        If tbzUsername.Text = "" Or tbzPassword.Text = "" Then
            Dim msg As MsgBoxResult = MsgBox("Zenfolio Username and Password must be supplied " &
                                                "in order to continue using this application. " & _
                                                "Do you wish to exit?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Zenfolio Dropbox Options")
            If msg = vbYes Then End
            Exit Sub
        End If

        WriteToRegistry("Username", Me.tbzUsername.Text)
        WriteToRegistry("Password", Encoding.UTF8.GetBytes(Me.tbzPassword.Text))
        WriteToRegistry("Proxy", Me.cProxy.Checked)
        WriteToRegistry("ProxyServer", Me.tbpServer.Text)
        WriteToRegistry("ProxyUsername", Me.tbpUsername.Text)
        ' The proxy password is written only when the box has text, so clearing the box leaves any
        ' proxy password saved earlier in place.
        If tbpPassword.Text <> "" Then WriteToRegistry("ProxyPassword", Encoding.UTF8.GetBytes(Me.tbpPassword.Text))
        WriteToRegistry("UploadImmediate", Me.cImmediate.Checked)
        WriteToRegistry("Nodisturb", Me.cTray.Checked)
        WriteToRegistry("SaveQueue", Me.cSaveQ.Checked)
        WriteToRegistry("NoTips", Me.cTips.Checked)

        ' Setting DialogResult before Close lets the code that showed the dialog read OK as the
        ' result.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click, Button2.Click

        ' Cancel checks what is already stored rather than what is in the form. Once credentials
        ' have been saved, edits can be discarded freely; with nothing stored, Cancel gives the
        ' same exit prompt as OK.
        Dim savedPassword As Byte() = ReadFromRegistry("Password")
        If ReadFromRegistry("Username") = "" Or savedPassword Is Nothing Then
            Dim msg As MsgBoxResult = MsgBox("Zenfolio Username and Password must be saved " &
                                                "in order to continue using this application. " & _
                                                "Do you wish to exit?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Zenfolio Dropbox Options")
            If msg = vbYes Then End
            Exit Sub
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Keeps tooltips in step with the checkbox while the dialog is open, using the same rule as on
    ''' load.
    ''' </summary>
    Private Sub cTips_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTips.CheckedChanged

        ttOptions.Active = Not cTips.Checked

    End Sub

End Class
