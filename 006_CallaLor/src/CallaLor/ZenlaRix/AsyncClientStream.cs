using System;
using System.Net.Sockets;
using System.Threading;
using System.Windows.Forms;

namespace CallaLor.ZenlaRix
{
    /// <summary>
    /// Class handle the reception of data on socket. Also handle the synchronisation of the reader.
    /// </summary>
	public class AsyncClientStream
	{
        /// <summary>Event signalled when a reception buffer is complete or the reception stops.</summary>
        private ManualResetEvent receiveDone = new ManualResetEvent(false);

        /// <summary>Minimum size of socket buffer.</summary>
        private const int MinSocketSize = 2097152;

        /// <summary>Allow to update socket buffer.</summary>
        private int WriteStreamIndex;

        /// <summary>Allow to retrieve socket buffer.</summary>
        private int ReadStreamIndex;

        /// <summary>Size of a reception buffer /size of a frames set.</summary>
        public int DataStreamSize;

        /// <summary>Number of frames used in acquisition.</summary>
        public int NbrOfFrames;

        /// <summary>Size of one frame.</summary>
        public int SingleFramesSize;

        /// <summary>Number of reception buffers.</summary>
        private int NbrOfStreams;


        /// <summary>Current size of received data on socket.</summary>
        private int CurrentReceive;

        /// <summary>Flag to indicate wether the object have been initialised.</summary>
        private bool Initialised;

        /// <summary>Callback function for the asynchrone events.</summary>
        private AsyncCallback acReadCallBack;

        /// <summary>The Thread object that wait for reception data.</summary>
        private Thread ClientThread;

        /// <summary>The socket class to control connection.</summary>
        private Socket sClient;

        /// <summary>Buffer for the current reception.</summary>
        private byte[] CurrentSocketBuffer;

        /// <summary>Array of reception buffers.</summary>
        private byte[][] bStreamDataBuffer;

