Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' XmlInclude registers auditTrailEntry with the serializer so that type is recognised when it
''' appears in a message. All operations in this class share this one binding and the endpoint
''' held in Url.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="QueryServicePortBinding", [Namespace]:="http://cliq.shared.assaabloy.com/ws/query/v2/"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(auditTrailEntry))>  _
Public Class QueryServiceV2
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' One cached completion callback per operation, each filled in lazily by its Async method.
    ''' </summary>
    Private getPersonsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Like every callback field here, it holds Nothing until the first getPersonDetailsAsync call
    ''' and is never cleared afterwards, so each later call reuses the same delegate.
    ''' </summary>
    Private getPersonDetailsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Set by getCylindersAsync on its first call; getCylinderDetails keeps its own separate field,
    ''' so the two operations never share a callback.
    ''' </summary>
    Private getCylindersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private getCylinderDetailsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Shared by every pending getRemotePDs call on this instance; the delegate carries no per-call
    ''' data, which travels in userState instead.
    ''' </summary>
    Private getRemotePDsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private getRemotePdDetailsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Used only by getKeysAsync, which keeps getKeys completions apart from getKeysForPerson
    ''' completions even though both deliver key().
    ''' </summary>
    Private getKeysOperationCompleted As System.Threading.SendOrPostCallback
    
    Private getKeysForPersonOperationCompleted As System.Threading.SendOrPostCallback
    
    Private getKeyDetailsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Serves only the cylinder plug audit trail operation; the key audit trail operation has its
    ''' own field, so the two raise different events even though both return auditTrail.
    ''' </summary>
    Private getCylinderPlugAuditTrailOperationCompleted As System.Threading.SendOrPostCallback
    
    Private getKeyAuditTrailOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Filled by getAccessProfilesAsync on first use; getAccessProfilesForPerson keeps its own
    ''' field and event.
    ''' </summary>
    Private getAccessProfilesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private getAccessProfilesForPersonOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' True when UseDefaultCredentials came from a caller, or when the endpoint was remote at
    ''' construction. False only when the constructor turned credentials on for a local
    ''' endpoint. Only the false case lets the Url setter undo them.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    '''<remarks/>
    Public Sub New()
        ' The Url assignment below goes through the shadowed Url setter, not the base property, so
        ' even this first assignment runs the local-endpoint check against the base class's
        ' initial Url.
        MyBase.New
        ' The endpoint comes from application settings, so every instance built with this
        ' constructor starts at that URL until Url is set.
        Me.Url = My.MySettings.Default.AbloyService_QueryService_QueryServiceV2
        ' Me.Url now returns the settings value just stored in the base property. Example: host
        ' localhost on port 8080 counts as local and takes the first branch; the same host on port
        ' 80, or any other host, takes the Else branch.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            ' Assigning through the shadowed property also sets the explicit flag to true. The
            ' next line must run after it to mark this value as automatic. Swapping the two
            ' lines would leave the flag true, and the Url setter would then never switch
            ' default credentials back off.
            Me.UseDefaultCredentials = true
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' For a remote endpoint the flag becomes true even though nothing was assigned.
            ' Later Url changes therefore leave UseDefaultCredentials as it is.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    ''' <summary>
    ''' Through a base-typed reference this setter is skipped, and the local-to-remote
    ''' credential check does not run.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            ' Reads the base value directly, so reading never touches the credential flag or runs
            ' the local check.
            Return MyBase.Url
        End Get
        Set
            ' Worked case: built for localhost on port 8080, so UseDefaultCredentials is True and
            ' the flag False; setting Url to a remote host passes all three tests and credentials
            ' go off. Setting it to localhost on port 9090 fails the third test and credentials
            ' stay on. Once any caller has assigned UseDefaultCredentials, the second test fails
            ' every time.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' This writes the base property directly so the explicit flag stays false.
                ' Going through Me.UseDefaultCredentials would mark the value as chosen by a
                ' caller.
                MyBase.UseDefaultCredentials = false
            End If
            ' The base URL is replaced only after the check above has read the old value.
            ' Moving this assignment earlier would compare the new URL with itself, and the
            ' switch-off would never happen.
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' This is Shadows, not Overrides. A caller holding this object as SoapHttpClientProtocol
    ''' reaches the base property directly, so the explicit flag is not set, and a later Url
    ''' change can still turn default credentials off.
    ''' </summary>
    Public Shadows Property UseDefaultCredentials() As Boolean
        Get
            ' Reading does not mark the value as explicit; only assignment does.
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            ' The base value is written before the flag, and old and new values are not compared,
            ' so assigning the value the property already holds still counts as an explicit
            ' choice.
            MyBase.UseDefaultCredentials = value
            ' Any assignment by a caller, true or false, marks the value as explicit. From
            ' then on the Url setter never changes it.
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    '''<remarks/>
    Public Event getPersonsCompleted As getPersonsCompletedEventHandler
    
    '''<remarks/>
    Public Event getPersonDetailsCompleted As getPersonDetailsCompletedEventHandler
    
    '''<remarks/>
    Public Event getCylindersCompleted As getCylindersCompletedEventHandler
    
    '''<remarks/>
    Public Event getCylinderDetailsCompleted As getCylinderDetailsCompletedEventHandler
    
    '''<remarks/>
    Public Event getRemotePDsCompleted As getRemotePDsCompletedEventHandler
    
    '''<remarks/>
    Public Event getRemotePdDetailsCompleted As getRemotePdDetailsCompletedEventHandler
    
    '''<remarks/>
    Public Event getKeysCompleted As getKeysCompletedEventHandler
    
    '''<remarks/>
    Public Event getKeysForPersonCompleted As getKeysForPersonCompletedEventHandler
    
    '''<remarks/>
    Public Event getKeyDetailsCompleted As getKeyDetailsCompletedEventHandler
    
    '''<remarks/>
    Public Event getCylinderPlugAuditTrailCompleted As getCylinderPlugAuditTrailCompletedEventHandler
    
    '''<remarks/>
    Public Event getKeyAuditTrailCompleted As getKeyAuditTrailCompletedEventHandler
    
    '''<remarks/>
    Public Event getAccessProfilesCompleted As getAccessProfilesCompletedEventHandler
    
    '''<remarks/>
    Public Event getAccessProfilesForPersonCompleted As getAccessProfilesForPersonCompletedEventHandler
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", ResponseNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getPersons() As <System.Xml.Serialization.XmlElementAttribute("person", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> person()
        ' Invoke finds the SOAP metadata by this method name, so the string must match the
        ' proxy method's own name. Renaming one without the other fails at run time, not at
        ' compile time. New Object(-1) {} is an empty argument array, because an upper bound
        ' of -1 gives zero elements. The call blocks the calling thread until the response
        ' arrives, and a SOAP fault from the service surfaces as a SoapException.
        Dim results() As Object = Me.Invoke("getPersons", New Object(-1) {})
        ' The first element of the results array is the return value. Its element name comes
        ' from the XmlElement attribute on the return type.
        Return CType(results(0),person())
    End Function
    
    '''<remarks/>
    Public Overloads Sub getPersonsAsync()
        ' Passes Nothing as userState, so calls started through this overload all carry Nothing in
        ' the completion event and cannot be told apart from each other there.
        Me.getPersonsAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub getPersonsAsync(ByVal userState As Object)
        ' Only the first call builds the delegate. InvokeAsync returns at once, and the result
        ' arrives later through OngetPersonsOperationCompleted, never as a return value of this
        ' method.
        If (Me.getPersonsOperationCompleted Is Nothing) Then
            ' The callback is created on the first asynchronous call of this operation and
            ' reused for every later call.
            Me.getPersonsOperationCompleted = AddressOf Me.OngetPersonsOperationCompleted
        End If
        ' userState comes back unchanged in the completion event, and it is the value
        ' CancelAsync uses to pick out this call. Give each pending call its own userState
        ' object if calls must be told apart or cancelled one by one.
        Me.InvokeAsync("getPersons", New Object(-1) {}, Me.getPersonsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the asynchronous call finishes. If no handler is attached to
    ''' getPersonsCompleted, the result and any error are dropped without notice.
    ''' </summary>
    Private Sub OngetPersonsOperationCompleted(ByVal arg As Object)
        ' getPersonsCompletedEvent is the hidden backing field Visual Basic generates for the
        ' event. Testing it avoids building event arguments when nobody is listening.
        If (Not (Me.getPersonsCompletedEvent) Is Nothing) Then
            ' Error, Cancelled and UserState are passed through unchanged. A failed or
            ' cancelled call still raises the event, carrying the error or the cancel flag
            ' instead of a result.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw results array goes into the event arguments uncast; the cast to person()
            ' happens only when a handler reads Result, so a type mismatch surfaces there and not
            ' here.
            RaiseEvent getPersonsCompleted(Me, New getPersonsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", ResponseNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getPersonDetails(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal personIdentity As String) As <System.Xml.Serialization.XmlElementAttribute("personDetails", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> personDetails
        ' The argument array is positional, so its order must match this method's parameter
        ' list.
        Dim results() As Object = Me.Invoke("getPersonDetails", New Object() {personIdentity})
        ' With Option Strict Off the cast is still checked at run time: an object of another type
        ' in element 0 throws InvalidCastException, while Nothing passes through as a Nothing
        ' personDetails.
        Return CType(results(0),personDetails)
    End Function
    
    '''<remarks/>
    Public Overloads Sub getPersonDetailsAsync(ByVal personIdentity As String)
        ' Passes Nothing as userState, so the completion event carries Nothing in UserState.
        Me.getPersonDetailsAsync(personIdentity, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub getPersonDetailsAsync(ByVal personIdentity As String, ByVal userState As Object)
        ' Same lazy set-up as getPersonsAsync. The personIdentity reference is placed in the
        ' argument array now, so reassigning the caller's variable afterwards does not change the
        ' request.
        If (Me.getPersonDetailsOperationCompleted Is Nothing) Then
            Me.getPersonDetailsOperationCompleted = AddressOf Me.OngetPersonDetailsOperationCompleted
        End If
        ' The operation name and single-element array match the synchronous getPersonDetails call,
        ' so both paths send the same request body.
        Me.InvokeAsync("getPersonDetails", New Object() {personIdentity}, Me.getPersonDetailsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' InvokeAsync posts this callback through the synchronization context that was current when
    ''' the call started, so in a UI application the handlers run on that UI thread.
    ''' </summary>
    Private Sub OngetPersonDetailsOperationCompleted(ByVal arg As Object)
        ' As with getPersons, the completion is dropped when no handler is attached.
        If (Not (Me.getPersonDetailsCompletedEvent) Is Nothing) Then
            ' arg is the InvokeCompletedEventArgs that InvokeAsync hands back; any other object
            ' here would make the cast throw.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers receive this proxy as sender, so a handler shared by several proxy
            ' instances can tell which one finished.
            RaiseEvent getPersonDetailsCompleted(Me, New getPersonDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", ResponseNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getCylinders() As <System.Xml.Serialization.XmlElementAttribute("cylinder", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> cylinder()
        ' getCylinders takes no inputs; with the wrapped parameter style the request carries only
        ' the operation's wrapper element.
        Dim results() As Object = Me.Invoke("getCylinders", New Object(-1) {})
        ' Each repeated cylinder element in the reply becomes one entry of the array, because the
        ' return type's XmlElement attribute names that element.
        Return CType(results(0),cylinder())
    End Function
    
    '''<remarks/>
    Public Overloads Sub getCylindersAsync()
        ' The parameterless form passes Nothing as userState, the same as getPersonsAsync.
        Me.getCylindersAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub getCylindersAsync(ByVal userState As Object)
        If (Me.getCylindersOperationCompleted Is Nothing) Then
            ' AddressOf binds to this instance, so completions reach the proxy that started the
            ' call and raise its own events.
            Me.getCylindersOperationCompleted = AddressOf Me.OngetCylindersOperationCompleted
        End If
        ' The operation name must match the method name here too, because InvokeAsync looks up the
        ' SOAP metadata by that name just as Invoke does.
        Me.InvokeAsync("getCylinders", New Object(-1) {}, Me.getCylindersOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs once for each finished getCylindersAsync call, including failed and cancelled ones.
    ''' </summary>
    Private Sub OngetCylindersOperationCompleted(ByVal arg As Object)
        If (Not (Me.getCylindersCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers should check e.Error and e.Cancelled before reading e.Result, because
            ' Result throws in either case.
            RaiseEvent getCylindersCompleted(Me, New getCylindersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", ResponseNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getCylinderDetails(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal cylinderIdentity As String) As <System.Xml.Serialization.XmlElementAttribute("cylinderDetails", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> cylinderDetails
        ' No check is made on cylinderIdentity here; whatever value is passed goes to the service.
        Dim results() As Object = Me.Invoke("getCylinderDetails", New Object() {cylinderIdentity})
        ' Returns one cylinderDetails object, not an array as getCylinders does.
        Return CType(results(0),cylinderDetails)
    End Function
    
    '''<remarks/>
    Public Overloads Sub getCylinderDetailsAsync(ByVal cylinderIdentity As String)
        ' Keeps the identity and adds Nothing as userState.
        Me.getCylinderDetailsAsync(cylinderIdentity, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub getCylinderDetailsAsync(ByVal cylinderIdentity As String, ByVal userState As Object)
        If (Me.getCylinderDetailsOperationCompleted Is Nothing) Then
            Me.getCylinderDetailsOperationCompleted = AddressOf Me.OngetCylinderDetailsOperationCompleted
        End If
        ' The identity travels in the argument array and userState travels separately: only the
        ' array reaches the service, while userState stays on the client.
        Me.InvokeAsync("getCylinderDetails", New Object() {cylinderIdentity}, Me.getCylinderDetailsOperationCompleted, userState)
    End Sub
    
    Private Sub OngetCylinderDetailsOperationCompleted(ByVal arg As Object)
        ' Without a handler on getCylinderDetailsCompleted the callback does nothing, and the
        ' completion is not kept for handlers attached later.
        If (Not (Me.getCylinderDetailsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getCylinderDetailsCompleted(Me, New getCylinderDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", ResponseNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getRemotePDs() As <System.Xml.Serialization.XmlElementAttribute("remotePD", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> remotePD()
        ' No arguments, like getPersons and getCylinders; the reply is unpacked as an array of
        ' remotePD.
        Dim results() As Object = Me.Invoke("getRemotePDs", New Object(-1) {})
        Return CType(results(0),remotePD())
    End Function
    
    '''<remarks/>
    Public Overloads Sub getRemotePDsAsync()
        Me.getRemotePDsAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub getRemotePDsAsync(ByVal userState As Object)
        If (Me.getRemotePDsOperationCompleted Is Nothing) Then
            Me.getRemotePDsOperationCompleted = AddressOf Me.OngetRemotePDsOperationCompleted
        End If
        ' Each call builds a fresh empty argument array; only the callback delegate is reused
        ' between calls.
        Me.InvokeAsync("getRemotePDs", New Object(-1) {}, Me.getRemotePDsOperationCompleted, userState)
    End Sub
    
    Private Sub OngetRemotePDsOperationCompleted(ByVal arg As Object)
        If (Not (Me.getRemotePDsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A new getRemotePDsCompletedEventArgs is built for each completion, so a handler
            ' never sees the results of a different call.
            RaiseEvent getRemotePDsCompleted(Me, New getRemotePDsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", ResponseNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getRemotePdDetails(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal remotePdIdentity As String) As <System.Xml.Serialization.XmlElementAttribute("remotePdDetails", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> remotePdDetails
        ' The operation name keeps the mixed-case Pd of this method's name and must match it
        ' exactly; it differs from getRemotePDs only in that casing and suffix.
        Dim results() As Object = Me.Invoke("getRemotePdDetails", New Object() {remotePdIdentity})
        Return CType(results(0),remotePdDetails)
    End Function
    
    '''<remarks/>
    Public Overloads Sub getRemotePdDetailsAsync(ByVal remotePdIdentity As String)
        Me.getRemotePdDetailsAsync(remotePdIdentity, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub getRemotePdDetailsAsync(ByVal remotePdIdentity As String, ByVal userState As Object)
        ' This cache check uses the getRemotePdDetailsOperationCompleted field, which is separate
        ' from the getRemotePDs field despite the similar name.
        If (Me.getRemotePdDetailsOperationCompleted Is Nothing) Then
            Me.getRemotePdDetailsOperationCompleted = AddressOf Me.OngetRemotePdDetailsOperationCompleted
        End If
        Me.InvokeAsync("getRemotePdDetails", New Object() {remotePdIdentity}, Me.getRemotePdDetailsOperationCompleted, userState)
    End Sub
    
    Private Sub OngetRemotePdDetailsOperationCompleted(ByVal arg As Object)
        If (Not (Me.getRemotePdDetailsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The results array is passed on uncast; Result later casts element 0 to
            ' remotePdDetails.
            RaiseEvent getRemotePdDetailsCompleted(Me, New getRemotePdDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", ResponseNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getKeys() As <System.Xml.Serialization.XmlElementAttribute("key", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> key()
        ' getKeysForPerson returns the same key() type, but its request carries a person identity
        ' while this one is empty.
        Dim results() As Object = Me.Invoke("getKeys", New Object(-1) {})
        Return CType(results(0),key())
    End Function
    
    '''<remarks/>
    Public Overloads Sub getKeysAsync()
        ' Passes Nothing as userState, like the other parameterless Async overloads.
        Me.getKeysAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub getKeysAsync(ByVal userState As Object)
        If (Me.getKeysOperationCompleted Is Nothing) Then
            Me.getKeysOperationCompleted = AddressOf Me.OngetKeysOperationCompleted
        End If
        Me.InvokeAsync("getKeys", New Object(-1) {}, Me.getKeysOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Like the other completion handlers, it does not look at Error or Cancelled itself; it
    ''' forwards them for the handler to inspect.
    ''' </summary>
    Private Sub OngetKeysOperationCompleted(ByVal arg As Object)
        If (Not (Me.getKeysCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getKeysCompleted(Me, New getKeysCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", ResponseNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getKeysForPerson(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal personIdentity As String) As <System.Xml.Serialization.XmlElementAttribute("key", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> key()
        ' The request carries personIdentity as its only element, and the reply is read as key(),
        ' the same type getKeys returns.
        Dim results() As Object = Me.Invoke("getKeysForPerson", New Object() {personIdentity})
        Return CType(results(0),key())
    End Function
    
    '''<remarks/>
    Public Overloads Sub getKeysForPersonAsync(ByVal personIdentity As String)
        Me.getKeysForPersonAsync(personIdentity, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub getKeysForPersonAsync(ByVal personIdentity As String, ByVal userState As Object)
        ' getKeysForPersonAsync has its own cached callback, so its completions raise
        ' getKeysForPersonCompleted and never getKeysCompleted.
        If (Me.getKeysForPersonOperationCompleted Is Nothing) Then
            Me.getKeysForPersonOperationCompleted = AddressOf Me.OngetKeysForPersonOperationCompleted
        End If
        Me.InvokeAsync("getKeysForPerson", New Object() {personIdentity}, Me.getKeysForPersonOperationCompleted, userState)
    End Sub
    
    Private Sub OngetKeysForPersonOperationCompleted(ByVal arg As Object)
        If (Not (Me.getKeysForPersonCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' e.Result is typed key(), the same as for getKeysCompleted, so one routine can
            ' consume the results of both events.
            RaiseEvent getKeysForPersonCompleted(Me, New getKeysForPersonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", ResponseNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getKeyDetails(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal keyIdentity As String) As <System.Xml.Serialization.XmlElementAttribute("keyDetails", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> keyDetails
        ' keyIdentity is the only input; the reply is one keyDetails object.
        Dim results() As Object = Me.Invoke("getKeyDetails", New Object() {keyIdentity})
        Return CType(results(0),keyDetails)
    End Function
    
    '''<remarks/>
    Public Overloads Sub getKeyDetailsAsync(ByVal keyIdentity As String)
        Me.getKeyDetailsAsync(keyIdentity, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub getKeyDetailsAsync(ByVal keyIdentity As String, ByVal userState As Object)
        If (Me.getKeyDetailsOperationCompleted Is Nothing) Then
            Me.getKeyDetailsOperationCompleted = AddressOf Me.OngetKeyDetailsOperationCompleted
        End If
        Me.InvokeAsync("getKeyDetails", New Object() {keyIdentity}, Me.getKeyDetailsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs for every finished getKeyDetailsAsync call, whether it succeeded, failed or was
    ''' cancelled.
    ''' </summary>
    Private Sub OngetKeyDetailsOperationCompleted(ByVal arg As Object)
        If (Not (Me.getKeyDetailsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getKeyDetailsCompleted(Me, New getKeyDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", ResponseNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getCylinderPlugAuditTrail(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal cylinderPlugIdentity As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal dateInterval As dateInterval) As <System.Xml.Serialization.XmlElementAttribute("auditTrail", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> auditTrail
        ' The identity comes first, then the date interval. The array order must match the
        ' parameter order declared on this method, and that order also fixes the element order
        ' in the request.
        Dim results() As Object = Me.Invoke("getCylinderPlugAuditTrail", New Object() {cylinderPlugIdentity, dateInterval})
        ' Both audit trail operations return the same auditTrail type; only the operation name and
        ' the first argument differ.
        Return CType(results(0),auditTrail)
    End Function
    
    '''<remarks/>
    Public Overloads Sub getCylinderPlugAuditTrailAsync(ByVal cylinderPlugIdentity As String, ByVal dateInterval As dateInterval)
        ' dateInterval is passed through as given; this overload only adds Nothing as userState.
        Me.getCylinderPlugAuditTrailAsync(cylinderPlugIdentity, dateInterval, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub getCylinderPlugAuditTrailAsync(ByVal cylinderPlugIdentity As String, ByVal dateInterval As dateInterval, ByVal userState As Object)
        If (Me.getCylinderPlugAuditTrailOperationCompleted Is Nothing) Then
            Me.getCylinderPlugAuditTrailOperationCompleted = AddressOf Me.OngetCylinderPlugAuditTrailOperationCompleted
        End If
        ' Both arguments go into the array in the same order as in the synchronous call, identity
        ' first and interval second.
        Me.InvokeAsync("getCylinderPlugAuditTrail", New Object() {cylinderPlugIdentity, dateInterval}, Me.getCylinderPlugAuditTrailOperationCompleted, userState)
    End Sub
    
    Private Sub OngetCylinderPlugAuditTrailOperationCompleted(ByVal arg As Object)
        ' Audit trail results are delivered only through getCylinderPlugAuditTrailCompleted.
        ' Without a handler, a failure here is lost with the result.
        If (Not (Me.getCylinderPlugAuditTrailCompletedEvent) Is Nothing) Then
            ' The library's completion arguments carry Results, Error, Cancelled and UserState,
            ' and all four are forwarded on the next line.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Result on these arguments is typed auditTrail and throws instead of returning when
            ' the call failed or was cancelled.
            RaiseEvent getCylinderPlugAuditTrailCompleted(Me, New getCylinderPlugAuditTrailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", ResponseNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getKeyAuditTrail(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal keyIdentity As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal dateInterval As dateInterval) As <System.Xml.Serialization.XmlElementAttribute("auditTrail", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> auditTrail
        ' Same positional rule as the cylinder audit trail: key identity first, then the date
        ' interval.
        Dim results() As Object = Me.Invoke("getKeyAuditTrail", New Object() {keyIdentity, dateInterval})
        ' Returns one auditTrail object; a different runtime type in element 0 throws
        ' InvalidCastException.
        Return CType(results(0),auditTrail)
    End Function
    
    '''<remarks/>
    Public Overloads Sub getKeyAuditTrailAsync(ByVal keyIdentity As String, ByVal dateInterval As dateInterval)
        Me.getKeyAuditTrailAsync(keyIdentity, dateInterval, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub getKeyAuditTrailAsync(ByVal keyIdentity As String, ByVal dateInterval As dateInterval, ByVal userState As Object)
        ' Uses its own callback field, separate from the cylinder plug audit trail's, so each
        ' audit trail operation reports through its own event.
        If (Me.getKeyAuditTrailOperationCompleted Is Nothing) Then
            Me.getKeyAuditTrailOperationCompleted = AddressOf Me.OngetKeyAuditTrailOperationCompleted
        End If
        Me.InvokeAsync("getKeyAuditTrail", New Object() {keyIdentity, dateInterval}, Me.getKeyAuditTrailOperationCompleted, userState)
    End Sub
    
    Private Sub OngetKeyAuditTrailOperationCompleted(ByVal arg As Object)
        ' Same rule for key audit trails: attach a handler before starting the call, or its
        ' outcome is never seen.
        If (Not (Me.getKeyAuditTrailCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getKeyAuditTrailCompleted(Me, New getKeyAuditTrailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", ResponseNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getAccessProfiles() As <System.Xml.Serialization.XmlElementAttribute("accessProfile", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> accessProfile()
        ' getAccessProfilesForPerson returns the same accessProfile() type but sends a
        ' personIdentity argument.
        Dim results() As Object = Me.Invoke("getAccessProfiles", New Object(-1) {})
        Return CType(results(0),accessProfile())
    End Function
    
    '''<remarks/>
    Public Overloads Sub getAccessProfilesAsync()
        Me.getAccessProfilesAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub getAccessProfilesAsync(ByVal userState As Object)
        If (Me.getAccessProfilesOperationCompleted Is Nothing) Then
            Me.getAccessProfilesOperationCompleted = AddressOf Me.OngetAccessProfilesOperationCompleted
        End If
        Me.InvokeAsync("getAccessProfiles", New Object(-1) {}, Me.getAccessProfilesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for getAccessProfilesAsync; e.UserState is whatever object was passed to
    ''' that call.
    ''' </summary>
    Private Sub OngetAccessProfilesOperationCompleted(ByVal arg As Object)
        If (Not (Me.getAccessProfilesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent getAccessProfilesCompleted(Me, New getAccessProfilesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", ResponseNamespace:="http://cliq.shared.assaabloy.com/ws/query/v2/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function getAccessProfilesForPerson(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal personIdentity As String) As <System.Xml.Serialization.XmlElementAttribute("accessProfile", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> accessProfile()
        ' personIdentity is the same parameter name used by getPersonDetails and getKeysForPerson;
        ' each operation sends it as its own single request element.
        Dim results() As Object = Me.Invoke("getAccessProfilesForPerson", New Object() {personIdentity})
        Return CType(results(0),accessProfile())
    End Function
    
    '''<remarks/>
    Public Overloads Sub getAccessProfilesForPersonAsync(ByVal personIdentity As String)
        Me.getAccessProfilesForPersonAsync(personIdentity, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub getAccessProfilesForPersonAsync(ByVal personIdentity As String, ByVal userState As Object)
        If (Me.getAccessProfilesForPersonOperationCompleted Is Nothing) Then
            Me.getAccessProfilesForPersonOperationCompleted = AddressOf Me.OngetAccessProfilesForPersonOperationCompleted
        End If
        Me.InvokeAsync("getAccessProfilesForPerson", New Object() {personIdentity}, Me.getAccessProfilesForPersonOperationCompleted, userState)
    End Sub
    
    Private Sub OngetAccessProfilesForPersonOperationCompleted(ByVal arg As Object)
        If (Not (Me.getAccessProfilesForPersonCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' This is the last of the thirteen completion handlers, and all of them share this
            ' shape, so a change to how completion arguments are built has to be made in each one.
            RaiseEvent getAccessProfilesForPersonCompleted(Me, New getAccessProfilesForPersonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Makes the base class's protected CancelAsync public. It cancels the pending call
        ' that was started with the same userState object.
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' Decides whether a URL is local by its name alone: the host must equal localhost, ignoring
    ''' case, and the port must be 1024 or higher. The result drives both the constructor's
    ''' credential default and the Url setter's switch-off.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' A Nothing URL returns false here instead of reaching the Uri constructor, which
        ' would throw on it.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            ' A False result here sends the constructor down its remote branch and keeps the Url
            ' setter from treating this value as local.
            Return false
        End If
        ' A relative or malformed URL throws UriFormatException here. Because the constructor
        ' and the Url setter both call this, the exception escapes from them and the URL is
        ' not changed.
        Dim wsUri As System.Uri = New System.Uri(url)
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        ' Any URL that fails either test ends here, including a remote host on a high port.
        Return false
    End Function
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483")>  _
Public Delegate Sub getPersonsCompletedEventHandler(ByVal sender As Object, ByVal e As getPersonsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getPersonsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the array produced by the asynchronous call; element 0 is the operation's return
    ''' value, stored unchecked until Result is read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in this assembly, such as the proxy's completion handler, builds these
    ''' arguments.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base class keeps exception, cancelled and userState and exposes them as Error,
        ' Cancelled and UserState.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As person()
        Get
            ' Throws TargetInvocationException wrapping Error when the call failed, or
            ' InvalidOperationException when it was cancelled, so the line below runs only for a
            ' successful call.
            Me.RaiseExceptionIfNecessary
            ' A successful call is expected to fill element 0; its runtime type must be person(),
            ' or the cast throws InvalidCastException.
            Return CType(Me.results(0),person())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483")>  _
Public Delegate Sub getPersonDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As getPersonDetailsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getPersonDetailsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Same layout as the getPersons arguments: the raw results array, read only through Result.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As personDetails
        Get
            ' The guard runs first and the cast second; reversing them would touch results before
            ' a failure or cancellation is reported.
            Me.RaiseExceptionIfNecessary
            ' Casts to a single personDetails object, not an array.
            Return CType(Me.results(0),personDetails)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483")>  _
Public Delegate Sub getCylindersCompletedEventHandler(ByVal sender As Object, ByVal e As getCylindersCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getCylindersCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Element 0 is expected to be a cylinder() array.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As cylinder()
        Get
            Me.RaiseExceptionIfNecessary
            ' Each read of Result repeats the guard and the cast; nothing is cached between reads.
            Return CType(Me.results(0),cylinder())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483")>  _
Public Delegate Sub getCylinderDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As getCylinderDetailsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getCylinderDetailsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As cylinderDetails
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns one cylinderDetails; Nothing passes the cast and comes back as Nothing.
            Return CType(Me.results(0),cylinderDetails)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483")>  _
Public Delegate Sub getRemotePDsCompletedEventHandler(ByVal sender As Object, ByVal e As getRemotePDsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getRemotePDsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' The arguments arrive from OngetRemotePDsOperationCompleted in the order results, error,
    ''' cancelled, userState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As remotePD()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),remotePD())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483")>  _
Public Delegate Sub getRemotePdDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As getRemotePdDetailsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getRemotePdDetailsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As remotePdDetails
        Get
            Me.RaiseExceptionIfNecessary
            ' Reading Result from a handler of a cancelled getRemotePdDetailsAsync call never
            ' reaches this cast.
            Return CType(Me.results(0),remotePdDetails)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483")>  _
Public Delegate Sub getKeysCompletedEventHandler(ByVal sender As Object, ByVal e As getKeysCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getKeysCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As key()
        Get
            ' Checks the state the constructor passed to the base class, so a failed getKeysAsync
            ' call throws here before the key() cast.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),key())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483")>  _
Public Delegate Sub getKeysForPersonCompletedEventHandler(ByVal sender As Object, ByVal e As getKeysForPersonCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getKeysForPersonCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As key()
        Get
            Me.RaiseExceptionIfNecessary
            ' Same key() cast as in getKeysCompletedEventArgs; only the event that delivers it
            ' differs.
            Return CType(Me.results(0),key())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483")>  _
Public Delegate Sub getKeyDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As getKeyDetailsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getKeyDetailsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As keyDetails
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),keyDetails)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483")>  _
Public Delegate Sub getCylinderPlugAuditTrailCompletedEventHandler(ByVal sender As Object, ByVal e As getCylinderPlugAuditTrailCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getCylinderPlugAuditTrailCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the audit trail reply for a cylinder plug; getKeyAuditTrailCompletedEventArgs holds
    ''' the same auditTrail type for keys.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As auditTrail
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),auditTrail)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483")>  _
Public Delegate Sub getKeyAuditTrailCompletedEventHandler(ByVal sender As Object, ByVal e As getKeyAuditTrailCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getKeyAuditTrailCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As auditTrail
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns the same auditTrail type as the cylinder plug variant.
            Return CType(Me.results(0),auditTrail)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483")>  _
Public Delegate Sub getAccessProfilesCompletedEventHandler(ByVal sender As Object, ByVal e As getAccessProfilesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getAccessProfilesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As accessProfile()
        Get
            Me.RaiseExceptionIfNecessary
            ' Element 0 is cast to accessProfile(); the per-person variant below uses the same
            ' cast.
            Return CType(Me.results(0),accessProfile())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483")>  _
Public Delegate Sub getAccessProfilesForPersonCompletedEventHandler(ByVal sender As Object, ByVal e As getAccessProfilesForPersonCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5483"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class getAccessProfilesForPersonCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' In the code shown, only OngetAccessProfilesForPersonOperationCompleted builds these
    ''' arguments.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As accessProfile()
        Get
            ' Every Result property in this set checks Error and Cancelled before touching the
            ' results array, and this one does too.
            Me.RaiseExceptionIfNecessary
            ' Element 0 is cast to accessProfile(); a failed or cancelled call never gets here.
            Return CType(Me.results(0),accessProfile())
        End Get
    End Property
End Class
