Imports System.Threading
Imports System.Net.Sockets
Imports System.IO

Imports CounterIndex.CallaLor
Imports CounterIndex.CallaLor.ZenlaRix

''' <summary>
''' This is the main form. It initialises a counter, then writes, clears and polls it, optionally
''' arms index latching with a TCP event stream, and releases everything in reverse order.
''' </summary>
Public Class CounterIndex

    '*** Global Variables
    Dim MX_Global As New MXCommon_WebReference.MXCommon()
    Dim MSXE170x As New MSXE170x_WebReference.MSXE170x()
    ''' <summary>
    ''' The response object is reused by every poll and replaced on each read.
    ''' </summary>
    Dim Response As New MSXE170x_WebReference.DefaultResponse()

    'Socket client and data received
    Dim SocketClient As Socket = Nothing
    ''' <summary>
    ''' DisplayText is shared between the UI thread and the index worker thread, which is handed
    ''' the Client it reads when it starts.
    ''' </summary>
    Dim Client As AsyncClientStream = Nothing
    Dim DisplayText As String

    ''' <summary>
    ''' The entry point runs on an STA thread, which Windows Forms requires, and shows the default
    ''' form instance.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(My.Forms.CounterIndex)
    End Sub 'Main

    Public Sub New()
        MyBase.New()

        '
        'Required for Windows Form Designer support
        '
        InitializeComponent()

    End Sub 'New

    '*************************************************************************************************
    '*** Date conversion function according to the VB.NET and C/C++ time data structure
    '*************************************************************************************************
    Function ConvertFromTime_T(ByVal time_t As Long) As DateTime
        Dim BaseDate As New DateTime(1970, 1, 1, 0, 0, 0, 0)
        ' Seconds since 1970-01-01 become ticks added to that base. For example, 86400 gives
        ' 1970-01-02 00:00:00. The result has DateTimeKind.Unspecified, so no time zone shift is
        ' applied when it is shown.
        Dim NewTime As Long = BaseDate.Ticks + time_t * System.TimeSpan.TicksPerSecond
        ConvertFromTime_T = New DateTime(NewTime)
    End Function

    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button1.Click

        '*** Exemple access to MFIncCounterInit function
        ' Please refer the MSX-E170x manual to have a complete description of this function

        '*** Variables declarations
        Dim FctRetVal As Integer            '   Function return value
        Dim ErrorCode As Integer            '   Error code
        Dim lCounterIndex As Long           '   Index of counter to configure
        Dim lCounterMode As Long            '   Counter mode
        Dim lCounterOptions As Long         '   Counter options


        '*** Check if values entered into IP address TextBox are correct
        '**********************************************************
        If TB_IPAddress_0.Text.ToString = "" _
        Or TB_IPAddress_1.Text.ToString = "" _
        Or TB_IPAddress_2.Text.ToString = "" _
        Or TB_IPAddress_3.Text.ToString = "" Then
            MessageBox.Show("The IP address you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        ElseIf Val(TB_IPAddress_0.Text) >= &H0 _
        And Val(TB_IPAddress_0.Text) < &H100 Then
            If Val(TB_IPAddress_1.Text) >= &H0 _
            And Val(TB_IPAddress_1.Text) < &H100 Then
                If Val(TB_IPAddress_2.Text) >= &H0 _
                And Val(TB_IPAddress_2.Text) < &H100 Then
                    If Val(TB_IPAddress_3.Text) >= &H0 _
                    And Val(TB_IPAddress_3.Text) < &H100 Then
                    Else
                        MessageBox.Show("The IP address (part 4) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                Else
                    MessageBox.Show("The IP address (part 3) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Else
                MessageBox.Show("The IP address (part 2) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        Else
            MessageBox.Show("The IP address (part 1) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        '*** Define MSX-E170x web service class URL by using IP address of the module
        '**********************************************************
        MX_Global.Url = "http://" & TB_IPAddress_0.Text & "." & _
                                    TB_IPAddress_1.Text & "." & _
                                    TB_IPAddress_2.Text & "." & _
                                    TB_IPAddress_3.Text & ":5555"
        MSXE170x.Url = MX_Global.Url


        '*** Initialise variables with correct values
        '**********************************************************
        lCounterIndex = Val(comboBox1.SelectedIndex)
        ' Combo positions map to mode codes 0, 1, 2 and 4. Position 3 maps to 4, not 3. If nothing
        ' is selected, lCounterMode keeps its default of 0.
        Select Case comboBox2.SelectedIndex
            Case 0
                lCounterMode = 0 ' MSXE170X_COUNTER_DIRECT_MODE
            Case 1
                lCounterMode = 1 ' MSXE170X_COUNTER_SIMPLE_MODE
            Case 2
                lCounterMode = 2 ' MSXE170X_COUNTER_DOUBLE_MODE
            Case 3
                lCounterMode = 4 ' MSXE170X_COUNTER_QUADRUPLE_MODE
        End Select
        ' Direct mode takes its option from comboBox5 (increment/decrement). The other modes take
        ' it from comboBox3 (hysteresis). In both cases the combo position is sent as the option
        ' code.
        If lCounterMode = 0 Then
            lCounterOptions = Val(comboBox5.SelectedIndex)
        Else
            lCounterOptions = Val(comboBox3.SelectedIndex)
        End If

        '*** MSX-E170x web service class : call function and check the results
        '**********************************************************
        Try

            ' The four trailing arguments are passed as zero.
            FctRetVal = MSXE170x.MFIncCounterInit(Convert.ToUInt64(lCounterIndex), _
                                        Convert.ToUInt64(lCounterMode), _
                                        Convert.ToUInt64(lCounterOptions), _
                                        &H0, _
                                        &H0, _
                                        &H0, _
                                        &H0, _
                                        ErrorCode)

            If FctRetVal <> 0 Then 'An error occurs
                MessageBox.Show("MFIncCounterInit Error : " & FctRetVal.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            '*** Control part of the VB .NET advanced index sample
            '****************************************************
            button1.Enabled = False
            groupBox4.Enabled = False

            button18.Enabled = True
            button3.Enabled = True
            button2.Enabled = True
            ' Polling starts here at timer1's 250 ms interval. Each tick is a synchronous web call
            ' on the UI thread.
            timer1.Enabled = True
            label3.Visible = True
            textBox1.Enabled = True

            groupBox5.Enabled = True

            ' The index start button is enabled only if the index operation and reference action
            ' have already been chosen.
            If Not (comboBox9.SelectedIndex = -1) _
            And Not (comboBox6.SelectedIndex = -1) Then
                button4.Enabled = True
                button4.Focus()
            End If

        Catch ex As Exception

            MessageBox.Show("MFIncCounterInit Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub

        End Try

    End Sub


    ''' <summary>
    ''' Timeouts are shortened at load, before any web call is made.
    ''' </summary>
    Private Sub CounterIndex_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '*** In VB.NET, the default web service timeout is 10 min (600000 ms). This value can be changed
        '  by using the Timeout parameter from the web service class

        MX_Global.Timeout = 2000
        ' Every web call runs on the UI thread, so an unreachable module blocks the form for up to
        ' 2000 ms per call instead of the 10 minute default.
        MSXE170x.Timeout = 2000

    End Sub

    Private Sub button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button18.Click

        '*** Exemple access to MFIncCounterWrite32BitValue function
        ' Please refer the MSX-E170x manual to have a complete description of this function

        '*** Variables declarations
        Dim FctRetVal As Integer            '   Function return value
        Dim ErrorCode As Integer            '   Error code
        Dim lCounterIndex As Long           '   Index of counter to write
        Dim lCounterValue As Long           '   Counter value

        '*** Initialise variables with correct values
        '**********************************************************
        lCounterIndex = Val(comboBox1.SelectedIndex)

        If textBox1.Text <> "" Then
            ' The range is 0 to 2^32 - 1 for a 32-bit counter value. textBox1's MaxLength of 10
            ' matches the ten digits of 4294967295.
            If Val(textBox1.Text) >= 0 And _
               Val(textBox1.Text) <= 4294967295 Then
                lCounterValue = Val(textBox1.Text)
            Else
                MessageBox.Show("The counter value to write must be comprised between 0 and 4294967295.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        Else
            MessageBox.Show("The counter value to write must be comprised between 0 and 4294967295.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If


        '*** Call function to write its internal counter
        '**********************************************************
        Try

            FctRetVal = MSXE170x.MFIncCounterWrite32BitValue(Convert.ToUInt64(lCounterIndex), Convert.ToUInt64(lCounterValue), ErrorCode)

            If FctRetVal <> 0 Then 'An error occurs
                MessageBox.Show("MFIncCounterWrite32BitValue Error : " & FctRetVal.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception

            MessageBox.Show("MFIncCounterWrite32BitValue Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try

    End Sub

    Private Sub button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button3.Click

        '*** Exemple access to MFIncCounterClear function
        ' Please refer the MSX-E170x manual to have a complete description of this function

        '*** Variables declarations
        Dim FctRetVal As Integer            '   Function return value
        Dim ErrorCode As Integer            '   Error code
        Dim lCounterIndex As Long           '   Index of counter to write

        '*** Initialise variables with correct values
        '**********************************************************
        lCounterIndex = Val(comboBox1.SelectedIndex)

        '*** Call function to clear its internal counter
        '**********************************************************
        Try

            FctRetVal = MSXE170x.MFIncCounterClear(Convert.ToUInt64(lCounterIndex), ErrorCode)

            If FctRetVal <> 0 Then 'An error occurs
                MessageBox.Show("MFIncCounterClear Error : " & FctRetVal.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            label3.Text = "Counter has been cleared"

        Catch ex As Exception

            MessageBox.Show("MFIncCounterClear Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub

        End Try

    End Sub

    Private Sub button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button2.Click

        '*** Exemple access to MFIncCounterRelease function
        ' Please refer the MSX-E170x manual to have a complete description of this function

        '*** Variables declarations
        Dim FctRetVal As Integer            '   Function return value
        Dim ErrorCode As Integer            '   Error code
        Dim lCounterIndex As Long           '   Index of counter to write

        '*** Initialise variables with correct values
        '**********************************************************
        lCounterIndex = Val(comboBox1.SelectedIndex)

        ' FormClosed calls this handler directly, so the Enabled check limits the release to the
        ' case where a counter is initialised.
        If button2.Enabled = True Then
            ' A running function and its data stream are stopped before the counter is released.
            button5_Click(sender, e)

            '*** Release IP Core
            '*******************
            Try

                FctRetVal = MSXE170x.MFIncCounterRelease(Convert.ToUInt64(lCounterIndex), ErrorCode)

                If FctRetVal <> 0 Then 'An error occurs
                    MessageBox.Show("MFIncCounterRelease Error : " & FctRetVal.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                '*** Control part of the VB .NET advanced index sample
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

            Catch ex As Exception

                MessageBox.Show("MFIncCounterRelease Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub

            End Try

        End If

    End Sub

    Private Sub comboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox1.SelectedIndexChanged

        ' Which option box counts follows its visibility, matching the choice made when the
        ' counter is initialised.
        If comboBox3.Visible = True Then
            If Not (comboBox1.SelectedIndex = -1) _
               And Not (comboBox2.SelectedIndex = -1) _
               And Not (comboBox3.SelectedIndex = -1) Then
                button1.Enabled = True
                button1.Focus()
            End If
        Else
            If Not (comboBox1.SelectedIndex = -1) _
               And Not (comboBox2.SelectedIndex = -1) _
               And Not (comboBox5.SelectedIndex = -1) Then
                button1.Enabled = True
                button1.Focus()
            End If
        End If

    End Sub

    Private Sub comboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox2.SelectedIndexChanged

        If comboBox3.Visible = True Then
            If Not (comboBox1.SelectedIndex = -1) _
               And Not (comboBox2.SelectedIndex = -1) _
               And Not (comboBox3.SelectedIndex = -1) Then
                button1.Enabled = True
                button1.Focus()
            End If
        Else
            If Not (comboBox1.SelectedIndex = -1) _
               And Not (comboBox2.SelectedIndex = -1) _
               And Not (comboBox5.SelectedIndex = -1) Then
                button1.Enabled = True
                button1.Focus()
            End If
        End If

        ' Only one option box is shown at x = 192. The other is moved to x = 440 and hidden.
        ' Setting SelectedIndex to 0 raises that box's SelectedIndexChanged when the index
        ' changes, which re-runs the button1 check against the box now visible.
        If comboBox2.SelectedIndex = 0 Then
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

    Private Sub comboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox3.SelectedIndexChanged

        If comboBox3.Visible = True Then
            If Not (comboBox1.SelectedIndex = -1) _
               And Not (comboBox2.SelectedIndex = -1) _
               And Not (comboBox3.SelectedIndex = -1) Then
                button1.Enabled = True
                button1.Focus()
            End If
        Else
            If Not (comboBox1.SelectedIndex = -1) _
               And Not (comboBox2.SelectedIndex = -1) _
               And Not (comboBox5.SelectedIndex = -1) Then
                button1.Enabled = True
                button1.Focus()
            End If
        End If

    End Sub

    Private Sub comboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox5.SelectedIndexChanged

        If comboBox3.Visible = True Then
            If Not (comboBox1.SelectedIndex = -1) _
               And Not (comboBox2.SelectedIndex = -1) _
               And Not (comboBox3.SelectedIndex = -1) Then
                button1.Enabled = True
                button1.Focus()
            End If
        Else
            If Not (comboBox1.SelectedIndex = -1) _
               And Not (comboBox2.SelectedIndex = -1) _
               And Not (comboBox5.SelectedIndex = -1) Then
                button1.Enabled = True
                button1.Focus()
            End If
        End If

    End Sub

    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick

        '*** Exemple access to MFIncCounterRead32BitValue function
        ' Please refer the MSX-E170x manual to have a complete description of this function

        '*** Variables declarations
        Dim lCounterIndex As ULong           '   Index of counter to read
        Dim lCounterValue As ULong
        Dim lTimeStampUS As ULong
        Dim lTimeStamp As ULong

        '*** Initialise variables with correct values
        '**********************************************************
        lCounterIndex = Convert.ToUInt64(Val(comboBox1.SelectedIndex))

        '*** Call function to read its internal counter
        '**********************************************************
        Try

            Response = MSXE170x.MFIncCounterRead32BitValue(lCounterIndex, lCounterValue, lTimeStampUS, lTimeStamp)

            ' Any nonzero return puts the form back into the state it has before initialisation,
            ' the same as after a release.
            If Not Response.iReturnValue = &H0 Then
                '*** Control part of the VB .NET advanced index sample
                button18.Enabled = False
                button3.Enabled = False
                button2.Enabled = False
                button1.Enabled = True
                groupBox4.Enabled = True
                ' The timer is disabled before the modal MessageBox so that further ticks cannot
                ' stack more error dialogs.
                timer1.Enabled = False
                button5_Click(sender, e)
                label3.Visible = False
                textBox1.Enabled = False
                button4.Enabled = False
                button5.Enabled = False
                groupBox5.Enabled = False

                MessageBox.Show("MFIncCounterRead32BitValue Error : " & Response.iReturnValue.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Else

                Dim ms As Int32
                Dim us As Int32

                ' Convert.ToInt32 throws OverflowException for values above Int32.MaxValue. That
                ' exception lands in the Catch below, which stops polling.
                ms = Convert.ToInt32(lTimeStampUS) \ 1000
                ' For example, 123456 gives ms = 123 and us = 456, displayed as ".123.456" after
                ' the date.
                us = Convert.ToInt32(lTimeStampUS) Mod 1000

                label3.Text = "Counter value: " & lCounterValue.ToString & _
                              ", time stamp: " & ConvertFromTime_T(Convert.ToInt32(lTimeStamp)).ToString & _
                              "." & ms.ToString("D3") & _
                              "." & us.ToString("D3")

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

            MessageBox.Show("MFIncCounterRead32BitValue Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub

        End Try

    End Sub

    Private Sub comboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox6.SelectedIndexChanged
        ' All three index settings must be chosen before the index can be started.
        If Not (comboBox9.SelectedIndex = -1) _
           And Not (comboBox7.SelectedIndex = -1) _
           And Not (comboBox6.SelectedIndex = -1) Then
            button4.Enabled = True
            button4.Focus()
        End If
    End Sub

    Private Sub comboBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox9.SelectedIndexChanged
        If Not (comboBox9.SelectedIndex = -1) _
         And Not (comboBox7.SelectedIndex = -1) _
         And Not (comboBox6.SelectedIndex = -1) Then
            button4.Enabled = True
            button4.Focus()
        End If
    End Sub

    Private Sub comboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox7.SelectedIndexChanged
        If Not (comboBox9.SelectedIndex = -1) _
         And Not (comboBox7.SelectedIndex = -1) _
         And Not (comboBox6.SelectedIndex = -1) Then
            button4.Enabled = True
            button4.Focus()
        End If
    End Sub

    Private Sub button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button4.Click

        '******************************************************************************************************
        ' Make an exemple access to MFIncCounterInitAndEnableIndex function
        ' See the documentation to have a complete description of this function.
        '******************************************************************************************************

        '*** Variables declarations
        Dim FctRetVal As Integer
        Dim ErrorCode As Integer
        Dim lCounterIndex As ULong = 0
        Dim ulReferenceAction As ULong = 0
        Dim ulIndexOperation As ULong
        Dim ulIndexAutoMode As ULong
        ulIndexOperation = 0
        ulIndexAutoMode = 0

        ErrorCode = 0
        FctRetVal = 0

        '*** Initialise variables with correct values
        '**********************************************
        lCounterIndex = Convert.ToUInt64(comboBox1.SelectedIndex)
        ' Combo positions are sent directly as the index codes, and the fifth argument is zero.
        ulReferenceAction = Convert.ToUInt64(comboBox6.SelectedIndex)
        ulIndexOperation = Convert.ToUInt64(comboBox9.SelectedIndex)
        ulIndexAutoMode = Convert.ToUInt64(comboBox7.SelectedIndex)

        '*** Call function and check the results
        '******************************************
        Try
            FctRetVal = MSXE170x.MFIncCounterInitAndEnableIndex(lCounterIndex, _
                                                    ulReferenceAction, _
                                                    ulIndexOperation, _
                                                    ulIndexAutoMode, _
                                                    &H0, _
                                                    ErrorCode)

            If FctRetVal <> 0 Then 'An error occurs
                MessageBox.Show("MFIncCounterInitAndEnableIndex Error : " & FctRetVal.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            '***************************************
            ' Control part of the VB .NET advanced counter sample
            '***************************************

            ' Initialise data socket
            '**************************
            Client = New AsyncClientStream()
            ' The frame size must equal the 20 bytes parsed in ClientThreadFct.
            Client.SingleFramesSize = 20
            Client.NbrOfFrames = 1
            SocketClient = Nothing
            SocketClient = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            ' 1048576 bytes is 1 MiB of receive buffering for the event stream.
            SocketClient.ReceiveBufferSize = 1048576
            ' Index events use a separate TCP port (8989) on the same address as the web service
            ' (port 5555).
            SocketClient.Connect(TB_IPAddress_0.Text & "." & _
                                 TB_IPAddress_1.Text & "." & _
                                 TB_IPAddress_2.Text & "." & _
                                 TB_IPAddress_3.Text, 8989)
            Client.Start(SocketClient)

            '***********************************************
            ' Start thread loop
            '***********************************************
            Dim m_Thread As System.Threading.Thread
            m_Thread = New System.Threading.Thread(AddressOf ClientThreadFct)
            ' This clears the text left from an earlier session, so the display timer does not
            ' show a stale event.
            DisplayText = ""
            ' The worker only parses frames and sets DisplayText, so it runs at the lowest
            ' priority.
            m_Thread.Priority = System.Threading.ThreadPriority.Lowest
            m_Thread.Start(Client)

            ' The index settings are locked while the index and socket are active.
            groupBox5.Enabled = False
            button4.Enabled = False
            button5.Enabled = True

            label11.Text = "Index has been initialised and data socket is connected"
            DisplayTimer.Enabled = True


        Catch ex As Exception

            MessageBox.Show("MFIncCounterInitAndEnableIndex Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Client is made only once the index is enabled; then the index is released with the
            ' data socket.
            button5.Enabled = Not IsNothing(Client)
            button5_Click(sender, e)
            Exit Sub

        End Try

    End Sub

    Private Sub button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button5.Click

        Dim FctRetVal As Integer
        Dim ErrorCode As Integer = &H0

        FctRetVal = &H0

        '**************************************************************
        ' Flush data socket
        '**************************************************************
        DisplayTimer.Enabled = False

        ' The socket is closed whether or not button5 is enabled, so closing the form also drops
        ' an open data connection.
        If IsNothing(SocketClient) = False Then
            If IsNothing(Client) = False Then
                Client.Stop()
                Client = Nothing
            End If

            '******** Close socket connection
            Try
                ' Shutdown comes before Close. Any exception from either call is shown, the
                ' socket is closed all the same, and release of the index still follows.
                SocketClient.Shutdown(SocketShutdown.Both)
                SocketClient.Close()
                SocketClient = Nothing
                GC.Collect()
            Catch ex As Exception

                MessageBox.Show("Socket close connection exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                SocketClient.Close()
                SocketClient = Nothing

            End Try
        End If

        ' FormClosed calls this handler directly, so the Enabled check limits the index release to
        ' the case where an index was started.
        If button5.Enabled = True Then

            '****** De-initialise index
            '****************************
            Try

                FctRetVal = MSXE170x.MFIncCounterDisableAndReleaseIndex(Val(comboBox1.SelectedIndex), ErrorCode)

                If FctRetVal <> 0 Then 'An error occurs
                    MessageBox.Show("MFIncCounterDisableAndReleaseIndex Error : " & FctRetVal.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            Catch ex As Exception

                MessageBox.Show("MFIncCounterDisableAndReleaseIndex Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End Try

            '***************************************
            ' Control part of the VB .NET advanced index sample
            '***************************************
            groupBox5.Enabled = True
            ' The index can be restarted with the same settings after release.
            button4.Enabled = True
            button5.Enabled = False

        End If

    End Sub

    Private Sub DisplayTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayTimer.Tick

        label11.Visible = True
        ' This is the only place index text reaches a control, so label11 is updated only on the
        ' UI thread.
        label11.Text = DisplayText

    End Sub

    ' Reads the stream it was started with, so a stop or restart that replaces Client does not
    ' reach it.
    Private Sub ClientThreadFct(ByVal Client As AsyncClientStream)

        Dim ReceivedData As Byte()

        While True
            '** Read Data
            '***************
            ReceivedData = Client.ReadData()

            ' This is the only exit from the loop. The thread is created without IsBackground, so
            ' it is a foreground thread and keeps the process alive until ReadData returns
            ' Nothing.
            If IsNothing(ReceivedData) Then
                Exit While
            End If
            Dim lTimeStampUS As Long
            Dim lTimeStamp As Long
            Dim lEventType As Long
            Dim lEventCounterIndex As Long
            Dim lIndexValue As Long

            ' Each frame holds five 4-byte integers at offsets 0, 4, 8, 12 and 16 (20 bytes,
            ' matching SingleFramesSize). BitConverter reads them in machine byte order. Nothing
            ' in this loop catches the exception BitConverter throws on a shorter array.
            lTimeStampUS = BitConverter.ToInt32(ReceivedData, 0)
            lTimeStamp = BitConverter.ToInt32(ReceivedData, 4)
            lEventCounterIndex = BitConverter.ToInt32(ReceivedData, 8)
            lEventType = BitConverter.ToInt32(ReceivedData, 12)
            lIndexValue = BitConverter.ToInt32(ReceivedData, 16)

            Dim ms As Int32
            Dim us As Int32

            ' Only frames whose event type (offset 12) is 4, an index event, update the text. Every
            ' other frame is read and dropped.
            If lEventType = 4 Then
                ' The microsecond field is split into two 3-digit groups. For example, 123456
                ' gives ms = 123 and us = 456, shown as ".123.456".
                ms = CInt(lTimeStampUS \ 1000)
                us = CInt(lTimeStampUS Mod 1000)

                ' This runs on the worker thread and only swaps a string reference. DisplayTimer
                ' copies it to label11 on the UI thread. Events arriving between two ticks
                ' overwrite each other, so only the latest is shown.
                DisplayText = "Index occurs on counter " & lEventCounterIndex.ToString & _
                " : " & lIndexValue.ToString & _
                ", time stamp: " & ConvertFromTime_T(lTimeStamp).ToString & "." & ms.ToString("D3") & _
                "." & us.ToString("D3")

            End If

        End While

    End Sub

    Private Sub CounterIndex_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The index and its socket are released before the counter they were enabled on. Both
        ' handlers ignore e, so Nothing is passed.
        button5_Click(sender, Nothing)

        button2_Click(sender, Nothing)
    End Sub
End Class
