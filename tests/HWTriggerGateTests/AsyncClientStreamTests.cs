/*
 * Tests AsyncClientStream over a real loopback TCP pair that is built fresh for each test. The
 * module side writes bytes with consecutive values in uneven pieces. The tests then check that
 * ReadData hands back whole 40-byte blocks in order, that Stop wakes a waiting reader, that zero
 * sizes are refused, and that a set larger than the socket buffer still arrives.
 */
using System;
using System.Net;
using System.Net.Sockets;
using System.Threading;
using System.Threading.Tasks;
using CallaLor.ZenlaRix;
using Xunit;

namespace HWTriggerGateTests
{
	/// <summary>
	/// The rules the acquisition job rests on, on a loopback socket pair: the module side writes,
	/// the AsyncClientStream on the program side reads.
	/// </summary>
	public class AsyncClientStreamTests : IDisposable
	{
		/// <summary>
		/// Port 0 lets the OS choose a free port; the constructor reads the real one back from
		/// LocalEndpoint.
		/// </summary>
		private readonly TcpListener listener = new TcpListener(IPAddress.Loopback, 0);
		private readonly Socket programSide = new Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp);
		private readonly Socket moduleSide;

		public AsyncClientStreamTests()
		{
			listener.Start();
			programSide.Connect((IPEndPoint)listener.LocalEndpoint);
			// Connect has already queued the connection on the started listener, so AcceptSocket
			// returns at once with the peer socket.
			moduleSide = listener.AcceptSocket();
		}

		public void Dispose()
		{
			moduleSide.Close();
			programSide.Close();
			listener.Stop();
		}

		private static AsyncClientStream NewStream()
		{
			return new AsyncClientStream { SingleFramesSize = 20, NbrOfFrames = 2 };
		}

		/// <summary>
		/// Byte values run on across pieces through first++, so the receiver can check order. The
		/// 20 ms pause makes it likely, though not certain, that each piece arrives in its own
		/// read.
		/// </summary>
		private void SendInPieces(byte first, params int[] pieces)
		{
			foreach (int piece in pieces)
			{
				byte[] data = new byte[piece];
				for (int i = 0; i < piece; i++) data[i] = first++;
				moduleSide.Send(data);
				Thread.Sleep(20);
			}
		}

		/// <summary>
		/// (byte)(first + i) wraps at 256; the tests send 80 bytes at most per stream, so no wrap
		/// occurs.
		/// </summary>
		private static void AssertBlock(byte first, byte[] block)
		{
			Assert.NotNull(block);
			for (int i = 0; i < 40; i++) Assert.Equal((byte)(first + i), block[i]);
		}

		[Fact]
		public void Start_JoinsPiecesAndReadDataHandsBlocksOutInOrder()
		{
			AsyncClientStream stream = NewStream();
			Assert.True(stream.Start(programSide));
			// 7 + 13 + 25 + 35 = 80 bytes, which is two 40-byte blocks. The third piece covers
			// bytes 20 to 44, so it crosses the boundary between the two blocks.
			SendInPieces(0, 7, 13, 25, 35);
			AssertBlock(0, stream.ReadData());
			AssertBlock(40, stream.ReadData());
			Assert.True(stream.Stop());
		}

		[Fact]
		public void StartViaCallback_DeliversAsStartDoes()
		{
			AsyncClientStream stream = NewStream();
			Assert.True(stream.StartViaCallback(programSide));
			// 3 + 50 + 27 = 80. The 50-byte piece ends the first block and also starts the second.
			SendInPieces(0, 3, 50, 27);
			AssertBlock(0, stream.ReadData());
			AssertBlock(40, stream.ReadData());
			Assert.True(stream.Stop());
		}

		[Fact]
		public void Stop_MakesWaitingReadDataReturnNull()
		{
			AsyncClientStream stream = NewStream();
			Assert.True(stream.Start(programSide));
			// ReadData blocks on the test thread, so Stop has to come from another thread. A
			// second Stop then returns false.
			Thread stopper = new Thread(() => { Thread.Sleep(200); stream.Stop(); });
			stopper.Start();
			Assert.Null(stream.ReadData());
			stopper.Join();
			Assert.False(stream.Stop());
		}

		[Fact]
		public void Start_RefusesWhileASizeIsZero()
		{
			AsyncClientStream noFrames = NewStream();
			noFrames.NbrOfFrames = 0;
			Assert.False(noFrames.Start(programSide));
			AsyncClientStream noFrameSize = NewStream();
			noFrameSize.SingleFramesSize = 0;
			Assert.False(noFrameSize.Start(programSide));
		}

		/// <summary>A set of 8 MiB is larger than any socket buffer here.</summary>
		[Fact]
		public void Start_TakesASetLargerThanTheSocketBuffer()
		{
			AsyncClientStream stream = new AsyncClientStream { SingleFramesSize = 8 * 1024 * 1024, NbrOfFrames = 1 };
			Assert.True(stream.Start(programSide));
			byte[] set = new byte[stream.DataStreamSize];
			set[set.Length - 1] = 7;
			// An 8 MiB Send can block until the reader drains it, so it runs on another task while
			// ReadData reads on this thread.
			Task.Run(() => moduleSide.Send(set));
			byte[] block = stream.ReadData();
			// Only the last byte is set, so finding it shows the whole set arrived.
			Assert.Equal(7, block[set.Length - 1]);
			Assert.True(stream.Stop());
		}
	}
}
