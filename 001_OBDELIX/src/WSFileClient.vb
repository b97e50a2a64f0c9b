Imports System.ComponentModel
Imports System.Threading

''' <summary>
''' Sends a stream to the HFileServ service in chunks. Upload returns at once; the work runs on
''' its own thread, and the events are raised on the thread that called Upload.
''' </summary>
Friend Class WSFileClient
    Inherits Component

    ''' <summary>Raised once, before anything is sent.</summary>
    Friend Event Uploading As EventHandler
    ''' <summary>Raised before each chunk goes out; a handler may change e.ChunkData.</summary>
    Friend Event Sending(ByVal sender As Object, ByVal e As SendEventArgs)
    ''' <summary>Raised when every chunk has been sent.</summary>
    Friend Event Uploaded As EventHandler
    ''' <summary>Raised instead of Uploaded when a call fails; nothing more is sent.</summary>
    Friend Event Exception(ByVal sender As Object, ByVal e As WSFileExceptionEventArgs)

    Friend Property ChunkSize As Integer
    Friend Property DestinationFileName As String
    Friend Property SourceStream As IO.Stream
    Friend Property State As State = State.Dormant
    Friend Property URL As String

    Friend Sub New(ByVal container As IContainer)
        container.Add(Me)
    End Sub

    Friend Sub Upload()
        Dim context As SynchronizationContext = If(SynchronizationContext.Current, New SynchronizationContext())
        State = State.Starting
        Dim worker As New Thread(Sub() Send(context))
        worker.IsBackground = True
        worker.Start()
    End Sub

    Private Sub Send(ByVal context As SynchronizationContext)
        Try
            Dim service As New wsfileservice2.HFileServ()
            service.Url = URL
            Dim total As Long = SourceStream.Length
            Dim chunks As Integer = CInt((total + ChunkSize - 1) \ ChunkSize)
            context.Post(Sub() RaiseEvent Uploading(Me, EventArgs.Empty), Nothing)
            Dim init As New wsfileservice2.WSFileInit()
            init.FileName = DestinationFileName
            init.FileSize = total
            init.ChunkCount = chunks
            Dim started As wsfileservice2.WSFileInitResponse = service.WSFileInitialize(init)
            If Not started.Accepted Then Throw New InvalidOperationException(started.Message)
            State = State.Sending
            For n As Integer = 1 To chunks
                Dim bytes(CInt(Math.Min(ChunkSize, total - (n - 1) * CLng(ChunkSize))) - 1) As Byte
                Dim read As Integer = 0
                Do While read < bytes.Length
                    read += SourceStream.Read(bytes, read, bytes.Length - read)
                Loop
                Dim e As New SendEventArgs(n, chunks, bytes)
                context.Send(Sub() RaiseEvent Sending(Me, e), Nothing)
                Dim chunk As New wsfileservice2.WSFileChunk()
                chunk.FileName = DestinationFileName
                chunk.ChunkNumber = n - 1
                chunk.Data = e.ChunkData
                Dim reply As wsfileservice2.WSFileUploadChunkResponse = service.UploadChunk(chunk)
                If Not reply.Accepted Then Throw New InvalidOperationException(reply.Message)
            Next
            State = State.Dormant
            context.Post(Sub() RaiseEvent Uploaded(Me, EventArgs.Empty), Nothing)
        Catch ex As System.Exception
            State = State.Dormant
            context.Post(Sub() RaiseEvent Exception(Me, New WSFileExceptionEventArgs(ex)), Nothing)
        End Try
    End Sub
End Class

''' <summary>What WSFileClient.Upload is doing.</summary>
Friend Enum State
    Dormant
    Starting
    Sending
End Enum

''' <summary>The error that stopped an upload.</summary>
Friend Class WSFileExceptionEventArgs
    Inherits EventArgs
    Friend ReadOnly ex As System.Exception

    Friend Sub New(ByVal ex As System.Exception)
        Me.ex = ex
    End Sub
End Class
