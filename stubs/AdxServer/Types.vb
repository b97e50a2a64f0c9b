' Stand-in for the adxchg and HFileServ services' message types: the same element names and
' XmlType namespaces as the generated clients, holding only the members the stand-in uses.
Imports System.Xml.Serialization

<XmlType("cOBDELIXUser", [Namespace]:="http://tempuri.org/OBDELIX/adxchg")>
Public Class cOBDELIXUser
    Public email As String
    Public fname As String
    Public lname As String
    Public pword As String
    Public val As Integer
End Class

<XmlType("cReturn", [Namespace]:="http://tempuri.org/OBDELIX/adxchg")>
Public Class AdxReturn
    Public id As Integer
    Public text As String
End Class

<XmlType("cReturn", [Namespace]:="http://tempuri.org/HookExchange/HFileServ")>
Public Class FileReturn
    Public id As Integer
    Public text As String
End Class

<XmlType("cLFile", [Namespace]:="http://tempuri.org/HookExchange/HFileServ")>
Public Class cLFile
    Public tbytes As Double
    Public bbytes As Integer
    <XmlElement(DataType:="base64Binary")> Public fbytes As Byte()
End Class

<XmlType("cOBDELIX", [Namespace]:="http://tempuri.org/HookExchange/HFileServ")>
Public Class cOBDELIX
    Public addto As String
    Public addfrom As String
    Public pw As String
    Public filename As String
    Public tempfilename As String
    Public expires As Date
    Public calls As String
    Public market As String
    Public testdate As String
End Class

<XmlType("WSFileInit", [Namespace]:="http://tempuri.org/HookExchange/HFileServ")>
Public Class WSFileInit
    Public FileName As String
    Public FileSize As Long
    Public ChunkCount As Integer
End Class

''' <summary>WSFileInitResponse and WSFileUploadChunkResponse, which hold the same members.</summary>
<XmlType("WSFileInitResponse", [Namespace]:="http://tempuri.org/HookExchange/HFileServ")>
Public Class UploadReply
    Public Accepted As Boolean
    Public Message As String
End Class

<XmlType("WSFileChunk", [Namespace]:="http://tempuri.org/HookExchange/HFileServ")>
Public Class WSFileChunk
    Public FileName As String
    Public ChunkNumber As Integer
    <XmlElement(DataType:="base64Binary")> Public Data As Byte()
End Class
