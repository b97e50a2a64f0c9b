' Stand-in for the services' database: users and projects from the data file, then users,
' files and logs in memory; uploaded bytes and outgoing mail in the data folder.
Public Class StubUser
    Public Id As Integer
    Public Email As String
    Public FName As String
    Public LName As String
    Public Password As String
End Class

Public Class StubFile
    Public Id As Integer
    Public AddFrom As String
    Public AddTo As String
    Public FileName As String
    Public TempFileName As String
    Public Calls As String
    Public Market As String
    Public TestDate As String
    Public Expires As Date?
    Public UploadDate As Date
    Public DnloadDate As Date?
    Public Removed As Boolean
    Public DataPath As String
End Class

Public Class StubUpload
    Public Name As String
    Public ChunkCount As Integer
    Public Received As Integer
    Public DataPath As String
End Class

Public Class StubStore
    Public ReadOnly Users As New List(Of StubUser)
    Public ReadOnly Projects As New List(Of KeyValuePair(Of String, String))
    Public ReadOnly Files As New List(Of StubFile)
    Public ReadOnly Uploads As New List(Of StubUpload)
    Public ReadOnly Logs As New List(Of String)
    Public ReadOnly UploadFolder As String
    Public ReadOnly OutboxFolder As String
    Private lastFileId As Integer = 0

    Public Sub New(dataFile As String, dataFolder As String)
        Dim data As XDocument = XDocument.Load(dataFile)
        For Each u As XElement In data.Root.Elements("user")
            AddUser(u.@email, u.@fname, u.@lname, u.@pw)
        Next
        For Each p As XElement In data.Root.Elements("project")
            Projects.Add(New KeyValuePair(Of String, String)(p.@name, p.@status))
        Next
        UploadFolder = Path.Combine(dataFolder, "uploads")
        OutboxFolder = Path.Combine(dataFolder, "outbox")
        For Each folder As String In {UploadFolder, OutboxFolder}
            If Directory.Exists(folder) Then Directory.Delete(folder, True)
            Directory.CreateDirectory(folder)
        Next
    End Sub

    Public Function FindUser(email As String) As StubUser
        Return Users.FirstOrDefault(Function(u) SameAddress(u.Email, email))
    End Function

    Public Function AddUser(email As String, fname As String, lname As String, password As String) As StubUser
        Dim user As New StubUser With {.Id = Users.Count + 1, .Email = email, .FName = fname, .LName = lname, .Password = password}
        Users.Add(user)
        Return user
    End Function

    Public Function FindProject(name As String) As Integer
        Return Projects.FindIndex(Function(p) String.Equals(p.Key, name, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Function AddFile(file As StubFile) As StubFile
        lastFileId += 1
        file.Id = lastFileId
        Files.Add(file)
        Return file
    End Function

    Public Function Log(entry As String) As Integer
        Logs.Add(entry)
        Console.WriteLine("AdxServer log " & Logs.Count & ": " & entry)
        Return Logs.Count
    End Function

    Public Shared Function SameAddress(a As String, b As String) As Boolean
        Return String.Equals(Trim(a), Trim(b), StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>Splits a list (addresses, file ids) on ";" and ",", dropping blanks.</summary>
    Public Shared Function SplitList(list As String) As String()
        Return If(list, "").Split(";"c, ","c).Select(Function(a) a.Trim()).Where(Function(a) a.Length > 0).ToArray()
    End Function

    ''' <summary>The bare name of a path written with either kind of slash.</summary>
    Public Shared Function BareName(name As String) As String
        Return name.Substring(name.LastIndexOfAny({"\"c, "/"c}) + 1)
    End Function
End Class
