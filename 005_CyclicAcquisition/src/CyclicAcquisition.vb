Imports System.Net.Sockets
Imports System.Threading
Imports CyclicAcquisition.CallaLor

''' <summary>
''' Form that drives one module through two SOAP proxies sharing one URL, and receives the latched
''' counter records on a separate TCP stream read by a worker thread.
''' </summary>
Public Class CyclicAcquisition
    ' ************************************************************************
    ' *** Global declaration
    ' ************************************************************************

    ' Global private variable
    Private MX_Common As MXCommon_WebReference.MXCommon
    Private MSXE170x As MSXE170x_WebReference.MSXE170x
    Private SocketClient As System.Net.Sockets.Socket = Nothing

    ''' <summary>
    ''' Written only by the worker thread and read only by DisplayTimer_Tick on the UI thread. It
    ''' only grows and is cleared only when an acquisition starts.
    ''' </summary>
    Private DisplayText As String = ""
    Private Client As ZenlaRix.AsyncClientStream = Nothing

    Private CounterList As CheckBox()

    ''' <summary>
    ''' Number of counters that initialised without error. It sizes each frame at Start and drives
    ''' the record parsing in ClientThreadFct, so it must match the counters whose data the module
    ''' streams.
    ''' </summary>
    Private Counters As Integer = 0

    Private CounterOptions0 As New ArrayList
    Private CounterOptions1 As New ArrayList

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Pairs a display text with the value sent to the module. The ComboBoxes bind by the strings
    ''' "Item" and "Value", so renaming these properties breaks the binding silently.
    ''' </summary>
    Class ListData
        Private myItem As String
        Private myValue As Long

        Public Sub New(ByVal strItem As String, ByVal lValue As Long)
            Me.myItem = strItem
            Me.myValue = lValue
        End Sub

        Public ReadOnly Property Item() As String
            Get
                Return Me.myItem
            End Get
        End Property

        Public ReadOnly Property Value() As Long
            Get
                Return Me.myValue
            End Get
        End Property
    End Class

    '—————————————————————————————————————————————————————————————————————————————
    '               Convert a time stamp counted from 01.01.1970 to a string
    '—————————————————————————————————————————————————————————————————————————————
    Public Function ConvertFromTime_T(ByVal bBuffer() As Byte, ByVal iIndex As Integer) As String
        Dim ulTimeStampHigh, ulTimeStampLow As ULong

        ' The 8-byte stamp is read as two 32-bit words: low word at offset 0, high word at offset
        ' 4. The caller must leave at least 8 bytes after iIndex.
        ulTimeStampHigh = BitConverter.ToUInt32(bBuffer, iIndex + 4)
        ulTimeStampLow = BitConverter.ToUInt32(bBuffer, iIndex + 0)
        ConvertFromTime_T = ConvertFromTime_T(ulTimeStampHigh, ulTimeStampLow)
    End Function
    ' Second function that asssembled the seconds and m_seconds time (eg. 01.01.1970 0.003)
    Public Function ConvertFromTime_T(ByVal ulTimeStampHigh As ULong, ByVal ulTimeStampLow As ULong) As String
        Dim dtmTimeStamp As DateTime
        Dim lTime As Long
        Dim ulMilliseconds As ULong
        Dim ulSubMilliseconds As ULong

        ' The low word is split into a 3-digit millisecond part and a 3-digit remainder part. For
        ' example, 3250 gives ".003.250".
        ulMilliseconds = (ulTimeStampLow \ 1000)
        ulSubMilliseconds = ulTimeStampLow Mod 1000

        dtmTimeStamp = New DateTime(1970, 1, 1, 0, 0, 0, 0)
        ' The high word is in seconds. A DateTime tick is 100 ns, so one second is 10,000,000
        ' ticks. For example, a high word of 60 gives 600,000,000 ticks, one minute after
        ' 01.01.1970 00:00:00.
        lTime = dtmTimeStamp.Ticks + Convert.ToInt64(ulTimeStampHigh * 10000000)
        dtmTimeStamp = New DateTime(lTime)

        ' The date part uses DateTime.ToString, so its format follows the current culture.
        Return dtmTimeStamp.ToString & "." & ulMilliseconds.ToString("D3") & "." & ulSubMilliseconds.ToString("D3")

    End Function

    Private Sub CyclicAcquisition_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ************************************************************************
        ' *** Global init
        ' ************************************************************************
        ' Initialize the objects.
        MX_Common = New MXCommon_WebReference.MXCommon
        MSXE170x = New MSXE170x_WebReference.MSXE170x

        ' Each SOAP call waits at most 2000 ms before it throws.
        MX_Common.Timeout = 2000
        MSXE170x.Timeout = 2000

        ' Global init of the SOAP list boxes
        CounterOptions0.Add(New ListData("Hysteresus on", 1))
        CounterOptions0.Add(New ListData("Hysteresus off", 0))
        CounterOptions1.Add(New ListData("Increment", 0))
        CounterOptions1.Add(New ListData("Decrement", 1))

        LB_IC_Option.DataSource = CounterOptions0
        LB_IC_Option.DisplayMember = "Item"
        LB_IC_Option.ValueMember = "Value"

        Dim CounterMode = New ArrayList
        CounterMode.Add(New ListData("Simple mode", 1))
        CounterMode.Add(New ListData("Double mode", 2))
        CounterMode.Add(New ListData("Quadruple mode", 4))
        CounterMode.Add(New ListData("Direct", 0))

        ' Display and value members are set before DataSource. Binding the mode list fires
        ' LB_IC_Mode_SelectedIndexChanged, which rebinds LB_IC_Option, so SelectedValue must
        ' already resolve to the Long value.
        LB_IC_Mode.DisplayMember = "Item"
        LB_IC_Mode.ValueMember = "Value"
        LB_IC_Mode.DataSource = CounterMode

        Dim ReadTime = New ArrayList
        ReadTime.Add(New ListData("µs", 0))
        ReadTime.Add(New ListData("ms", 1))
        ReadTime.Add(New ListData("s", 2))

        LB_ReadTime.DisplayMember = "Item"
        LB_ReadTime.ValueMember = "Value"
        LB_ReadTime.DataSource = ReadTime

        ' This gives five slots, 0 to 4. Slot 4 stays Nothing, and every loop in this class only
        ' uses 0 to 3.
        ReDim CounterList(4)

        CounterList(0) = CH_Counter0
        CounterList(1) = CH_Counter1
        CounterList(2) = CH_Counter2
        CounterList(3) = CH_Counter3
    End Sub

    ''' <summary>
    ''' CloseAll calls the module through both proxies, so it must run before they are set to
    ''' Nothing below.
    ''' </summary>
    Private Sub CyclicAcquisition_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' ************************************************************************
        ' *** Global close
        ' ************************************************************************
        ' Daclare the object that do not need anymore
        CloseAll()

        ' Releases the web service objects.

        If (Not MSXE170x Is Nothing) Then
            MSXE170x = Nothing
        End If
        If (Not MX_Common Is Nothing) Then
            MX_Common = Nothing
        End If

        GC.Collect()
        GC.Collect()
    End Sub

    Private Sub LB_IC_Mode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_IC_Mode.SelectedIndexChanged
        ' Changes the equal option list
        If Convert.ToUInt32(LB_IC_Mode.SelectedValue) = 0 Then
            LB_IC_Option.DataSource = CounterOptions1
        Else
            LB_IC_Option.DataSource = CounterOptions0
        End If
    End Sub

    ''' <summary>
    ''' Stops a running acquisition, then releases the counters. Stopping enables
    ''' B_CounterReleaseInitialisation, so after a stop the release below always runs too.
    ''' </summary>
    Private Sub CloseAll()
        If (B_StopCounterAcquisition.Enabled) Then
            B_StopCounterAcquisition_Click(Nothing, Nothing)
        End If
        If (B_CounterReleaseInitialisation.Enabled) Then
            B_CounterReleaseInitialisation_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub B_Connect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_Connect.Click
        ' ************************************************************************
        ' *** MX_Common : diagnostic for the MSX-E 170x , GetModuleType and
        '                establishes a connection (SOAP) with the web service
        '                of the MSX-E170x , then initializes the variables.
        ' ************************************************************************
        Dim bBuffer(200) As Byte
        Dim ascii As New System.Text.ASCIIEncoding()
        Dim Octet As UInt64

        ' Try to connect to the MSX-E 170x
        If (TB_IPAddress_0.Text.ToString = "") Or (TB_IPAddress_1.Text.ToString = "") Or (TB_IPAddress_2.Text.ToString = "") Or (TB_IPAddress_3.Text.ToString = "") Then
            MessageBox.Show("The IP address you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' Test the parameter for IP address which is a byte.
        If Not (UInt64.TryParse(TB_IPAddress_0.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso Octet < 256) Then
            MessageBox.Show("The IP address (part 1) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        If Not (UInt64.TryParse(TB_IPAddress_1.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso Octet < 256) Then
            MessageBox.Show("The IP address (part 2) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        If Not (UInt64.TryParse(TB_IPAddress_2.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso Octet < 256) Then
            MessageBox.Show("The IP address (part 3) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        If Not (UInt64.TryParse(TB_IPAddress_3.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso Octet < 256) Then
            MessageBox.Show("The IP address (part 4) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' Closes all the open riquest
        CloseAll()
        Try
            ' Web service connection
            MSXE170x.Url = "http://" + TB_IPAddress_0.Text + "." + TB_IPAddress_1.Text + "." + TB_IPAddress_2.Text + "." + TB_IPAddress_3.Text + ":5555"
            MX_Common.Url = MSXE170x.Url
            MX_Common.GetModuleType(bBuffer)
            ' The whole 201-byte buffer is decoded, zero bytes after the module text included.
            Me.L_MSXEInfo.Text = ascii.GetString(bBuffer)

            ' Function validations
            B_CounterInitialisation.Enabled = True
            B_CounterReleaseInitialisation.Enabled = False
            B_ClearCounter.Enabled = False
            B_WriteCounter.Enabled = False
            B_StartCounterAcquisition.Enabled = False
            B_StopCounterAcquisition.Enabled = False
            GB_CounterConfig.Enabled = True
            GB_Acquisition.Enabled = True
        Catch Exc As Exception
            MessageBox.Show("SOAP connection exception occur : " & Exc.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Counters restarts at 0 here and counts only counters that returned no error.
    ''' </summary>
    Private Sub B_CounterInitialisation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_CounterInitialisation.Click
        ' *** Declaration
        Dim i As Integer
        Dim iIndex As Integer
        Dim iErr As Integer = 0
        Dim Status As Integer = 0
        Dim bError As Boolean = False

        Counters = 0

        ' *** MSXE170x.MFIncCounterInit :
        ' Initializes the specified Counter. Ensure that there is a complete set of pulse inputs expected between the two reference marks, 
        ' hence initializing two counters will ensure that a complete cycle of 4 pulses is expected for every revolution, so the initial 
        ' reference marks set the machine. Initialize the incremental counter and set the mode with the options
        For i = 0 To 3
            ' After the first failure the remaining checked counters are skipped.
            If (CounterList(i).Checked And bError = False) Then
                Try
                    iErr = MSXE170x.MFIncCounterInit(i, _
                                                     Convert.ToUInt32(LB_IC_Mode.SelectedValue), _
                                                     Convert.ToUInt32(LB_IC_Option.SelectedValue), _
                                                     0, _
                                                     0, _
                                                     0, _
                                                     0, _
                                                     Status)
                    ' On error display a message.
                    If (iErr) Then
                        bError = True
                        MessageBox.Show("MFIncCounterInit Error : " & iErr.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        ' Validating if the counter previously initialized exist.
                        If (Counters > 0) Then
                            ' Rolls back every lower index whose checkbox is checked.
                            For iIndex = 0 To i - 1
                                If (CounterList(iIndex).Checked) Then
                                    MSXE170x.MFIncCounterRelease(iIndex, Status)
                                End If
                            Next
                        End If
                    Else
                        Counters = Counters + 1
                    End If
                Catch Exc As Exception
                    bError = True
                    MessageBox.Show("SOAP connection exception occur : " & Exc.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            End If
        Next

        ' Function validations
        If (Counters = 0 And bError = False) Then
            MessageBox.Show("No counter(s) selected", "Configuration error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            If (bError = False) Then
                B_CounterInitialisation.Enabled = False
                B_CounterReleaseInitialisation.Enabled = True
                B_ClearCounter.Enabled = True
                B_WriteCounter.Enabled = True
                B_StartCounterAcquisition.Enabled = True
                B_StopCounterAcquisition.Enabled = False
                ' Disabling the group freezes the checkbox selection. The release, clear, write
                ' and start loops therefore test Checked and hit the same counters that were
                ' initialised.
                GB_CounterConfig.Enabled = False
                GB_Acquisition.Enabled = True
            End If
        End If
    End Sub

    Private Sub B_CounterReleaseInitialisation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_CounterReleaseInitialisation.Click
        ' *** Declaration
        Dim i As Integer
        Dim iErr As Integer = 0
        Dim Status As Integer = 0

        ' *** MSXE170x.MFIncCounterRelease :
        ' Releases previously initialized Incremental Counter to a free resource for other Counter functions. Ensures that specified Incremental
        ' Counter is configured and readies it for Counter functions, i.e. resources MFxIPCounterFIFORead* become available.
        For i = 0 To 3
            ' Release errors are only reported. The buttons are reset to the unconfigured state in
            ' every case.
            If (CounterList(i).Checked) Then
                iErr = MSXE170x.MFIncCounterRelease(i, Status)

                ' On error display a message.
                If (iErr) Then
                    MessageBox.Show("MFIncCounterRelease Error : " & iErr.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Next

        ' Function validations
        B_CounterInitialisation.Enabled = True
        B_CounterReleaseInitialisation.Enabled = False
        B_ClearCounter.Enabled = False
        B_WriteCounter.Enabled = False
        B_StartCounterAcquisition.Enabled = False
        B_StopCounterAcquisition.Enabled = False
        GB_CounterConfig.Enabled = True
        GB_Acquisition.Enabled = True
    End Sub

    Private Sub B_ClearCounter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_ClearCounter.Click
        ' *** Declaration
        Dim i As Integer
        Dim iErr As Integer = 0
        Dim Status As Integer = 0

        ' *** MSXE170x.MFIncCounterClear :
        ' Initializes the specified Counter. Ensure that there is a complete set of pulse inputs expected between the two reference marks, 
        ' hence initializing two counters will ensure that a complete cycle of 4 pulses is expected for every revolution, so the initial 
        ' reference marks set the machine. by writing 0 to the Counter value. If a counter value write is successful the counter value is 0.
        For i = 0 To 3
            If (CounterList(i).Checked) Then
                iErr = MSXE170x.MFIncCounterClear(i, Status)

                ' On error display a message.
                If (iErr) Then
                    MessageBox.Show("MFIncCounterClear Error : " & iErr.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Next
    End Sub

    Private Sub B_WriteCounter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_WriteCounter.Click
        ' *** Declaration
        Dim i As Integer
        Dim iErr As Integer = 0
        Dim Status As Integer = 0
        Dim Value As UInt32

        If Not UInt32.TryParse(TB_WriteValue.Text, Value) Then
            MessageBox.Show("The counter value to write must be comprised between 0 and 4294967295.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' *** MSXE170x.MFIncCounterWrite32BitValue :
        ' Initializes the specified Counter. Ensure that there is a complete set of pulse inputs expected between the two reference marks, 
        ' hence initializing two counters will ensure that a complete cycle of 4 pulses is expected for every revolution, so the initial 
        ' reference marks set the machine. Write a new 32Bit value to the Counter.
        For i = 0 To 3
            If (CounterList(i).Checked) Then
                iErr = MSXE170x.MFIncCounterWrite32BitValue(i, Value, Status)

                ' On error display a message.
                If (iErr) Then
                    MessageBox.Show("MFIncCounterWrite32BitValue Error : " & iErr.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Next
    End Sub

    Private Sub B_StartCounterAcquisition_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_StartCounterAcquisition.Click
        ' *** Declaration
        Dim bError As Boolean = False
        Dim ClientThread As Threading.Thread
        Dim i As Integer
        Dim iIndex As Integer
        Dim iErr As Integer = 0
        Dim Status As Integer = 0
        Dim lTransferNbr As Long
        Dim lSequenceNbr As Long

        ' *** Get the parameters; text that is no UInt32 leaves 0, which the test below refuses.
        UInt32.TryParse(TB_TransferNbr.Text, lTransferNbr)
        If Not UInt32.TryParse(TB_SequenceNbr.Text, lSequenceNbr) Then lTransferNbr = 0

        ' *** Test the parameters
        ' Test the boundary of the number of read sequence.
        If (lTransferNbr >= 1) And (lTransferNbr <= 200) Then

            ' *** Here you test the total read sequence number is >= to the number of read sequence to acquire (sanchro timer option to the low level MFCorTimerSetSequenceLevel).
            ' Or the total read sequence number = 0 which mean the acquisition runs until it is stopped by the user.
            If (lSequenceNbr < lTransferNbr) And Not (lSequenceNbr = 0) Then
                MessageBox.Show("Number of read sequence to acquire > total read sequence number", "Configuration error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' *** Create the socket thread.
            ' Channel Settings
            Try
            Client = New ZenlaRix.AsyncClientStream
            SocketClient = Nothing
            SocketClient = New System.Net.Sockets.Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            ' 1048576 bytes, that is 1 MiB.
            SocketClient.ReceiveBufferSize = 1048576
            SocketClient.Connect(TB_IPAddress_0.Text + "." + TB_IPAddress_1.Text + "." + TB_IPAddress_2.Text + "." + TB_IPAddress_3.Text, 8989)
            ' One record is 20 bytes per counter: an 8-byte time stamp and three 32-bit values.
            ' For example, four counters give 80 bytes.
            Client.SingleFramesSize = 20 * Counters
            Client.NbrOfFrames = Convert.ToInt32(lTransferNbr)
            Client.Start(SocketClient)
            ' The thread is only created here. It is started only after the synchro timer starts
            ' without error.
            ClientThread = New Threading.Thread(AddressOf Me.ClientThreadFct)

            ' *** Init the TextBox reference
            ' Clear the acquisition TextBox
            DisplayText = ""

            ' *** Init the sockets, the function coupler and the latch waiting event.
            For i = 0 To 3
                If (CounterList(i).Checked And bError = False) Then

                    ' *** MSXE170x.MFIncCounterSetFIFO0Level :
                    ' define the High level for FIFO 0 (32, 512, 1K, 2K, 4K, 8K or 16K count values) as 100% Full, which will trigger
                    ' CounterFIFO0HalfFull status flag to be set. For cyclic acquisition when Counter FIFO 0 Full Status flag
                    ' FIFO0_HalfFullStatus is set reading can be commenced. Enable Counter FIFO 0 Half Full Interrupt.
                    iErr = MSXE170x.MFIncCounterSetFIFO0Level(i, lTransferNbr, 0, 0, Status)
                    If (iErr) Then

                        ' On error stop processes.
                        MessageBox.Show("MFIncCounterSetFIFO0Level Error : " & iErr.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        bError = True
                    Else

                        ' *** MSXE170x.MFIncCounterInitAndEnableLatchRegister :
                        ' Initializes and enable the latch register programming:
                        ' Use the high signal of latch source 1, no filtering then the latch event occur. Byte order default.
                        iErr = MSXE170x.MFIncCounterInitAndEnableLatchRegister(i, 1, 0, 0, 0, Status)
                        If (iErr) Then

                            ' On error stop processes.
                            bError = True
                            MessageBox.Show("MFIncCounterInitAndEnableLatchRegister Error : " & iErr.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End If
                    End If

                    If (bError = True) Then

                        ' *** MSXE170x.MFIncCounterDisableAndReleaseLatchRegister :
                        ' Disables and releases the latch register which have been initialised and enable by MFIncCounterInitAndEnableLatchRegister function.
                        For iIndex = 0 To 3
                            If (CounterList(iIndex).Checked) Then
                                MSXE170x.MFIncCounterDisableAndReleaseLatchRegister(iIndex, 1, 0, Status)
                            End If
                        Next
                    End If
                End If
            Next

            If (bError = False) Then

                ' *** MX_Common.InitAndStartSynchroTimer :
                ' Dynamically initialises, and starts the synchro timer, programming the timer period to the required value. The synchro timer starts the 
                ' input latch, which latches the incremental encoder counter values, and thus implements the synchronous sample clock. This makes it 
                ' possible to accurately synchronise the input and output events Therefore used to control a latch event related to external external 
                ' pulse events (could be a laser optical track).
                iErr = MX_Common.InitAndStartSynchroTimer(Convert.ToUInt32(LB_ReadTime.SelectedValue), _
                                                          Convert.ToUInt32(TB_TimeValue.Text), _
                                                          Convert.ToUInt32(TB_SequenceNbr.Text), _
                                                          0, _
                                                          0, _
                                                          0, _
                                                          0, _
                                                          0, _
                                                          Status)
                If (iErr) Then

                    ' On error stop processes.
                    bError = True
                    MessageBox.Show("InitAndStartSynchroTimer Error : " & iErr.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    ' *** MSXE170x.MFIncCounterDisableAndReleaseLatchRegister :
                    ' Disables and releases the latch register which have been initialised and enable by MFIncCounterInitAndEnableLatchRegister function.
                    For i = 0 To 3
                        If (CounterList(i).Checked) Then
                            MSXE170x.MFIncCounterDisableAndReleaseLatchRegister(i, 1, 0, Status)
                        End If
                    Next

                Else

                    ' The 1 ms timer copies DisplayText into TB_Values on the UI thread, so the
                    ' worker thread never touches a control.
                    DisplayTimer.Enabled = True
                    '  Start the current Socket thread
                    ClientThread.Priority = ThreadPriority.Lowest
                    ClientThread.Start(Client)

                    ' Function validations
                    B_CounterInitialisation.Enabled = False
                    B_CounterReleaseInitialisation.Enabled = False
                    B_ClearCounter.Enabled = True
                    B_WriteCounter.Enabled = True
                    B_StartCounterAcquisition.Enabled = False
                    B_StopCounterAcquisition.Enabled = True
                    GB_CounterConfig.Enabled = False
                    GB_Acquisition.Enabled = False
                End If
            End If
            Catch Exc As Exception
                bError = True
                MessageBox.Show("SOAP connection exception occur : " & Exc.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

            ' On error close the socket and release the variables
            If (bError = True) Then
                ' On any failure during Start, the stream client and the socket are torn down
                ' here, and the buttons keep their previous state.
                Client.Stop()
                Try
                    SocketClient.Shutdown(SocketShutdown.Both)
                    SocketClient.Close()
                    SocketClient = Nothing
                    GC.Collect()
                Catch Exc As Exception
                    MessageBox.Show("Socket close connection exception occur : " & Exc.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            End If
        Else
            MessageBox.Show("Number of read sequence to acquire not OK", "Configuration error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub B_StopCounterAcquisition_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_StopCounterAcquisition.Click
        ' *** Declaration
        Dim i As Integer
        Dim iErr As Integer = 0
        Dim Status As Integer = 0

        ' *** Close the thread
        Client.Stop()
        Try
            SocketClient.Shutdown(SocketShutdown.Both)
            SocketClient.Close()
            SocketClient = Nothing
            GC.Collect()
        Catch Exc As Exception
            MessageBox.Show("Socket close connection exception occur : " & Exc.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        ' *** MX_Common.StopAndReleaseSynchroTimer :
        ' Stop or release the syncrho time
        iErr = MX_Common.StopAndReleaseSynchroTimer(0, Status)
        If (iErr) Then
            MessageBox.Show("StopAndReleaseSynchroTimer Error : " & iErr.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        ' *** MSXE170x.MFIncCounterDisableAndReleaseLatchRegister :
        ' Disables and releases the latch register which have been initialised and enable by MFIncCounterInitAndEnableLatchRegister function.
        For i = 0 To 3
            If (CounterList(i).Checked) Then
                iErr = MSXE170x.MFIncCounterDisableAndReleaseLatchRegister(i, 1, 0, Status)
                If (iErr) Then

                    ' On error display a message.
                    MessageBox.Show("MFIncCounterDisableAndReleaseLatchRegister Error : " & iErr.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Next

        ' Function validations
        B_CounterInitialisation.Enabled = False
        B_CounterReleaseInitialisation.Enabled = True
        B_ClearCounter.Enabled = True
        B_WriteCounter.Enabled = True
        B_StartCounterAcquisition.Enabled = True
        B_StopCounterAcquisition.Enabled = False
        GB_CounterConfig.Enabled = False
        GB_Acquisition.Enabled = True
    End Sub


    ' ************************************************************************
    ' *** Client thread routin
    ' ************************************************************************
    Private Sub ClientThreadFct(ByVal Client As ZenlaRix.AsyncClientStream)
        Dim bData() As Byte
        Dim i As Integer = 0
        Dim k As Integer = 0
        Dim iBindex As Integer = 0
        Dim iReadCounter As ULong = 0
        Dim strText As String


        ' Reserve the memory for bytes
        ReDim bData(Client.SingleFramesSize)
        ' Loop to generate the values and put in the display
        Do
            ' Initialise the text display
            bData = Client.ReadData()
            ' Nothing from ReadData is the only way out of this loop.
            If IsNothing(bData) Then
                Exit Do
            End If

            strText = ""
            iBindex = 0

            ' Display and displayed values 
            For i = 0 To Client.NbrOfFrames - 1
                For k = 0 To Counters - 1
                    ' The block is counter-major: all NbrOfFrames records of counter 0 come first,
                    ' then those of counter 1, and so on, 20 bytes each. For example, NbrOfFrames
                    ' = 10, frame i = 3 and counter k = 1 give offset (3 + 10) * 20 = 260.
                    iBindex = (i + (Client.NbrOfFrames * k)) * 5 * 4

                    ' Display the generic values
                    strText = strText + "Acquisition counter: " + iReadCounter.ToString
                    strText = strText + " / Time stamp: " + ConvertFromTime_T(bData, iBindex)
                    iBindex = iBindex + 8

                    ' Display the values
                    strText = strText + " / counter: " + BitConverter.ToUInt32(bData, iBindex).ToString
                    iBindex = iBindex + 4
                    strText = strText + " / source: " + BitConverter.ToUInt32(bData, iBindex).ToString
                    iBindex = iBindex + 4
                    strText = strText + " / value: " + BitConverter.ToUInt32(bData, iBindex).ToString & Environment.NewLine
                    ' Numbering runs across all blocks. Because frames form the outer loop,
                    ' records are listed frame by frame with the counters interleaved, even though
                    ' the buffer is stored per counter.
                    iReadCounter = iReadCounter + 1
                Next
            Next

            ' Update the display.
            DisplayText = DisplayText + strText
        Loop
    End Sub

    Private Sub DisplayTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayTimer.Tick
        ' Replaces the whole text on every tick, so the display cost grows with the length of
        ' DisplayText.
        Me.TB_Values.Text = DisplayText
    End Sub
End Class
