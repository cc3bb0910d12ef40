' Controls an incremental counter on a remote device from a Windows form, through two service
' proxies and a TCP data stream. button1 checks a dotted IP address, points both proxies at port
' 5555 and initialises the chosen counter. After that, timer1 polls the counter value, button18
' writes it and button3 clears it. button4 enables the compare logic and opens a second connection
' on port 8989, where ClientThreadFct decodes 20-byte frames on a low-priority thread into
' DisplayText, which DisplayTimer copies to label11. button5 closes that stream and releases the
' compare logic, button2 calls it before releasing the counter, and FormClosed calls both.
Imports System.Threading
Imports CompareLogic.MSXE170x_WebReference 'Necessary for the call of MSX-E170x methods.
Imports CompareLogic.MXCommon_WebReference
Imports CompareLogic.CallaLor 'Necessary for the definition of the AsyncClientStream.
Imports CompareLogic.CallaLor.ZenlaRix

Public Class CompareLogic
    Inherits System.Windows.Forms.Form

    'Definition of MX_Global.
    Dim MX_Global As New MXCommon
    ''' <summary>
    ''' Service proxy for the counter calls. Its Url is copied from MX_Global in button1_Click, so
    ''' it holds no usable address until a valid IP has been entered.
    ''' </summary>
    Dim MSXE170x As New MSXE170x

    'Definition of the MSX-E170x structure.
    Dim Response As New MSXE170x_WebReference.DefaultResponse
    ''' <summary>
    ''' Socket for the port 8989 data stream. It is created in button4_Click and shut down, closed
    ''' and set to Nothing in button5_Click, so Nothing means no stream is open.
    ''' </summary>
    Dim SocketClient As System.Net.Sockets.Socket = Nothing
    ''' <summary>
    ''' Reader wrapped around SocketClient. The field is cleared in button5_Click, but the worker
    ''' thread keeps the instance it was started with.
    ''' </summary>
    Dim Client As CallaLor.ZenlaRix.AsyncClientStream = Nothing
    ''' <summary>
    ''' Shared between threads: ClientThreadFct writes it and DisplayTimer_Tick reads it on the UI
    ''' thread, so the worker never touches a control directly.
    ''' </summary>
    Dim DisplayText As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Date converter.
    Public Function ConvertFromTime_T(ByVal time_t As Long) As DateTime
        ' Converts Unix seconds to a DateTime by adding them, as ticks, to midnight 1970-01-01.
        ' The result has Kind Unspecified, so no time-zone shift is applied when it is formatted.
        Dim epoch As DateTime
        ' One second is 10,000,000 ticks of 100 ns. For example, time_t = 86400 gives
        ' 864,000,000,000 ticks, which is exactly one day past the epoch.
        Dim timeTicks As Long = (time_t * 10000000)

        epoch = New DateTime(1970, 1, 1, 0, 0, 0, 0)
        ConvertFromTime_T = New DateTime(epoch.Ticks + timeTicks)

    End Function

    ''' <summary>
    ''' Runs once before any button can reach the device, so both proxies already carry the 2000 ms
    ''' timeout when the first call is made.
    ''' </summary>
    Private Sub CompareLogic_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set the timeout value.
        'Necessary just in case of trouble with the server.
        MX_Global.Timeout = 2000
        MSXE170x.Timeout = 2000

    End Sub

    Private Sub CompareLogic_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        'User pressed the close form button, so release the counter.
        button5_Click(sender, Nothing)
        ' Order matters here. button5_Click stops the stream and, if it is active, the compare
        ' logic. button2_Click then releases the counter and calls button5_Click again, which does
        ' nothing the second time because SocketClient is Nothing and button5 is disabled.
        button2_Click(sender, Nothing)

    End Sub

    Private Sub button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles button1.Click

        Dim ReturnCode As Integer

        Dim CounterId As Long
        Dim CounterMode As Long

        Dim ReturnValue As Integer

        ' Blank fields are rejected first because Val("") returns 0, which would pass the 0 to 255
        ' range checks below.
        If ((TB_IPAddress_0.Text.ToString = "") Or (TB_IPAddress_1.Text.ToString = "") Or (TB_IPAddress_2.Text.ToString = "") Or (TB_IPAddress_3.Text.ToString = "")) Then

            MessageBox.Show("The IP address you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Exit Sub

        End If

        ' Each octet is checked in turn, so the message names the first one that falls outside 0
        ' to 255. The text is used unchanged in the URL and in the socket address later.
        If ((Val(TB_IPAddress_0.Text) >= 0) And (Val(TB_IPAddress_0.Text) < 256)) Then

            If ((Val(TB_IPAddress_1.Text) >= 0) And (Val(TB_IPAddress_1.Text) < 256)) Then

                If ((Val(TB_IPAddress_2.Text) >= 0) And (Val(TB_IPAddress_2.Text) < 256)) Then

                    If ((Val(TB_IPAddress_3.Text) >= 0) And (Val(TB_IPAddress_3.Text) < 256)) Then

                        Dim CounterOpt As Long

                        'Create the URL via the enter IP address.
                        MX_Global.Url = "http://" + TB_IPAddress_0.Text + "." + TB_IPAddress_1.Text + "." + TB_IPAddress_2.Text + "." + TB_IPAddress_3.Text + ":5555"

                        'Define MSX-E170x URL.
                        MSXE170x.Url = MX_Global.Url

                        ' The position of an item in comboBox1 is used directly as the counter
                        ' number.
                        CounterId = Val(comboBox1.SelectedIndex)

                        ' Maps the list position to the mode code sent to the device. Positions 0
                        ' to 2 pass through unchanged and position 3 becomes 4. If nothing is
                        ' selected, CounterMode keeps its default of 0.
                        Select Case comboBox2.SelectedIndex

                            Case 0
                                CounterMode = 0

                            Case 1
                                CounterMode = 1

                            Case 2
                                CounterMode = 2

                            Case 3
                                CounterMode = 4

                        End Select

                        ' Mode 0 takes its option from comboBox5 and every other mode from
                        ' comboBox3. This matches comboBox2_SelectedIndexChanged, which shows
                        ' comboBox5 only when position 0 is selected.
                        If (CounterMode = 0) Then

                            CounterOpt = Val(comboBox5.SelectedIndex)

                        Else

                            CounterOpt = Val(comboBox3.SelectedIndex)

                        End If

                        ' A non-zero return code and a thrown exception both leave the form
                        ' unchanged, so the counter controls are enabled only after a successful
                        ' initialisation.
                        Try

                            'Call the initialise incremental counter function.
                            ReturnCode = MSXE170x.MFIncCounterInit(CounterId, CounterMode, CounterOpt, 0, 0, 0, 0, ReturnValue)

                            If (ReturnCode <> 0) Then

                                MessageBox.Show("MFIncCounterInit Error : " + ReturnCode.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Else

                                'The counter initialisation succeeds, so update the window.
                                button1.Enabled = False
                                groupBox4.Enabled = False
                                button18.Enabled = True
                                button3.Enabled = True
                                button2.Enabled = True
                                timer1.Enabled = True
                                label3.Visible = True
                                textBox1.Enabled = True
                                groupBox5.Enabled = True

                                ' The compare button is enabled here only if both compare settings
                                ' were picked before the counter was initialised. Otherwise
                                ' comboBox8 or comboBox9 enables it when the second one is
                                ' selected.
                                If ((comboBox8.SelectedIndex <> -1) And (comboBox9.SelectedIndex <> -1)) Then

                                    button4.Enabled = True
                                    button4.Focus()

                                End If

                            End If

                        Catch ex As Exception

                            MessageBox.Show("MFIncCounterInit Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        End Try

                    Else

                        MessageBox.Show("The IP address (part 4) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    End If

                Else

                    MessageBox.Show("The IP address (part 3) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                End If

            Else

                MessageBox.Show("The IP address (part 2) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If

        Else

            MessageBox.Show("The IP address (part 1) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If

    End Sub

    Private Sub button18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles button18.Click

        Dim ReturnCode As Integer
        Dim ReturnValue As Integer

        Dim CounterId As Long = Val(comboBox1.SelectedIndex)

        ' The blank check is needed because Val("") is 0, which is inside the allowed range and
        ' would write a zero.
        If (textBox1.Text <> "") Then

            ' 4294967295 is the largest unsigned 32-bit value. Value is declared Long because
            ' Integer only reaches 2147483647.
            If ((Val(textBox1.Text) >= 0) And (Val(textBox1.Text) <= 4294967295.0)) Then

                Dim Value As Long

                Value = Val(textBox1.Text)

                Try

                    'Call the counter write 32 bit value function.
                    ReturnCode = MSXE170x.MFIncCounterWrite32BitValue(CounterId, Value, ReturnValue)

                    If (ReturnCode <> 0) Then

                        MessageBox.Show("MFIncCounterWrite32BitValue Error : " + ReturnCode.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    End If

                Catch ex As Exception

                    MessageBox.Show("MFIncCounterWrite32BitValue Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                End Try


            Else
                MessageBox.Show("The counter value to write must be comprised between 0 and 4294967295.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Else
            MessageBox.Show("The counter value to write must be comprised between 0 and 4294967295.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    Private Sub button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles button3.Click

        Dim ReturnCode As Integer
        Dim ReturnValue As Integer

        'Define the counter id.
        Dim CounterId As Long = Val(comboBox1.SelectedIndex)

        ' A successful clear is reported only in label3. timer1_Tick rewrites that label on its
        ' next poll.
        Try
            'Call the clear counter function.
            ReturnCode = MSXE170x.MFIncCounterClear(CounterId, ReturnValue)

            If (ReturnCode <> 0) Then

                MessageBox.Show("MFIncCounterClear Error : " + ReturnCode.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Else
                label3.Text = "Counter has been cleared"
            End If

        Catch ex As Exception

            MessageBox.Show("MFIncCounterClear Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

    Private Sub button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles button2.Click

        ' FormClosed calls this handler unconditionally. button2 is enabled only between a
        ' successful initialisation and a release, so the device is asked to release the counter
        ' only when one is held.
        If (button2.Enabled) Then
            ' A running function and its data stream are stopped before the counter is released.
            button5_Click(sender, e)

            Dim ReturnCode As Integer
            Dim ReturnValue As Integer
            Dim CounterId As Long = Val(comboBox1.SelectedIndex)

            Try

                'Call the release of incremental counter function.
                ReturnCode = MSXE170x.MFIncCounterRelease(CounterId, ReturnValue)

                If (ReturnCode <> 0) Then
                    MessageBox.Show("MFIncCounterRelease Error : " + ReturnCode.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else

                    'The counter has been released, so windows update.
                    button18.Enabled = False
                    button3.Enabled = False

                    button2.Enabled = False

                    button1.Enabled = True

                    groupBox4.Enabled = True

                    timer1.Enabled = False

                    label3.Visible = False

                    textBox1.Enabled = False

                    button4.Enabled = False

                    button5.Enabled = False


                    groupBox5.Enabled = False

                End If

            Catch ex As Exception

                MessageBox.Show("MFIncCounterRelease Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End Try

        End If

    End Sub

    Private Sub button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles button4.Click

        Dim ReturnCode As Integer
        Dim ReturnValue As Integer

        Dim CounterId As Long = Val(comboBox1.SelectedIndex)

        ' Both compare settings are sent as list positions, like the counter id.
        Dim CompareLogicMode As Long = Val(comboBox9.SelectedIndex)
        Dim CompareLogicSyncro As Long = Val(comboBox8.SelectedIndex)

        If (textBox2.Text <> "") Then

            ' The lower limit here is 1, not 0. Because Val("") is 0, an empty box would fail this
            ' check anyway, but it is still caught by the outer test.
            If ((Val(textBox2.Text) >= 1) And (Val(textBox2.Text) <= 4294967295.0)) Then

                Dim Compare As Long

                Compare = Val(textBox2.Text)

                Try

                    'Call the initialise and enable compare logic function.
                    ReturnCode = MSXE170x.MFIncCounterInitAndEnableCompareLogic(CounterId, Compare, CompareLogicMode, CompareLogicSyncro, 0, 0, ReturnValue)

                    If (ReturnCode <> 0) Then

                        MessageBox.Show("MFIncCounterInitAndEnableCompareLogic Error : " + ReturnCode.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else

                        'The counter compare logic initialisation succeeds, 
                        'so create and start data socket connection.

                        Client = New CallaLor.ZenlaRix.AsyncClientStream
                        ' A frame size of 20 bytes matches the five 4-byte fields that
                        ' ClientThreadFct decodes from each buffer.
                        Client.SingleFramesSize = 20
                        Client.NbrOfFrames = 1

                        SocketClient = Nothing

                        SocketClient = New System.Net.Sockets.Socket(System.Net.Sockets.AddressFamily.InterNetwork, System.Net.Sockets.SocketType.Stream, System.Net.Sockets.ProtocolType.Tcp)

                        ' Sets a 1 MiB (1,048,576 bytes) receive buffer. The data stream uses the
                        ' same address as the service on port 5555 but connects to port 8989.
                        SocketClient.ReceiveBufferSize = 1048576
                        SocketClient.Connect(TB_IPAddress_0.Text + "." + TB_IPAddress_1.Text + "." + TB_IPAddress_2.Text + "." + TB_IPAddress_3.Text, 8989)

                        Client.Start(SocketClient)

                        ' The thread receives Client as its start argument, so it keeps its own
                        ' reference after button5_Click sets the Client field to Nothing.
                        Dim Thrd As New Thread(AddressOf ClientThreadFct)

                        ' Cleared before the thread starts, so label11 does not show a match left
                        ' over from an earlier run.
                        DisplayText = ""

                        Thrd.Priority = ThreadPriority.Lowest
                        Thrd.Start(Client)

                        groupBox5.Enabled = False

                        button4.Enabled = False
                        button5.Enabled = True

                        label11.Text = "Compare logic has been initialised and data socket is connected"

                        ' The label is refreshed by this UI timer, not by the worker thread, so it
                        ' only shows the latest DisplayText at each tick.
                        DisplayTimer.Enabled = True

                    End If

                Catch ex As Exception

                    MessageBox.Show("MFIncCounterInitAndEnableCompareLogic Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                End Try

            Else
                MessageBox.Show("The compare value to write must be comprised between 1 and 4294967295.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Else
            MessageBox.Show("The compare value to write must be comprised between 1 and 4294967295.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    Private Sub button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles button5.Click

        Dim ReturnCode As Integer
        Dim ReturnValue As Integer

        'Disable the display timer.
        DisplayTimer.Enabled = False

        'Define the counter id.
        Dim CounterId As Long = Val(comboBox1.SelectedIndex)

        ' Client is stopped before its socket is shut down and closed. After this the worker's
        ' ReadData returns Nothing and its loop ends.
        If (Not IsNothing(SocketClient)) Then

            If (Not IsNothing(Client)) Then

                Client.Stop()
                Client = Nothing

            End If

            Try
                SocketClient.Shutdown(System.Net.Sockets.SocketShutdown.Both)
                SocketClient.Close()
                SocketClient = Nothing
                GC.Collect()
            Catch ex As Exception
                MessageBox.Show("Socket close connection exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        End If

        ' button5 is enabled only after button4 succeeded, so calls from button2_Click, FormClosed
        ' or a timer1 error do not send a release for compare logic that was never set up.
        If (button5.Enabled) Then

            Try

                'Call the function to stop and release the compare logic.
                ReturnCode = MSXE170x.MFIncCounterDisableAndReleaseCompareLogic(CounterId, ReturnValue)

                If (ReturnCode <> 0) Then
                    MessageBox.Show("MFIncCounterDisableAndReleaseCompareLogic Error : " + ReturnCode.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

            Catch ex As Exception

                MessageBox.Show("MFIncCounterDisableAndReleaseCompareLogic Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End Try

        End If

        ' These run even if the release fails, so the user can set up the compare logic again.
        groupBox5.Enabled = True

        button4.Enabled = True

        button5.Enabled = False

    End Sub


    Private Sub comboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboBox1.SelectedIndexChanged

        ' All four combo handlers apply the same rule: button1 is enabled once a counter, a mode
        ' and the option box that is currently visible all have a selection.
        If (comboBox3.Visible) Then

            If ((comboBox1.SelectedIndex <> -1) And (comboBox2.SelectedIndex <> -1) And (comboBox3.SelectedIndex <> -1)) Then

                button1.Enabled = True
                button1.Focus()

            End If

        Else

            If ((comboBox1.SelectedIndex <> -1) And (comboBox2.SelectedIndex <> -1) And (comboBox5.SelectedIndex <> -1)) Then

                button1.Enabled = True
                button1.Focus()

            End If

        End If

    End Sub

    Private Sub comboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboBox2.SelectedIndexChanged

        If (comboBox3.Visible) Then

            If ((comboBox1.SelectedIndex <> -1) And (comboBox2.SelectedIndex <> -1) And (comboBox3.SelectedIndex <> -1)) Then


                button1.Enabled = True
                button1.Focus()

            End If

        Else

            If ((comboBox1.SelectedIndex <> -1) And (comboBox2.SelectedIndex <> -1) And (comboBox5.SelectedIndex <> -1)) Then


                button1.Enabled = True
                button1.Focus()

            End If

        End If

        ' The visibility switch happens before SelectedIndex is set. Setting the index can raise
        ' that combo's SelectedIndexChanged, and its handler then checks the box that is now
        ' visible. Both boxes share the position Left = 192 in turn.
        If (comboBox2.SelectedIndex = 0) Then

            comboBox3.Left = 440
            comboBox3.Visible = False
            comboBox5.Left = 192
            comboBox5.Visible = True
            comboBox5.SelectedIndex = 0

        Else

            comboBox5.Left = 440
            comboBox5.Visible = False
            comboBox3.Left = 192
            comboBox3.Visible = True
            comboBox3.SelectedIndex = 0

        End If

    End Sub

    Private Sub comboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboBox3.SelectedIndexChanged

        If (comboBox3.Visible) Then

            If ((comboBox1.SelectedIndex <> -1) And (comboBox2.SelectedIndex <> -1) And (comboBox3.SelectedIndex <> -1)) Then


                button1.Enabled = True
                button1.Focus()

            End If

        Else

            If ((comboBox1.SelectedIndex <> -1) And (comboBox2.SelectedIndex <> -1) And (comboBox5.SelectedIndex <> -1)) Then


                button1.Enabled = True
                button1.Focus()

            End If

        End If

    End Sub

    Private Sub comboBox5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboBox5.SelectedIndexChanged

        If (comboBox3.Visible) Then

            If ((comboBox1.SelectedIndex <> -1) And (comboBox2.SelectedIndex <> -1) And (comboBox3.SelectedIndex <> -1)) Then


                button1.Enabled = True
                button1.Focus()

            End If

        Else

            If ((comboBox1.SelectedIndex <> -1) And (comboBox2.SelectedIndex <> -1) And (comboBox5.SelectedIndex <> -1)) Then

                button1.Enabled = True
                button1.Focus()

            End If

        End If


    End Sub

    Private Sub comboBox9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboBox9.SelectedIndexChanged

        If ((comboBox8.SelectedIndex <> -1) And (comboBox9.SelectedIndex <> -1)) Then

            button4.Enabled = True
            button4.Focus()

        End If

    End Sub

    Private Sub comboBox8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboBox8.SelectedIndexChanged

        If ((comboBox8.SelectedIndex <> -1) And (comboBox9.SelectedIndex <> -1)) Then

            button4.Enabled = True
            button4.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Polls the device on every tick while a counter is initialised. Any failure resets the form
    ''' to its uninitialised layout.
    ''' </summary>
    Private Sub timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer1.Tick

        Dim CounterId As UInt64 = Val(comboBox1.SelectedIndex)
        Dim TimeStamp As UInt64
        Dim TimeStampUS As UInt64
        Dim CounterValue As UInt64

        Dim milli As Integer
        Dim micro As Integer

        Try

            'Call the read value of incremental count function.
            Response = MSXE170x.MFIncCounterRead32BitValue(CounterId, CounterValue, TimeStampUS, TimeStamp)

            ' timer1 is disabled before the message box because a forms timer can still tick
            ' during the modal dialog, which would repeat the read and the error.
            If (Response.iReturnValue <> 0) Then

                button18.Enabled = False
                button3.Enabled = False

                button2.Enabled = False

                button1.Enabled = True

                groupBox4.Enabled = True

                timer1.Enabled = False
                ' Called while button5 is still enabled, so button5_Click also sends the
                ' compare-logic release if it was active. button5 is disabled afterwards.
                button5_Click(sender, e)

                label3.Visible = False

                textBox1.Enabled = False
                button4.Enabled = False
                button5.Enabled = False

                groupBox5.Enabled = False

                MessageBox.Show("MFIncCounterRead32BitValue Error : " + Response.iReturnValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Else

                'Convert time stamp.
                milli = (Convert.ToInt32(TimeStampUS) \ 1000)
                micro = Convert.ToInt32(TimeStampUS) Mod 1000
                label3.Text = "Counter value: " & CounterValue.ToString() & ", time stamp: " & ConvertFromTime_T(Convert.ToInt32(TimeStamp)).ToString() + "." + milli.ToString("D3") + "." + micro.ToString("D3")

            End If

        Catch ex As Exception

            button18.Enabled = False
            button3.Enabled = False

            button2.Enabled = False

            button1.Enabled = True

            groupBox4.Enabled = True

            timer1.Enabled = False
            button5_Click(sender, e)

            label3.Visible = False

            textBox1.Enabled = False
            button4.Enabled = False
            button5.Enabled = False

            groupBox5.Enabled = False

            MessageBox.Show("MFIncCounterRead32BitValue Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub

    ''' <summary>
    ''' Copies whatever text the worker thread last wrote. Until the first compare event arrives,
    ''' that text is the empty string set in button4_Click.
    ''' </summary>
    Private Sub DisplayTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DisplayTimer.Tick

        label11.Visible = True
        label11.Text = DisplayText

    End Sub

    ''' <summary>
    ''' Runs on its own thread and reads fixed 20-byte frames from the stream it was started with
    ''' until ReadData returns Nothing.
    ''' </summary>
    Private Sub ClientThreadFct(ByVal Client As CallaLor.ZenlaRix.AsyncClientStream)

        Dim milli As Integer
        Dim micro As Integer

        'Client treatment : loop until client socket is disconnected.
        While (True)

            'Read data on this client.
            Dim Data As Byte() = Client.ReadData()

            'Loop until no exception on reading.
            'Exception occurs when client socket is disconnected and so the 
            'function will return the value of "nothing"
            'This is the only way to detect a client disconnection.
            If (IsNothing(Data)) Then
                ' Leaving the loop ends the thread. This is the only exit, and it happens after
                ' button5_Click stops the client and closes its socket.
                Exit While

            End If

            ' Each frame holds five Int32 values in machine byte order (little-endian on x86 and
            ' x64 Windows). Data must hold at least 20 bytes, or ToInt32 throws. Only frames whose
            ' event type is 0 (a compare match) change DisplayText.
            Dim TimeStampUS As Long
            Dim EventType As Long
            Dim CounterIndex As Long
            Dim NewValue As Long
            Dim Timestamp As Long

            'Get the microseconds of the time stamp.
            TimeStampUS = System.BitConverter.ToInt32(Data, 0)

            'Get the time stamp.
            Timestamp = System.BitConverter.ToInt32(Data, 4)

            'Get the counter index.
            CounterIndex = System.BitConverter.ToInt32(Data, 8)

            'Get the event type.
            EventType = System.BitConverter.ToInt32(Data, 12)

            'Get the value.
            NewValue = System.BitConverter.ToInt32(Data, 16)

            'Do processing with data like display or writting in a file...
            If (EventType = 0) Then

                'Define the variables.
                milli = CInt(TimeStampUS \ 1000)
                micro = CInt(TimeStampUS Mod 1000)
                ' Only the latest compare event is kept. A frame that arrives before the next
                ' DisplayTimer tick overwrites the previous text without it being shown.
                DisplayText = "Compare occurs on counter " + CounterIndex.ToString + " : " + NewValue.ToString + ", time stamp: " & ConvertFromTime_T(Timestamp).ToString() + "." + milli.ToString("D3") + "." + micro.ToString("D3")
            End If
        End While

    End Sub

End Class
