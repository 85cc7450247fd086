' Runs a desktop uploader window that queues JPEG files and posts them to galleries of an online
' photo service through the shared zClient. The constructor asks for settings when needed, logs
' in, and reloads the queue saved in the registry along with any files named on the command line.
' It may then start uploading at once, and the form's Load fills the gallery tree from the server.
' Files enter the queue when dropped on the list or on a gallery node, and each list item's Tag
' carries its path and target upload address. A BackgroundWorker runs the shared UploadFile, which
' writes to shared log and success collections that the UI thread reads to show progress and prune
' the queue; on close the queue and column widths go back to the registry.
Imports System.IO
Imports System.ComponentModel
Public Class ZFolio
    ''' <summary>
    ''' One client shared by every instance and by the Shared UploadFile; it holds the login token,
    ''' the proxy and the service authority used to build upload addresses.
    ''' </summary>
    Shared zfs As New zClient
    Delegate Sub SetTextCallback(ByVal [text] As String)
    Dim startUploadOnDrop As Boolean
    ''' <summary>
    ''' Title of the default gallery: AddGroup2Tree bolds the gallery whose title matches it, and
    ''' QueueFile writes it into the gallery column when no gallery is given.
    ''' </summary>
    Dim DefaultGallery As String
    ''' <summary>
    ''' Together with uploadimmediate, this hides the window at first show and shows the tray icon;
    ''' while an upload runs, closing only hides the window.
    ''' </summary>
    Dim nodisturb As Boolean
    ''' <summary>
    ''' Starts the queue uploading from within the constructor, without waiting for the Upload
    ''' button; it is switched off for the run when no default upload address is stored.
    ''' </summary>
    Dim uploadimmediate As Boolean
    ''' <summary>
    ''' Current upload address: the stored default, the last gallery left-clicked or double-clicked,
    ''' or the one chosen in UploadTo. Items queued without an address of their own take it at queue
    ''' time, and bUpload_Click falls back to it for items whose stored address is empty.
    ''' </summary>
    Dim Shared _uploadurl As String
    ''' <summary>
    ''' True from the start of DoWork until RunWorkerCompleted; FormClosing reads it to tell whether
    ''' an upload is running.
    ''' </summary>
    Dim preventclose As Boolean
    ''' <summary>
    ''' Lines of upload status, appended by the worker thread and read by ProgressChanged, so both
    ''' sides lock it. ProcessArgs creates it, so it must have run before any upload starts.
    ''' </summary>
    Shared log As Collection
    ''' <summary>
    ''' Full paths of files whose upload got a response; RunWorkerCompleted removes the list items
    ''' keyed by these paths.
    ''' </summary>
    Shared uploadsuccess As Collection

    ''' <summary>
    ''' Profile loaded after login; its LoginName selects whose gallery hierarchy is loaded.
    ''' </summary>
    Dim usr As User
    ''' <summary>
    ''' Replaces the whole log box text. When called off the UI thread it re-enters itself through
    ''' Invoke, so the assignment runs on the thread that owns the control.
    ''' </summary>
    Private Sub SetText(ByVal [text] As String)
        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Me.tbUploadLog.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.tbUploadLog.Text = [text]
        End If
    End Sub
    ''' <summary>
    ''' Returns the current upload address and asks the user only when none is set. The UploadTo
    ''' dialog gets the user's gallery tree, and its chosen address and gallery title become the
    ''' current address and default gallery for this session without being written to the registry.
    ''' The result can still be empty if the dialog yields none, which lvImages_DragDrop treats as a
    ''' refusal.
    ''' </summary>
    Public Function UploadURL() As String
        UploadURL = ""
        If _uploadurl = "" Then
            UploadTo.grp = zfs.LoadGroupHierarchy(usr.LoginName)

            UploadTo.ShowDialog()
            _uploadurl = UploadTo.UploadURL
            DefaultGallery = UploadTo.Gallery
        End If
        Return _uploadurl
    End Function
    ''' <summary>
    ''' Builds the tree by recursion: the top-level call adds a Main Gallery root, and each nested
    ''' group calls back with its own node as parent. Group nodes carry the group Id in Tag and the
    ''' cmGroup menu, while gallery nodes carry the upload address in Tag and cmGallery. Other
    ''' handlers tell the two kinds apart by that menu, not by Tag.
    ''' </summary>
    Public Sub AddGroup2Tree(ByVal grp As Group, Optional ByVal parent As TreeNode = Nothing)
        Dim p As TreeNode
        Dim nGallery As TreeNode
        Dim DefaultFont As Font
        If parent Is Nothing Then
            p = tvGallery.Nodes.Add("Main Gallery")
            p.ContextMenuStrip = cmGroup
        Else
            p = parent
        End If
        For Each e As GroupElement In grp.Elements
            If TypeOf (e) Is Group Then
                Dim n As TreeNode = p.Nodes.Add(e.Title)
                n.ContextMenuStrip = cmGroup
                n.Tag = e.Id
                Dim g As Group = DirectCast(e, Group)
                ' Elements counts only the direct children of the group; Photos is whatever the
                ' group's PhotoCount reports.
                n.ToolTipText = "Elements: " & g.Elements.Length & vbCrLf & "Photos: " & g.PhotoCount

                AddGroup2Tree(g, n)
            ElseIf TypeOf (e) Is PhotoSet Then

                Dim ps As PhotoSet = DirectCast(e, PhotoSet)
                ' The upload address serves as both the node key and its Tag.
                nGallery = p.Nodes.Add(ps.UploadUrl, ps.Title)
                nGallery.Tag = ps.UploadUrl
                nGallery.ToolTipText = "Photos: " & ps.PhotoCount
                nGallery.ContextMenuStrip = cmGallery
                ' Matching is by title, not address: if two galleries share the default title,
                ' both are bolded, but the last one reached in the walk becomes the current
                ' address and tvGallery.Tag.
                If ps.Title = Me.DefaultGallery Then
                    DefaultFont = New Font(Me.tvGallery.Font, FontStyle.Bold)
                    nGallery.NodeFont = DefaultFont
                    _uploadurl = nGallery.Tag
                    ' tvGallery.Tag remembers the bold node so that setting a new default can
                    ' restore the old one's font.
                    tvGallery.Tag = nGallery
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Adds one list item per call, keyed by the full path. Omitted gallery or url take the current
    ''' default gallery and address, and the address stored is the one in effect now. A later change
    ''' of the current address only reaches items whose stored address is empty.
    ''' </summary>
    Public Sub QueueFile(ByVal fname As String, Optional ByVal gallery As String = Nothing, Optional ByVal url As String = Nothing)
        Dim filename As String = fname.Substring(fname.LastIndexOf("\") + 1)

        If url Is Nothing Then url = _uploadurl
        If gallery Is Nothing Then gallery = Me.DefaultGallery
        ' This is gallery column text only; an empty default shows a placeholder, and the stored
        ' address decides the real target.
        If gallery = "" Then gallery = "Selected Gallery"
        Dim fi As New FileInfo(fname)

        Dim lvitem As ListViewItem = lvImages.Items.Add(fname, fi.Name, 0)

        ' Size in whole KB, truncated: 2,600,000 bytes gives 2539.0625, Int makes it 2539, and Str
        ' adds a leading sign space, so the cell reads ' 2539KB'.
        lvitem.SubItems.Add(Str(Int(fi.Length / 1024)) & "KB")
        lvitem.SubItems.Add(gallery)
        ' Path and address are joined by CR LF; bUpload_Click and FormClosing split the Tag back
        ' into exactly these two parts.
        lvitem.Tag = fname & vbCrLf & url
        bUpload.Enabled = True
    End Sub

    ''' <summary>
    ''' Address of the POST: the service authority, the gallery's upload path, then the file name
    ''' URL-encoded as a query value, so 'my photo.jpg' is sent as filename=my+photo.jpg.
    ''' </summary>
    Private Shared Function BuildUrl(ByVal fi As FileInfo, ByVal url As String) As String
        Return String.Format("{0}{1}?filename={2}", zfs.Authority, url, System.Web.HttpUtility.UrlEncode(fi.Name))
    End Function
    ''' <summary>
    ''' Builds the client's proxy from the registry. The password is stored as bytes and decoded as
    ''' UTF-8, and when none is stored the credential gets an empty password.
    ''' </summary>
    Private Sub loadproxysettings()
        Dim upw() As Byte
        Dim usn, pw, ps As String
        pw = ""
        upw = ReadFromRegistry("ProxyPassword")
        usn = ReadFromRegistry("ProxyUsername")
        If upw IsNot Nothing Then pw = System.Text.Encoding.UTF8.GetString(upw)
        ps = ReadFromRegistry("ProxyServer")
        zfs.Proxy = New System.Net.WebProxy(ps)
        zfs.Proxy.Credentials = New System.Net.NetworkCredential(usn, pw)

    End Sub
    ''' <summary>
    ''' Tries the stored credentials until one succeeds. Each failed or throwing attempt shows the
    ''' Options dialog so the user can correct them, and the third failure ends the whole program.
    ''' The proxy check is re-read from the registry on every pass, so proxy changes made in Options
    ''' apply before the next try.
    ''' </summary>
    Public Sub Login()
        Dim i As Integer
        While True
            ' Setting Checked raises CheckStateChanged when the value changes, which loads or
            ' clears the client proxy.
            If ReadFromRegistry("Proxy") Then
                miUseProxy.Checked = True
            Else
                miUseProxy.Checked = False
            End If
            ' i counts failures only: after three, the message shows and End stops the process
            ' before a fourth try.
            If i = 3 Then
                MsgBox("Could not login to Zenfolio after several attempts. Please try again later", MsgBoxStyle.Exclamation, "Zenfolio Dropbox")
                End
            End If
            Try
                Dim loginsuc As Boolean

                ' The stored password bytes are decoded as UTF-8 before the plain login.
                loginsuc = zfs.LoginPlain(ReadFromRegistry("Username"), System.Text.Encoding.UTF8.GetString(ReadFromRegistry("Password")))
                If Not loginsuc Then
                    MsgBox("Error logging in Zenfolio" & vbCrLf & "Check your Login details", MsgBoxStyle.Exclamation, "Zenfolio Dropbox")
                    Dim op As New Options
                    op.ShowDialog()
                    i += 1
                Else
                    Exit While
                End If
            Catch ex As Exception
                MsgBox("Error logging in Zenfolio" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Zenfolio Dropbox")
                Dim op As New Options
                op.ShowDialog()
                i += 1
            End Try


        End While
    End Sub

    ''' <summary>
    ''' Start-up sequence: an Options argument shows settings and exits. Otherwise missing
    ''' credentials bring up settings, and then login, profile, upload settings and queue restore
    ''' run in that order. ProcessArgs comes last because it needs the default address and gallery
    ''' read just before it.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim uname As String
        Dim pw() As Byte
        If My.Application.CommandLineArgs.Count > 0 Then
            If My.Application.CommandLineArgs.Item(0) = "Options" Then
                Dim op As New Options
                op.ShowDialog()
                End
            End If
        End If
        uname = ReadFromRegistry("Username")
        pw = ReadFromRegistry("Password")

        ' Either an empty user name or no stored password sends the user to settings before the
        ' first login attempt.
        If uname = "" Or pw Is Nothing Then
            Dim op As New Options
            op.ShowDialog()
        End If


        Login()
        usr = zfs.LoadPrivateProfile
        uploadimmediate = ReadFromRegistry("UploadImmediate")
        _uploadurl = ReadFromRegistry("DefaultUploadURL")
        ' Command-line files need a default address to upload at once, so without one immediate
        ' upload is off for this run only; the registry value is left as it was.
        If _uploadurl = "" And uploadimmediate = True Then
            MsgBox("Default Gallery not set. Cannot start upload." & vbCrLf & "To set default gallery, right click gallery and select 'Set as default gallery' in Gallery view", MsgBoxStyle.Information, "Zenfolio Dropbox")
            uploadimmediate = False
        End If
        DefaultGallery = ReadFromRegistry("DefaultGallery")
        nodisturb = ReadFromRegistry("Nodisturb")

        ' This runs before the form is shown, so an immediate upload may begin before Load has
        ' built the gallery tree.
        ProcessArgs(My.Application.CommandLineArgs)
    End Sub
    ''' <summary>
    ''' Fills the queue from two sources and builds a matching list of QueueItems for an immediate
    ''' upload. Command-line paths come first, addressed to the current default, then the slots
    ''' saved at last close. It also creates fresh log and success collections.
    ''' </summary>
    Public Sub ProcessArgs(ByVal args As System.Collections.ObjectModel.ReadOnlyCollection(Of String))
        Dim FileList As New Collection
        Dim a As Integer
        Dim f As String
        If args.Count > 0 Then
            ' Each argument is queued as given, with no extension check.
            For a = 0 To args.Count - 1
                Dim qi As New QueueItem
                qi.FileName = args.Item(a)
                qi.UploadURL = _uploadurl
                FileList.Add(qi)
                QueueFile(args.Item(a))
            Next
        End If

        ' Saved slots are numbered from 0: '0' holds the path, '0-URL' the address and '0-Gallery'
        ' the shown gallery name. The walk stops at the first empty slot, so slots are read only
        ' while they run on without a gap.
        a = 0
        f = ReadFromRegistry(a)
        While f <> ""
            Dim qi As New QueueItem
            qi.FileName = f


            Dim url, gal As String
            url = ReadFromRegistry(a & "-URL")
            gal = ReadFromRegistry(a & "-Gallery")
            qi.UploadURL = url
            FileList.Add(qi)
            QueueFile(f, gal, url)
            a += 1
            f = ReadFromRegistry(a)
        End While
        ' UploadFile, DoWork and ProgressChanged all use these collections, so ProcessArgs must
        ' run before any upload starts.
        log = New Collection
        uploadsuccess = New Collection
        ' In quiet immediate mode the tray icon is the only visible control once Shown hides the
        ' window.
        If nodisturb And uploadimmediate Then notify.Visible = True
        If uploadimmediate And FileList.Count > 0 Then
            ' As the Upload button does, the queue and the buttons wait for the upload to end.
            lvImages.Enabled = False
            tvGallery.Enabled = False
            bUpload.Enabled = False
            bCancel.Enabled = True
            ' The worker gets the QueueItems built above, not the list view, so items queued later
            ' are not part of this run.
            bgUpload.RunWorkerAsync(FileList)
        End If
    End Sub
    ''' <summary>
    ''' While an upload runs, a quiet window only goes to the tray. Otherwise Yes cancels the upload
    ''' and closes, No waits for it to finish, and Cancel keeps the window open. After that the
    ''' saved queue is rewritten and the column widths are stored.
    ''' </summary>
    Private Sub ZFolio_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim response As MsgBoxResult
        If preventclose Then
            If nodisturb Then
                ' The window goes to the tray icon and the upload goes on, so the close is cancelled.
                notify.Visible = True
                Me.Hide()
                e.Cancel = True
            Else
                response = MsgBox("Upload is in progress. Do you wish to abort upload?" & vbCrLf & "Program will close after upload is finished if you click No", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "Zenfolio Dropbox")
                If response = MsgBoxResult.Cancel Then
                    e.Cancel = True

                End If
                If response = MsgBoxResult.Yes Then
                    bgUpload.CancelAsync()
                End If
                If response = MsgBoxResult.No Then
                    ' Pumps messages so that RunWorkerCompleted can run on this thread and clear
                    ' preventclose; without DoEvents the loop would never end.
                    While preventclose
                        Application.DoEvents()

                    End While
                End If
                notify.Visible = False
            End If
        End If
        ' The steps below run even when the close was cancelled above, so the saved queue is
        ' refreshed on every close attempt.
        Dim a As Integer
        Dim f As String
        ' Old slots are always deleted, so files removed or uploaded since the last save do not
        ' come back. The save below then writes slots 0 to Count-1 by item index.
        a = 0
        f = ReadFromRegistry(a)
        'Clear the saved upload queue
        While f <> ""
            DeleteFromRegistry(a)
            DeleteFromRegistry(a & "-URL")
            DeleteFromRegistry(a & "-Gallery")
            a += 1
            f = ReadFromRegistry(a)
        End While
        'Save Upload Queue
        ' Loop through the items in the listview.
        If ReadFromRegistry("SaveQueue") Then
            ' Item.Index numbers the slots 0, 1, 2 in list order, which gives the gap-free run
            ' that ProcessArgs walks.
            For Each Item As ListViewItem In lvImages.Items

                ' SubItems(2) is the gallery column, added third in QueueFile.
                Dim l As ListViewItem.ListViewSubItem = Item.SubItems(2)

                Dim ar() As String = Split(Item.Tag, vbCrLf)
                WriteToRegistry(Item.Index, ar(0))
                WriteToRegistry(Item.Index & "-URL", ar(1))
                WriteToRegistry(Item.Index & "-Gallery", l.Text)
            Next
        End If
        ' Widths are stored as 'w0,w1,w2', for example '220,70,140', and ZFolio_Load reads them
        ' back.
        WriteToRegistry("QSize", lvImages.Columns(0).Width & "," & lvImages.Columns(1).Width & "," & lvImages.Columns(2).Width)
    End Sub
    ''' <summary>
    ''' Rebuilds the tree from the server each time and discards the old nodes; AddGroup2Tree
    ''' reapplies the bold default and the current address when a title matches.
    ''' </summary>
    Private Sub LoadGroups()
        Dim grp As Group = zfs.LoadGroupHierarchy(usr.LoginName)
        tvGallery.Nodes.Clear()
        AddGroup2Tree(grp)
        tvGallery.ExpandAll()
    End Sub
    Private Sub ZFolio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ar() As String
        Dim qs As String
        LoadGroups()
        qs = ReadFromRegistry("QSize")
        If qs <> "" Then
            ar = Split(qs, ",")
            ' The stored text is split on commas, and each of the three pieces written by
            ' FormClosing becomes an Integer column width.
            lvImages.Columns(0).Width = ar(0)
            lvImages.Columns(1).Width = ar(1)
            lvImages.Columns(2).Width = ar(2)
        End If
        Me.ttHelp.SetToolTip(Me.tvGallery, "Displays Galleries" & vbCrLf & "Right click to create groups and galleries under groups" & vbCrLf & "Double click Gallery to set it as default" & vbCrLf & "Drag and drop files onto galleries to queue")
        Me.ttHelp.SetToolTip(Me.viewGallery, "Refreshes Galleries View")
        Me.ttHelp.SetToolTip(Me.tbUploadLog, "Shows upload status for each file in the queue")
        Me.ttHelp.SetToolTip(Me.pbStatus, "Shows status of total upload")
        Me.ttHelp.SetToolTip(Me.bUpload, "Starts background upload" & vbCrLf & "Disabled during upload")
        Me.ttHelp.SetToolTip(Me.bCancel, "Cancels upload process" & vbCrLf & "After clicking Cancel, it may take a while to actually cancel the upload")
        Me.ttHelp.SetToolTip(Me.lvImages, "Upload Queue" & vbCrLf & "You can drag & drop image files onto this to add to the queue" & vbCrLf & "Drag-n-Drop is disabled during upload" & vbCrLf & "Files uploaded successfully are cleared from the queue")
        Dim hidehelp As Boolean
        ' NoTips turns every help tooltip off at once through the ToolTip's Active flag.
        hidehelp = ReadFromRegistry("NoTips")
        If hidehelp = True Then
            Me.ttHelp.Active = False
        Else
            Me.ttHelp.Active = True
        End If

    End Sub

    Private Sub viewGallery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles viewGallery.Click
        LoadGroups()

    End Sub

    ''' <summary>
    ''' The settings dialog may change credentials or proxy, so on OK the user logs in again, the
    ''' tree is reloaded and the tips setting is reapplied.
    ''' </summary>
    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        If Options.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Login()
            LoadGroups()
            Dim hidehelp As Boolean
            hidehelp = ReadFromRegistry("NoTips")
            If hidehelp = True Then
                Me.ttHelp.Active = False
            Else
                Me.ttHelp.Active = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is where the proxy is applied; both Login's registry read and the menu click reach it
    ''' through Checked.
    ''' </summary>
    Private Sub miUseProxy_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles miUseProxy.CheckStateChanged

        If miUseProxy.Checked Then
            loadproxysettings()
        Else
            zfs.Proxy = Nothing
        End If
        WriteToRegistry("Proxy", miUseProxy.Checked)
    End Sub

    ''' <summary>
    ''' Flips the check mark; the change fires CheckStateChanged, which applies the proxy.
    ''' </summary>
    Private Sub miUseProxy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miUseProxy.Click
        If miUseProxy.Checked Then
            miUseProxy.Checked = False
        Else
            miUseProxy.Checked = True
        End If
        WriteToRegistry("Proxy", miUseProxy.Checked)
    End Sub

    Private Sub tvGallery_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tvGallery.DragDrop
        ' Drop coordinates are in screen space and must be made client-relative before hit-testing
        ' the tree.
        Dim n As TreeNode = tvGallery.GetNodeAt(tvGallery.PointToClient(New Point(e.X, e.Y)))
        ' Only a gallery node takes files: a group's Tag is its Id, not an upload address.
        If Not bgUpload.IsBusy AndAlso n IsNot Nothing AndAlso n.ContextMenuStrip Is cmGallery Then
            Dim s() As String
            s = e.Data.GetData(DataFormats.FileDrop)
            For Each filename As String In s
                ' The extension is the text after the last dot, compared case-insensitively:
                ' 'IMG_01.JPG' passes and 'a.jpeg' does not. A name with no dot is compared whole
                ' because LastIndexOf gives -1.
                Dim ext As String = filename.Substring(filename.LastIndexOf(".") + 1)
                If LCase(ext) = "jpg" Then
                    ' The gallery's title and upload address travel with the item, so it does not
                    ' depend on the default.
                    Me.QueueFile(filename, n.Text, n.Tag)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Shows a copy cursor if at least one dragged file is a JPEG and no upload runs; the drop
    ''' handler still filters file by file.
    ''' </summary>
    Private Sub tvGallery_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tvGallery.DragEnter
        Dim s() As String
        s = e.Data.GetData(DataFormats.FileDrop)
        e.Effect = Windows.Forms.DragDropEffects.None
        If Not bgUpload.IsBusy AndAlso s IsNot Nothing Then
            For Each filename As String In s
                Dim ext As String = filename.Substring(filename.LastIndexOf(".") + 1)
                If LCase(ext) = "jpg" Then
                    e.Effect = Windows.Forms.DragDropEffects.Copy
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub tvGallery_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvGallery.NodeMouseClick
        If e.Button = Windows.Forms.MouseButtons.Right And Not e.Node.ContextMenuStrip Is Nothing Then
            ' The menu's Tag records which node was right-clicked, and the menu item handlers read
            ' it back to know where to act.
            e.Node.ContextMenuStrip.Tag = e.Node
            e.Node.ContextMenuStrip.Show(tvGallery, e.Location)

        End If
        ' Only a gallery node sets the upload URL; an empty group is a leaf too, but its Tag is its Id.
        If e.Button = Windows.Forms.MouseButtons.Left And e.Node.ContextMenuStrip Is cmGallery Then
            _uploadurl = e.Node.Tag
        End If
    End Sub

    Private Sub SetAsADefaultGalleryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetAsADefaultGalleryToolStripMenuItem.Click
        ' The right-clicked node, which tvGallery_NodeMouseClick stored on the menu.
        Dim n As TreeNode = cmGallery.Tag
        ' Both values are persisted, so the constructor reads them as the default gallery and
        ' address at next start.
        WriteToRegistry("DefaultGallery", n.Text)
        WriteToRegistry("DefaultUploadURL", n.Tag)
        DefaultGallery = n.Text
        _uploadurl = n.Tag
        Dim onode As TreeNode = tvGallery.Tag
        ' Restores the previous default to the tree's normal font before the new one is bolded.
        If onode IsNot Nothing Then onode.NodeFont = tvGallery.Font
        'Set default gallery font to boldface
        Dim DefaultFont As Font
        DefaultFont = New Font(Me.tvGallery.Font, FontStyle.Bold)
        n.NodeFont = DefaultFont
        'Set selected node tag in treeview
        tvGallery.Tag = n
    End Sub

    ''' <summary>
    ''' The menu item's Owner is the context menu, whose Tag holds the right-clicked group node.
    ''' That node's Tag, the group Id, is passed as the parent of the new gallery.
    ''' </summary>
    Private Sub CreateNewGalleryHereToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateNewGalleryHereToolStripMenuItem.Click
        Dim msi As System.Windows.Forms.ToolStripMenuItem
        Dim ms As System.Windows.Forms.ContextMenuStrip
        Dim n As TreeNode
        msi = sender
        ms = msi.Owner
        n = ms.Tag
        Dim psu As New PhotoSetUpdater
        If NewGallery.ShowDialog() = DialogResult.OK Then
            psu.Title = NewGallery.tbTitle.Text
            psu.Caption = NewGallery.tbCaption.Text

            Dim ps As PhotoSet = zfs.CreatePhotoSet(n.Tag, PhotoSetType.Gallery, psu)
            ' The node is added locally with the same Tag and menu scheme as AddGroup2Tree, so it
            ' works at once without a reload.
            Dim c As TreeNode = n.Nodes.Add(ps.Title)
            c.Tag = ps.UploadUrl
            c.ContextMenuStrip = cmGallery
            c.EnsureVisible()
        End If
    End Sub

    Private Sub CreateNewGroupHereToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateNewGroupHereToolStripMenuItem.Click
        Dim msi As System.Windows.Forms.ToolStripMenuItem
        Dim ms As System.Windows.Forms.ContextMenuStrip
        Dim n As TreeNode
        msi = sender
        ms = msi.Owner
        n = ms.Tag
        Dim gu As New GroupUpdater
        If NewGroup.ShowDialog() = DialogResult.OK Then
            gu.Title = NewGroup.tbTitle.Text
            gu.Caption = NewGroup.tbCaption.Text

            ' The new group's Id becomes its node Tag, so galleries and groups can at once be
            ' created beneath it.
            Dim g As Group = zfs.CreateGroup(n.Tag, gu)
            Dim c As TreeNode = n.Nodes.Add(g.Title)
            c.Tag = g.Id
            c.ContextMenuStrip = cmGroup
            c.EnsureVisible()
        End If
    End Sub

    ''' <summary>
    ''' Brings the window back from the tray.
    ''' </summary>
    Private Sub notify_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles notify.DoubleClick
        Me.Show()
        Me.Activate()
    End Sub

    Private Sub ZFolio_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Quiet immediate mode hides the window as soon as it is first shown, and the upload
        ' already started in the constructor goes on.
        If nodisturb And uploadimmediate Then
            Me.Hide()
        End If
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Me.Show()
        Me.Activate()
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Me.Close()
    End Sub

    Private Sub lvImages_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvImages.DragDrop
        ' Calls UploadURL, which may open the gallery picker when no address is set; files dropped
        ' here take the current address and default gallery.
        If Not bgUpload.IsBusy AndAlso UploadURL() <> "" Then
            Dim s() As String
            s = e.Data.GetData(DataFormats.FileDrop)
            For Each filename As String In s
                Dim ext As String = filename.Substring(filename.LastIndexOf(".") + 1)
                If LCase(ext) = "jpg" Then
                    Me.QueueFile(filename)
                End If
            Next
        Else
            Dim msg As String = ""
            ' Both reasons can apply, so their messages are joined into one box.
            If _uploadurl = "" Then msg = "Default gallery not set. Please set default gallery before dropping files onto queue" & vbCrLf & "Otherwise drop files onto the gallery on the left"
            If bgUpload.IsBusy Then msg &= vbCrLf & "Upload in progress. please wait while upload is finished and then drop files"
            MsgBox(msg, MsgBoxStyle.Information)
        End If
    End Sub


    Private Sub lvImages_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvImages.DragEnter
        Dim s() As String
        s = e.Data.GetData(DataFormats.FileDrop)
        e.Effect = Windows.Forms.DragDropEffects.None
        If Not bgUpload.IsBusy AndAlso s IsNot Nothing Then
            For Each filename As String In s
                Dim ext As String = filename.Substring(filename.LastIndexOf(".") + 1)
                If LCase(ext) = "jpg" Then
                    e.Effect = Windows.Forms.DragDropEffects.Copy
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub lvImages_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvImages.KeyDown
        If e.KeyCode = Keys.Delete Then
            For Each li As Object In lvImages.SelectedItems
                lvImages.Items.Remove(li)
            Next
            ' Emptying the queue disables Upload.
            If lvImages.Items.Count = 0 Then bUpload.Enabled = False
        End If
    End Sub

    Private Sub DeleteImagesFromQueueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteImagesFromQueueToolStripMenuItem.Click
        For Each li As Object In lvImages.SelectedItems
            lvImages.Items.Remove(li)

        Next
        If lvImages.Items.Count = 0 Then bUpload.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and posts each queued file in turn, stopping before the next item
    ''' once cancel is requested. Each item adds one log line and one progress report, and the
    ''' return value counts items processed, failures included. Progress is the share of items done,
    ''' rounded: with three files, 1/3*100 = 33.33 reports 33 and 2/3*100 = 66.67 reports 67.
    ''' </summary>
    Public Shared Function UploadFile(ByVal flist As Collection, ByVal bg As BackgroundWorker) As Integer

        Dim i As Integer = 0
        Dim fname As String
        Dim current As String
        Dim msg As String = ""
        SyncLock log
            log.Add("Total Files: " & flist.Count & vbCrLf & "Uploading file " & i + 1 & " of " & flist.Count)
        End SyncLock
        bg.ReportProgress(0)
        For Each qi As QueueItem In flist
            If bg.CancellationPending Then Exit For
            fname = qi.FileName
            ' An item with no address is reported and counted but not sent.
            If qi.UploadURL = "" Then
                msg = "No Gallery specified for " & fname & ": Please select gallery and upload again"
            Else
                Dim fi As New FileInfo(fname)


                Dim req As System.Net.HttpWebRequest = System.Net.WebRequest.Create(BuildUrl(fi, qi.UploadURL))
                ' With buffering off, ContentLength must be set before GetRequestStream, and the
                ' body written must be exactly that many bytes. A cancel inside the loop below
                ' stops writing partway through the file and aborts the request.
                req.AllowWriteStreamBuffering = False
                req.Method = "POST"
                ' The login token from zfs authenticates the request, and the body is the raw JPEG
                ' bytes.
                req.Headers.Add("X-Zenfolio-Token", zfs.token)
                req.ContentType = "image/jpeg"
                req.ContentLength = fi.Length
                Dim err As Boolean = False
                Dim fs As BinaryReader
                Dim reqStream As Stream
                Try
                    fs = New BinaryReader(New FileStream(fi.FullName, FileMode.Open, FileAccess.Read))
                    reqStream = req.GetRequestStream()
                    ' buffer(1024) holds 1025 bytes, but each read takes at most 1024: a
                    ' 2,500-byte file goes out as 1024, 1024 and 452 bytes before Read returns 0.
                    Dim buffer(1024) As Byte
                    Dim bytesRead As Integer = 0
                    bytesRead = fs.Read(buffer, 0, 1024)
                    While bytesRead > 0 And Not bg.CancellationPending
                        reqStream.Write(buffer, 0, bytesRead)
                        bytesRead = fs.Read(buffer, 0, 1024)
                    End While
                    ' A cancel leaves the loop with part of the file unsent: the request is aborted
                    ' and the short body is taken as an error.
                    If bytesRead > 0 Then req.Abort() : Throw New OperationCanceledException()
                Catch ex As Exception
                    msg = "Error uploading " & fname & ": " & ex.Message
                    err = True
                Finally
                    Try
                        If fs IsNot Nothing Then fs.Close()
                        If reqStream IsNot Nothing Then reqStream.Close()
                    Catch ex As Exception
                        msg = "Could not close file " & fname & ": " & ex.Message
                        err = True
                    End Try

                End Try
                ' A response is requested only after the whole body was written, and only getting
                ' one without an exception counts as success.
                If Not err Then
                    Try
                        Dim myWebResponse As System.Net.WebResponse = req.GetResponse
                        Dim reader As TextReader = New StreamReader(myWebResponse.GetResponseStream)
                        Dim responseString As String
                        ' The response text is read and discarded; only reaching this point
                        ' matters.
                        responseString = reader.ReadToEnd()
                        reader.Close()
                        myWebResponse.Close()
                        msg = "File " & fname & " uploaded. "
                        ' Read only after the worker ends, in RunWorkerCompleted.
                        uploadsuccess.Add(fname)
                    Catch ex As Exception
                        msg = "Could verify if file " & fname & " upload was successful : " & ex.Message
                    End Try

                End If
            End If
            i += 1
            current = vbCrLf & "Uploading file " & i + 1 & " of " & flist.Count
            SyncLock log
                log.Add(msg & current)
            End SyncLock

            bg.ReportProgress(i / flist.Count * 100)
        Next
        Return i

    End Function

    ''' <summary>
    ''' Sets up the run and hands the QueueItem list from RunWorkerAsync to UploadFile; preventclose
    ''' is raised before any upload, so FormClosing sees it at once.
    ''' </summary>
    Private Sub bgUpload_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgUpload.DoWork
        Dim bg As BackgroundWorker = sender
        ' The controls belong to the UI thread: once the window exists, they are changed there.
        Dim start As MethodInvoker = Sub()
                                         cmNotifyCancel.Enabled = True
                                         notify.ContextMenuStrip = cmNotify
                                         pbStatus.Value = 0
                                     End Sub
        preventclose = True
        If Me.InvokeRequired Then Me.Invoke(start) Else start()
        SyncLock log
            log.Clear()
        End SyncLock
        uploadsuccess.Clear()

        e.Result = UploadFile(e.Argument, bg)
        ' Marking the result cancelled lets RunWorkerCompleted see the run as cancelled.
        If bg.CancellationPending Then
            e.Cancel = True
        End If
    End Sub

    Private Sub tvGallery_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvGallery.NodeMouseDoubleClick
        ' Only a gallery can be the default: a group's Tag is its Id, not an upload address.
        If e.Node.ContextMenuStrip IsNot cmGallery Then Exit Sub
        ' Same steps as the context menu's set-default action, reached by double-clicking a
        ' gallery.
        WriteToRegistry("DefaultGallery", e.Node.Text)
        WriteToRegistry("DefaultUploadURL", e.Node.Tag)
        DefaultGallery = e.Node.Text
        _uploadurl = e.Node.Tag
        Dim onode As TreeNode = tvGallery.Tag
        If onode IsNot Nothing Then onode.NodeFont = tvGallery.Font
        'Set default gallery font to boldface
        Dim DefaultFont As Font
        DefaultFont = New Font(Me.tvGallery.Font, FontStyle.Bold)
        e.Node.NodeFont = DefaultFont
        'Set selected node tag in treeview
        tvGallery.Tag = e.Node
    End Sub
    ''' <summary>
    ''' Runs on the UI thread, shows a tray balloon with the percentage and rebuilds the whole log
    ''' text on every report.
    ''' </summary>
    Private Sub bgUpload_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgUpload.ProgressChanged
        Dim t As String
        Dim a As Object
        notify.ShowBalloonTip(5000, "Zenfolio Dropbox", "Uploading: " & e.ProgressPercentage & "% complete", ToolTipIcon.Info)
        pbStatus.Value = e.ProgressPercentage
        t = ""
        ' The worker adds to the log while this reads it.
        SyncLock log
            For Each a In log
                If t = "" Then
                    t = a
                Else
                    t += vbCrLf & a
                End If
            Next
        End SyncLock
        SetText(t)
    End Sub


    Private Sub cmNotifyCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmNotifyCancel.Click
        bgUpload.CancelAsync()
    End Sub


    ''' <summary>
    ''' Requires a current address even when every item has its own, then takes a snapshot of the
    ''' list as QueueItems. The list and tree stay disabled until RunWorkerCompleted.
    ''' </summary>
    Private Sub bUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bUpload.Click
        If _uploadurl = "" Then

            MsgBox("Select Gallery to upload to OR set a default gallery be double-clicking on it", MsgBoxStyle.Exclamation, "Zenfolio Dropbox")
            Exit Sub
        End If

        If lvImages.Items.Count > 0 Then
            lvImages.Enabled = False
            tvGallery.Enabled = False
            Dim li As ListViewItem
            Dim q As QueueItem

            Dim flist As Collection
            bUpload.Enabled = False
            bCancel.Enabled = True
            Dim ar() As String
            pbStatus.Value = 0
            flist = New Collection
            For Each li In lvImages.Items
                q = New QueueItem
                ar = Split(li.Tag, vbCrLf)
                q.FileName = ar(0)
                ' An item stored with an empty address takes the current one now.
                If ar(1) = "" Then
                    q.UploadURL = _uploadurl
                Else
                    q.UploadURL = ar(1)
                End If

                flist.Add(q)
            Next

            If flist.Count > 0 Then bgUpload.RunWorkerAsync(flist)
        End If
    End Sub
    ''' <summary>
    ''' Restores the controls, reloads the tree so the photo counts refresh, and removes each
    ''' uploaded file's list item by its path key. In quiet immediate mode it then offers to exit.
    ''' </summary>
    Private Sub bgUpload_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgUpload.RunWorkerCompleted
        lvImages.Enabled = True
        tvGallery.Enabled = True
        bUpload.Enabled = True
        bCancel.Text = "Cancel"
        bCancel.Enabled = False
        cmNotifyCancel.Enabled = False
        notify.ContextMenuStrip = cmNotify
        preventclose = False
        pbStatus.Value = 0
        LoadGroups()
        Dim f As Object
        Dim li As ListViewItem
        'Remove uploaded items from queue
        For Each f In uploadsuccess
            ' Items were added with the full path as their key, which is the value UploadFile
            ' records.
            li = lvImages.Items.Item(f)
            li.Remove()
        Next
        If lvImages.Items.Count = 0 Then bUpload.Enabled = False
        If nodisturb And notify.Visible = True And uploadimmediate Then
            If MsgBox("Files uploaded. Exit?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Zenfolio Dropbox") = MsgBoxResult.Yes Then
                Me.Close()
            End If
        End If
    End Sub

    Private Sub bCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCancel.Click
        bgUpload.CancelAsync()
        bCancel.Text = "Pls Wait.."
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.ShowDialog()


    End Sub

    Private Sub tvGallery_NodeMouseHover(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseHoverEventArgs) Handles tvGallery.NodeMouseHover

    End Sub

    Private Sub ExitToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem2.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Each repaint keeps Upload disabled while the queue is empty.
    ''' </summary>
    Private Sub bUpload_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles bUpload.Paint
        If lvImages.Items.Count = 0 And bUpload.Enabled = True Then bUpload.Enabled = False
    End Sub

    ''' <summary>
    ''' Puts the disabled state back while the worker is busy.
    ''' </summary>
    Private Sub lvImages_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvImages.Validated
        lvImages.Enabled = Not bgUpload.IsBusy
    End Sub

    Private Sub tvGallery_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvGallery.Validated
        tvGallery.Enabled = Not bgUpload.IsBusy
    End Sub

    Private Sub UserGuideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserGuideToolStripMenuItem.Click
        ' Mono's shell execute does not hand a document to the desktop's opener, so on Unix the
        ' guide goes to xdg-open itself.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            ' The path is quoted so that a start-up folder containing spaces reaches xdg-open as
            ' one argument.
            System.Diagnostics.Process.Start("xdg-open", """" & IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "UserGuide.htm") & """")
        Else
            ' On other platforms the shell opens the page with its associated program.
            System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath + "\UserGuide.htm")
        End If
    End Sub


End Class
