' Wraps a SOAP web service in a client proxy: each remote operation has a blocking method that
' sends its arguments through Invoke and casts the first reply value, plus two Async overloads
' that start the same call through InvokeAsync and later raise a matching Completed event. The
' async path runs in a fixed order. The overload lazily stores a SendOrPostCallback in that
' operation's field, the base class calls it when the reply or failure arrives, and a private
' On...OperationCompleted handler wraps the outcome in event args and raises the event. The
' constructor takes the endpoint from application settings. The shadowed Url and
' UseDefaultCredentials properties share the useDefaultCredentialsSetExplicitly flag, so default
' credentials switched on for a localhost endpoint are switched off again when the URL moves to
' another host, unless the caller set them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ADXws
    
    ''' <summary>
    ''' WebServiceBindingAttribute names the SOAP binding that every operation below belongs to;
    ''' each method's own SoapDocumentMethodAttribute supplies its action and request and response
    ''' namespaces. DebuggerStepThroughAttribute makes the debugger step over these members rather
    ''' than into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="adxchgSoap", [Namespace]:="http://tempuri.org/OBDELIX/adxchg")>  _
    Public Class adxchg
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these SendOrPostCallback fields belongs to exactly one operation. It stays
        ''' Nothing until that operation's first async call creates it, and later calls reuse the
        ''' same delegate.
        ''' </summary>
        Private chkInOperationCompleted As System.Threading.SendOrPostCallback
        
        Private chkInUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private chkUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private chkLoginOperationCompleted As System.Threading.SendOrPostCallback
        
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
        
        Private projChkInOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether UseDefaultCredentials was chosen on purpose. It stays False only when
        ''' the constructor turned credentials on itself for a localhost URL. The Url setter reads
        ''' it to decide whether it may undo that choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowed setter. At this point the base URL has
            ' not been set and the flag is still False, so IsLocalFileSystemWebService sees a null
            ' URL, returns false, and the setter leaves the credentials alone.
            Me.Url = My.MySettings.Default.WSLogin_ADXws_adxchg
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed property, which also sets the flag to True. The
                ' next line must come after it to put the flag back to False; in the other order
                ' the Url setter would treat the credentials as caller-chosen and never reset
                ' them.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local starting URL the flag is set to True. That makes the first
                ' condition in the Url setter irrelevant, so later URL changes never touch the
                ' credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property instead of overriding it. Code that holds this proxy
        ''' through a SoapHttpClientProtocol or WebClientProtocol reference sets the base Url
        ''' directly and skips the credential check below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly so the shadowed setter is not run.
                    ' The flag therefore stays False, and a later move back and away again still
                    ' follows the same rule.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The assignment is the last step. IsLocalFileSystemWebService(MyBase.Url) above
                ' has to see the previous address, not the new one.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is shadowed for the same reason as Url: only writes made through this type reach
        ''' the setter that marks the value as the caller's choice.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Once this is True, the Url setter never changes UseDefaultCredentials again for
                ' this instance. That holds even if the caller sets the same value the constructor
                ' chose.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event chkInCompleted As chkInCompletedEventHandler
        
        '''<remarks/>
        Public Event chkInUserCompleted As chkInUserCompletedEventHandler
        
        '''<remarks/>
        Public Event chkUserCompleted As chkUserCompletedEventHandler
        
        '''<remarks/>
        Public Event chkLoginCompleted As chkLoginCompletedEventHandler
        
        '''<remarks/>
        Public Event sendOBDELIXEmailCompleted As sendOBDELIXEmailCompletedEventHandler
        
        '''<remarks/>
        Public Event getMarketsCompleted As getMarketsCompletedEventHandler
        
        '''<remarks/>
        Public Event getDistMktsCompleted As getDistMktsCompletedEventHandler
        
        '''<remarks/>
        Public Event getClientsCompleted As getClientsCompletedEventHandler
        
        '''<remarks/>
        Public Event getContactsCompleted As getContactsCompletedEventHandler
        
        '''<remarks/>
        Public Event getContactCompleted As getContactCompletedEventHandler
        
        '''<remarks/>
        Public Event getClientCompleted As getClientCompletedEventHandler
        
        '''<remarks/>
        Public Event getCommentsCompleted As getCommentsCompletedEventHandler
        
        '''<remarks/>
        Public Event saveCommentCompleted As saveCommentCompletedEventHandler
        
        '''<remarks/>
        Public Event logUserCompleted As logUserCompletedEventHandler
        
        '''<remarks/>
        Public Event projChkInCompleted As projChkInCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/chkIn", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function chkIn(ByVal userName As String, ByVal userDomain As String, ByVal userMachine As String) As Integer
            ' Invoke finds this method by the name "chkIn", serializes the array against its
            ' parameters in order, and blocks until the reply arrives. A SOAP fault surfaces as a
            ' SoapException and a transport failure as a WebException, both thrown from this call.
            Dim results() As Object = Me.Invoke("chkIn", New Object() {userName, userDomain, userMachine})
            ' results(0) holds the operation's return value; the cast unboxes it to Integer.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub chkInAsync(ByVal userName As String, ByVal userDomain As String, ByVal userMachine As String)
            ' The short overload passes Nothing as userState. The completion event for such a call
            ' carries no state, and CancelAsync cannot single it out from other calls that also
            ' passed Nothing.
            Me.chkInAsync(userName, userDomain, userMachine, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub chkInAsync(ByVal userName As String, ByVal userDomain As String, ByVal userMachine As String, ByVal userState As Object)
            ' The delegate is created on first use and kept in the field. Every later chkIn async
            ' call passes the same instance.
            If (Me.chkInOperationCompleted Is Nothing) Then
                Me.chkInOperationCompleted = AddressOf Me.OnchkInOperationCompleted
            End If
            ' InvokeAsync returns without waiting. The array is built from the same parameters, in
            ' the same order, as in chkIn, because it is serialized against that method's
            ' signature. When the call finishes, the stored delegate runs through the
            ' synchronization context captured when the call started.
            Me.InvokeAsync("chkIn", New Object() {userName, userDomain, userMachine}, Me.chkInOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class calls this after every async chkIn, whether it succeeded, failed or was
        ''' cancelled.
        ''' </summary>
        Private Sub OnchkInOperationCompleted(ByVal arg As Object)
            ' chkInCompletedEvent is the hidden delegate field behind the chkInCompleted event.
            ' With no handler attached, the result, including any error, is dropped without
            ' notice.
            If (Not (Me.chkInCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged. A failed
                ' call is reported through the Error argument instead of being thrown, as it would
                ' be in chkIn.
                RaiseEvent chkInCompleted(Me, New chkInCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/chkInUser", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function chkInUser(ByVal userEmail As String, ByVal userName As String, ByVal userDomain As String, ByVal userMachine As String) As System.Data.DataSet
            ' The four strings are sent in this order under the operation name "chkInUser".
            ' Renaming the chkInUser method would break both this call and the async overload,
            ' which look it up by that name.
            Dim results() As Object = Me.Invoke("chkInUser", New Object() {userEmail, userName, userDomain, userMachine})
            ' The reply is cast to DataSet. A DataSet reply keeps its tables and schema, so
            ' callers must read the tables by the names the service returns.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub chkInUserAsync(ByVal userEmail As String, ByVal userName As String, ByVal userDomain As String, ByVal userMachine As String)
            ' Passes Nothing as userState, so completion events from this overload cannot be told
            ' apart by state.
            Me.chkInUserAsync(userEmail, userName, userDomain, userMachine, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub chkInUserAsync(ByVal userEmail As String, ByVal userName As String, ByVal userDomain As String, ByVal userMachine As String, ByVal userState As Object)
            ' Lazily creates and caches the chkInUser completion delegate, as chkInAsync does for
            ' its own field.
            If (Me.chkInUserOperationCompleted Is Nothing) Then
                Me.chkInUserOperationCompleted = AddressOf Me.OnchkInUserOperationCompleted
            End If
            ' The argument order here must match chkInUser's parameter list: email first, then
            ' name, domain and machine.
            Me.InvokeAsync("chkInUser", New Object() {userEmail, userName, userDomain, userMachine}, Me.chkInUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnchkInUserOperationCompleted(ByVal arg As Object)
            ' The event is raised only when a handler is attached; otherwise the DataSet or the
            ' error from the call is discarded.
            If (Not (Me.chkInUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent chkInUserCompleted(Me, New chkInUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/chkUser", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function chkUser(ByVal userEmail As String, ByVal userFName As String, ByVal userLName As String, ByVal userPW As String) As cOBDELIXUser
            ' chkUser sends email, first name, last name and password as four strings. The reply
            ' is deserialized into cOBDELIXUser, the same type chkLogin returns.
            Dim results() As Object = Me.Invoke("chkUser", New Object() {userEmail, userFName, userLName, userPW})
            Return CType(results(0),cOBDELIXUser)
        End Function
        
        '''<remarks/>
        Public Overloads Sub chkUserAsync(ByVal userEmail As String, ByVal userFName As String, ByVal userLName As String, ByVal userPW As String)
            ' Passes Nothing as userState, so completion events from this overload carry no caller
            ' state.
            Me.chkUserAsync(userEmail, userFName, userLName, userPW, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub chkUserAsync(ByVal userEmail As String, ByVal userFName As String, ByVal userLName As String, ByVal userPW As String, ByVal userState As Object)
            If (Me.chkUserOperationCompleted Is Nothing) Then
                Me.chkUserOperationCompleted = AddressOf Me.OnchkUserOperationCompleted
            End If
            ' The array order must match chkUser's parameters, because the serializer maps the
            ' values by position, not by name.
            Me.InvokeAsync("chkUser", New Object() {userEmail, userFName, userLName, userPW}, Me.chkUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnchkUserOperationCompleted(ByVal arg As Object)
            ' When no handler is attached to chkUserCompleted, the cOBDELIXUser result and any
            ' error are both ignored.
            If (Not (Me.chkUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent chkUserCompleted(Me, New chkUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/chkLogin", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function chkLogin(ByVal userEmail As String, ByVal userPW As String) As cOBDELIXUser
            ' Only email and password are sent. The reply is cast to cOBDELIXUser, so a null reply
            ' returns Nothing rather than throwing.
            Dim results() As Object = Me.Invoke("chkLogin", New Object() {userEmail, userPW})
            Return CType(results(0),cOBDELIXUser)
        End Function
        
        '''<remarks/>
        Public Overloads Sub chkLoginAsync(ByVal userEmail As String, ByVal userPW As String)
            ' Passes Nothing as userState, so this call cannot be singled out later by
            ' CancelAsync.
            Me.chkLoginAsync(userEmail, userPW, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub chkLoginAsync(ByVal userEmail As String, ByVal userPW As String, ByVal userState As Object)
            If (Me.chkLoginOperationCompleted Is Nothing) Then
                Me.chkLoginOperationCompleted = AddressOf Me.OnchkLoginOperationCompleted
            End If
            ' The two-element array mirrors chkLogin's parameters in order: email first, then
            ' password.
            Me.InvokeAsync("chkLogin", New Object() {userEmail, userPW}, Me.chkLoginOperationCompleted, userState)
        End Sub
        
        Private Sub OnchkLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.chkLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The chkLoginCompletedEventArgs is built from the base class's completion
                ' arguments without inspecting the reply.
                RaiseEvent chkLoginCompleted(Me, New chkLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/sendOBDELIXEmail", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function sendOBDELIXEmail(ByVal strLogin As String, ByVal strInputPW As String, ByVal addTo As String, ByVal addFrom As String, ByVal Subject As String, ByVal Body As String, ByVal pw As String, ByVal calls As String, ByVal mrkt As String, ByVal tdate As String, ByVal expires As String) As cReturn
            ' All eleven arguments are sent as strings in this exact order, including the ones
            ' named tdate and expires, so any date format is up to the caller and the service. The
            ' reply is cast to cReturn.
            Dim results() As Object = Me.Invoke("sendOBDELIXEmail", New Object() {strLogin, strInputPW, addTo, addFrom, Subject, Body, pw, calls, mrkt, tdate, expires})
            Return CType(results(0),cReturn)
        End Function
        
        '''<remarks/>
        Public Overloads Sub sendOBDELIXEmailAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal addTo As String, ByVal addFrom As String, ByVal Subject As String, ByVal Body As String, ByVal pw As String, ByVal calls As String, ByVal mrkt As String, ByVal tdate As String, ByVal expires As String)
            ' Forwards all eleven values unchanged and passes Nothing as userState.
            Me.sendOBDELIXEmailAsync(strLogin, strInputPW, addTo, addFrom, Subject, Body, pw, calls, mrkt, tdate, expires, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub sendOBDELIXEmailAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal addTo As String, ByVal addFrom As String, ByVal Subject As String, ByVal Body As String, ByVal pw As String, ByVal calls As String, ByVal mrkt As String, ByVal tdate As String, ByVal expires As String, ByVal userState As Object)
            ' The completion delegate for this operation is created once per proxy instance and
            ' reused by later calls.
            If (Me.sendOBDELIXEmailOperationCompleted Is Nothing) Then
                Me.sendOBDELIXEmailOperationCompleted = AddressOf Me.OnsendOBDELIXEmailOperationCompleted
            End If
            ' This argument array must match the one in sendOBDELIXEmail. The two are built
            ' separately, and a change to one has to be made in the other.
            Me.InvokeAsync("sendOBDELIXEmail", New Object() {strLogin, strInputPW, addTo, addFrom, Subject, Body, pw, calls, mrkt, tdate, expires}, Me.sendOBDELIXEmailOperationCompleted, userState)
        End Sub
        
        Private Sub OnsendOBDELIXEmailOperationCompleted(ByVal arg As Object)
            ' sendOBDELIXEmailCompletedEvent is the hidden backing field of the event. Nothing is
            ' raised when no handler is attached.
            If (Not (Me.sendOBDELIXEmailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent sendOBDELIXEmailCompleted(Me, New sendOBDELIXEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getMarkets", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getMarkets(ByVal strLogin As String, ByVal strInputPW As String) As System.Data.DataSet
            ' getMarkets, getDistMkts, getClients and getContacts each send only the login and
            ' password pair and return a DataSet. They differ only in the operation name passed to
            ' Invoke.
            Dim results() As Object = Me.Invoke("getMarkets", New Object() {strLogin, strInputPW})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getMarketsAsync(ByVal strLogin As String, ByVal strInputPW As String)
            ' Passes Nothing as userState.
            Me.getMarketsAsync(strLogin, strInputPW, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getMarketsAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal userState As Object)
            If (Me.getMarketsOperationCompleted Is Nothing) Then
                Me.getMarketsOperationCompleted = AddressOf Me.OngetMarketsOperationCompleted
            End If
            ' The operation name "getMarkets" selects both the SOAP action and the parameter
            ' metadata from the synchronous getMarkets method.
            Me.InvokeAsync("getMarkets", New Object() {strLogin, strInputPW}, Me.getMarketsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetMarketsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getMarketsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet reaches the handler through getMarketsCompletedEventArgs, together
                ' with any error and the cancel flag.
                RaiseEvent getMarketsCompleted(Me, New getMarketsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getDistMkts", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getDistMkts(ByVal strLogin As String, ByVal strInputPW As String) As System.Data.DataSet
            ' Same login pair as getMarkets, sent under the operation name "getDistMkts"; the
            ' reply is cast to DataSet.
            Dim results() As Object = Me.Invoke("getDistMkts", New Object() {strLogin, strInputPW})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getDistMktsAsync(ByVal strLogin As String, ByVal strInputPW As String)
            ' Passes Nothing as userState.
            Me.getDistMktsAsync(strLogin, strInputPW, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getDistMktsAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal userState As Object)
            If (Me.getDistMktsOperationCompleted Is Nothing) Then
                Me.getDistMktsOperationCompleted = AddressOf Me.OngetDistMktsOperationCompleted
            End If
            ' The array must keep the login first and the password second, as in getDistMkts.
            Me.InvokeAsync("getDistMkts", New Object() {strLogin, strInputPW}, Me.getDistMktsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetDistMktsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getDistMktsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors from the asynchronous getDistMkts call appear in invokeArgs.Error and are
                ' passed to the handler, not thrown.
                RaiseEvent getDistMktsCompleted(Me, New getDistMktsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getClients", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getClients(ByVal strLogin As String, ByVal strInputPW As String) As System.Data.DataSet
            ' Same login pair, sent under the operation name "getClients"; the reply is cast to
            ' DataSet.
            Dim results() As Object = Me.Invoke("getClients", New Object() {strLogin, strInputPW})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getClientsAsync(ByVal strLogin As String, ByVal strInputPW As String)
            ' Passes Nothing as userState.
            Me.getClientsAsync(strLogin, strInputPW, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getClientsAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal userState As Object)
            If (Me.getClientsOperationCompleted Is Nothing) Then
                Me.getClientsOperationCompleted = AddressOf Me.OngetClientsOperationCompleted
            End If
            ' The getClients completion delegate is passed here after the check above has made
            ' sure it exists.
            Me.InvokeAsync("getClients", New Object() {strLogin, strInputPW}, Me.getClientsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetClientsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getClientsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when something has subscribed to getClientsCompleted.
                RaiseEvent getClientsCompleted(Me, New getClientsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getContacts", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getContacts(ByVal strLogin As String, ByVal strInputPW As String) As System.Data.DataSet
            ' Same login pair, sent under the operation name "getContacts"; the reply is cast to
            ' DataSet.
            Dim results() As Object = Me.Invoke("getContacts", New Object() {strLogin, strInputPW})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getContactsAsync(ByVal strLogin As String, ByVal strInputPW As String)
            ' Passes Nothing as userState.
            Me.getContactsAsync(strLogin, strInputPW, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getContactsAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal userState As Object)
            If (Me.getContactsOperationCompleted Is Nothing) Then
                Me.getContactsOperationCompleted = AddressOf Me.OngetContactsOperationCompleted
            End If
            ' Array order: login, then password, matching getContacts.
            Me.InvokeAsync("getContacts", New Object() {strLogin, strInputPW}, Me.getContactsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetContactsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getContactsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler receives the contacts DataSet through getContactsCompletedEventArgs.
                RaiseEvent getContactsCompleted(Me, New getContactsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getContact", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getContact(ByVal strLogin As String, ByVal strInputPW As String, ByVal uid As Integer) As System.Data.DataSet
            ' uid is boxed into the Object array and serialized as an integer after the login
            ' pair. The reply is again a DataSet.
            Dim results() As Object = Me.Invoke("getContact", New Object() {strLogin, strInputPW, uid})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getContactAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal uid As Integer)
            ' Passes Nothing as userState.
            Me.getContactAsync(strLogin, strInputPW, uid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getContactAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal uid As Integer, ByVal userState As Object)
            If (Me.getContactOperationCompleted Is Nothing) Then
                Me.getContactOperationCompleted = AddressOf Me.OngetContactOperationCompleted
            End If
            ' The array order must match getContact: login, password, uid.
            Me.InvokeAsync("getContact", New Object() {strLogin, strInputPW, uid}, Me.getContactOperationCompleted, userState)
        End Sub
        
        Private Sub OngetContactOperationCompleted(ByVal arg As Object)
            If (Not (Me.getContactCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a getContactCompleted handler is attached.
                RaiseEvent getContactCompleted(Me, New getContactCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getClient", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getClient(ByVal strLogin As String, ByVal strInputPW As String, ByVal cid As Integer) As System.Data.DataSet
            ' Same shape as getContact, with the integer cid as the third argument, sent under the
            ' operation name "getClient".
            Dim results() As Object = Me.Invoke("getClient", New Object() {strLogin, strInputPW, cid})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getClientAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal cid As Integer)
            ' Passes Nothing as userState.
            Me.getClientAsync(strLogin, strInputPW, cid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getClientAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal cid As Integer, ByVal userState As Object)
            If (Me.getClientOperationCompleted Is Nothing) Then
                Me.getClientOperationCompleted = AddressOf Me.OngetClientOperationCompleted
            End If
            ' The array order must match getClient: login, password, cid.
            Me.InvokeAsync("getClient", New Object() {strLogin, strInputPW, cid}, Me.getClientOperationCompleted, userState)
        End Sub
        
        Private Sub OngetClientOperationCompleted(ByVal arg As Object)
            If (Not (Me.getClientCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion results for getClient are forwarded unchanged to the handler.
                RaiseEvent getClientCompleted(Me, New getClientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/getComments", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getComments(ByVal strLogin As String, ByVal strInputPW As String, ByVal strContact As String, ByVal strFindText As String, ByVal strDate As String) As System.Data.DataSet
            ' Five strings are sent in this order after the login pair: contact, search text and
            ' date. The date travels as text, so its format is up to the caller and the service.
            Dim results() As Object = Me.Invoke("getComments", New Object() {strLogin, strInputPW, strContact, strFindText, strDate})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getCommentsAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal strContact As String, ByVal strFindText As String, ByVal strDate As String)
            ' Passes Nothing as userState.
            Me.getCommentsAsync(strLogin, strInputPW, strContact, strFindText, strDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getCommentsAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal strContact As String, ByVal strFindText As String, ByVal strDate As String, ByVal userState As Object)
            If (Me.getCommentsOperationCompleted Is Nothing) Then
                Me.getCommentsOperationCompleted = AddressOf Me.OngetCommentsOperationCompleted
            End If
            ' The five-element array must match getComments' parameter order.
            Me.InvokeAsync("getComments", New Object() {strLogin, strInputPW, strContact, strFindText, strDate}, Me.getCommentsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCommentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCommentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets the comments DataSet, or the error from the call, through
                ' getCommentsCompletedEventArgs.
                RaiseEvent getCommentsCompleted(Me, New getCommentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/saveComment", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function saveComment(ByVal comid As Integer, ByVal UID As Integer, ByVal comment As String) As cReturn
            ' Unlike the get operations, saveComment sends no login or password, only the two
            ' integers comid and UID followed by the comment text. The reply is cast to cReturn.
            Dim results() As Object = Me.Invoke("saveComment", New Object() {comid, UID, comment})
            Return CType(results(0),cReturn)
        End Function
        
        '''<remarks/>
        Public Overloads Sub saveCommentAsync(ByVal comid As Integer, ByVal UID As Integer, ByVal comment As String)
            ' Passes Nothing as userState.
            Me.saveCommentAsync(comid, UID, comment, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub saveCommentAsync(ByVal comid As Integer, ByVal UID As Integer, ByVal comment As String, ByVal userState As Object)
            If (Me.saveCommentOperationCompleted Is Nothing) Then
                Me.saveCommentOperationCompleted = AddressOf Me.OnsaveCommentOperationCompleted
            End If
            ' The two integers are boxed into the array in the same order as saveComment's
            ' parameters.
            Me.InvokeAsync("saveComment", New Object() {comid, UID, comment}, Me.saveCommentOperationCompleted, userState)
        End Sub
        
        Private Sub OnsaveCommentOperationCompleted(ByVal arg As Object)
            If (Not (Me.saveCommentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a saveCommentCompleted handler is attached.
                RaiseEvent saveCommentCompleted(Me, New saveCommentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/logUser", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function logUser(ByVal strLogin As String, ByVal strInputPW As String, ByVal appVersionNumber As String) As cUser
            ' The returned object is cast to cUser, not cOBDELIXUser. A null reply again passes
            ' through as Nothing.
            Dim results() As Object = Me.Invoke("logUser", New Object() {strLogin, strInputPW, appVersionNumber})
            ' Sends the login pair followed by appVersionNumber as a string.
            Return CType(results(0),cUser)
        End Function
        
        '''<remarks/>
        Public Overloads Sub logUserAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal appVersionNumber As String)
            ' Passes Nothing as userState.
            Me.logUserAsync(strLogin, strInputPW, appVersionNumber, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub logUserAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal appVersionNumber As String, ByVal userState As Object)
            ' Lazily creates and caches the completion delegate for logUser.
            If (Me.logUserOperationCompleted Is Nothing) Then
                Me.logUserOperationCompleted = AddressOf Me.OnlogUserOperationCompleted
            End If
            ' The array order must match logUser: login, password, version text.
            Me.InvokeAsync("logUser", New Object() {strLogin, strInputPW, appVersionNumber}, Me.logUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnlogUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.logUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The cUser result reaches the handler through logUserCompletedEventArgs.
                RaiseEvent logUserCompleted(Me, New logUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/OBDELIX/adxchg/projChkIn", RequestNamespace:="http://tempuri.org/OBDELIX/adxchg", ResponseNamespace:="http://tempuri.org/OBDELIX/adxchg", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function projChkIn(ByVal projName As String, ByVal email As String, ByVal userMachine As String) As cReturn
            ' Returns cReturn, like sendOBDELIXEmail and saveComment. A null reply passes through
            ' as Nothing.
            Dim results() As Object = Me.Invoke("projChkIn", New Object() {projName, email, userMachine})
            ' Sends project name, email and machine name, in that order, under the operation name
            ' "projChkIn".
            Return CType(results(0),cReturn)
        End Function
        
        '''<remarks/>
        Public Overloads Sub projChkInAsync(ByVal projName As String, ByVal email As String, ByVal userMachine As String)
            ' Passes Nothing as userState.
            Me.projChkInAsync(projName, email, userMachine, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub projChkInAsync(ByVal projName As String, ByVal email As String, ByVal userMachine As String, ByVal userState As Object)
            If (Me.projChkInOperationCompleted Is Nothing) Then
                Me.projChkInOperationCompleted = AddressOf Me.OnprojChkInOperationCompleted
            End If
            ' The array order must match projChkIn's parameters.
            Me.InvokeAsync("projChkIn", New Object() {projName, email, userMachine}, Me.projChkInOperationCompleted, userState)
        End Sub
        
        Private Sub OnprojChkInOperationCompleted(ByVal arg As Object)
            If (Not (Me.projChkInCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a projChkInCompleted handler is attached; otherwise the result
                ' and any error are dropped.
                RaiseEvent projChkInCompleted(Me, New projChkInCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class, which looks up the pending call registered under this
            ' same userState object. Calls started through the short overloads were all registered
            ' with Nothing.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL points at a development server on this machine. It requires the
        ''' host name localhost, compared without regard to case, and a port of 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A null URL counts as not local, so the Url setter and the constructor do not switch
            ' credentials for it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri needs an absolute URL; a relative or malformed string throws
            ' UriFormatException out of the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
