' Stand-in for the HFileServ service (/HFileServ.asmx): the chunked upload, the recording of sent
' files, and the chunked download. Each Public Function is an operation of the same name.
Public Class HFileServ
    Private ReadOnly store As StubStore

    Public Sub New(store As StubStore)
        Me.store = store
    End Sub

    ''' <summary>Starts an upload under the destination name; a new one replaces an older one.</summary>
    Public Function WSFileInitialize(Init As WSFileInit) As UploadReply
        If Init Is Nothing OrElse String.IsNullOrEmpty(Init.FileName) Then
            Return New UploadReply With {.Message = "No file name was given."}
        End If
        store.Uploads.RemoveAll(Function(u) u.Name = Init.FileName)
        Dim upload As New StubUpload With {.Name = Init.FileName, .ChunkCount = Init.ChunkCount,
            .DataPath = Path.Combine(store.UploadFolder, Guid.NewGuid().ToString("N") & "-" & StubStore.BareName(Init.FileName))}
        File.WriteAllBytes(upload.DataPath, New Byte() {})
        store.Uploads.Add(upload)
        Return New UploadReply With {.Accepted = True, .Message = "Ready"}
    End Function

    ''' <summary>Appends the next chunk; a chunk for an unknown upload, or out of order, is refused.</summary>
    Public Function UploadChunk(Chunk As WSFileChunk) As UploadReply
        Dim upload As StubUpload = Nothing
        If Chunk IsNot Nothing Then upload = store.Uploads.FirstOrDefault(Function(u) u.Name = Chunk.FileName)
        If upload Is Nothing Then Return New UploadReply With {.Message = "No upload was started for this file."}
        If Chunk.ChunkNumber <> upload.Received Then
            Return New UploadReply With {.Message = "Chunk " & Chunk.ChunkNumber & " came out of order."}
        End If
        Using stream As New FileStream(upload.DataPath, FileMode.Append)
            If Chunk.Data IsNot Nothing Then stream.Write(Chunk.Data, 0, Chunk.Data.Length)
        End Using
        upload.Received += 1
        Return New UploadReply With {.Accepted = True, .Message = "Received"}
    End Function

    ''' <summary>
    ''' Records a file for each address in addto, linked to the finished upload that newT names.
    ''' </summary>
    Public Function sendTest(newT As cOBDELIX) As FileReturn
        Dim temp As String = If(newT.tempfilename, "")
        Dim upload As StubUpload = store.Uploads.LastOrDefault(Function(u) u.Received = u.ChunkCount AndAlso
            (u.Name = temp OrElse (temp.Length = 100 AndAlso u.Name.StartsWith(temp)) OrElse StubStore.BareName(u.Name) = newT.filename))
        If upload Is Nothing Then Return New FileReturn With {.text = "No upload matches " & newT.filename}
        Dim addresses As String() = StubStore.SplitList(newT.addto)
        If addresses.Length = 0 Then Return New FileReturn With {.text = "No address to send to."}
        Dim first As StubFile = Nothing
        For Each address As String In addresses
            Dim f As StubFile = store.AddFile(New StubFile With {.AddFrom = newT.addfrom, .AddTo = address, .FileName = newT.filename,
                .TempFileName = StubStore.BareName(upload.Name), .Calls = newT.calls, .Market = newT.market, .TestDate = newT.testdate,
                .Expires = If(newT.expires = Date.MinValue, CType(Nothing, Date?), newT.expires), .UploadDate = Date.Now, .DataPath = upload.DataPath})
            If first Is Nothing Then first = f
        Next
        Return New FileReturn With {.id = first.Id, .text = String.Join(";", addresses)}
    End Function

    ''' <summary>
    ''' One of eleven chunks of a file sent to strLogin: chunks 0 to 9 hold tbytes \ 10 bytes and
    ''' chunk 10 the rest. A file under 10 bytes comes whole in chunk 0, the others empty. A
    ''' refused request has tbytes 0.
    ''' </summary>
    Public Function GetOBDELIXFile2(strLogin As String, strInputPW As String, FChunk As Integer, fid As Integer) As cLFile
        Dim user As StubUser = store.FindUser(strLogin)
        Dim f As StubFile = ReceivedFile(strLogin, fid)
        If user Is Nothing OrElse user.Password <> strInputPW OrElse f Is Nothing OrElse FChunk < 0 OrElse FChunk > 10 Then
            Return New cLFile With {.fbytes = New Byte() {}}
        End If
        Dim data As Byte() = File.ReadAllBytes(f.DataPath)
        Dim size As Integer = If(data.Length < 10, data.Length, data.Length \ 10)
        Dim start As Integer = Math.Min(FChunk * size, data.Length)
        Dim count As Integer = If(FChunk < 10, Math.Min(size, data.Length - start), data.Length - start)
        Dim part(count - 1) As Byte
        Array.Copy(data, start, part, 0, count)
        Return New cLFile With {.tbytes = data.Length, .bbytes = count, .fbytes = part}
    End Function

    Public Function setDLoad(userEmail As String, fileid As Integer) As FileReturn
        Dim f As StubFile = ReceivedFile(userEmail, fileid)
        If f Is Nothing Then Return New FileReturn With {.text = "File " & fileid & " was not found for " & userEmail}
        f.DnloadDate = Date.Now
        Return New FileReturn With {.id = 1, .text = "Downloaded"}
    End Function

    Public Function remDLoad(userEmail As String, fileid As Integer) As FileReturn
        Dim f As StubFile = ReceivedFile(userEmail, fileid)
        If f Is Nothing Then Return New FileReturn With {.text = "File " & fileid & " was not found for " & userEmail}
        f.Removed = True
        Return New FileReturn With {.id = 1, .text = "Removed"}
    End Function

    Private Function ReceivedFile(userEmail As String, fileid As Integer) As StubFile
        Return store.Files.FirstOrDefault(Function(x) x.Id = fileid AndAlso Not x.Removed AndAlso StubStore.SameAddress(x.AddTo, userEmail))
    End Function
End Class
