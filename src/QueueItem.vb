''' <summary>
''' One file handed to the upload worker: its full path and the upload URL of its gallery.
''' </summary>
Public Class QueueItem
    Public FileName As String
    Public UploadURL As String
End Class
