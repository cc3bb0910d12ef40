' Receives fixed-size data blocks from a connected socket into a ring of preallocated byte buffers
' and hands finished blocks to a consumer. Reception runs either on a dedicated high-priority
' thread (Start) or through chained BeginReceive callbacks (StartViaCallback). Both fill the
' current buffer until DataStreamSize bytes arrive, then advance the write index and signal
' receiveDone. ReadData takes blocks at the read index and waits on receiveDone when none are
' ready. NbrOfFrames and SingleFramesSize must be set before starting, and the shared Initialised
' flag, cleared by Stop, overflow, peer close or a receive error, ends both reception and
' ReadData.
Imports System.Net.Sockets
Imports System.Threading

Namespace CallaLor.ZenlaRix
Public Class AsyncClientStream
    ' AsyncClient statistics
    Public DataStreamSize As Integer = 0 ' Size in byte of one stream
    ''' <summary>
    ''' Both this and SingleFramesSize must be nonzero before Start, or GetNextStreamBuffer returns
    ''' Nothing and nothing starts.
    ''' </summary>
    Public NbrOfFrames As Integer = 0
    Public SingleFramesSize As Integer = 0

    ' AsyncClient private data
    Private Const MinSocketSize = 2097152  ' Used when the customer modify the system socket buffer size to small
    Private NbrOfStreams As Integer = 0
    Private acReadCallBack As AsyncCallback = Nothing
    Private sClient As Socket = Nothing
    Private WriteStreamIndex As Integer = 0
    Private ReadStreamIndex As Integer = 0
    Private CurrentReceive As Integer = 0
    Private Initialised As Boolean = False
    Private ClientThread As Thread = Nothing
    Private CurrentSocketBuffer As Byte() = Nothing
    ''' <summary>
    ''' Ring of block buffers; WriteStreamIndex is the slot being filled, and slots from
    ''' ReadStreamIndex up to it are complete and unread.
    ''' </summary>
    Private bStreamDataBuffer As Byte()()
    ''' <summary>
    ''' Set whenever a block completes or reception ends, so that a waiting ReadData rechecks the
    ''' ring and Initialised.
    ''' </summary>
    Private receiveDone As New ManualResetEvent(False)

    Private Function GetNextStreamBuffer(ByVal SocketClient As Socket) As Byte()
        Dim iSysSockBufSize As Integer = 0

        ' If the size are not know, something bad happen.
        If NbrOfFrames = 0 Or SingleFramesSize = 0 Then
            Return Nothing
        End If

        ' First time called ?
        If (Initialised = False) Then
            ' Setup the stream socket connection
            Initialised = True
            WriteStreamIndex = 0
            ReadStreamIndex = 0
            CurrentReceive = 0
            ' For example, 64-byte frames times 100 frames gives 6400-byte blocks.
            DataStreamSize = SingleFramesSize * NbrOfFrames
            Try
                iSysSockBufSize = SocketClient.ReceiveBufferSize
                If SocketClient.ReceiveBufferSize < MinSocketSize Then
                    SocketClient.ReceiveBufferSize = MinSocketSize
                End If
            Catch
                SocketClient.ReceiveBufferSize = iSysSockBufSize
            End Try
            ' Because / yields a Double, the ratio is scaled by 10 and then rounded to Integer:
            ' 2097152 / 6400 * 10 = 3276.8, giving 3277 slots.
            NbrOfStreams = (SocketClient.ReceiveBufferSize / DataStreamSize) * 10
            ' ReDim takes an upper bound, so the array has NbrOfStreams + 1 entries, but the loop
            ' and the Mod arithmetic only use the first NbrOfStreams.
            ReDim bStreamDataBuffer(NbrOfStreams)
            For i = 0 To NbrOfStreams - 1
                Dim bFrameDataBuffer As Byte() = New Byte(DataStreamSize) {}
                bStreamDataBuffer(i) = bFrameDataBuffer
            Next

            ' return the first good buffer
            Return bStreamDataBuffer(0)
        End If

        ' If the next write index is not busy, return it
        If ((WriteStreamIndex + 1) Mod NbrOfStreams) <> ReadStreamIndex Then
            WriteStreamIndex = (WriteStreamIndex + 1) Mod NbrOfStreams
            'Return the next available buffer
            Return bStreamDataBuffer(WriteStreamIndex)
        End If

        ' Buffer overflow: reception stops, and so does ReadData once woken.
        Initialised = False
        ' Wakes ReadData so it sees Initialised cleared and returns instead of waiting.
        receiveDone.Set()
        MessageBox.Show("Sample buffer overflow", "MSX-E sample error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Return Nothing
    End Function

    ' This function is the main thread
    Private Sub ClientThreadFct()
        Dim iNbByteReceived As Integer = 0
        Try
            ' Waiting socket data from MSX-E
            While Initialised And sClient.Connected And Not IsNothing(CurrentSocketBuffer)
                ' Reads only the rest of the current block, at offset CurrentReceive, so one block
                ' may take several receives.
                iNbByteReceived = sClient.Receive(CurrentSocketBuffer, CurrentReceive, DataStreamSize - CurrentReceive, SocketFlags.None)
                If iNbByteReceived > 0 Then
                    CurrentReceive += iNbByteReceived
                    If CurrentReceive = DataStreamSize Then
                        CurrentReceive = 0
                        ' A Nothing result on overflow ends the While loop on its next check.
                        CurrentSocketBuffer = GetNextStreamBuffer(sClient)
                        receiveDone.Set()
                    End If
                Else
                    ' A zero-byte receive means the peer closed the connection.
                    If Initialised Then
                        MessageBox.Show("MSX-E module have close the socket connection." & vbLf & "This stop the sample", "MSX-E sample error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Initialised = False
                        receiveDone.Set()
                    End If
                    Return
                End If
            End While
        Catch excp As Exception
            ' After Stop has cleared Initialised, the shutdown-induced error is silent.
            If Initialised Then
                Initialised = False
                receiveDone.Set()
                MessageBox.Show("Socket reception exception occur : " + excp.Message, "MSX-E sample error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End Try
    End Sub

    ' With this function, you will got the data in a thread.
    Public Function Start(ByVal SocketClient As Socket) As Boolean
        ' The first call sets up the ring and returns slot 0; it returns Nothing when the frame
        ' sizes are unset.
        CurrentSocketBuffer = GetNextStreamBuffer(SocketClient)
        If Not IsNothing(CurrentSocketBuffer) Then
            sClient = SocketClient
            ' A timeout of 0 makes Receive block without limit until data, shutdown or an error.
            sClient.ReceiveTimeout = 0
            ClientThread = New Thread(AddressOf ClientThreadFct)
            ClientThread.Priority = ThreadPriority.Highest
            ClientThread.Start()
            Return True
        End If
        Return False
    End Function

    ' With this function, you will got the data in a callback
    Public Function StartViaCallback(ByVal SocketClient As Socket) As Boolean
        CurrentSocketBuffer = GetNextStreamBuffer(SocketClient)
        If Not IsNothing(CurrentSocketBuffer) Then
            acReadCallBack = AddressOf ReadCallBack
            sClient = SocketClient
            sClient.ReceiveTimeout = 0
            ' Starts the callback chain; each ReadCallBack issues the next BeginReceive.
            sClient.BeginReceive(CurrentSocketBuffer, 0, DataStreamSize, SocketFlags.None, acReadCallBack, Nothing)
            Return True
        End If
        Return False
    End Function

    Public Function [Stop]() As Boolean
        If Initialised Then
            Initialised = False
            ' Clearing Initialised before shutting down makes the resulting receive error silent
            ' in both reception paths.
            sClient.Shutdown(SocketShutdown.Both)
            receiveDone.Set()
            Return True
        End If
        Return False
    End Function

    Public Function ReadData() As Byte()
        Dim bDataToSave As Byte() = Nothing
        Do While (Initialised And IsNothing(bDataToSave))
            If WriteStreamIndex <> ReadStreamIndex Then
                ' The returned array is the ring slot itself, so the caller must finish with it
                ' before the writer wraps back around to this slot.
                bDataToSave = bStreamDataBuffer(ReadStreamIndex)
                ReadStreamIndex = (ReadStreamIndex + 1) Mod NbrOfStreams
            Else
                receiveDone.WaitOne()
            End If
        Loop
        ' Nothing here means reception has stopped.
        Return bDataToSave
    End Function

    Private Sub ReadCallBack(ByVal asyn As IAsyncResult)
        Dim receivedByte As Integer = 0

        ' Callbacks arriving after Stop or an error are ignored and start no new receive.
        If (asyn.IsCompleted And Initialised) Then
            Try
                receivedByte = sClient.EndReceive(asyn)
            Catch excp As Exception
                ' A failed receive stops the sample, as in ClientThreadFct.
                Initialised = False
                receiveDone.Set()
                MessageBox.Show("Socket reception exception occur : " + excp.Message, "MSX-E sample error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End Try
            If receivedByte <= 0 Then
                MessageBox.Show("MSX-E module have close the socket connection." & vbLf & "This stop the sample", "MSX-E sample error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Initialised = False
                receiveDone.Set()
                Return
            End If
            CurrentReceive += receivedByte
            If CurrentReceive = DataStreamSize Then
                CurrentReceive = 0
                CurrentSocketBuffer = GetNextStreamBuffer(sClient)
                receiveDone.Set()
            End If
            If Initialised And Not IsNothing(CurrentSocketBuffer) AndAlso sClient.Connected Then
                ' Continues a partial block at CurrentReceive, or begins the next buffer at offset
                ' 0.
                sClient.BeginReceive(CurrentSocketBuffer, CurrentReceive, DataStreamSize - CurrentReceive, SocketFlags.None, acReadCallBack, Nothing)
            End If
        End If
    End Sub
End Class
End Namespace
