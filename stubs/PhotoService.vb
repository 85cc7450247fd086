' A stand-in for the photo service, for running and testing ZFolio on this machine. It serves,
' on 127.0.0.1, the SOAP operations that ZFolio calls and the upload address of each gallery,
' for one account. Uploaded files and the account (account.xml: its groups, galleries and photo
' counts) are kept in a folder, so they outlast a stop; a new folder starts an empty top group.
' An upload cut short (a cancel aborts its request) is neither kept nor counted.
'
' Usage: PhotoService.exe PORT LOGINNAME PASSWORD FOLDER
Imports System.IO
Imports System.Net
Imports System.Xml
Imports System.Xml.Serialization

Module PhotoService
    Const ApiNamespace As String = "http://www.zenfolio.com/api"
    Const SoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Dim loginName, password, folder As String
    Dim tokens As New List(Of String)
    Dim top As Group
    Dim parentOf As New Dictionary(Of GroupElement, Group)
    Dim byId As New Dictionary(Of Integer, GroupElement)
    Dim lastId As Integer
    Dim accountFile As String

    Sub Main(ByVal args() As String)
        loginName = args(1)
        password = args(2)
        folder = args(3)
        Directory.CreateDirectory(folder)
        accountFile = Path.Combine(folder, "account.xml")
        If IO.File.Exists(accountFile) Then
            Using reader As FileStream = IO.File.OpenRead(accountFile)
                Dim kept As Account = New XmlSerializer(GetType(Account)).Deserialize(reader)
                top = kept.Top
                lastId = kept.LastId
            End Using
            Index(top)
        Else
            top = New Group With {.Title = "Main Gallery", .Owner = loginName}
            Add(top, Nothing)
            Save()
        End If
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("Photo service stand-in listening on http://127.0.0.1:" & args(0) & "/")
        While True
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                If context.Request.Url.AbsolutePath.StartsWith("/upload/") Then
                    Upload(context)
                Else
                    Soap(context)
                End If
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            Finally
                context.Response.Close()
            End Try
        End While
    End Sub

    ''' <summary>
    ''' Gives a new group or gallery its id and counts, and hangs it under its parent group.
    ''' </summary>
    Private Sub Add(ByVal element As GroupElement, ByVal parent As Group)
        lastId += 1
        element.Id = lastId
        byId(lastId) = element
        If TypeOf element Is Group Then
            Dim g As Group = element
            g.Elements = New GroupElement() {}
            g.PhotoCountSpecified = True
            g.SubGroupCountSpecified = True
            g.GalleryCountSpecified = True
        Else
            Dim ps As PhotoSet = element
            ps.PhotoCountSpecified = True
            ps.UploadUrl = "/upload/" & lastId
        End If
        If parent Is Nothing Then Exit Sub
        parentOf(element) = parent
        parent.Elements = parent.Elements.Concat({element}).ToArray()
        If TypeOf element Is Group Then parent.SubGroupCount += 1 Else parent.GalleryCount += 1
    End Sub

    ''' <summary>
    ''' Finds again, for a group loaded from the folder, each element by its id and its parent.
    ''' </summary>
    Private Sub Index(ByVal g As Group)
        byId(g.Id) = g
        For Each element As GroupElement In g.Elements
            parentOf(element) = g
            byId(element.Id) = element
            If TypeOf element Is Group Then Index(element)
        Next
    End Sub

    Private Sub Save()
        Using writer As FileStream = IO.File.Create(accountFile)
            Dim serializer As New XmlSerializer(GetType(Account))
            serializer.Serialize(writer, New Account With {.Top = top, .LastId = lastId})
        End Using
    End Sub

    Private Function ParentGroup(ByVal id As Integer) As Group
        If id = 0 Then Return top
        If byId.ContainsKey(id) AndAlso TypeOf byId(id) Is Group Then Return byId(id)
        Throw New ApplicationException("No group with id " & id)
    End Function

    Private Function SignedIn(ByVal request As HttpListenerRequest) As Boolean
        Return tokens.Contains(request.Headers("X-Zenfolio-Token"))
    End Function

    Private Sub Soap(ByVal context As HttpListenerContext)
        Dim doc As New XmlDocument
        doc.Load(context.Request.InputStream)
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("soap", SoapNamespace)
        ns.AddNamespace("zf", ApiNamespace)
        Dim message As XmlElement = doc.SelectSingleNode("/soap:Envelope/soap:Body/*", ns)
        Dim operation As String = message.LocalName
        Dim arg = Function(name As String) message.SelectSingleNode("zf:" & name, ns)
        Dim result As Object
        Try
            Select Case operation
                Case "AuthenticatePlain"
                    If arg("loginName").InnerText <> loginName Or arg("password").InnerText <> password Then
                        Throw New ApplicationException("Invalid login name or password")
                    End If
                    result = Guid.NewGuid().ToString("N")
                    tokens.Add(result)
                Case "LoadPrivateProfile"
                    If Not SignedIn(context.Request) Then Throw New ApplicationException("Not signed in")
                    result = New User With {.LoginName = loginName}
                Case "LoadGroupHierarchy"
                    If arg("loginName").InnerText <> loginName Then Throw New ApplicationException("No such user")
                    result = top
                Case "CreateGroup", "CreatePhotoSet"
                    If Not SignedIn(context.Request) Then Throw New ApplicationException("Not signed in")
                    Dim parent As Group = ParentGroup(arg(If(operation = "CreateGroup", "parentId", "groupId")).InnerText)
                    Dim element As GroupElement
                    If operation = "CreateGroup" Then
                        element = New Group With {.Caption = arg("updater").SelectSingleNode("zf:Caption", ns)?.InnerText}
                    Else
                        element = New PhotoSet With {.Caption = arg("updater").SelectSingleNode("zf:Caption", ns)?.InnerText,
                            .Type = [Enum].Parse(GetType(PhotoSetType), arg("type").InnerText), .TypeSpecified = True}
                    End If
                    element.Title = arg("updater").SelectSingleNode("zf:Title", ns)?.InnerText
                    element.Owner = loginName
                    Add(element, parent)
                    Save()
                    result = element
                Case Else
                    Throw New ApplicationException("Operation " & operation & " is not served by this stand-in")
            End Select
        Catch ex As ApplicationException
            Respond(context, 500, "<soap:Fault><faultcode>soap:Client</faultcode><faultstring>" & System.Security.SecurityElement.Escape(ex.Message) & "</faultstring><detail /></soap:Fault>")
            Exit Sub
        End Try
        Dim body As New StringWriter
        Using writer As XmlWriter = XmlWriter.Create(body, New XmlWriterSettings With {.OmitXmlDeclaration = True, .ConformanceLevel = ConformanceLevel.Fragment})
            writer.WriteStartElement(operation & "Response", ApiNamespace)
            Dim serializer As New XmlSerializer(result.GetType(), New XmlRootAttribute(operation & "Result") With {.Namespace = ApiNamespace})
            serializer.Serialize(writer, result)
            writer.WriteEndElement()
        End Using
        Respond(context, 200, body.ToString())
    End Sub

    Private Sub Respond(ByVal context As HttpListenerContext, ByVal status As Integer, ByVal body As String)
        Dim envelope As String = "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""" & SoapNamespace & """><soap:Body>" & body & "</soap:Body></soap:Envelope>"
        context.Response.StatusCode = status
        context.Response.ContentType = "text/xml; charset=utf-8"
        Dim bytes() As Byte = Text.Encoding.UTF8.GetBytes(envelope)
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
    End Sub

    ''' <summary>
    ''' POST /upload/GALLERYID?filename=NAME with the token header and the file as body: keeps the
    ''' file, counts the photo in the gallery and every group above it, and answers its id. A body
    ''' shorter than its Content-Length (a cancelled upload) is not kept and not counted.
    ''' </summary>
    Private Sub Upload(ByVal context As HttpListenerContext)
        Dim id As Integer
        Dim response As HttpListenerResponse = context.Response
        If Not SignedIn(context.Request) Then
            response.StatusCode = 403
        ElseIf Not Integer.TryParse(context.Request.Url.AbsolutePath.Substring(8), id) OrElse Not byId.ContainsKey(id) OrElse Not TypeOf byId(id) Is PhotoSet Then
            response.StatusCode = 404
        Else
            Dim name As String = Path.Combine(folder, Path.GetFileName(context.Request.QueryString("filename")))
            Dim whole As Boolean
            Using file As FileStream = IO.File.Create(name)
                context.Request.InputStream.CopyTo(file)
                whole = file.Length = context.Request.ContentLength64
            End Using
            ' An aborted request ends its body early without an error: a short body is no photo.
            If Not whole Then
                IO.File.Delete(name)
                response.StatusCode = 400
                Return
            End If
            Dim element As GroupElement = byId(id)
            DirectCast(element, PhotoSet).PhotoCount += 1
            While parentOf.ContainsKey(element)
                element = parentOf(element)
                DirectCast(element, Group).PhotoCount += 1
            End While
            lastId += 1
            Save()
            Dim bytes() As Byte = Text.Encoding.UTF8.GetBytes(lastId.ToString())
            response.OutputStream.Write(bytes, 0, bytes.Length)
        End If
    End Sub
End Module

''' <summary>
''' The account as kept in the folder: its top group, with everything under it, and the last id
''' given, which new ids go on from.
''' </summary>
Public Class Account
    Public Top As Group
    Public LastId As Integer
End Class
