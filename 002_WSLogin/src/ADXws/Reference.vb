' Defines the client-side shapes for calls to an XML web service: three data classes carry values
' to and from the service, each serialized under one shared XML namespace, and a family of
' *CompletedEventArgs classes, each paired with a delegate, delivers the outcome of an
' asynchronous call. A finished call builds an args object from its result array, any exception, a
' cancelled flag and the caller's state, then hands it to a handler of the matching delegate type.
' Inside the handler, reading Result first rethrows a failure or cancellation and only then casts
' element 0 of the array to that call's return type. Handlers should therefore test e.Error and
' e.Cancelled before touching Result. Option Strict Off permits late binding and implicit
' narrowing conversions anywhere in this file, while Option Explicit On still requires every
' variable to be declared.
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.312"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/OBDELIX/adxchg"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cOBDELIXUser
        
        ''' <summary>
        ''' XmlSerializer does not write these private backing fields. It reads and writes the
        ''' public read/write properties below, so each value travels under its property's name, and
        ''' the attribute on the class places all of them in the service's XML namespace.
        ''' </summary>
        Private emailField As String
        
        Private fnameField As String
        
        Private lnameField As String
        
        Private pwordField As String
        
        ''' <summary>
        ''' An Integer defaults to 0, so a val that was never assigned is still sent as 0 and cannot
        ''' be told apart from an explicit zero.
        ''' </summary>
        Private valField As Integer
        
        ''' <summary>
        ''' With no XmlElement attribute, the XML element name is the property name taken exactly,
        ''' and the match is case-sensitive. Renaming this property, or changing its case, changes
        ''' what the service sees.
        ''' </summary>
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
        
        ''' <summary>
        ''' These names are all lowercase here, while cUser spells the same ideas fName and lName.
        ''' The two classes therefore produce different element names, so do not unify their casing.
        ''' </summary>
        Public Property fname() As String
            Get
                Return Me.fnameField
            End Get
            Set
                Me.fnameField = value
            End Set
        End Property
        
        Public Property lname() As String
            Get
                Return Me.lnameField
            End Get
            Set
                Me.lnameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter and setter pass the string through unchanged, so whatever is assigned is
        ''' exactly what gets serialized into the request.
        ''' </summary>
        Public Property pword() As String
            Get
                Return Me.pwordField
            End Get
            Set
                Me.pwordField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Being a value type, val is always emitted, unlike the string properties, which
        ''' XmlSerializer leaves out when they are Nothing.
        ''' </summary>
        Public Property val() As Integer
            Get
                Return Me.valField
            End Get
            Set
                Me.valField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.312"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/OBDELIX/adxchg"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cUser
        
        ''' <summary>
        ''' uid and the other Integer fields start at 0 until a value is assigned or deserialized
        ''' into them.
        ''' </summary>
        Private uidField As Integer
        
        ''' <summary>
        ''' String fields start as Nothing. XmlSerializer omits the element for a Nothing string, so
        ''' after a round trip an omitted element and an unset one look the same.
        ''' </summary>
        Private usernameField As String
        
        Private passwordField As String
        
        Private fNameField As String
        
        Private lNameField As String
        
        Private miField As String
        
        Private cidField As Integer
        
        Private cNameField As String
        
        Private userTypeField As Integer
        
        Private statusField As Integer
        
        Private emailField As String
        
        Private altemailField As String
        
        Private phoneField As String
        
        Private noteField As String
        
        Private uploadCountField As Integer
        
        Private dnloadCountField As Integer
        
        ''' <summary>
        ''' An unassigned Date holds 1/1/0001 00:00:00, and that value is still serialized, because
        ''' Date is a value type.
        ''' </summary>
        Private lastUseField As Date
        
        Private lastSyncField As Date
        
        Private dCreateField As Date
        
        ''' <summary>
        ''' The property names define the element names on the wire, so the order and spelling of
        ''' these properties must keep matching the service's schema.
        ''' </summary>
        Public Property uid() As Integer
            Get
                Return Me.uidField
            End Get
            Set
                Me.uidField = value
            End Set
        End Property
        
        Public Property username() As String
            Get
                Return Me.usernameField
            End Get
            Set
                Me.usernameField = value
            End Set
        End Property
        
        Public Property password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property is fName, but cOBDELIXUser uses fname. XML matching is case-sensitive, so
        ''' each class has to keep its own spelling.
        ''' </summary>
        Public Property fName() As String
            Get
                Return Me.fNameField
            End Get
            Set
                Me.fNameField = value
            End Set
        End Property
        
        Public Property lName() As String
            Get
                Return Me.lNameField
            End Get
            Set
                Me.lNameField = value
            End Set
        End Property
        
        Public Property mi() As String
            Get
                Return Me.miField
            End Get
            Set
                Me.miField = value
            End Set
        End Property
        
        ''' <summary>
        ''' cid is a plain Integer with no validation. Its pairing with cName is not enforced here,
        ''' so either one can be set without the other.
        ''' </summary>
        Public Property cid() As Integer
            Get
                Return Me.cidField
            End Get
            Set
                Me.cidField = value
            End Set
        End Property
        
        Public Property cName() As String
            Get
                Return Me.cNameField
            End Get
            Set
                Me.cNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter accepts any Integer. No range or set of allowed codes is checked here, so any
        ''' meaning given to a value comes from whoever reads it.
        ''' </summary>
        Public Property userType() As Integer
            Get
                Return Me.userTypeField
            End Get
            Set
                Me.userTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like userType, status is stored unchecked. For example, assigning -1 keeps -1 and sends
        ''' -1.
        ''' </summary>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
        
        Public Property altemail() As String
            Get
                Return Me.altemailField
            End Get
            Set
                Me.altemailField = value
            End Set
        End Property
        
        Public Property phone() As String
            Get
                Return Me.phoneField
            End Get
            Set
                Me.phoneField = value
            End Set
        End Property
        
        Public Property note() As String
            Get
                Return Me.noteField
            End Get
            Set
                Me.noteField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The counters have no guard against negative values or overflow beyond the setter's plain
        ''' assignment, so an arithmetic overflow would surface in the caller's addition, not here.
        ''' </summary>
        Public Property uploadCount() As Integer
            Get
                Return Me.uploadCountField
            End Get
            Set
                Me.uploadCountField = value
            End Set
        End Property
        
        Public Property dnloadCount() As Integer
            Get
                Return Me.dnloadCountField
            End Get
            Set
                Me.dnloadCountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Date is stored exactly as given, including its Kind, and XmlSerializer writes it in
        ''' xs:dateTime form.
        ''' </summary>
        Public Property lastUse() As Date
            Get
                Return Me.lastUseField
            End Get
            Set
                Me.lastUseField = value
            End Set
        End Property
        
        Public Property lastSync() As Date
            Get
                Return Me.lastSyncField
            End Get
            Set
                Me.lastSyncField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property is spelled DCreate while its field is dCreateField. Only the property name
        ''' reaches the XML, so the element is DCreate.
        ''' </summary>
        Public Property DCreate() As Date
            Get
                Return Me.dCreateField
            End Get
            Set
                Me.dCreateField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.312"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/OBDELIX/adxchg"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cReturn
        
        ''' <summary>
        ''' cReturn pairs a numeric id with a text message. It is the reply type for
        ''' sendOBDELIXEmail, saveComment and projChkIn, as their args classes below show.
        ''' </summary>
        Private idField As Integer
        
        Private textField As String
        
        ''' <summary>
        ''' Like every Integer here, id defaults to 0, so a reply with no id element deserializes to
        ''' 0.
        ''' </summary>
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        ''' <summary>
        ''' text stays Nothing when the reply carries no text element.
        ''' </summary>
        Public Property text() As String
            Get
                Return Me.textField
            End Get
            Set
                Me.textField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class chkInCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This holds the reply values of a finished call, with the return value at index 0. Result
        ''' reads only that element.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend, so only code in this assembly creates these args; handlers
        ''' just receive them. The array reference is stored as given, not copied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' For example, if results holds {5}, Result returns 5. If element 0 is Nothing, CType to
        ''' Integer yields 0, so a missing value reads as 0 rather than throwing.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                ' The base class throws a TargetInvocationException wrapping Error when the call
                ' failed, or an InvalidOperationException when it was cancelled. Checking first
                ' means the caller sees the call's own failure instead of whatever indexing
                ' results would raise.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class chkInUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This has the same layout as the other args classes, with the DataSet reply kept at index
        ''' 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' This returns the same DataSet instance held in results. A handler that edits its tables
        ''' changes the object any other reader of these args sees.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' If element 0 is not a DataSet, CType throws InvalidCastException. If it is
                ' Nothing, Result returns Nothing, so handlers should check for that before
                ' reading tables.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class chkUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array holds the chkUser reply, a cOBDELIXUser, at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result yields a cOBDELIXUser, or Nothing when element 0 is Nothing. A failed or
        ''' cancelled call throws here instead of returning.
        ''' </summary>
        Public ReadOnly Property Result() As cOBDELIXUser
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cOBDELIXUser)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class chkLoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The layout is identical to chkUserCompletedEventArgs, differing only in the class name
        ''' the handler delegate expects.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The exception, cancelled and userState arguments are passed to AsyncCompletedEventArgs,
        ''' which exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As cOBDELIXUser
            Get
                Me.RaiseExceptionIfNecessary
                ' chkLogin returns the same cOBDELIXUser type as chkUser, so one handler body can
                ' process either reply's Result.
                Return CType(Me.results(0),cOBDELIXUser)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class sendOBDELIXEmailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array holds the sendOBDELIXEmail reply, a cReturn, at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Once the exception check passes, a handler can read Result.id and Result.text. Result
        ''' itself is Nothing if element 0 was Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As cReturn
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cReturn)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getMarketsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array holds the getMarkets reply, a DataSet, at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Each getMarkets completion yields a DataSet reference. An empty table and a Nothing
        ''' result are different cases for the handler.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getDistMktsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array holds the getDistMkts reply, a DataSet, at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading Result after a cancelled getDistMkts call throws InvalidOperationException, so
        ''' test e.Cancelled first.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getClientsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array holds the getClients reply, a DataSet, at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The cast is the only conversion done, so the DataSet arrives exactly as deserialized,
        ''' with no filtering or copying.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getContactsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array holds the getContacts reply, a DataSet, at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A handler that reads Result twice gets the same instance both times, because the
        ''' property just re-reads element 0.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getContactCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array holds the getContact reply, a DataSet, at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Even though the call is singular, the reply is still a whole DataSet, not a single row
        ''' object.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getClientCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array holds the getClient reply, a DataSet, at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The checks mirror getClients: the exception check comes first, then the cast of element
        ''' 0 to DataSet.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getCommentsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array holds the getComments reply, a DataSet, at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result throws rather than returning Nothing when the call failed, so the Nothing case
        ''' means only a reply with no DataSet.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class saveCommentCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array holds the saveComment reply, a cReturn, at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The outcome of the save is reported through the cReturn fields id and text. A transport
        ''' or service exception instead surfaces as the exception thrown here.
        ''' </summary>
        Public ReadOnly Property Result() As cReturn
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cReturn)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class logUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array holds the logUser reply, a full cUser record, at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' This returns the cUser deserialized from the reply. Its unset Integer fields read 0, and
        ''' its unset Date fields read 1/1/0001.
        ''' </summary>
        Public ReadOnly Property Result() As cUser
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cUser)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class projChkInCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array holds the projChkIn reply, a cReturn, at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' As with the other cReturn replies, a failed call throws here before any cast of element
        ''' 0 is attempted.
        ''' </summary>
        Public ReadOnly Property Result() As cReturn
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cReturn)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Each delegate takes exactly one args class, so a handler must be written against the
    ''' specific completion it listens for. sender is typed as Object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub chkInCompletedEventHandler(ByVal sender As Object, ByVal e As chkInCompletedEventArgs)
    
    ''' <summary>
    ''' A handler of this delegate receives the DataSet reply through e.Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub chkInUserCompletedEventHandler(ByVal sender As Object, ByVal e As chkInUserCompletedEventArgs)
    
    ''' <summary>
    ''' e.Result holds a cOBDELIXUser, or Nothing when none came back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub chkLoginCompletedEventHandler(ByVal sender As Object, ByVal e As chkLoginCompletedEventArgs)
    
    ''' <summary>
    ''' The parameter type is chkUserCompletedEventArgs, not chkLoginCompletedEventArgs, so the two
    ''' completions need separate handler signatures even though Result has the same type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub chkUserCompletedEventHandler(ByVal sender As Object, ByVal e As chkUserCompletedEventArgs)
    
    ''' <summary>
    ''' A handler of this delegate receives getClientCompletedEventArgs, whose Result is a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getClientCompletedEventHandler(ByVal sender As Object, ByVal e As getClientCompletedEventArgs)
    
    ''' <summary>
    ''' This delegate differs from getClientCompletedEventHandler only in its args class, which is
    ''' easy to mix up when wiring handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getClientsCompletedEventHandler(ByVal sender As Object, ByVal e As getClientsCompletedEventArgs)
    
    ''' <summary>
    ''' A handler of this delegate receives the comments as a DataSet in e.Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getCommentsCompletedEventHandler(ByVal sender As Object, ByVal e As getCommentsCompletedEventArgs)
    
    ''' <summary>
    ''' A handler of this delegate reads e.Result as a DataSet, after checking e.Error and
    ''' e.Cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getContactCompletedEventHandler(ByVal sender As Object, ByVal e As getContactCompletedEventArgs)
    
    ''' <summary>
    ''' This delegate is the plural counterpart of getContactCompletedEventHandler and uses its own
    ''' args class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getContactsCompletedEventHandler(ByVal sender As Object, ByVal e As getContactsCompletedEventArgs)
    
    ''' <summary>
    ''' A handler of this delegate receives getDistMktsCompletedEventArgs with a DataSet Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getDistMktsCompletedEventHandler(ByVal sender As Object, ByVal e As getDistMktsCompletedEventArgs)
    
    ''' <summary>
    ''' A handler of this delegate receives getMarketsCompletedEventArgs with a DataSet Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getMarketsCompletedEventHandler(ByVal sender As Object, ByVal e As getMarketsCompletedEventArgs)
    
    ''' <summary>
    ''' A handler of this delegate gets the cUser record through e.Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub logUserCompletedEventHandler(ByVal sender As Object, ByVal e As logUserCompletedEventArgs)
    
    ''' <summary>
    ''' A handler of this delegate reads a cReturn from e.Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub projChkInCompletedEventHandler(ByVal sender As Object, ByVal e As projChkInCompletedEventArgs)
    
    ''' <summary>
    ''' A handler of this delegate reads the save outcome as a cReturn from e.Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub saveCommentCompletedEventHandler(ByVal sender As Object, ByVal e As saveCommentCompletedEventArgs)
    
    ''' <summary>
    ''' A handler of this delegate reads e.Result as a cReturn, whose id and text describe the send.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub sendOBDELIXEmailCompletedEventHandler(ByVal sender As Object, ByVal e As sendOBDELIXEmailCompletedEventArgs)
    
End Namespace
