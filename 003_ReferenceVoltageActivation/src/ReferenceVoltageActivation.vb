Public Class ReferenceVoltageActivation
    '
    ' Variables declaration
    '
    ' Used for communication with the MXCommon server
    Private MSXECommon As New MXCommon_WebReference.MXCommon
    ' Used for communication with the MSXE170x server
    Private MSXE170x As New MSXE170x_WebReference.MSXE170x

    Private Sub ReferenceVoltageActivation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set the Web Service Timeout (ms)
        MSXECommon.Timeout = 2000
        MSXE170x.Timeout = 2000

    End Sub 'ReferenceVoltageActivation_Load

    Private Sub ReferenceVoltageActivation_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        If (Not IsNothing(MSXE170x)) Then
            ' The proxies are not used after the form closes, so the references are dropped before
            ' collecting.
            MSXE170x = Nothing
        End If
        If (Not IsNothing(MSXECommon)) Then
            MSXECommon = Nothing
        End If

        GC.Collect()

    End Sub 'ReferenceVoltageActivation_FormClosed

    ' This method permit to auto selected the text when the cursor is on the text box 0
    Private Sub TB_IPAddress_0_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_0.Enter

        ' Selecting the whole octet on entry lets typing replace the old value and not append to
        ' it, which matters with MaxLength 3.
        TB_IPAddress_0.SelectAll()

    End Sub 'TB_IPAddress_0_Enter

    ' This method permit to auto selected the text when the cursor is on the text box 1
    Private Sub TB_IPAddress_1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_1.Enter

        TB_IPAddress_1.SelectAll()

    End Sub 'TB_IPAddress_1_Enter

    ' This method permit to auto selected the text when the cursor is on the text box 2
    Private Sub TB_IPAddress_2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_2.Enter

        TB_IPAddress_2.SelectAll()

    End Sub 'TB_IPAddress_2_Enter

    ' This method permit to auto selected the text when the cursor is on the text box 3
    Private Sub TB_IPAddress_3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_IPAddress_3.Enter

        TB_IPAddress_3.SelectAll()

    End Sub 'TB_IPAddress_3_Enter

    ' This method activate the reference voltage 
    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button1.Click

        Dim MFModuleIndex As UInt64 = 0, StatusError As Integer = 0, Return_Value As Integer = 0, Octet As UInt64 = 0

        ' IP address verification ...
        If (TB_IPAddress_0.Text.ToString() = "" Or TB_IPAddress_1.Text.ToString() = "" Or TB_IPAddress_2.Text.ToString() = "" Or TB_IPAddress_3.Text.ToString() = "") Then
            MessageBox.Show("The IP address you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            ' Each octet must be decimal digits below 256. With MaxLength 3, a value such as 300
            ' or a letter lands on that part's message.
            If (UInt64.TryParse(TB_IPAddress_0.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso Octet < 256) Then
                If (UInt64.TryParse(TB_IPAddress_1.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso Octet < 256) Then
                    If (UInt64.TryParse(TB_IPAddress_2.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso Octet < 256) Then
                        If (UInt64.TryParse(TB_IPAddress_3.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso Octet < 256) Then

                            MSXECommon.Url = "http://" + TB_IPAddress_0.Text + "." + TB_IPAddress_1.Text + "." + TB_IPAddress_2.Text + "." + TB_IPAddress_3.Text + ":5555"
                            ' Both proxies point at the same host and port, but only MSXE170x is
                            ' called in this handler.
                            MSXE170x.Url = MSXECommon.Url
                            ' The buttons start disabled and are enabled only after an index is
                            ' chosen, so this is 0 to 3 and picks the sub-module in list order.
                            MFModuleIndex = Convert.ToUInt64(comboBox1.SelectedIndex)
                            Try

                                ' The second argument is 1 here and 0 in the deactivate handler.
                                ' That is the only difference between the two handlers, so any
                                ' change must be made in both.
                                StatusError = MSXE170x.MFCommonReferenceVoltageActivation(MFModuleIndex, 1, 0, 0, Return_Value)

                                ' A nonzero status is a library error code. Return skips the label
                                ' update, so the information line keeps whatever text it showed
                                ' before.
                                If (StatusError <> 0) Then
                                    ' Important note :
                                    ' If you want o display the error, please used the enumerate : MSX_LibError_Enum instead of StatusError.ToString() to convert the value.
                                    MessageBox.Show("MFCommonReferenceVoltageActivation Error : " + StatusError.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Return
                                Else
                                    label3.Text = "Reference voltage activated ..."
                                End If

                            Catch ex As Exception
                                ' This also catches a call that runs past the 2000 ms timeout set
                                ' in Load, so an unreachable module shows a message here and not a
                                ' stack trace.
                                MessageBox.Show("MFCommonReferenceVoltageActivation Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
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
        End If

    End Sub 'button1_Click

    ' This method deactivate the reference voltage 
    Private Sub button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button2.Click

        Dim MFModuleIndex As UInt64 = 0, StatusError As Integer = 0, Return_Value As Integer = 0, Octet As UInt64 = 0

        ' IP address verification ...
        If (TB_IPAddress_0.Text.ToString() = "" Or TB_IPAddress_1.Text.ToString() = "" Or TB_IPAddress_2.Text.ToString() = "" Or TB_IPAddress_3.Text.ToString() = "") Then
            MessageBox.Show("The IP address you enter is not valid, please try again.", "IP address error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            If (UInt64.TryParse(TB_IPAddress_0.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso Octet < 256) Then
                If (UInt64.TryParse(TB_IPAddress_1.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso Octet < 256) Then
                    If (UInt64.TryParse(TB_IPAddress_2.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso Octet < 256) Then
                        If (UInt64.TryParse(TB_IPAddress_3.Text, Globalization.NumberStyles.None, Nothing, Octet) AndAlso Octet < 256) Then

                            MSXECommon.Url = "http://" + TB_IPAddress_0.Text + "." + TB_IPAddress_1.Text + "." + TB_IPAddress_2.Text + "." + TB_IPAddress_3.Text + ":5555"
                            MSXE170x.Url = MSXECommon.Url
                            MFModuleIndex = Convert.ToUInt64(comboBox1.SelectedIndex)
                            Try

                                ' The second argument is 0 here, which switches the reference
                                ' voltage off. Otherwise this call matches the one in the activate
                                ' handler.
                                StatusError = MSXE170x.MFCommonReferenceVoltageActivation(MFModuleIndex, 0, 0, 0, Return_Value)

                                If (StatusError <> 0) Then
                                    ' Important note :
                                    ' If you want o display the error, please used the enumerate : MSX_LibError_Enum instead of StatusError.ToString() to convert the value.
                                    MessageBox.Show("MFCommonReferenceVoltageActivation Error : " + StatusError.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Return
                                Else
                                    label3.Text = "Reference voltage deactivated ..."
                                End If

                            Catch ex As Exception
                                MessageBox.Show("MFCommonReferenceVoltageActivation Exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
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
        End If

    End Sub 'button2_Click

    'This function permit to active the "Activate reference voltage" button and the "Deactivate reference voltage" button
    Private Sub comboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox1.SelectedIndexChanged

        ' The buttons are only ever enabled here. Clearing the selection to -1 leaves them in
        ' their current state.
        If (comboBox1.SelectedIndex <> -1) Then
            button1.Enabled = True
            button2.Enabled = True
            ' Focus moves to Activate so that Enter triggers it straight after a sub-module is
            ' picked.
            button1.Focus()
        End If

    End Sub 'comboBox1_SelectedIndexChanged

End Class 'ReferenceVoltageActivation
