' Runs a Windows form that drives one incremental counter and its latch register on a remote
' device, through two web-service proxies and a TCP data stream. The user enters the four address
' parts and picks the counter index, mode and option, then button1 initialises the counter and
' starts timer1, which polls and shows the counter value. Next, button4 enables a latch register
' and connects a socket on port 8989; a low-priority thread parses the stream's frames into
' DisplayText, which DisplayTimer copies to label11 on the UI thread. button5 stops the stream and
' releases the latch, button2 calls button5 before releasing the counter, and closing the form
' runs both in that order. The Enabled state of the buttons records which step is currently
' allowed, and the teardown handlers read it to decide what to release.
Imports System.Net.Sockets
Imports System.Threading

Public Class LatchRegister
    Inherits System.Windows.Forms.Form

#Region " Class members Declaration "

    ''' <summary>
    ''' Both proxies share the same base Url, which is built from the entered address in
    ''' button1_Click before any call is made, and the same 2000 ms timeout set in Load.
    ''' </summary>
    Private MX_Global As New MXCommon_WebReference.MXCommon
    Private MSXE170x As New MSXE170x_WebReference.MSXE170x
    ''' <summary>
    ''' Holds the last response of the periodic counter read in timer1_Tick; only its iReturnValue
    ''' is checked.
    ''' </summary>
    Private Response As New MSXE170x_WebReference.DefaultResponse

    ''' <summary>
    ''' Nothing whenever no latch data stream is open; button4_Click sets it and button5_Click shuts
    ''' it down and clears it, so a second teardown call skips the socket block.
    ''' </summary>
    Dim SocketClient As System.Net.Sockets.Socket = Nothing
    ''' <summary>
    ''' The stream reader for the latch frames; the worker thread is given its own reference, so
    ''' clearing this field does not reach a thread that is already running.
    ''' </summary>
    Dim Client As CallaLor.ZenlaRix.AsyncClientStream = Nothing
    ''' <summary>
    ''' Written by the latch worker thread and read only by DisplayTimer_Tick, so label11 is never
    ''' touched off the UI thread.
    ''' </summary>
    Dim DisplayText As String

#End Region

#Region " Windows General code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Main entry point "

    ''' <summary>
    ''' The main entry point for the application.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Runs the project's default instance of this form as the main window.
        Application.Run(My.Forms.LatchRegister)
    End Sub

#End Region

