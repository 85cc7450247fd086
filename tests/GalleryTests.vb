''' <summary>
''' Drives the main form's gallery tree as a user would, by right-click, context-menu choice and
''' double-click, and checks each result both in the tree and in the hierarchy the service returns.
''' Choose pairs the right-click with a Dialogs answer that fills tbTitle and tbCaption and clicks
''' OK, and ServiceTree reads the service back with a fresh client. Find and FindNode then locate
''' the result by title. The service keeps everything earlier tests made, so titles get a random
''' suffix and counts are taken before and after.
''' </summary>
<Collection("Program")>
Public Class GalleryTests

    Private Shared Function Unique(ByVal name As String) As String
        ' Appends six hex digits of a new Guid, as in "Trips 3f9a1c", so a title matches nothing
        ' earlier tests left on the shared service.
        Return name & " " & Guid.NewGuid().ToString("N").Substring(0, 6)
    End Function

    ''' <summary>
    ''' Right-click on a node, then a choice of its context menu, answering the dialog it opens.
    ''' </summary>
    Private Shared Sub Choose(ByVal f As ZFolio, ByVal node As TreeNode, ByVal item As ToolStripMenuItem, Optional ByVal dialog As String = Nothing, Optional ByVal title As String = Nothing)
        ' The right-click comes first so that the menu choice acts on this node and not on the
        ' selected one; the default-gallery test depends on this.
        UserDoes(f.tvGallery, "OnNodeMouseClick", NodeClick(node, MouseButtons.Right))
        Using d As New Dialogs
            ' The answer is queued before the click so that its timer is already running when the
            ' dialog opens. With no dialog named, nothing is queued.
            If dialog IsNot Nothing Then
                d.Answer(dialog, Sub(x)
                                     CType(x.Controls("tbTitle"), TextBox).Text = title
                                     CType(x.Controls("tbCaption"), TextBox).Text = "made by a test"
                                     CType(x.Controls("TableLayoutPanel1").Controls("OK_Button"), Button).PerformClick()
                                 End Sub)
            End If
            item.PerformClick()
            ' Done means the step queue is empty: the named dialog was found and answered. Without
            ' a dialog it holds at once.
            Assert.True(d.Done)
        End Using
    End Sub

    Private Shared Function ServiceTree() As Group
        Dim client As New zClient
        ' No login is needed here: the service checks only that the login name matches for this
        ' call.
        Return client.LoadGroupHierarchy(ServiceFixture.LoginName)
    End Function

    ''' <summary>
    ''' Searches depth first below g, entering each subgroup before later siblings, and returns the
    ''' first element with the title, or Nothing. g itself is not compared.
    ''' </summary>
    Private Shared Function Find(ByVal g As Group, ByVal title As String) As GroupElement
        For Each e As GroupElement In g.Elements
            If e.Title = title Then Return e
            If TypeOf e Is Group Then
                Dim found As GroupElement = Find(e, title)
                If found IsNot Nothing Then Return found
            End If
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub CreatesAGroupAndAGalleryInItOnTheServiceAndInTheTree()
        SignedInSettings()
        Dim groupTitle As String = Unique("Trips"), galleryTitle As String = Unique("Alps")
        Using f As ZFolio = StartProgram()
            Choose(f, f.tvGallery.Nodes(0), f.CreateNewGroupHereToolStripMenuItem, "NewGroup", groupTitle)
            Dim groupNode As TreeNode = FindNode(f.tvGallery.Nodes, groupTitle)
            Assert.Same(f.tvGallery.Nodes(0), groupNode.Parent)
            Dim g As Group = Find(ServiceTree(), groupTitle)
            ' A group node's Tag holds the service id, while a gallery node's Tag holds its
            ' UploadUrl.
            Assert.Equal(g.Id, groupNode.Tag)
            Assert.Equal("made by a test", g.Caption)

            Choose(f, groupNode, f.CreateNewGalleryHereToolStripMenuItem, "NewGallery", galleryTitle)
            Dim galleryNode As TreeNode = FindNode(groupNode.Nodes, galleryTitle)
            Dim ps As PhotoSet = Find(ServiceTree(), galleryTitle)
            ' The new group's only element must be the gallery just made in it.
            Assert.Equal(ps.Id, CType(Find(ServiceTree(), groupTitle), Group).Elements(0).Id)
            Assert.Equal(PhotoSetType.Gallery, ps.Type)
            Assert.Equal(ps.UploadUrl, galleryNode.Tag)

            ' Refresh Gallery View rebuilds the tree with the counts in the tooltips.
            f.viewGallery.PerformClick()
            groupNode = FindNode(f.tvGallery.Nodes, groupTitle)
            ' One gallery and no uploads yet, so the group's tooltip reads "Elements: 1", CRLF,
            ' "Photos: 0".
            Assert.Equal("Elements: 1" & vbCrLf & "Photos: 0", groupNode.ToolTipText)
            Assert.Equal("Photos: 0", FindNode(groupNode.Nodes, galleryTitle).ToolTipText)
            Assert.Same(f.cmGallery, FindNode(groupNode.Nodes, galleryTitle).ContextMenuStrip)
        End Using
    End Sub

    <Fact>
    Public Sub CancellingTheDialogCreatesNothing()
        SignedInSettings()
        Using f As ZFolio = StartProgram(), d As New Dialogs
            ' Only the top group's own elements are counted, since a confirmed dialog would have
            ' added the group there.
            Dim before As Integer = ServiceTree().Elements.Length
            UserDoes(f.tvGallery, "OnNodeMouseClick", NodeClick(f.tvGallery.Nodes(0), MouseButtons.Right))
            d.Answer("NewGroup", Sub(x) CType(x.Controls("TableLayoutPanel1").Controls("Cancel_Button"), Button).PerformClick())
            f.CreateNewGroupHereToolStripMenuItem.PerformClick()
            Assert.True(d.Done)
            Assert.Equal(before, ServiceTree().Elements.Length)
            Assert.Equal(before, f.tvGallery.Nodes(0).Nodes.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickOrTheMenuMakesAGalleryTheBoldDefault()
        SignedInSettings()
        Dim a As String = Unique("Default A"), b As String = Unique("Default B")
        Dim client As New zClient
        client.LoginPlain(ServiceFixture.LoginName, ServiceFixture.Password)
        ' Id 0 stands for the top group on the service. These are made before the form starts, so
        ' the tree it loads already holds them.
        Dim psA As PhotoSet = client.CreatePhotoSet(0, PhotoSetType.Gallery, New PhotoSetUpdater With {.Title = a})
        Dim psB As PhotoSet = client.CreatePhotoSet(0, PhotoSetType.Gallery, New PhotoSetUpdater With {.Title = b})
        Dim group As Group = client.CreateGroup(0, New GroupUpdater With {.Title = Unique("Not a gallery")})
        Using f As ZFolio = StartProgram()
            Dim nodeA As TreeNode = FindNode(f.tvGallery.Nodes, a)
            Dim nodeB As TreeNode = FindNode(f.tvGallery.Nodes, b)
            ' A NodeFont of Nothing means the tree's own font, which is not bold.
            Assert.True(nodeA.NodeFont Is Nothing OrElse Not nodeA.NodeFont.Bold)

            UserDoes(f.tvGallery, "OnNodeMouseDoubleClick", NodeClick(nodeA, MouseButtons.Left, 2))
            Assert.True(nodeA.NodeFont.Bold)
            Assert.Equal(a, ReadFromRegistry("DefaultGallery"))
            ' DefaultGallery keeps the title and DefaultUploadURL keeps the gallery's upload
            ' address, such as "/upload/5".
            Assert.Equal(psA.UploadUrl, ReadFromRegistry("DefaultUploadURL"))
            ' Double-clicking the default again keeps it bold.
            UserDoes(f.tvGallery, "OnNodeMouseDoubleClick", NodeClick(nodeA, MouseButtons.Left, 2))
            Assert.True(nodeA.NodeFont.Bold)
            ' A group is no gallery: double-clicking it leaves the default as it was.
            UserDoes(f.tvGallery, "OnNodeMouseDoubleClick", NodeClick(FindNode(f.tvGallery.Nodes, group.Title), MouseButtons.Left, 2))
            Assert.True(nodeA.NodeFont.Bold)
            Assert.Equal(psA.UploadUrl, ReadFromRegistry("DefaultUploadURL"))

            ' The menu acts on the right-clicked gallery, not on the selected one.
            f.tvGallery.SelectedNode = nodeA
            ' No dialog is named, since making a gallery the default opens none.
            Choose(f, nodeB, f.SetAsADefaultGalleryToolStripMenuItem)
            Assert.True(nodeB.NodeFont.Bold)
            Assert.False(nodeA.NodeFont.Bold)
            Assert.Equal(b, ReadFromRegistry("DefaultGallery"))
            Assert.Equal(psB.UploadUrl, ReadFromRegistry("DefaultUploadURL"))

            ' A file queued without a gallery takes the default.
            f.QueueFile(NewJpg("default.jpg", 10))
            ' NewJpg writes 10 random bytes. The item's third column shows the gallery title, and
            ' its Tag ends with CRLF and then the upload URL.
            Assert.Equal(b, f.lvImages.Items(0).SubItems(2).Text)
            Assert.EndsWith(vbCrLf & psB.UploadUrl, f.lvImages.Items(0).Tag)
        End Using

        ' The next start shows the saved default in bold.
        Using f As ZFolio = StartProgram()
            ' A new form reads the default from the registry, with no double-click in this
            ' session.
            Assert.True(FindNode(f.tvGallery.Nodes, b).NodeFont.Bold)
        End Using
    End Sub
End Class
