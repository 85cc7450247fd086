<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZFolio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZFolio))
        Me.Label1 = New System.Windows.Forms.Label
        Me.viewGallery = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.miUseProxy = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tvGallery = New System.Windows.Forms.TreeView
        Me.cmGroup = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CreateNewGalleryHereToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateNewGroupHereToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.lvImages = New System.Windows.Forms.ListView
        Me.hname = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.hsize = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.hgallery = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cmImages = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteImagesFromQueueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ilDropped = New System.Windows.Forms.ImageList(Me.components)
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmGallery = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SetAsADefaultGalleryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pbStatus = New System.Windows.Forms.ProgressBar
        Me.bCancel = New System.Windows.Forms.Button
        Me.bUpload = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.notify = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cmNotify = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.cmNotifyCancel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.bgUpload = New System.ComponentModel.BackgroundWorker
        Me.tbUploadLog = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ttHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.UserGuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.cmGroup.SuspendLayout()
        Me.cmImages.SuspendLayout()
        Me.cmGallery.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.cmNotify.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select Gallery"
        '
        'viewGallery
        '
        Me.viewGallery.Location = New System.Drawing.Point(22, 4)
        Me.viewGallery.Name = "viewGallery"
        Me.viewGallery.Size = New System.Drawing.Size(117, 22)
        Me.viewGallery.TabIndex = 1
        Me.viewGallery.Text = "Refresh Gallery View"
        Me.viewGallery.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(649, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem2})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem2
        '
        Me.ExitToolStripMenuItem2.Name = "ExitToolStripMenuItem2"
        Me.ExitToolStripMenuItem2.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem2.Text = "E&xit"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miUseProxy, Me.ToolStripSeparator1, Me.OptionsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'miUseProxy
        '
        Me.miUseProxy.Name = "miUseProxy"
        Me.miUseProxy.Size = New System.Drawing.Size(152, 22)
        Me.miUseProxy.Text = "Use &Proxy"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserGuideToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 516)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(649, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(422, 17)
        Me.ToolStripStatusLabel1.Text = " If you find this utility useful then kindly consider donating $3 to the author " & _
            "via Paypal."
        '
        'tvGallery
        '
        Me.tvGallery.AllowDrop = True
        Me.tvGallery.HideSelection = False
        Me.tvGallery.Location = New System.Drawing.Point(12, 45)
        Me.tvGallery.Name = "tvGallery"
        Me.tvGallery.ShowNodeToolTips = True
        Me.tvGallery.Size = New System.Drawing.Size(214, 316)
        Me.tvGallery.TabIndex = 1
        '
        'cmGroup
        '
        Me.cmGroup.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateNewGalleryHereToolStripMenuItem, Me.CreateNewGroupHereToolStripMenuItem})
        Me.cmGroup.Name = "cmGallery"
        Me.cmGroup.ShowImageMargin = False
        Me.cmGroup.Size = New System.Drawing.Size(192, 48)
        '
        'CreateNewGalleryHereToolStripMenuItem
        '
        Me.CreateNewGalleryHereToolStripMenuItem.Name = "CreateNewGalleryHereToolStripMenuItem"
        Me.CreateNewGalleryHereToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.CreateNewGalleryHereToolStripMenuItem.Text = "Create New Gallery Here..."
        '
        'CreateNewGroupHereToolStripMenuItem
        '
        Me.CreateNewGroupHereToolStripMenuItem.Name = "CreateNewGroupHereToolStripMenuItem"
        Me.CreateNewGroupHereToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.CreateNewGroupHereToolStripMenuItem.Text = "Create New Group Here..."
        '
        'lvImages
        '
        Me.lvImages.AllowDrop = True
        Me.lvImages.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.hname, Me.hsize, Me.hgallery})
        Me.lvImages.ContextMenuStrip = Me.cmImages
        Me.lvImages.Location = New System.Drawing.Point(233, 45)
        Me.lvImages.Name = "lvImages"
        Me.lvImages.Size = New System.Drawing.Size(404, 316)
        Me.lvImages.TabIndex = 3
        Me.lvImages.UseCompatibleStateImageBehavior = False
        Me.lvImages.View = System.Windows.Forms.View.Details
        '
        'hname
        '
        Me.hname.Text = "Name"
        Me.hname.Width = 106
        '
        'hsize
        '
        Me.hsize.Text = "Size"
        Me.hsize.Width = 116
        '
        'hgallery
        '
        Me.hgallery.Text = "Gallery"
        Me.hgallery.Width = 120
        '
        'cmImages
        '
        Me.cmImages.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteImagesFromQueueToolStripMenuItem})
        Me.cmImages.Name = "cmImages"
        Me.cmImages.ShowImageMargin = False
        Me.cmImages.Size = New System.Drawing.Size(190, 26)
        '
        'DeleteImagesFromQueueToolStripMenuItem
        '
        Me.DeleteImagesFromQueueToolStripMenuItem.Name = "DeleteImagesFromQueueToolStripMenuItem"
        Me.DeleteImagesFromQueueToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.DeleteImagesFromQueueToolStripMenuItem.Text = "Delete Images from Queue"
        '
        'ilDropped
        '
        Me.ilDropped.ImageStream = CType(resources.GetObject("ilDropped.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilDropped.TransparentColor = System.Drawing.Color.Transparent
        Me.ilDropped.Images.SetKeyName(0, "Queued.ico")
        Me.ilDropped.Images.SetKeyName(1, "Uploading.ico")
        Me.ilDropped.Images.SetKeyName(2, "NoUploaded.ico")
        Me.ilDropped.Images.SetKeyName(3, "Uploaded.ico")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(230, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Upload Queue"
        '
        'cmGallery
        '
        Me.cmGallery.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetAsADefaultGalleryToolStripMenuItem})
        Me.cmGallery.Name = "cmDefault"
        Me.cmGallery.ShowImageMargin = False
        Me.cmGallery.Size = New System.Drawing.Size(172, 26)
        '
        'SetAsADefaultGalleryToolStripMenuItem
        '
        Me.SetAsADefaultGalleryToolStripMenuItem.Name = "SetAsADefaultGalleryToolStripMenuItem"
        Me.SetAsADefaultGalleryToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.SetAsADefaultGalleryToolStripMenuItem.Text = "Set as a default gallery"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pbStatus)
        Me.Panel1.Controls.Add(Me.bCancel)
        Me.Panel1.Controls.Add(Me.bUpload)
        Me.Panel1.Location = New System.Drawing.Point(233, 368)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(404, 28)
        Me.Panel1.TabIndex = 5
        '
        'pbStatus
        '
        Me.pbStatus.Location = New System.Drawing.Point(4, 4)
        Me.pbStatus.Name = "pbStatus"
        Me.pbStatus.Size = New System.Drawing.Size(235, 20)
        Me.pbStatus.TabIndex = 0
        '
        'bCancel
        '
        Me.bCancel.Enabled = False
        Me.bCancel.Location = New System.Drawing.Point(326, 3)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(75, 23)
        Me.bCancel.TabIndex = 2
        Me.bCancel.Text = "Cancel"
        Me.bCancel.UseVisualStyleBackColor = True
        '
        'bUpload
        '
        Me.bUpload.Location = New System.Drawing.Point(245, 3)
        Me.bUpload.Name = "bUpload"
        Me.bUpload.Size = New System.Drawing.Size(75, 23)
        Me.bUpload.TabIndex = 1
        Me.bUpload.Text = "Upload"
        Me.bUpload.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.viewGallery)
        Me.Panel2.Location = New System.Drawing.Point(85, 368)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(141, 28)
        Me.Panel2.TabIndex = 4
        '
        'notify
        '
        Me.notify.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.notify.BalloonTipText = "Zenfolio Dropbox Background uploader"
        Me.notify.BalloonTipTitle = "Zenfolio Dropbox"
        Me.notify.ContextMenuStrip = Me.cmNotify
        Me.notify.Icon = CType(resources.GetObject("notify.Icon"), System.Drawing.Icon)
        Me.notify.Text = "Zenfolio Dropbox"
        '
        'cmNotify
        '
        Me.cmNotify.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ToolStripSeparator2, Me.cmNotifyCancel, Me.ToolStripSeparator3, Me.ExitToolStripMenuItem1})
        Me.cmNotify.Name = "cmNotify"
        Me.cmNotify.ShowImageMargin = False
        Me.cmNotify.Size = New System.Drawing.Size(141, 82)
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.OpenToolStripMenuItem.DoubleClickEnabled = True
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(137, 6)
        '
        'cmNotifyCancel
        '
        Me.cmNotifyCancel.Enabled = False
        Me.cmNotifyCancel.Name = "cmNotifyCancel"
        Me.cmNotifyCancel.Size = New System.Drawing.Size(140, 22)
        Me.cmNotifyCancel.Text = "Cancel Upload..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(137, 6)
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(140, 22)
        Me.ExitToolStripMenuItem1.Text = "E&xit"
        '
        'bgUpload
        '
        Me.bgUpload.WorkerReportsProgress = True
        Me.bgUpload.WorkerSupportsCancellation = True
        '
        'tbUploadLog
        '
        Me.tbUploadLog.Location = New System.Drawing.Point(12, 402)
        Me.tbUploadLog.Multiline = True
        Me.tbUploadLog.Name = "tbUploadLog"
        Me.tbUploadLog.ReadOnly = True
        Me.tbUploadLog.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tbUploadLog.Size = New System.Drawing.Size(625, 104)
        Me.tbUploadLog.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 383)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Upload Log"
        '
        'ttHelp
        '
        Me.ttHelp.AutoPopDelay = 7000
        Me.ttHelp.InitialDelay = 500
        Me.ttHelp.IsBalloon = True
        Me.ttHelp.ReshowDelay = 100
        Me.ttHelp.ShowAlways = True
        Me.ttHelp.ToolTipTitle = "Helpful Tips"
        '
        'UserGuideToolStripMenuItem
        '
        Me.UserGuideToolStripMenuItem.Name = "UserGuideToolStripMenuItem"
        Me.UserGuideToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.UserGuideToolStripMenuItem.Text = "User &Guide"
        '
        'ZFolio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 538)
        Me.Controls.Add(Me.lvImages)
        Me.Controls.Add(Me.tvGallery)
        Me.Controls.Add(Me.tbUploadLog)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "ZFolio"
        Me.Text = "Zenfolio"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.cmGroup.ResumeLayout(False)
        Me.cmImages.ResumeLayout(False)
        Me.cmGallery.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.cmNotify.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents viewGallery As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents miUseProxy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tvGallery As System.Windows.Forms.TreeView
    Friend WithEvents cmGroup As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CreateNewGalleryHereToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateNewGroupHereToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lvImages As System.Windows.Forms.ListView
    Friend WithEvents ilDropped As System.Windows.Forms.ImageList
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmGallery As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SetAsADefaultGalleryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents iNotify As System.Windows.Forms.NotifyIcon
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents bCancel As System.Windows.Forms.Button
    Friend WithEvents bUpload As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pbStatus As System.Windows.Forms.ProgressBar
    Friend WithEvents notify As System.Windows.Forms.NotifyIcon
    Friend WithEvents cmNotify As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmImages As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteImagesFromQueueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bgUpload As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmNotifyCancel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbUploadLog As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents hname As System.Windows.Forms.ColumnHeader
    Friend WithEvents hsize As System.Windows.Forms.ColumnHeader
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ttHelp As System.Windows.Forms.ToolTip
    Friend WithEvents hgallery As System.Windows.Forms.ColumnHeader
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserGuideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
