Imports System.Web.Services.Protocols

''' <summary>
''' Joins the "Program" collection, so it shares one running service with the other test classes.
''' xUnit runs the tests of one collection one after another, so the registry settings each test
''' writes are not changed under it by another test.
''' </summary>
<Collection("Program")>
Public Class ClientTests

    <Fact>
    Public Sub LoginPlainKeepsTheTokenThatLoadPrivateProfileSends()
        SignedInSettings()
        Dim client As New zClient
        ' The new client has no token yet, so GetWebRequest adds no header. The service finds no
        ' issued token and faults "Not signed in", which reaches the caller as a SoapException.
        Assert.Throws(Of SoapException)(Function() client.LoadPrivateProfile())
        Assert.True(client.LoginPlain(ServiceFixture.LoginName, ServiceFixture.Password))
        Assert.Equal(ServiceFixture.LoginName, client.LoadPrivateProfile().LoginName)
        Assert.Equal(New Uri(ServiceFixture.Url).GetLeftPart(UriPartial.Authority), client.Authority)
    End Sub

    <Fact>
    Public Sub LoginPlainIsFalseWhenRefusedAndThrowsWhenTheServiceCannotBeReached()
        SignedInSettings()
        Dim client As New zClient
        Assert.True(client.LoginPlain(ServiceFixture.LoginName, ServiceFixture.Password))
        ' A refused password comes back as a SOAP fault, which LoginPlain catches, setting token
        ' to Nothing and returning False.
        Assert.False(client.LoginPlain(ServiceFixture.LoginName, "wrong"))
        ' The refused login cleared the good token from the earlier call, so the same profile call
        ' is no longer signed in.
        Assert.Throws(Of SoapException)(Function() client.LoadPrivateProfile())

        ' FreePort gives a port whose listener was just stopped, so nothing answers there. zClient
        ' reads ServiceURL only in its constructor, so only the client built after this write uses
        ' it.
        WriteToRegistry("ServiceURL", "http://127.0.0.1:" & FreePort() & "/api")
        Dim unreachable As New zClient
        ' LoginPlain catches only SoapException, so the refused connection escapes as
        ' WebException.
        Assert.Throws(Of Net.WebException)(Function() unreachable.LoginPlain(ServiceFixture.LoginName, ServiceFixture.Password))
    End Sub

    <Fact>
    Public Sub BeginEndAndAsyncFormsOfAnOperation()
        SignedInSettings()
        Dim client As New zClient
        Dim ar As IAsyncResult = client.BeginAuthenticatePlain(ServiceFixture.LoginName, ServiceFixture.Password, Nothing, Nothing)
        ' The Begin/End pair skips LoginPlain, so the token is stored by hand for the next call to
        ' send the header.
        client.token = client.EndAuthenticatePlain(ar)
        Assert.Equal(ServiceFixture.LoginName, client.EndLoadPrivateProfile(client.BeginLoadPrivateProfile(Nothing, Nothing)).LoginName)

        Dim done As New Threading.ManualResetEvent(False)
        Dim result As User = Nothing
        Dim state As Object = Nothing
        AddHandler client.LoadPrivateProfileCompleted, Sub(sender, e)
                                                           result = e.Result
                                                           state = e.UserState
                                                           done.Set()
                                                       End Sub
        ' The string passed here comes back as e.UserState, which tells this call's completion
        ' apart from others.
        client.LoadPrivateProfileAsync("call 1")
        Assert.True(done.WaitOne(20000))
        Assert.Equal(ServiceFixture.LoginName, result.LoginName)
        Assert.Equal("call 1", state)

        Dim failure As Exception = Nothing
        ' Reset clears the earlier Set, so the next WaitOne waits for the second call's event.
        done.Reset()
        AddHandler client.AuthenticatePlainCompleted, Sub(sender, e)
                                                          failure = e.Error
                                                          done.Set()
                                                      End Sub
        client.AuthenticatePlainAsync(ServiceFixture.LoginName, "wrong")
        Assert.True(done.WaitOne(20000))
        ' An Async call does not throw a fault; it hands it to the Completed handler in e.Error.
        Assert.IsType(Of SoapException)(failure)
    End Sub
End Class
