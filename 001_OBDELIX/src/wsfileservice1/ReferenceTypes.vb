Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

' The adxchg client's message types, and the argument class and handler delegate of each
' operation's Completed event, in the shape that the proxy generator gives them.
Namespace wsfileservice1
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.312"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/OBDELIX/adxchg"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cOBDELIXUser
    
        ''' <summary>
        ''' XmlSerializer works through the public properties below, so these fields hold only what
        ''' those properties were given. A field whose element is absent from a reply keeps its
        ''' default: Nothing for a String and 0 for val.
        ''' </summary>
        Private emailField As String
    
        ''' <summary>
        ''' The element is the lower-case "fname", while cUser uses "fName". XML names are
        ''' case-sensitive, so the two types cannot read each other's name elements.
        ''' </summary>
        Private fnameField As String
    
        Private lnameField As String
    
        Private pwordField As String
    
        ''' <summary>
        ''' val is an Integer, so a reply that leaves it out and one that sends 0 give the same
        ''' value.
        ''' </summary>
        Private valField As Integer
    
        ''' <summary>
        ''' The element name comes from the property name, so renaming email or any other property
        ''' in these types changes the XML and stops it matching the service.
        ''' </summary>
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                ' Setters keep the value as given, with no check. A Nothing string is left out of
                ' the serialized XML.
                Me.emailField = value
            End Set
        End Property
    
        ''' <summary>
        ''' fname, lname and email are independent; no property here derives one from another.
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
        ''' pword is carried like the other strings; its getter and setter add no handling of their
        ''' own.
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
        ''' Like the other properties, val is read and written unchanged, and nothing here limits
        ''' its range.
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
        ''' uid and the other Integer members (cid, userType, status and both counts) read as 0 when
        ''' their element is missing.
        ''' </summary>
        Private uidField As Integer
    
        Private usernameField As String
    
        ''' <summary>
        ''' cOBDELIXUser names its counterpart pword, so the two types serialize it under different
        ''' element names.
        ''' </summary>
        Private passwordField As String
    
        ''' <summary>
        ''' The element is "fName" with a capital N, unlike cOBDELIXUser's "fname".
        ''' </summary>
        Private fNameField As String
    
        Private lNameField As String
    
        ''' <summary>
        ''' mi is a String like the name fields, so its length is not limited here.
        ''' </summary>
        Private miField As String
    
        ''' <summary>
        ''' Nothing in this type ties cid to cName; each is set and read on its own.
        ''' </summary>
        Private cidField As Integer
    
        Private cNameField As String
    
        ''' <summary>
        ''' userType and status are plain Integers, and no enumeration here gives their values a
        ''' meaning.
        ''' </summary>
        Private userTypeField As Integer
    
        Private statusField As Integer
    
        Private emailField As String
    
        ''' <summary>
        ''' altemail is its own element; setting email leaves it unchanged.
        ''' </summary>
        Private altemailField As String
    
        Private phoneField As String
    
        Private noteField As String
    
        ''' <summary>
        ''' The counts are 32-bit, so each holds at most 2,147,483,647.
        ''' </summary>
        Private uploadCountField As Integer
    
        Private dnloadCountField As Integer
    
        ''' <summary>
        ''' Date members are value types, so the serializer always writes them. A field never set
        ''' goes out as Date.MinValue, and a missing element reads back as Date.MinValue.
        ''' </summary>
        Private lastUseField As Date
    
        Private lastSyncField As Date
    
        ''' <summary>
        ''' Backs DCreate. The field and the property differ in case, and the property's spelling is
        ''' the one used on the wire.
        ''' </summary>
        Private dCreateField As Date
    
        ''' <summary>
        ''' Each property here only reads or writes its backing field. Getting or setting one never
        ''' throws and never affects another member.
        ''' </summary>
        Public Property uid() As Integer
            Get
                Return Me.uidField
            End Get
            Set
                Me.uidField = value
            End Set
        End Property
    
        ''' <summary>
        ''' username, password and email are separate elements; setting one leaves the others
        ''' untouched.
        ''' </summary>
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
    
        Public Property userType() As Integer
            Get
                Return Me.userTypeField
            End Get
            Set
                Me.userTypeField = value
            End Set
        End Property
    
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
        ''' lastUse and lastSync are separate; updating one leaves the other as it was.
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
        ''' The element is "DCreate". A reply that spells it "dCreate" would not match, and the
        ''' value would stay Date.MinValue.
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
        ''' cReturn is the result type of five calls: sendOBDELIXEmail, saveComment, projChkIn,
        ''' getCurTime and chkBulldog.
        ''' </summary>
        Private idField As Integer
    
        ''' <summary>
        ''' text is Nothing when the reply leaves its element out, so calling a string method on it
        ''' would then throw NullReferenceException.
        ''' </summary>
        Private textField As String
    
        ''' <summary>
        ''' id is an Integer, so an omitted element reads as 0.
        ''' </summary>
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
    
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
        ''' Holds the reply values in the order the caller supplies them; Result reads only index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly creates these. exception, cancelled and userState
        ''' pass to AsyncCompletedEventArgs, which exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Arrays are reference types, so this keeps the caller's array itself and not a copy.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Each operation has its own args class so that its Completed event hands back a typed
        ''' Result rather than an Object.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                ' Throws before any read: a TargetInvocationException wrapping Error when the call
                ' failed, or an InvalidOperationException when it was cancelled. results(0) is
                ' therefore touched only for a call that completed.
                Me.RaiseExceptionIfNecessary
                ' CType from Object follows the VB conversion rules: a boxed Integer unboxes,
                ' Nothing becomes 0, and a numeric string such as "42" becomes 42.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class chkFACTCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Built the same way as chkInCompletedEventArgs; only the type of Result differs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' A failed or cancelled call throws here, so code that only wants to test for
                ' failure should read e.Error instead of Result.
                Me.RaiseExceptionIfNecessary
                ' For a String result, Nothing stays Nothing, and a boxed number turns into its
                ' text, so 5 becomes "5".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class chkFUSenderCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The only Boolean result among these operations.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Converting to Boolean, Nothing gives False, a nonzero number gives True, and the
                ' strings "True" and "False" parse. A Nothing in results(0) therefore cannot be
                ' told apart from False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class chkFUSProjCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' An error or a cancel throws before results(0) is looked at, so the contents of
                ' the array do not matter in those cases.
                Me.RaiseExceptionIfNecessary
                ' A Nothing value stays Nothing rather than becoming an empty string, so callers
                ' must test for both.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class addFUSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' An Integer, converted as in chkInCompletedEventArgs, so a missing value reads as 0.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                ' The check runs on every read, so reading Result twice after a failed call throws
                ' twice.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class addFactLogCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' An Integer result. As with addFUS, 0 comes back both for a real 0 and for a Nothing in
        ''' results(0).
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class chkOBDELIXUpgradeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A String result, read through the same guard and conversion as chkFACT.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getOBDELIXUpgradeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' results is assigned only in the constructor, so Result gives the same value on every
        ''' read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Converting to String, Nothing stays Nothing and any other value becomes its
                ' text.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class chkInUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A DataSet result; callers reach the data through its Tables collection.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' For a class type, CType is a reference cast. Nothing stays Nothing, an object of
                ' another type throws InvalidCastException, and no copy of the DataSet is made.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class chkInUser2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same shape as chkInUserCompletedEventArgs, but kept as a separate class so each
        ''' operation's event has its own argument type.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws on error or cancel, before the cast below runs.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class chkUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns a cOBDELIXUser, whose members read as their defaults wherever the reply left
        ''' elements out.
        ''' </summary>
        Public ReadOnly Property Result() As cOBDELIXUser
            Get
                Me.RaiseExceptionIfNecessary
                ' A reference cast, so a missing user comes back as Nothing rather than as an
                ' empty cOBDELIXUser.
                Return CType(Me.results(0),cOBDELIXUser)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class chkLoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same result type as chkUser. Result can be Nothing even when Error is Nothing and
        ''' Cancelled is False.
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
    Partial Public Class sendOBDELIXEmailCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A cReturn, so the outcome is read from its id and text.
        ''' </summary>
        Public ReadOnly Property Result() As cReturn
            Get
                ' A failure of the call itself throws here; only a call that completed returns a
                ' cReturn to inspect.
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
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A DataSet result, cast by reference as in chkInUserCompletedEventArgs.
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
        
        Private results() As Object
        
        ''' <summary>
        ''' The constructor arguments go straight to the base class and the results field without
        ''' any check, so a Nothing array shows up only when Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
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
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A DataSet; the cast neither copies nor validates its tables.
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
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet of the same type as getContact below.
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
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Despite the singular name, the result is a DataSet, read through its tables like
        ''' getContacts.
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
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Also a DataSet, like getClients.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing in results(0) gives Nothing, not an empty DataSet.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getCommentsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A DataSet result, whereas saveComment's result type is cReturn.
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
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The outcome comes back as a cReturn, read only after the error and cancel check.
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
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns a cUser, the larger of the two user types in this file.
        ''' </summary>
        Public ReadOnly Property Result() As cUser
            Get
                Me.RaiseExceptionIfNecessary
                ' A reference cast, so an object of another type, such as a cOBDELIXUser, would
                ' throw InvalidCastException.
                Return CType(Me.results(0),cUser)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class logUser2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same cUser result as logUser; the two differ only in the event they serve.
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
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A cReturn result, guarded and cast like saveComment's.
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
    Partial Public Class getCurTimeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The result is a cReturn, not a Date; whatever it holds is in id and text.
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
    Partial Public Class chkBulldogCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Another cReturn result. A Nothing here means results(0) held no value.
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
    Partial Public Class getUsersADXbyDatesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A DataSet result, cast by reference.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Reading Result after an error throws, so test e.Error first to handle failure
                ' without an exception.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class chkOBDELIXAppUpgradeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A String result, like chkOBDELIXUpgrade; Nothing stays Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getOBDELIXStatsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A DataSet result; getOBDELIXStatsMini returns the same type.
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
    Partial Public Class getOBDELIXStatsMiniCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A DataSet, cast as for getOBDELIXStats.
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
    Partial Public Class getLastMinHitsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A String result. Any number in it stays text and must be parsed by the caller.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class getSendHistCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A DataSet result, read through its tables.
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
    Partial Public Class dropSendFilesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A String result, converted like the other String results.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing stays Nothing, and a boxed value of another type is converted to its
                ' text.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler type for chkIn's completion; e carries Error, Cancelled, UserState and the Integer
    ''' Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub chkInCompletedEventHandler(ByVal sender As Object, ByVal e As chkInCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for chkFACT's completion; e.Result is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub chkFACTCompletedEventHandler(ByVal sender As Object, ByVal e As chkFACTCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for chkFUSender; e.Result is the Boolean, and it can be read only when e.Error is
    ''' Nothing and e.Cancelled is False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub chkFUSenderCompletedEventHandler(ByVal sender As Object, ByVal e As chkFUSenderCompletedEventArgs)
    
    ''' <summary>
    ''' e.Result is the String from chkFUSProj.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub chkFUSProjCompletedEventHandler(ByVal sender As Object, ByVal e As chkFUSProjCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for addFUS; read e.Result only after checking e.Error.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub addFUSCompletedEventHandler(ByVal sender As Object, ByVal e As addFUSCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for addFactLog; e.Result is an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub addFactLogCompletedEventHandler(ByVal sender As Object, ByVal e As addFactLogCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for chkOBDELIXUpgrade, with a String result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub chkOBDELIXUpgradeCompletedEventHandler(ByVal sender As Object, ByVal e As chkOBDELIXUpgradeCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for getOBDELIXUpgrade, with a String result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getOBDELIXUpgradeCompletedEventHandler(ByVal sender As Object, ByVal e As getOBDELIXUpgradeCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for chkInUser; e.Result is a DataSet or Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub chkInUserCompletedEventHandler(ByVal sender As Object, ByVal e As chkInUserCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for chkInUser2, with the same result type as chkInUser.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub chkInUser2CompletedEventHandler(ByVal sender As Object, ByVal e As chkInUser2CompletedEventArgs)
    
    ''' <summary>
    ''' Handler for chkUser; e.Result is a cOBDELIXUser.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub chkUserCompletedEventHandler(ByVal sender As Object, ByVal e As chkUserCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for chkLogin. e.UserState is the userState value the args were built with, which
    ''' lets one handler tell calls apart.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub chkLoginCompletedEventHandler(ByVal sender As Object, ByVal e As chkLoginCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for sendOBDELIXEmail; e.Result is a cReturn.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub sendOBDELIXEmailCompletedEventHandler(ByVal sender As Object, ByVal e As sendOBDELIXEmailCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for getMarkets; e.Result is a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getMarketsCompletedEventHandler(ByVal sender As Object, ByVal e As getMarketsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for getDistMkts; e.Result is a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getDistMktsCompletedEventHandler(ByVal sender As Object, ByVal e As getDistMktsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for getClients; e.Result is a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getClientsCompletedEventHandler(ByVal sender As Object, ByVal e As getClientsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for getContacts; e.Result is a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getContactsCompletedEventHandler(ByVal sender As Object, ByVal e As getContactsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for getContact; e.Result is a DataSet, not a single record.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getContactCompletedEventHandler(ByVal sender As Object, ByVal e As getContactCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for getClient; e.Result is a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getClientCompletedEventHandler(ByVal sender As Object, ByVal e As getClientCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for getComments; e.Result is a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getCommentsCompletedEventHandler(ByVal sender As Object, ByVal e As getCommentsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for saveComment; e.Result is a cReturn.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub saveCommentCompletedEventHandler(ByVal sender As Object, ByVal e As saveCommentCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for logUser; e.Result is a cUser.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub logUserCompletedEventHandler(ByVal sender As Object, ByVal e As logUserCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for logUser2; e.Result is a cUser, as for logUser.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub logUser2CompletedEventHandler(ByVal sender As Object, ByVal e As logUser2CompletedEventArgs)
    
    ''' <summary>
    ''' Handler for projChkIn; e.Result is a cReturn.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub projChkInCompletedEventHandler(ByVal sender As Object, ByVal e As projChkInCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for getCurTime; e.Result is a cReturn.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getCurTimeCompletedEventHandler(ByVal sender As Object, ByVal e As getCurTimeCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for chkBulldog; e.Result is a cReturn.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub chkBulldogCompletedEventHandler(ByVal sender As Object, ByVal e As chkBulldogCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for getUsersADXbyDates; e.Result is a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getUsersADXbyDatesCompletedEventHandler(ByVal sender As Object, ByVal e As getUsersADXbyDatesCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for chkOBDELIXAppUpgrade; e.Result is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub chkOBDELIXAppUpgradeCompletedEventHandler(ByVal sender As Object, ByVal e As chkOBDELIXAppUpgradeCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for getOBDELIXStats; e.Result is a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getOBDELIXStatsCompletedEventHandler(ByVal sender As Object, ByVal e As getOBDELIXStatsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for getOBDELIXStatsMini; e.Result is a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getOBDELIXStatsMiniCompletedEventHandler(ByVal sender As Object, ByVal e As getOBDELIXStatsMiniCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for getLastMinHits; e.Result is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getLastMinHitsCompletedEventHandler(ByVal sender As Object, ByVal e As getLastMinHitsCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for getSendHist; e.Result is a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub getSendHistCompletedEventHandler(ByVal sender As Object, ByVal e As getSendHistCompletedEventArgs)
    
    ''' <summary>
    ''' Handler for dropSendFiles; e.Result is a String, and reading it after a failure throws.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.312")>  _
    Public Delegate Sub dropSendFilesCompletedEventHandler(ByVal sender As Object, ByVal e As dropSendFilesCompletedEventArgs)
End Namespace
