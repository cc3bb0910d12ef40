''' <summary>
''' Form that sets each of eight ports to input or output, switches output channels and polls all
''' sixteen channel states through two SOAP proxies. Channel n always belongs to port n \ 2.
''' </summary>
Public Class DigIOReadWrite

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Web service declaration
    Dim MSXECommon As New MXCommon_WebReference.MXCommon
    ''' <summary>
    ''' Both proxies get the same URL in StartSample_Click; the controls that call them stay
    ''' disabled until that succeeds.
    ''' </summary>
    Dim MSXE170x As New MSXE170x_WebReference.MSXE170x

    'Variables declaration
    Dim L_ChannelStatus(16) As Label
    ''' <summary>
    ''' A bound of 16 gives slots 0 to 16; Load fills 0 to 15, so slot 16 stays Nothing. CB_Port(8)
    ''' likewise holds ports in slots 0 to 7 only.
    ''' </summary>
    Dim B_ControlChannel(16) As Button

    Dim L_DigOutChannel(16) As Label
    Dim CB_Port(8) As ComboBox

    Private Sub DigIOReadWrite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer = 0

        'Setup 2000 ms timeout for all calls
        MSXECommon.Timeout = 2000
        ' Calls run synchronously on the UI thread, so a module that does not answer freezes the
        ' form for up to 2 s per call before the exception arrives.
        MSXE170x.Timeout = 2000

        'Initialize labels used for digital io status indication
        L_ChannelStatus(0) = L_ChannelStatus0
        L_ChannelStatus(1) = L_ChannelStatus1
        L_ChannelStatus(2) = L_ChannelStatus2
        L_ChannelStatus(3) = L_ChannelStatus3
        L_ChannelStatus(4) = L_ChannelStatus4
        L_ChannelStatus(5) = L_ChannelStatus5
        L_ChannelStatus(6) = L_ChannelStatus6
        L_ChannelStatus(7) = L_ChannelStatus7
        L_ChannelStatus(8) = L_ChannelStatus8
        L_ChannelStatus(9) = L_ChannelStatus9
        L_ChannelStatus(10) = L_ChannelStatus10
        L_ChannelStatus(11) = L_ChannelStatus11
        L_ChannelStatus(12) = L_ChannelStatus12
        L_ChannelStatus(13) = L_ChannelStatus13
        L_ChannelStatus(14) = L_ChannelStatus14
        L_ChannelStatus(15) = L_ChannelStatus15

        'Initialize combo boxes used to configure the digital io ports
        CB_Port(0) = CB_Port0
        CB_Port(1) = CB_Port1
        CB_Port(2) = CB_Port2
        CB_Port(3) = CB_Port3
        CB_Port(4) = CB_Port4
        CB_Port(5) = CB_Port5
        CB_Port(6) = CB_Port6
        CB_Port(7) = CB_Port7

        'Select input by default in combo boxes used to configure the digital io ports
        For i = 0 To 7 Step 1
            ' Index 0 is "Input" and 1 is "Output" in every port list; the lists are DropDownList,
            ' so no other index can be chosen after this.
            CB_Port(i).SelectedIndex = 0
        Next i

        'Initialize buttons used to control digital io channels
        B_ControlChannel(0) = B_ControlChannel0
        B_ControlChannel(1) = B_ControlChannel1
        B_ControlChannel(2) = B_ControlChannel2
        B_ControlChannel(3) = B_ControlChannel3
        B_ControlChannel(4) = B_ControlChannel4
        B_ControlChannel(5) = B_ControlChannel5
        B_ControlChannel(6) = B_ControlChannel6
        B_ControlChannel(7) = B_ControlChannel7
        B_ControlChannel(8) = B_ControlChannel8
        B_ControlChannel(9) = B_ControlChannel9
        B_ControlChannel(10) = B_ControlChannel10
        B_ControlChannel(11) = B_ControlChannel11
        B_ControlChannel(12) = B_ControlChannel12
        B_ControlChannel(13) = B_ControlChannel13
        B_ControlChannel(14) = B_ControlChannel14
        B_ControlChannel(15) = B_ControlChannel15

        'Initialize labels used to control digital io channels
        L_DigOutChannel(0) = L_DigOutChannel0
        L_DigOutChannel(1) = L_DigOutChannel1
        L_DigOutChannel(2) = L_DigOutChannel2
        L_DigOutChannel(3) = L_DigOutChannel3
        L_DigOutChannel(4) = L_DigOutChannel4
        L_DigOutChannel(5) = L_DigOutChannel5
        L_DigOutChannel(6) = L_DigOutChannel6
        L_DigOutChannel(7) = L_DigOutChannel7
        L_DigOutChannel(8) = L_DigOutChannel8
        L_DigOutChannel(9) = L_DigOutChannel9
        L_DigOutChannel(10) = L_DigOutChannel10
        L_DigOutChannel(11) = L_DigOutChannel11
        L_DigOutChannel(12) = L_DigOutChannel12
        L_DigOutChannel(13) = L_DigOutChannel13
        L_DigOutChannel(14) = L_DigOutChannel14
        L_DigOutChannel(15) = L_DigOutChannel15
    End Sub

    ''' <summary>
    ''' The timer is stopped first so no tick calls through a proxy that has just been set to
    ''' Nothing.
    ''' </summary>
    Private Sub DigIOReadWrite_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        'Disable refresh timer
        RefreshTimer.Enabled = False

        'Delete digital io service reference
        If IsNothing(MSXE170x) = False Then
            MSXE170x = Nothing
        End If

        'Delete common service reference
        If IsNothing(MSXECommon) = False Then
            MSXECommon = Nothing
        End If

        'Call garbage collector
        GC.Collect()

    End Sub


    ''' <summary>
    ''' Selecting all on entry lets typing replace the whole part, which MaxLength caps at three
    ''' characters.
    ''' </summary>
    Private Sub TB_IPAddress_0_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_0.Enter
        TB_IPAddress_0.SelectAll()
    End Sub

    Private Sub TB_IPAddress_1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_1.Enter
        TB_IPAddress_1.SelectAll()
    End Sub

    Private Sub TB_IPAddress_2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_2.Enter
        TB_IPAddress_2.SelectAll()
    End Sub

    Private Sub TB_IPAddress_3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_3.Enter
        TB_IPAddress_3.SelectAll()
    End Sub

    ''' <summary>
    ''' Handles all sixteen control buttons; the button's current caption, not a read from the
    ''' module, decides whether 1 or 0 is written.
    ''' </summary>
    Private Sub B_ControlChannel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_ControlChannel0.Click, B_ControlChannel1.Click, B_ControlChannel2.Click, B_ControlChannel3.Click, B_ControlChannel4.Click, B_ControlChannel5.Click, B_ControlChannel6.Click, B_ControlChannel7.Click, B_ControlChannel8.Click, B_ControlChannel9.Click, B_ControlChannel10.Click, B_ControlChannel11.Click, B_ControlChannel12.Click, B_ControlChannel13.Click, B_ControlChannel14.Click, B_ControlChannel15.Click
        'Variables declaration
        Dim B_Control As Button
        Dim ChannelToControl As Integer
        ' Stays 0 when the port is an input, so clicking such a button neither writes nor stops
        ' sampling.
        Dim ReturnError As Integer = 0
        Dim SysErrNo As Integer = 0

        B_Control = sender
        ' Tag holds the channel number as text, "0" to "15". The port is the channel divided by
        ' two, e.g. channel 5 belongs to port 2.
        ChannelToControl = Convert.ToInt32(B_Control.Tag)

        'If selected digital io channel is an output, it can be set
        If CB_Port(ChannelToControl \ 2).SelectedIndex = 1 Then
            'If button text is "Off", we want to set the channel to on
            If B_Control.Text = "Off" Then
                'Call web method to write digital io channel value
                Try
                    ReturnError = MSXE170x.DigitalIOWriteChannelValue(ChannelToControl, 1, SysErrNo)
                    If ReturnError <> 0 Then
                        'If return error is different from 0 then display an error message
                        MessageBox.Show("DigitalIOWriteChannelValue Error : " & ReturnError.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Catch exc As System.Exception
                    ' If an exception occurs then display an error message
                    ReturnError = -1
                    MessageBox.Show("DigitalIOWriteChannelValue Exception occur : " & exc.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
                'Set digital io on and set button text to "On" in green, once written
                If ReturnError = 0 Then
                    B_Control.Text = "On"
                    B_Control.ForeColor = Color.Green
                End If
            Else
                'If button text is "On", we want to set the channel to off
                'Call web method to write digital io channel value
                Try
                    ReturnError = MSXE170x.DigitalIOWriteChannelValue(ChannelToControl, 0, SysErrNo)
                    If ReturnError <> 0 Then
                        'If return error is different from 0 then display an error message
                        MessageBox.Show("DigitalIOWriteChannelValue Error : " & ReturnError.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Catch exc As System.Exception
                    ' If an exception occurs then display an error message
                    ReturnError = -1
                    MessageBox.Show("DigitalIOWriteChannelValue Exception occur : " & exc.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
                'Set digital io off and set button text to "Off" in red, once written
                If ReturnError = 0 Then
                    B_Control.Text = "Off"
                    B_Control.ForeColor = Color.Red
                End If
            End If
        End If

        'If return error is different from 0 then stop reading and writing
        If ReturnError <> 0 Then
            ' Any write error or exception returns the form to the configuration state; the
            ' handler ignores its arguments, so Nothing is passed.
            StopSample_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Resets to the stopped state first, so every early exit below leaves configuration editable
    ''' and the timer off.
    ''' </summary>
    Private Sub StartSample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartSample.Click

        'Variables declaration
        Dim ReturnError As Integer
        Dim SysErrNo As Integer
        Dim ReadResponse As MSXE170x_WebReference.DefaultResponse
        Dim PortIndex As ULong
        Dim ChannelIndex As ULong
        Dim ChannelValue As ULong
        Dim Octet As ULong

        'Disable refresh timer
        RefreshTimer.Enabled = False

        'Disable digital io status and digital io channel controls
        groupBox4.Enabled = False
        groupBox5.Enabled = False

        'Enable digital io port configuration controls
        groupBox1.Enabled = True

        'Enable start reading button and disable stop reading and writing button
        StopSample.Enabled = False
        StartSample.Enabled = True

        'Check if the IP Address is corrected
        If TB_IPAddress_0.Text.ToString = "" Or TB_IPAddress_1.Text.ToString = "" Or TB_IPAddress_2.Text.ToString = "" Or TB_IPAddress_3.Text.ToString = "" Then
            MessageBox.Show("The IP address you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            ' Each part must be decimal digits for 0 to 255, since the text itself goes into the
            ' URL.
            If UInt64.TryParse(TB_IPAddress_0.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso Octet < 256 Then
                If UInt64.TryParse(TB_IPAddress_1.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso Octet < 256 Then
                    If UInt64.TryParse(TB_IPAddress_2.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso Octet < 256 Then
                        If UInt64.TryParse(TB_IPAddress_3.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso Octet < 256 Then
                            MSXECommon.Url = "http://" & TB_IPAddress_0.Text & "." & TB_IPAddress_1.Text & "." & TB_IPAddress_2.Text & "." & TB_IPAddress_3.Text & ":5555"
                            MSXE170x.Url = MSXECommon.Url
                        Else
                            MessageBox.Show("The IP address (part 4) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                    Else
                        MessageBox.Show("The IP address (part 3) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                Else
                    MessageBox.Show("The IP address (part 2) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            Else
                MessageBox.Show("The IP address (part 1) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If

        'Configure digital io port configuration
        For PortIndex = 0 To 7 Step 1
            'Call web method to init digital io port configuration
            Try
                ' The selected index goes to the module as the port direction, 0 for input and 1
                ' for output. The loop stops at the first failing port, leaving later ports
                ' unconfigured.
                ReturnError = MSXE170x.DigitalIOInitPortConfiguration(PortIndex, CB_Port(PortIndex).SelectedIndex, SysErrNo)
                If ReturnError <> 0 Then
                    'If return error is different from 0 then display an error message
                    MessageBox.Show("DigitalIOInitPortConfiguration Error : " & ReturnError.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit For
                End If
            Catch exc As System.Exception
                ' If an exception occurs then display an error message
                ReturnError = -1
                MessageBox.Show("DigitalIOInitPortConfiguration Exception occur : " & exc.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit For
            End Try
        Next PortIndex

        'If all digital channels are initialised with no error, read button are enabled 
        If ReturnError = 0 Then

            'Enable buttons used to control digital io status
            For PortIndex = 0 To 7 Step 1
                'If port is an output
                If CB_Port(PortIndex).SelectedIndex = 1 Then
                    ' The channels of a port are PortIndex * 2 and PortIndex * 2 + 1, e.g. port 3
                    ' owns channels 6 and 7.
                    L_DigOutChannel(PortIndex * 2 + 0).Enabled = True
                    L_DigOutChannel(PortIndex * 2 + 1).Enabled = True
                    B_ControlChannel(PortIndex * 2 + 0).Enabled = True
                    B_ControlChannel(PortIndex * 2 + 1).Enabled = True

                    'Read digital io channel status only if channel is an ouput
                    For ChannelIndex = 0 To 1 Step 1
                        Try
                            'Call web method to read digital io channel value
                            ReadResponse = MSXE170x.DigitalIOReadChannelValue((PortIndex * 2) + ChannelIndex, ChannelValue)
                            ' Button captions are synced from the module here because later clicks
                            ' toggle from the caption alone.
                            If ReadResponse.iReturnValue <> 0 Then
                                'If return error is different from 0 then display an error message
                                ReturnError = ReadResponse.iReturnValue
                                MessageBox.Show("DigitalIOReadChannelValue Error : " & ReadResponse.iReturnValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit For
                            Else
                                ' Any nonzero value counts as on.
                                If ChannelValue <> 0 Then
                                    'If digital io channel is on, the associated control button is setting to On and text is set to "On"
                                    B_ControlChannel((PortIndex * 2) + ChannelIndex).Text = "On"
                                    B_ControlChannel((PortIndex * 2) + ChannelIndex).ForeColor = Color.Green
                                Else
                                    'If digital channel is off, the associated control button is setting to Off and text is set to "Off"
                                    B_ControlChannel((PortIndex * 2) + ChannelIndex).Text = "Off"
                                    B_ControlChannel((PortIndex * 2) + ChannelIndex).ForeColor = Color.Red
                                End If
                            End If
                        Catch exc As System.Exception
                            'If exception occurs we need to exit because of a timeout on the client
                            ReturnError = -1
                            MessageBox.Show("DigitalIOInitPortConfiguration Exception occur : " & exc.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End Try
                        'If return error is different from 0 then nothing more to do
                        If ReturnError <> 0 Then
                            Exit For
                        End If
                    Next ChannelIndex
                    ' A failed read ends the port loop too.
                    If ReturnError <> 0 Then
                        Exit For
                    End If
                Else
                    ' Input channels cannot be written, so their controls are disabled.
                    L_DigOutChannel(PortIndex * 2 + 0).Enabled = False
                    L_DigOutChannel(PortIndex * 2 + 1).Enabled = False
                    B_ControlChannel(PortIndex * 2 + 0).Enabled = False
                    B_ControlChannel(PortIndex * 2 + 1).Enabled = False

                End If
            Next PortIndex

            ' Reached only if every port was configured; a failed read of an output still keeps the
            ' form in the stopped state.
            If ReturnError = 0 Then

                'Enable refresh timer
                RefreshTimer.Enabled = True

                'Enable digital io status and digital io channel controls
                groupBox4.Enabled = True
                groupBox5.Enabled = True

                'Disable digital io port configuration controls
                groupBox1.Enabled = False

                'Enable stop reading and writing button and disable start reading button
                StopSample.Enabled = True
                StartSample.Enabled = False
            End If
        End If
    End Sub

    Private Sub StopSample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopSample.Click
        'Disable refresh timer
        RefreshTimer.Enabled = False

        'Disable digital io status and digital io channel controls
        groupBox4.Enabled = False
        groupBox5.Enabled = False

        'Enable digital io port configuration controls
        groupBox1.Enabled = True

        'Disable stop reading and writing button and enable start reading button
        StopSample.Enabled = False
        StartSample.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs every 250 ms and reads all sixteen channels, inputs and outputs alike, with one call
    ''' each.
    ''' </summary>
    Private Sub RefreshTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshTimer.Tick
        Dim ChannelIndex As ULong
        Dim ReturnError As Integer = 0
        Dim DefaultResponse As MSXE170x_WebReference.DefaultResponse
        Dim ChannelValue As ULong

        'Read digital io channel status
        For ChannelIndex = 0 To 15 Step 1
            Try
                'Call web method to read digital io channel value
                DefaultResponse = MSXE170x.DigitalIOReadChannelValue(ChannelIndex, ChannelValue)
                If DefaultResponse.iReturnValue <> 0 Then
                    'If return error is different from 0 then display an error message
                    ReturnError = DefaultResponse.iReturnValue
                    RefreshTimer.Enabled = False
                    MessageBox.Show("DigitalIOReadChannelValue Error : " & DefaultResponse.iReturnValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit For
                Else
                    ' Any nonzero value counts as on.
                    If ChannelValue <> 0 Then
                        'If digital io channel is on, the associated status label is setting on and text is set to "On"
                        L_ChannelStatus(ChannelIndex).ForeColor = Color.Green
                        L_ChannelStatus(ChannelIndex).Text = "Channel " & ChannelIndex.ToString() & " status : On"
                    Else
                        'If digital io channel is off, the associated status label is setting off and text is set to "Off"
                        L_ChannelStatus(ChannelIndex).ForeColor = Color.Red
                        L_ChannelStatus(ChannelIndex).Text = "Channel " & ChannelIndex.ToString() & " status : Off"
                    End If
                    'Refresh associated channel value
                    L_ChannelStatus(ChannelIndex).Refresh()
                End If
            Catch exc As System.Exception
                'If exception occurs we need to exit because of a timeout on the client
                ReturnError = -1
                RefreshTimer.Enabled = False
                MessageBox.Show("DigitalIOReadChannelValue Exception occur : " & exc.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit For
            End Try
        Next ChannelIndex

        'If return error is different from 0 then stop reading and writing
        If ReturnError <> 0 Then
            ' A nonzero return value or an exception sets ReturnError here; the timer was
            ' stopped before its message box, so no tick runs while the box is open.
            StopSample_Click(Nothing, Nothing)
        End If

    End Sub
End Class
