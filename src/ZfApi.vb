Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Client for the photo service's SOAP endpoint. Every operation comes in four forms: a
''' blocking call, a Begin/End pair built on IAsyncResult, and an Async method that reports back
''' through a matching Completed event. All four forms name the operation with the same string.
''' That string must equal the name of the blocking method that carries the SoapDocumentMethod
''' attribute, because Invoke, BeginInvoke and InvokeAsync look that method up by name to get
''' the SOAP action, the namespaces and the message layout. Renaming the blocking method without
''' changing the strings breaks all four forms. The XmlInclude for GroupElement makes that type
''' known to the serializer, so values of it can be read and written in messages even where a
''' declared type does not name it directly. The binding name and namespace must match the
''' service description.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="ZfApiSoap", [Namespace]:="http://www.zenfolio.com/api"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(GroupElement))>  _
Public Class ZfApi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each OperationCompleted field caches the delegate handed to InvokeAsync for one
    ''' operation. It stays Nothing until that operation's first Async call and is reused from
    ''' then on, so repeated calls do not allocate a new delegate each time.
    ''' </summary>
    Private GetChallengeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Lazily set by AuthenticatePlainAsync to OnAuthenticatePlainOperationCompleted and reused by
    ''' every later AuthenticatePlainAsync call on this instance.
    ''' </summary>
    Private AuthenticatePlainOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback for AuthenticateAsync. It is Nothing until that method first runs, and is
    ''' then bound to OnAuthenticateOperationCompleted.
    ''' </summary>
    Private AuthenticateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached callback for LoadPrivateProfileAsync, bound on first use to
    ''' OnLoadPrivateProfileOperationCompleted.
    ''' </summary>
    Private LoadPrivateProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Filled in by the first LoadPublicProfileAsync call, and points at
    ''' OnLoadPublicProfileOperationCompleted from then on.
    ''' </summary>
    Private LoadPublicProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Callback slot for LoadGroupHierarchyAsync. No other member of the class reads or writes it.
    ''' </summary>
    Private LoadGroupHierarchyOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Callback slot for LoadGroupAsync, bound to OnLoadGroupOperationCompleted the first time
    ''' LoadGroupAsync runs.
    ''' </summary>
    Private LoadGroupOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Holds the completion delegate for LoadPhotoSetAsync once that method has been called.
    ''' </summary>
    Private LoadPhotoSetOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion delegate for LoadPhotoAsync, created on demand and kept for the life of the
    ''' instance.
    ''' </summary>
    Private LoadPhotoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Set by KeyringAddKeyPlainAsync on first use, and routes completions to
    ''' OnKeyringAddKeyPlainOperationCompleted.
    ''' </summary>
    Private KeyringAddKeyPlainOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached for GetCategoriesAsync, which passes the same delegate to InvokeAsync on every call.
    ''' </summary>
    Private GetCategoriesOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Callback slot that only SearchSetByCategoryAsync reads or writes.
    ''' </summary>
    Private SearchSetByCategoryOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Callback slot for SearchSetByTextAsync, bound to OnSearchSetByTextOperationCompleted.
    ''' </summary>
    Private SearchSetByTextOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate used by GetPopularSetsAsync. It stays Nothing until the first such call.
    ''' </summary>
    Private GetPopularSetsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate used by GetRecentSetsAsync, bound to OnGetRecentSetsOperationCompleted on first
    ''' use.
    ''' </summary>
    Private GetRecentSetsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion callback for SearchPhotoByCategoryAsync.
    ''' </summary>
    Private SearchPhotoByCategoryOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached completion callback for SearchPhotoByTextAsync. Once set, it points at
    ''' OnSearchPhotoByTextOperationCompleted.
    ''' </summary>
    Private SearchPhotoByTextOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate slot for GetPopularPhotosAsync. The field is not Shared, so each ZfApi instance
    ''' builds its own.
    ''' </summary>
    Private GetPopularPhotosOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Delegate slot for GetRecentPhotosAsync, created the first time that method runs.
    ''' </summary>
    Private GetRecentPhotosOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Set by CreateGroupAsync. Its target raises CreateGroupCompleted with a typed Group result.
    ''' </summary>
    Private CreateGroupOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Set by DeleteGroupAsync. Its target raises DeleteGroupCompleted with plain
    ''' AsyncCompletedEventArgs, because there is no result to carry.
    ''' </summary>
    Private DeleteGroupOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Set by UpdateGroupAsync and bound to OnUpdateGroupOperationCompleted.
    ''' </summary>
    Private UpdateGroupOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Set by CreatePhotoSetAsync and bound to OnCreatePhotoSetOperationCompleted.
    ''' </summary>
    Private CreatePhotoSetOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Set by DeletePhotoSetAsync. The callback it holds reports only Error, Cancelled and
    ''' UserState.
    ''' </summary>
    Private DeletePhotoSetOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Set by UpdatePhotoSetAsync. The callback it holds reports a typed PhotoSet result.
    ''' </summary>
    Private UpdatePhotoSetOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached for DeletePhotoAsync. The completions it delivers carry no result value.
    ''' </summary>
    Private DeletePhotoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached for UpdatePhotoAsync. The completions it delivers carry the returned Photo.
    ''' </summary>
    Private UpdatePhotoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion callback for CollectionAddPhotoAsync, created lazily on the first call.
    ''' </summary>
    Private CollectionAddPhotoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion callback for CollectionRemovePhotoAsync, created lazily on the first call.
    ''' </summary>
    Private CollectionRemovePhotoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion callback for UpdatePhotoAccessAsync. It is Nothing until first used.
    ''' </summary>
    Private UpdatePhotoAccessOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion callback for UpdatePhotoSetAccessAsync. It is Nothing until first used.
    ''' </summary>
    Private UpdatePhotoSetAccessOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion callback for UpdateGroupAccessAsync, bound to
    ''' OnUpdateGroupAccessOperationCompleted.
    ''' </summary>
    Private UpdateGroupAccessOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Completion callback for ReorderPhotoSetAsync, bound to OnReorderPhotoSetOperationCompleted.
    ''' </summary>
    Private ReorderPhotoSetOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached by MovePhotoAsync and reused by each later move started through that method.
    ''' </summary>
    Private MovePhotoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached by SetGroupTitlePhotoAsync and reused by each later call of that method.
    ''' </summary>
    Private SetGroupTitlePhotoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Cached by SetPhotoSetTitlePhotoAsync and reused by each later call of that method.
    ''' </summary>
    Private SetPhotoSetTitlePhotoOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Sets the default endpoint. Url can be changed on the instance before a call, and each
    ''' call goes to the Url in force when it starts.
    ''' </summary>
    Public Sub New()
        ' The base constructor runs first, so whatever Url it leaves is replaced by the assignment
        ' below.
        MyBase.New
        ' A fixed HTTPS endpoint. A caller that needs another host must assign Url after
        ' construction and before the first call.
        Me.Url = "https://www.zenfolio.com/zf/api/zfapi.asmx"
    End Sub
    
    ''' <summary>
    ''' Raised only from OnGetChallengeOperationCompleted, so only GetChallengeAsync calls reach it.
    ''' e.Result is the AuthChallenge.
    ''' </summary>
    Public Event GetChallengeCompleted As GetChallengeCompletedEventHandler
    
    ''' <summary>
    ''' Fires when an AuthenticatePlainAsync call completes. e.Result holds the returned String once
    ''' the error and cancel checks pass.
    ''' </summary>
    Public Event AuthenticatePlainCompleted As AuthenticatePlainCompletedEventHandler
    
    ''' <summary>
    ''' Fires when an AuthenticateAsync call completes, with the same String result shape as
    ''' AuthenticatePlainCompleted.
    ''' </summary>
    Public Event AuthenticateCompleted As AuthenticateCompletedEventHandler
    
    ''' <summary>
    ''' Reports the outcome of LoadPrivateProfileAsync. e.Result is a User, or Nothing when the
    ''' reply has no return element.
    ''' </summary>
    Public Event LoadPrivateProfileCompleted As LoadPrivateProfileCompletedEventHandler
    
    ''' <summary>
    ''' Reports the outcome of LoadPublicProfileAsync. e.Result is a User, the same type the private
    ''' profile event delivers.
    ''' </summary>
    Public Event LoadPublicProfileCompleted As LoadPublicProfileCompletedEventHandler
    
    ''' <summary>
    ''' Reports the outcome of LoadGroupHierarchyAsync, with one Group in e.Result.
    ''' </summary>
    Public Event LoadGroupHierarchyCompleted As LoadGroupHierarchyCompletedEventHandler
    
    ''' <summary>
    ''' Reports the outcome of LoadGroupAsync, with the Group for the requested id in e.Result.
    ''' </summary>
    Public Event LoadGroupCompleted As LoadGroupCompletedEventHandler
    
    ''' <summary>
    ''' Reports the outcome of LoadPhotoSetAsync. e.Result is a PhotoSet.
    ''' </summary>
    Public Event LoadPhotoSetCompleted As LoadPhotoSetCompletedEventHandler
    
    ''' <summary>
    ''' Reports the outcome of LoadPhotoAsync. e.Result is a Photo.
    ''' </summary>
    Public Event LoadPhotoCompleted As LoadPhotoCompletedEventHandler
    
    ''' <summary>
    ''' Reports the outcome of KeyringAddKeyPlainAsync. e.Result is the returned String, and the
    ''' handler must store it if later calls need it.
    ''' </summary>
    Public Event KeyringAddKeyPlainCompleted As KeyringAddKeyPlainCompletedEventHandler
    
    ''' <summary>
    ''' Reports the outcome of GetCategoriesAsync. e.Result is a Category array that may be Nothing.
    ''' </summary>
    Public Event GetCategoriesCompleted As GetCategoriesCompletedEventHandler
    
    ''' <summary>
    ''' e.Result is a PhotoSetResult wrapper, the same type SearchSetByTextCompleted delivers.
    ''' </summary>
    Public Event SearchSetByCategoryCompleted As SearchSetByCategoryCompletedEventHandler
    
    ''' <summary>
    ''' Also delivers a PhotoSetResult, but its args class differs from
    ''' SearchSetByCategoryCompleted's, so one handler method cannot serve both events.
    ''' </summary>
    Public Event SearchSetByTextCompleted As SearchSetByTextCompletedEventHandler
    
    ''' <summary>
    ''' e.Result is a bare PhotoSet array with no wrapper around it.
    ''' </summary>
    Public Event GetPopularSetsCompleted As GetPopularSetsCompletedEventHandler
    
    ''' <summary>
    ''' Same bare PhotoSet array shape as GetPopularSetsCompleted.
    ''' </summary>
    Public Event GetRecentSetsCompleted As GetRecentSetsCompletedEventHandler
    
    ''' <summary>
    ''' e.Result is a PhotoResult wrapper rather than a Photo array.
    ''' </summary>
    Public Event SearchPhotoByCategoryCompleted As SearchPhotoByCategoryCompletedEventHandler
    
    ''' <summary>
    ''' e.Result is a PhotoResult. This is the photo counterpart of SearchSetByTextCompleted.
    ''' </summary>
    Public Event SearchPhotoByTextCompleted As SearchPhotoByTextCompletedEventHandler
    
    ''' <summary>
    ''' e.Result is a Photo array that may be Nothing or empty.
    ''' </summary>
    Public Event GetPopularPhotosCompleted As GetPopularPhotosCompletedEventHandler
    
    ''' <summary>
    ''' Same Photo array shape as GetPopularPhotosCompleted.
    ''' </summary>
    Public Event GetRecentPhotosCompleted As GetRecentPhotosCompletedEventHandler
    
    ''' <summary>
    ''' e.Result is the Group the service sends back after creating it.
    ''' </summary>
    Public Event CreateGroupCompleted As CreateGroupCompletedEventHandler
    
    ''' <summary>
    ''' Delivers plain AsyncCompletedEventArgs, so a handler knows the call succeeded only when
    ''' Error is Nothing and Cancelled is False.
    ''' </summary>
    Public Event DeleteGroupCompleted As DeleteGroupCompletedEventHandler
    
    ''' <summary>
    ''' e.Result is the Group as the service returns it after the update.
    ''' </summary>
    Public Event UpdateGroupCompleted As UpdateGroupCompletedEventHandler
    
    ''' <summary>
    ''' e.Result is the newly created PhotoSet.
    ''' </summary>
    Public Event CreatePhotoSetCompleted As CreatePhotoSetCompletedEventHandler
    
    ''' <summary>
    ''' Has no Result member. Check Error to learn whether the delete failed.
    ''' </summary>
    Public Event DeletePhotoSetCompleted As DeletePhotoSetCompletedEventHandler
    
    ''' <summary>
    ''' e.Result is the PhotoSet the service returns after the update.
    ''' </summary>
    Public Event UpdatePhotoSetCompleted As UpdatePhotoSetCompletedEventHandler
    
    ''' <summary>
    ''' Has no Result member. Error and Cancelled are the whole outcome.
    ''' </summary>
    Public Event DeletePhotoCompleted As DeletePhotoCompletedEventHandler
    
    ''' <summary>
    ''' e.Result is the Photo the service returns after the update.
    ''' </summary>
    Public Event UpdatePhotoCompleted As UpdatePhotoCompletedEventHandler
    
    ''' <summary>
    ''' Carries no value. A handler sees only Error, Cancelled and UserState.
    ''' </summary>
    Public Event CollectionAddPhotoCompleted As CollectionAddPhotoCompletedEventHandler
    
    ''' <summary>
    ''' Carries no value, the same as CollectionAddPhotoCompleted.
    ''' </summary>
    Public Event CollectionRemovePhotoCompleted As CollectionRemovePhotoCompletedEventHandler
    
    ''' <summary>
    ''' The args hold no access state, because the operation returns none.
    ''' </summary>
    Public Event UpdatePhotoAccessCompleted As UpdatePhotoAccessCompletedEventHandler
    
    ''' <summary>
    ''' Plain completion args. The set's new access state is not included.
    ''' </summary>
    Public Event UpdatePhotoSetAccessCompleted As UpdatePhotoSetAccessCompletedEventHandler
    
    ''' <summary>
    ''' Plain completion args for UpdateGroupAccessAsync, with no group data.
    ''' </summary>
    Public Event UpdateGroupAccessCompleted As UpdateGroupAccessCompletedEventHandler
    
    ''' <summary>
    ''' Plain completion args. The resulting order is not reported.
    ''' </summary>
    Public Event ReorderPhotoSetCompleted As ReorderPhotoSetCompletedEventHandler
    
    ''' <summary>
    ''' Plain completion args for MovePhotoAsync. Nothing in them says where the photo ended up.
    ''' </summary>
    Public Event MovePhotoCompleted As MovePhotoCompletedEventHandler
    
    ''' <summary>
    ''' Plain completion args for SetGroupTitlePhotoAsync.
    ''' </summary>
    Public Event SetGroupTitlePhotoCompleted As SetGroupTitlePhotoCompletedEventHandler
    
    ''' <summary>
    ''' Plain completion args for SetPhotoSetTitlePhotoAsync.
    ''' </summary>
    Public Event SetPhotoSetTitlePhotoCompleted As SetPhotoSetTitlePhotoCompletedEventHandler
    
    ''' <summary>
    ''' Every operation uses the Wrapped parameter style with literal use, and no parameter has
    ''' its own XmlElement name. The serializer therefore wraps the parameters in an element
    ''' named after the operation and uses each parameter's own name as its element name.
    ''' Renaming loginName, or any other parameter of an attributed method, changes the XML the
    ''' server receives even though every caller still compiles. This operation returns the
    ''' AuthChallenge the service issues for loginName.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/GetChallenge", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetChallenge(ByVal loginName As String) As AuthChallenge
        ' results(0) holds the deserialized return element. CType of Nothing to a reference
        ' type gives Nothing rather than throwing, so a missing or nil element reaches the
        ' caller as Nothing. A SOAP fault never gets here, because Invoke throws a
        ' SoapException instead. A transport failure also throws before this line.
        Dim results() As Object = Me.Invoke("GetChallenge", New Object() {loginName})
        Return CType(results(0),AuthChallenge)
    End Function
    
    ''' <summary>
    ''' Starts the same operation without blocking and returns at once. callback runs when the
    ''' call finishes, and asyncState comes back on the IAsyncResult. The result or error is
    ''' obtained only by passing that IAsyncResult to EndGetChallenge.
    ''' </summary>
    Public Function BeginGetChallenge(ByVal loginName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The callback is called by the base class when the request ends; it is not posted to the
        ' caller's synchronization context the way the Async form's completion is. No Completed
        ' event is raised for this form.
        Return Me.BeginInvoke("GetChallenge", New Object() {loginName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Gives the same value GetChallenge would have returned, with the same cast, so a missing
    ''' element is Nothing on both paths.
    ''' </summary>
    Public Function EndGetChallenge(ByVal asyncResult As System.IAsyncResult) As AuthChallenge
        ' EndInvoke waits for the call if it has not finished, then rethrows any fault or
        ' transport error from the request. Each IAsyncResult from BeginGetChallenge must be
        ' passed here once to collect its outcome.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),AuthChallenge)
    End Function
    
    ''' <summary>
    ''' Passes Nothing for userState, so handlers see Nothing in e.UserState and cannot tell
    ''' overlapping calls apart by it.
    ''' </summary>
    Public Overloads Sub GetChallengeAsync(ByVal loginName As String)
        ' Forwards to the two-argument overload, so delegate caching and the InvokeAsync call live
        ' in one place.
        Me.GetChallengeAsync(loginName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Every call here is tracked by the base class under its userState, so overlapping calls need
    ''' distinct userState values if they are to be cancelled one at a time.
    ''' </summary>
    Public Overloads Sub GetChallengeAsync(ByVal loginName As String, ByVal userState As Object)
        ' The delegate is created on the first Async call and reused afterwards. The
        ' check-then-assign is not locked, but two racing callers would each store an
        ' equivalent delegate.
        If (Me.GetChallengeOperationCompleted Is Nothing) Then
            ' AddressOf Me binds the delegate to this instance, so completions of this object's
            ' calls come back to this object's event.
            Me.GetChallengeOperationCompleted = AddressOf Me.OnGetChallengeOperationCompleted
        End If
        ' InvokeAsync returns at once. The outcome reaches OnGetChallengeOperationCompleted on
        ' the synchronization context that was current when this method was called, so a call
        ' started on a Windows Forms UI thread reports back on that thread. userState comes
        ' back unchanged in the event args, and it is the key CancelAsync uses to find this
        ' call.
        Me.InvokeAsync("GetChallenge", New Object() {loginName}, Me.GetChallengeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The parameter is typed Object because SendOrPostCallback requires that signature. The real
    ''' argument is the completion record built by the base class.
    ''' </summary>
    Private Sub OnGetChallengeOperationCompleted(ByVal arg As Object)
        ' VB keeps the delegate behind an event in a hidden field named after the event plus
        ' "Event". Testing that field skips building the event args when no handler is
        ' attached. In that case the outcome of the Async call, including any error, is
        ' dropped without a trace, so attach the handler before starting the call.
        If (Not (Me.GetChallengeCompletedEvent) Is Nothing) Then
            ' The base class always passes an InvokeCompletedEventArgs to this callback, so
            ' the cast holds.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are passed on exactly as the base class
            ' reports them. When Error is set or Cancelled is true there is no return value to
            ' use, so a handler should check those two before it reads the result.
            RaiseEvent GetChallengeCompleted(Me, New GetChallengeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' loginName and password go out as plain text elements of the SOAP body. Any encryption on
    ''' the wire comes only from the transport scheme of Url. The returned string is handed
    ''' straight back, and nothing in this class stores it.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/AuthenticatePlain", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AuthenticatePlain(ByVal loginName As String, ByVal password As String) As String
        ' loginName and password are both String, so swapping them here would still compile and
        ' would send the password in the login name element.
        Dim results() As Object = Me.Invoke("AuthenticatePlain", New Object() {loginName, password})
        ' A missing or nil return element comes back as Nothing, so test the string before relying
        ' on it.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Same request as AuthenticatePlain. The only difference is that the result is collected later
    ''' through EndAuthenticatePlain.
    ''' </summary>
    Public Function BeginAuthenticatePlain(ByVal loginName As String, ByVal password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' callback and asyncState go to the base class unchanged. asyncState is what the
        ' IAsyncResult reports as AsyncState.
        Return Me.BeginInvoke("AuthenticatePlain", New Object() {loginName, password}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until the request ends, then returns the string or rethrows the request's error, just
    ''' as AuthenticatePlain would.
    ''' </summary>
    Public Function EndAuthenticatePlain(ByVal asyncResult As System.IAsyncResult) As String
        ' Each IAsyncResult from BeginAuthenticatePlain should be ended here exactly once.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' userState is Nothing here, so handlers cannot tell this call apart from other pending
    ''' AuthenticatePlainAsync calls.
    ''' </summary>
    Public Overloads Sub AuthenticatePlainAsync(ByVal loginName As String, ByVal password As String)
        Me.AuthenticatePlainAsync(loginName, password, Nothing)
    End Sub
    
    Public Overloads Sub AuthenticatePlainAsync(ByVal loginName As String, ByVal password As String, ByVal userState As Object)
        ' The first call installs the delegate and later calls reuse it. The check is not locked,
        ' but any delegate stored points at the same method.
        If (Me.AuthenticatePlainOperationCompleted Is Nothing) Then
            Me.AuthenticatePlainOperationCompleted = AddressOf Me.OnAuthenticatePlainOperationCompleted
        End If
        ' Same positional order as the blocking form: loginName first, then password.
        Me.InvokeAsync("AuthenticatePlain", New Object() {loginName, password}, Me.AuthenticatePlainOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs on the context captured when AuthenticatePlainAsync was called, not on the thread that
    ''' finished the request.
    ''' </summary>
    Private Sub OnAuthenticatePlainOperationCompleted(ByVal arg As Object)
        ' The field is read when the call completes, so a handler attached after
        ' AuthenticatePlainAsync returns but before the reply arrives still receives the outcome.
        If (Not (Me.AuthenticatePlainCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' On the handler side, e.Result checks for error and cancel before it reads results(0)
            ' as a String.
            RaiseEvent AuthenticatePlainCompleted(Me, New AuthenticatePlainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' challenge and proof are byte arrays written as base64Binary text. The DataType sits only
    ''' on this blocking method's parameters. The Begin and Async forms have no attributes but
    ''' get the same mapping, because they invoke by the same operation name. The return value
    ''' is a String, like AuthenticatePlain's. This class keeps no copy of it, so the caller
    ''' must hold on to it.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/Authenticate", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Authenticate(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal challenge() As Byte, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal proof() As Byte) As String
        ' The values in the Object array are matched to the attributed method's parameters by
        ' position, not by name. Reordering the array while keeping the signature sends each
        ' value under the wrong element.
        Dim results() As Object = Me.Invoke("Authenticate", New Object() {challenge, proof})
        ' Nothing comes back when the response has no return element, the same as with
        ' AuthenticatePlain.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' The byte arrays go into the Object array by reference, so their contents should stay
    ''' unchanged until EndAuthenticate returns, in case the request is written after this method
    ''' returns.
    ''' </summary>
    Public Function BeginAuthenticate(ByVal challenge() As Byte, ByVal proof() As Byte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same positional order as Authenticate: challenge first, then proof. Both are Byte
        ' arrays, so a swap would compile.
        Return Me.BeginInvoke("Authenticate", New Object() {challenge, proof}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any fault or transport error from the call begun by BeginAuthenticate. Otherwise it
    ''' returns its String result.
    ''' </summary>
    Public Function EndAuthenticate(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as userState, so overlapping AuthenticateAsync calls look alike in
    ''' e.UserState.
    ''' </summary>
    Public Overloads Sub AuthenticateAsync(ByVal challenge() As Byte, ByVal proof() As Byte)
        Me.AuthenticateAsync(challenge, proof, Nothing)
    End Sub
    
    ''' <summary>
    ''' Both arrays are held by reference until the request is written. Leave them untouched until
    ''' AuthenticateCompleted fires.
    ''' </summary>
    Public Overloads Sub AuthenticateAsync(ByVal challenge() As Byte, ByVal proof() As Byte, ByVal userState As Object)
        If (Me.AuthenticateOperationCompleted Is Nothing) Then
            ' Bound once per instance. Later AuthenticateAsync calls skip this assignment.
            Me.AuthenticateOperationCompleted = AddressOf Me.OnAuthenticateOperationCompleted
        End If
        ' The base class serializes both arrays as base64Binary, using the DataType found on
        ' Authenticate's parameters.
        Me.InvokeAsync("Authenticate", New Object() {challenge, proof}, Me.AuthenticateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for AuthenticateAsync. It is reachable only through
    ''' AuthenticateOperationCompleted.
    ''' </summary>
    Private Sub OnAuthenticateOperationCompleted(ByVal arg As Object)
        ' When no handler is attached, the outcome of AuthenticateAsync, including any error, is
        ' dropped.
        If (Not (Me.AuthenticateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args expose the returned String through Result. Result throws instead of
            ' returning a value when Error is set or Cancelled is True.
            RaiseEvent AuthenticateCompleted(Me, New AuthenticateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes no arguments, so the request body names no user. The parameter array is empty.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/LoadPrivateProfile", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function LoadPrivateProfile() As User
        ' New Object(-1) {} is VB for an empty array: an upper bound of -1 gives zero
        ' elements. This matches an operation with no parameters, and Invoke still gets a
        ' non-null array.
        Dim results() As Object = Me.Invoke("LoadPrivateProfile", New Object(-1) {})
        ' The cast gives Nothing when the reply carries no User element.
        Return CType(results(0),User)
    End Function
    
    ''' <summary>
    ''' There are no operation arguments, so only callback and asyncState remain in the signature.
    ''' </summary>
    Public Function BeginLoadPrivateProfile(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same zero-length array as LoadPrivateProfile, giving an empty request wrapper.
        Return Me.BeginInvoke("LoadPrivateProfile", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Waits for the call if needed, then returns the User or rethrows the call's error.
    ''' </summary>
    Public Function EndLoadPrivateProfile(ByVal asyncResult As System.IAsyncResult) As User
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),User)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState to the overload below.
    ''' </summary>
    Public Overloads Sub LoadPrivateProfileAsync()
        Me.LoadPrivateProfileAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' userState is the only argument, because the operation itself takes none.
    ''' </summary>
    Public Overloads Sub LoadPrivateProfileAsync(ByVal userState As Object)
        If (Me.LoadPrivateProfileOperationCompleted Is Nothing) Then
            ' Installed the first time only. The method it names is the one that raises
            ' LoadPrivateProfileCompleted.
            Me.LoadPrivateProfileOperationCompleted = AddressOf Me.OnLoadPrivateProfileOperationCompleted
        End If
        ' The empty array matches the operation's empty parameter list. Passing Nothing instead
        ' would give Invoke no array at all.
        Me.InvokeAsync("LoadPrivateProfile", New Object(-1) {}, Me.LoadPrivateProfileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Builds typed args only when someone is listening to LoadPrivateProfileCompleted.
    ''' </summary>
    Private Sub OnLoadPrivateProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.LoadPrivateProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A handler should read e.Result only after checking e.Error and e.Cancelled, because
            ' Result rethrows in those cases.
            RaiseEvent LoadPrivateProfileCompleted(Me, New LoadPrivateProfileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends loginName as the only element and returns a User, the same type LoadPrivateProfile
    ''' returns. A missing return element yields Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/LoadPublicProfile", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function LoadPublicProfile(ByVal loginName As String) As User
        ' The login name is passed as given. Nothing in this class checks it for Nothing or for an
        ' empty string.
        Dim results() As Object = Me.Invoke("LoadPublicProfile", New Object() {loginName})
        Return CType(results(0),User)
    End Function
    
    ''' <summary>
    ''' loginName is placed in the Object array at once. Strings are immutable, so the value sent is
    ''' the one passed here.
    ''' </summary>
    Public Function BeginLoadPublicProfile(ByVal loginName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same operation name string as the blocking form, which is what ties this call
        ' to the SoapDocumentMethod attribute on LoadPublicProfile.
        Return Me.BeginInvoke("LoadPublicProfile", New Object() {loginName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the User from the call begun by BeginLoadPublicProfile, or rethrows its error.
    ''' </summary>
    Public Function EndLoadPublicProfile(ByVal asyncResult As System.IAsyncResult) As User
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),User)
    End Function
    
    ''' <summary>
    ''' Nothing is used as userState, so handlers cannot tell which overlapping call finished.
    ''' </summary>
    Public Overloads Sub LoadPublicProfileAsync(ByVal loginName As String)
        Me.LoadPublicProfileAsync(loginName, Nothing)
    End Sub
    
    ''' <summary>
    ''' Passing a distinct userState per call lets handlers match each completion to its loginName.
    ''' </summary>
    Public Overloads Sub LoadPublicProfileAsync(ByVal loginName As String, ByVal userState As Object)
        If (Me.LoadPublicProfileOperationCompleted Is Nothing) Then
            ' Lazily bound. After the first call, the If above is False and the stored delegate is
            ' reused.
            Me.LoadPublicProfileOperationCompleted = AddressOf Me.OnLoadPublicProfileOperationCompleted
        End If
        ' Returns before the request is sent. The User arrives later in
        ' LoadPublicProfileCompleted.
        Me.InvokeAsync("LoadPublicProfile", New Object() {loginName}, Me.LoadPublicProfileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Invoked through the cached SendOrPostCallback once the LoadPublicProfile request has ended.
    ''' </summary>
    Private Sub OnLoadPublicProfileOperationCompleted(ByVal arg As Object)
        If (Not (Me.LoadPublicProfileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' e.Result casts results(0) to User, so a missing element reaches the handler as
            ' Nothing.
            RaiseEvent LoadPublicProfileCompleted(Me, New LoadPublicProfileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes a loginName and returns a single Group, which may be Nothing if the response
    ''' carries no element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/LoadGroupHierarchy", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function LoadGroupHierarchy(ByVal loginName As String) As Group
        ' loginName travels as the only element of the request wrapper.
        Dim results() As Object = Me.Invoke("LoadGroupHierarchy", New Object() {loginName})
        ' A single Group comes back rather than an array. Any nesting it holds arrives inside that
        ' Group as deserialized.
        Return CType(results(0),Group)
    End Function
    
    ''' <summary>
    ''' Starts LoadGroupHierarchy without blocking. Collect the Group with EndLoadGroupHierarchy.
    ''' </summary>
    Public Function BeginLoadGroupHierarchy(ByVal loginName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The operation name string must stay in step with the blocking method's name, as for
        ' every other operation here.
        Return Me.BeginInvoke("LoadGroupHierarchy", New Object() {loginName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks if the call is still running, then casts results(0) to Group.
    ''' </summary>
    Public Function EndLoadGroupHierarchy(ByVal asyncResult As System.IAsyncResult) As Group
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Group)
    End Function
    
    ''' <summary>
    ''' Calls the overload below with Nothing for userState.
    ''' </summary>
    Public Overloads Sub LoadGroupHierarchyAsync(ByVal loginName As String)
        Me.LoadGroupHierarchyAsync(loginName, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState comes back unchanged in the args of LoadGroupHierarchyCompleted.
    ''' </summary>
    Public Overloads Sub LoadGroupHierarchyAsync(ByVal loginName As String, ByVal userState As Object)
        If (Me.LoadGroupHierarchyOperationCompleted Is Nothing) Then
            ' Bound once and then reused for every LoadGroupHierarchyAsync call on this instance.
            Me.LoadGroupHierarchyOperationCompleted = AddressOf Me.OnLoadGroupHierarchyOperationCompleted
        End If
        ' The outcome is posted back through the context captured by this call.
        Me.InvokeAsync("LoadGroupHierarchy", New Object() {loginName}, Me.LoadGroupHierarchyOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for LoadGroupHierarchyAsync. It runs for success, fault and
    ''' cancellation alike.
    ''' </summary>
    Private Sub OnLoadGroupHierarchyOperationCompleted(ByVal arg As Object)
        If (Not (Me.LoadGroupHierarchyCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Cancelled and Error are copied into the typed args, so Result throws in those cases
            ' instead of returning a Group.
            RaiseEvent LoadGroupHierarchyCompleted(Me, New LoadGroupHierarchyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' groupId is boxed into the Object array. Its element name on the wire is the parameter
    ''' name, groupId.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/LoadGroup", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function LoadGroup(ByVal groupId As Integer) As Group
        ' The Integer is boxed into the Object array. The serializer writes it as a number in the
        ' groupId element.
        Dim results() As Object = Me.Invoke("LoadGroup", New Object() {groupId})
        ' Returns Nothing when the reply holds no Group element.
        Return CType(results(0),Group)
    End Function
    
    ''' <summary>
    ''' groupId is boxed when the array is built, so the value sent is fixed at this point.
    ''' </summary>
    Public Function BeginLoadGroup(ByVal groupId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' BeginInvoke receives the same one-element array that the blocking form sends.
        Return Me.BeginInvoke("LoadGroup", New Object() {groupId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Collects the Group from BeginLoadGroup, or rethrows the request's error.
    ''' </summary>
    Public Function EndLoadGroup(ByVal asyncResult As System.IAsyncResult) As Group
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Group)
    End Function
    
    ''' <summary>
    ''' A Nothing userState means overlapping LoadGroupAsync calls cannot be told apart in handlers.
    ''' </summary>
    Public Overloads Sub LoadGroupAsync(ByVal groupId As Integer)
        Me.LoadGroupAsync(groupId, Nothing)
    End Sub
    
    ''' <summary>
    ''' Pass groupId itself, or another key, as userState to match each completion to its request.
    ''' </summary>
    Public Overloads Sub LoadGroupAsync(ByVal groupId As Integer, ByVal userState As Object)
        If (Me.LoadGroupOperationCompleted Is Nothing) Then
            ' Installed once per instance, on the first LoadGroupAsync call.
            Me.LoadGroupOperationCompleted = AddressOf Me.OnLoadGroupOperationCompleted
        End If
        ' Returns at once. The Group arrives later in LoadGroupCompleted.
        Me.InvokeAsync("LoadGroup", New Object() {groupId}, Me.LoadGroupOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Reached through LoadGroupOperationCompleted when a LoadGroup request posted by
    ''' LoadGroupAsync ends.
    ''' </summary>
    Private Sub OnLoadGroupOperationCompleted(ByVal arg As Object)
        If (Not (Me.LoadGroupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' e.Result casts results(0) to Group only after the error and cancel checks pass.
            RaiseEvent LoadGroupCompleted(Me, New LoadGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' photosetId is spelled with a lower-case s, unlike photoSetId in DeletePhotoSet and
    ''' UpdatePhotoSet. Because parameter names become element names, the two spellings are sent
    ''' differently, so each must stay as it is.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/LoadPhotoSet", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function LoadPhotoSet(ByVal photosetId As Integer) As PhotoSet
        ' photosetId is boxed and sent in an element named photosetId, with a lower-case s.
        Dim results() As Object = Me.Invoke("LoadPhotoSet", New Object() {photosetId})
        ' A missing PhotoSet element gives Nothing here.
        Return CType(results(0),PhotoSet)
    End Function
    
    ''' <summary>
    ''' The parameter keeps the lower-case photosetId spelling of the blocking form. The element
    ''' name comes from the attributed method, not from this signature.
    ''' </summary>
    Public Function BeginLoadPhotoSet(ByVal photosetId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same one-element array as LoadPhotoSet.
        Return Me.BeginInvoke("LoadPhotoSet", New Object() {photosetId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the PhotoSet from BeginLoadPhotoSet, or rethrows its error.
    ''' </summary>
    Public Function EndLoadPhotoSet(ByVal asyncResult As System.IAsyncResult) As PhotoSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),PhotoSet)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub LoadPhotoSetAsync(ByVal photosetId As Integer)
        Me.LoadPhotoSetAsync(photosetId, Nothing)
    End Sub
    
    ''' <summary>
    ''' The spelling of photosetId in this signature does not affect the wire, which follows
    ''' LoadPhotoSet's parameter name.
    ''' </summary>
    Public Overloads Sub LoadPhotoSetAsync(ByVal photosetId As Integer, ByVal userState As Object)
        If (Me.LoadPhotoSetOperationCompleted Is Nothing) Then
            ' Lazily bound to OnLoadPhotoSetOperationCompleted.
            Me.LoadPhotoSetOperationCompleted = AddressOf Me.OnLoadPhotoSetOperationCompleted
        End If
        ' Returns at once. The PhotoSet arrives later in LoadPhotoSetCompleted.
        Me.InvokeAsync("LoadPhotoSet", New Object() {photosetId}, Me.LoadPhotoSetOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base class's completion record into LoadPhotoSetCompletedEventArgs.
    ''' </summary>
    Private Sub OnLoadPhotoSetOperationCompleted(ByVal arg As Object)
        If (Not (Me.LoadPhotoSetCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Result on these args casts to PhotoSet after the error and cancel checks.
            RaiseEvent LoadPhotoSetCompleted(Me, New LoadPhotoSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns the Photo for photoId, or Nothing if the response has no element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/LoadPhoto", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function LoadPhoto(ByVal photoId As Integer) As Photo
        ' photoId is boxed into a one-element array and sent as the photoId element.
        Dim results() As Object = Me.Invoke("LoadPhoto", New Object() {photoId})
        ' The cast passes a Nothing element through as Nothing.
        Return CType(results(0),Photo)
    End Function
    
    ''' <summary>
    ''' Starts LoadPhoto without blocking. Collect the Photo with EndLoadPhoto.
    ''' </summary>
    Public Function BeginLoadPhoto(ByVal photoId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The same operation name string as LoadPhoto keeps this call bound to that method's SOAP
        ' action.
        Return Me.BeginInvoke("LoadPhoto", New Object() {photoId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until the request ends, then returns the Photo or rethrows its error.
    ''' </summary>
    Public Function EndLoadPhoto(ByVal asyncResult As System.IAsyncResult) As Photo
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Photo)
    End Function
    
    ''' <summary>
    ''' Calls the overload below with Nothing for userState.
    ''' </summary>
    Public Overloads Sub LoadPhotoAsync(ByVal photoId As Integer)
        Me.LoadPhotoAsync(photoId, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState is returned unchanged in LoadPhotoCompleted, so a handler can use it to tell which
    ''' photoId the completion belongs to.
    ''' </summary>
    Public Overloads Sub LoadPhotoAsync(ByVal photoId As Integer, ByVal userState As Object)
        If (Me.LoadPhotoOperationCompleted Is Nothing) Then
            ' Bound on the first call only.
            Me.LoadPhotoOperationCompleted = AddressOf Me.OnLoadPhotoOperationCompleted
        End If
        ' Returns before any network work completes.
        Me.InvokeAsync("LoadPhoto", New Object() {photoId}, Me.LoadPhotoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when a LoadPhotoAsync request finishes, on the context captured at the start of that
    ''' call.
    ''' </summary>
    Private Sub OnLoadPhotoOperationCompleted(ByVal arg As Object)
        If (Not (Me.LoadPhotoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args carry results so that Result can return the Photo once the checks
            ' pass.
            RaiseEvent LoadPhotoCompleted(Me, New LoadPhotoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' keyring and password are sent as given, and the password again travels as plain text in
    ''' the body. The string that comes back is returned without being kept here. A caller that
    ''' needs it for later calls must keep it itself.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/KeyringAddKeyPlain", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function KeyringAddKeyPlain(ByVal keyring As String, ByVal realmId As Integer, ByVal password As String) As String
        ' The order is keyring, realmId, password. The two String values are in first and third
        ' place, so a swap between them would compile and send each in the other's element.
        Dim results() As Object = Me.Invoke("KeyringAddKeyPlain", New Object() {keyring, realmId, password})
        ' The returned String is handed straight to the caller. A missing element comes back as
        ' Nothing.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' realmId is boxed into the array at this point, together with the two strings.
    ''' </summary>
    Public Function BeginKeyringAddKeyPlain(ByVal keyring As String, ByVal realmId As Integer, ByVal password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same three-element array, in the same order, as the blocking form.
        Return Me.BeginInvoke("KeyringAddKeyPlain", New Object() {keyring, realmId, password}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the String from BeginKeyringAddKeyPlain, or rethrows the request's error.
    ''' </summary>
    Public Function EndKeyringAddKeyPlain(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState to the four-argument overload.
    ''' </summary>
    Public Overloads Sub KeyringAddKeyPlainAsync(ByVal keyring As String, ByVal realmId As Integer, ByVal password As String)
        Me.KeyringAddKeyPlainAsync(keyring, realmId, password, Nothing)
    End Sub
    
    ''' <summary>
    ''' The password sits in the parameter array handed to InvokeAsync, and is sent as plain text in
    ''' the SOAP body like the blocking form's.
    ''' </summary>
    Public Overloads Sub KeyringAddKeyPlainAsync(ByVal keyring As String, ByVal realmId As Integer, ByVal password As String, ByVal userState As Object)
        If (Me.KeyringAddKeyPlainOperationCompleted Is Nothing) Then
            ' Lazily bound to OnKeyringAddKeyPlainOperationCompleted.
            Me.KeyringAddKeyPlainOperationCompleted = AddressOf Me.OnKeyringAddKeyPlainOperationCompleted
        End If
        ' Returns at once. The String result arrives later in KeyringAddKeyPlainCompleted.
        Me.InvokeAsync("KeyringAddKeyPlain", New Object() {keyring, realmId, password}, Me.KeyringAddKeyPlainOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for KeyringAddKeyPlainAsync.
    ''' </summary>
    Private Sub OnKeyringAddKeyPlainOperationCompleted(ByVal arg As Object)
        ' With no handler attached, the returned String is lost, because nothing here stores it.
        If (Not (Me.KeyringAddKeyPlainCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Result on these args yields the String once the error and cancel checks pass.
            RaiseEvent KeyringAddKeyPlainCompleted(Me, New KeyringAddKeyPlainCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns a Category array. A caller should treat Nothing and an empty array alike, since
    ''' CType passes Nothing through unchanged.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/GetCategories", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCategories() As Category()
        ' Sends an empty request wrapper, because the operation takes no arguments.
        Dim results() As Object = Me.Invoke("GetCategories", New Object(-1) {})
        ' The whole array is cast in one step. Element order is whatever the deserializer
        ' produced.
        Return CType(results(0),Category())
    End Function
    
    ''' <summary>
    ''' No operation arguments, so only callback and asyncState are taken.
    ''' </summary>
    Public Function BeginGetCategories(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Uses the same empty array as the blocking form.
        Return Me.BeginInvoke("GetCategories", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the Category array, which may be Nothing, or rethrows the call's error.
    ''' </summary>
    Public Function EndGetCategories(ByVal asyncResult As System.IAsyncResult) As Category()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Category())
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub GetCategoriesAsync()
        Me.GetCategoriesAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' userState is the only argument, because GetCategories takes none.
    ''' </summary>
    Public Overloads Sub GetCategoriesAsync(ByVal userState As Object)
        If (Me.GetCategoriesOperationCompleted Is Nothing) Then
            ' Installed the first time GetCategoriesAsync runs.
            Me.GetCategoriesOperationCompleted = AddressOf Me.OnGetCategoriesOperationCompleted
        End If
        ' Returns at once. The array arrives later in GetCategoriesCompleted.
        Me.InvokeAsync("GetCategories", New Object(-1) {}, Me.GetCategoriesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises GetCategoriesCompleted with typed args when a handler is attached.
    ''' </summary>
    Private Sub OnGetCategoriesOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetCategoriesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' e.Result is cast to Category() only after the checks pass, so Nothing can still
            ' arrive on success.
            RaiseEvent GetCategoriesCompleted(Me, New GetCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' All six values are sent in this order. type and sortOrder are written by their XML enum
    ''' names, so renaming enum members changes what the server receives. offset and limit are
    ''' passed through unchanged: nothing here rejects negative or zero values. For example,
    ''' offset 40 with limit 20 asks the service for the page after the first forty entries. The
    ''' result is a PhotoSetResult wrapper rather than a bare array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/SearchSetByCategory", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SearchSetByCategory(ByVal searchId As String, ByVal type As PhotoSetType, ByVal sortOrder As SortOrder, ByVal categoryCode As Integer, ByVal offset As Integer, ByVal limit As Integer) As PhotoSetResult
        ' The six values are placed in the same order as the parameters. type and sortOrder are
        ' boxed enum values, and categoryCode, offset and limit are boxed integers.
        Dim results() As Object = Me.Invoke("SearchSetByCategory", New Object() {searchId, type, sortOrder, categoryCode, offset, limit})
        ' A missing wrapper element gives Nothing. The contents of PhotoSetResult are read by the
        ' caller.
        Return CType(results(0),PhotoSetResult)
    End Function
    
    ''' <summary>
    ''' callback and asyncState follow the six operation arguments. The array passed on matches the
    ''' blocking form element for element.
    ''' </summary>
    Public Function BeginSearchSetByCategory(ByVal searchId As String, ByVal type As PhotoSetType, ByVal sortOrder As SortOrder, ByVal categoryCode As Integer, ByVal offset As Integer, ByVal limit As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Any reordering of this array would send values under the wrong elements. Several of them
        ' are Integer, so the compiler would not catch it.
        Return Me.BeginInvoke("SearchSetByCategory", New Object() {searchId, type, sortOrder, categoryCode, offset, limit}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the PhotoSetResult from BeginSearchSetByCategory, or rethrows its error.
    ''' </summary>
    Public Function EndSearchSetByCategory(ByVal asyncResult As System.IAsyncResult) As PhotoSetResult
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),PhotoSetResult)
    End Function
    
    ''' <summary>
    ''' A Nothing userState makes overlapping searches indistinguishable in handlers. Paging calls
    ''' with different offsets are a case where a distinct state helps.
    ''' </summary>
    Public Overloads Sub SearchSetByCategoryAsync(ByVal searchId As String, ByVal type As PhotoSetType, ByVal sortOrder As SortOrder, ByVal categoryCode As Integer, ByVal offset As Integer, ByVal limit As Integer)
        Me.SearchSetByCategoryAsync(searchId, type, sortOrder, categoryCode, offset, limit, Nothing)
    End Sub
    
    ''' <summary>
    ''' For paging, passing offset or a similar key as userState lets a handler tell which page a
    ''' result belongs to.
    ''' </summary>
    Public Overloads Sub SearchSetByCategoryAsync(ByVal searchId As String, ByVal type As PhotoSetType, ByVal sortOrder As SortOrder, ByVal categoryCode As Integer, ByVal offset As Integer, ByVal limit As Integer, ByVal userState As Object)
        If (Me.SearchSetByCategoryOperationCompleted Is Nothing) Then
            ' Lazily bound to OnSearchSetByCategoryOperationCompleted.
            Me.SearchSetByCategoryOperationCompleted = AddressOf Me.OnSearchSetByCategoryOperationCompleted
        End If
        ' Same six-element order as the blocking form.
        Me.InvokeAsync("SearchSetByCategory", New Object() {searchId, type, sortOrder, categoryCode, offset, limit}, Me.SearchSetByCategoryOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for SearchSetByCategoryAsync.
    ''' </summary>
    Private Sub OnSearchSetByCategoryOperationCompleted(ByVal arg As Object)
        If (Not (Me.SearchSetByCategoryCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Result yields the PhotoSetResult after checking Error and Cancelled.
            RaiseEvent SearchSetByCategoryCompleted(Me, New SearchSetByCategoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' query is sent unchanged, with no trimming or length check in this class. offset and
    ''' limit are passed through as given.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/SearchSetByText", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SearchSetByText(ByVal searchId As String, ByVal type As PhotoSetType, ByVal sortOrder As SortOrder, ByVal query As String, ByVal offset As Integer, ByVal limit As Integer) As PhotoSetResult
        ' query takes the fourth position, where the category search puts categoryCode. The other
        ' five values keep the same order.
        Dim results() As Object = Me.Invoke("SearchSetByText", New Object() {searchId, type, sortOrder, query, offset, limit})
        ' Returns the PhotoSetResult, or Nothing if the reply has no such element.
        Return CType(results(0),PhotoSetResult)
    End Function
    
    ''' <summary>
    ''' The same six arguments as SearchSetByText, followed by callback and asyncState.
    ''' </summary>
    Public Function BeginSearchSetByText(ByVal searchId As String, ByVal type As PhotoSetType, ByVal sortOrder As SortOrder, ByVal query As String, ByVal offset As Integer, ByVal limit As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' query is a String placed between sortOrder and offset. Moving it would misplace the
        ' integers that follow.
        Return Me.BeginInvoke("SearchSetByText", New Object() {searchId, type, sortOrder, query, offset, limit}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks if needed, then returns the PhotoSetResult or rethrows the call's error.
    ''' </summary>
    Public Function EndSearchSetByText(ByVal asyncResult As System.IAsyncResult) As PhotoSetResult
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),PhotoSetResult)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub SearchSetByTextAsync(ByVal searchId As String, ByVal type As PhotoSetType, ByVal sortOrder As SortOrder, ByVal query As String, ByVal offset As Integer, ByVal limit As Integer)
        Me.SearchSetByTextAsync(searchId, type, sortOrder, query, offset, limit, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState can carry the query or the page offset, so handlers can match completions to
    ''' requests.
    ''' </summary>
    Public Overloads Sub SearchSetByTextAsync(ByVal searchId As String, ByVal type As PhotoSetType, ByVal sortOrder As SortOrder, ByVal query As String, ByVal offset As Integer, ByVal limit As Integer, ByVal userState As Object)
        If (Me.SearchSetByTextOperationCompleted Is Nothing) Then
            ' Bound on the first call only.
            Me.SearchSetByTextOperationCompleted = AddressOf Me.OnSearchSetByTextOperationCompleted
        End If
        ' Returns at once. The result arrives in SearchSetByTextCompleted.
        Me.InvokeAsync("SearchSetByText", New Object() {searchId, type, sortOrder, query, offset, limit}, Me.SearchSetByTextOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for SearchSetByTextAsync.
    ''' </summary>
    Private Sub OnSearchSetByTextOperationCompleted(ByVal arg As Object)
        If (Not (Me.SearchSetByTextCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed args hold the full results array, but only element 0 is read.
            RaiseEvent SearchSetByTextCompleted(Me, New SearchSetByTextCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike the search calls, this returns a bare PhotoSet array with no wrapper. The array
    ''' may come back as Nothing as well as empty, and CType passes either one through as it is.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/GetPopularSets", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPopularSets(ByVal type As PhotoSetType, ByVal offset As Integer, ByVal limit As Integer) As PhotoSet()
        ' Three values in order: type, offset, limit. There is no searchId or sortOrder here,
        ' unlike the search calls.
        Dim results() As Object = Me.Invoke("GetPopularSets", New Object() {type, offset, limit})
        ' The array is returned as deserialized. Its length is whatever the service sent, so it
        ' need not equal limit.
        Return CType(results(0),PhotoSet())
    End Function
    
    ''' <summary>
    ''' Takes the three operation arguments, then callback and asyncState.
    ''' </summary>
    Public Function BeginGetPopularSets(ByVal type As PhotoSetType, ByVal offset As Integer, ByVal limit As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same three-element array as GetPopularSets.
        Return Me.BeginInvoke("GetPopularSets", New Object() {type, offset, limit}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the PhotoSet array, which may be Nothing, or rethrows the error.
    ''' </summary>
    Public Function EndGetPopularSets(ByVal asyncResult As System.IAsyncResult) As PhotoSet()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),PhotoSet())
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing for userState.
    ''' </summary>
    Public Overloads Sub GetPopularSetsAsync(ByVal type As PhotoSetType, ByVal offset As Integer, ByVal limit As Integer)
        Me.GetPopularSetsAsync(type, offset, limit, Nothing)
    End Sub
    
    ''' <summary>
    ''' A distinct userState per page lets handlers tell overlapping page requests apart.
    ''' </summary>
    Public Overloads Sub GetPopularSetsAsync(ByVal type As PhotoSetType, ByVal offset As Integer, ByVal limit As Integer, ByVal userState As Object)
        If (Me.GetPopularSetsOperationCompleted Is Nothing) Then
            ' Lazily bound to OnGetPopularSetsOperationCompleted.
            Me.GetPopularSetsOperationCompleted = AddressOf Me.OnGetPopularSetsOperationCompleted
        End If
        ' Returns before the request completes. The array arrives in GetPopularSetsCompleted.
        Me.InvokeAsync("GetPopularSets", New Object() {type, offset, limit}, Me.GetPopularSetsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for GetPopularSetsAsync.
    ''' </summary>
    Private Sub OnGetPopularSetsOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetPopularSetsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Result casts results(0) to PhotoSet(), so a handler must still allow for Nothing.
            RaiseEvent GetPopularSetsCompleted(Me, New GetPopularSetsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same parameters and array result as GetPopularSets, sent under the GetRecentSets action. The
    ''' array may be Nothing or empty, and offset and limit are passed through unchecked.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/GetRecentSets", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRecentSets(ByVal type As PhotoSetType, ByVal offset As Integer, ByVal limit As Integer) As PhotoSet()
        ' type, offset and limit are boxed in that order.
        Dim results() As Object = Me.Invoke("GetRecentSets", New Object() {type, offset, limit})
        ' Returns the array as deserialized, or Nothing if the element is absent.
        Return CType(results(0),PhotoSet())
    End Function
    
    ''' <summary>
    ''' Non-blocking form of GetRecentSets. Collect the result with EndGetRecentSets.
    ''' </summary>
    Public Function BeginGetRecentSets(ByVal type As PhotoSetType, ByVal offset As Integer, ByVal limit As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The operation name string ties this call to GetRecentSets' SOAP action and parameter
        ' layout.
        Return Me.BeginInvoke("GetRecentSets", New Object() {type, offset, limit}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the PhotoSet array from BeginGetRecentSets, or rethrows its error.
    ''' </summary>
    Public Function EndGetRecentSets(ByVal asyncResult As System.IAsyncResult) As PhotoSet()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),PhotoSet())
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub GetRecentSetsAsync(ByVal type As PhotoSetType, ByVal offset As Integer, ByVal limit As Integer)
        Me.GetRecentSetsAsync(type, offset, limit, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState comes back unchanged in GetRecentSetsCompleted.
    ''' </summary>
    Public Overloads Sub GetRecentSetsAsync(ByVal type As PhotoSetType, ByVal offset As Integer, ByVal limit As Integer, ByVal userState As Object)
        If (Me.GetRecentSetsOperationCompleted Is Nothing) Then
            ' Installed the first time only.
            Me.GetRecentSetsOperationCompleted = AddressOf Me.OnGetRecentSetsOperationCompleted
        End If
        ' Same three-element order as the blocking form.
        Me.InvokeAsync("GetRecentSets", New Object() {type, offset, limit}, Me.GetRecentSetsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for GetRecentSetsAsync.
    ''' </summary>
    Private Sub OnGetRecentSetsOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRecentSetsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed Result returns the PhotoSet array after the error and cancel checks.
            RaiseEvent GetRecentSetsCompleted(Me, New GetRecentSetsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Photo searches take no PhotoSetType, unlike the set searches, so their parameter arrays
    ''' are one element shorter. The array order must still match the signature. The result is a
    ''' PhotoResult wrapper.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/SearchPhotoByCategory", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SearchPhotoByCategory(ByVal searchId As String, ByVal sortOrder As SortOrder, ByVal categoryCode As Integer, ByVal offset As Integer, ByVal limit As Integer) As PhotoResult
        ' Five values: searchId, sortOrder, categoryCode, offset, limit. categoryCode, offset and
        ' limit are all Integer, so mixing them up would compile.
        Dim results() As Object = Me.Invoke("SearchPhotoByCategory", New Object() {searchId, sortOrder, categoryCode, offset, limit})
        ' Returns the PhotoResult wrapper, or Nothing if it is absent from the reply.
        Return CType(results(0),PhotoResult)
    End Function
    
    ''' <summary>
    ''' The five operation arguments come first, then callback and asyncState.
    ''' </summary>
    Public Function BeginSearchPhotoByCategory(ByVal searchId As String, ByVal sortOrder As SortOrder, ByVal categoryCode As Integer, ByVal offset As Integer, ByVal limit As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Must stay element for element in step with the blocking form's array.
        Return Me.BeginInvoke("SearchPhotoByCategory", New Object() {searchId, sortOrder, categoryCode, offset, limit}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks until the call ends, then returns the PhotoResult or rethrows its error.
    ''' </summary>
    Public Function EndSearchPhotoByCategory(ByVal asyncResult As System.IAsyncResult) As PhotoResult
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),PhotoResult)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub SearchPhotoByCategoryAsync(ByVal searchId As String, ByVal sortOrder As SortOrder, ByVal categoryCode As Integer, ByVal offset As Integer, ByVal limit As Integer)
        Me.SearchPhotoByCategoryAsync(searchId, sortOrder, categoryCode, offset, limit, Nothing)
    End Sub
    
    ''' <summary>
    ''' A per-request userState lets handlers match pages or categories to their results.
    ''' </summary>
    Public Overloads Sub SearchPhotoByCategoryAsync(ByVal searchId As String, ByVal sortOrder As SortOrder, ByVal categoryCode As Integer, ByVal offset As Integer, ByVal limit As Integer, ByVal userState As Object)
        If (Me.SearchPhotoByCategoryOperationCompleted Is Nothing) Then
            ' Lazily bound to OnSearchPhotoByCategoryOperationCompleted.
            Me.SearchPhotoByCategoryOperationCompleted = AddressOf Me.OnSearchPhotoByCategoryOperationCompleted
        End If
        ' Returns at once. The PhotoResult arrives in SearchPhotoByCategoryCompleted.
        Me.InvokeAsync("SearchPhotoByCategory", New Object() {searchId, sortOrder, categoryCode, offset, limit}, Me.SearchPhotoByCategoryOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for SearchPhotoByCategoryAsync.
    ''' </summary>
    Private Sub OnSearchPhotoByCategoryOperationCompleted(ByVal arg As Object)
        If (Not (Me.SearchPhotoByCategoryCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Result yields the PhotoResult once the error and cancel checks pass.
            RaiseEvent SearchPhotoByCategoryCompleted(Me, New SearchPhotoByCategoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The photo search by text: searchId, sortOrder, query, offset and limit are sent in that
    ''' order, and a PhotoResult wrapper comes back. The query is passed unchanged, and offset and
    ''' limit are passed unchecked.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/SearchPhotoByText", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SearchPhotoByText(ByVal searchId As String, ByVal sortOrder As SortOrder, ByVal query As String, ByVal offset As Integer, ByVal limit As Integer) As PhotoResult
        ' query sits third, where the category variant has categoryCode.
        Dim results() As Object = Me.Invoke("SearchPhotoByText", New Object() {searchId, sortOrder, query, offset, limit})
        ' A missing PhotoResult element gives Nothing.
        Return CType(results(0),PhotoResult)
    End Function
    
    ''' <summary>
    ''' Takes the same five arguments, then callback and asyncState.
    ''' </summary>
    Public Function BeginSearchPhotoByText(ByVal searchId As String, ByVal sortOrder As SortOrder, ByVal query As String, ByVal offset As Integer, ByVal limit As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same five-element order as SearchPhotoByText.
        Return Me.BeginInvoke("SearchPhotoByText", New Object() {searchId, sortOrder, query, offset, limit}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the PhotoResult from BeginSearchPhotoByText, or rethrows its error.
    ''' </summary>
    Public Function EndSearchPhotoByText(ByVal asyncResult As System.IAsyncResult) As PhotoResult
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),PhotoResult)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub SearchPhotoByTextAsync(ByVal searchId As String, ByVal sortOrder As SortOrder, ByVal query As String, ByVal offset As Integer, ByVal limit As Integer)
        Me.SearchPhotoByTextAsync(searchId, sortOrder, query, offset, limit, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState is handed back unchanged in SearchPhotoByTextCompleted.
    ''' </summary>
    Public Overloads Sub SearchPhotoByTextAsync(ByVal searchId As String, ByVal sortOrder As SortOrder, ByVal query As String, ByVal offset As Integer, ByVal limit As Integer, ByVal userState As Object)
        If (Me.SearchPhotoByTextOperationCompleted Is Nothing) Then
            ' Bound on first use only.
            Me.SearchPhotoByTextOperationCompleted = AddressOf Me.OnSearchPhotoByTextOperationCompleted
        End If
        ' Returns at once. The result is reported through the captured context.
        Me.InvokeAsync("SearchPhotoByText", New Object() {searchId, sortOrder, query, offset, limit}, Me.SearchPhotoByTextOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for SearchPhotoByTextAsync.
    ''' </summary>
    Private Sub OnSearchPhotoByTextOperationCompleted(ByVal arg As Object)
        If (Not (Me.SearchPhotoByTextCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' e.Result returns the PhotoResult after the checks pass.
            RaiseEvent SearchPhotoByTextCompleted(Me, New SearchPhotoByTextCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' offset and limit are passed through as given. The result is a bare Photo array that may
    ''' be Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/GetPopularPhotos", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPopularPhotos(ByVal offset As Integer, ByVal limit As Integer) As Photo()
        ' Only offset and limit are sent. For example, offset 0 with limit 10 asks for the first
        ' ten entries, and the service decides how many come back.
        Dim results() As Object = Me.Invoke("GetPopularPhotos", New Object() {offset, limit})
        ' The Photo array is returned as deserialized, and its length need not equal limit.
        Return CType(results(0),Photo())
    End Function
    
    ''' <summary>
    ''' offset and limit come first, then callback and asyncState.
    ''' </summary>
    Public Function BeginGetPopularPhotos(ByVal offset As Integer, ByVal limit As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-element array as GetPopularPhotos.
        Return Me.BeginInvoke("GetPopularPhotos", New Object() {offset, limit}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the Photo array, which may be Nothing, or rethrows the error.
    ''' </summary>
    Public Function EndGetPopularPhotos(ByVal asyncResult As System.IAsyncResult) As Photo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Photo())
    End Function
    
    ''' <summary>
    ''' Forwards with Nothing as userState.
    ''' </summary>
    Public Overloads Sub GetPopularPhotosAsync(ByVal offset As Integer, ByVal limit As Integer)
        Me.GetPopularPhotosAsync(offset, limit, Nothing)
    End Sub
    
    ''' <summary>
    ''' A distinct userState per page lets handlers keep overlapping pages apart.
    ''' </summary>
    Public Overloads Sub GetPopularPhotosAsync(ByVal offset As Integer, ByVal limit As Integer, ByVal userState As Object)
        If (Me.GetPopularPhotosOperationCompleted Is Nothing) Then
            ' Lazily bound to OnGetPopularPhotosOperationCompleted.
            Me.GetPopularPhotosOperationCompleted = AddressOf Me.OnGetPopularPhotosOperationCompleted
        End If
        ' Returns at once. The array arrives in GetPopularPhotosCompleted.
        Me.InvokeAsync("GetPopularPhotos", New Object() {offset, limit}, Me.GetPopularPhotosOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for GetPopularPhotosAsync.
    ''' </summary>
    Private Sub OnGetPopularPhotosOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetPopularPhotosCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Result casts to Photo() after the checks, so Nothing is still possible on success.
            RaiseEvent GetPopularPhotosCompleted(Me, New GetPopularPhotosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Same shape as GetPopularPhotos. A caller should handle both a Nothing array and an empty
    ''' one.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/GetRecentPhotos", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRecentPhotos(ByVal offset As Integer, ByVal limit As Integer) As Photo()
        ' offset and limit are sent in that order. Both are Integer, so a swap would compile and
        ' would send each value in the other's element.
        Dim results() As Object = Me.Invoke("GetRecentPhotos", New Object() {offset, limit})
        ' Returns the array as the deserializer produced it.
        Return CType(results(0),Photo())
    End Function
    
    ''' <summary>
    ''' Non-blocking form. Collect the result with EndGetRecentPhotos.
    ''' </summary>
    Public Function BeginGetRecentPhotos(ByVal offset As Integer, ByVal limit As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-element array as GetRecentPhotos.
        Return Me.BeginInvoke("GetRecentPhotos", New Object() {offset, limit}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Blocks if the call is still running, then returns the Photo array or rethrows.
    ''' </summary>
    Public Function EndGetRecentPhotos(ByVal asyncResult As System.IAsyncResult) As Photo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Photo())
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub GetRecentPhotosAsync(ByVal offset As Integer, ByVal limit As Integer)
        Me.GetRecentPhotosAsync(offset, limit, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState comes back unchanged in GetRecentPhotosCompleted.
    ''' </summary>
    Public Overloads Sub GetRecentPhotosAsync(ByVal offset As Integer, ByVal limit As Integer, ByVal userState As Object)
        If (Me.GetRecentPhotosOperationCompleted Is Nothing) Then
            ' Installed once per instance.
            Me.GetRecentPhotosOperationCompleted = AddressOf Me.OnGetRecentPhotosOperationCompleted
        End If
        ' Returns before the request completes.
        Me.InvokeAsync("GetRecentPhotos", New Object() {offset, limit}, Me.GetRecentPhotosOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for GetRecentPhotosAsync.
    ''' </summary>
    Private Sub OnGetRecentPhotosOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetRecentPhotosCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed Result returns the Photo array once the error and cancel checks pass.
            RaiseEvent GetRecentPhotosCompleted(Me, New GetRecentPhotosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' parentId picks the group the new one is created under, and updater supplies its fields.
    ''' The created Group comes back as the result. For the Begin and Async forms, leave the
    ''' updater untouched until the call has finished, since the body may be written after the
    ''' method returns.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/CreateGroup", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CreateGroup(ByVal parentId As Integer, ByVal updater As GroupUpdater) As Group
        ' parentId and updater are sent in that order. The updater object is serialized as a
        ' nested element named updater.
        Dim results() As Object = Me.Invoke("CreateGroup", New Object() {parentId, updater})
        ' The created Group comes back, or Nothing if the reply carries no Group element.
        Return CType(results(0),Group)
    End Function
    
    ''' <summary>
    ''' updater is passed by reference, so it should not be changed until EndCreateGroup returns.
    ''' </summary>
    Public Function BeginCreateGroup(ByVal parentId As Integer, ByVal updater As GroupUpdater, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-element array as CreateGroup.
        Return Me.BeginInvoke("CreateGroup", New Object() {parentId, updater}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the created Group, or rethrows any error from BeginCreateGroup's request.
    ''' </summary>
    Public Function EndCreateGroup(ByVal asyncResult As System.IAsyncResult) As Group
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Group)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub CreateGroupAsync(ByVal parentId As Integer, ByVal updater As GroupUpdater)
        Me.CreateGroupAsync(parentId, updater, Nothing)
    End Sub
    
    ''' <summary>
    ''' The updater is held by the pending operation, so leave it unchanged until
    ''' CreateGroupCompleted fires.
    ''' </summary>
    Public Overloads Sub CreateGroupAsync(ByVal parentId As Integer, ByVal updater As GroupUpdater, ByVal userState As Object)
        If (Me.CreateGroupOperationCompleted Is Nothing) Then
            ' Lazily bound to OnCreateGroupOperationCompleted.
            Me.CreateGroupOperationCompleted = AddressOf Me.OnCreateGroupOperationCompleted
        End If
        ' Returns at once. The new Group arrives in CreateGroupCompleted.
        Me.InvokeAsync("CreateGroup", New Object() {parentId, updater}, Me.CreateGroupOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for CreateGroupAsync.
    ''' </summary>
    Private Sub OnCreateGroupOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateGroupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Result yields the created Group after the error and cancel checks.
            RaiseEvent CreateGroupCompleted(Me, New CreateGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This is a Sub, so the array Invoke returns is discarded. A fault or transport error
    ''' surfaces only as the exception Invoke throws. The Async form reports through a plain
    ''' AsyncCompletedEventArgs, where Error is the only sign of failure.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/DeleteGroup", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeleteGroup(ByVal groupId As Integer)
        ' The array Invoke returns is not read. Success is shown only by the absence of an
        ' exception.
        Me.Invoke("DeleteGroup", New Object() {groupId})
    End Sub
    
    ''' <summary>
    ''' Starts the delete without blocking. EndDeleteGroup must still be called to find out whether
    ''' it failed.
    ''' </summary>
    Public Function BeginDeleteGroup(ByVal groupId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same one-element array as DeleteGroup.
        Return Me.BeginInvoke("DeleteGroup", New Object() {groupId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke must still be called to learn whether the delete failed, because it rethrows
    ''' any error from the request. It blocks if the call has not finished yet.
    ''' </summary>
    Public Sub EndDeleteGroup(ByVal asyncResult As System.IAsyncResult)
        ' There is no value to return, so the array from EndInvoke is discarded.
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub DeleteGroupAsync(ByVal groupId As Integer)
        Me.DeleteGroupAsync(groupId, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState comes back in the plain args of DeleteGroupCompleted.
    ''' </summary>
    Public Overloads Sub DeleteGroupAsync(ByVal groupId As Integer, ByVal userState As Object)
        If (Me.DeleteGroupOperationCompleted Is Nothing) Then
            ' Installed the first time only.
            Me.DeleteGroupOperationCompleted = AddressOf Me.OnDeleteGroupOperationCompleted
        End If
        ' Returns at once. Success or failure is reported through DeleteGroupCompleted.
        Me.InvokeAsync("DeleteGroup", New Object() {groupId}, Me.DeleteGroupOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for DeleteGroupAsync. invokeArgs.Results is not used.
    ''' </summary>
    Private Sub OnDeleteGroupOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeleteGroupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' There is no return value to carry, so the general AsyncCompletedEventArgs is
            ' used instead of a typed args class.
            RaiseEvent DeleteGroupCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns the updated Group. For the Begin and Async forms, leave the updater unchanged
    ''' until completion.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/UpdateGroup", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdateGroup(ByVal groupId As Integer, ByVal updater As GroupUpdater) As Group
        ' groupId and updater are sent in that order. The updater is written as a nested element.
        Dim results() As Object = Me.Invoke("UpdateGroup", New Object() {groupId, updater})
        ' Returns the Group as the service sends it back, or Nothing if it is absent.
        Return CType(results(0),Group)
    End Function
    
    ''' <summary>
    ''' Keep updater unchanged until EndUpdateGroup returns, because it is held by reference.
    ''' </summary>
    Public Function BeginUpdateGroup(ByVal groupId As Integer, ByVal updater As GroupUpdater, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-element array as UpdateGroup.
        Return Me.BeginInvoke("UpdateGroup", New Object() {groupId, updater}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the updated Group, or rethrows the request's error.
    ''' </summary>
    Public Function EndUpdateGroup(ByVal asyncResult As System.IAsyncResult) As Group
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Group)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub UpdateGroupAsync(ByVal groupId As Integer, ByVal updater As GroupUpdater)
        Me.UpdateGroupAsync(groupId, updater, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState comes back unchanged in UpdateGroupCompleted.
    ''' </summary>
    Public Overloads Sub UpdateGroupAsync(ByVal groupId As Integer, ByVal updater As GroupUpdater, ByVal userState As Object)
        If (Me.UpdateGroupOperationCompleted Is Nothing) Then
            ' Lazily bound to OnUpdateGroupOperationCompleted.
            Me.UpdateGroupOperationCompleted = AddressOf Me.OnUpdateGroupOperationCompleted
        End If
        ' Returns at once. The updated Group arrives in UpdateGroupCompleted.
        Me.InvokeAsync("UpdateGroup", New Object() {groupId, updater}, Me.UpdateGroupOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for UpdateGroupAsync.
    ''' </summary>
    Private Sub OnUpdateGroupOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateGroupCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Result yields the updated Group once the error and cancel checks pass.
            RaiseEvent UpdateGroupCompleted(Me, New UpdateGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' type is fixed when the set is created. UpdatePhotoSet takes only an id and a
    ''' PhotoSetUpdater, so it cannot change the type through this class. For the Begin and
    ''' Async forms, the request body may be written after the method has returned, so leave the
    ''' updater untouched until the call completes.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/CreatePhotoSet", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CreatePhotoSet(ByVal groupId As Integer, ByVal type As PhotoSetType, ByVal updater As PhotoSetUpdater) As PhotoSet
        ' Three values in order: groupId, type, updater. type is a boxed enum and is written by
        ' its XML name.
        Dim results() As Object = Me.Invoke("CreatePhotoSet", New Object() {groupId, type, updater})
        ' The created PhotoSet comes back, or Nothing if the reply holds no element.
        Return CType(results(0),PhotoSet)
    End Function
    
    ''' <summary>
    ''' groupId and type are boxed here. updater is held by reference until the call completes.
    ''' </summary>
    Public Function BeginCreatePhotoSet(ByVal groupId As Integer, ByVal type As PhotoSetType, ByVal updater As PhotoSetUpdater, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same three-element array as CreatePhotoSet.
        Return Me.BeginInvoke("CreatePhotoSet", New Object() {groupId, type, updater}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the created PhotoSet, or rethrows the request's error.
    ''' </summary>
    Public Function EndCreatePhotoSet(ByVal asyncResult As System.IAsyncResult) As PhotoSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),PhotoSet)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub CreatePhotoSetAsync(ByVal groupId As Integer, ByVal type As PhotoSetType, ByVal updater As PhotoSetUpdater)
        Me.CreatePhotoSetAsync(groupId, type, updater, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState comes back unchanged in CreatePhotoSetCompleted.
    ''' </summary>
    Public Overloads Sub CreatePhotoSetAsync(ByVal groupId As Integer, ByVal type As PhotoSetType, ByVal updater As PhotoSetUpdater, ByVal userState As Object)
        If (Me.CreatePhotoSetOperationCompleted Is Nothing) Then
            ' Installed on the first call only.
            Me.CreatePhotoSetOperationCompleted = AddressOf Me.OnCreatePhotoSetOperationCompleted
        End If
        ' Returns at once. The new PhotoSet arrives in CreatePhotoSetCompleted.
        Me.InvokeAsync("CreatePhotoSet", New Object() {groupId, type, updater}, Me.CreatePhotoSetOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for CreatePhotoSetAsync.
    ''' </summary>
    Private Sub OnCreatePhotoSetOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreatePhotoSetCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Result yields the created PhotoSet after the checks.
            RaiseEvent CreatePhotoSetCompleted(Me, New CreatePhotoSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sub with no result. Failure appears only as an exception from Invoke, or as Error in the
    ''' Async event args.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/DeletePhotoSet", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeletePhotoSet(ByVal photoSetId As Integer)
        ' photoSetId, with a capital S, is the element name here, unlike LoadPhotoSet's
        ' photosetId.
        Me.Invoke("DeletePhotoSet", New Object() {photoSetId})
    End Sub
    
    ''' <summary>
    ''' Starts the delete without blocking. End it with EndDeletePhotoSet to learn the outcome.
    ''' </summary>
    Public Function BeginDeletePhotoSet(ByVal photoSetId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same one-element array as DeletePhotoSet.
        Return Me.BeginInvoke("DeletePhotoSet", New Object() {photoSetId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any error from the request. Otherwise it returns nothing.
    ''' </summary>
    Public Sub EndDeletePhotoSet(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub DeletePhotoSetAsync(ByVal photoSetId As Integer)
        Me.DeletePhotoSetAsync(photoSetId, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState comes back in the plain args of DeletePhotoSetCompleted.
    ''' </summary>
    Public Overloads Sub DeletePhotoSetAsync(ByVal photoSetId As Integer, ByVal userState As Object)
        If (Me.DeletePhotoSetOperationCompleted Is Nothing) Then
            ' Lazily bound to OnDeletePhotoSetOperationCompleted.
            Me.DeletePhotoSetOperationCompleted = AddressOf Me.OnDeletePhotoSetOperationCompleted
        End If
        ' Returns at once. The outcome arrives in DeletePhotoSetCompleted.
        Me.InvokeAsync("DeletePhotoSet", New Object() {photoSetId}, Me.DeletePhotoSetOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for DeletePhotoSetAsync. It ignores invokeArgs.Results.
    ''' </summary>
    Private Sub OnDeletePhotoSetOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeletePhotoSetCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain AsyncCompletedEventArgs, because there is no return value to expose.
            RaiseEvent DeletePhotoSetCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns the updated PhotoSet. There is no type argument here, so the set's type stays as
    ''' it was created. For the Begin and Async forms, leave the updater unchanged until
    ''' completion.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/UpdatePhotoSet", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdatePhotoSet(ByVal photoSetId As Integer, ByVal updater As PhotoSetUpdater) As PhotoSet
        ' photoSetId and updater are sent in that order. There is no type element.
        Dim results() As Object = Me.Invoke("UpdatePhotoSet", New Object() {photoSetId, updater})
        ' Returns the PhotoSet as the service sends it back, or Nothing if it is absent.
        Return CType(results(0),PhotoSet)
    End Function
    
    ''' <summary>
    ''' updater is held by reference, so leave it unchanged until EndUpdatePhotoSet returns.
    ''' </summary>
    Public Function BeginUpdatePhotoSet(ByVal photoSetId As Integer, ByVal updater As PhotoSetUpdater, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-element array as UpdatePhotoSet.
        Return Me.BeginInvoke("UpdatePhotoSet", New Object() {photoSetId, updater}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the updated PhotoSet, or rethrows the request's error.
    ''' </summary>
    Public Function EndUpdatePhotoSet(ByVal asyncResult As System.IAsyncResult) As PhotoSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),PhotoSet)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub UpdatePhotoSetAsync(ByVal photoSetId As Integer, ByVal updater As PhotoSetUpdater)
        Me.UpdatePhotoSetAsync(photoSetId, updater, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState comes back unchanged in UpdatePhotoSetCompleted.
    ''' </summary>
    Public Overloads Sub UpdatePhotoSetAsync(ByVal photoSetId As Integer, ByVal updater As PhotoSetUpdater, ByVal userState As Object)
        If (Me.UpdatePhotoSetOperationCompleted Is Nothing) Then
            ' Installed once per instance.
            Me.UpdatePhotoSetOperationCompleted = AddressOf Me.OnUpdatePhotoSetOperationCompleted
        End If
        ' Returns at once. The updated PhotoSet arrives in UpdatePhotoSetCompleted.
        Me.InvokeAsync("UpdatePhotoSet", New Object() {photoSetId, updater}, Me.UpdatePhotoSetOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for UpdatePhotoSetAsync.
    ''' </summary>
    Private Sub OnUpdatePhotoSetOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdatePhotoSetCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Result yields the PhotoSet after the error and cancel checks.
            RaiseEvent UpdatePhotoSetCompleted(Me, New UpdatePhotoSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sub with no result. Failure appears only as an exception from Invoke, or as Error in the
    ''' Async event args.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/DeletePhoto", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub DeletePhoto(ByVal photoId As Integer)
        ' The array Invoke returns is discarded. A failed delete shows up only as an exception.
        Me.Invoke("DeletePhoto", New Object() {photoId})
    End Sub
    
    ''' <summary>
    ''' Starts the delete without blocking. EndDeletePhoto reports whether it failed.
    ''' </summary>
    Public Function BeginDeletePhoto(ByVal photoId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same one-element array as DeletePhoto.
        Return Me.BeginInvoke("DeletePhoto", New Object() {photoId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any error from the call begun by BeginDeletePhoto.
    ''' </summary>
    Public Sub EndDeletePhoto(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub DeletePhotoAsync(ByVal photoId As Integer)
        Me.DeletePhotoAsync(photoId, Nothing)
    End Sub
    
    ''' <summary>
    ''' Pass photoId as userState to tell overlapping deletes apart in handlers.
    ''' </summary>
    Public Overloads Sub DeletePhotoAsync(ByVal photoId As Integer, ByVal userState As Object)
        If (Me.DeletePhotoOperationCompleted Is Nothing) Then
            ' Lazily bound to OnDeletePhotoOperationCompleted.
            Me.DeletePhotoOperationCompleted = AddressOf Me.OnDeletePhotoOperationCompleted
        End If
        ' Returns at once. The outcome arrives in DeletePhotoCompleted.
        Me.InvokeAsync("DeletePhoto", New Object() {photoId}, Me.DeletePhotoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for DeletePhotoAsync.
    ''' </summary>
    Private Sub OnDeletePhotoOperationCompleted(ByVal arg As Object)
        If (Not (Me.DeletePhotoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Builds plain args, because the operation returns nothing.
            RaiseEvent DeletePhotoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns the Photo as the service sends it back after the update. For the Begin and Async
    ''' forms, leave the updater unchanged until completion.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/UpdatePhoto", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UpdatePhoto(ByVal photoId As Integer, ByVal updater As PhotoUpdater) As Photo
        ' photoId and updater are sent in that order. The updater is written as a nested element.
        Dim results() As Object = Me.Invoke("UpdatePhoto", New Object() {photoId, updater})
        ' Returns the updated Photo, or Nothing if the reply carries none.
        Return CType(results(0),Photo)
    End Function
    
    ''' <summary>
    ''' updater is held by reference until the request is written, so keep it unchanged until
    ''' EndUpdatePhoto returns.
    ''' </summary>
    Public Function BeginUpdatePhoto(ByVal photoId As Integer, ByVal updater As PhotoUpdater, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-element array as UpdatePhoto.
        Return Me.BeginInvoke("UpdatePhoto", New Object() {photoId, updater}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the Photo from BeginUpdatePhoto, or rethrows its error.
    ''' </summary>
    Public Function EndUpdatePhoto(ByVal asyncResult As System.IAsyncResult) As Photo
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Photo)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub UpdatePhotoAsync(ByVal photoId As Integer, ByVal updater As PhotoUpdater)
        Me.UpdatePhotoAsync(photoId, updater, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState comes back unchanged in UpdatePhotoCompleted.
    ''' </summary>
    Public Overloads Sub UpdatePhotoAsync(ByVal photoId As Integer, ByVal updater As PhotoUpdater, ByVal userState As Object)
        If (Me.UpdatePhotoOperationCompleted Is Nothing) Then
            ' Installed on the first call only.
            Me.UpdatePhotoOperationCompleted = AddressOf Me.OnUpdatePhotoOperationCompleted
        End If
        ' Returns at once. The updated Photo arrives in UpdatePhotoCompleted.
        Me.InvokeAsync("UpdatePhoto", New Object() {photoId, updater}, Me.UpdatePhotoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for UpdatePhotoAsync.
    ''' </summary>
    Private Sub OnUpdatePhotoOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdatePhotoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Result yields the Photo once the checks pass.
            RaiseEvent UpdatePhotoCompleted(Me, New UpdatePhotoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Both arguments are Integer ids, collection first and photo second. Swapping them still
    ''' compiles and sends each id in the other's element. No result is returned, so success
    ''' shows only as the absence of an exception.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/CollectionAddPhoto", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub CollectionAddPhoto(ByVal collectionId As Integer, ByVal photoId As Integer)
        ' collectionId goes first and photoId second, each as a boxed Integer.
        Me.Invoke("CollectionAddPhoto", New Object() {collectionId, photoId})
    End Sub
    
    ''' <summary>
    ''' Starts the add without blocking. End it with EndCollectionAddPhoto to learn whether it
    ''' failed.
    ''' </summary>
    Public Function BeginCollectionAddPhoto(ByVal collectionId As Integer, ByVal photoId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-element order as CollectionAddPhoto.
        Return Me.BeginInvoke("CollectionAddPhoto", New Object() {collectionId, photoId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any error from the request. There is no value to return.
    ''' </summary>
    Public Sub EndCollectionAddPhoto(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub CollectionAddPhotoAsync(ByVal collectionId As Integer, ByVal photoId As Integer)
        Me.CollectionAddPhotoAsync(collectionId, photoId, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState comes back in the plain args of CollectionAddPhotoCompleted.
    ''' </summary>
    Public Overloads Sub CollectionAddPhotoAsync(ByVal collectionId As Integer, ByVal photoId As Integer, ByVal userState As Object)
        If (Me.CollectionAddPhotoOperationCompleted Is Nothing) Then
            ' Lazily bound to OnCollectionAddPhotoOperationCompleted.
            Me.CollectionAddPhotoOperationCompleted = AddressOf Me.OnCollectionAddPhotoOperationCompleted
        End If
        ' Returns at once. The outcome arrives in CollectionAddPhotoCompleted.
        Me.InvokeAsync("CollectionAddPhoto", New Object() {collectionId, photoId}, Me.CollectionAddPhotoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for CollectionAddPhotoAsync.
    ''' </summary>
    Private Sub OnCollectionAddPhotoOperationCompleted(ByVal arg As Object)
        If (Not (Me.CollectionAddPhotoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain args carry only Error, Cancelled and UserState.
            RaiseEvent CollectionAddPhotoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' collectionId comes first and photoId second. Swapping the two integers compiles and
    ''' sends the wrong ids. No result is returned.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/CollectionRemovePhoto", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub CollectionRemovePhoto(ByVal collectionId As Integer, ByVal photoId As Integer)
        ' Same argument order as CollectionAddPhoto: collection first, then photo.
        Me.Invoke("CollectionRemovePhoto", New Object() {collectionId, photoId})
    End Sub
    
    ''' <summary>
    ''' Non-blocking remove. EndCollectionRemovePhoto reports any failure.
    ''' </summary>
    Public Function BeginCollectionRemovePhoto(ByVal collectionId As Integer, ByVal photoId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-element order as the blocking form.
        Return Me.BeginInvoke("CollectionRemovePhoto", New Object() {collectionId, photoId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any error from BeginCollectionRemovePhoto's request.
    ''' </summary>
    Public Sub EndCollectionRemovePhoto(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub CollectionRemovePhotoAsync(ByVal collectionId As Integer, ByVal photoId As Integer)
        Me.CollectionRemovePhotoAsync(collectionId, photoId, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState comes back unchanged in CollectionRemovePhotoCompleted.
    ''' </summary>
    Public Overloads Sub CollectionRemovePhotoAsync(ByVal collectionId As Integer, ByVal photoId As Integer, ByVal userState As Object)
        If (Me.CollectionRemovePhotoOperationCompleted Is Nothing) Then
            ' Installed once per instance.
            Me.CollectionRemovePhotoOperationCompleted = AddressOf Me.OnCollectionRemovePhotoOperationCompleted
        End If
        ' Returns at once. The outcome arrives in CollectionRemovePhotoCompleted.
        Me.InvokeAsync("CollectionRemovePhoto", New Object() {collectionId, photoId}, Me.CollectionRemovePhotoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for CollectionRemovePhotoAsync.
    ''' </summary>
    Private Sub OnCollectionRemovePhotoOperationCompleted(ByVal arg As Object)
        If (Not (Me.CollectionRemovePhotoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain args, because the operation returns nothing.
            RaiseEvent CollectionRemovePhotoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns nothing. A caller that needs the resulting access state must load the photo
    ''' again.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/UpdatePhotoAccess", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdatePhotoAccess(ByVal photoId As Integer, ByVal updater As AccessUpdater)
        ' photoId and updater are sent in that order. The AccessUpdater is written as a nested
        ' element.
        Me.Invoke("UpdatePhotoAccess", New Object() {photoId, updater})
    End Sub
    
    ''' <summary>
    ''' updater is held by reference, so keep it unchanged until EndUpdatePhotoAccess returns.
    ''' </summary>
    Public Function BeginUpdatePhotoAccess(ByVal photoId As Integer, ByVal updater As AccessUpdater, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-element array as UpdatePhotoAccess.
        Return Me.BeginInvoke("UpdatePhotoAccess", New Object() {photoId, updater}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any error from the request. There is nothing to return.
    ''' </summary>
    Public Sub EndUpdatePhotoAccess(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub UpdatePhotoAccessAsync(ByVal photoId As Integer, ByVal updater As AccessUpdater)
        Me.UpdatePhotoAccessAsync(photoId, updater, Nothing)
    End Sub
    
    ''' <summary>
    ''' The AccessUpdater is held by the pending operation, so leave it untouched until the event
    ''' fires.
    ''' </summary>
    Public Overloads Sub UpdatePhotoAccessAsync(ByVal photoId As Integer, ByVal updater As AccessUpdater, ByVal userState As Object)
        If (Me.UpdatePhotoAccessOperationCompleted Is Nothing) Then
            ' Lazily bound to OnUpdatePhotoAccessOperationCompleted.
            Me.UpdatePhotoAccessOperationCompleted = AddressOf Me.OnUpdatePhotoAccessOperationCompleted
        End If
        ' Returns at once. The outcome arrives in UpdatePhotoAccessCompleted.
        Me.InvokeAsync("UpdatePhotoAccess", New Object() {photoId, updater}, Me.UpdatePhotoAccessOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for UpdatePhotoAccessAsync.
    ''' </summary>
    Private Sub OnUpdatePhotoAccessOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdatePhotoAccessCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain args with no result.
            RaiseEvent UpdatePhotoAccessCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns nothing, like UpdatePhotoAccess. Reload the set to see the new access state.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/UpdatePhotoSetAccess", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdatePhotoSetAccess(ByVal photoSetId As Integer, ByVal updater As AccessUpdater)
        ' photoSetId and updater are sent in that order. Both access updaters in this class share
        ' the AccessUpdater type.
        Me.Invoke("UpdatePhotoSetAccess", New Object() {photoSetId, updater})
    End Sub
    
    ''' <summary>
    ''' Keep updater unchanged until EndUpdatePhotoSetAccess returns.
    ''' </summary>
    Public Function BeginUpdatePhotoSetAccess(ByVal photoSetId As Integer, ByVal updater As AccessUpdater, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-element array as UpdatePhotoSetAccess.
        Return Me.BeginInvoke("UpdatePhotoSetAccess", New Object() {photoSetId, updater}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any error from the request.
    ''' </summary>
    Public Sub EndUpdatePhotoSetAccess(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub UpdatePhotoSetAccessAsync(ByVal photoSetId As Integer, ByVal updater As AccessUpdater)
        Me.UpdatePhotoSetAccessAsync(photoSetId, updater, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState comes back unchanged in UpdatePhotoSetAccessCompleted.
    ''' </summary>
    Public Overloads Sub UpdatePhotoSetAccessAsync(ByVal photoSetId As Integer, ByVal updater As AccessUpdater, ByVal userState As Object)
        If (Me.UpdatePhotoSetAccessOperationCompleted Is Nothing) Then
            ' Installed on the first call only.
            Me.UpdatePhotoSetAccessOperationCompleted = AddressOf Me.OnUpdatePhotoSetAccessOperationCompleted
        End If
        ' Returns at once. The outcome arrives in UpdatePhotoSetAccessCompleted.
        Me.InvokeAsync("UpdatePhotoSetAccess", New Object() {photoSetId, updater}, Me.UpdatePhotoSetAccessOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for UpdatePhotoSetAccessAsync.
    ''' </summary>
    Private Sub OnUpdatePhotoSetAccessOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdatePhotoSetAccessCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain args, because the operation returns nothing.
            RaiseEvent UpdatePhotoSetAccessCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns nothing. Reload the group to see the new access state.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/UpdateGroupAccess", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub UpdateGroupAccess(ByVal groupId As Integer, ByVal updater As AccessUpdater)
        ' groupId and updater are sent in that order. The updater goes out as a nested
        ' AccessUpdater element.
        Me.Invoke("UpdateGroupAccess", New Object() {groupId, updater})
    End Sub
    
    ''' <summary>
    ''' Keep updater unchanged until EndUpdateGroupAccess returns.
    ''' </summary>
    Public Function BeginUpdateGroupAccess(ByVal groupId As Integer, ByVal updater As AccessUpdater, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-element array as UpdateGroupAccess.
        Return Me.BeginInvoke("UpdateGroupAccess", New Object() {groupId, updater}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any error from BeginUpdateGroupAccess's request.
    ''' </summary>
    Public Sub EndUpdateGroupAccess(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub UpdateGroupAccessAsync(ByVal groupId As Integer, ByVal updater As AccessUpdater)
        Me.UpdateGroupAccessAsync(groupId, updater, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState comes back unchanged in UpdateGroupAccessCompleted.
    ''' </summary>
    Public Overloads Sub UpdateGroupAccessAsync(ByVal groupId As Integer, ByVal updater As AccessUpdater, ByVal userState As Object)
        If (Me.UpdateGroupAccessOperationCompleted Is Nothing) Then
            ' Lazily bound to OnUpdateGroupAccessOperationCompleted.
            Me.UpdateGroupAccessOperationCompleted = AddressOf Me.OnUpdateGroupAccessOperationCompleted
        End If
        ' Returns at once. The outcome arrives in UpdateGroupAccessCompleted.
        Me.InvokeAsync("UpdateGroupAccess", New Object() {groupId, updater}, Me.UpdateGroupAccessOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for UpdateGroupAccessAsync.
    ''' </summary>
    Private Sub OnUpdateGroupAccessOperationCompleted(ByVal arg As Object)
        If (Not (Me.UpdateGroupAccessCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain args with no result.
            RaiseEvent UpdateGroupAccessCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' shiftOrder is written by its XML enum name. No result comes back, so the new order is
    ''' seen only by loading the set again.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/ReorderPhotoSet", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub ReorderPhotoSet(ByVal photoSetId As Integer, ByVal shiftOrder As ShiftOrder)
        ' photoSetId and shiftOrder are sent in that order. shiftOrder is a boxed enum value.
        Me.Invoke("ReorderPhotoSet", New Object() {photoSetId, shiftOrder})
    End Sub
    
    ''' <summary>
    ''' Non-blocking reorder. End it with EndReorderPhotoSet to learn whether it failed.
    ''' </summary>
    Public Function BeginReorderPhotoSet(ByVal photoSetId As Integer, ByVal shiftOrder As ShiftOrder, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-element array as ReorderPhotoSet.
        Return Me.BeginInvoke("ReorderPhotoSet", New Object() {photoSetId, shiftOrder}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any error from the request. There is no value to return.
    ''' </summary>
    Public Sub EndReorderPhotoSet(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub ReorderPhotoSetAsync(ByVal photoSetId As Integer, ByVal shiftOrder As ShiftOrder)
        Me.ReorderPhotoSetAsync(photoSetId, shiftOrder, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState comes back unchanged in ReorderPhotoSetCompleted.
    ''' </summary>
    Public Overloads Sub ReorderPhotoSetAsync(ByVal photoSetId As Integer, ByVal shiftOrder As ShiftOrder, ByVal userState As Object)
        If (Me.ReorderPhotoSetOperationCompleted Is Nothing) Then
            ' Installed once per instance.
            Me.ReorderPhotoSetOperationCompleted = AddressOf Me.OnReorderPhotoSetOperationCompleted
        End If
        ' Returns at once. The outcome arrives in ReorderPhotoSetCompleted.
        Me.InvokeAsync("ReorderPhotoSet", New Object() {photoSetId, shiftOrder}, Me.ReorderPhotoSetOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for ReorderPhotoSetAsync.
    ''' </summary>
    Private Sub OnReorderPhotoSetOperationCompleted(ByVal arg As Object)
        If (Not (Me.ReorderPhotoSetCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain args, because the operation returns nothing.
            RaiseEvent ReorderPhotoSetCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' srcSetId, photoId, destSetId and index are all Integer, so any mix-up in order compiles.
    ''' The four values are sent in exactly this order, and index is passed through unchecked.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/MovePhoto", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub MovePhoto(ByVal srcSetId As Integer, ByVal photoId As Integer, ByVal destSetId As Integer, ByVal index As Integer)
        ' Sent in the order srcSetId, photoId, destSetId, index. For example, moving photo 7 from
        ' set 1 to set 2 at index 0 builds the array {1, 7, 2, 0}.
        Me.Invoke("MovePhoto", New Object() {srcSetId, photoId, destSetId, index})
    End Sub
    
    ''' <summary>
    ''' The four Integer arguments come first, then callback and asyncState.
    ''' </summary>
    Public Function BeginMovePhoto(ByVal srcSetId As Integer, ByVal photoId As Integer, ByVal destSetId As Integer, ByVal index As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same four-element order as MovePhoto.
        Return Me.BeginInvoke("MovePhoto", New Object() {srcSetId, photoId, destSetId, index}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any error from the move. Otherwise it returns nothing.
    ''' </summary>
    Public Sub EndMovePhoto(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub MovePhotoAsync(ByVal srcSetId As Integer, ByVal photoId As Integer, ByVal destSetId As Integer, ByVal index As Integer)
        Me.MovePhotoAsync(srcSetId, photoId, destSetId, index, Nothing)
    End Sub
    
    ''' <summary>
    ''' Passing photoId as userState lets handlers tell overlapping moves apart.
    ''' </summary>
    Public Overloads Sub MovePhotoAsync(ByVal srcSetId As Integer, ByVal photoId As Integer, ByVal destSetId As Integer, ByVal index As Integer, ByVal userState As Object)
        If (Me.MovePhotoOperationCompleted Is Nothing) Then
            ' Lazily bound to OnMovePhotoOperationCompleted.
            Me.MovePhotoOperationCompleted = AddressOf Me.OnMovePhotoOperationCompleted
        End If
        ' Returns at once. The outcome arrives in MovePhotoCompleted.
        Me.InvokeAsync("MovePhoto", New Object() {srcSetId, photoId, destSetId, index}, Me.MovePhotoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for MovePhotoAsync.
    ''' </summary>
    Private Sub OnMovePhotoOperationCompleted(ByVal arg As Object)
        If (Not (Me.MovePhotoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain args, with nothing reporting where the photo ended up.
            RaiseEvent MovePhotoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' groupId comes first and photoId second. Both are Integer, so the order is not checked by
    ''' the compiler.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/SetGroupTitlePhoto", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub SetGroupTitlePhoto(ByVal groupId As Integer, ByVal photoId As Integer)
        ' groupId comes first, then photoId. A swap would send a photo id in the groupId element.
        Me.Invoke("SetGroupTitlePhoto", New Object() {groupId, photoId})
    End Sub
    
    ''' <summary>
    ''' Non-blocking form. End it with EndSetGroupTitlePhoto to learn the outcome.
    ''' </summary>
    Public Function BeginSetGroupTitlePhoto(ByVal groupId As Integer, ByVal photoId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-element order as SetGroupTitlePhoto.
        Return Me.BeginInvoke("SetGroupTitlePhoto", New Object() {groupId, photoId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any error from the request.
    ''' </summary>
    Public Sub EndSetGroupTitlePhoto(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub SetGroupTitlePhotoAsync(ByVal groupId As Integer, ByVal photoId As Integer)
        Me.SetGroupTitlePhotoAsync(groupId, photoId, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState comes back unchanged in SetGroupTitlePhotoCompleted.
    ''' </summary>
    Public Overloads Sub SetGroupTitlePhotoAsync(ByVal groupId As Integer, ByVal photoId As Integer, ByVal userState As Object)
        If (Me.SetGroupTitlePhotoOperationCompleted Is Nothing) Then
            ' Installed on the first call only.
            Me.SetGroupTitlePhotoOperationCompleted = AddressOf Me.OnSetGroupTitlePhotoOperationCompleted
        End If
        ' Returns at once. The outcome arrives in SetGroupTitlePhotoCompleted.
        Me.InvokeAsync("SetGroupTitlePhoto", New Object() {groupId, photoId}, Me.SetGroupTitlePhotoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for SetGroupTitlePhotoAsync.
    ''' </summary>
    Private Sub OnSetGroupTitlePhotoOperationCompleted(ByVal arg As Object)
        If (Not (Me.SetGroupTitlePhotoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain args, because the operation returns nothing.
            RaiseEvent SetGroupTitlePhotoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' photosetId comes first and photoId second. Both are Integer, so a swap compiles and
    ''' sends each id in the other's element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.zenfolio.com/api/SetPhotoSetTitlePhoto", RequestNamespace:="http://www.zenfolio.com/api", ResponseNamespace:="http://www.zenfolio.com/api", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Sub SetPhotoSetTitlePhoto(ByVal photosetId As Integer, ByVal photoId As Integer)
        ' photosetId, with a lower-case s like LoadPhotoSet, names the first element. photoId
        ' names the second.
        Me.Invoke("SetPhotoSetTitlePhoto", New Object() {photosetId, photoId})
    End Sub
    
    ''' <summary>
    ''' Non-blocking form. End it with EndSetPhotoSetTitlePhoto to learn the outcome.
    ''' </summary>
    Public Function BeginSetPhotoSetTitlePhoto(ByVal photosetId As Integer, ByVal photoId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same two-element order as SetPhotoSetTitlePhoto.
        Return Me.BeginInvoke("SetPhotoSetTitlePhoto", New Object() {photosetId, photoId}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Rethrows any error from the request.
    ''' </summary>
    Public Sub EndSetPhotoSetTitlePhoto(ByVal asyncResult As System.IAsyncResult)
        Me.EndInvoke(asyncResult)
    End Sub
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub SetPhotoSetTitlePhotoAsync(ByVal photosetId As Integer, ByVal photoId As Integer)
        Me.SetPhotoSetTitlePhotoAsync(photosetId, photoId, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState comes back unchanged in SetPhotoSetTitlePhotoCompleted.
    ''' </summary>
    Public Overloads Sub SetPhotoSetTitlePhotoAsync(ByVal photosetId As Integer, ByVal photoId As Integer, ByVal userState As Object)
        If (Me.SetPhotoSetTitlePhotoOperationCompleted Is Nothing) Then
            ' Lazily bound to OnSetPhotoSetTitlePhotoOperationCompleted.
            Me.SetPhotoSetTitlePhotoOperationCompleted = AddressOf Me.OnSetPhotoSetTitlePhotoOperationCompleted
        End If
        ' Returns at once. The outcome arrives in SetPhotoSetTitlePhotoCompleted.
        Me.InvokeAsync("SetPhotoSetTitlePhoto", New Object() {photosetId, photoId}, Me.SetPhotoSetTitlePhotoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' The completion handler for SetPhotoSetTitlePhotoAsync.
    ''' </summary>
    Private Sub OnSetPhotoSetTitlePhotoOperationCompleted(ByVal arg As Object)
        If (Not (Me.SetPhotoSetTitlePhotoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Plain args with no result.
            RaiseEvent SetPhotoSetTitlePhotoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The base class's CancelAsync is Protected, and Shadows re-exposes it as Public under the
    ''' same name. It finds the pending call by the userState given to an Async method.
    ''' Begin/End calls are not registered that way, so this does not reach them.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Adds nothing of its own. When a handler then sees Cancelled set to True, the typed
        ' Result property throws instead of returning a value.
        MyBase.CancelAsync(userState)
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub GetChallengeCompletedEventHandler(ByVal sender As Object, ByVal e As GetChallengeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetChallengeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the whole results array from the base class's completion record. Only element 0, the
    ''' return value, is ever read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in this assembly can build one. In this class it is built by
    ''' OnGetChallengeOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Error, Cancelled and UserState are stored by the base class. Only the results array is
        ' kept here.
        MyBase.New(exception, cancelled, userState)
        ' The reference is kept as given, so the args share the array the base class produced.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As AuthChallenge
        Get
            ' Throws TargetInvocationException wrapping Error if the call failed, or
            ' InvalidOperationException if it was cancelled. Either way, results is never indexed
            ' in those cases.
            Me.RaiseExceptionIfNecessary
            ' Reached only when the call succeeded. A missing return element gives Nothing.
            Return CType(Me.results(0),AuthChallenge)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub AuthenticatePlainCompletedEventHandler(ByVal sender As Object, ByVal e As AuthenticatePlainCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AuthenticatePlainCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same role as in GetChallengeCompletedEventArgs. Element 0 holds the String from
    ''' AuthenticatePlain.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built only by OnAuthenticatePlainOperationCompleted in the code shown.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Kept by reference, not copied.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Checks the outcome before reading, so a failed sign-in surfaces here as an exception
            ' rather than a Nothing string.
            Me.RaiseExceptionIfNecessary
            ' Returns the String as deserialized, which is Nothing if the element was absent.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub AuthenticateCompletedEventHandler(ByVal sender As Object, ByVal e As AuthenticateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class AuthenticateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the String returned by Authenticate.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend constructor, called from OnAuthenticateOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Shares the base class's results array rather than copying it.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' Rethrows a failure or reports a cancellation before any indexing takes place.
            Me.RaiseExceptionIfNecessary
            ' Same String cast as the blocking Authenticate.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub LoadPrivateProfileCompletedEventHandler(ByVal sender As Object, ByVal e As LoadPrivateProfileCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class LoadPrivateProfileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the User from LoadPrivateProfile.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnLoadPrivateProfileOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the array reference for Result to read later.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As User
        Get
            ' Throws instead of returning when Error is set or Cancelled is True.
            Me.RaiseExceptionIfNecessary
            ' The User, or Nothing if the reply carried no element.
            Return CType(Me.results(0),User)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub LoadPublicProfileCompletedEventHandler(ByVal sender As Object, ByVal e As LoadPublicProfileCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class LoadPublicProfileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the User from LoadPublicProfile.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnLoadPublicProfileOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The array is shared, not copied.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As User
        Get
            ' Guards the index below against failed and cancelled calls.
            Me.RaiseExceptionIfNecessary
            ' Same cast as LoadPublicProfile, so both paths agree on Nothing.
            Return CType(Me.results(0),User)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub LoadGroupHierarchyCompletedEventHandler(ByVal sender As Object, ByVal e As LoadGroupHierarchyCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class LoadGroupHierarchyCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the Group from LoadGroupHierarchy.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnLoadGroupHierarchyOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Kept for the Result getter.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Group
        Get
            ' Throws for a failed or cancelled call before the array is touched.
            Me.RaiseExceptionIfNecessary
            ' The single Group returned by the service, or Nothing.
            Return CType(Me.results(0),Group)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub LoadGroupCompletedEventHandler(ByVal sender As Object, ByVal e As LoadGroupCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class LoadGroupCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the Group from LoadGroup.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnLoadGroupOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the array reference as given.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Group
        Get
            ' Checks the error and cancel state before reading.
            Me.RaiseExceptionIfNecessary
            ' Same Group cast as LoadGroup.
            Return CType(Me.results(0),Group)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub LoadPhotoSetCompletedEventHandler(ByVal sender As Object, ByVal e As LoadPhotoSetCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class LoadPhotoSetCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the PhotoSet from LoadPhotoSet.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnLoadPhotoSetOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The array is shared with the base class's completion record.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As PhotoSet
        Get
            ' Throws on failure or cancellation, so the cast below runs only on success.
            Me.RaiseExceptionIfNecessary
            ' The PhotoSet, or Nothing if the reply had no element.
            Return CType(Me.results(0),PhotoSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub LoadPhotoCompletedEventHandler(ByVal sender As Object, ByVal e As LoadPhotoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class LoadPhotoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the Photo from LoadPhoto.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnLoadPhotoOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Kept by reference for Result.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Photo
        Get
            ' Checks the error and cancel state first.
            Me.RaiseExceptionIfNecessary
            ' Same Photo cast as the blocking LoadPhoto.
            Return CType(Me.results(0),Photo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub KeyringAddKeyPlainCompletedEventHandler(ByVal sender As Object, ByVal e As KeyringAddKeyPlainCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class KeyringAddKeyPlainCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the String from KeyringAddKeyPlain.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnKeyringAddKeyPlainOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the array reference as given.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            ' A failed call throws here instead of yielding a Nothing string.
            Me.RaiseExceptionIfNecessary
            ' The handler must keep this String itself if later calls need it.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub GetCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As GetCategoriesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetCategoriesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the Category array.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnGetCategoriesOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Shares the results array rather than copying it.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Category()
        Get
            ' Throws before indexing when the call failed or was cancelled.
            Me.RaiseExceptionIfNecessary
            ' The array as deserialized, which may be Nothing even on success.
            Return CType(Me.results(0),Category())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub SearchSetByCategoryCompletedEventHandler(ByVal sender As Object, ByVal e As SearchSetByCategoryCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SearchSetByCategoryCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the PhotoSetResult from the category search.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnSearchSetByCategoryOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Kept by reference for Result.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As PhotoSetResult
        Get
            ' Guards the cast against failed and cancelled searches.
            Me.RaiseExceptionIfNecessary
            ' The wrapper, or Nothing if the reply had none.
            Return CType(Me.results(0),PhotoSetResult)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub SearchSetByTextCompletedEventHandler(ByVal sender As Object, ByVal e As SearchSetByTextCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SearchSetByTextCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the PhotoSetResult from the text search.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnSearchSetByTextOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the array reference as given.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As PhotoSetResult
        Get
            ' Throws on error or cancellation before reading.
            Me.RaiseExceptionIfNecessary
            ' Same PhotoSetResult cast as the blocking search.
            Return CType(Me.results(0),PhotoSetResult)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub GetPopularSetsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPopularSetsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetPopularSetsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the PhotoSet array from GetPopularSets.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnGetPopularSetsOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The array is shared, not copied.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As PhotoSet()
        Get
            ' Checks the outcome before the array is read.
            Me.RaiseExceptionIfNecessary
            ' The PhotoSet array, which may be Nothing or empty.
            Return CType(Me.results(0),PhotoSet())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub GetRecentSetsCompletedEventHandler(ByVal sender As Object, ByVal e As GetRecentSetsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRecentSetsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the PhotoSet array from GetRecentSets.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnGetRecentSetsOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Kept by reference for Result.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As PhotoSet()
        Get
            ' Throws for failed or cancelled calls.
            Me.RaiseExceptionIfNecessary
            ' Same array cast as GetRecentSets.
            Return CType(Me.results(0),PhotoSet())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub SearchPhotoByCategoryCompletedEventHandler(ByVal sender As Object, ByVal e As SearchPhotoByCategoryCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SearchPhotoByCategoryCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the PhotoResult from the category photo search.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnSearchPhotoByCategoryOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the array reference as given.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As PhotoResult
        Get
            ' Guards the cast against failed and cancelled searches.
            Me.RaiseExceptionIfNecessary
            ' The PhotoResult wrapper, or Nothing.
            Return CType(Me.results(0),PhotoResult)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub SearchPhotoByTextCompletedEventHandler(ByVal sender As Object, ByVal e As SearchPhotoByTextCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SearchPhotoByTextCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the PhotoResult from the text photo search.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnSearchPhotoByTextOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Shares the base class's array.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As PhotoResult
        Get
            ' Throws before indexing on error or cancellation.
            Me.RaiseExceptionIfNecessary
            ' Same PhotoResult cast as SearchPhotoByText.
            Return CType(Me.results(0),PhotoResult)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub GetPopularPhotosCompletedEventHandler(ByVal sender As Object, ByVal e As GetPopularPhotosCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetPopularPhotosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the Photo array from GetPopularPhotos.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnGetPopularPhotosOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Kept by reference for Result.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Photo()
        Get
            ' Checks the outcome before the array is read.
            Me.RaiseExceptionIfNecessary
            ' The Photo array, which may be Nothing or empty.
            Return CType(Me.results(0),Photo())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub GetRecentPhotosCompletedEventHandler(ByVal sender As Object, ByVal e As GetRecentPhotosCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetRecentPhotosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the Photo array from GetRecentPhotos.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnGetRecentPhotosOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the array reference as given.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Photo()
        Get
            ' Throws for failed or cancelled calls.
            Me.RaiseExceptionIfNecessary
            ' Same Photo array cast as GetRecentPhotos.
            Return CType(Me.results(0),Photo())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub CreateGroupCompletedEventHandler(ByVal sender As Object, ByVal e As CreateGroupCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CreateGroupCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the Group created by CreateGroup.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnCreateGroupOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The array is shared, not copied.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Group
        Get
            ' A failed create throws here instead of yielding Nothing.
            Me.RaiseExceptionIfNecessary
            ' The created Group as the service returned it.
            Return CType(Me.results(0),Group)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub DeleteGroupCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub UpdateGroupCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateGroupCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdateGroupCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the Group returned by UpdateGroup.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnUpdateGroupOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Kept by reference for Result.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Group
        Get
            ' Checks the error and cancel state first.
            Me.RaiseExceptionIfNecessary
            ' The updated Group, or Nothing if none came back.
            Return CType(Me.results(0),Group)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub CreatePhotoSetCompletedEventHandler(ByVal sender As Object, ByVal e As CreatePhotoSetCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CreatePhotoSetCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the PhotoSet created by CreatePhotoSet.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnCreatePhotoSetOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the array reference as given.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As PhotoSet
        Get
            ' Throws before indexing on failure or cancellation.
            Me.RaiseExceptionIfNecessary
            ' The new PhotoSet as returned.
            Return CType(Me.results(0),PhotoSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub DeletePhotoSetCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub UpdatePhotoSetCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePhotoSetCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdatePhotoSetCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the PhotoSet returned by UpdatePhotoSet.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnUpdatePhotoSetOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Shares the base class's array.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As PhotoSet
        Get
            ' Guards the cast against failed and cancelled updates.
            Me.RaiseExceptionIfNecessary
            ' The updated PhotoSet, or Nothing.
            Return CType(Me.results(0),PhotoSet)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub DeletePhotoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub UpdatePhotoCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePhotoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UpdatePhotoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 holds the Photo returned by UpdatePhoto.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Built by OnUpdatePhotoOperationCompleted.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Kept by reference for Result.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Photo
        Get
            ' Throws for a failed or cancelled update before reading.
            Me.RaiseExceptionIfNecessary
            ' The updated Photo as the service sent it back.
            Return CType(Me.results(0),Photo)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub CollectionAddPhotoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub CollectionRemovePhotoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub UpdatePhotoAccessCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub UpdatePhotoSetAccessCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub UpdateGroupAccessCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub ReorderPhotoSetCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub MovePhotoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub SetGroupTitlePhotoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub SetPhotoSetTitlePhotoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
