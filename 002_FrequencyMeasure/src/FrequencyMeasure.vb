''' <summary>
''' Drives a counter on a networked device through web-service calls and a TCP data stream. The user
''' enters an IPv4 address in four boxes and initialises the counter with button1, which enables
''' writing, clearing, releasing and polling by timer1. button4 starts a frequency measurement: it
''' connects a socket on port 8989, enables the measurement through the web service and starts a
''' low-priority thread. That thread decodes 20-byte frames into DisplayText and sets
''' FrequencyMeasureOccur, and DisplayTimer shows both on the UI thread. button5 tears the stream
''' and measurement down and is reached from several paths, so it checks what is open before acting.
''' </summary>
Public Class FrequencyMeasure
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Only its Url and Timeout are set in this form; the Url built from the address boxes is
    ''' copied into MSXE170x, which makes every device call.
    ''' </summary>
    Dim MX_Global As New MXCommon_WebReference.MXCommon
    Dim MSXE170x As New MSXE170x_WebReference.MSXE170x
    ''' <summary>
    ''' Replaced on every timer1 tick by the result of the 32-bit read; only its iReturnValue is
    ''' examined.
    ''' </summary>
    Dim Response As New MSXE170x_WebReference.DefaultResponse

    ''' <summary>
    ''' Created in button4_Click and shut down in button5_Click, which sets it back to Nothing;
    ''' button5_Click treats Nothing as "no data stream open".
    ''' </summary>
    Private SocketClient As Net.Sockets.Socket = Nothing
    ''' <summary>
    ''' Wraps SocketClient for frame reads. The reader thread gets its own reference at start, so
    ''' setting this field to Nothing does not end that thread.
    ''' </summary>
    Private Client As CallaLor.ZenlaRix.AsyncClientStream = Nothing

    ''' <summary>
    ''' Written by the reader thread and copied to label11 by DisplayTimer_Tick on the UI thread;
    ''' this is the only route from the thread to the screen.
    ''' </summary>
    Private DisplayText As String
    ' The timing interval of the running measurement, as it read at start.
    Private FrequencyTimingInterval As UInt64 = 0

    ''' <summary>
    ''' Set by the reader thread after a measurement frame is formatted and cleared by
    ''' DisplayTimer_Tick, which in single-shot mode then stops the measurement.
    ''' </summary>
    Private FrequencyMeasureOccur As Boolean = False
    ''' <summary>
    ''' True when the measurement was started with CheckBoxFreqMeasMode checked; the reader thread
    ''' keeps reading while it is True and returns after the first measurement frame when it is
    ''' False.
    ''' </summary>
    Private FrequencyMeasureMode As Boolean = False

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Main entry point.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Runs the default form instance provided by My.Forms.
        Application.Run(My.Forms.FrequencyMeasure)
    End Sub 'Main
