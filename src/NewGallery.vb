''' <summary>
''' The NewGroup dialog, titled for a new gallery: the same title and caption, OK and Cancel.
''' </summary>
Friend Class NewGallery
    Inherits NewGroup

    Public Sub New()
        MyBase.New()
        Me.Name = "NewGallery"
        Me.Text = "Create New Gallery"
    End Sub
End Class
