''' <summary>
''' Progress details for one chunk of a chunked send; only ChunkData can be changed after
''' construction.
''' </summary>
Friend Class SendEventArgs
    Inherits System.EventArgs
    Private _chunkNumber As Integer
    Private _totalChunks As Integer
    Private _chunkData As Byte()

    ''' <summary>
    ''' Initializes a new instance of the <see cref="SendEventArgs" /> class.
    ''' </summary>
    ''' <param name="ChunkNumber">The chunk number.</param>
    ''' <param name="TotalChunks">The total chunks.</param>
    ''' <param name="ChunkData">The chunk data.</param>
    Friend Sub New(ByVal ChunkNumber As Integer, ByVal TotalChunks As Integer, ByVal ChunkData As Byte())
        _chunkNumber = ChunkNumber
        _totalChunks = TotalChunks
        _chunkData = ChunkData
    End Sub

    ''' <summary>
    ''' Gets the chunk number.
    ''' </summary>
    Friend ReadOnly Property ChunkNumber() As Integer
        Get
            Return _chunkNumber
        End Get
    End Property

    ''' <summary>
    ''' Gets the total chunks.
    ''' </summary>
    Friend ReadOnly Property TotalChunks() As Integer
        Get
            Return _totalChunks
        End Get
    End Property

    ''' <summary>
    ''' Gets and sets the chunk data.
    ''' </summary>
    Friend Property ChunkData() As Byte()
        Get
            Return _chunkData
        End Get
        Set(ByVal value As Byte())
            _chunkData = value
        End Set
    End Property

    ''' <summary>
    ''' Gets the percent complete.
    ''' </summary>
    Friend ReadOnly Property PercentComplete() As Integer
        Get
            Dim percent As Integer
            ' Zero or negative counts give 0 instead of dividing by zero.
            If TotalChunks <= 0 Then
                percent = 0
            ElseIf ChunkNumber <= 0 Then
                percent = 0
            Else
                ' Chunk numbers count from 1, so the last chunk gives 100. Integer division rounds
                ' down, so chunk 2 of 3 gives 66. A ChunkNumber above TotalChunks gives more than
                ' 100. ChunkNumber * 100 overflows above about 21 million chunks.
                percent = (ChunkNumber * 100) \ TotalChunks
            End If
            Return percent
        End Get
    End Property
End Class
