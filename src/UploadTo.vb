Public Class UploadTo
  Public grp As Group
  Public Gallery As String
  Public UploadURL As String

  Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
    ' Gallery stays empty until a gallery node is clicked.
    If Gallery = "" Then
      MsgBox("You must select a Gallery to upload the photos to", MsgBoxStyle.Information)
    Else
      Me.Close()
    End If
  End Sub

  Public Sub AddGroup2Tree(ByVal grp As Group, Optional ByVal parent As TreeNode = Nothing)
    Dim elem As GroupElement
    Dim nodeGroup, nodePset As TreeNode
    Dim gb As Group

    If grp Is Nothing Then Exit Sub
    If parent Is Nothing Then
      ' The top node is the account's top group, so it carries the "Group" tag too.
      parent = tvGroups.Nodes.Add("Main Gallery")
      parent.Tag = "Group"
    End If

    For Each elem In grp.Elements
      If TypeOf (elem) Is Group Then
        nodeGroup = parent.Nodes.Add(elem.Title)
        ' The "Group" tag marks nodes the click handlers never take as a gallery; gallery nodes
        ' carry their upload address in Tag.
        nodeGroup.Tag = "Group"
        gb = elem
        Call AddGroup2Tree(gb, nodeGroup)
      ElseIf TypeOf (elem) Is PhotoSet Then
        Dim ps As PhotoSet = elem
        nodePset = parent.Nodes.Add(ps.UploadUrl, ps.Title)
        nodePset.Tag = ps.UploadUrl
      End If
    Next elem
  End Sub

  ''' <summary>
  ''' Runs on every way of closing (Close button, double-click or title bar), so the gallery
  ''' chosen by then is saved; closed with none chosen, the saved default stays.
  ''' </summary>
  Private Sub UploadTo_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
    If cbMakeDefault.Checked = True And Gallery <> "" Then
      WriteToRegistry("DefaultGallery", Gallery)
      WriteToRegistry("DefaultUploadURL", UploadURL)
    End If
  End Sub

  Private Sub UploadTo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
    If grp Is Nothing Then
      MsgBox("Not able to load Groups and Galleries from Zenfolio. Please correct the problem and try again", vbCritical)
      ' Application.Exit does not end this handler; the lines below still run, and AddGroup2Tree
      ' returns at once when grp is Nothing.
      Application.Exit()
    End If
    Gallery = ""
    UploadURL = ""
    tvGroups.Nodes.Clear()
    AddGroup2Tree(grp)
    tvGroups.ExpandAll()
  End Sub

  Private Sub tvGroups_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvGroups.NodeMouseClick
    If e.Button = MouseButtons.Left Then
      If e.Node.Tag <> "Group" Then
        Gallery = e.Node.Text
        UploadURL = e.Node.Tag
      End If
    End If
  End Sub

  Private Sub tvGroups_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvGroups.NodeMouseDoubleClick
    If e.Button = MouseButtons.Left Then
      If e.Node.Tag <> "Group" Then
        Gallery = e.Node.Text
        UploadURL = e.Node.Tag
        Me.Close()
      End If
    End If
  End Sub
End Class
