''' <summary>
''' A Windows Forms screen that drives a remote digital I/O device through two web service proxies,
''' which share one target address. On load, both proxies get a 2-second timeout. Initialising
''' checks the four address octets, points both proxies at that host on port 5555, configures ports
''' 0 to 7 and writes 1 to channels 0 to 15. Only a run in which every call returns 0 enables the
''' short-circuit test. The test shows the reported 16-bit mask in label3 and enables rearming when
''' that mask is nonzero; rearming resets the detection and disables its own button until a later
''' test finds a short circuit.
''' </summary>
Public Class DigIOShortCircuit

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Http proto
    Private MSXECommon As New MXCommon_WebReference.MXCommon
    ''' <summary>
    ''' Both proxies are created with the form and keep their default Url until B_InitPorts_Click
    ''' retargets them; MSXECommon is also used to turn a syserrno into text.
    ''' </summary>
    Private MSXE170x As New MSXE170x_WebReference.MSXE170x

    '*********************************************************************************************************
    '                                              MAIN ENTRY POINT
    '*********************************************************************************************************
    <STAThread()> _
    Public Shared Sub Main()
        ' Runs the message loop on the default instance from My.Forms, so the form's Load and
        ' Click handlers all work on that single instance.
        Application.Run(My.Forms.DigIOShortCircuit)
    End Sub

    '/*
    '* Converts a 32 bit data quantity in Unix time_t representation (seconds since 1970) 
    '* (without timezone nor daylight saving adjustment) to a .NET DateTime data type.
    '*/
    Public Function ConvertFromTime_T(ByVal time_t As Long) As DateTime
        ' The origin has DateTimeKind.Unspecified, so the result carries no time zone, matching
        ' the unadjusted input.
        Dim origin As DateTime = New DateTime(1970, 1, 1, 0, 0, 0, 0)
        ' A tick is 100 ns, so each second adds 10,000,000 ticks; time_t 60 adds 600,000,000
        ' ticks, giving one minute past the origin, and a negative time_t gives a time before it.
        Dim time As Long = origin.Ticks + time_t * 10000000
        Return New DateTime(time)
    End Function

    '*********************************************************************************************************
    '*															FUNCTIONS
    '*********************************************************************************************************
    Private Sub DigIOShortCircuit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Setup timeout
        MSXECommon.Timeout = 2000   'MXCommon Work with Millisecond
        ' Set before any request is sent; the URL itself is only assigned when ports are
        ' initialised.
        MSXE170x.Timeout = 2000     'MSXE170x Work with Millisecond
    End Sub

    Private Sub DigIOShortCircuit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' Selecting the whole text on entry lets a typed value replace the old octet instead of being
    ''' appended to it.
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

    Private Sub B_InitPorts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_InitPorts.Click
        Dim iReturnValue As Integer
        Dim syserrno As Integer
        Dim iPort, iChannel, Octet As ULong
        iPort = 0
        iChannel = 0
        syserrno = 0
        iReturnValue = 0

        'Check ip address format
        If TB_IPAddress_0.Text.ToString() = "" Or TB_IPAddress_1.Text.ToString() = "" Or TB_IPAddress_2.Text.ToString() = "" Or TB_IPAddress_3.Text.ToString() = "" Then
            MessageBox.Show("The IP address you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            ' Each octet must be decimal digits for 0 to 255. Empty fields were already rejected
            ' above.
            If Not UInt64.TryParse(TB_IPAddress_0.Text, Globalization.NumberStyles.None, Nothing, Octet) OrElse Octet >= 256 Then
                ' NumberStyles.None accepts digits only, so signs, spaces or dots make TryParse
                ' fail; "300" parses but fails the 256 check, while "007" passes as 7.
                MessageBox.Show("The IP address (part 1) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Else
                ' The same check is repeated for each field, reusing Octet, so the first bad octet
                ' is the one reported.
                If Not UInt64.TryParse(TB_IPAddress_1.Text, Globalization.NumberStyles.None, Nothing, Octet) OrElse Octet >= 256 Then
                    MessageBox.Show("The IP address (part 2) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                Else
                    If Not UInt64.TryParse(TB_IPAddress_2.Text, Globalization.NumberStyles.None, Nothing, Octet) OrElse Octet >= 256 Then
                        MessageBox.Show("The IP address (part 3) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    Else
                        If Not UInt64.TryParse(TB_IPAddress_3.Text, Globalization.NumberStyles.None, Nothing, Octet) OrElse Octet >= 256 Then
                            MessageBox.Show("The IP address (part 4) you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                    End If
                End If
            End If
        End If

        'Initiate target ip address:port
        MSXECommon.Url = "http://" & TB_IPAddress_0.Text & "." & TB_IPAddress_1.Text & "." & TB_IPAddress_2.Text & "." & TB_IPAddress_3.Text & ":" & "5555"
        ' The URL is built from the raw text, not the parsed values, so an octet typed as "010"
        ' reaches the URL unchanged.
        MSXE170x.Url = MSXECommon.Url

        'Configure all ports as output
        For iPort = 0 To 7
            Try
                ' The second argument 1 configures the port as output; the first nonzero result or
                ' exception stops the loop and leaves later ports unconfigured.
                iReturnValue = MSXE170x.DigitalIOInitPortConfiguration(iPort, 1, syserrno)

                If iReturnValue <> 0 Then
                    MessageBox.Show("DigitalIOInitPortConfiguration Error : " & iReturnValue.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit For
                End If
            Catch ex As System.Exception
                'Execution error
                iReturnValue = -1
                ' Forcing -1 makes the following iReturnValue = 0 check skip the channel writes,
                ' just as a nonzero return does.
                MessageBox.Show("DigitalIOInitPortConfiguration Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit For
            End Try
        Next

        'Write a value to all channels
        If iReturnValue = 0 Then
            ' Runs only when all eight port configurations returned 0, and drives each of the 16
            ' channels to 1 so the short-circuit test has outputs to check.
            For iChannel = 0 To 15
                Try
                    iReturnValue = MSXE170x.DigitalIOWriteChannelValue(iChannel, 1, syserrno)
                    If iReturnValue <> 0 Then
                        MessageBox.Show("DigitalIOWriteChannelValue Error : " & iReturnValue.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit For
                    End If
                Catch ex As System.Exception
                    'Execution error
                    iReturnValue = -1
                    MessageBox.Show("DigitalIOWriteChannelValue Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit For
                End Try
            Next
            If iReturnValue = 0 Then
                ' Only a run in which every port and channel call succeeded reaches this point; no
                ' handler shown disables the button again.
                B_TestShortCircuit.Enabled = True
            End If
        End If
    End Sub

    Private Sub B_TestShortCircuit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_TestShortCircuit.Click
        Dim TestShortCircuitReply As MSXE170x_WebReference.DefaultResponse
        Dim BinaryMask As String
        Dim InputData As System.UInt64
        Dim k As Int32
        k = 0
        Dim byteSyserror As Byte()
        ' Strerror fills this 256-byte buffer, and GetString decodes all of it, so any unused
        ' trailing bytes end up in the message text.
        byteSyserror = New Byte(255) {}
        Dim ascii As System.Text.ASCIIEncoding
        ascii = New System.Text.ASCIIEncoding()
        InputData = 0

        ' Try to execute funtion
        Try
            ' The mask is read from InputData after the call; it starts at 0, so if the call
            ' leaves it unchanged the no-short-circuit branch is shown.
            TestShortCircuitReply = MSXE170x.DigitalIOTestShortCircuit(0, InputData)


            If TestShortCircuitReply.iReturnValue <> 0 Then
                'Display an error message
                MSXECommon.Strerror(TestShortCircuitReply.syserrno, byteSyserror)
                MessageBox.Show("DigitalIOTestShortCircuit Error : " & TestShortCircuitReply.iReturnValue.ToString & ", syserrno : " & ascii.GetString(byteSyserror), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Else
                label3.Visible = True

                If InputData <> 0 Then
                    'Convert mask to bin
                    BinaryMask = ""

                    ' CInt throws OverflowException for values above Int32.MaxValue, which the
                    ' outer Catch reports; the loop below shows only the low 16 bits.
                    k = CInt(InputData)
                    For i As Integer = 16 To 1 Step -1
                        ' Builds the string from bit 15 down to bit 0, so InputData 5 gives
                        ' "0000000000000101".
                        If (k And 1 << (i - 1)) <> 0 Then  ' 2^(i-1) is digit i
                            BinaryMask = BinaryMask & "1"
                        Else
                            BinaryMask = BinaryMask & "0"
                        End If
                    Next i

                    'Display a short circuit notice
                    label3.Left = 8
                    ' Widened so the longer mask message fits; the no-short-circuit branch narrows
                    ' it back to 280.
                    label3.Width = 560
                    label3.Text = "!! Short circuit detected with mask " & BinaryMask & " !!"
                    label3.ForeColor = System.Drawing.Color.Red
                    ' Rearming is offered only after a nonzero mask.
                    B_Rearm.Enabled = True
                Else
                    label3.Left = 8
                    label3.Width = 280
                    label3.Text = "!! No short circuit detected !!"
                    label3.ForeColor = System.Drawing.Color.Green
                    B_Rearm.Enabled = False
                End If
            End If
        Catch ex As System.Exception
            'Execution error
            MessageBox.Show("DigitalIOTestShortCircuit Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub B_Rearm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_Rearm.Click
        Dim iReturnValue As Integer = 0
        Dim syserrno As Integer = 0
        ' Disabled before the call so it cannot be clicked again while the request runs; it stays
        ' disabled after a failure until a later test reports a short circuit.
        B_Rearm.Enabled = False

        ' Try to execute funtion
        Try
            ' Uses the same first argument 0 as the test call.
            iReturnValue = MSXE170x.DigitalIORearmShortCircuit(0, syserrno)

            If iReturnValue <> 0 Then
                'Display an error message
                MessageBox.Show("DigitalIORearmShortCircuit Error : " & iReturnValue.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Else
                label3.Visible = True

                'Display a short circuit notice
                label3.Text = "!! Rearmed !!"
                ' Left and Width keep whatever the last test set, so after a mask message the
                ' label stays 560 wide.
                label3.ForeColor = System.Drawing.Color.Green
            End If
        Catch ex As System.Exception
            'Execution error
            MessageBox.Show("DigitalIORearmShortCircuit Exception occur : " & ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class