#Region "Class methode"

    'Convert time in seconds to datetime structure
    Function ConvertFromTime_T(ByVal time_t As Long) As DateTime
        Dim st As New DateTime(1970, 1, 1, 0, 0, 0, 0)
        ' A DateTime tick is 100 ns, so each second adds 10,000,000 ticks; for example time_t 90
        ' adds 900,000,000 ticks and gives the epoch plus 1 minute 30 seconds. No time-zone
        ' conversion is applied.
        Dim t As DateTime = New DateTime(st.Ticks + (time_t * 10000000))
        Return t
    End Function

    'initialise and start the counter
    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button1.Click
        Dim CounterIndex As Long
        Dim CounterMode As Long
        Dim CounterOption As Long

        Dim RetVal As Integer
        Dim RetCode As Integer

        'check the IP address entered by the user
        If (Me.TB_IPAddress_0.Text.ToString = "" Or Me.TB_IPAddress_1.Text.ToString = "" Or Me.TB_IPAddress_2.Text.ToString = "" Or Me.TB_IPAddress_3.Text.ToString = "") Then
            ' IP address invalid
            MessageBox.Show("The IP address you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Each part is checked against 0..255 separately, after the empty-text check above has
        ' already rejected any blank part.
        If (Val(Me.TB_IPAddress_0.Text) < 0 Or Val(Me.TB_IPAddress_0.Text) >= 256) Then
            ' IP address part 0 invalid
            MessageBox.Show("The IP address (part 1) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If (Val(Me.TB_IPAddress_1.Text) < 0 Or Val(Me.TB_IPAddress_1.Text) >= 256) Then
            ' IP address part 1 invalid
            MessageBox.Show("The IP address (part 2) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If (Val(Me.TB_IPAddress_2.Text) < 0 Or Val(Me.TB_IPAddress_2.Text) >= 256) Then
            ' IP address part 2 invalid
            MessageBox.Show("The IP address (part 3) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If (Val(Me.TB_IPAddress_3.Text) < 0 Or Val(Me.TB_IPAddress_3.Text) >= 256) Then
            ' IP address part 3 invalid
            MessageBox.Show("The IP address (part 4) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The service address is rebuilt from the text boxes on every initialisation, so a changed
        ' address takes effect the next time the counter is started.
        MX_Global.Url = "http://" & Me.TB_IPAddress_0.Text & "." & Me.TB_IPAddress_1.Text & "." & Me.TB_IPAddress_2.Text & "." & Me.TB_IPAddress_3.Text & ":5555"
        Me.MSXE170x.Url = MX_Global.Url

        'get counter index
        CounterIndex = Val(Me.comboBox1.SelectedIndex)
        'get counter mode
        Select Case Me.comboBox2.SelectedIndex
            ' Combo indexes 0..2 pass through unchanged, while index 3 maps to mode value 4; any
            ' other index leaves CounterMode at its default of 0.
            Case 0
                ' direct mode
                CounterMode = 0
            Case 1
                ' simple mode
                CounterMode = 1
            Case 2
                ' double mode
                CounterMode = 2
            Case 3
                ' quadruple mode
                CounterMode = 4
        End Select
        ' Direct mode takes its option from comboBox5 and every other mode from comboBox3,
        ' matching the combo that comboBox2's handler makes visible.
        If (CounterMode = 0) Then
            CounterOption = Val(Me.comboBox5.SelectedIndex)
        Else
            CounterOption = Val(Me.comboBox3.SelectedIndex)
        End If

        Try
            ' A non-zero return value is reported and leaves the form unchanged, so the counter
            ' can be initialised again.
            RetVal = MSXE170x.MFIncCounterInit(CounterIndex, CounterMode, CounterOption, 0, 0, 0, 0, RetCode)
            If (RetVal <> 0) Then
                ' function error
                MessageBox.Show("MFIncCounterInit Error : " & RetVal.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' On success the setup controls are locked and the write, clear, stop and latch
                ' controls are opened; timer1 starts polling from here.
                Me.button1.Enabled = False
                Me.groupBox4.Enabled = False
                Me.button18.Enabled = True
                Me.button3.Enabled = True
                Me.button2.Enabled = True
                Me.timer1.Enabled = True
                Me.label3.Visible = True
                Me.textBox1.Enabled = True
                Me.groupBox5.Enabled = True
                ' button4 is enabled only if a latch index and trigger edge were already chosen
                ' before the counter was started.
                If (Me.comboBox9.SelectedIndex <> -1) And (Me.comboBox6.SelectedIndex <> -1) Then
                    Me.button4.Enabled = True
                    Me.button4.Focus()
                End If

            End If

        Catch ex As Exception
            ' function error
            MessageBox.Show("MFIncCounterInit Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    'set in/out timeout values
    Private Sub LatchRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both proxies time out after 2000 ms, so an unreachable device shows an exception message
        ' after about two seconds.
        MX_Global.Timeout = 2000
        MSXE170x.Timeout = 2000
    End Sub

    'write the counter value
    Private Sub button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button18.Click
        Dim RetVal As Integer
        Dim RetCode As Integer
        Dim CounterIndex As Long
        Dim CounterValue As Long

        CounterIndex = Val(Me.comboBox1.SelectedIndex)
        If (Me.textBox1.Text <> "") Then
            ' The accepted range is that of an unsigned 32-bit value; Val returns a Double, so the
            ' comparison happens before narrowing into CounterValue.
            If ((Val(Me.textBox1.Text) < 0) Or (Val(Me.textBox1.Text) > 4294967295)) Then
                MessageBox.Show("The counter value to write must be comprised between 0 and 4294967295.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            CounterValue = Val(Me.textBox1.Text)
        Else
            MessageBox.Show("The counter value to write must be comprised between 0 and 4294967295.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Try
            ' Only the return value is checked; success gives no visible feedback, and the next
            ' timer1 tick shows the new value.
            RetVal = MSXE170x.MFIncCounterWrite32BitValue(CounterIndex, CounterValue, RetCode)
            If (RetVal <> 0) Then
                ' function error
                MessageBox.Show("MFIncCounterWrite32BitValue Error : " & RetVal.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            ' function error
            MessageBox.Show("MFIncCounterWrite32BitValue Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    'clear the counter
    Private Sub button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button3.Click
        Dim RetVal As Integer
        Dim RetCode As Integer
        Dim CounterIndex As Long

        CounterIndex = Val(Me.comboBox1.SelectedIndex)
        Try
            ' On success label3 shows a notice, which the next timer1 tick overwrites with the
            ' read value.
            RetVal = MSXE170x.MFIncCounterClear(CounterIndex, RetCode)
            If (RetVal <> 0) Then
                ' function error
                MessageBox.Show("MFIncCounterClear Error : " & RetVal.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Me.label3.Text = "Counter has been cleared"
            End If
        Catch ex As Exception
            ' function error
            MessageBox.Show("MFIncCounterClear Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    'stop the counter
    Private Sub button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button2.Click
        Dim RetVal As Integer
        Dim RetCode As Integer
        Dim CounterIndex As Long

        CounterIndex = Val(Me.comboBox1.SelectedIndex)
        If (Me.button2.Enabled = True) Then
            ' A running function and its data stream are stopped before the counter is released.
            Me.button5_Click(sender, e)
            ' button5_Click runs before this call, while button5 may still be enabled, so an
            ' active latch register is released before its counter is.
            Try
                RetVal = MSXE170x.MFIncCounterRelease(CounterIndex, RetCode)
                If (RetVal <> 0) Then
                    ' function error
                    MessageBox.Show("MFIncCounterRelease Error : " & RetVal.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    ' Restores the pre-initialisation state: only button1 and the setup group stay
                    ' usable, and polling stops.
                    Me.button18.Enabled = False
                    Me.button3.Enabled = False
                    Me.button2.Enabled = False
                    Me.button1.Enabled = True
                    Me.groupBox4.Enabled = True
                    Me.timer1.Enabled = False
                    Me.label3.Visible = False
                    Me.textBox1.Enabled = False
                    Me.button4.Enabled = False
                    Me.button5.Enabled = False
                    Me.groupBox5.Enabled = False
                End If
            Catch ex As Exception
                ' function error
                MessageBox.Show("MFIncCounterRelease Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    'select the counter index
    Private Sub comboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox1.SelectedIndexChanged
        ' The four selection handlers apply the same rule: button1 is enabled once a counter
        ' index, a mode and the visible option combo all have a selection. They never disable it.
        If Me.comboBox3.Visible = True Then
            If (Me.comboBox1.SelectedIndex <> -1) And (Me.comboBox2.SelectedIndex <> -1) And (Me.comboBox3.SelectedIndex <> -1) Then
                Me.button1.Enabled = True
                Me.button1.Focus()
            End If
        Else
            If (Me.comboBox1.SelectedIndex <> -1) And (Me.comboBox2.SelectedIndex <> -1) And (Me.comboBox5.SelectedIndex <> -1) Then
                Me.button1.Enabled = True
                Me.button1.Focus()
            End If
        End If
    End Sub

    'select the counter mode
    Private Sub comboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox2.SelectedIndexChanged
        If Me.comboBox3.Visible = True Then
            If (Me.comboBox1.SelectedIndex <> -1) And (Me.comboBox2.SelectedIndex <> -1) And (Me.comboBox3.SelectedIndex <> -1) Then
                Me.button1.Enabled = True
                Me.button1.Focus()
            End If
        Else
            If (Me.comboBox1.SelectedIndex <> -1) And (Me.comboBox2.SelectedIndex <> -1) And (Me.comboBox5.SelectedIndex <> -1) Then
                Me.button1.Enabled = True
                Me.button1.Focus()
            End If
        End If
        ' The option combos swap places at x = 192 (shown) and x = 440 (hidden); direct mode
        ' (index 0) shows comboBox5 and every other mode shows comboBox3.
        If Me.comboBox2.SelectedIndex = 0 Then
            Me.comboBox3.Left = 440
            Me.comboBox3.Visible = False
            Me.comboBox5.Left = 192
            Me.comboBox5.Visible = True
            ' Setting the index raises that combo's own SelectedIndexChanged, which re-checks
            ' button1 using the visibility set just above.
            Me.comboBox5.SelectedIndex = 0
        Else
            Me.comboBox5.Left = 440
            Me.comboBox5.Visible = False
            Me.comboBox3.Left = 192
            Me.comboBox3.Visible = True
            Me.comboBox3.SelectedIndex = 0
        End If
    End Sub

    'select the counter option
    Private Sub comboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox3.SelectedIndexChanged
        If Me.comboBox3.Visible = True Then
            If (Me.comboBox1.SelectedIndex <> -1) And (Me.comboBox2.SelectedIndex <> -1) And (Me.comboBox3.SelectedIndex <> -1) Then
                Me.button1.Enabled = True
                Me.button1.Focus()
            End If
        Else
            If (Me.comboBox1.SelectedIndex <> -1) And (Me.comboBox2.SelectedIndex <> -1) And (Me.comboBox5.SelectedIndex <> -1) Then
                Me.button1.Enabled = True
                Me.button1.Focus()
            End If
        End If
    End Sub

    'select the counter direct mode option
    Private Sub comboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox5.SelectedIndexChanged
        If Me.comboBox3.Visible = True Then
            If (Me.comboBox1.SelectedIndex <> -1) And (Me.comboBox2.SelectedIndex <> -1) And (Me.comboBox3.SelectedIndex <> -1) Then
                Me.button1.Enabled = True
                Me.button1.Focus()
            End If
        Else
            If (Me.comboBox1.SelectedIndex <> -1) And (Me.comboBox2.SelectedIndex <> -1) And (Me.comboBox5.SelectedIndex <> -1) Then
                Me.button1.Enabled = True
                Me.button1.Focus()
            End If
        End If
    End Sub

    'read the counter value and display it
    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick
        Dim RetVal As Integer
        Dim RetCode As Integer
        ' Val turns the selected index into a Double, which is then converted to ULong for the
        ' read call.
        Dim CounterIndex As ULong = CType(Val(Me.comboBox1.SelectedIndex), ULong)
        Dim CounterTimeStamp As ULong
        Dim CounterTimeStampFract As ULong
        Dim CounterValue As ULong
        Dim milli As Integer
        Dim micro As Integer

        Try
            ' The counter value and both time-stamp parts are read from these variables after the
            ' call; a non-zero iReturnValue or an exception is handled as a lost counter.
            Response = MSXE170x.MFIncCounterRead32BitValue(CounterIndex, CounterValue, CounterTimeStampFract, CounterTimeStamp)
            If (Response.iReturnValue <> 0) Then
                ' function error
                Me.button18.Enabled = False
                Me.button3.Enabled = False
                Me.button2.Enabled = False
                Me.button1.Enabled = True
                Me.groupBox4.Enabled = True
                Me.timer1.Enabled = False
                ' Called while button5 is still enabled, so button5_Click also releases an active
                ' latch register before button5 is disabled below.
                Me.button5_Click(sender, e)
                Me.label3.Visible = False
                Me.textBox1.Enabled = False
                Me.button4.Enabled = False
                Me.button5.Enabled = False
                Me.groupBox5.Enabled = False
                MessageBox.Show("MFIncCounterRead32BitValue Error : " & Response.iReturnValue.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' The fraction is split into thousands and remainder; for example 123456 gives 123
                ' and 456, and D3 padding turns 5007 into ".005.007" in the text.
                milli = CType(CounterTimeStampFract, Integer) \ 1000
                micro = CType(CounterTimeStampFract, Integer) Mod 1000
                Me.label3.Text = "Counter value: " & CounterValue.ToString & ", time stamp: " & Me.ConvertFromTime_T(CType(CounterTimeStamp, Integer)).ToString & "." & milli.ToString("D3") & "." & micro.ToString("D3")
            End If
        Catch ex As Exception
            ' function error
            Me.button18.Enabled = False
            Me.button3.Enabled = False
            Me.button2.Enabled = False
            Me.button1.Enabled = True
            Me.groupBox4.Enabled = True
            ' Same teardown as the error branch above, so a failed read never leaves the timer
            ' polling a counter in an unknown state.
            Me.timer1.Enabled = False
            Me.button5_Click(sender, e)
            Me.label3.Visible = False
            Me.textBox1.Enabled = False
            Me.button4.Enabled = False
            Me.button5.Enabled = False
            Me.groupBox5.Enabled = False
            MessageBox.Show("MFIncCounterRead32BitValue Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    'initialise the latch register
    Private Sub button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button4.Click

        Dim ClientThread As Thread

        ' Initialised to zero, so an edge that was never selected is passed to the device as 0.
        Dim CounterIndex As ULong = 0
        Dim LatchIndex As ULong = 0
        Dim LatchTriggerEdge As ULong = 0
        Dim LatchTriggerCount As ULong = 0
        Dim LatchFilter As ULong = 0
        Dim RetCode As Integer = 0
        Dim RetVal As Integer = 0

        CounterIndex = Me.comboBox1.SelectedIndex
        LatchIndex = Me.comboBox6.SelectedIndex
        If (Me.comboBox9.SelectedIndex <> -1) Then
            ' The edge value is the combo index plus one; for example the first entry gives 1.
            LatchTriggerEdge = Me.comboBox9.SelectedIndex + 1
        End If

        ' check latch register trigger count
        If (Me.textBox2.Text <> "") Then
            ' The trigger count must be a whole number in 1..65535.
            If Not (UInt64.TryParse(Me.textBox2.Text, LatchTriggerCount) AndAlso LatchTriggerCount >= 1 And LatchTriggerCount <= 65535) Then
                MessageBox.Show("The latch register trigger count must be comprised between 1 and 65535.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Else
            MessageBox.Show("The latch register trigger count must be comprised between 1 and 65535.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' check latch register trigger filter
        If (Me.textBox3.Text <> "") Then
            ' The filter time must be a whole number in 0..65535.
            If Not (UInt64.TryParse(Me.textBox3.Text, LatchFilter) AndAlso LatchFilter <= 65535) Then
                MessageBox.Show("The latch register trigger filter time must be comprised between 0 and 65535.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Else
            MessageBox.Show("The latch register trigger filter time must be comprised between 0 and 65535.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Try

            'hardware latch register
            If (LatchIndex = 0) Then
                ' The filter time is sent only for the hardware latch (index 0); for any other
                ' latch RetVal stays 0, so the check below passes.
                RetVal = MX_Global.SetHardwareTriggerFilterTime(LatchFilter, 0, RetCode)
            End If
            ' Both text-box checks above run whichever latch is selected, so they must hold valid
            ' values even when disabled for the software latch.
            If (RetVal <> 0) Then
                ' function error
                MessageBox.Show("SetHardwareTriggerFilterTime Error : " & RetVal.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            'initialise latch register
            RetVal = MSXE170x.MFIncCounterInitAndEnableLatchRegister(CounterIndex, LatchIndex, LatchTriggerEdge, LatchTriggerCount, 0, RetCode)
            If (RetVal <> 0) Then
                ' function error
                MessageBox.Show("MFIncCounterInitAndEnableLatchRegister Error : " & RetVal.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Else

                ' Each frame the worker reads is 20 bytes, holding the five 32-bit fields unpacked
                ' in ClientThreadFct.
                Client = New CallaLor.ZenlaRix.AsyncClientStream
                Client.SingleFramesSize = 20
                Client.NbrOfFrames = 1

                'client socket

                SocketClient = Nothing
                'Create socket
                SocketClient = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
                ' Receive buffer of 1 MiB (1 * 1024 * 1024 bytes).
                SocketClient.ReceiveBufferSize = 1 * 1024 * 1024

                'Connect to the specified host.
                SocketClient.Connect(Me.TB_IPAddress_0.Text + "." + Me.TB_IPAddress_1.Text + "." + Me.TB_IPAddress_2.Text + "." + Me.TB_IPAddress_3.Text, 8989)

                'start communication
                Client.Start(SocketClient)

                ' The stream is started on the socket before the thread begins reading from it.
                ClientThread = New Thread(AddressOf Me.ClientThreadFct)
                ' Cleared before the thread starts, so DisplayTimer never shows text from an
                ' earlier session.
                DisplayText = ""

                ClientThread.Priority = ThreadPriority.Lowest
                ClientThread.Start(Client)

                ' The latch settings are locked and only button5 remains to undo this step.
                Me.groupBox5.Enabled = False
                Me.button4.Enabled = False
                Me.button5.Enabled = True
                Me.label11.Text = "Latch register has been initialised and data socket is connected"
                Me.DisplayTimer.Enabled = True

            End If
        Catch ex As Exception
            ' function error
            MessageBox.Show("MFIncCounterInitAndEnableLatchRegister Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    'disable the latch register
    Private Sub button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button5.Click
        Dim RetVal As Integer = 0
        Dim RetCode As Integer = 0

        ' Stopped first so label11 stops updating while the stream is torn down.
        Me.DisplayTimer.Enabled = False

        ' if client connected, close it
        If (IsNothing(SocketClient) = False) Then
            ' The stream is stopped before its socket is shut down and closed.
            If (IsNothing(Client) = False) Then
                Client.Stop()
                Client = Nothing
            End If

            'shutdown the connection
            Try
                ' A failure while shutting down is only reported; the release step below still
                ' runs.
                SocketClient.Shutdown(SocketShutdown.Both)
                SocketClient.Close()
                SocketClient = Nothing
                GC.Collect()
            Catch ex As Exception
                ' function error
                MessageBox.Show("Socket close connection exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If

        ' button5 is enabled only while a latch register is active, so the device release happens
        ' only once per initialisation, even though timer1_Tick, button2_Click and form closing
        ' all call this handler.
        If (Me.button5.Enabled = True) Then
            Try
                ' Counter and latch indexes come from the current combo selections, which stay
                ' locked while the latch is active.
                RetVal = MSXE170x.MFIncCounterDisableAndReleaseLatchRegister(Val(Me.comboBox1.SelectedIndex), Val(Me.comboBox6.SelectedIndex), 0, RetCode)
                If (RetVal <> 0) Then
                    ' function error
                    MessageBox.Show("MFIncCounterDisableAndReleaseLatchRegister Error : " & RetVal.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Catch ex As Exception
                ' function error
                MessageBox.Show("MFIncCounterDisableAndReleaseLatchRegister Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

            ' The latch settings are unlocked even when the release reported an error.
            Me.groupBox5.Enabled = True
            Me.button4.Enabled = True
            Me.button5.Enabled = False
        End If
    End Sub

    'display the latch register
    Private Sub DisplayTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayTimer.Tick
        ' Copies the latest text written by the worker thread; the label keeps the previous text
        ' until a new latch event arrives.
        Me.label11.Visible = True
        Me.label11.Text = DisplayText
    End Sub

    'latch register thread; it reads the stream it was started with, as Client may be replaced
    Private Sub ClientThreadFct(ByVal Client As CallaLor.ZenlaRix.AsyncClientStream)

        ' The loop ends only when ReadData returns Nothing; every other frame is parsed in full.
        While (True)

            Dim Data As Byte()

            ' Reads through the stream passed in at start, not through the field, which
            ' button5_Click may already have cleared.
            Data = Client.ReadData()
            If IsNothing(Data) Then
                'No data -> stop
                Exit While
            End If

            Dim TimeStampUS As Long, TimeStamp As Long
            Dim CounterIndex As Long

            ' Each frame holds five little-endian 32-bit integers at offsets 0, 4, 8, 12 and 16:
            ' the sub-second fraction, the seconds time stamp, the counter index, the event type
            ' and the latched value.
            TimeStampUS = BitConverter.ToInt32(Data, 0)
            TimeStamp = BitConverter.ToInt32(Data, 4)

            CounterIndex = BitConverter.ToInt32(Data, 8)
            Dim EventType As Long = BitConverter.ToInt32(Data, 12)
            Dim value As Long = BitConverter.ToInt32(Data, 16)
            Dim milli As Integer
            Dim micro As Integer

            ' latch register occurs / reset and latch register occurs
            If (EventType = 2) Or (EventType = 3) Then
                ' Only event types 2 and 3 update the text, with the fraction split into thousands
                ' and remainder, as in timer1_Tick.
                milli = CType(TimeStampUS, Integer) \ 1000
                micro = CType(TimeStampUS, Integer) Mod 1000
                ' Each matching frame overwrites DisplayText, so only the latest event is
                ' displayed.
                Me.DisplayText = "Latch register occurs on counter " & CounterIndex.ToString & " : " & value.ToString & ", time stamp: " & Me.ConvertFromTime_T(TimeStamp).ToString & "." & milli.ToString("D3") & "." & micro.ToString("D3")
            End If
        End While
    End Sub

    'occur when latch register is closed
    Private Sub LatchRegister_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        'disable the latch register
        Call button5_Click(sender, Nothing)

        '   stop and release the counter
        Call button2_Click(sender, Nothing)
    End Sub

    'select the latch register
    Private Sub comboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox6.SelectedIndexChanged, comboBox9.SelectedIndexChanged
        ' Handles both comboBox6 and comboBox9; the hardware latch (index 0) also needs a trigger
        ' edge before button4 is enabled, and button4 is disabled while that is missing.
        If (Me.comboBox6.SelectedIndex = 0) Then
            'hardware latch register
            Me.comboBox9.Enabled = True
            Me.textBox2.Enabled = True
            Me.textBox3.Enabled = True
            If (Me.comboBox9.SelectedIndex <> -1) And (Me.comboBox6.SelectedIndex <> -1) Then
                Me.button4.Enabled = True
                Me.button4.Focus()
            Else
                Me.button4.Enabled = False
            End If
        End If
        ' The software latch (index 1) disables the edge, count and filter inputs and enables
        ' button4 at once.
        If (Me.comboBox6.SelectedIndex = 1) Then
            'software latch register
            Me.comboBox9.Enabled = False
            Me.textBox2.Enabled = False
            Me.textBox3.Enabled = False
            Me.button4.Enabled = True
            Me.button4.Focus()
        End If
    End Sub

    'select latch trigger edge
    Private Sub comboBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Enables button4 once both a trigger edge and a latch index are selected, and never
        ' disables it.
        If (Me.comboBox9.SelectedIndex <> -1) And (Me.comboBox6.SelectedIndex <> -1) Then
            Me.button4.Enabled = True
            Me.button4.Focus()
        End If
    End Sub

#End Region
End Class
