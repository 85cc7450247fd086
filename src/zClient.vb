''' <summary>
''' The photo service client that the ZFolio form uses. LoginPlain keeps the token the service
''' issues, and every later SOAP call carries it in the X-Zenfolio-Token header, the same header
''' UploadFile sends with each upload. The ServiceURL setting, when set, replaces ZfApi's default
''' address.
''' </summary>
Public Class zClient
    Inherits ZfApi

    Public token As String

    Public Sub New()
        MyBase.New()
        Dim serviceUrl As String = ReadFromRegistry("ServiceURL")
        If serviceUrl <> "" Then Me.Url = serviceUrl
    End Sub

    ''' <summary>
    ''' True when the service accepts the pair. A fault from the service gives False; a transport
    ''' error is not caught, so Login shows its message.
    ''' </summary>
    Public Function LoginPlain(ByVal loginName As String, ByVal password As String) As Boolean
        Try
            token = AuthenticatePlain(loginName, password)
        Catch ex As System.Web.Services.Protocols.SoapException
            token = Nothing
        End Try
        Return token <> ""
    End Function

    ''' <summary>
    ''' Scheme, host and port of Url, for example "https://www.example.com:8443". BuildUrl puts
    ''' it in front of a gallery's UploadUrl.
    ''' </summary>
    Public ReadOnly Property Authority() As String
        Get
            Return New Uri(Me.Url).GetLeftPart(UriPartial.Authority)
        End Get
    End Property

    Protected Overrides Function GetWebRequest(ByVal uri As Uri) As System.Net.WebRequest
        Dim req As System.Net.WebRequest = MyBase.GetWebRequest(uri)
        If token <> "" Then req.Headers.Add("X-Zenfolio-Token", token)
        Return req
    End Function
End Class
