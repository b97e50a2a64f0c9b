Option Strict Off
Option Explicit On


' The chunked upload's message types, in the shape that the proxy generator gives them.
Namespace wsfileservice2
    
    ''' <summary>
    ''' Opening message of a chunked upload, giving the file's name, its size and how many chunks it
    ''' will be split into. XmlSerializer writes it as a type in the HFileServ namespace, with one
    ''' element per public property in the order declared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/HookExchange/HFileServ")>  _
    Public Class WSFileInit
        
        ''' <summary>
        ''' This is the name under which the upload is opened. Each WSFileChunk repeats it in its
        ''' own FileName, since no other field in these types ties a chunk to its upload.
        ''' </summary>
        Private FileNameField As String
        
        ''' <summary>
        ''' It is a Long rather than an Integer, so a size above Integer.MaxValue (about 2 GB) still
        ''' fits.
        ''' </summary>
        Private FileSizeField As Long
        
        ''' <summary>
        ''' It is the total number of chunks the sender means to send. Nothing in this type checks
        ''' it against FileSize or against the chunks actually sent.
        ''' </summary>
        Private ChunkCountField As Integer
        
        Public Property FileName() As String
            Get
                Return Me.FileNameField
            End Get
            Set
                Me.FileNameField = value
            End Set
        End Property
        
        Public Property FileSize() As Long
            Get
                Return Me.FileSizeField
            End Get
            Set
                Me.FileSizeField = value
            End Set
        End Property
        
        Public Property ChunkCount() As Integer
            Get
                Return Me.ChunkCountField
            End Get
            Set
                Me.ChunkCountField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Reply to WSFileInit. When the reply has no Accepted element, the field keeps the Boolean
    ''' default False, so a caller testing Accepted sees a refusal unless the server sent true.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/HookExchange/HFileServ")>  _
    Public Class WSFileInitResponse
        
        Private AcceptedField As Boolean
        
        ''' <summary>
        ''' It stays Nothing when the reply carries no Message element, so a caller that prints or
        ''' compares it must allow for that.
        ''' </summary>
        Private MessageField As String
        
        Public Property Accepted() As Boolean
            Get
                Return Me.AcceptedField
            End Get
            Set
                Me.AcceptedField = value
            End Set
        End Property
        
        Public Property Message() As String
            Get
                Return Me.MessageField
            End Get
            Set
                Me.MessageField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' One piece of the file being uploaded. It is matched to its upload only by FileName, and
    ''' ChunkNumber gives its place among the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/HookExchange/HFileServ")>  _
    Public Class WSFileChunk
        
        Private FileNameField As String
        
        ''' <summary>
        ''' The type puts no bound on this number. Where counting starts and what order the chunks
        ''' come in are left to the sender and receiver.
        ''' </summary>
        Private ChunkNumberField As Integer
        
        Private DataField As Byte()
        
        Public Property FileName() As String
            Get
                Return Me.FileNameField
            End Get
            Set
                Me.FileNameField = value
            End Set
        End Property
        
        Public Property ChunkNumber() As Integer
            Get
                Return Me.ChunkNumberField
            End Get
            Set
                Me.ChunkNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The array goes over the wire as base64 text, so every 3 bytes take 4 characters: a
        ''' 30,000-byte chunk becomes 40,000 characters. A Nothing array leaves the element out of
        ''' the message.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property Data() As Byte()
            Get
                Return Me.DataField
            End Get
            Set
                Me.DataField = value
            End Set
        End Property
    End Class

    
    ''' <summary>
    ''' Per-chunk reply. It has the same two fields as WSFileInitResponse but is a separate XML
    ''' type, so one cannot be read in place of the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9037.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/HookExchange/HFileServ")>  _
    Public Class WSFileUploadChunkResponse
        
        ''' <summary>
        ''' Like the init reply, it reads as False when the element is missing.
        ''' </summary>
        Private AcceptedField As Boolean
        
        Private MessageField As String
        
        Public Property Accepted() As Boolean
            Get
                Return Me.AcceptedField
            End Get
            Set
                Me.AcceptedField = value
            End Set
        End Property
        
        Public Property Message() As String
            Get
                Return Me.MessageField
            End Get
            Set
                Me.MessageField = value
            End Set
        End Property
    End Class
End Namespace
