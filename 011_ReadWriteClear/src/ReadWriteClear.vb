Option Strict Off
Option Explicit On

Namespace ReadWriteClear
''' <summary>
''' This form starts one counter on a module, polls it every 250 ms, and supports write, clear and
''' release.
''' </summary>
Public Class ReadWriteClear

    Private MX_Global As New MXCommon_WebReference.MXCommon
    Private MSXE170x As New MSXE170x_WebReference.MSXE170x
    Private Response As New MSXE170x_WebReference.DefaultResponse

    ''' <summary>
    ''' Windows Forms requires the UI thread to be a single-threaded apartment.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(My.Forms.ReadWriteClear)
    End Sub

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Treats time_t as whole seconds from 1 January 1970 with no time zone change, e.g. 86400
    ''' gives 2 January 1970 00:00:00. Results past year 9999 make the DateTime constructor throw.
    ''' </summary>
    Public Function ConvertFromTime_T(ByVal time_t As Long) As DateTime
        Dim st1970 As DateTime = New DateTime(1970, 1, 1, 0, 0, 0, 0)
        Dim temp As Long = st1970.Ticks + (time_t * System.TimeSpan.TicksPerSecond)

        Return (New DateTime(temp))
    End Function

    'This subroutine manage the "initialise and start" button by opening the
    '1) selected counter depending on what the user has chosen
    '2) initialise and start counter by giving selected parameters (counter mode and counter option)
    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button1.Click
        Dim CounterInitReturn As Integer = Nothing
        Dim SelectedCounter As Long = Nothing
        Dim CounterMode As Long = Nothing
        Dim SelectedCounterOption As Long = Nothing
        Dim SysErrNo As Integer = Nothing

        ' This empty check is needed because Val("") is 0, which would pass the range tests below.
        If (TB_IPAddress_0.Text.ToString = "") Or (TB_IPAddress_1.Text.ToString = "") Or (TB_IPAddress_2.Text.ToString = "") Or (TB_IPAddress_3.Text.ToString = "") Then
            MessageBox.Show("The IP address you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        If Val(TB_IPAddress_0.Text) >= 0 And Val(TB_IPAddress_0.Text) < 256 Then
            If Val(TB_IPAddress_1.Text) >= 0 And Val(TB_IPAddress_1.Text) < 256 Then
                If Val(TB_IPAddress_2.Text) >= 0 And Val(TB_IPAddress_2.Text) < 256 Then
                    If Val(TB_IPAddress_3.Text) >= 0 And Val(TB_IPAddress_3.Text) < 256 Then
                        ' Port 5555 is fixed. The address is built from the text as typed.
                        MX_Global.Url = "http://" + TB_IPAddress_0.Text + "." + TB_IPAddress_1.Text + "." + TB_IPAddress_2.Text + "." + TB_IPAddress_3.Text + ":5555"
                        ' Both services have to address the same module.
                        MSXE170x.Url = MX_Global.Url

                        ' Items are "0" to "3", so the index equals the counter number.
                        SelectedCounter = Val(comboBox1.SelectedIndex)
                        ' Mode index 3 sends 4, not 3, so list position and the value passed to
                        ' MFIncCounterInit differ. With no selection the value stays 0.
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
                        ' comboBox3. This must match the visibility swap in
                        ' comboBox2_SelectedIndexChanged.
                        If (CounterMode = 0) Then
                            SelectedCounterOption = Val(comboBox5.SelectedIndex)
                        Else
                            SelectedCounterOption = Val(comboBox3.SelectedIndex)
                        End If

                        Try
                            ' Counter and option are passed as list indices. The four zeros and
                            ' the SysErrNo output are not used afterwards. A negative value
                            ' makes Convert.ToUInt64 throw, which the Catch handles.
                            CounterInitReturn = MSXE170x.MFIncCounterInit(Convert.ToUInt64(SelectedCounter), Convert.ToUInt64(CounterMode), Convert.ToUInt64(SelectedCounterOption), 0, 0, 0, 0, SysErrNo)
                            If CounterInitReturn <> 0 Then
                                MessageBox.Show("MFIncCounterInit Error : " + CounterInitReturn.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Else
                                ' This is the running state. The release handler and the timer's
                                ' error paths restore the opposite state and must be kept in sync
                                ' with it.
                                button1.Enabled = False
                                groupBox4.Enabled = False
                                button18.Enabled = True
                                button3.Enabled = True
                                button2.Enabled = True
                                timer1.Enabled = True
                                label3.Visible = True
                                textBox1.Enabled = True
                            End If
                        Catch ex As Exception
                            MessageBox.Show("MFIncCounterInit Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End Try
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
    End Sub

    Private Sub ReadWriteClear_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Timeouts are in milliseconds. Calls block the UI thread, so an unreachable module
        ' freezes the form for up to 2 s per call.
        MX_Global.Timeout = 2000
        MSXE170x.Timeout = 2000
    End Sub

    'This subroutine manage the "write counter" button by writing a value (up to 32 bits length)
    '1) Write the selected counter value with the one specified in the text box corresponding.
    Private Sub button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button18.Click
        Dim CounterWriteReturn As Integer = Nothing
        Dim SelectedCounter As Long = Val(comboBox1.SelectedIndex)
        Dim ValueToWrite As Long = Nothing

        ' Without this check, Val("") would be 0 and silently write zero.
        If textBox1.Text = "" Then
            MessageBox.Show("The counter value to write must be comprised between 0 and 4294967295.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        ' 4294967295 is 2^32-1, the largest 32-bit unsigned value. It also matches the
        ' ten-character limit of textBox1.
        If Val(textBox1.Text) >= 0 And Val(textBox1.Text) <= 4294967295 Then
            ValueToWrite = Val(textBox1.Text)

            Try
                CounterWriteReturn = MSXE170x.MFIncCounterWrite32BitValue(Convert.ToUInt64(SelectedCounter), Convert.ToUInt64(ValueToWrite), 0)
                If CounterWriteReturn <> 0 Then
                    MessageBox.Show("MFIncCounterWrite32BitValue Error : " + CounterWriteReturn.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Catch ex As Exception
                MessageBox.Show("MFIncCounterWrite32BitValue Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        Else
            MessageBox.Show("The counter value to write must be comprised between 0 and 4294967295.", "Parameter error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    'This subroutine manage the "clear counter" button by clearing the counter value
    '1) Clear the selected counter (its value will be set to zero)
    Private Sub button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button3.Click
        Dim CounterClearReturn As Integer = Nothing
        Dim SelectedCounter As Long = Val(comboBox1.SelectedIndex)

        Try
            CounterClearReturn = MSXE170x.MFIncCounterClear(Convert.ToUInt64(SelectedCounter), 0)
            If CounterClearReturn <> 0 Then
                MessageBox.Show("MFIncCounterClear Error : " + CounterClearReturn.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            ' The next timer tick overwrites this text within 250 ms.
            label3.Text = "Counter has been cleared"
        Catch ex As Exception
            MessageBox.Show("MFIncCounterClear Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    'This subroutine manage the "stop and release counter" button by :
    '1) Stoping the selected counter
    '2) Releasing the selected counter
    Private Sub button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button2.Click
        Dim CounterReleaseReturn As Integer = Nothing
        Dim SelectedCounter As Long = Val(comboBox1.SelectedIndex)

        ' FormClosed also calls this handler. The guard makes sure a release is only sent while a
        ' counter is running.
        If button2.Enabled = True Then
            Try
                CounterReleaseReturn = MSXE170x.MFIncCounterRelease(Convert.ToUInt64(SelectedCounter), 0)
                ' On an error the form stays in the running state and polling continues.
                If CounterReleaseReturn <> 0 Then
                    MessageBox.Show("MFIncCounterRelease Error : " + CounterReleaseReturn.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    button18.Enabled = False
                    button3.Enabled = False
                    button2.Enabled = False
                    button1.Enabled = True
                    groupBox4.Enabled = True
                    timer1.Enabled = False
                    label3.Visible = False
                    textBox1.Enabled = False
                End If
            Catch ex As Exception
                MessageBox.Show("MFIncCounterRelease Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End If
    End Sub

    'These subroutines manage the combo boxes by enabling or disabling other specified combo boxes in order
    'to prevent illegal actions.
    'They will give permition to initialise and start counter (by clicking on the corresponding button) only if
    'all the parameters of the counter have been selected. Then it disable all the combo boxes to prevent the user
    'to change those parameter before releasing the counter
    Private Sub comboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox1.SelectedIndexChanged
        ' Only the visible option box counts toward enabling the start button. These handlers only
        ' ever enable button1 and never disable it.
        If comboBox3.Visible = True Then
            If comboBox1.SelectedIndex <> -1 And comboBox2.SelectedIndex <> -1 And comboBox3.SelectedIndex <> -1 Then
                button1.Enabled = True
                button1.Focus()
            End If
        Else
            If comboBox1.SelectedIndex <> -1 And comboBox2.SelectedIndex <> -1 And comboBox5.SelectedIndex <> -1 Then
                button1.Enabled = True
                button1.Focus()
            End If
        End If
    End Sub

    'These subroutines manage the combo boxes by enabling or disabling other specified combo boxes in order
    'to prevent illegal actions.
    'They will give permition to initialise and start counter (by clicking on the corresponding button) only if
    'all the parameters of the counter have been selected. Then it disable all the combo boxes to prevent the user
    'to change those parameter before releasing the counter
    Private Sub comboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox2.SelectedIndexChanged
        If comboBox3.Visible = True Then
            If comboBox1.SelectedIndex <> -1 And comboBox2.SelectedIndex <> -1 And comboBox3.SelectedIndex <> -1 Then
                button1.Enabled = True
                button1.Focus()
            End If
        Else
            If comboBox1.SelectedIndex <> -1 And comboBox2.SelectedIndex <> -1 And comboBox5.SelectedIndex <> -1 Then
                button1.Enabled = True
                button1.Focus()
            End If
        End If

        ' Only one option box is shown at a time. The hidden one is parked at x=440 and the shown
        ' one takes x=192. Setting its index to 0 fires its handler when the index changes,
        ' rerunning the enable check with the new visibility.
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

    'These subroutines manage the combo boxes by enabling or disabling other specified combo boxes in order
    'to prevent illegal actions.
    'They will give permition to initialise and start counter (by clicking on the corresponding button) only if
    'all the parameters of the counter have been selected. Then it disable all the combo boxes to prevent the user
    'to change those parameter before releasing the counter
    Private Sub comboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox3.SelectedIndexChanged
        If comboBox3.Visible = True Then
            If comboBox1.SelectedIndex <> -1 And comboBox2.SelectedIndex <> -1 And comboBox3.SelectedIndex <> -1 Then
                button1.Enabled = True
                button1.Focus()
            End If
        Else
            If comboBox1.SelectedIndex <> -1 And comboBox2.SelectedIndex <> -1 And comboBox5.SelectedIndex <> -1 Then
                button1.Enabled = True
                button1.Focus()
            End If
        End If
    End Sub

    'These subroutines manage the combo boxes by enabling or disabling other specified combo boxes in order
    'to prevent illegal actions.
    'They will give permition to initialise and start counter (by clicking on the corresponding button) only if
    'all the parameters of the counter have been selected. Then it disable all the combo boxes to prevent the user
    'to change those parameter before releasing the counter
    Private Sub comboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox5.SelectedIndexChanged
        If comboBox3.Visible = True Then
            If comboBox1.SelectedIndex <> -1 And comboBox2.SelectedIndex <> -1 And comboBox3.SelectedIndex <> -1 Then
                button1.Enabled = True
                button1.Focus()
            End If
        Else
            If comboBox1.SelectedIndex <> -1 And comboBox2.SelectedIndex <> -1 And comboBox5.SelectedIndex <> -1 Then
                button1.Enabled = True
                button1.Focus()
            End If
        End If
    End Sub

    'This timer event is here to read the counter value every 250 milliseconds and display it on the corresponding label
    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick
        Dim CounterValue As ULong = Nothing
        Dim CounterTimeStampUS As ULong = Nothing
        Dim CounterDateTime As ULong = Nothing
        ' The timer only runs after a successful start, so a counter is always selected here.
        Dim SelectedCounter As ULong = Convert.ToUInt64(Val(comboBox1.SelectedIndex))
        Dim TimeStamp_Msec As Integer = Nothing
        Dim TimeStamp_Usec As Integer = Nothing

        Try
            ' CounterValue, CounterTimeStampUS and CounterDateTime are filled in by this call. The
            ' return code is in Response.
            Response = MSXE170x.MFIncCounterRead32BitValue(SelectedCounter, CounterValue, CounterTimeStampUS, CounterDateTime)
            If Response.iReturnValue <> 0 Then
                button18.Enabled = False
                button3.Enabled = False
                button2.Enabled = False
                button1.Enabled = True
                groupBox4.Enabled = True
                ' Polling is stopped before the message box because a modal box keeps the message
                ' loop running, and further ticks would stack more error boxes. The counter is not
                ' released on this path.
                timer1.Enabled = False
                label3.Visible = False
                textBox1.Enabled = False
                MessageBox.Show("MFIncCounterRead32BitValue Error : " + Response.iReturnValue.ToString, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                ' The stamp is split into thousands and a remainder below 1000, e.g. 12345 gives a
                ' remainder of 345. Convert.ToInt32 throws above Int32.MaxValue, which lands in
                ' the Catch below and stops polling.
                TimeStamp_Msec = Convert.ToInt32(CounterTimeStampUS) \ 1000
                TimeStamp_Usec = Convert.ToInt32(CounterTimeStampUS) Mod 1000

                ' D3 pads each part to three digits, so a remainder of 7 shows as "007". The date
                ' part uses the current culture format.
                label3.Text = "Counter value: " + CounterValue.ToString + ", time stamp: " + ConvertFromTime_T(Convert.ToInt32(CounterDateTime)).ToString + "." + TimeStamp_Msec.ToString("D3") + "." + TimeStamp_Usec.ToString("D3")
            End If
        Catch ex As Exception
            button18.Enabled = False
            button3.Enabled = False
            button2.Enabled = False
            button1.Enabled = True
            groupBox4.Enabled = True
            timer1.Enabled = False
            label3.Visible = False
            textBox1.Enabled = False
            MessageBox.Show("MFIncCounterRead32BitValue Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    'This subroutine manage the event when the user click on the close window button in order to release the counter
    Private Sub ReadWriteClear_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Nothing is passed as EventArgs, which is fine because the handler never reads e.
        button2_Click(sender, Nothing)
    End Sub
End Class
End Namespace
