' Wraps one remote SOAP web service: each public function sends a named operation with its
' arguments in a fixed order over HTTP, then casts the first element of the reply to the declared
' return type. Every operation has a blocking form that calls Invoke, and an XAsync pair that
' calls InvokeAsync and reports back through a private OnXOperationCompleted handler, which raises
' the matching XCompleted event. The constructor takes the endpoint from the application settings.
' The Url and UseDefaultCredentials properties share the useDefaultCredentialsSetExplicitly flag.
' Through that flag, default credentials that were turned on only because the endpoint was on
' localhost are turned off when the client moves to another host, unless a caller chose them.
' Replies arrive as DataSet, String, Integer, Boolean or the cOBDELIXUser, cUser and cReturn
' types, and the public members of those types must match the elements the service sends.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsfileservice1
    
    ''' <summary>
    ''' The binding name and namespace tie the class to one binding of the service description.
    ''' Every operation below repeats the same namespace in its request and response settings, so a
    ''' change to the service namespace has to be made in all of them together. DebuggerStepThrough
    ''' makes the debugger step over these members, and the designer category makes the class open
    ''' as code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="adxchgSoap", [Namespace]:="http://tempuri.org/OBDELIX/adxchg")>  _
    Public Class adxchg
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each field ending in OperationCompleted caches the delegate that InvokeAsync calls when
        ''' its operation ends. It stays Nothing until the first XAsync call for that operation and
        ''' is then reused, so there is at most one such delegate per operation for the life of the
        ''' client.
        ''' </summary>
        Private chkInOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' As with every callback field here, only its own XAsync method writes it and only
        ''' InvokeAsync in that same method reads it, so no two operations share a callback.
        ''' </summary>
        Private chkFACTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private chkFUSenderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private chkFUSProjOperationCompleted As System.Threading.SendOrPostCallback
        
        Private addFUSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private addFactLogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private chkOBDELIXUpgradeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getOBDELIXUpgradeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private chkInUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private chkInUser2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private chkUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private chkLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' sendOBDELIXEmail carries the most arguments of any operation, but its callback is cached
        ''' in the same lazy way as the others.
        ''' </summary>
        Private sendOBDELIXEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getMarketsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getDistMktsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getClientsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getContactsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getContactOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getClientOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCommentsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private saveCommentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private logUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private logUser2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private projChkInOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCurTimeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private chkBulldogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getUsersADXbyDatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private chkOBDELIXAppUpgradeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getOBDELIXStatsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getOBDELIXStatsMiniOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getLastMinHitsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getSendHistOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the last callback field. A new operation added to the class needs its own field,
        ''' event, handler and pair of XAsync overloads in the same pattern.
        ''' </summary>
        Private dropSendFilesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether the current UseDefaultCredentials value counts as chosen by a caller.
        ''' False means the constructor turned the credentials on only because the endpoint was
        ''' local, and the Url setter may then turn them off again. True means the Url setter leaves
        ''' them alone. A new instance starts with False before the constructor decides.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Sets the endpoint from the application settings, then fixes the credential mode. The
        ''' order matters: Url must be set first because the localhost test reads it. The flag is
        ''' written last because the credential assignment just before it changes the flag as a side
        ''' effect.
        ''' </summary>
        Public Sub New()
            ' Runs the SoapHttpClientProtocol setup before any property of this class is touched.
            MyBase.New
            ' Me.Url goes through the shadowed setter below, which stores the value in the base
            ' class. Nothing has turned the default credentials on yet, so that setter has nothing
            ' to clear at this point.
            Me.Url = Global.OBDELIX.My.MySettings.Default.OBDELIX_wsfileservice1_adxchg
            ' An endpoint on localhost with a port of 1024 or higher counts as local.
            ' IsLocalFileSystemWebService at the end of the class holds the exact test and an
            ' example.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Assigning through Me rather than MyBase calls the shadowed UseDefaultCredentials
                ' setter, which also sets useDefaultCredentialsSetExplicitly to True.
                Me.UseDefaultCredentials = true
                ' Undoes the side effect of the line above, so the credentials are marked as
                ' implicit and a later change of Url to a non-local address turns them off. If
                ' these two lines were swapped, the flag would stay True and the credentials would
                ' stay on for any later endpoint.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other endpoint the credentials keep the base default and the flag is
                ' set. Later Url changes then never touch UseDefaultCredentials, even if the
                ' client is moved to localhost and back.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Declared Shadows rather than Overrides, so this logic runs only when the object is
        ''' reached through a variable of type adxchg. Code holding it as SoapHttpClientProtocol or
        ''' WebClientProtocol sets the base Url directly and skips the credential check. Reading the
        ''' property returns the base value unchanged.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current endpoint is local, the constructor
                ' turned the credentials on rather than a caller, and the new endpoint is not
                ' local. Example: a client built for localhost on port 8080 and then given a
                ' remote host passes all three tests, so its credentials are dropped. Giving it a
                ' second localhost address on another high port fails the third test, so the
                ' credentials stay on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag stays False. Going through the
                    ' shadowed setter would mark the credentials as explicit and stop later Url
                    ' changes from clearing them.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored only after the test, because the test needs the
                ' previous value still in MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment by a caller, True or False, is
        ''' remembered as a deliberate choice.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' From here on the Url setter will not change the credentials, whatever value was
                ' assigned. Only the constructor's local branch ever puts this flag back to False.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each operation has one XCompleted event. VB keeps the handlers of each event in a hidden
        ''' field named after the event with an Event suffix, and the OnXOperationCompleted methods
        ''' test that field before raising. The callback is posted to the synchronization context
        ''' that was current when the XAsync method was called, such as the UI thread of a form, and
        ''' handlers run there.
        ''' </summary>
        Public Event chkInCompleted As chkInCompletedEventHandler
        
        Public Event chkFACTCompleted As chkFACTCompletedEventHandler
        
        Public Event chkFUSenderCompleted As chkFUSenderCompletedEventHandler
        
        Public Event chkFUSProjCompleted As chkFUSProjCompletedEventHandler
        
        Public Event addFUSCompleted As addFUSCompletedEventHandler
        
        Public Event addFactLogCompleted As addFactLogCompletedEventHandler
        
        Public Event chkOBDELIXUpgradeCompleted As chkOBDELIXUpgradeCompletedEventHandler
        
        Public Event getOBDELIXUpgradeCompleted As getOBDELIXUpgradeCompletedEventHandler
        
        Public Event chkInUserCompleted As chkInUserCompletedEventHandler
        
        Public Event chkInUser2Completed As chkInUser2CompletedEventHandler
        
        Public Event chkUserCompleted As chkUserCompletedEventHandler
        
        Public Event chkLoginCompleted As chkLoginCompletedEventHandler
        
        Public Event sendOBDELIXEmailCompleted As sendOBDELIXEmailCompletedEventHandler
        
        Public Event getMarketsCompleted As getMarketsCompletedEventHandler
        
        Public Event getDistMktsCompleted As getDistMktsCompletedEventHandler
        
        Public Event getClientsCompleted As getClientsCompletedEventHandler
        
        Public Event getContactsCompleted As getContactsCompletedEventHandler
        
        Public Event getContactCompleted As getContactCompletedEventHandler
        
        Public Event getClientCompleted As getClientCompletedEventHandler
        
        Public Event getCommentsCompleted As getCommentsCompletedEventHandler
        
        Public Event saveCommentCompleted As saveCommentCompletedEventHandler
        
        Public Event logUserCompleted As logUserCompletedEventHandler
        
        Public Event logUser2Completed As logUser2CompletedEventHandler
        
        Public Event projChkInCompleted As projChkInCompletedEventHandler
        
        Public Event getCurTimeCompleted As getCurTimeCompletedEventHandler
        
        Public Event chkBulldogCompleted As chkBulldogCompletedEventHandler
        
        Public Event getUsersADXbyDatesCompleted As getUsersADXbyDatesCompletedEventHandler
        
        Public Event chkOBDELIXAppUpgradeCompleted As chkOBDELIXAppUpgradeCompletedEventHandler
        
        Public Event getOBDELIXStatsCompleted As getOBDELIXStatsCompletedEventHandler
        
        Public Event getOBDELIXStatsMiniCompleted As getOBDELIXStatsMiniCompletedEventHandler
        
        Public Event getLastMinHitsCompleted As getLastMinHitsCompletedEventHandler
        
        Public Event getSendHistCompleted As getSendHistCompletedEventHandler
        
        Public Event dropSendFilesCompleted As dropSendFilesCompletedEventHandler
        
        ''' <summary>
        ''' Sends the chkIn operation with three strings and returns an Integer. The attribute
        ''' supplies the SOAPAction header. The wrapped literal style builds one request element
        ''' named after the operation, with one child per method parameter, and fills those children
        ''' from the array by position. A SOAP fault from the service is thrown to the caller as a
        ''' SoapException, and a transport failure as a WebException.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/chkIn", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function chkIn(ByVal userName As String, ByVal userDomain As String, ByVal userMachine As String) As Integer
            ' Invoke blocks the calling thread until the reply arrives or the Timeout inherited
            ' from the base class runs out. The array order must match the parameter order, or
            ' each value would be sent under another parameter's name.
            Dim results() As Object = Me.Invoke("chkIn", New Object() {userName, userDomain, userMachine})
            ' Invoke deserializes the reply using this method's declared return type, so
            ' results(0) already holds an Integer and the cast only unboxes it.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the state object, so a handler cannot use
        ''' UserState to tell this call apart from another chkIn call.
        ''' </summary>
        Public Overloads Sub chkInAsync(ByVal userName As String, ByVal userDomain As String, ByVal userMachine As String)
            Me.chkInAsync(userName, userDomain, userMachine, Nothing)
        End Sub
        
        ''' <summary>
        ''' The state object is never sent to the service; it returns to the handler as UserState
        ''' and is the key that CancelAsync uses. The base class tracks pending calls by their state
        ''' and rejects a new call whose state is already pending with an ArgumentException, so
        ''' overlapping calls need distinct userState values.
        ''' </summary>
        Public Overloads Sub chkInAsync(ByVal userName As String, ByVal userDomain As String, ByVal userMachine As String, ByVal userState As Object)
            ' The delegate is created on first use only. Every later chkIn call reuses the cached
            ' instance.
            If (Me.chkInOperationCompleted Is Nothing) Then
                Me.chkInOperationCompleted = AddressOf Me.OnchkInOperationCompleted
            End If
            ' Returns as soon as the request is started. The reply, an error or a cancellation all
            ' arrive later through the cached callback.
            Me.InvokeAsync("chkIn", New Object() {userName, userDomain, userMachine}, Me.chkInOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the completion from the base class. If no handler is attached, the result,
        ''' including any error, goes nowhere.
        ''' </summary>
        Private Sub OnchkInOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of chkInCompleted; Nothing means the event has no
            ' subscribers.
            If (Not (Me.chkInCompletedEvent) Is Nothing) Then
                ' The base class passes an InvokeCompletedEventArgs here, which carries the reply
                ' array, any exception, the cancellation flag and the caller's state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes those four values unchanged to chkInCompletedEventArgs. The sender is
                ' this client, so one handler can serve several client instances.
                RaiseEvent chkInCompleted(Me, New chkInCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends ProjName, useremail and MachineName in that order and returns the service's String
        ''' reply without checking its content. This is the same order of values as projChkIn's
        ''' projName, email, userMachine, although the two operations return different types.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/chkFACT", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function chkFACT(ByVal ProjName As String, ByVal useremail As String, ByVal MachineName As String) As String
            Dim results() As Object = Me.Invoke("chkFACT", New Object() {ProjName, useremail, MachineName})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub chkFACTAsync(ByVal ProjName As String, ByVal useremail As String, ByVal MachineName As String)
            Me.chkFACTAsync(ProjName, useremail, MachineName, Nothing)
        End Sub
        
        Public Overloads Sub chkFACTAsync(ByVal ProjName As String, ByVal useremail As String, ByVal MachineName As String, ByVal userState As Object)
            If (Me.chkFACTOperationCompleted Is Nothing) Then
                Me.chkFACTOperationCompleted = AddressOf Me.OnchkFACTOperationCompleted
            End If
            ' Sends the same three values as the blocking chkFACT. The result reaches callers only
            ' through the chkFACTCompleted event.
            Me.InvokeAsync("chkFACT", New Object() {ProjName, useremail, MachineName}, Me.chkFACTOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the context captured by chkFACTAsync. The String reply stays inside the Results
        ''' array handed on to chkFACTCompletedEventArgs.
        ''' </summary>
        Private Sub OnchkFACTOperationCompleted(ByVal arg As Object)
            If (Not (Me.chkFACTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent chkFACTCompleted(Me, New chkFACTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two strings in, a Boolean out. The cast unboxes the Boolean that the XmlSerializer read
        ''' from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/chkFUSender", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function chkFUSender(ByVal useremail As String, ByVal MachineName As String) As Boolean
            Dim results() As Object = Me.Invoke("chkFUSender", New Object() {useremail, MachineName})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub chkFUSenderAsync(ByVal useremail As String, ByVal MachineName As String)
            Me.chkFUSenderAsync(useremail, MachineName, Nothing)
        End Sub
        
        Public Overloads Sub chkFUSenderAsync(ByVal useremail As String, ByVal MachineName As String, ByVal userState As Object)
            If (Me.chkFUSenderOperationCompleted Is Nothing) Then
                Me.chkFUSenderOperationCompleted = AddressOf Me.OnchkFUSenderOperationCompleted
            End If
            ' Uses the same two-value array as the blocking call. Handlers read the Boolean reply
            ' from the event arguments rather than from a return value.
            Me.InvokeAsync("chkFUSender", New Object() {useremail, MachineName}, Me.chkFUSenderOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same completion pattern as the other operations: it raises only when
        ''' chkFUSenderCompleted has handlers.
        ''' </summary>
        Private Sub OnchkFUSenderOperationCompleted(ByVal arg As Object)
            If (Not (Me.chkFUSenderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent chkFUSenderCompleted(Me, New chkFUSenderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends pname and MachineName and returns a String. The arguments have the same shape as
        ''' chkFUSender, but the reply is text rather than a Boolean, so each has its own event and
        ''' argument type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/chkFUSProj", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function chkFUSProj(ByVal pname As String, ByVal MachineName As String) As String
            Dim results() As Object = Me.Invoke("chkFUSProj", New Object() {pname, MachineName})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub chkFUSProjAsync(ByVal pname As String, ByVal MachineName As String)
            Me.chkFUSProjAsync(pname, MachineName, Nothing)
        End Sub
        
        Public Overloads Sub chkFUSProjAsync(ByVal pname As String, ByVal MachineName As String, ByVal userState As Object)
            ' The callback for chkFUSProj is cached here on the first asynchronous call and reused
            ' afterwards.
            If (Me.chkFUSProjOperationCompleted Is Nothing) Then
                Me.chkFUSProjOperationCompleted = AddressOf Me.OnchkFUSProjOperationCompleted
            End If
            Me.InvokeAsync("chkFUSProj", New Object() {pname, MachineName}, Me.chkFUSProjOperationCompleted, userState)
        End Sub
        
        Private Sub OnchkFUSProjOperationCompleted(ByVal arg As Object)
            If (Not (Me.chkFUSProjCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent chkFUSProjCompleted(Me, New chkFUSProjCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends six strings in the order strLogin, pword, gname, pname, addto, MachineName and
        ''' returns an Integer. The login and password travel in the message body as ordinary
        ''' parameters; no code in this class puts them in headers or in the client's Credentials.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/addFUS", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function addFUS(ByVal strLogin As String, ByVal pword As String, ByVal gname As String, ByVal pname As String, ByVal addto As String, ByVal MachineName As String) As Integer
            Dim results() As Object = Me.Invoke("addFUS", New Object() {strLogin, pword, gname, pname, addto, MachineName})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub addFUSAsync(ByVal strLogin As String, ByVal pword As String, ByVal gname As String, ByVal pname As String, ByVal addto As String, ByVal MachineName As String)
            Me.addFUSAsync(strLogin, pword, gname, pname, addto, MachineName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes the same six values as the blocking call plus the state object. Only the six
        ''' values are serialized.
        ''' </summary>
        Public Overloads Sub addFUSAsync(ByVal strLogin As String, ByVal pword As String, ByVal gname As String, ByVal pname As String, ByVal addto As String, ByVal MachineName As String, ByVal userState As Object)
            If (Me.addFUSOperationCompleted Is Nothing) Then
                Me.addFUSOperationCompleted = AddressOf Me.OnaddFUSOperationCompleted
            End If
            ' The array must list all six values in the same order as the addFUS parameters for
            ' the service to receive each under its own name.
            Me.InvokeAsync("addFUS", New Object() {strLogin, pword, gname, pname, addto, MachineName}, Me.addFUSOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises addFUSCompleted with the Integer reply inside Results, or with Error set if the
        ''' call failed.
        ''' </summary>
        Private Sub OnaddFUSOperationCompleted(ByVal arg As Object)
            If (Not (Me.addFUSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent addFUSCompleted(Me, New addFUSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends strLogin, pword, msg and item and returns an Integer. The credentials come first,
        ''' as in addFUS, followed by the two values being logged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/addFactLog", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function addFactLog(ByVal strLogin As String, ByVal pword As String, ByVal msg As String, ByVal item As String) As Integer
            Dim results() As Object = Me.Invoke("addFactLog", New Object() {strLogin, pword, msg, item})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub addFactLogAsync(ByVal strLogin As String, ByVal pword As String, ByVal msg As String, ByVal item As String)
            Me.addFactLogAsync(strLogin, pword, msg, item, Nothing)
        End Sub
        
        ''' <summary>
        ''' The asynchronous form sends the same four values. Its reply, error or cancellation
        ''' reaches callers only through addFactLogCompleted.
        ''' </summary>
        Public Overloads Sub addFactLogAsync(ByVal strLogin As String, ByVal pword As String, ByVal msg As String, ByVal item As String, ByVal userState As Object)
            If (Me.addFactLogOperationCompleted Is Nothing) Then
                Me.addFactLogOperationCompleted = AddressOf Me.OnaddFactLogOperationCompleted
            End If
            Me.InvokeAsync("addFactLog", New Object() {strLogin, pword, msg, item}, Me.addFactLogOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Skips raising when no handler is attached, so an asynchronous addFactLog with no
        ''' subscriber completes without any visible outcome.
        ''' </summary>
        Private Sub OnaddFactLogOperationCompleted(ByVal arg As Object)
            If (Not (Me.addFactLogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent addFactLogCompleted(Me, New addFactLogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This and getOBDELIXUpgrade take the same three String parameters and differ only in the
        ''' operation name. The attribute and the Invoke string must change together.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/chkOBDELIXUpgrade", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function chkOBDELIXUpgrade(ByVal curUser As String, ByVal curVer As String, ByVal curType As String) As String
            ' The three values go out as curUser, curVer, curType. The String reply is returned as
            ' it arrives, so any meaning in it is left to the caller.
            Dim results() As Object = Me.Invoke("chkOBDELIXUpgrade", New Object() {curUser, curVer, curType})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub chkOBDELIXUpgradeAsync(ByVal curUser As String, ByVal curVer As String, ByVal curType As String)
            Me.chkOBDELIXUpgradeAsync(curUser, curVer, curType, Nothing)
        End Sub
        
        ''' <summary>
        ''' Mirrors the blocking call with the same operation name and the same argument order.
        ''' </summary>
        Public Overloads Sub chkOBDELIXUpgradeAsync(ByVal curUser As String, ByVal curVer As String, ByVal curType As String, ByVal userState As Object)
            If (Me.chkOBDELIXUpgradeOperationCompleted Is Nothing) Then
                Me.chkOBDELIXUpgradeOperationCompleted = AddressOf Me.OnchkOBDELIXUpgradeOperationCompleted
            End If
            Me.InvokeAsync("chkOBDELIXUpgrade", New Object() {curUser, curVer, curType}, Me.chkOBDELIXUpgradeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises chkOBDELIXUpgradeCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnchkOBDELIXUpgradeOperationCompleted(ByVal arg As Object)
            If (Not (Me.chkOBDELIXUpgradeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent chkOBDELIXUpgradeCompleted(Me, New chkOBDELIXUpgradeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the same three strings in the same order as chkOBDELIXUpgrade. Only the SOAPAction
        ''' and the operation element name differ, and the reply is again a plain String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getOBDELIXUpgrade", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getOBDELIXUpgrade(ByVal curUser As String, ByVal curVer As String, ByVal curType As String) As String
            Dim results() As Object = Me.Invoke("getOBDELIXUpgrade", New Object() {curUser, curVer, curType})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getOBDELIXUpgradeAsync(ByVal curUser As String, ByVal curVer As String, ByVal curType As String)
            Me.getOBDELIXUpgradeAsync(curUser, curVer, curType, Nothing)
        End Sub
        
        ''' <summary>
        ''' The cached callback for this operation is separate from the one for chkOBDELIXUpgrade,
        ''' so handlers of the two events never receive each other's replies.
        ''' </summary>
        Public Overloads Sub getOBDELIXUpgradeAsync(ByVal curUser As String, ByVal curVer As String, ByVal curType As String, ByVal userState As Object)
            If (Me.getOBDELIXUpgradeOperationCompleted Is Nothing) Then
                Me.getOBDELIXUpgradeOperationCompleted = AddressOf Me.OngetOBDELIXUpgradeOperationCompleted
            End If
            Me.InvokeAsync("getOBDELIXUpgrade", New Object() {curUser, curVer, curType}, Me.getOBDELIXUpgradeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the results on to getOBDELIXUpgradeCompletedEventArgs unchanged.
        ''' </summary>
        Private Sub OngetOBDELIXUpgradeOperationCompleted(ByVal arg As Object)
            If (Not (Me.getOBDELIXUpgradeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getOBDELIXUpgradeCompleted(Me, New getOBDELIXUpgradeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends userEmail, userName, userDomain and userMachine, and returns a DataSet. The
        ''' DataSet is rebuilt on the client from the schema and rows in the reply, so it holds only
        ''' the tables the service sends.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/chkInUser", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function chkInUser(ByVal userEmail As String, ByVal userName As String, ByVal userDomain As String, ByVal userMachine As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("chkInUser", New Object() {userEmail, userName, userDomain, userMachine})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub chkInUserAsync(ByVal userEmail As String, ByVal userName As String, ByVal userDomain As String, ByVal userMachine As String)
            Me.chkInUserAsync(userEmail, userName, userDomain, userMachine, Nothing)
        End Sub
        
        ''' <summary>
        ''' The four strings and the state object follow the same rules as the blocking call; only
        ''' the four strings are sent.
        ''' </summary>
        Public Overloads Sub chkInUserAsync(ByVal userEmail As String, ByVal userName As String, ByVal userDomain As String, ByVal userMachine As String, ByVal userState As Object)
            If (Me.chkInUserOperationCompleted Is Nothing) Then
                Me.chkInUserOperationCompleted = AddressOf Me.OnchkInUserOperationCompleted
            End If
            Me.InvokeAsync("chkInUser", New Object() {userEmail, userName, userDomain, userMachine}, Me.chkInUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Hands the DataSet reply, still inside Results, to chkInUserCompletedEventArgs.
        ''' </summary>
        Private Sub OnchkInUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.chkInUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent chkInUserCompleted(Me, New chkInUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same four strings in the same order as chkInUser and also returns a DataSet.
        ''' The two differ only in operation name, so a caller can switch between them without
        ''' changing its arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/chkInUser2", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function chkInUser2(ByVal userEmail As String, ByVal userName As String, ByVal userDomain As String, ByVal userMachine As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("chkInUser2", New Object() {userEmail, userName, userDomain, userMachine})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub chkInUser2Async(ByVal userEmail As String, ByVal userName As String, ByVal userDomain As String, ByVal userMachine As String)
            Me.chkInUser2Async(userEmail, userName, userDomain, userMachine, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches its own callback, separate from chkInUserAsync's, so the two operations raise
        ''' separate events.
        ''' </summary>
        Public Overloads Sub chkInUser2Async(ByVal userEmail As String, ByVal userName As String, ByVal userDomain As String, ByVal userMachine As String, ByVal userState As Object)
            If (Me.chkInUser2OperationCompleted Is Nothing) Then
                Me.chkInUser2OperationCompleted = AddressOf Me.OnchkInUser2OperationCompleted
            End If
            Me.InvokeAsync("chkInUser2", New Object() {userEmail, userName, userDomain, userMachine}, Me.chkInUser2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises chkInUser2Completed only when a handler is attached.
        ''' </summary>
        Private Sub OnchkInUser2OperationCompleted(ByVal arg As Object)
            If (Not (Me.chkInUser2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent chkInUser2Completed(Me, New chkInUser2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply is deserialized into cOBDELIXUser, so that type's public members must match the
        ''' elements of the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/chkUser", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function chkUser(ByVal userEmail As String, ByVal userFName As String, ByVal userLName As String, ByVal userPW As String) As cOBDELIXUser
            ' The password travels as the fourth parameter, userPW, after the e-mail, first name
            ' and last name.
            Dim results() As Object = Me.Invoke("chkUser", New Object() {userEmail, userFName, userLName, userPW})
            Return CType(results(0),cOBDELIXUser)
        End Function
        
        Public Overloads Sub chkUserAsync(ByVal userEmail As String, ByVal userFName As String, ByVal userLName As String, ByVal userPW As String)
            Me.chkUserAsync(userEmail, userFName, userLName, userPW, Nothing)
        End Sub
        
        ''' <summary>
        ''' The asynchronous form sends the same four values. Its handler receives a cOBDELIXUser
        ''' inside Results.
        ''' </summary>
        Public Overloads Sub chkUserAsync(ByVal userEmail As String, ByVal userFName As String, ByVal userLName As String, ByVal userPW As String, ByVal userState As Object)
            If (Me.chkUserOperationCompleted Is Nothing) Then
                Me.chkUserOperationCompleted = AddressOf Me.OnchkUserOperationCompleted
            End If
            Me.InvokeAsync("chkUser", New Object() {userEmail, userFName, userLName, userPW}, Me.chkUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises chkUserCompleted with the reply, error, cancellation flag and state as received.
        ''' </summary>
        Private Sub OnchkUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.chkUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent chkUserCompleted(Me, New chkUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This takes only the e-mail and password and returns the same cOBDELIXUser type as chkUser.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/chkLogin", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function chkLogin(ByVal userEmail As String, ByVal userPW As String) As cOBDELIXUser
            ' Sends userEmail, then userPW, in that order; swapping them in the array would send
            ' each value under the other's name.
            Dim results() As Object = Me.Invoke("chkLogin", New Object() {userEmail, userPW})
            Return CType(results(0),cOBDELIXUser)
        End Function
        
        Public Overloads Sub chkLoginAsync(ByVal userEmail As String, ByVal userPW As String)
            Me.chkLoginAsync(userEmail, userPW, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same two values as the blocking call; the cOBDELIXUser reply arrives through
        ''' chkLoginCompleted.
        ''' </summary>
        Public Overloads Sub chkLoginAsync(ByVal userEmail As String, ByVal userPW As String, ByVal userState As Object)
            If (Me.chkLoginOperationCompleted Is Nothing) Then
                Me.chkLoginOperationCompleted = AddressOf Me.OnchkLoginOperationCompleted
            End If
            Me.InvokeAsync("chkLogin", New Object() {userEmail, userPW}, Me.chkLoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises chkLoginCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnchkLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.chkLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent chkLoginCompleted(Me, New chkLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Eleven strings go out in parameter order, and the reply is deserialized into cReturn.
        ''' Values such as tdate and expires are sent as text, so their format is whatever the
        ''' caller passes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/sendOBDELIXEmail", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function sendOBDELIXEmail(ByVal strLogin As String, ByVal strInputPW As String, ByVal addTo As String, ByVal addFrom As String, ByVal Subject As String, ByVal Body As String, ByVal pw As String, ByVal calls As String, ByVal mrkt As String, ByVal tdate As String, ByVal expires As String) As cReturn
            Dim results() As Object = Me.Invoke("sendOBDELIXEmail", New Object() {strLogin, strInputPW, addTo, addFrom, Subject, Body, pw, calls, mrkt, tdate, expires})
            Return CType(results(0),cReturn)
        End Function
        
        Public Overloads Sub sendOBDELIXEmailAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal addTo As String, ByVal addFrom As String, ByVal Subject As String, ByVal Body As String, ByVal pw As String, ByVal calls As String, ByVal mrkt As String, ByVal tdate As String, ByVal expires As String)
            Me.sendOBDELIXEmailAsync(strLogin, strInputPW, addTo, addFrom, Subject, Body, pw, calls, mrkt, tdate, expires, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes the eleven values of the blocking call plus the state object, which is not sent.
        ''' </summary>
        Public Overloads Sub sendOBDELIXEmailAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal addTo As String, ByVal addFrom As String, ByVal Subject As String, ByVal Body As String, ByVal pw As String, ByVal calls As String, ByVal mrkt As String, ByVal tdate As String, ByVal expires As String, ByVal userState As Object)
            If (Me.sendOBDELIXEmailOperationCompleted Is Nothing) Then
                Me.sendOBDELIXEmailOperationCompleted = AddressOf Me.OnsendOBDELIXEmailOperationCompleted
            End If
            ' The argument array must list the eleven values in the same order as the parameters
            ' of sendOBDELIXEmail.
            Me.InvokeAsync("sendOBDELIXEmail", New Object() {strLogin, strInputPW, addTo, addFrom, Subject, Body, pw, calls, mrkt, tdate, expires}, Me.sendOBDELIXEmailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises sendOBDELIXEmailCompleted with the cReturn reply inside Results, or with Error
        ''' set.
        ''' </summary>
        Private Sub OnsendOBDELIXEmailOperationCompleted(ByVal arg As Object)
            If (Not (Me.sendOBDELIXEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent sendOBDELIXEmailCompleted(Me, New sendOBDELIXEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first of the operations that take only strLogin and strInputPW and return a DataSet.
        ''' getDistMkts, getClients, getContacts, getOBDELIXStats and getOBDELIXStatsMini have the
        ''' same shape and differ only in operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getMarkets", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getMarkets(ByVal strLogin As String, ByVal strInputPW As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("getMarkets", New Object() {strLogin, strInputPW})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub getMarketsAsync(ByVal strLogin As String, ByVal strInputPW As String)
            Me.getMarketsAsync(strLogin, strInputPW, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the same two credentials. The DataSet reaches handlers through
        ''' getMarketsCompleted.
        ''' </summary>
        Public Overloads Sub getMarketsAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal userState As Object)
            If (Me.getMarketsOperationCompleted Is Nothing) Then
                Me.getMarketsOperationCompleted = AddressOf Me.OngetMarketsOperationCompleted
            End If
            Me.InvokeAsync("getMarkets", New Object() {strLogin, strInputPW}, Me.getMarketsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises getMarketsCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OngetMarketsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getMarketsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getMarketsCompleted(Me, New getMarketsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as getMarkets, returning a DataSet for the getDistMkts operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getDistMkts", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getDistMkts(ByVal strLogin As String, ByVal strInputPW As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("getDistMkts", New Object() {strLogin, strInputPW})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub getDistMktsAsync(ByVal strLogin As String, ByVal strInputPW As String)
            Me.getDistMktsAsync(strLogin, strInputPW, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches a callback separate from getMarketsAsync's, so the two events stay distinct.
        ''' </summary>
        Public Overloads Sub getDistMktsAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal userState As Object)
            If (Me.getDistMktsOperationCompleted Is Nothing) Then
                Me.getDistMktsOperationCompleted = AddressOf Me.OngetDistMktsOperationCompleted
            End If
            Me.InvokeAsync("getDistMkts", New Object() {strLogin, strInputPW}, Me.getDistMktsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetDistMktsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getDistMktsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getDistMktsCompleted(Me, New getDistMktsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the two credentials and returns the getClients DataSet. getClient fetches a single
        ''' entry by cid instead.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getClients", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getClients(ByVal strLogin As String, ByVal strInputPW As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("getClients", New Object() {strLogin, strInputPW})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub getClientsAsync(ByVal strLogin As String, ByVal strInputPW As String)
            Me.getClientsAsync(strLogin, strInputPW, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of getClients with the same two values.
        ''' </summary>
        Public Overloads Sub getClientsAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal userState As Object)
            If (Me.getClientsOperationCompleted Is Nothing) Then
                Me.getClientsOperationCompleted = AddressOf Me.OngetClientsOperationCompleted
            End If
            Me.InvokeAsync("getClients", New Object() {strLogin, strInputPW}, Me.getClientsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetClientsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getClientsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getClientsCompleted(Me, New getClientsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the two credentials and returns a DataSet of contacts. getContact adds an Integer
        ''' key to select one.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getContacts", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getContacts(ByVal strLogin As String, ByVal strInputPW As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("getContacts", New Object() {strLogin, strInputPW})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub getContactsAsync(ByVal strLogin As String, ByVal strInputPW As String)
            Me.getContactsAsync(strLogin, strInputPW, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of getContacts; its callback is cached on first use.
        ''' </summary>
        Public Overloads Sub getContactsAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal userState As Object)
            If (Me.getContactsOperationCompleted Is Nothing) Then
                Me.getContactsOperationCompleted = AddressOf Me.OngetContactsOperationCompleted
            End If
            Me.InvokeAsync("getContacts", New Object() {strLogin, strInputPW}, Me.getContactsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetContactsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getContactsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getContactsCompleted(Me, New getContactsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds an Integer uid after the credentials. It is serialized as a typed number, so for
        ''' example a uid of 42 reaches the service as the element text 42, with no padding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getContact", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getContact(ByVal strLogin As String, ByVal strInputPW As String, ByVal uid As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("getContact", New Object() {strLogin, strInputPW, uid})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub getContactAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal uid As Integer)
            Me.getContactAsync(strLogin, strInputPW, uid, Nothing)
        End Sub
        
        ''' <summary>
        ''' Carries uid as a boxed Integer in the argument array, in third place, matching the
        ''' blocking call.
        ''' </summary>
        Public Overloads Sub getContactAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal uid As Integer, ByVal userState As Object)
            If (Me.getContactOperationCompleted Is Nothing) Then
                Me.getContactOperationCompleted = AddressOf Me.OngetContactOperationCompleted
            End If
            Me.InvokeAsync("getContact", New Object() {strLogin, strInputPW, uid}, Me.getContactOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises getContactCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OngetContactOperationCompleted(ByVal arg As Object)
            If (Not (Me.getContactCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getContactCompleted(Me, New getContactCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same layout as getContact, with cid in place of uid as the third, Integer parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getClient", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getClient(ByVal strLogin As String, ByVal strInputPW As String, ByVal cid As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("getClient", New Object() {strLogin, strInputPW, cid})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub getClientAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal cid As Integer)
            Me.getClientAsync(strLogin, strInputPW, cid, Nothing)
        End Sub
        
        ''' <summary>
        ''' The asynchronous form sends credentials then cid in the same order.
        ''' </summary>
        Public Overloads Sub getClientAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal cid As Integer, ByVal userState As Object)
            If (Me.getClientOperationCompleted Is Nothing) Then
                Me.getClientOperationCompleted = AddressOf Me.OngetClientOperationCompleted
            End If
            Me.InvokeAsync("getClient", New Object() {strLogin, strInputPW, cid}, Me.getClientOperationCompleted, userState)
        End Sub
        
        Private Sub OngetClientOperationCompleted(ByVal arg As Object)
            If (Not (Me.getClientCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getClientCompleted(Me, New getClientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends five strings: the credentials, then strContact, strFindText and strDate. strDate
        ''' is passed as text, so its format is set entirely by the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getComments", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getComments(ByVal strLogin As String, ByVal strInputPW As String, ByVal strContact As String, ByVal strFindText As String, ByVal strDate As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("getComments", New Object() {strLogin, strInputPW, strContact, strFindText, strDate})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub getCommentsAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal strContact As String, ByVal strFindText As String, ByVal strDate As String)
            Me.getCommentsAsync(strLogin, strInputPW, strContact, strFindText, strDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' All five strings go out in the same order as the blocking call.
        ''' </summary>
        Public Overloads Sub getCommentsAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal strContact As String, ByVal strFindText As String, ByVal strDate As String, ByVal userState As Object)
            If (Me.getCommentsOperationCompleted Is Nothing) Then
                Me.getCommentsOperationCompleted = AddressOf Me.OngetCommentsOperationCompleted
            End If
            Me.InvokeAsync("getComments", New Object() {strLogin, strInputPW, strContact, strFindText, strDate}, Me.getCommentsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCommentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCommentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCommentsCompleted(Me, New getCommentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike most operations here, it carries no login or password. It sends comid and UID as
        ''' Integers and the comment text, and returns cReturn.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/saveComment", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function saveComment(ByVal comid As Integer, ByVal UID As Integer, ByVal comment As String) As cReturn
            Dim results() As Object = Me.Invoke("saveComment", New Object() {comid, UID, comment})
            Return CType(results(0),cReturn)
        End Function
        
        Public Overloads Sub saveCommentAsync(ByVal comid As Integer, ByVal UID As Integer, ByVal comment As String)
            Me.saveCommentAsync(comid, UID, comment, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the two Integers and the text in the same order as the blocking call.
        ''' </summary>
        Public Overloads Sub saveCommentAsync(ByVal comid As Integer, ByVal UID As Integer, ByVal comment As String, ByVal userState As Object)
            If (Me.saveCommentOperationCompleted Is Nothing) Then
                Me.saveCommentOperationCompleted = AddressOf Me.OnsaveCommentOperationCompleted
            End If
            Me.InvokeAsync("saveComment", New Object() {comid, UID, comment}, Me.saveCommentOperationCompleted, userState)
        End Sub
        
        Private Sub OnsaveCommentOperationCompleted(ByVal arg As Object)
            If (Not (Me.saveCommentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent saveCommentCompleted(Me, New saveCommentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The application version is passed as a String. The reply is deserialized into cUser, not
        ''' cOBDELIXUser.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/logUser", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function logUser(ByVal strLogin As String, ByVal strInputPW As String, ByVal appVersionNumber As String) As cUser
            ' Sends the credentials and the version string in that order.
            Dim results() As Object = Me.Invoke("logUser", New Object() {strLogin, strInputPW, appVersionNumber})
            Return CType(results(0),cUser)
        End Function
        
        Public Overloads Sub logUserAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal appVersionNumber As String)
            Me.logUserAsync(strLogin, strInputPW, appVersionNumber, Nothing)
        End Sub
        
        ''' <summary>
        ''' The asynchronous form passes the same three values, and the cUser reply arrives through
        ''' logUserCompleted.
        ''' </summary>
        Public Overloads Sub logUserAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal appVersionNumber As String, ByVal userState As Object)
            If (Me.logUserOperationCompleted Is Nothing) Then
                Me.logUserOperationCompleted = AddressOf Me.OnlogUserOperationCompleted
            End If
            Me.InvokeAsync("logUser", New Object() {strLogin, strInputPW, appVersionNumber}, Me.logUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnlogUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.logUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent logUserCompleted(Me, New logUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extends logUser's three parameters with appName and machinename, keeping the first three
        ''' in the same order, and returns the same cUser type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/logUser2", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function logUser2(ByVal strLogin As String, ByVal strInputPW As String, ByVal appVersionNumber As String, ByVal appName As String, ByVal machinename As String) As cUser
            Dim results() As Object = Me.Invoke("logUser2", New Object() {strLogin, strInputPW, appVersionNumber, appName, machinename})
            Return CType(results(0),cUser)
        End Function
        
        Public Overloads Sub logUser2Async(ByVal strLogin As String, ByVal strInputPW As String, ByVal appVersionNumber As String, ByVal appName As String, ByVal machinename As String)
            Me.logUser2Async(strLogin, strInputPW, appVersionNumber, appName, machinename, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends all five values in the same order as the blocking call.
        ''' </summary>
        Public Overloads Sub logUser2Async(ByVal strLogin As String, ByVal strInputPW As String, ByVal appVersionNumber As String, ByVal appName As String, ByVal machinename As String, ByVal userState As Object)
            If (Me.logUser2OperationCompleted Is Nothing) Then
                Me.logUser2OperationCompleted = AddressOf Me.OnlogUser2OperationCompleted
            End If
            Me.InvokeAsync("logUser2", New Object() {strLogin, strInputPW, appVersionNumber, appName, machinename}, Me.logUser2OperationCompleted, userState)
        End Sub
        
        Private Sub OnlogUser2OperationCompleted(ByVal arg As Object)
            If (Not (Me.logUser2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent logUser2Completed(Me, New logUser2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply is deserialized into cReturn, the same type used by sendOBDELIXEmail, saveComment,
        ''' getCurTime and chkBulldog.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/projChkIn", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function projChkIn(ByVal projName As String, ByVal email As String, ByVal userMachine As String) As cReturn
            ' The three strings go out as projName, email, userMachine, the same order of values
            ' as chkFACT.
            Dim results() As Object = Me.Invoke("projChkIn", New Object() {projName, email, userMachine})
            Return CType(results(0),cReturn)
        End Function
        
        Public Overloads Sub projChkInAsync(ByVal projName As String, ByVal email As String, ByVal userMachine As String)
            Me.projChkInAsync(projName, email, userMachine, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of projChkIn; the cReturn reply arrives through projChkInCompleted.
        ''' </summary>
        Public Overloads Sub projChkInAsync(ByVal projName As String, ByVal email As String, ByVal userMachine As String, ByVal userState As Object)
            If (Me.projChkInOperationCompleted Is Nothing) Then
                Me.projChkInOperationCompleted = AddressOf Me.OnprojChkInOperationCompleted
            End If
            Me.InvokeAsync("projChkIn", New Object() {projName, email, userMachine}, Me.projChkInOperationCompleted, userState)
        End Sub
        
        Private Sub OnprojChkInOperationCompleted(ByVal arg As Object)
            If (Not (Me.projChkInCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent projChkInCompleted(Me, New projChkInCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the credentials, like getMarkets, but returns cReturn rather than a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getCurTime", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCurTime(ByVal strLogin As String, ByVal strInputPW As String) As cReturn
            Dim results() As Object = Me.Invoke("getCurTime", New Object() {strLogin, strInputPW})
            Return CType(results(0),cReturn)
        End Function
        
        Public Overloads Sub getCurTimeAsync(ByVal strLogin As String, ByVal strInputPW As String)
            Me.getCurTimeAsync(strLogin, strInputPW, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the two credentials; the reply arrives through getCurTimeCompleted.
        ''' </summary>
        Public Overloads Sub getCurTimeAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal userState As Object)
            If (Me.getCurTimeOperationCompleted Is Nothing) Then
                Me.getCurTimeOperationCompleted = AddressOf Me.OngetCurTimeOperationCompleted
            End If
            Me.InvokeAsync("getCurTime", New Object() {strLogin, strInputPW}, Me.getCurTimeOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCurTimeOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCurTimeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCurTimeCompleted(Me, New getCurTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same two-value request and cReturn reply as getCurTime, under a different operation
        ''' name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/chkBulldog", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function chkBulldog(ByVal strLogin As String, ByVal strInputPW As String) As cReturn
            Dim results() As Object = Me.Invoke("chkBulldog", New Object() {strLogin, strInputPW})
            Return CType(results(0),cReturn)
        End Function
        
        Public Overloads Sub chkBulldogAsync(ByVal strLogin As String, ByVal strInputPW As String)
            Me.chkBulldogAsync(strLogin, strInputPW, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches a callback separate from getCurTimeAsync's, so the two events stay distinct even
        ''' though their replies share a type.
        ''' </summary>
        Public Overloads Sub chkBulldogAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal userState As Object)
            If (Me.chkBulldogOperationCompleted Is Nothing) Then
                Me.chkBulldogOperationCompleted = AddressOf Me.OnchkBulldogOperationCompleted
            End If
            Me.InvokeAsync("chkBulldog", New Object() {strLogin, strInputPW}, Me.chkBulldogOperationCompleted, userState)
        End Sub
        
        Private Sub OnchkBulldogOperationCompleted(ByVal arg As Object)
            If (Not (Me.chkBulldogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent chkBulldogCompleted(Me, New chkBulldogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' After the credentials it sends mm and yy as strings, not numbers. Leading zeros and
        ''' digit counts therefore reach the service exactly as the caller formats them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getUsersADXbyDates", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getUsersADXbyDates(ByVal strLogin As String, ByVal strInputPW As String, ByVal mm As String, ByVal yy As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("getUsersADXbyDates", New Object() {strLogin, strInputPW, mm, yy})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub getUsersADXbyDatesAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal mm As String, ByVal yy As String)
            Me.getUsersADXbyDatesAsync(strLogin, strInputPW, mm, yy, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the four strings in the same order as the blocking call.
        ''' </summary>
        Public Overloads Sub getUsersADXbyDatesAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal mm As String, ByVal yy As String, ByVal userState As Object)
            If (Me.getUsersADXbyDatesOperationCompleted Is Nothing) Then
                Me.getUsersADXbyDatesOperationCompleted = AddressOf Me.OngetUsersADXbyDatesOperationCompleted
            End If
            Me.InvokeAsync("getUsersADXbyDates", New Object() {strLogin, strInputPW, mm, yy}, Me.getUsersADXbyDatesOperationCompleted, userState)
        End Sub
        
        Private Sub OngetUsersADXbyDatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.getUsersADXbyDatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getUsersADXbyDatesCompleted(Me, New getUsersADXbyDatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter order is curUser, app, curVer. This differs from chkOBDELIXUpgrade, where the
        ''' version comes second, so calls cannot be switched between the two by name alone.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/chkOBDELIXAppUpgrade", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function chkOBDELIXAppUpgrade(ByVal curUser As String, ByVal app As String, ByVal curVer As String) As String
            ' The reply is a String, as in the other two upgrade operations.
            Dim results() As Object = Me.Invoke("chkOBDELIXAppUpgrade", New Object() {curUser, app, curVer})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub chkOBDELIXAppUpgradeAsync(ByVal curUser As String, ByVal app As String, ByVal curVer As String)
            Me.chkOBDELIXAppUpgradeAsync(curUser, app, curVer, Nothing)
        End Sub
        
        ''' <summary>
        ''' The asynchronous form keeps the order curUser, app, curVer.
        ''' </summary>
        Public Overloads Sub chkOBDELIXAppUpgradeAsync(ByVal curUser As String, ByVal app As String, ByVal curVer As String, ByVal userState As Object)
            If (Me.chkOBDELIXAppUpgradeOperationCompleted Is Nothing) Then
                Me.chkOBDELIXAppUpgradeOperationCompleted = AddressOf Me.OnchkOBDELIXAppUpgradeOperationCompleted
            End If
            Me.InvokeAsync("chkOBDELIXAppUpgrade", New Object() {curUser, app, curVer}, Me.chkOBDELIXAppUpgradeOperationCompleted, userState)
        End Sub
        
        Private Sub OnchkOBDELIXAppUpgradeOperationCompleted(ByVal arg As Object)
            If (Not (Me.chkOBDELIXAppUpgradeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent chkOBDELIXAppUpgradeCompleted(Me, New chkOBDELIXAppUpgradeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This and getOBDELIXStatsMini share a signature and differ only in the operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getOBDELIXStats", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getOBDELIXStats(ByVal strLogin As String, ByVal strInputPW As String) As System.Data.DataSet
            ' Sends the two credentials and returns the DataSet unchanged.
            Dim results() As Object = Me.Invoke("getOBDELIXStats", New Object() {strLogin, strInputPW})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub getOBDELIXStatsAsync(ByVal strLogin As String, ByVal strInputPW As String)
            Me.getOBDELIXStatsAsync(strLogin, strInputPW, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of getOBDELIXStats, with its own cached callback.
        ''' </summary>
        Public Overloads Sub getOBDELIXStatsAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal userState As Object)
            If (Me.getOBDELIXStatsOperationCompleted Is Nothing) Then
                Me.getOBDELIXStatsOperationCompleted = AddressOf Me.OngetOBDELIXStatsOperationCompleted
            End If
            Me.InvokeAsync("getOBDELIXStats", New Object() {strLogin, strInputPW}, Me.getOBDELIXStatsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetOBDELIXStatsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getOBDELIXStatsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getOBDELIXStatsCompleted(Me, New getOBDELIXStatsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This returns a DataSet, like getOBDELIXStats.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getOBDELIXStatsMini", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getOBDELIXStatsMini(ByVal strLogin As String, ByVal strInputPW As String) As System.Data.DataSet
            ' Sends the same two credentials as getOBDELIXStats under its own operation name.
            Dim results() As Object = Me.Invoke("getOBDELIXStatsMini", New Object() {strLogin, strInputPW})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub getOBDELIXStatsMiniAsync(ByVal strLogin As String, ByVal strInputPW As String)
            Me.getOBDELIXStatsMiniAsync(strLogin, strInputPW, Nothing)
        End Sub
        
        ''' <summary>
        ''' The cached callback here is separate from getOBDELIXStatsAsync's, so each event gets
        ''' only its own operation's reply.
        ''' </summary>
        Public Overloads Sub getOBDELIXStatsMiniAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal userState As Object)
            If (Me.getOBDELIXStatsMiniOperationCompleted Is Nothing) Then
                Me.getOBDELIXStatsMiniOperationCompleted = AddressOf Me.OngetOBDELIXStatsMiniOperationCompleted
            End If
            Me.InvokeAsync("getOBDELIXStatsMini", New Object() {strLogin, strInputPW}, Me.getOBDELIXStatsMiniOperationCompleted, userState)
        End Sub
        
        Private Sub OngetOBDELIXStatsMiniOperationCompleted(ByVal arg As Object)
            If (Not (Me.getOBDELIXStatsMiniCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getOBDELIXStatsMiniCompleted(Me, New getOBDELIXStatsMiniCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the credentials and returns a String rather than a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getLastMinHits", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getLastMinHits(ByVal strLogin As String, ByVal strInputPW As String) As String
            Dim results() As Object = Me.Invoke("getLastMinHits", New Object() {strLogin, strInputPW})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getLastMinHitsAsync(ByVal strLogin As String, ByVal strInputPW As String)
            Me.getLastMinHitsAsync(strLogin, strInputPW, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of getLastMinHits; the String reply arrives through
        ''' getLastMinHitsCompleted.
        ''' </summary>
        Public Overloads Sub getLastMinHitsAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal userState As Object)
            If (Me.getLastMinHitsOperationCompleted Is Nothing) Then
                Me.getLastMinHitsOperationCompleted = AddressOf Me.OngetLastMinHitsOperationCompleted
            End If
            Me.InvokeAsync("getLastMinHits", New Object() {strLogin, strInputPW}, Me.getLastMinHitsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetLastMinHitsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getLastMinHitsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getLastMinHitsCompleted(Me, New getLastMinHitsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the credentials followed by a useremail value, and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getSendHist", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getSendHist(ByVal strLogin As String, ByVal strInputPW As String, ByVal useremail As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("getSendHist", New Object() {strLogin, strInputPW, useremail})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub getSendHistAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal useremail As String)
            Me.getSendHistAsync(strLogin, strInputPW, useremail, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the three strings in the same order as the blocking call.
        ''' </summary>
        Public Overloads Sub getSendHistAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal useremail As String, ByVal userState As Object)
            If (Me.getSendHistOperationCompleted Is Nothing) Then
                Me.getSendHistOperationCompleted = AddressOf Me.OngetSendHistOperationCompleted
            End If
            Me.InvokeAsync("getSendHist", New Object() {strLogin, strInputPW, useremail}, Me.getSendHistOperationCompleted, userState)
        End Sub
        
        Private Sub OngetSendHistOperationCompleted(ByVal arg As Object)
            If (Not (Me.getSendHistCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getSendHistCompleted(Me, New getSendHistCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' fileids is a single String, so several ids have to be combined into one value by the
        ''' caller. The String reply is returned unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/dropSendFiles", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dropSendFiles(ByVal strLogin As String, ByVal strInputPW As String, ByVal fileids As String) As String
            Dim results() As Object = Me.Invoke("dropSendFiles", New Object() {strLogin, strInputPW, fileids})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub dropSendFilesAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal fileids As String)
            Me.dropSendFilesAsync(strLogin, strInputPW, fileids, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of dropSendFiles, with the same three values.
        ''' </summary>
        Public Overloads Sub dropSendFilesAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal fileids As String, ByVal userState As Object)
            If (Me.dropSendFilesOperationCompleted Is Nothing) Then
                Me.dropSendFilesOperationCompleted = AddressOf Me.OndropSendFilesOperationCompleted
            End If
            Me.InvokeAsync("dropSendFiles", New Object() {strLogin, strInputPW, fileids}, Me.dropSendFilesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises dropSendFilesCompleted only when a handler is attached, like every other
        ''' completion handler in this class.
        ''' </summary>
        Private Sub OndropSendFilesOperationCompleted(ByVal arg As Object)
            If (Not (Me.dropSendFilesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent dropSendFilesCompleted(Me, New dropSendFilesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base method and passes the state straight to it. The base class cancels the
        ''' pending call that was started with that state, and that operation's completion then
        ''' reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an endpoint counts as local. The host must be localhost, compared
        ''' without regard to case, and the port must be 1024 or above. Example: localhost on port
        ''' 8080 gives True; localhost with no port uses the HTTP default of 80 and gives False;
        ''' another host on port 8080 gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing URL is treated as not local, so no Uri is built from it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw a
            ' UriFormatException, which passes up through the Url setter or the constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both tests must pass. A loopback IP address written in place of the word localhost
            ' fails the host comparison and counts as not local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
