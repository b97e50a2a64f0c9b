' Defines the data shapes exchanged with a file web service, and the plumbing for its asynchronous
' calls. cLFile, cOBDELIX and cReturn are plain property bags that the XML serializer fills from,
' and writes to, the service's messages; each property reads and writes a private backing field
' directly. Every CompletedEventArgs class keeps the raw results array passed to its constructor.
' Its typed Result first rethrows any error or cancellation and only then casts element zero. Each
' delegate fixes the handler signature for one completion event, so an operation's args class and
' delegate must change together.
Option Strict Off
Option Explicit On


Namespace wsfileservice2
    
    ''' <summary>
    ''' The XML serializer matches property names and this namespace against the service's messages.
    ''' Renaming a property or changing the namespace stops those elements from binding, and the
    ''' same applies to cOBDELIX and cReturn.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/HookExchange/HFileServ")>  _
    Public Class cLFile
        
        ''' <summary>
        ''' Double, not an integer type, so a value read from the message keeps any fractional part;
        ''' an instance that never had it set carries 0, and the serializer still writes that 0 out.
        ''' </summary>
        Private tbytesField As Double
        
        ''' <summary>
        ''' A value type with no matching Specified property, so the serializer emits this element
        ''' on every write, even when it was never assigned and holds 0.
        ''' </summary>
        Private bbytesField As Integer
        
        Private fbytesField() As Byte
        
        Public Property tbytes() As Double
            Get
                Return Me.tbytesField
            End Get
            Set
                Me.tbytesField = value
            End Set
        End Property
        
        Public Property bbytes() As Integer
            Get
                Return Me.bbytesField
            End Get
            Set
                Me.bbytesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The base64Binary data type makes the serializer write the array as base64 text inside
        ''' the element and decode it back into bytes on read, rather than treating it as a repeated
        ''' element list.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property fbytes() As Byte()
            Get
                Return Me.fbytesField
            End Get
            Set
                Me.fbytesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A flat record of integers, strings and dates with no behaviour: no setter checks, trims or
    ''' normalizes its value, so whatever the message carries reaches the caller unchanged,
    ''' including Nothing for a string element that is absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/HookExchange/HFileServ")>  _
    Public Class cOBDELIX
        
        ''' <summary>
        ''' Integer, so 0 is both the unset value and a value that can be sent; this class alone
        ''' gives no way to tell the two apart.
        ''' </summary>
        Private fileidField As Integer
        
        Private addtoField As String
        
        Private addfromField As String
        
        ''' <summary>
        ''' Kept and serialized as a plain string like every other text field here, with no
        ''' transformation applied in either direction.
        ''' </summary>
        Private pwField As String
        
        Private filenameField As String
        
        ''' <summary>
        ''' Integer with no named values or range check in this class, so any number the service
        ''' sends is accepted as is.
        ''' </summary>
        Private statusField As Integer
        
        Private tempfilenameField As String
        
        ''' <summary>
        ''' The three Date fields are value types with no Specified companions, so an instance built
        ''' locally without setting them serializes Date.MinValue rather than leaving the element
        ''' out.
        ''' </summary>
        Private uploaddateField As Date
        
        Private dnloaddateField As Date
        
        Private expiresField As Date
        
        Private callsField As String
        
        Private marketField As String
        
        ''' <summary>
        ''' Typed as String, unlike the Date fields above, so its text is never parsed or checked as
        ''' a date during serialization.
        ''' </summary>
        Private testdateField As String
        
        Public Property fileid() As Integer
            Get
                Return Me.fileidField
            End Get
            Set
                Me.fileidField = value
            End Set
        End Property
        
        Public Property addto() As String
            Get
                Return Me.addtoField
            End Get
            Set
                Me.addtoField = value
            End Set
        End Property
        
        Public Property addfrom() As String
            Get
                Return Me.addfromField
            End Get
            Set
                Me.addfromField = value
            End Set
        End Property
        
        Public Property pw() As String
            Get
                Return Me.pwField
            End Get
            Set
                Me.pwField = value
            End Set
        End Property
        
        Public Property filename() As String
            Get
                Return Me.filenameField
            End Get
            Set
                Me.filenameField = value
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
        
        Public Property tempfilename() As String
            Get
                Return Me.tempfilenameField
            End Get
            Set
                Me.tempfilenameField = value
            End Set
        End Property
        
        Public Property uploaddate() As Date
            Get
                Return Me.uploaddateField
            End Get
            Set
                Me.uploaddateField = value
            End Set
        End Property
        
        Public Property dnloaddate() As Date
            Get
                Return Me.dnloaddateField
            End Get
            Set
                Me.dnloaddateField = value
            End Set
        End Property
        
        Public Property expires() As Date
            Get
                Return Me.expiresField
            End Get
            Set
                Me.expiresField = value
            End Set
        End Property
        
        Public Property calls() As String
            Get
                Return Me.callsField
            End Get
            Set
                Me.callsField = value
            End Set
        End Property
        
        Public Property market() As String
            Get
                Return Me.marketField
            End Get
            Set
                Me.marketField = value
            End Set
        End Property
        
        Public Property testdate() As String
            Get
                Return Me.testdateField
            End Get
            Set
                Me.testdateField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs an integer id with a text string; the setDLoad, remDLoad, sendTestOld and sendTest
    ''' event args all hand back this type as their Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/HookExchange/HFileServ")>  _
    Public Class cReturn
        
        ''' <summary>
        ''' Defaults to 0 when not set; any meaning of particular id values is not defined in this
        ''' class.
        ''' </summary>
        Private idField As Integer
        
        Private textField As String
        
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
    
    ''' <summary>
    ''' Every CompletedEventArgs class here follows the same pattern: the constructor passes error,
    ''' cancellation and user state to the AsyncCompletedEventArgs base and keeps the results array,
    ''' and Result guards before it unpacks.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class WSFileInitializeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The array holds the operation's outputs, with the return value at index 0; Result reads
        ''' only that slot, so other entries are ignored.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in the same assembly can build these args; the array is stored as
        ''' is, so later changes to it by the caller show through Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As WSFileInitResponse
            Get
                ' AsyncCompletedEventArgs throws here if the call failed
                ' (TargetInvocationException wrapping Error) or was cancelled
                ' (InvalidOperationException), so the cast below runs only for a completed call.
                Me.RaiseExceptionIfNecessary
                ' The cast throws InvalidCastException if element zero holds another type; if
                ' results is Nothing or empty, the indexer throws before any cast is tried.
                Return CType(Me.results(0),WSFileInitResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same guard and unpack pattern as above, with Result typed as WSFileUploadChunkResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadChunkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As WSFileUploadChunkResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),WSFileUploadChunkResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result here is a value type, so its conversion behaves differently from the reference-typed
    ''' Results around it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class chkTestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Converting Nothing to Integer in VB gives 0 rather than throwing, so a missing
                ' value in element zero reads as 0, the same as a genuine 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Returns the DataSet object itself from element zero, so changes a handler makes to it are
    ''' seen by anyone else holding the same reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class chkTestsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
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
    
    ''' <summary>
    ''' setDLoad and remDLoad both resolve to cReturn, so a single routine that reads id and text
    ''' can handle either completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class setDLoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As cReturn
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cReturn)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as setDLoadCompletedEventArgs; only the event it belongs to differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class remDLoadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As cReturn
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cReturn)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is a String; if element zero is Nothing, the cast passes Nothing through, so handlers
    ''' must allow for it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class MovePHXFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' sendTestOld and sendTest share the cReturn result type, so switching a caller between them
    ''' needs no change to its result handling.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class sendTestOldCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As cReturn
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cReturn)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same guard and unpack pattern as above, with Result typed as cReturn.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class sendTestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As cReturn
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cReturn)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOBDELIXFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' GetOBDELIXFile and GetOBDELIXFile2 both yield a cLFile, so code handling one result can handle
        ''' the other.
        ''' </summary>
        Public ReadOnly Property Result() As cLFile
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cLFile)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same constructor and guard as GetOBDELIXFileCompletedEventArgs; only the delegate and event
    ''' it pairs with differ.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetOBDELIXFile2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As cLFile
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the cLFile instance stored in element zero; nothing is copied here, so
                ' edits to its fbytes array affect that same instance.
                Return CType(Me.results(0),cLFile)
            End Get
        End Property
    End Class
    
    
    ''' <summary>
    ''' Handler signature for the WSFileInitialize completion: sender is the object raising the
    ''' event, and e carries the outcome, which should be read through Result so errors surface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub WSFileInitializeCompletedEventHandler(ByVal sender As Object, ByVal e As WSFileInitializeCompletedEventArgs)
    
    ''' <summary>
    ''' A handler for this event that reads e.Result on a failed or cancelled upload gets the
    ''' exception described above, so check e.Error or e.Cancelled first when that is not wanted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub UploadChunkCompletedEventHandler(ByVal sender As Object, ByVal e As UploadChunkCompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with chkTestCompletedEventArgs, whose Integer Result reads 0 when element zero is
    ''' missing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub chkTestCompletedEventHandler(ByVal sender As Object, ByVal e As chkTestCompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with chkTestsCompletedEventArgs; the handler receives the DataSet through e.Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub chkTestsCompletedEventHandler(ByVal sender As Object, ByVal e As chkTestsCompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with setDLoadCompletedEventArgs; changing that class's name or Result type requires
    ''' changing this signature to match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub setDLoadCompletedEventHandler(ByVal sender As Object, ByVal e As setDLoadCompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with remDLoadCompletedEventArgs, which yields the same cReturn shape as setDLoad.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub remDLoadCompletedEventHandler(ByVal sender As Object, ByVal e As remDLoadCompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with MovePHXFileCompletedEventArgs, whose String Result may be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub MovePHXFileCompletedEventHandler(ByVal sender As Object, ByVal e As MovePHXFileCompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with sendTestOldCompletedEventArgs; its signature matches sendTest's in every respect
    ''' except the args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub sendTestOldCompletedEventHandler(ByVal sender As Object, ByVal e As sendTestOldCompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with sendTestCompletedEventArgs, which also returns cReturn.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub sendTestCompletedEventHandler(ByVal sender As Object, ByVal e As sendTestCompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with GetOBDELIXFileCompletedEventArgs; the handler gets the cLFile, including its
    ''' decoded bytes, from e.Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub GetOBDELIXFileCompletedEventHandler(ByVal sender As Object, ByVal e As GetOBDELIXFileCompletedEventArgs)
    
    ''' <summary>
    ''' Pairs with GetOBDELIXFile2CompletedEventArgs; its args differ in type from those above, so
    ''' one method can serve both events only if it uses the AsyncCompletedEventArgs base for e.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub GetOBDELIXFile2CompletedEventHandler(ByVal sender As Object, ByVal e As GetOBDELIXFile2CompletedEventArgs)
    
End Namespace
