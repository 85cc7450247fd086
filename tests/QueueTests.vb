Imports System.IO

<Collection("Program")>
Public Class QueueTests

    ''' <summary>
    ''' A new gallery on the service, in a new group, set as the default when asked.
    ''' </summary>
    Private Shared Function NewGallery(ByVal makeDefault As Boolean, ByVal ParamArray settings() As Object) As PhotoSet
        ' Each call makes a group and a gallery with a random six-character name, so titles differ
        ' from test to test. With makeDefault the gallery's title and upload address go before the
        ' extra settings: NewGallery(True, "SaveQueue", True) saves DefaultGallery,
        ' DefaultUploadURL and SaveQueue.
        Dim client As New zClient
        client.LoginPlain(ServiceFixture.LoginName, ServiceFixture.Password)
        Dim name As String = Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim g As Group = client.CreateGroup(0, New GroupUpdater With {.Title = "Group " & name})
        Dim ps As PhotoSet = client.CreatePhotoSet(g.Id, PhotoSetType.Gallery, New PhotoSetUpdater With {.Title = "Gallery " & name})
        If makeDefault Then
            SignedInSettings(New Object() {"DefaultGallery", ps.Title, "DefaultUploadURL", ps.UploadUrl}.Concat(settings).ToArray())
        Else
            SignedInSettings(settings)
        End If
        Return ps
    End Function

    ''' <summary>
    ''' The photo count the service reports for the group or gallery with this title, or -1 when no
    ''' element in the account's tree has that title.
    ''' </summary>
    Private Shared Function Count(ByVal title As String) As Integer
        Dim client As New zClient
        Return CountIn(client.LoadGroupHierarchy(ServiceFixture.LoginName), title)
    End Function

    Private Shared Function CountIn(ByVal g As Group, ByVal title As String) As Integer
        ' Pre-order search: each element is compared by title and, if it is a group, searched
        ' before its next sibling; the first match wins.
        For Each e As GroupElement In g.Elements
            If e.Title = title Then Return If(TypeOf e Is Group, CType(e, Group).PhotoCount, CType(e, PhotoSet).PhotoCount)
            If TypeOf e Is Group AndAlso CountIn(e, title) >= 0 Then Return CountIn(e, title)
        Next
        Return -1
    End Function

    ''' <summary>
    ''' A named pipe as a queued .jpg: reading it waits for its writer, which keeps the upload going
    ''' until released.
    ''' </summary>
    Private Shared Function NewPipe() As String
        ' NewJpg is called only for its folder, so the pipe sits with the other test files and
        ' carries a .jpg name the program will queue.
        Dim pipe As String = Path.Combine(Path.GetDirectoryName(NewJpg("late.jpg", 10)), "pipe" & Guid.NewGuid().ToString("N") & ".jpg")
        ' mkfifo makes a named pipe; opening it for reading blocks until a writer opens it, and a
        ' writer that closes at once gives an empty read.
        Process.Start("mkfifo", """" & pipe & """").WaitForExit()
        Return pipe
    End Function

    <Fact>
    Public Sub CommandLineFilesAreQueuedAndUploadSendsThemToTheirGallery()
        Dim ps As PhotoSet = NewGallery(True)
        ' 2500 bytes is about 2.44 KB and shows as 2KB, while 4096 bytes is exactly 4KB; the first
        ' name also has a space before its id.
        Dim one As String = NewJpg("one " & ps.Id & ".jpg", 2500), two As String = NewJpg("two" & ps.Id & ".jpg", 4096)
        Using f As ZFolio = StartProgram(one, two)
            Assert.Equal(2, f.lvImages.Items.Count)
            Dim item As ListViewItem = f.lvImages.Items(0)
            Assert.Equal("one " & ps.Id & ".jpg", item.Text)
            Assert.Equal(" 2KB", item.SubItems(1).Text)
            Assert.Equal(ps.Title, item.SubItems(2).Text)
            Assert.Equal(" 4KB", f.lvImages.Items(1).SubItems(1).Text)

            f.bUpload.PerformClick()
            ' Waits until the queue is empty, the worker has ended and the list is enabled again,
            ' which together mark the end of the whole upload.
            Pump(Function() f.lvImages.Items.Count = 0 AndAlso Not f.bgUpload.IsBusy AndAlso f.lvImages.Enabled)
            Assert.Equal(IO.File.ReadAllBytes(one), IO.File.ReadAllBytes(Path.Combine(ServiceFixture.Photos, Path.GetFileName(one))))
            Assert.Equal(IO.File.ReadAllBytes(two), IO.File.ReadAllBytes(Path.Combine(ServiceFixture.Photos, Path.GetFileName(two))))
            Assert.Contains("File " & two & " uploaded.", f.tbUploadLog.Text)
            Assert.Equal(2, Count(ps.Title))
            ' NewGallery names the pair "Group x" and "Gallery x", so swapping the word gives the
            ' group's title; its count includes the gallery's two photos.
            Dim groupTitle As String = ps.Title.Replace("Gallery", "Group")
            Assert.Equal(2, Count(groupTitle))
            ' The tree was refreshed with the new counts, which it shows as each node's tip.
            Assert.Equal("Photos: 2", FindNode(f.tvGallery.Nodes, ps.Title).ToolTipText)
            Assert.True(f.tvGallery.ShowNodeToolTips)
            Assert.False(f.bUpload.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ImmediateUploadAtStartNeedsADefaultGalleryAndReportsAFileWithoutOne()
        Dim ps As PhotoSet = NewGallery(False, "UploadImmediate", True)
        Dim given As String = NewJpg("given" & ps.Id & ".jpg", 100), saved As String = NewJpg("saved" & ps.Id & ".jpg", 100)
        Using d As New Dialogs
            ' OK answers the warning; the file given on the command line must stay queued, and no
            ' upload begins.
            d.Message(DialogResult.OK)
            Using f As ZFolio = StartProgram(given)
                Assert.True(d.Done)
                Assert.Contains("Default Gallery not set. Cannot start upload.", d.Messages(0))
                Assert.False(f.bgUpload.IsBusy)
                Assert.Equal(1, f.lvImages.Items.Count)
            End Using
        End Using

        ' Second start: a default exists and the saved queue holds one entry, key 0, whose URL is
        ' empty, so that file must be reported and left queued while the file given at start
        ' uploads.
        NewGallery(False, "UploadImmediate", True, "DefaultGallery", ps.Title, "DefaultUploadURL", ps.UploadUrl,
                   "0", saved, "0-URL", "", "0-Gallery", "Selected Gallery")
        Using f As ZFolio = StartProgram(given)
            ' Either the upload is still running or it has already written to the log; both show
            ' that it began at start without a click.
            Assert.True(f.bgUpload.IsBusy OrElse f.tbUploadLog.Text <> "")
            Pump(Function() Not f.bgUpload.IsBusy AndAlso f.lvImages.Enabled AndAlso f.lvImages.Items.Count = 1)
            Assert.Contains("No Gallery specified for " & saved, f.tbUploadLog.Text)
            Assert.True(IO.File.Exists(Path.Combine(ServiceFixture.Photos, Path.GetFileName(given))))
            Assert.False(IO.File.Exists(Path.Combine(ServiceFixture.Photos, Path.GetFileName(saved))))
            Assert.Equal("saved" & ps.Id & ".jpg", f.lvImages.Items(0).Text)
            Assert.Equal(1, Count(ps.Title))
        End Using

        ' While the upload at start goes on, the queue and the Upload button wait for it.
        Dim pipe As String = NewPipe()
        ' Third start: the pipe holds the read open, keeping the worker busy long enough for the
        ' disabled list and button to be seen.
        NewGallery(False, "UploadImmediate", True, "DefaultGallery", ps.Title, "DefaultUploadURL", ps.UploadUrl)
        Using f As ZFolio = StartProgram(pipe)
            Pump(Function() f.bgUpload.IsBusy)
            Assert.False(f.bUpload.Enabled)
            Assert.False(f.lvImages.Enabled)
            ' Opening a pipe for writing blocks until a reader has it open, so it runs on another
            ' thread; closing it at once ends the file empty and lets the upload finish.
            Call New Threading.Thread(Sub() IO.File.OpenWrite(pipe).Close()).Start()
            Pump(Function() Not f.bgUpload.IsBusy AndAlso f.lvImages.Enabled AndAlso f.lvImages.Items.Count = 0)
        End Using
    End Sub

    <Fact>
    Public Sub TrayModeHidesTheWindowUploadsAndOpenBringsItBack()
        ' Nodisturb with immediate upload: the window hides, the file uploads, and then a question
        ' comes up that is answered No so the program keeps running.
        Dim ps As PhotoSet = NewGallery(True, "UploadImmediate", True, "Nodisturb", True)
        Using d As New Dialogs
            d.Message(DialogResult.No)
            Using f As ZFolio = StartProgram(NewJpg("tray" & ps.Id & ".jpg", 100))
                Pump(Function() Not f.Visible)
                Assert.True(f.notify.Visible)
                Pump(Function() d.Done)
                Assert.Contains("Files uploaded. Exit?", d.Messages(0))
                Assert.Equal(1, Count(ps.Title))
                f.OpenToolStripMenuItem.PerformClick()
                Assert.True(f.Visible)
            End Using
        End Using

        ' Closing the window during an upload sends it to the tray, and the upload goes on.
        NewGallery(True, "Nodisturb", True)
        ' Without UploadImmediate the upload starts only from the button; the pipe keeps it
        ' running while the window is closed.
        Dim pipe As String = NewPipe()
        Using f As ZFolio = StartProgram(pipe)
            f.bUpload.PerformClick()
            ' The tray menu's Cancel item is enabled once the upload is going, so the Close below
            ' happens mid-upload.
            Pump(Function() f.cmNotifyCancel.Enabled)
            f.Close()
            Assert.False(f.IsDisposed)
            Assert.False(f.Visible)
            Assert.True(f.notify.Visible)
            Call New Threading.Thread(Sub() IO.File.OpenWrite(pipe).Close()).Start()
            Pump(Function() Not f.bgUpload.IsBusy AndAlso f.lvImages.Items.Count = 0)
            ' Exit from the tray menu ends the program, disposing the form that Close left alive.
            f.ExitToolStripMenuItem1.PerformClick()
            Assert.True(f.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub DroppingOnTheQueueTakesOnlyJpgFilesForTheDefaultGallery()
        Dim ps As PhotoSet = NewGallery(True)
        Dim jpg As String = NewJpg("drop.jpg", 10), upper As String = NewJpg("DROP2.JPG", 10), png As String = NewJpg("drop.png", 10)
        Using f As ZFolio = StartProgram()
            ' A drag holding only a .png is refused; one .jpg among the files is enough for a copy
            ' to be offered.
            Dim enter As DragEventArgs = FileDrop(png)
            UserDoes(f.lvImages, "OnDragEnter", enter)
            Assert.Equal(DragDropEffects.None, enter.Effect)
            enter = FileDrop(png, jpg)
            UserDoes(f.lvImages, "OnDragEnter", enter)
            Assert.Equal(DragDropEffects.Copy, enter.Effect)

            ' The .png is skipped, DROP2.JPG is accepted so the extension check ignores case, and
            ' the dropped order is kept.
            UserDoes(f.lvImages, "OnDragDrop", FileDrop(jpg, png, upper))
            Assert.Equal(2, f.lvImages.Items.Count)
            Assert.Equal("drop.jpg", f.lvImages.Items(0).Text)
            Assert.Equal("DROP2.JPG", f.lvImages.Items(1).Text)
            Assert.Equal(ps.Title, f.lvImages.Items(1).SubItems(2).Text)
        End Using
    End Sub

    <Fact>
    Public Sub WithoutADefaultTheChooserTakesOnlyAGalleryAndSavesItAsTheDefault()
        Dim ps As PhotoSet = NewGallery(False)
        Using f As ZFolio = StartProgram(), d As New Dialogs
            ' Closed with no gallery chosen, the chooser queues nothing and saves no default.
            d.Answer("UploadTo", Sub(form) form.Close()).Message(DialogResult.OK)
            UserDoes(f.lvImages, "OnDragDrop", FileDrop(NewJpg("unchosen.jpg", 10)))
            Assert.True(d.Done)
            Assert.Contains("Default gallery not set", d.Messages(0))
            Assert.Equal(0, f.lvImages.Items.Count)
            Assert.Null(ReadFromRegistry("DefaultGallery"))

            ' The chooser refuses the top node and then the gallery's group, each with a message,
            ' and accepts the gallery itself.
            d.Answer("UploadTo", Sub(form)
                                     Dim u As UploadTo = form
                                     Dim top As TreeNode = u.tvGroups.Nodes(0)
                                     UserDoes(u.tvGroups, "OnNodeMouseClick", NodeClick(top, MouseButtons.Left))
                                     u.OK_Button.PerformClick()
                                     Dim group As TreeNode = FindNode(u.tvGroups.Nodes, ps.Title).Parent
                                     UserDoes(u.tvGroups, "OnNodeMouseClick", NodeClick(group, MouseButtons.Left))
                                     u.OK_Button.PerformClick()
                                     UserDoes(u.tvGroups, "OnNodeMouseClick", NodeClick(FindNode(u.tvGroups.Nodes, ps.Title), MouseButtons.Left))
                                     u.OK_Button.PerformClick()
                                 End Sub)
            ' Two OKs for the two refusals; Messages(0) is still the one from the first drop.
            d.Message(DialogResult.OK).Message(DialogResult.OK)
            UserDoes(f.lvImages, "OnDragDrop", FileDrop(NewJpg("chosen.jpg", 10)))
            Assert.True(d.Done)
            Assert.Contains("You must select a Gallery", d.Messages(1))
            Assert.Contains("You must select a Gallery", d.Messages(2))
            Assert.Equal(ps.Title, f.lvImages.Items(0).SubItems(2).Text)
            Assert.EndsWith(vbCrLf & ps.UploadUrl, f.lvImages.Items(0).Tag)
        End Using
        ' Read after the form is disposed: the choice was written as the default gallery together
        ' with its upload address.
        Assert.Equal(ps.Title, ReadFromRegistry("DefaultGallery"))
        Assert.Equal(ps.UploadUrl, ReadFromRegistry("DefaultUploadURL"))
    End Sub

    <Fact>
    Public Sub DroppingOnAGalleryQueuesTheFilesForThatGallery()
        Dim ps As PhotoSet = NewGallery(False)
        Using f As ZFolio = StartProgram()
            Dim node As TreeNode = FindNode(f.tvGallery.Nodes, ps.Title)
            ' Dropped on the gallery's group, the files are not queued: a group has no upload address.
            Dim g As Point = f.tvGallery.PointToScreen(New Point(node.Parent.Bounds.X + 3, node.Parent.Bounds.Y + 3))
            UserDoes(f.tvGallery, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, {NewJpg("on group.jpg", 10)}), 0, g.X, g.Y, DragDropEffects.Copy, DragDropEffects.Copy))
            Assert.Equal(0, f.lvImages.Items.Count)
            Dim p As Point = f.tvGallery.PointToScreen(New Point(node.Bounds.X + 3, node.Bounds.Y + 3))
            Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, {NewJpg("on gallery.jpg", 10), NewJpg("on gallery.gif", 10)}), 0, p.X, p.Y, DragDropEffects.Copy, DragDropEffects.Copy)
            UserDoes(f.tvGallery, "OnDragDrop", drop)
            Assert.Equal(1, f.lvImages.Items.Count)
            Assert.Equal(ps.Title, f.lvImages.Items(0).SubItems(2).Text)
            Assert.EndsWith(vbCrLf & ps.UploadUrl, f.lvImages.Items(0).Tag)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteKeyAndTheQueueMenuRemoveTheSelectedFiles()
        NewGallery(True)
        Using f As ZFolio = StartProgram(NewJpg("r1.jpg", 10), NewJpg("r2.jpg", 10), NewJpg("r3.jpg", 10))
            f.lvImages.Items(0).Selected = True
            UserDoes(f.lvImages, "OnKeyDown", New KeyEventArgs(Keys.Delete))
            Assert.Equal({"r2.jpg", "r3.jpg"}, f.lvImages.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())

            ' After the first removal index 1 is r3.jpg, so the menu item removes r3 and leaves
            ' r2.
            f.lvImages.Items(1).Selected = True
            f.DeleteImagesFromQueueToolStripMenuItem.PerformClick()
            Assert.Equal("r2.jpg", f.lvImages.Items(0).Text)
            Assert.True(f.bUpload.Enabled)

            f.lvImages.Items(0).Selected = True
            UserDoes(f.lvImages, "OnKeyDown", New KeyEventArgs(Keys.Delete))
            Assert.Equal(0, f.lvImages.Items.Count)
            ' Emptying the queue turns the Upload button off; it stayed on while a file remained.
            Assert.False(f.bUpload.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CloseSavesTheQueueAndColumnWidthsForTheNextStart()
        Dim ps As PhotoSet = NewGallery(True, "SaveQueue", True)
        Dim a As String = NewJpg("keep a.jpg", 10), b As String = NewJpg("keep b.jpg", 10)
        Using f As ZFolio = StartProgram(a, b)
            f.lvImages.Columns(0).Width = 150
            f.Close()
        End Using
        ' The queue is saved under each entry's index, with -URL and -Gallery keys holding its
        ' upload address and gallery title.
        Assert.Equal(a, ReadFromRegistry("0"))
        Assert.Equal(ps.UploadUrl, ReadFromRegistry("1-URL"))
        Assert.Equal(ps.Title, ReadFromRegistry("1-Gallery"))

        Using f As ZFolio = StartProgram()
            Assert.Equal(150, f.lvImages.Columns(0).Width)
            Assert.Equal({"keep a.jpg", "keep b.jpg"}, f.lvImages.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
            Assert.Equal(ps.Title, f.lvImages.Items(1).SubItems(2).Text)
            ' A file removed from the queue does not come back.
            f.lvImages.Items(0).Selected = True
            ' Removing the first file and closing renumbers the queue: b moves to key 0 and key 1
            ' is gone.
            f.DeleteImagesFromQueueToolStripMenuItem.PerformClick()
            f.Close()
        End Using
        Assert.Equal(b, ReadFromRegistry("0"))
        Assert.Null(ReadFromRegistry("1"))

        Using f As ZFolio = StartProgram()
            Assert.Equal(1, f.lvImages.Items.Count)
            f.lvImages.Items.Clear()
            f.Close()
        End Using
        Assert.Null(ReadFromRegistry("0"))
    End Sub

    <Fact>
    Public Sub DuringAnUploadDropsAreRefusedAndClosingAsksWhetherToAbort()
        Dim ps As PhotoSet = NewGallery(True)
        Dim pipe As String = NewPipe()
        ' Not in a Using: the program may close and dispose the form itself once the upload has
        ' finished.
        Dim f As ZFolio = StartProgram(pipe)
        Using d As New Dialogs
            f.bUpload.PerformClick()
            Pump(Function() f.bgUpload.IsBusy)
            d.Message(DialogResult.OK)
            ' A drop while the worker is busy is refused with a message and adds nothing to the
            ' queue.
            UserDoes(f.lvImages, "OnDragDrop", FileDrop(NewJpg("late.jpg", 10)))
            Assert.Contains("Upload in progress", d.Messages(0))
            Assert.Equal(1, f.lvImages.Items.Count)

            d.Message(DialogResult.Cancel)
            ' Cancel to the abort question keeps the window open.
            f.Close()
            Assert.Contains("Do you wish to abort upload?", d.Messages(1))
            Assert.True(f.Visible)

            ' No: the program waits for the upload to finish, then closes.
            d.Answer("MessageBoxForm", Sub(m)
                                           Dim release As New Threading.Thread(Sub() IO.File.OpenWrite(pipe).Close())
                                           release.Start()
                                           Dialogs.Click(m, DialogResult.No)
                                       End Sub)
            f.Close()
            Assert.True(d.Done)
            Assert.True(f.IsDisposed OrElse Not f.Visible)
            ' The upload log is the failure message, showing what happened if the count is off.
            Assert.True(Count(ps.Title) = 1, f.tbUploadLog.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CancelDuringAFileStopsItAtOnceAndKeepsItAndTheRestQueued()
        Dim ps As PhotoSet = NewGallery(True)
        Dim pipe As String = NewPipe(), after As String = NewJpg("after" & ps.Id & ".jpg", 10)
        ' The file has more to send after the cancel: its writer, another process (so that Mono's
        ' own sharing check does not come between them), holds it open until then.
        Dim writer As Process = Process.Start(New ProcessStartInfo("sh", "-c 'exec 3>""$0""; echo opened; read x; head -c 4096 /dev/zero >&3' """ & pipe & """") With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        Dim opened As Task(Of String) = writer.StandardOutput.ReadLineAsync()
        Using f As ZFolio = StartProgram(pipe, after)
            f.bUpload.PerformClick()
            ' Once "opened" is read, the upload has the pipe open and is waiting for data, so the
            ' cancel lands in the middle of a file.
            Pump(Function() opened.IsCompleted)
            f.bCancel.PerformClick()
            ' The writer is let go only after the cancel, so the rest of the file arrives after
            ' it.
            writer.StandardInput.WriteLine()
            ' Pump gives up long before the request would time out.
            Pump(Function() Not f.bgUpload.IsBusy AndAlso f.lvImages.Enabled)
            ' Items are compared by Name, which holds each file's full path; both stay queued in
            ' their first order.
            Assert.Equal({pipe, after}, f.lvImages.Items.Cast(Of ListViewItem).Select(Function(i) i.Name).ToArray())
            Assert.False(IO.File.Exists(Path.Combine(ServiceFixture.Photos, Path.GetFileName(after))))
        End Using
    End Sub
End Class
