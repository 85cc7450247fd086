<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.tbpPassword = New System.Windows.Forms.TextBox
        Me.tbpUsername = New System.Windows.Forms.TextBox
        Me.tbpServer = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.cProxy = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.tbzUsername = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.tbzPassword = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.cTray = New System.Windows.Forms.CheckBox
        Me.cImmediate = New System.Windows.Forms.CheckBox
        Me.cSaveQ = New System.Windows.Forms.CheckBox
        Me.ttOptions = New System.Windows.Forms.ToolTip(Me.components)
        Me.cTips = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(139, 330)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button2, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(139, 330)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1.Location = New System.Drawing.Point(3, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "OK"
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button2.Location = New System.Drawing.Point(76, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Cancel"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.tbpPassword)
        Me.GroupBox4.Controls.Add(Me.tbpUsername)
        Me.GroupBox4.Controls.Add(Me.tbpServer)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.cProxy)
        Me.GroupBox4.Location = New System.Drawing.Point(11, 93)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(273, 122)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Internet Connection"
        '
        'tbpPassword
        '
        Me.tbpPassword.Location = New System.Drawing.Point(64, 88)
        Me.tbpPassword.Name = "tbpPassword"
        Me.tbpPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbpPassword.Size = New System.Drawing.Size(193, 20)
        Me.tbpPassword.TabIndex = 10
        Me.tbpPassword.Tag = "ProxyPassword"
        '
        'tbpUsername
        '
        Me.tbpUsername.Location = New System.Drawing.Point(64, 62)
        Me.tbpUsername.Name = "tbpUsername"
        Me.tbpUsername.Size = New System.Drawing.Size(193, 20)
        Me.tbpUsername.TabIndex = 9
        Me.tbpUsername.Tag = "ProxyUsername"
        '
        'tbpServer
        '
        Me.tbpServer.Location = New System.Drawing.Point(64, 36)
        Me.tbpServer.Name = "tbpServer"
        Me.tbpServer.Size = New System.Drawing.Size(193, 20)
        Me.tbpServer.TabIndex = 8
        Me.tbpServer.Tag = "ProxyServer"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Password"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Username"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(19, 39)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Server"
        '
        'cProxy
        '
        Me.cProxy.AutoSize = True
        Me.cProxy.Location = New System.Drawing.Point(6, 19)
        Me.cProxy.Name = "cProxy"
        Me.cProxy.Size = New System.Drawing.Size(74, 17)
        Me.cProxy.TabIndex = 4
        Me.cProxy.Tag = "Proxy"
        Me.cProxy.Text = "Use Proxy"
        Me.cProxy.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.tbzUsername)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.tbzPassword)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Location = New System.Drawing.Point(11, 13)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(273, 74)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Zenfolio"
        '
        'tbzUsername
        '
        Me.tbzUsername.Location = New System.Drawing.Point(101, 13)
        Me.tbzUsername.Name = "tbzUsername"
        Me.tbzUsername.Size = New System.Drawing.Size(156, 20)
        Me.tbzUsername.TabIndex = 1
        Me.tbzUsername.Tag = "Username"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Username / Email"
        '
        'tbzPassword
        '
        Me.tbzPassword.Location = New System.Drawing.Point(101, 40)
        Me.tbzPassword.Name = "tbzPassword"
        Me.tbzPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbzPassword.Size = New System.Drawing.Size(156, 20)
        Me.tbzPassword.TabIndex = 3
        Me.tbzPassword.Tag = "Password"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(42, 43)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Password"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cTray)
        Me.GroupBox6.Controls.Add(Me.cImmediate)
        Me.GroupBox6.Location = New System.Drawing.Point(11, 222)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(273, 67)
        Me.GroupBox6.TabIndex = 12
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "When I drop files..."
        '
        'cTray
        '
        Me.cTray.AutoSize = True
        Me.cTray.Location = New System.Drawing.Point(7, 44)
        Me.cTray.Name = "cTray"
        Me.cTray.Size = New System.Drawing.Size(162, 17)
        Me.cTray.TabIndex = 1
        Me.cTray.Tag = "TrayStatusOnly"
        Me.cTray.Text = "Upload without disturbing me"
        Me.cTray.UseVisualStyleBackColor = True
        '
        'cImmediate
        '
        Me.cImmediate.AutoSize = True
        Me.cImmediate.Location = New System.Drawing.Point(7, 20)
        Me.cImmediate.Name = "cImmediate"
        Me.cImmediate.Size = New System.Drawing.Size(188, 17)
        Me.cImmediate.TabIndex = 0
        Me.cImmediate.Tag = "UploadImmediate"
        Me.cImmediate.Text = "Upload photos as soon as queued"
        Me.cImmediate.UseVisualStyleBackColor = True
        '
        'cSaveQ
        '
        Me.cSaveQ.AutoSize = True
        Me.cSaveQ.Location = New System.Drawing.Point(18, 295)
        Me.cSaveQ.Name = "cSaveQ"
        Me.cSaveQ.Size = New System.Drawing.Size(181, 17)
        Me.cSaveQ.TabIndex = 2
        Me.cSaveQ.Text = "Save my upload queue upon exit"
        Me.cSaveQ.UseVisualStyleBackColor = True
        '
        'ttOptions
        '
        Me.ttOptions.AutoPopDelay = 7000
        Me.ttOptions.InitialDelay = 500
        Me.ttOptions.IsBalloon = True
        Me.ttOptions.ReshowDelay = 100
        Me.ttOptions.ShowAlways = True
        Me.ttOptions.ToolTipTitle = "Helpful Tips"
        '
        'cTips
        '
        Me.cTips.AutoSize = True
        Me.cTips.Location = New System.Drawing.Point(18, 318)
        Me.cTips.Name = "cTips"
        Me.cTips.Size = New System.Drawing.Size(102, 17)
        Me.cTips.TabIndex = 13
        Me.cTips.Text = "Don't show Tips"
        Me.cTips.UseVisualStyleBackColor = True
        '
        'Options
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(297, 371)
        Me.Controls.Add(Me.cTips)
        Me.Controls.Add(Me.cSaveQ)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents tbpPassword As System.Windows.Forms.TextBox
    Friend WithEvents tbpUsername As System.Windows.Forms.TextBox
    Friend WithEvents tbpServer As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cProxy As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents tbzUsername As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbzPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents cTray As System.Windows.Forms.CheckBox
    Friend WithEvents cImmediate As System.Windows.Forms.CheckBox
    Friend WithEvents cSaveQ As System.Windows.Forms.CheckBox
    Friend WithEvents ttOptions As System.Windows.Forms.ToolTip
    Friend WithEvents cTips As System.Windows.Forms.CheckBox

End Class