#End Region

    ' Function that convert a time_t (unix time in sec from 1970) to real time
    Function ConvertFromTime_T(ByVal time_t As Long) As DateTime

        ' The epoch has no DateTimeKind, so no local-time conversion is applied; for example,
        ' time_t 86400 gives 2 January 1970 00:00:00.
        Dim Begin As DateTime = New DateTime(1970, 1, 1, 0, 0, 0, 0)
        ' One second is 10,000,000 ticks of 100 ns. A negative time_t gives a time before 1970,
        ' and a result outside DateTime's range makes the constructor below throw.
        Dim ticks As Long = Begin.Ticks + (time_t * 10000000L)
        Dim result As New DateTime(ticks)

        Return result

    End Function

    ' Used to display the value of the counter
    Private Sub button1_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles button1.Click
        Dim ReturnCode As Integer
        Dim CounterValue As Integer
        Dim CounterIndex As Long
        Dim CounterMode As Long
        Dim CounterOption As Long

        ' Val reads only the leading numeric part of the text, and an empty box reads as 0, which
        ' would pass the range tests, so empty boxes are rejected first.
        If Me.TB_IPAddress_0.Text.ToString = "" Or Me.TB_IPAddress_1.Text.ToString = "" Or Me.TB_IPAddress_2.Text.ToString = "" Or Me.TB_IPAddress_3.Text.ToString = "" Then
            MessageBox.Show("The IP address you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf Val(Me.TB_IPAddress_0.Text) >= 0 And Val(Me.TB_IPAddress_0.Text) < 256 Then
            If Val(Me.TB_IPAddress_1.Text) >= 0 And Val(Me.TB_IPAddress_1.Text) < 256 Then
                If Val(Me.TB_IPAddress_2.Text) >= 0 And Val(Me.TB_IPAddress_2.Text) < 256 Then
                    If Val(Me.TB_IPAddress_3.Text) >= 0 And Val(Me.TB_IPAddress_3.Text) < 256 Then

                        ' Specifying the current relative network address (IP address) in which the callee Web service can be found
                        Me.MX_Global.Url = "http://" + Me.TB_IPAddress_0.Text + "." + Me.TB_IPAddress_1.Text + "." + Me.TB_IPAddress_2.Text + "." + Me.TB_IPAddress_3.Text + ":5555"
                        Me.MSXE170x.Url = Me.MX_Global.Url

                        ' Getting value of input parameters
                        CounterIndex = Val(Me.comboBox1.SelectedIndex)
                        ' Combo indexes 0, 1 and 2 pass through unchanged, while index 3 becomes
                        ' mode 4. With no selection (-1), CounterMode stays at its default of 0.
                        Select Case Me.comboBox2.SelectedIndex
                            Case 0 : CounterMode = 0
                            Case 1 : CounterMode = 1
                            Case 2 : CounterMode = 2
                            Case 3 : CounterMode = 4
                        End Select
                        ' Mode 0 takes its option from comboBox5 and every other mode from
                        ' comboBox3, matching the combo that comboBox2_SelectedIndexChanged leaves
                        ' visible.
                        If CounterMode = 0 Then
                            CounterOption = Val(Me.comboBox5.SelectedIndex)
                        Else
                            CounterOption = Val(Me.comboBox3.SelectedIndex)
                        End If

                        ' Calling Web service and handling exception by a try block
                        Try
                            ' Convert.ToUInt64 throws OverflowException for a negative value such
                            ' as SelectedIndex -1, and the Catch below reports it like any service
                            ' failure.
                            ReturnCode = MSXE170x.MFIncCounterInit(Convert.ToUInt64(CounterIndex), Convert.ToUInt64(CounterMode), Convert.ToUInt64(CounterOption), 0, 0, 0, 0, CounterValue)

                            If ReturnCode = 0 Then
                                ' On success the address and setup controls are locked and the
                                ' counter and frequency controls, plus timer1 polling, are
                                ' unlocked; button2_Click and the polling error paths reverse
                                ' this.
                                Me.button1.Enabled = False
                                Me.groupBox4.Enabled = False


                                Me.button18.Enabled = True
                                Me.button3.Enabled = True
                                Me.button2.Enabled = True
                                Me.timer1.Enabled = True
                                Me.label3.Visible = True
                                Me.textBox1.Enabled = True
                                Me.groupBox5.Enabled = True
                                Me.button4.Enabled = True
                                Me.CheckBoxFreqMeasMode.Enabled = True
                            Else
                                MessageBox.Show("MFIncCounterInit Error : " & ReturnCode.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            End If
                        Catch ex As Exception
                            MessageBox.Show("MFIncCounterInit Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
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

    Private Sub FrequencyMeasure_Load( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load

        ' Set time out the Web services object to 2 second to avoid process stop
        ' within 21 sec of timeout in case of network problem
        MX_Global.Timeout = 2000
        MSXE170x.Timeout = 2000

    End Sub

    Private Sub button18_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles button18.Click

        Dim ReturnCode As Integer
        Dim CounterValue As Long
        Dim CounterIndex As Long

        ' Getting value of input parameters
        CounterIndex = Val(Me.comboBox1.SelectedIndex)

        If Not (Me.textBox1.Text = "") Then
            ' Val returns a Double, so the full unsigned 32-bit range can be compared. A
            ' fractional entry is rounded when stored in the Long; for example, "1.5" becomes 2.
            If Val(Me.textBox1.Text) >= 0 And Val(Me.textBox1.Text) <= 4294967295 Then
                CounterValue = Val(Me.textBox1.Text)

                ' Calling Web service and handling exception by a try block
                Try
                    ReturnCode = MSXE170x.MFIncCounterWrite32BitValue(Convert.ToUInt64(CounterIndex), Convert.ToUInt64(CounterValue), 0)
                    If ReturnCode <> 0 Then
                        MessageBox.Show("MFIncCounterWrite32BitValue Error : " & ReturnCode.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Catch ex As Exception
                    MessageBox.Show("MFIncCounterWrite32BitValue Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            Else
                MessageBox.Show("The counter value to write must be comprised between 0 and 4294967295.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            MessageBox.Show("The counter value to write must be comprised between 0 and 4294967295.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub button3_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles button3.Click

        Dim ReturnCode As Integer
        Dim CounterIndex As Long

        ' Getting value of input parameters
        CounterIndex = Val(Me.comboBox1.SelectedIndex)

        ' Calling Web service and handling exception by a try block
        Try
            ' A non-zero code exits before label3 is updated, so the label keeps its previous
            ' text.
            ReturnCode = MSXE170x.MFIncCounterClear(Convert.ToUInt64(CounterIndex), 0)
            If ReturnCode <> 0 Then
                MessageBox.Show("MFIncCounterClear Error : " & ReturnCode.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The next timer1 tick overwrites this text with the polled value.
            Me.label3.Text = "Counter has been cleared"

        Catch ex As Exception
            MessageBox.Show("MFIncCounterClear Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub button2_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles button2.Click
        Dim ReturnCode As Integer
        Dim CounterIndex As Long

        ' Getting value of input parameters
        CounterIndex = Val(Me.comboBox1.SelectedIndex)

        ' Only acts while a counter is initialised. FrequencyMeasure_FormClosed calls this handler
        ' unconditionally, so closing the form before initialising does nothing here.
        If Me.button2.Enabled Then
            ' A running function and its data stream are stopped before the counter is released.
            Me.button5_Click(sender, e)
            ' Calling Web service and handling exception by a try block
            Try
                ' If the release fails, Exit Sub leaves the counter controls enabled so the
                ' release can be retried, although the frequency measurement has already been
                ' stopped above.
                ReturnCode = MSXE170x.MFIncCounterRelease(Convert.ToUInt64(CounterIndex), 0)
                If ReturnCode <> 0 Then
                    MessageBox.Show("MFIncCounterRelease Error : " & ReturnCode.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                Me.button18.Enabled = False
                Me.button3.Enabled = False
                Me.button2.Enabled = False
                Me.button1.Enabled = True
                Me.groupBox4.Enabled = True
                Me.timer1.Enabled = False
                Me.label3.Visible = False
                Me.textBox1.Enabled = False
                Me.button4.Enabled = False
                Me.CheckBoxFreqMeasMode.Enabled = False
                ' button5.Enabled acts as the "measurement running" test in button5_Click, so it
                ' must be False after a release.
                Me.button5.Enabled = False
                Me.groupBox5.Enabled = False
            Catch ex As Exception
                MessageBox.Show("MFIncCounterRelease Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The four combo handlers enable button1 once the counter, the mode and whichever option combo
    ''' is visible all have a selection; none of them disables it.
    ''' </summary>
    Private Sub comboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox1.SelectedIndexChanged
        If Me.comboBox3.Visible = True Then
            If Me.comboBox1.SelectedIndex <> -1 And _
                Me.comboBox2.SelectedIndex <> -1 And _
                Me.comboBox3.SelectedIndex <> -1 _
                Then
                Me.button1.Enabled = True
                Me.button1.Focus()
            End If
        Else
            If Me.comboBox1.SelectedIndex <> -1 And _
                Me.comboBox2.SelectedIndex <> -1 And _
                Me.comboBox5.SelectedIndex <> -1 _
                Then
                Me.button1.Enabled = True
                Me.button1.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The readiness check runs before the swap below, so it tests the option combo that the
    ''' previous mode showed.
    ''' </summary>
    Private Sub comboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox2.SelectedIndexChanged
        If Me.comboBox3.Visible = True Then
            If Me.comboBox1.SelectedIndex <> -1 And _
                Me.comboBox2.SelectedIndex <> -1 And _
                Me.comboBox3.SelectedIndex <> -1 _
                Then
                Me.button1.Enabled = True
                Me.button1.Focus()
            End If
        Else
            If Me.comboBox1.SelectedIndex <> -1 And _
                Me.comboBox2.SelectedIndex <> -1 And _
                Me.comboBox5.SelectedIndex <> -1 _
                Then
                Me.button1.Enabled = True
                Me.button1.Focus()
            End If
        End If
        ' Mode index 0 shows comboBox5 and any other mode shows comboBox3; the two swap between x
        ' positions 192 and 440. When the new SelectedIndex differs, that combo's handler runs and
        ' repeats the check against the newly visible combo.
        If Me.comboBox2.SelectedIndex = 0 Then
            Me.comboBox3.Left = 440
            Me.comboBox3.Visible = False

            Me.comboBox5.Left = 192
            Me.comboBox5.Visible = True
            Me.comboBox5.SelectedIndex = 0
        Else
            Me.comboBox5.Left = 440
            Me.comboBox5.Visible = False

            Me.comboBox3.Left = 192
            Me.comboBox3.Visible = True
            Me.comboBox3.SelectedIndex = 0
        End If
    End Sub

    Private Sub comboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox3.SelectedIndexChanged
        If Me.comboBox3.Visible = True Then
            If Me.comboBox1.SelectedIndex <> -1 And _
                Me.comboBox2.SelectedIndex <> -1 And _
                Me.comboBox3.SelectedIndex <> -1 _
                Then
                Me.button1.Enabled = True
                Me.button1.Focus()
            End If
        Else
            If Me.comboBox1.SelectedIndex <> -1 And _
                Me.comboBox2.SelectedIndex <> -1 And _
                Me.comboBox5.SelectedIndex <> -1 _
                Then
                Me.button1.Enabled = True
                Me.button1.Focus()
            End If
        End If
    End Sub

    Private Sub comboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox5.SelectedIndexChanged
        If Me.comboBox3.Visible = True Then
            If Me.comboBox1.SelectedIndex <> -1 And _
                Me.comboBox2.SelectedIndex <> -1 And _
                Me.comboBox3.SelectedIndex <> -1 _
                Then
                Me.button1.Enabled = True
                Me.button1.Focus()
            End If
        Else
            If Me.comboBox1.SelectedIndex <> -1 And _
                Me.comboBox2.SelectedIndex <> -1 And _
                Me.comboBox5.SelectedIndex <> -1 _
                Then
                Me.button1.Enabled = True
                Me.button1.Focus()
            End If
        End If
    End Sub

    Private Sub timer1_Tick( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles timer1.Tick
        Dim CounterIndex As UInt64
        Dim TimeStampSubSeconds As UInt64
        Dim Timestamp As UInt64
        Dim CounterValue As UInt64
        Dim Fraction As Integer
        Dim Millisecond As Integer

        ' Getting value of input parameters
        CounterIndex = Convert.ToUInt64(Val(Me.comboBox1.SelectedIndex))

        ' A non-zero return code or any exception returns the form to its pre-init state. timer1
        ' is disabled before the modal MessageBox, because the box keeps processing messages and
        ' would otherwise let further ticks run and stack more boxes.
        Try
            ' Calling Web service and handling exception by a try block
            Response = MSXE170x.MFIncCounterRead32BitValue(CounterIndex, CounterValue, TimeStampSubSeconds, Timestamp)
            If Response.iReturnValue <> 0 Then
                Me.button18.Enabled = False
                Me.button3.Enabled = False
                Me.button2.Enabled = False
                Me.button1.Enabled = True
                Me.groupBox4.Enabled = True
                Me.timer1.Enabled = False
                ' Called while button5 is still enabled, so any running frequency measurement is
                ' released on the device too. Controls it re-enables for the passed sender are
                ' disabled again by the lines that follow.
                Me.button5_Click(sender, e)
                Me.label3.Visible = False
                Me.textBox1.Enabled = False
                Me.button4.Enabled = False
                Me.CheckBoxFreqMeasMode.Enabled = False
                Me.button5.Enabled = False
                Me.groupBox5.Enabled = False
                MessageBox.Show("MFIncCounterRead32BitValue Error : " & Response.iReturnValue.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' "\" is integer division. For example, 12345 gives Millisecond 12 and
            ' Fraction 345, shown as ".012.345". Values above Int32.MaxValue throw here and land
            ' in the Catch, which resets the form to its pre-init state.
            Millisecond = Convert.ToInt32(TimeStampSubSeconds) \ 1000
            Fraction = Convert.ToInt32(TimeStampSubSeconds) Mod 1000

            ' Convert.ToInt32 throws for a Timestamp above Int32.MaxValue, which sends this tick
            ' to the Catch.
            Me.label3.Text = "Counter value: " + CounterValue.ToString + _
                    ", time stamp: " + ConvertFromTime_T(Convert.ToInt32(Timestamp)).ToString + "." + Millisecond.ToString("D3") + "." + Fraction.ToString("D3")

        Catch ex As Exception
            ' Same reset as the error branch above, including stopping the frequency measurement.
            Me.button18.Enabled = False
            Me.button3.Enabled = False
            Me.button2.Enabled = False
            Me.button1.Enabled = True
            Me.groupBox4.Enabled = True
            Me.timer1.Enabled = False
            Me.button5_Click(sender, e)
            Me.label3.Visible = False
            Me.textBox1.Enabled = False
            Me.button4.Enabled = False
            Me.button5.Enabled = False
            Me.groupBox5.Enabled = False
            Me.CheckBoxFreqMeasMode.Enabled = False
            MessageBox.Show("MFIncCounterRead32BitValue Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub button4_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles button4.Click

        Dim CounterIndex As UInt64 = 0
        Dim ReturnCode As Integer = 0
        Dim ReturnCounterValue As Integer = 0
        Dim SelectedChannelList As UInt64 = 0

        ' The counter index comes from the combo position, as in every other handler.
        CounterIndex = Convert.ToUInt64(Me.comboBox1.SelectedIndex)

        If Not (Me.textBox2.Text = "") Then
            ' The interval must be a whole number between 1 and 65535.
            If UInt64.TryParse(Me.textBox2.Text, FrequencyTimingInterval) AndAlso (FrequencyTimingInterval >= 1) And (FrequencyTimingInterval <= 65535) Then
                Try
                    ' A new stream object is made for each run. Its frame size of 20 equals the
                    ' five 4-byte integers that ClientThreadFct reads at offsets 0 to 16.
                    Client = New CallaLor.ZenlaRix.AsyncClientStream
                    Client.SingleFramesSize = 20
                    Client.NbrOfFrames = 1
                    ' Set the connection
                    SocketClient = Nothing
                    SocketClient = New Net.Sockets.Socket(Net.Sockets.AddressFamily.InterNetwork, Net.Sockets.SocketType.Stream, Net.Sockets.ProtocolType.Tcp)
                    ' Sets a 1 MiB receive buffer for the data stream.
                    SocketClient.ReceiveBufferSize = 1024 * 1024
                    ' Uses the address text as typed, on port 8989. This blocks the UI thread
                    ' until connected, and a failure throws into the Catch before the measurement
                    ' is enabled on the device.
                    SocketClient.Connect(Me.TB_IPAddress_0.Text + "." + Me.TB_IPAddress_1.Text + "." + Me.TB_IPAddress_2.Text + "." + Me.TB_IPAddress_3.Text, 8989)
                    ' Cleared before the new run, so a flag left from an earlier run cannot stop
                    ' this one at once or keep it running.
                    FrequencyMeasureOccur = False
                    FrequencyMeasureMode = False

                    ' Checked means channel list 1 and continuous reading; unchecked keeps channel
                    ' list 0 and single-shot mode.
                    If Me.CheckBoxFreqMeasMode.Checked Then
                        SelectedChannelList = 1
                        FrequencyMeasureMode = True
                    End If

                    ' Passes the parsed interval field, which ClientThreadFct also uses for the Hz
                    ' formula, so editing textBox2 during a run does not change the displayed
                    ' frequency.
                    ReturnCode = MSXE170x.MFIncCounterInitAndEnableFrequencyMeasurement(CounterIndex, FrequencyTimingInterval, SelectedChannelList, 0, ReturnCounterValue)
                    If ReturnCode <> 0 Then
                        MessageBox.Show("MFIncCounterInitAndEnableFrequencyMeasurement Error : " & ReturnCode.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Closes the data socket; nothing was started, so nothing is released.
                        Me.button5_Click(Nothing, Nothing)
                        Exit Sub
                    End If

                    ' Locks the start controls for the duration of the run. Enabling button5 marks
                    ' the measurement as running, which button5_Click tests before releasing it.
                    Me.groupBox5.Enabled = False
                    Me.button4.Enabled = False
                    Me.CheckBoxFreqMeasMode.Enabled = False
                    Me.button5.Enabled = True
                    Me.label11.Text = "Frequency measurement has been initialised and data socket is connected"
                    ' Start the display time
                    Me.DisplayTimer.Enabled = True

                    ' Start the client thread
                    Client.Start(SocketClient)
                    ' The thread takes the stream as its parameter instead of reading the Client
                    ' field; see ClientThreadFct.
                    Dim ClientThread As New System.Threading.Thread(AddressOf ClientThreadFct)
                    ' DisplayTimer was enabled above, but its ticks run on this same UI thread and
                    ' cannot fire before this handler returns, so this clearing still comes before
                    ' the first display.
                    DisplayText = ""
                    ClientThread.Priority = Threading.ThreadPriority.Lowest
                    ClientThread.Start(Client)

                Catch ex As Exception
                    MessageBox.Show("MFIncCounterInitAndEnableFrequencyMeasurement Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            Else
                MessageBox.Show("The frequency timing interval must be comprised between 1 and 65535.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            MessageBox.Show("The frequency timing interval must be comprised between 1 and 65535.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Each step checks its own state, so calling this with nothing open is harmless. The stream
    ''' and socket are closed if present, the device measurement is released only while button5 is
    ''' enabled, and controls are reset only when sender is not Nothing.
    ''' </summary>
    Private Sub button5_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles button5.Click
        Dim ReturnCode As Integer = 0
        Dim ReturnCounterValue As Integer = 0

        ' Stop displaying info
        Me.DisplayTimer.Enabled = False

        ' Close the socket and abort the thread
        If Not IsNothing(SocketClient) Then
            'Stop the client stream
            If Not IsNothing(Client) Then
                ' The stream is stopped before its socket is shut down.
                Client.Stop()
                Client = Nothing
            End If
            Try
                ' If Shutdown or Close throws, the message is shown and SocketClient stays set, so
                ' a later call tries the close again.
                SocketClient.Shutdown(Net.Sockets.SocketShutdown.Both)
                SocketClient.Close()
                'Release the socket.
                SocketClient = Nothing
                ' To help to collect wasted memory
                System.GC.Collect()
            Catch ex As Exception
                MessageBox.Show("Socket close connection exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        End If

        ' button5 is enabled only after a successful start in button4_Click and disabled below or
        ' by the reset paths, so the release runs at most once per run.
        If Me.button5.Enabled Then
            Try
                ReturnCode = Me.MSXE170x.MFIncCounterDisableAndReleaseFrequencyMeasurement(Val(Me.comboBox1.SelectedIndex), ReturnCounterValue)
                If ReturnCode <> 0 Then
                    MessageBox.Show("MFIncCounterDisableAndReleaseFrequencyMeasurement Error : " & ReturnCode.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Catch ex As Exception
                MessageBox.Show("MFIncCounterDisableAndReleaseFrequencyMeasurement Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

            ' button4_Click's failure path passes Nothing, so the start controls it had not yet
            ' locked are left as they are. Every other caller passes a sender.
            If Not (IsNothing(sender)) Then
                Me.groupBox5.Enabled = True
                Me.button4.Enabled = True
                Me.CheckBoxFreqMeasMode.Enabled = True
                Me.button5.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs on the UI thread and is the only code that puts DisplayText on label11. label11 is
    ''' updated before the flag check, so the tick that stops a single-shot run still shows that
    ''' run's frame.
    ''' </summary>
    Private Sub DisplayTimer_Tick( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles DisplayTimer.Tick
        Me.label11.Visible = True
        Me.label11.Text = DisplayText

        If FrequencyMeasureOccur = True Then
            FrequencyMeasureOccur = False

            ' CheckBoxFreqMeasMode is disabled while a run is active, so the checkbox still
            ' matches the FrequencyMeasureMode value the thread captured at start.
            If Not (Me.CheckBoxFreqMeasMode.Checked) Then
                ' Passing this timer as sender makes button5_Click re-enable the start controls
                ' once the single-shot run ends.
                Me.button5_Click(sender, e)
            End If

        End If

    End Sub

    ' Reads the stream it was started with, so a stop or restart that replaces Client does not
    ' reach it.
    Private Sub ClientThreadFct(ByVal Client As CallaLor.ZenlaRix.AsyncClientStream)

        ' Leaves only when ReadData returns Nothing or when a single-shot run has formatted its
        ' first measurement frame.
        While (True)
            ' Client reads and displays the binary data sent by the server
            Dim DataReceivedFromServer As Byte() = Client.ReadData()
            ' ReadData returning Nothing ends the thread.
            If IsNothing(DataReceivedFromServer) Then
                Return

            Else
                ' Converting byte array to values
                Dim TimeStampSubSeconds As Long
                Dim TimeStampSeconds As Long
                Dim CounterIndex As Long
                Dim EventType As Long
                Dim CounterValue As Long
                Dim Fraction As Integer
                Dim Millisecond As Integer
                Dim FrequencyHz As Double

                ' Frame layout: five Int32 values at offsets 0, 4, 8, 12 and 16, decoded in the
                ' machine's byte order. The array must hold at least 20 bytes.
                TimeStampSubSeconds = System.BitConverter.ToInt32(DataReceivedFromServer, 0)
                TimeStampSeconds = System.BitConverter.ToInt32(DataReceivedFromServer, 4)
                CounterIndex = System.BitConverter.ToInt32(DataReceivedFromServer, 8)
                EventType = System.BitConverter.ToInt32(DataReceivedFromServer, 12)
                CounterValue = System.BitConverter.ToInt32(DataReceivedFromServer, 16)

                ' Frames of any other event type than 1 (a frequency measurement) are read but
                ' not shown and do not set FrequencyMeasureOccur.
                If EventType = 1 Then

                    ' Here "\" is integer division. For example, 123456 splits into Millisecond 123
                    ' and Fraction 456.
                    Millisecond = TimeStampSubSeconds \ 1000
                    Fraction = TimeStampSubSeconds Mod 1000

                    ' This works out to CounterValue × 10,000,000 / interval, using the interval as
                    ' it read at start. For example, interval 10 and
                    ' CounterValue 3 give 1000 / 3 / 1e9, which inverts to 3000000.000Hz. A
                    ' CounterValue of 0 makes the inner division Infinity, so 0.000Hz is shown
                    ' instead of an exception.
                    FrequencyHz = 1 / (FrequencyTimingInterval * 100UL / CounterValue / 1000000000)
                    ' CounterIndex here comes from the frame, not from comboBox1. The string is
                    ' built first and then stored in DisplayText in one assignment.
                    Me.DisplayText = "Freq. meas. on counter " + CounterIndex.ToString + " : " + CounterValue.ToString + ", " + _
                        FrequencyHz.ToString("F3") + "Hz, time stamp: " + ConvertFromTime_T(TimeStampSeconds).ToString + "." + Millisecond.ToString("D3") + "." + Fraction.ToString("D3")

                    ' Set only after DisplayText holds the new frame's text.
                    FrequencyMeasureOccur = True

                    ' Single-shot mode ends the thread after the first measurement frame;
                    ' continuous mode keeps reading.
                    If FrequencyMeasureMode = False Then
                        'Leaving the thread
                        Return
                    End If
                End If
            End If
        End While
    End Sub


    ''' <summary>
    ''' Stops the frequency measurement before releasing the counter. button2_Click calls
    ''' button5_Click again, but by then the socket is Nothing and button5 is disabled, so that
    ''' second call does nothing.
    ''' </summary>
    Private Sub FrequencyMeasure_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.button5_Click(sender, Nothing)
        Me.button2_Click(sender, Nothing)
    End Sub

End Class
