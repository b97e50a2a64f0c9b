' Wraps a remote SOAP file service as a typed client, so each server operation is a local method
' call. Every operation has three entry points: a blocking function that calls Invoke and casts
' the first result, an Async overload that starts InvokeAsync and returns at once, and a private
' handler that turns the finished call into the operation's public Completed event. The base
' SoapHttpClientProtocol does the serializing, the HTTP exchange and the thread hand-off. The Url
' and UseDefaultCredentials properties share one flag, which decides whether changing the address
' should also switch off Windows default credentials.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsfileservice2
    
    ''' <summary>
    ''' The binding attribute names the SOAP binding that all operations below use, and the
    ''' attributes on each method give its action and namespaces. Inheriting SoapHttpClientProtocol
    ''' supplies Invoke, InvokeAsync, CancelAsync, Timeout and the credential handling that this
    ''' class builds on.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="HFileServSoap", [Namespace]:="http://tempuri.org/RalroFen/HFileServ")>  _
    Public Class HFileServ
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each OperationCompleted field holds the delegate that InvokeAsync calls when its
        ''' operation ends. The matching Async method fills the field on first use and reuses it
        ''' afterwards, so only one delegate per operation is ever created for this instance.
        ''' </summary>
        Private WSFileInitializeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadChunkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private chkTestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private chkTestsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setDLoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private remDLoadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MovePHXFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private sendTestOldOperationCompleted As System.Threading.SendOrPostCallback
        
        Private sendTestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOBDELIXFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOBDELIXFile2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has chosen UseDefaultCredentials or the endpoint was not local at
        ''' construction. While it stays false, the Url setter may switch default credentials off
        ''' when the address moves from a local port to another host.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' Builds the base protocol object first; the Url and credential settings below then go
            ' through the shadowed properties of this class.
            MyBase.New
            ' Reads the endpoint from the application settings. Because Url is shadowed, this
            ' assignment runs the setter below rather than setting the base property directly.
            Me.Url = My.MySettings.Default.OBDELIX_wsfileservice2_HFileServ
            ' Local endpoint: turn default credentials on. The property setter on the next line
            ' marks them as set explicitly, so the flag is reset to false afterwards. That order
            ' lets a later move to a non-local Url undo the automatic choice. Swapping the two
            ' lines would leave the flag true and keep the credentials on.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Remote endpoint: mark the credential choice as explicit so that no later Url
                ' change switches UseDefaultCredentials off automatically.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that every address change first passes the credential check in
        ''' the setter, including the one made by the constructor.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base address is replaced after the check, because the check must read the
                ' old value from MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that the caller made a choice. After any set,
        ''' the Url setter leaves the credentials alone.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event WSFileInitializeCompleted As WSFileInitializeCompletedEventHandler
        
        '''<remarks/>
        Public Event UploadChunkCompleted As UploadChunkCompletedEventHandler
        
        '''<remarks/>
        Public Event chkTestCompleted As chkTestCompletedEventHandler
        
        '''<remarks/>
        Public Event chkTestsCompleted As chkTestsCompletedEventHandler
        
        '''<remarks/>
        Public Event setDLoadCompleted As setDLoadCompletedEventHandler
        
        '''<remarks/>
        Public Event remDLoadCompleted As remDLoadCompletedEventHandler
        
        '''<remarks/>
        Public Event MovePHXFileCompleted As MovePHXFileCompletedEventHandler
        
        '''<remarks/>
        Public Event sendTestOldCompleted As sendTestOldCompletedEventHandler
        
        '''<remarks/>
        Public Event sendTestCompleted As sendTestCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOBDELIXFileCompleted As GetOBDELIXFileCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOBDELIXFile2Completed As GetOBDELIXFile2CompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RalroFen/HFileServ/WSFileInitialize", RequestNamespace:="http://tempuri.org/RalroFen/HFileServ", ResponseNamespace:="http://tempuri.org/RalroFen/HFileServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WSFileInitialize(ByVal Init As WSFileInit) As WSFileInitResponse
            ' Blocks until the server answers. Invoke matches the array items to this method's
            ' parameters by position and returns the response values, and the first one is the
            ' declared return value. A SOAP fault from the server surfaces as a SoapException.
            Dim results() As Object = Me.Invoke("WSFileInitialize", New Object() {Init})
            Return CType(results(0),WSFileInitResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub WSFileInitializeAsync(ByVal Init As WSFileInit)
            ' Passes Nothing as userState. The completed event then gets Nothing back, so it
            ' cannot tell this call apart from other calls started the same way.
            Me.WSFileInitializeAsync(Init, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub WSFileInitializeAsync(ByVal Init As WSFileInit, ByVal userState As Object)
            ' Lazily creates and caches the completion delegate, as described for the callback
            ' fields.
            If (Me.WSFileInitializeOperationCompleted Is Nothing) Then
                Me.WSFileInitializeOperationCompleted = AddressOf Me.OnWSFileInitializeOperationCompleted
            End If
            ' Returns at once. The base class runs the call and later calls the cached delegate
            ' with an InvokeCompletedEventArgs, on the context captured when the call started.
            Me.InvokeAsync("WSFileInitialize", New Object() {Init}, Me.WSFileInitializeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the finished call from the base class and re-raises it as the typed
        ''' WSFileInitializeCompleted event.
        ''' </summary>
        Private Sub OnWSFileInitializeOperationCompleted(ByVal arg As Object)
            ' WSFileInitializeCompletedEvent is the backing delegate that VB creates for the
            ' event. When no handler is attached, the result, any error and the cancel status are
            ' discarded here.
            If (Not (Me.WSFileInitializeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged to the typed
                ' event arguments. An exception from the server arrives in Error rather than being
                ' thrown here.
                RaiseEvent WSFileInitializeCompleted(Me, New WSFileInitializeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RalroFen/HFileServ/UploadChunk", RequestNamespace:="http://tempuri.org/RalroFen/HFileServ", ResponseNamespace:="http://tempuri.org/RalroFen/HFileServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadChunk(ByVal Chunk As WSFileChunk) As WSFileUploadChunkResponse
            ' Sends one chunk object per call and blocks for the server's reply. It follows the
            ' same Invoke and cast pattern as WSFileInitialize.
            Dim results() As Object = Me.Invoke("UploadChunk", New Object() {Chunk})
            Return CType(results(0),WSFileUploadChunkResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UploadChunkAsync(ByVal Chunk As WSFileChunk)
            ' Overload without userState; it forwards Nothing to the full overload.
            Me.UploadChunkAsync(Chunk, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UploadChunkAsync(ByVal Chunk As WSFileChunk, ByVal userState As Object)
            ' Creates the completion delegate on the first asynchronous upload and reuses it for
            ' later chunks.
            If (Me.UploadChunkOperationCompleted Is Nothing) Then
                Me.UploadChunkOperationCompleted = AddressOf Me.OnUploadChunkOperationCompleted
            End If
            ' Several chunks can be started at once this way. Their completions arrive through one
            ' event, and only the userState given here tells them apart.
            Me.InvokeAsync("UploadChunk", New Object() {Chunk}, Me.UploadChunkOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadChunkOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when no UploadChunkCompleted handler is attached.
            If (Not (Me.UploadChunkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadChunkCompleted(Me, New UploadChunkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RalroFen/HFileServ/chkTest", RequestNamespace:="http://tempuri.org/RalroFen/HFileServ", ResponseNamespace:="http://tempuri.org/RalroFen/HFileServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function chkTest(ByVal intInt As Integer) As Integer
            ' Sends an integer and casts the first result back to Integer.
            Dim results() As Object = Me.Invoke("chkTest", New Object() {intInt})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub chkTestAsync(ByVal intInt As Integer)
            ' Forwards with a Nothing userState.
            Me.chkTestAsync(intInt, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub chkTestAsync(ByVal intInt As Integer, ByVal userState As Object)
            ' Same lazy delegate caching as the other operations.
            If (Me.chkTestOperationCompleted Is Nothing) Then
                Me.chkTestOperationCompleted = AddressOf Me.OnchkTestOperationCompleted
            End If
            ' Boxes the integer into the argument array. InvokeAsync serializes it just as the
            ' blocking call does.
            Me.InvokeAsync("chkTest", New Object() {intInt}, Me.chkTestOperationCompleted, userState)
        End Sub
        
        Private Sub OnchkTestOperationCompleted(ByVal arg As Object)
            ' Raises chkTestCompleted only when a handler is attached.
            If (Not (Me.chkTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent chkTestCompleted(Me, New chkTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RalroFen/HFileServ/chkTests", RequestNamespace:="http://tempuri.org/RalroFen/HFileServ", ResponseNamespace:="http://tempuri.org/RalroFen/HFileServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function chkTests(ByVal userEmail As String) As System.Data.DataSet
            ' The response is deserialized into a System.Data.DataSet, and the cast assumes the
            ' server returns one in the first result slot.
            Dim results() As Object = Me.Invoke("chkTests", New Object() {userEmail})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub chkTestsAsync(ByVal userEmail As String)
            ' Forwards with a Nothing userState.
            Me.chkTestsAsync(userEmail, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub chkTestsAsync(ByVal userEmail As String, ByVal userState As Object)
            ' Caches the delegate on first use.
            If (Me.chkTestsOperationCompleted Is Nothing) Then
                Me.chkTestsOperationCompleted = AddressOf Me.OnchkTestsOperationCompleted
            End If
            ' The userEmail string is the only argument sent.
            Me.InvokeAsync("chkTests", New Object() {userEmail}, Me.chkTestsOperationCompleted, userState)
        End Sub
        
        Private Sub OnchkTestsOperationCompleted(ByVal arg As Object)
            ' Forwards the completed call to chkTestsCompleted handlers, if any.
            If (Not (Me.chkTestsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent chkTestsCompleted(Me, New chkTestsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RalroFen/HFileServ/setDLoad", RequestNamespace:="http://tempuri.org/RalroFen/HFileServ", ResponseNamespace:="http://tempuri.org/RalroFen/HFileServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setDLoad(ByVal userEmail As String, ByVal fileid As Integer) As cReturn
            ' The array order must match the parameter order of this method, userEmail and then
            ' fileid, because Invoke maps array items to declared parameters by position.
            Dim results() As Object = Me.Invoke("setDLoad", New Object() {userEmail, fileid})
            Return CType(results(0),cReturn)
        End Function
        
        '''<remarks/>
        Public Overloads Sub setDLoadAsync(ByVal userEmail As String, ByVal fileid As Integer)
            ' Forwards both arguments with a Nothing userState.
            Me.setDLoadAsync(userEmail, fileid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setDLoadAsync(ByVal userEmail As String, ByVal fileid As Integer, ByVal userState As Object)
            ' Caches the delegate on first use.
            If (Me.setDLoadOperationCompleted Is Nothing) Then
                Me.setDLoadOperationCompleted = AddressOf Me.OnsetDLoadOperationCompleted
            End If
            ' Uses the same argument order as the blocking setDLoad.
            Me.InvokeAsync("setDLoad", New Object() {userEmail, fileid}, Me.setDLoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnsetDLoadOperationCompleted(ByVal arg As Object)
            ' Raises setDLoadCompleted only when a handler is attached.
            If (Not (Me.setDLoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setDLoadCompleted(Me, New setDLoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RalroFen/HFileServ/remDLoad", RequestNamespace:="http://tempuri.org/RalroFen/HFileServ", ResponseNamespace:="http://tempuri.org/RalroFen/HFileServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function remDLoad(ByVal userEmail As String, ByVal fileid As Integer) As cReturn
            ' Same arguments and return type as setDLoad, but it calls the remDLoad server
            ' operation instead.
            Dim results() As Object = Me.Invoke("remDLoad", New Object() {userEmail, fileid})
            Return CType(results(0),cReturn)
        End Function
        
        '''<remarks/>
        Public Overloads Sub remDLoadAsync(ByVal userEmail As String, ByVal fileid As Integer)
            ' Forwards with a Nothing userState.
            Me.remDLoadAsync(userEmail, fileid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub remDLoadAsync(ByVal userEmail As String, ByVal fileid As Integer, ByVal userState As Object)
            ' Caches the delegate on first use.
            If (Me.remDLoadOperationCompleted Is Nothing) Then
                Me.remDLoadOperationCompleted = AddressOf Me.OnremDLoadOperationCompleted
            End If
            ' Keeps userEmail before fileid, as in the blocking call.
            Me.InvokeAsync("remDLoad", New Object() {userEmail, fileid}, Me.remDLoadOperationCompleted, userState)
        End Sub
        
        Private Sub OnremDLoadOperationCompleted(ByVal arg As Object)
            ' Raises remDLoadCompleted only when a handler is attached.
            If (Not (Me.remDLoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent remDLoadCompleted(Me, New remDLoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RalroFen/HFileServ/MovePHXFile", RequestNamespace:="http://tempuri.org/RalroFen/HFileServ", ResponseNamespace:="http://tempuri.org/RalroFen/HFileServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MovePHXFile(ByVal FileName As String, ByVal path As String) As String
            ' Sends a file name and a path, in that order, and returns the server's string reply.
            Dim results() As Object = Me.Invoke("MovePHXFile", New Object() {FileName, path})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub MovePHXFileAsync(ByVal FileName As String, ByVal path As String)
            ' Forwards with a Nothing userState.
            Me.MovePHXFileAsync(FileName, path, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub MovePHXFileAsync(ByVal FileName As String, ByVal path As String, ByVal userState As Object)
            ' Caches the delegate on first use.
            If (Me.MovePHXFileOperationCompleted Is Nothing) Then
                Me.MovePHXFileOperationCompleted = AddressOf Me.OnMovePHXFileOperationCompleted
            End If
            ' Uses the same FileName-then-path order as the blocking call.
            Me.InvokeAsync("MovePHXFile", New Object() {FileName, path}, Me.MovePHXFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnMovePHXFileOperationCompleted(ByVal arg As Object)
            ' Raises MovePHXFileCompleted only when a handler is attached.
            If (Not (Me.MovePHXFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MovePHXFileCompleted(Me, New MovePHXFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RalroFen/HFileServ/sendTestOld", RequestNamespace:="http://tempuri.org/RalroFen/HFileServ", ResponseNamespace:="http://tempuri.org/RalroFen/HFileServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function sendTestOld(ByVal newT As cOBDELIX) As cReturn
            ' Sends one object and expects a cReturn. Its signature matches sendTest, and only the
            ' server action name differs.
            Dim results() As Object = Me.Invoke("sendTestOld", New Object() {newT})
            Return CType(results(0),cReturn)
        End Function
        
        '''<remarks/>
        Public Overloads Sub sendTestOldAsync(ByVal newT As cOBDELIX)
            ' Forwards with a Nothing userState.
            Me.sendTestOldAsync(newT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub sendTestOldAsync(ByVal newT As cOBDELIX, ByVal userState As Object)
            ' Caches the delegate on first use.
            If (Me.sendTestOldOperationCompleted Is Nothing) Then
                Me.sendTestOldOperationCompleted = AddressOf Me.OnsendTestOldOperationCompleted
            End If
            ' Calls the sendTestOld server action, which is separate from sendTest even though the
            ' arguments are the same.
            Me.InvokeAsync("sendTestOld", New Object() {newT}, Me.sendTestOldOperationCompleted, userState)
        End Sub
        
        Private Sub OnsendTestOldOperationCompleted(ByVal arg As Object)
            ' Raises sendTestOldCompleted only when a handler is attached.
            If (Not (Me.sendTestOldCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent sendTestOldCompleted(Me, New sendTestOldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RalroFen/HFileServ/sendTest", RequestNamespace:="http://tempuri.org/RalroFen/HFileServ", ResponseNamespace:="http://tempuri.org/RalroFen/HFileServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function sendTest(ByVal newT As cOBDELIX) As cReturn
            ' Same argument and return types as sendTestOld, but it calls the sendTest server
            ' action.
            Dim results() As Object = Me.Invoke("sendTest", New Object() {newT})
            Return CType(results(0),cReturn)
        End Function
        
        '''<remarks/>
        Public Overloads Sub sendTestAsync(ByVal newT As cOBDELIX)
            ' Forwards with a Nothing userState.
            Me.sendTestAsync(newT, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub sendTestAsync(ByVal newT As cOBDELIX, ByVal userState As Object)
            ' Caches the delegate on first use.
            If (Me.sendTestOperationCompleted Is Nothing) Then
                Me.sendTestOperationCompleted = AddressOf Me.OnsendTestOperationCompleted
            End If
            ' Starts the sendTest action without blocking.
            Me.InvokeAsync("sendTest", New Object() {newT}, Me.sendTestOperationCompleted, userState)
        End Sub
        
        Private Sub OnsendTestOperationCompleted(ByVal arg As Object)
            ' Raises sendTestCompleted only when a handler is attached.
            If (Not (Me.sendTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent sendTestCompleted(Me, New sendTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RalroFen/HFileServ/GetOBDELIXFile", RequestNamespace:="http://tempuri.org/RalroFen/HFileServ", ResponseNamespace:="http://tempuri.org/RalroFen/HFileServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOBDELIXFile(ByVal strLogin As String, ByVal strInputPW As String, ByVal FChunk As Integer, ByVal fid As Integer) As cLFile
            ' Four arguments go out in declared order: login, password, FChunk and fid. Changing
            ' their order in the array would send values under the wrong parameter names.
            Dim results() As Object = Me.Invoke("GetOBDELIXFile", New Object() {strLogin, strInputPW, FChunk, fid})
            ' GetOBDELIXFile and GetOBDELIXFile2 take the same arguments and return the same type; only
            ' the server operation called differs.
            Return CType(results(0),cLFile)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOBDELIXFileAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal FChunk As Integer, ByVal fid As Integer)
            ' Forwards all four arguments with a Nothing userState.
            Me.GetOBDELIXFileAsync(strLogin, strInputPW, FChunk, fid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOBDELIXFileAsync(ByVal strLogin As String, ByVal strInputPW As String, ByVal FChunk As Integer, ByVal fid As Integer, ByVal userState As Object)
            ' Caches the delegate on first use.
            If (Me.GetOBDELIXFileOperationCompleted Is Nothing) Then
                Me.GetOBDELIXFileOperationCompleted = AddressOf Me.OnGetOBDELIXFileOperationCompleted
            End If
            ' Uses the same four-argument order as the blocking call.
            Me.InvokeAsync("GetOBDELIXFile", New Object() {strLogin, strInputPW, FChunk, fid}, Me.GetOBDELIXFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOBDELIXFileOperationCompleted(ByVal arg As Object)
            ' Raises GetOBDELIXFileCompleted only when a handler is attached.
            If (Not (Me.GetOBDELIXFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOBDELIXFileCompleted(Me, New GetOBDELIXFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RalroFen/HFileServ/GetOBDELIXFile2", RequestNamespace:="http://tempuri.org/RalroFen/HFileServ", ResponseNamespace:="http://tempuri.org/RalroFen/HFileServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOBDELIXFile2(ByVal strLogin As String, ByVal strInputPW As String, ByVal FChunk As Integer, ByVal fid As Integer) As cLFile
            ' Mirrors GetOBDELIXFile in arguments, order and return type, but calls the
            ' GetOBDELIXFile2 server action.
            Dim results() As Object = Me.Invoke("GetOBDELIXFile2", New Object() {strLogin, strInputPW, FChunk, fid})
            Return CType(results(0),cLFile)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOBDELIXFile2Async(ByVal strLogin As String, ByVal strInputPW As String, ByVal FChunk As Integer, ByVal fid As Integer)
            ' Forwards with a Nothing userState.
            Me.GetOBDELIXFile2Async(strLogin, strInputPW, FChunk, fid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetOBDELIXFile2Async(ByVal strLogin As String, ByVal strInputPW As String, ByVal FChunk As Integer, ByVal fid As Integer, ByVal userState As Object)
            ' Uses its own cached delegate, separate from the GetOBDELIXFile one, so each
            ' operation raises only its own event.
            If (Me.GetOBDELIXFile2OperationCompleted Is Nothing) Then
                Me.GetOBDELIXFile2OperationCompleted = AddressOf Me.OnGetOBDELIXFile2OperationCompleted
            End If
            ' Starts the GetOBDELIXFile2 action without blocking.
            Me.InvokeAsync("GetOBDELIXFile2", New Object() {strLogin, strInputPW, FChunk, fid}, Me.GetOBDELIXFile2OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetOBDELIXFile2OperationCompleted(ByVal arg As Object)
            ' Raises GetOBDELIXFile2Completed only when a handler is attached.
            If (Not (Me.GetOBDELIXFile2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetOBDELIXFile2Completed(Me, New GetOBDELIXFile2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Hands the request to the base class, which cancels the pending asynchronous call
            ' started with this userState. The matching Completed event then reports Cancelled.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Null and empty addresses return false before the Uri constructor runs.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a string that is not an absolute
            ' URI, so a relative or malformed Url makes both the constructor and the Url setter
            ' throw.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' The host comparison is ordinal and ignores case, so LOCALHOST and localhost both
            ' match. Both conditions must hold.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
