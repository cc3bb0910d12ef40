' A Windows Forms front end that drives a remote device's digital I/O and I/O watchdog through two
' web service proxies that share one URL. Init checks the four address boxes, points both proxies
' at the address they form, configures ports 0 to 7 and then starts the watchdog and the poll
' timer. Set outputs high writes 1 to channels 0 to 15, and each timer tick reads the watchdog
' status into label3. Errors in writing or polling, and closing the form, all go through the stop
' handler. That handler acts only while the Stop button is enabled, so that button's Enabled flag
' is the form's record of whether a watchdog was started.
Option Explicit On 

Partial Public Class DigIOWatchdog
    Inherits System.Windows.Forms.Form

    Private MSXECommon As New MXCommon_WebReference.MXCommon
    Private MSXE170x As New MSXE170x_WebReference.MSXE170x

    <STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(My.Forms.DigIOWatchdog)
    End Sub 'Main

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Turns seconds since 1970-01-01 into a DateTime: each second is 10,000,000 ticks of 100 ns,
    ''' added to the epoch's own ticks. For example, 86400 gives 864,000,000,000 extra ticks, which
    ''' is 1970-01-02 00:00:00. A negative value gives a date before 1970.
    ''' </summary>
    Function ConvertFromTime_T(ByVal time_t As Long) As DateTime
        Dim origin_date As New DateTime(1970, 1, 1, 0, 0, 0, 0)
        Dim t_ticks As Long = ((time_t * 10000000) + origin_date.Ticks)
        Return (New DateTime(t_ticks))
    End Function

    Private Sub DigIOWatchdog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The proxy Timeout is in milliseconds, so each web call waits at most 2 seconds.
        MSXECommon.Timeout = 2000
        MSXE170x.Timeout = 2000
    End Sub

    Private Sub DigIOWatchdog_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' This is safe to call with no watchdog running, because the stop handler does nothing
        ' while its button is disabled.
        Call B_StopWatchdog_Click(sender, e)
    End Sub

    Private Sub TB_IPAddress_0_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_IPAddress_0.Enter
        ' Selecting the whole box on entry lets typed digits replace the old octet.
        TB_IPAddress_0.SelectAll()
    End Sub

    Private Sub TB_IPAddress_1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_IPAddress_1.Enter
        TB_IPAddress_1.SelectAll()
    End Sub

    Private Sub TB_IPAddress_2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_IPAddress_2.Enter
        TB_IPAddress_2.SelectAll()
    End Sub

    Private Sub TB_IPAddress_3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_IPAddress_3.Enter
        TB_IPAddress_3.SelectAll()
    End Sub

    Private Sub B_InitPorts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_InitPorts.Click
        Dim ErrorCode As Integer
        Dim SysErrNo As Integer
        Dim port As ULong = 0
        Dim Octet As ULong

        SysErrNo = 0
        ErrorCode = 0
        ' Empty boxes are caught first and get one general message, before the per-part checks.
        If ((TB_IPAddress_0.Text.ToString() = "") Or (TB_IPAddress_1.Text.ToString() = "") Or (TB_IPAddress_2.Text.ToString() = "") Or (TB_IPAddress_3.Text.ToString() = "")) Then
            MessageBox.Show("The IP address you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            ' Each octet must be decimal digits below 256; other text lands on that part's
            ' message.
            If (UInt64.TryParse(TB_IPAddress_0.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso (Octet < 256)) Then
                ' NumberStyles.None rejects signs, spaces and separators. Leading zeros such as
                ' "010" still parse, and that text goes into the URL unchanged.
                If (UInt64.TryParse(TB_IPAddress_1.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso (Octet < 256)) Then
                    If (UInt64.TryParse(TB_IPAddress_2.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso (Octet < 256)) Then
                        If (UInt64.TryParse(TB_IPAddress_3.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso (Octet < 256)) Then
                            ' Any watchdog started earlier is released before the proxies are
                            ' pointed at a new address.
                            Call B_StopWatchdog_Click(sender, e)
                            ' These stay disabled even if the stop above failed. They come back
                            ' only when the new watchdog starts.
                            B_SetOutputsHigh.Enabled = False
                            B_StopWatchdog.Enabled = False
                            ' The URL is built from the box texts, not from the parsed values, and
                            ' both proxies use it.
                            MSXECommon.Url = "http://" & TB_IPAddress_0.Text & "." & TB_IPAddress_1.Text & "." & TB_IPAddress_2.Text & "." & TB_IPAddress_3.Text & ":5555"
                            MSXE170x.Url = MSXECommon.Url

                            ' Each port gets configuration value 1. The first error or exception
                            ' ends the loop and leaves ErrorCode nonzero; an exception sets -1, so
                            ' the watchdog is not started.
                            For port = 0 To 7 Step 1
                                Try
                                    ErrorCode = MSXE170x.DigitalIOInitPortConfiguration(port, 1, SysErrNo)
                                    If (ErrorCode <> 0) Then
                                        MessageBox.Show("DigitalIOInitPortConfiguration Error : " & ErrorCode.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit For
                                    End If
                                Catch ex As Exception
                                    ErrorCode = -1
                                    MessageBox.Show("DigitalIOInitPortConfiguration Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit For
                                End Try
                            Next
                            If ErrorCode = 0 Then
                                Try
                                    ErrorCode = MSXE170x.IOWatchdogInitAndStart(1, 2000, 0, 0, SysErrNo)
                                    If (ErrorCode <> 0) Then
                                        MessageBox.Show("IOWatchdogInitAndStart Error : " & ErrorCode.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        ' On failure B_InitPorts stays enabled, so the user can
                                        ' retry with the same or another address.
                                        Exit Sub
                                    End If
                                    ' This is the running state: Init is locked and the other two
                                    ' buttons are unlocked. label3 is shown blank until the first
                                    ' tick fills it.
                                    B_InitPorts.Enabled = False
                                    B_SetOutputsHigh.Enabled = True
                                    B_StopWatchdog.Enabled = True
                                    Me.TestTimer.Enabled = True
                                    Me.label3.Visible = True
                                    Me.label3.Text = ""
                                Catch ex As Exception
                                    ' On an exception the buttons keep the state set before the
                                    ' loop, so only Init stays usable.
                                    MessageBox.Show("WatchdogInitAndStart Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                End Try
                            End If
                        Else
                            MessageBox.Show("The IP address (part 4) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    Else
                        MessageBox.Show("The IP address (part 3) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                Else
                    MessageBox.Show("The IP address (part 2) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                MessageBox.Show("The IP address (part 1) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    Private Sub B_SetOutputsHigh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_SetOutputsHigh.Click
        Dim ErrorCode As Integer
        Dim SysErrNo As Integer
        Dim channel As ULong = 0
        SysErrNo = 0
        ErrorCode = 0
        channel = 0

        ' Channels 0 to 15 are written with 1 in order and the loop stops at the first nonzero
        ' return or exception.
        For channel = 0 To 15 Step 1
            Try
                ErrorCode = MSXE170x.DigitalIOWriteChannelValue(channel, 1, SysErrNo)
                If (ErrorCode <> 0) Then
                    MessageBox.Show("DigitalIOWriteChannelValue Error : " & ErrorCode.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit For
                End If
            Catch ex As Exception
                ErrorCode = -1
                MessageBox.Show("DigitalIOWriteChannelValue Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit For

            End Try
        Next channel

        ' This stops only when a write failed. Channels written before the failure keep their new
        ' value.
        If (ErrorCode <> 0) Then
            ' A component or the ethernet link is down ever stop the watchdog
            Call B_StopWatchdog_Click(sender, e)

        End If

    End Sub

    Private Sub B_StopWatchdog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_StopWatchdog.Click
        Dim ErrorCode As Integer = 0
        Dim SysErrNo As Integer = 0

        ' The Enabled check is the guard that lets Init, form close, the write handler and the
        ' timer call this without double-releasing.
        If (B_StopWatchdog.Enabled = True) Then
            ' The timer goes off before the release, so no tick polls the device during or after
            ' it.
            Me.TestTimer.Enabled = False
            Try
                ErrorCode = MSXE170x.IOWatchdogStopAndRelease(0, SysErrNo)
                If (ErrorCode <> 0) Then
                    MessageBox.Show("IOWatchdogStopAndRelease Error : " & ErrorCode.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' On an error return the timer stays off but the buttons still show the
                    ' running state, so Stop can be pressed again.
                    Exit Sub
                End If

                B_InitPorts.Enabled = True
                B_SetOutputsHigh.Enabled = False
                B_StopWatchdog.Enabled = False
                Me.label3.Text = ""
                Me.label3.Visible = False
            Catch ex As Exception
                ' After an exception the state is the same as after an error return: the timer is
                ' off and the buttons are unchanged.
                MessageBox.Show("WatchdogStopAndRelease Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End If

    End Sub

    Private Sub TestTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TestTimer.Tick
        Dim Response As MSXE170x_WebReference.DefaultResponse
        Dim LogicalStateString As String
        Dim OutputValue As ULong = 0
        Dim TIMEOUT As ULong = 0
        Dim ControlAndStatus As ULong = 0

        Try
            ' The status bits and output value are read from ControlAndStatus and OutputValue
            ' after this call. TIMEOUT is not shown anywhere.
            Response = MSXE170x.IOWatchdogGetStatusAndValue(0, ControlAndStatus, OutputValue, TIMEOUT)

            If (Response.iReturnValue <> 0) Then
                ' No tick may run while the box is open.
                Me.TestTimer.Enabled = False
                MessageBox.Show("IOWatchdogGetStatusAndValue Error : " & Response.iReturnValue.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Exit Try leaves Response.iReturnValue nonzero, so the check after the block
                ' stops the watchdog.
                Exit Try
            End If

            LogicalStateString = ""
            ' Bit 0 means running and bit 1 means run down. For example, 3 gives "Running, Run
            ' down", 1 gives "Running, Not run down" and 0 gives "Stopped, Not run down".
            If ((ControlAndStatus And 1) = 1) Then
                LogicalStateString = LogicalStateString & "Running, "
            Else
                LogicalStateString = LogicalStateString & "Stopped, "
            End If
            If ((ControlAndStatus And 2) = 2) Then
                LogicalStateString = LogicalStateString & "Run down"
                ' Once the watchdog has run down, no more outputs can be written from the form.
                ' Only Stop or a fresh Init resets the buttons.
                B_SetOutputsHigh.Enabled = False
            Else
                LogicalStateString = LogicalStateString & "Not run down"
            End If
            ' label3 is rewritten on every successful tick, so it always shows the latest poll.
            Me.label3.Text = "Watchdog status: " & LogicalStateString & ", value: " & OutputValue.ToString()

        Catch ex As Exception
            Response.iReturnValue = -1
            Me.TestTimer.Enabled = False
            MessageBox.Show("WatchdogGetStatusAndValue Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        ' Both failure paths, an error return or a caught exception, arrive here. The stop
        ' handler's own timer-off step repeats harmlessly because the timer is already disabled.
        If (Response.iReturnValue <> 0) Then
            ' Ethernet link is down ever stop the watchdog
            Call B_StopWatchdog_Click(sender, e)
        End If

    End Sub

End Class
