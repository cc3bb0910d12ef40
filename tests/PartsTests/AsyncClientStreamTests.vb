Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports CompareLogic.CallaLor.ZenlaRix

''' <summary>
''' The rules the stream jobs rest on, on a loopback socket pair: the module side writes, the
''' AsyncClientStream on the program side reads.
''' </summary>
Public Class AsyncClientStreamTests
    Implements IDisposable

    ''' <summary>
    ''' Port 0 lets the system choose a free loopback port, and the constructor reads the chosen
    ''' port back from LocalEndpoint.
    ''' </summary>
    Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)
    Private ReadOnly ProgramSide As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
    Private ReadOnly ModuleSide As Socket

    ''' <summary>
    ''' Connect runs before AcceptSocket. The connection then already waits in the listener's
    ''' backlog, so AcceptSocket returns at once and this single thread does not block forever.
    ''' </summary>
    Public Sub New()
        Listener.Start()
        ProgramSide.Connect(CType(Listener.LocalEndpoint, IPEndPoint))
        ModuleSide = Listener.AcceptSocket()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ModuleSide.Close()
        ProgramSide.Close()
        Listener.Stop()
    End Sub

    ''' <summary>
    ''' With 20-byte frames and 2 frames, each block that ReadData returns is 40 bytes, which is why
    ''' AssertBlock checks indices 0 to 39.
    ''' </summary>
    Private Shared Function NewStream() As AsyncClientStream
        Dim Stream As New AsyncClientStream
        Stream.SingleFramesSize = 20
        Stream.NbrOfFrames = 2
        Return Stream
    End Function

    ''' <summary>
    ''' The byte values keep counting from First across all pieces and wrap from 255 to 0. The 20 ms
    ''' pause between Sends lets the pieces reach the reader apart, so the stream itself must join
    ''' them into blocks.
    ''' </summary>
    Private Sub SendInPieces(ByVal First As Byte, ByVal ParamArray Pieces() As Integer)
        For Each Piece In Pieces
            Dim Data(Piece - 1) As Byte
            For i = 0 To Piece - 1
                Data(i) = First
                First = CByte((First + 1) Mod 256)
            Next
            ModuleSide.Send(Data)
            Thread.Sleep(20)
        Next
    End Sub

    ''' <summary>
    ''' A Nothing block fails here rather than at the index. The block must hold at least 40 bytes,
    ''' counting up from First modulo 256.
    ''' </summary>
    Private Shared Sub AssertBlock(ByVal First As Byte, ByVal Block As Byte())
        Assert.NotNull(Block)
        For i = 0 To 39
            Assert.Equal(CByte((First + i) Mod 256), Block(i))
        Next
    End Sub

    <Fact>
    Public Sub Start_JoinsPiecesAndReadDataHandsBlocksOutInOrder()
        Dim Stream = NewStream()
        Assert.True(Stream.Start(ProgramSide))
        ' The pieces 7, 13, 25 and 35 total 80 bytes, which is two blocks. After 7+13=20 bytes,
        ' the 25-byte piece runs to 45 and so crosses the 40-byte boundary; the second block must
        ' start with the value 40.
        SendInPieces(0, 7, 13, 25, 35)
        AssertBlock(0, Stream.ReadData())
        AssertBlock(40, Stream.ReadData())
        Assert.True(Stream.Stop())
    End Sub

    <Fact>
    Public Sub StartViaCallback_DeliversAsStartDoes()
        Dim Stream = NewStream()
        Assert.True(Stream.StartViaCallback(ProgramSide))
        ' The 50-byte piece covers bytes 3 to 52, so it completes the first block and starts the
        ' second within one receive.
        SendInPieces(0, 3, 50, 27)
        AssertBlock(0, Stream.ReadData())
        AssertBlock(40, Stream.ReadData())
        Assert.True(Stream.Stop())
    End Sub

    <Fact>
    Public Sub Stop_MakesWaitingReadDataReturnNothing()
        Dim Stream = NewStream()
        Assert.True(Stream.Start(ProgramSide))
        ' ReadData blocks while no data arrives, so Stop has to come from another thread. After
        ' 200 ms it must release the waiting read with Nothing.
        Dim Stopper As New Thread(Sub()
                                      Thread.Sleep(200)
                                      Stream.Stop()
                                  End Sub)
        Stopper.Start()
        Assert.Null(Stream.ReadData())
        Stopper.Join()
        ' The stream is already stopped, so a second Stop reports False.
        Assert.False(Stream.Stop())
    End Sub

    ''' <summary>
    ''' Each zero field is tested on a fresh stream with the other field still nonzero, so each
    ''' refusal comes from that one zero alone.
    ''' </summary>
    <Fact>
    Public Sub Start_RefusesWhileASizeIsZero()
        Dim NoFrames = NewStream()
        NoFrames.NbrOfFrames = 0
        Assert.False(NoFrames.Start(ProgramSide))
        Dim NoFrameSize = NewStream()
        NoFrameSize.SingleFramesSize = 0
        Assert.False(NoFrameSize.Start(ProgramSide))
    End Sub
End Class