        /// <summary>
        /// Function to init reception structures (arrays..) and to retrieve socket writing buffer.
        /// </summary>
        /// <param name="SocketClient">The socket connected to the MSX-E module.</param>
        /// <returns>Pointer to a socket writing buffer.</returns>
        private byte[] GetNextStreamBuffer(Socket SocketClient)
        {
            // The ring keeps one slot empty so that equal write and read indexes always mean
            // "nothing to read"; a full ring therefore holds NbrOfStreams - 1 unread buffers.
            int OldSocketReceiveSize = 0;

            // Without both sizes no buffer size can be computed, so null is returned and Start or
            // StartViaCallback reports false.
            if (NbrOfFrames == 0 || SingleFramesSize == 0)
            {
                return null;
            }

            if (!Initialised)
            {
                Initialised = true;

                WriteStreamIndex = 0;
                ReadStreamIndex = 0;
                CurrentReceive = 0;
		        
                // Example: 1000-byte frames in sets of 64 give 64000-byte reception buffers.
                DataStreamSize = SingleFramesSize * NbrOfFrames;

                try
                {
                    OldSocketReceiveSize = SocketClient.ReceiveBufferSize;

                    if (SocketClient.ReceiveBufferSize < MinSocketSize)
                    {
                        SocketClient.ReceiveBufferSize = MinSocketSize;
                    }
                }
                catch
                {
                    // If enlarging the socket buffer fails, the previous size is restored before
                    // it is used to size the ring.
                    SocketClient.ReceiveBufferSize = OldSocketReceiveSize;
                }
                
                // Example: a 2097152-byte socket buffer and 64000-byte sets give (2097152 / 64000)
                // * 10 = 320 buffers. A set larger than the socket buffer still gets a ring of two.
                NbrOfStreams = Math.Max(2, (SocketClient.ReceiveBufferSize / DataStreamSize) * 10);
                
                bStreamDataBuffer = new byte[NbrOfStreams][];
                
                for (int Index = 0; Index < NbrOfStreams; Index++)
                {
                    bStreamDataBuffer[Index] = new byte[DataStreamSize];
                }

                // The first call only allocates the ring and returns slot 0; later calls advance
                // the write index.
                return bStreamDataBuffer[0];
            }
            else if (((WriteStreamIndex + 1) % NbrOfStreams) != ReadStreamIndex)
            {
                // The write index advances only after a buffer is complete, so ReadData never sees
                // a partly filled slot.
                WriteStreamIndex = (WriteStreamIndex + 1) % NbrOfStreams;
                return bStreamDataBuffer[WriteStreamIndex];
            }
            else
            {
                // When the reader is too slow, null is returned, and both reception loops stop
                // because they require a non-null buffer; so does ReadData once woken.
                Initialised = false;
                receiveDone.Set();
                MessageBox.Show("Sample buffer overflow", "MSX-E sample error", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return null;
            }
        }

        /// <summary>
        /// Thread function to retrieve data commonly.
        /// </summary>
        private void ClientThreadFct()
        {
            int RetSocketReceive = 0;

            try
            {
                while (Initialised && sClient.Connected && CurrentSocketBuffer != null)
                {
                    // Each call asks only for the bytes still missing, so a set can arrive in
                    // several pieces and never overruns into the next set.
                    RetSocketReceive = sClient.Receive(CurrentSocketBuffer, CurrentReceive, DataStreamSize - CurrentReceive, SocketFlags.None);

                    if (RetSocketReceive > 0)
                    {
                        CurrentReceive += RetSocketReceive;
                        if (CurrentReceive == DataStreamSize)
                        {
                            CurrentReceive = 0;
                            CurrentSocketBuffer = GetNextStreamBuffer(sClient);
                            // This wakes a reader blocked in ReadData. The event is manual-reset
                            // and is never reset here, so once set, later waits return at once.
                            receiveDone.Set();
                        }
                    }
                    else
                    {
                        // A zero return means the peer closed the connection; the message is
                        // skipped when Stop has already cleared Initialised.
                        if (Initialised)
                        {
                            MessageBox.Show("MSX-E module have close the socket connection.\nThis stop the sample", "MSX-E sample error", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                            Initialised = false;
                            receiveDone.Set();
                        }
                        break;
                    }
                }
            }
            catch (Exception Ex)
            {
                // Shutdown from Stop can make Receive throw; with Initialised already false, that
                // case stays silent.
                if (Initialised)
                {
                    Initialised = false;
                    receiveDone.Set();
                    MessageBox.Show("Socket reception exception occur : " + Ex.Message, "MSX-E sample error", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                }
            }
        }

        /// <summary>
        /// Function to prepare the socket reception.
        /// </summary>
        /// <param name="SocketClient">The socket that must be configured.</param>
        /// <returns>True if the socket was successfully configured else false.</returns>
        public bool Start(Socket SocketClient)
        {
            CurrentSocketBuffer = GetNextStreamBuffer(SocketClient);
            
            if (CurrentSocketBuffer != null)
            {
                sClient = SocketClient;
                // A zero timeout makes Receive block until data or closure, so the thread waits
                // between triggers.
                sClient.ReceiveTimeout = 0;
                ClientThread = new Thread(new ThreadStart(this.ClientThreadFct));
                // Highest priority helps the thread drain the socket before its receive buffer
                // fills.
                ClientThread.Priority = ThreadPriority.Highest;
                ClientThread.Start();
                return true;
            }
            else
            {
                return false;
            }
        }
        
        /// <summary>
        /// Function to prepare the socket callback reception.
        /// </summary>
        /// <param name="SocketClient">The socket that must be configured.</param>
        /// <returns>True if the socket was successfully configured else false.</returns>
        public bool StartViaCallback(Socket SocketClient)
        {
            CurrentSocketBuffer = GetNextStreamBuffer(SocketClient);
            
            if (CurrentSocketBuffer != null)
            {
                acReadCallBack = new AsyncCallback(this.ReadCallBack);
                sClient = SocketClient;
                sClient.ReceiveTimeout = 0;
                // The first read always starts at offset 0 of slot 0, since initialisation reset
                // CurrentReceive.
                sClient.BeginReceive(CurrentSocketBuffer, 0, DataStreamSize, SocketFlags.None, acReadCallBack, null);
                return true;
            }
            else
            {
                return false;
            }
        }

        /// <summary>
        /// Function to abord data reception.
        /// </summary>
        /// <returns>True if the abord command is successfull else false.</returns>
	    public bool Stop()
	    {
		    if (Initialised) 
            {
			    // Clearing the flag first lets the reception loops and ReadData treat the
			    // resulting socket error or wake-up as a normal stop.
			    Initialised = false;

			    sClient.Shutdown(SocketShutdown.Both);
			    // Releases a reader waiting in ReadData so it can see Initialised is false and
			    // return null.
			    receiveDone.Set();
			    return true;
		    }
            else 
            {
			    return false;
		    }
	    }

        /// <summary>
        /// Function to retrieve data from last reception.
        /// </summary>
        /// <returns>The last data received.</returns>
        public byte[] ReadData()
        {
            byte[] ValueBuffer = null;
  

            // A null return means reception has stopped.
            while (Initialised && ValueBuffer == null)
            {
                if (WriteStreamIndex == ReadStreamIndex)
                {
                    // The event stays set after the first completed buffer, so this wait does not
                    // block afterwards and the loop polls the indexes.
                    receiveDone.WaitOne();
                }
                else
                {
                    ValueBuffer = bStreamDataBuffer[ReadStreamIndex];
                    // Only the reader moves ReadStreamIndex and only the receiver moves
                    // WriteStreamIndex.
                    ReadStreamIndex = ((ReadStreamIndex + 1) % NbrOfStreams);
                }
            }
            return ValueBuffer;
        }

        /// <summary>
        /// Handle socket reception when asynchrone calls are used.
        /// </summary>
        /// <param name="asyn">An IAsyncResult object that stores state information and any user defined data for this asynchronous operation.</param>
        private void ReadCallBack(IAsyncResult asyn)
        {
            int RetSocketReceive = 0;

 
            if (asyn.IsCompleted && Initialised)
            {
                // EndReceive throws when the connection fails; that stops the sample, as in
                // ClientThreadFct.
                try
                {
                    RetSocketReceive = sClient.EndReceive(asyn);
                }
                catch (Exception Ex)
                {
                    Initialised = false;
                    receiveDone.Set();
                    MessageBox.Show("Socket reception exception occur : " + Ex.Message, "MSX-E sample error", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                    return;
                }

                // Zero bytes received means the module closed the connection.
                if (RetSocketReceive <= 0)
                {
                    MessageBox.Show("MSX-E module have close the socket connection.\nThis stop the sample", "MSX-E sample error", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                    Initialised = false;
                    receiveDone.Set();
                    return;
                }

                CurrentReceive += RetSocketReceive;
                if (CurrentReceive == DataStreamSize)
                {
                    CurrentReceive = 0;
                    CurrentSocketBuffer = GetNextStreamBuffer(sClient);
                    receiveDone.Set();
                }

                // The next read continues at CurrentReceive so a partly received set is completed
                // in the same buffer.
                if (Initialised && CurrentSocketBuffer != null && sClient.Connected)
                {
                    sClient.BeginReceive(CurrentSocketBuffer, CurrentReceive, DataStreamSize - CurrentReceive, SocketFlags.None, acReadCallBack, null);
                }
            }
        }
	}
}
