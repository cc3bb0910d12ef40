Partial Class DigIOReadWrite
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private WithEvents StopSample As System.Windows.Forms.Button
    Private WithEvents groupBox5 As System.Windows.Forms.GroupBox
    Private WithEvents B_ControlChannel15 As System.Windows.Forms.Button
    Private WithEvents B_ControlChannel14 As System.Windows.Forms.Button
    Private WithEvents B_ControlChannel13 As System.Windows.Forms.Button
    Private WithEvents B_ControlChannel12 As System.Windows.Forms.Button
    Private WithEvents B_ControlChannel11 As System.Windows.Forms.Button
    Private WithEvents B_ControlChannel10 As System.Windows.Forms.Button
    Private WithEvents B_ControlChannel9 As System.Windows.Forms.Button
    Private WithEvents B_ControlChannel8 As System.Windows.Forms.Button
    Private WithEvents B_ControlChannel7 As System.Windows.Forms.Button
    Private WithEvents B_ControlChannel6 As System.Windows.Forms.Button
    Private WithEvents B_ControlChannel5 As System.Windows.Forms.Button
    Private WithEvents B_ControlChannel4 As System.Windows.Forms.Button
    Private WithEvents B_ControlChannel3 As System.Windows.Forms.Button
    Private WithEvents B_ControlChannel2 As System.Windows.Forms.Button
    Private WithEvents B_ControlChannel1 As System.Windows.Forms.Button
    Private WithEvents B_ControlChannel0 As System.Windows.Forms.Button
    Private WithEvents L_DigOutChannel15 As System.Windows.Forms.Label
    Private WithEvents L_DigOutChannel14 As System.Windows.Forms.Label
    Private WithEvents L_DigOutChannel13 As System.Windows.Forms.Label
    Private WithEvents L_DigOutChannel12 As System.Windows.Forms.Label
    Private WithEvents L_DigOutChannel11 As System.Windows.Forms.Label
    Private WithEvents L_DigOutChannel10 As System.Windows.Forms.Label
    Private WithEvents L_DigOutChannel9 As System.Windows.Forms.Label
    Private WithEvents L_DigOutChannel8 As System.Windows.Forms.Label
    Private WithEvents L_DigOutChannel7 As System.Windows.Forms.Label
    Private WithEvents L_DigOutChannel6 As System.Windows.Forms.Label
    Private WithEvents L_DigOutChannel5 As System.Windows.Forms.Label
    Private WithEvents L_DigOutChannel4 As System.Windows.Forms.Label
    Private WithEvents L_DigOutChannel3 As System.Windows.Forms.Label
    Private WithEvents L_DigOutChannel2 As System.Windows.Forms.Label
    Private WithEvents L_DigOutChannel1 As System.Windows.Forms.Label
    Private WithEvents L_DigOutChannel0 As System.Windows.Forms.Label
    Private WithEvents label22 As System.Windows.Forms.Label
    Private WithEvents label21 As System.Windows.Forms.Label
    Private WithEvents label20 As System.Windows.Forms.Label
    Private WithEvents TB_IPAddress_3 As System.Windows.Forms.TextBox
    Private WithEvents TB_IPAddress_2 As System.Windows.Forms.TextBox
    Private WithEvents TB_IPAddress_1 As System.Windows.Forms.TextBox
    Private WithEvents TB_IPAddress_0 As System.Windows.Forms.TextBox
    Private WithEvents label19 As System.Windows.Forms.Label
    Private WithEvents groupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents StartSample As System.Windows.Forms.Button
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CB_Port0 As System.Windows.Forms.ComboBox
    Friend WithEvents CB_Port7 As System.Windows.Forms.ComboBox
    Private WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CB_Port6 As System.Windows.Forms.ComboBox
    Private WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CB_Port5 As System.Windows.Forms.ComboBox
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CB_Port4 As System.Windows.Forms.ComboBox
    Private WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CB_Port3 As System.Windows.Forms.ComboBox
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CB_Port2 As System.Windows.Forms.ComboBox
    Private WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CB_Port1 As System.Windows.Forms.ComboBox
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents L_ChannelStatus0 As System.Windows.Forms.Label
    Private WithEvents L_ChannelStatus1 As System.Windows.Forms.Label
    Private WithEvents L_ChannelStatus2 As System.Windows.Forms.Label
    Private WithEvents L_ChannelStatus3 As System.Windows.Forms.Label
    Private WithEvents L_ChannelStatus4 As System.Windows.Forms.Label
    Private WithEvents L_ChannelStatus5 As System.Windows.Forms.Label
    Private WithEvents L_ChannelStatus6 As System.Windows.Forms.Label
    Private WithEvents L_ChannelStatus7 As System.Windows.Forms.Label
    Private WithEvents L_ChannelStatus8 As System.Windows.Forms.Label
    Private WithEvents L_ChannelStatus9 As System.Windows.Forms.Label
    Private WithEvents L_ChannelStatus10 As System.Windows.Forms.Label
    Private WithEvents L_ChannelStatus11 As System.Windows.Forms.Label
    Private WithEvents L_ChannelStatus12 As System.Windows.Forms.Label
    Private WithEvents L_ChannelStatus13 As System.Windows.Forms.Label
    Private WithEvents L_ChannelStatus14 As System.Windows.Forms.Label
    Private WithEvents L_ChannelStatus15 As System.Windows.Forms.Label
    Private WithEvents groupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DigIOReadWrite))
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.StopSample = New System.Windows.Forms.Button
        Me.groupBox5 = New System.Windows.Forms.GroupBox
        Me.B_ControlChannel15 = New System.Windows.Forms.Button
        Me.B_ControlChannel14 = New System.Windows.Forms.Button
        Me.B_ControlChannel13 = New System.Windows.Forms.Button
        Me.B_ControlChannel12 = New System.Windows.Forms.Button
        Me.B_ControlChannel11 = New System.Windows.Forms.Button
        Me.B_ControlChannel10 = New System.Windows.Forms.Button
        Me.B_ControlChannel9 = New System.Windows.Forms.Button
        Me.B_ControlChannel8 = New System.Windows.Forms.Button
        Me.B_ControlChannel7 = New System.Windows.Forms.Button
        Me.B_ControlChannel6 = New System.Windows.Forms.Button
        Me.B_ControlChannel5 = New System.Windows.Forms.Button
        Me.B_ControlChannel4 = New System.Windows.Forms.Button
        Me.B_ControlChannel3 = New System.Windows.Forms.Button
        Me.B_ControlChannel2 = New System.Windows.Forms.Button
        Me.B_ControlChannel1 = New System.Windows.Forms.Button
        Me.B_ControlChannel0 = New System.Windows.Forms.Button
        Me.L_DigOutChannel15 = New System.Windows.Forms.Label
        Me.L_DigOutChannel14 = New System.Windows.Forms.Label
        Me.L_DigOutChannel13 = New System.Windows.Forms.Label
        Me.L_DigOutChannel12 = New System.Windows.Forms.Label
        Me.L_DigOutChannel11 = New System.Windows.Forms.Label
        Me.L_DigOutChannel10 = New System.Windows.Forms.Label
        Me.L_DigOutChannel9 = New System.Windows.Forms.Label
        Me.L_DigOutChannel8 = New System.Windows.Forms.Label
        Me.L_DigOutChannel7 = New System.Windows.Forms.Label
        Me.L_DigOutChannel6 = New System.Windows.Forms.Label
        Me.L_DigOutChannel5 = New System.Windows.Forms.Label
        Me.L_DigOutChannel4 = New System.Windows.Forms.Label
        Me.L_DigOutChannel3 = New System.Windows.Forms.Label
        Me.L_DigOutChannel2 = New System.Windows.Forms.Label
        Me.L_DigOutChannel1 = New System.Windows.Forms.Label
        Me.L_DigOutChannel0 = New System.Windows.Forms.Label
        Me.label22 = New System.Windows.Forms.Label
        Me.label21 = New System.Windows.Forms.Label
        Me.label20 = New System.Windows.Forms.Label
        Me.TB_IPAddress_3 = New System.Windows.Forms.TextBox
        Me.TB_IPAddress_2 = New System.Windows.Forms.TextBox
        Me.TB_IPAddress_1 = New System.Windows.Forms.TextBox
        Me.TB_IPAddress_0 = New System.Windows.Forms.TextBox
        Me.label19 = New System.Windows.Forms.Label
        Me.groupBox3 = New System.Windows.Forms.GroupBox
        Me.label2 = New System.Windows.Forms.Label
        Me.groupBox2 = New System.Windows.Forms.GroupBox
        Me.label1 = New System.Windows.Forms.Label
        Me.StartSample = New System.Windows.Forms.Button
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.CB_Port7 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.CB_Port6 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.CB_Port5 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.CB_Port4 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.CB_Port3 = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.CB_Port2 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.CB_Port1 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CB_Port0 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.L_ChannelStatus0 = New System.Windows.Forms.Label
        Me.L_ChannelStatus1 = New System.Windows.Forms.Label
        Me.L_ChannelStatus2 = New System.Windows.Forms.Label
        Me.L_ChannelStatus3 = New System.Windows.Forms.Label
        Me.L_ChannelStatus4 = New System.Windows.Forms.Label
        Me.L_ChannelStatus5 = New System.Windows.Forms.Label
        Me.L_ChannelStatus6 = New System.Windows.Forms.Label
        Me.L_ChannelStatus7 = New System.Windows.Forms.Label
        Me.L_ChannelStatus8 = New System.Windows.Forms.Label
        Me.L_ChannelStatus9 = New System.Windows.Forms.Label
        Me.L_ChannelStatus10 = New System.Windows.Forms.Label
        Me.L_ChannelStatus11 = New System.Windows.Forms.Label
        Me.L_ChannelStatus12 = New System.Windows.Forms.Label
        Me.L_ChannelStatus13 = New System.Windows.Forms.Label
        Me.L_ChannelStatus14 = New System.Windows.Forms.Label
        Me.L_ChannelStatus15 = New System.Windows.Forms.Label
        Me.groupBox4 = New System.Windows.Forms.GroupBox
        Me.groupBox5.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        Me.groupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Interval = 250
        '
        'StopSample
        '
        Me.StopSample.Enabled = False
        Me.StopSample.Location = New System.Drawing.Point(708, 140)
        Me.StopSample.Name = "StopSample"
        Me.StopSample.Size = New System.Drawing.Size(138, 24)
        Me.StopSample.TabIndex = 37
        Me.StopSample.Text = "Stop reading and writing"
        '
        'groupBox5
        '
        Me.groupBox5.Controls.Add(Me.B_ControlChannel15)
        Me.groupBox5.Controls.Add(Me.B_ControlChannel14)
        Me.groupBox5.Controls.Add(Me.B_ControlChannel13)
        Me.groupBox5.Controls.Add(Me.B_ControlChannel12)
        Me.groupBox5.Controls.Add(Me.B_ControlChannel11)
        Me.groupBox5.Controls.Add(Me.B_ControlChannel10)
        Me.groupBox5.Controls.Add(Me.B_ControlChannel9)
        Me.groupBox5.Controls.Add(Me.B_ControlChannel8)
        Me.groupBox5.Controls.Add(Me.B_ControlChannel7)
        Me.groupBox5.Controls.Add(Me.B_ControlChannel6)
        Me.groupBox5.Controls.Add(Me.B_ControlChannel5)
        Me.groupBox5.Controls.Add(Me.B_ControlChannel4)
        Me.groupBox5.Controls.Add(Me.B_ControlChannel3)
        Me.groupBox5.Controls.Add(Me.B_ControlChannel2)
        Me.groupBox5.Controls.Add(Me.B_ControlChannel1)
        Me.groupBox5.Controls.Add(Me.B_ControlChannel0)
        Me.groupBox5.Controls.Add(Me.L_DigOutChannel15)
        Me.groupBox5.Controls.Add(Me.L_DigOutChannel14)
        Me.groupBox5.Controls.Add(Me.L_DigOutChannel13)
        Me.groupBox5.Controls.Add(Me.L_DigOutChannel12)
        Me.groupBox5.Controls.Add(Me.L_DigOutChannel11)
        Me.groupBox5.Controls.Add(Me.L_DigOutChannel10)
        Me.groupBox5.Controls.Add(Me.L_DigOutChannel9)
        Me.groupBox5.Controls.Add(Me.L_DigOutChannel8)
        Me.groupBox5.Controls.Add(Me.L_DigOutChannel7)
        Me.groupBox5.Controls.Add(Me.L_DigOutChannel6)
        Me.groupBox5.Controls.Add(Me.L_DigOutChannel5)
        Me.groupBox5.Controls.Add(Me.L_DigOutChannel4)
        Me.groupBox5.Controls.Add(Me.L_DigOutChannel3)
        Me.groupBox5.Controls.Add(Me.L_DigOutChannel2)
        Me.groupBox5.Controls.Add(Me.L_DigOutChannel1)
        Me.groupBox5.Controls.Add(Me.L_DigOutChannel0)
        Me.groupBox5.Enabled = False
        Me.groupBox5.Location = New System.Drawing.Point(548, 172)
        Me.groupBox5.Name = "groupBox5"
        Me.groupBox5.Size = New System.Drawing.Size(304, 240)
        Me.groupBox5.TabIndex = 36
        Me.groupBox5.TabStop = False
        Me.groupBox5.Text = "Digital output channels status control"
        '
        'B_ControlChannel15
        '
        Me.B_ControlChannel15.ForeColor = System.Drawing.Color.Red
        Me.B_ControlChannel15.Location = New System.Drawing.Point(246, 205)
        Me.B_ControlChannel15.Name = "B_ControlChannel15"
        Me.B_ControlChannel15.Size = New System.Drawing.Size(32, 20)
        Me.B_ControlChannel15.TabIndex = 31
        Me.B_ControlChannel15.Tag = "15"
        Me.B_ControlChannel15.Text = "Off"
        '
        'B_ControlChannel14
        '
        Me.B_ControlChannel14.ForeColor = System.Drawing.Color.Red
        Me.B_ControlChannel14.Location = New System.Drawing.Point(106, 204)
        Me.B_ControlChannel14.Name = "B_ControlChannel14"
        Me.B_ControlChannel14.Size = New System.Drawing.Size(32, 20)
        Me.B_ControlChannel14.TabIndex = 30
        Me.B_ControlChannel14.Tag = "14"
        Me.B_ControlChannel14.Text = "Off"
        '
        'B_ControlChannel13
        '
        Me.B_ControlChannel13.ForeColor = System.Drawing.Color.Red
        Me.B_ControlChannel13.Location = New System.Drawing.Point(246, 179)
        Me.B_ControlChannel13.Name = "B_ControlChannel13"
        Me.B_ControlChannel13.Size = New System.Drawing.Size(32, 20)
        Me.B_ControlChannel13.TabIndex = 29
        Me.B_ControlChannel13.Tag = "13"
        Me.B_ControlChannel13.Text = "Off"
        '
        'B_ControlChannel12
        '
        Me.B_ControlChannel12.ForeColor = System.Drawing.Color.Red
        Me.B_ControlChannel12.Location = New System.Drawing.Point(106, 178)
        Me.B_ControlChannel12.Name = "B_ControlChannel12"
        Me.B_ControlChannel12.Size = New System.Drawing.Size(32, 20)
        Me.B_ControlChannel12.TabIndex = 28
        Me.B_ControlChannel12.Tag = "12"
        Me.B_ControlChannel12.Text = "Off"
        '
        'B_ControlChannel11
        '
        Me.B_ControlChannel11.ForeColor = System.Drawing.Color.Red
        Me.B_ControlChannel11.Location = New System.Drawing.Point(246, 152)
        Me.B_ControlChannel11.Name = "B_ControlChannel11"
        Me.B_ControlChannel11.Size = New System.Drawing.Size(32, 20)
        Me.B_ControlChannel11.TabIndex = 27
        Me.B_ControlChannel11.Tag = "11"
        Me.B_ControlChannel11.Text = "Off"
        '
        'B_ControlChannel10
        '
        Me.B_ControlChannel10.ForeColor = System.Drawing.Color.Red
        Me.B_ControlChannel10.Location = New System.Drawing.Point(106, 151)
        Me.B_ControlChannel10.Name = "B_ControlChannel10"
        Me.B_ControlChannel10.Size = New System.Drawing.Size(32, 20)
        Me.B_ControlChannel10.TabIndex = 26
        Me.B_ControlChannel10.Tag = "10"
        Me.B_ControlChannel10.Text = "Off"
        '
        'B_ControlChannel9
        '
        Me.B_ControlChannel9.ForeColor = System.Drawing.Color.Red
        Me.B_ControlChannel9.Location = New System.Drawing.Point(246, 125)
        Me.B_ControlChannel9.Name = "B_ControlChannel9"
        Me.B_ControlChannel9.Size = New System.Drawing.Size(32, 20)
        Me.B_ControlChannel9.TabIndex = 25
        Me.B_ControlChannel9.Tag = "9"
        Me.B_ControlChannel9.Text = "Off"
        '
        'B_ControlChannel8
        '
        Me.B_ControlChannel8.ForeColor = System.Drawing.Color.Red
        Me.B_ControlChannel8.Location = New System.Drawing.Point(106, 124)
        Me.B_ControlChannel8.Name = "B_ControlChannel8"
        Me.B_ControlChannel8.Size = New System.Drawing.Size(32, 20)
        Me.B_ControlChannel8.TabIndex = 24
        Me.B_ControlChannel8.Tag = "8"
        Me.B_ControlChannel8.Text = "Off"
        '
        'B_ControlChannel7
        '
        Me.B_ControlChannel7.ForeColor = System.Drawing.Color.Red
        Me.B_ControlChannel7.Location = New System.Drawing.Point(246, 98)
        Me.B_ControlChannel7.Name = "B_ControlChannel7"
        Me.B_ControlChannel7.Size = New System.Drawing.Size(32, 20)
        Me.B_ControlChannel7.TabIndex = 23
        Me.B_ControlChannel7.Tag = "7"
        Me.B_ControlChannel7.Text = "Off"
        '
        'B_ControlChannel6
        '
        Me.B_ControlChannel6.ForeColor = System.Drawing.Color.Red
        Me.B_ControlChannel6.Location = New System.Drawing.Point(106, 97)
        Me.B_ControlChannel6.Name = "B_ControlChannel6"
        Me.B_ControlChannel6.Size = New System.Drawing.Size(32, 20)
        Me.B_ControlChannel6.TabIndex = 22
        Me.B_ControlChannel6.Tag = "6"
        Me.B_ControlChannel6.Text = "Off"
        '
        'B_ControlChannel5
        '
        Me.B_ControlChannel5.ForeColor = System.Drawing.Color.Red
        Me.B_ControlChannel5.Location = New System.Drawing.Point(246, 71)
        Me.B_ControlChannel5.Name = "B_ControlChannel5"
        Me.B_ControlChannel5.Size = New System.Drawing.Size(32, 20)
        Me.B_ControlChannel5.TabIndex = 21
        Me.B_ControlChannel5.Tag = "5"
        Me.B_ControlChannel5.Text = "Off"
        '
        'B_ControlChannel4
        '
        Me.B_ControlChannel4.ForeColor = System.Drawing.Color.Red
        Me.B_ControlChannel4.Location = New System.Drawing.Point(106, 71)
        Me.B_ControlChannel4.Name = "B_ControlChannel4"
        Me.B_ControlChannel4.Size = New System.Drawing.Size(32, 20)
        Me.B_ControlChannel4.TabIndex = 20
        Me.B_ControlChannel4.Tag = "4"
        Me.B_ControlChannel4.Text = "Off"
        '
        'B_ControlChannel3
        '
        Me.B_ControlChannel3.ForeColor = System.Drawing.Color.Red
        Me.B_ControlChannel3.Location = New System.Drawing.Point(246, 44)
        Me.B_ControlChannel3.Name = "B_ControlChannel3"
        Me.B_ControlChannel3.Size = New System.Drawing.Size(32, 20)
        Me.B_ControlChannel3.TabIndex = 19
        Me.B_ControlChannel3.Tag = "3"
        Me.B_ControlChannel3.Text = "Off"
        '
        'B_ControlChannel2
        '
        Me.B_ControlChannel2.ForeColor = System.Drawing.Color.Red
        Me.B_ControlChannel2.Location = New System.Drawing.Point(106, 44)
        Me.B_ControlChannel2.Name = "B_ControlChannel2"
        Me.B_ControlChannel2.Size = New System.Drawing.Size(32, 20)
        Me.B_ControlChannel2.TabIndex = 18
        Me.B_ControlChannel2.Tag = "2"
        Me.B_ControlChannel2.Text = "Off"
        '
        'B_ControlChannel1
        '
        Me.B_ControlChannel1.ForeColor = System.Drawing.Color.Red
        Me.B_ControlChannel1.Location = New System.Drawing.Point(246, 18)
        Me.B_ControlChannel1.Name = "B_ControlChannel1"
        Me.B_ControlChannel1.Size = New System.Drawing.Size(32, 20)
        Me.B_ControlChannel1.TabIndex = 17
        Me.B_ControlChannel1.Tag = "1"
        Me.B_ControlChannel1.Text = "Off"
        '
        'B_ControlChannel0
        '
        Me.B_ControlChannel0.ForeColor = System.Drawing.Color.Red
        Me.B_ControlChannel0.Location = New System.Drawing.Point(106, 18)
        Me.B_ControlChannel0.Name = "B_ControlChannel0"
        Me.B_ControlChannel0.Size = New System.Drawing.Size(32, 20)
        Me.B_ControlChannel0.TabIndex = 16
        Me.B_ControlChannel0.Tag = "0"
        Me.B_ControlChannel0.Text = "Off"
        '
        'L_DigOutChannel15
        '
        Me.L_DigOutChannel15.Location = New System.Drawing.Point(146, 209)
        Me.L_DigOutChannel15.Name = "L_DigOutChannel15"
        Me.L_DigOutChannel15.Size = New System.Drawing.Size(108, 16)
        Me.L_DigOutChannel15.TabIndex = 15
        Me.L_DigOutChannel15.Text = "Channel 15 control :"
        '
        'L_DigOutChannel14
        '
        Me.L_DigOutChannel14.Location = New System.Drawing.Point(6, 209)
        Me.L_DigOutChannel14.Name = "L_DigOutChannel14"
        Me.L_DigOutChannel14.Size = New System.Drawing.Size(112, 16)
        Me.L_DigOutChannel14.TabIndex = 14
        Me.L_DigOutChannel14.Text = "Channel 14 control :"
        '
        'L_DigOutChannel13
        '
        Me.L_DigOutChannel13.Location = New System.Drawing.Point(146, 182)
        Me.L_DigOutChannel13.Name = "L_DigOutChannel13"
        Me.L_DigOutChannel13.Size = New System.Drawing.Size(108, 16)
        Me.L_DigOutChannel13.TabIndex = 13
        Me.L_DigOutChannel13.Text = "Channel 13 control :"
        '
        'L_DigOutChannel12
        '
        Me.L_DigOutChannel12.Location = New System.Drawing.Point(6, 182)
        Me.L_DigOutChannel12.Name = "L_DigOutChannel12"
        Me.L_DigOutChannel12.Size = New System.Drawing.Size(112, 16)
        Me.L_DigOutChannel12.TabIndex = 12
        Me.L_DigOutChannel12.Text = "Channel 12 control :"
        '
        'L_DigOutChannel11
        '
        Me.L_DigOutChannel11.Location = New System.Drawing.Point(146, 155)
        Me.L_DigOutChannel11.Name = "L_DigOutChannel11"
        Me.L_DigOutChannel11.Size = New System.Drawing.Size(108, 16)
        Me.L_DigOutChannel11.TabIndex = 11
        Me.L_DigOutChannel11.Text = "Channel 11 control :"
        '
        'L_DigOutChannel10
        '
        Me.L_DigOutChannel10.Location = New System.Drawing.Point(6, 155)
        Me.L_DigOutChannel10.Name = "L_DigOutChannel10"
        Me.L_DigOutChannel10.Size = New System.Drawing.Size(112, 16)
        Me.L_DigOutChannel10.TabIndex = 10
        Me.L_DigOutChannel10.Text = "Channel 10 control :"
        '
        'L_DigOutChannel9
        '
        Me.L_DigOutChannel9.Location = New System.Drawing.Point(146, 128)
        Me.L_DigOutChannel9.Name = "L_DigOutChannel9"
        Me.L_DigOutChannel9.Size = New System.Drawing.Size(108, 16)
        Me.L_DigOutChannel9.TabIndex = 9
        Me.L_DigOutChannel9.Text = "Channel 9 control :"
        '
        'L_DigOutChannel8
        '
        Me.L_DigOutChannel8.Location = New System.Drawing.Point(6, 128)
        Me.L_DigOutChannel8.Name = "L_DigOutChannel8"
        Me.L_DigOutChannel8.Size = New System.Drawing.Size(112, 16)
        Me.L_DigOutChannel8.TabIndex = 8
        Me.L_DigOutChannel8.Text = "Channel 8 control :"
        '
        'L_DigOutChannel7
        '
        Me.L_DigOutChannel7.Location = New System.Drawing.Point(146, 101)
        Me.L_DigOutChannel7.Name = "L_DigOutChannel7"
        Me.L_DigOutChannel7.Size = New System.Drawing.Size(108, 16)
        Me.L_DigOutChannel7.TabIndex = 7
        Me.L_DigOutChannel7.Text = "Channel 7 control :"
        '
        'L_DigOutChannel6
        '
        Me.L_DigOutChannel6.Location = New System.Drawing.Point(6, 101)
        Me.L_DigOutChannel6.Name = "L_DigOutChannel6"
        Me.L_DigOutChannel6.Size = New System.Drawing.Size(112, 16)
        Me.L_DigOutChannel6.TabIndex = 6
        Me.L_DigOutChannel6.Text = "Channel 6 control :"
        '
        'L_DigOutChannel5
        '
        Me.L_DigOutChannel5.Location = New System.Drawing.Point(146, 74)
        Me.L_DigOutChannel5.Name = "L_DigOutChannel5"
        Me.L_DigOutChannel5.Size = New System.Drawing.Size(108, 16)
        Me.L_DigOutChannel5.TabIndex = 5
        Me.L_DigOutChannel5.Text = "Channel 5 control :"
        '
        'L_DigOutChannel4
        '
        Me.L_DigOutChannel4.Location = New System.Drawing.Point(6, 74)
        Me.L_DigOutChannel4.Name = "L_DigOutChannel4"
        Me.L_DigOutChannel4.Size = New System.Drawing.Size(112, 16)
        Me.L_DigOutChannel4.TabIndex = 4
        Me.L_DigOutChannel4.Text = "Channel 4 control :"
        '
        'L_DigOutChannel3
        '
        Me.L_DigOutChannel3.Location = New System.Drawing.Point(146, 47)
        Me.L_DigOutChannel3.Name = "L_DigOutChannel3"
        Me.L_DigOutChannel3.Size = New System.Drawing.Size(108, 16)
        Me.L_DigOutChannel3.TabIndex = 3
        Me.L_DigOutChannel3.Text = "Channel 3 control :"
        '
        'L_DigOutChannel2
        '
        Me.L_DigOutChannel2.Location = New System.Drawing.Point(6, 47)
        Me.L_DigOutChannel2.Name = "L_DigOutChannel2"
        Me.L_DigOutChannel2.Size = New System.Drawing.Size(104, 16)
        Me.L_DigOutChannel2.TabIndex = 2
        Me.L_DigOutChannel2.Text = "Channel 2 control :"
        '
        'L_DigOutChannel1
        '
        Me.L_DigOutChannel1.Location = New System.Drawing.Point(146, 20)
        Me.L_DigOutChannel1.Name = "L_DigOutChannel1"
        Me.L_DigOutChannel1.Size = New System.Drawing.Size(108, 16)
        Me.L_DigOutChannel1.TabIndex = 1
        Me.L_DigOutChannel1.Text = "Channel 1 control :"
        '
        'L_DigOutChannel0
        '
        Me.L_DigOutChannel0.Location = New System.Drawing.Point(6, 20)
        Me.L_DigOutChannel0.Name = "L_DigOutChannel0"
        Me.L_DigOutChannel0.Size = New System.Drawing.Size(104, 16)
        Me.L_DigOutChannel0.TabIndex = 0
        Me.L_DigOutChannel0.Text = "Channel 0 control :"
        '
        'label22
        '
        Me.label22.Location = New System.Drawing.Point(412, 148)
        Me.label22.Name = "label22"
        Me.label22.Size = New System.Drawing.Size(16, 16)
        Me.label22.TabIndex = 35
        Me.label22.Text = "."
        '
        'label21
        '
        Me.label21.Location = New System.Drawing.Point(348, 148)
        Me.label21.Name = "label21"
        Me.label21.Size = New System.Drawing.Size(16, 16)
        Me.label21.TabIndex = 34
        Me.label21.Text = "."
        '
        'label20
        '
        Me.label20.Location = New System.Drawing.Point(284, 148)
        Me.label20.Name = "label20"
        Me.label20.Size = New System.Drawing.Size(16, 16)
        Me.label20.TabIndex = 33
        Me.label20.Text = "."
        '
        'TB_IPAddress_3
        '
        Me.TB_IPAddress_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_3.Location = New System.Drawing.Point(428, 140)
        Me.TB_IPAddress_3.MaxLength = 3
        Me.TB_IPAddress_3.Name = "TB_IPAddress_3"
        Me.TB_IPAddress_3.Size = New System.Drawing.Size(40, 20)
        Me.TB_IPAddress_3.TabIndex = 32
        '
        'TB_IPAddress_2
        '
        Me.TB_IPAddress_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_2.Location = New System.Drawing.Point(364, 140)
        Me.TB_IPAddress_2.MaxLength = 3
        Me.TB_IPAddress_2.Name = "TB_IPAddress_2"
        Me.TB_IPAddress_2.Size = New System.Drawing.Size(40, 20)
        Me.TB_IPAddress_2.TabIndex = 31
        '
        'TB_IPAddress_1
        '
        Me.TB_IPAddress_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_1.Location = New System.Drawing.Point(300, 140)
        Me.TB_IPAddress_1.MaxLength = 3
        Me.TB_IPAddress_1.Name = "TB_IPAddress_1"
        Me.TB_IPAddress_1.Size = New System.Drawing.Size(40, 20)
        Me.TB_IPAddress_1.TabIndex = 30
        '
        'TB_IPAddress_0
        '
        Me.TB_IPAddress_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TB_IPAddress_0.Location = New System.Drawing.Point(236, 140)
        Me.TB_IPAddress_0.MaxLength = 3
        Me.TB_IPAddress_0.Name = "TB_IPAddress_0"
        Me.TB_IPAddress_0.Size = New System.Drawing.Size(40, 20)
        Me.TB_IPAddress_0.TabIndex = 29
        '
        'label19
        '
        Me.label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.label19.Location = New System.Drawing.Point(26, 144)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(202, 16)
        Me.label19.TabIndex = 28
        Me.label19.Text = "IP address of the MSX-E170x module :"
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.label2)
        Me.groupBox3.Location = New System.Drawing.Point(12, 78)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Size = New System.Drawing.Size(840, 56)
        Me.groupBox3.TabIndex = 26
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Help"
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(8, 16)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(824, 32)
        Me.label2.TabIndex = 0
        Me.label2.Text = "You must first enter the IP address of the MSX-E170x module, then select the conf" & _
            "iguration of each port and click on button ""Initialise digital io ports and star" & _
            "t reading"""
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.label1)
        Me.groupBox2.Location = New System.Drawing.Point(12, 12)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(840, 64)
        Me.groupBox2.TabIndex = 25
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Description"
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(8, 16)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(824, 40)
        Me.label1.TabIndex = 0
        Me.label1.Text = "This sample initialise digital io ports (2 channels), reads and write digital io " & _
            "channels on a MSX-E170x module."
        '
        'StartSample
        '
        Me.StartSample.Location = New System.Drawing.Point(478, 140)
        Me.StartSample.Name = "StartSample"
        Me.StartSample.Size = New System.Drawing.Size(221, 24)
        Me.StartSample.TabIndex = 24
        Me.StartSample.Text = "Initialise digital io ports and start reading"
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.CB_Port7)
        Me.groupBox1.Controls.Add(Me.Label10)
        Me.groupBox1.Controls.Add(Me.CB_Port6)
        Me.groupBox1.Controls.Add(Me.Label9)
        Me.groupBox1.Controls.Add(Me.CB_Port5)
        Me.groupBox1.Controls.Add(Me.Label8)
        Me.groupBox1.Controls.Add(Me.CB_Port4)
        Me.groupBox1.Controls.Add(Me.Label7)
        Me.groupBox1.Controls.Add(Me.CB_Port3)
        Me.groupBox1.Controls.Add(Me.Label6)
        Me.groupBox1.Controls.Add(Me.CB_Port2)
        Me.groupBox1.Controls.Add(Me.Label5)
        Me.groupBox1.Controls.Add(Me.CB_Port1)
        Me.groupBox1.Controls.Add(Me.Label4)
        Me.groupBox1.Controls.Add(Me.CB_Port0)
        Me.groupBox1.Controls.Add(Me.Label3)
        Me.groupBox1.Location = New System.Drawing.Point(12, 172)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(216, 240)
        Me.groupBox1.TabIndex = 23
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Port configuration"
        '
        'CB_Port7
        '
        Me.CB_Port7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Port7.FormattingEnabled = True
        Me.CB_Port7.Items.AddRange(New Object() {"Input", "Output"})
        Me.CB_Port7.Location = New System.Drawing.Point(84, 209)
        Me.CB_Port7.Name = "CB_Port7"
        Me.CB_Port7.Size = New System.Drawing.Size(76, 21)
        Me.CB_Port7.TabIndex = 30
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label10.Location = New System.Drawing.Point(40, 212)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 13)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Port 7:"
        '
        'CB_Port6
        '
        Me.CB_Port6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Port6.FormattingEnabled = True
        Me.CB_Port6.Items.AddRange(New Object() {"Input", "Output"})
        Me.CB_Port6.Location = New System.Drawing.Point(84, 182)
        Me.CB_Port6.Name = "CB_Port6"
        Me.CB_Port6.Size = New System.Drawing.Size(76, 21)
        Me.CB_Port6.TabIndex = 30
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label9.Location = New System.Drawing.Point(40, 185)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 13)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "Port 6:"
        '
        'CB_Port5
        '
        Me.CB_Port5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Port5.FormattingEnabled = True
        Me.CB_Port5.Items.AddRange(New Object() {"Input", "Output"})
        Me.CB_Port5.Location = New System.Drawing.Point(84, 155)
        Me.CB_Port5.Name = "CB_Port5"
        Me.CB_Port5.Size = New System.Drawing.Size(76, 21)
        Me.CB_Port5.TabIndex = 30
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label8.Location = New System.Drawing.Point(40, 158)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 13)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "Port 5:"
        '
        'CB_Port4
        '
        Me.CB_Port4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Port4.FormattingEnabled = True
        Me.CB_Port4.Items.AddRange(New Object() {"Input", "Output"})
        Me.CB_Port4.Location = New System.Drawing.Point(84, 128)
        Me.CB_Port4.Name = "CB_Port4"
        Me.CB_Port4.Size = New System.Drawing.Size(76, 21)
        Me.CB_Port4.TabIndex = 30
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label7.Location = New System.Drawing.Point(40, 131)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 13)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "Port 4:"
        '
        'CB_Port3
        '
        Me.CB_Port3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Port3.FormattingEnabled = True
        Me.CB_Port3.Items.AddRange(New Object() {"Input", "Output"})
        Me.CB_Port3.Location = New System.Drawing.Point(84, 101)
        Me.CB_Port3.Name = "CB_Port3"
        Me.CB_Port3.Size = New System.Drawing.Size(76, 21)
        Me.CB_Port3.TabIndex = 30
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(40, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Port 3:"
        '
        'CB_Port2
        '
        Me.CB_Port2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Port2.FormattingEnabled = True
        Me.CB_Port2.Items.AddRange(New Object() {"Input", "Output"})
        Me.CB_Port2.Location = New System.Drawing.Point(84, 74)
        Me.CB_Port2.Name = "CB_Port2"
        Me.CB_Port2.Size = New System.Drawing.Size(76, 21)
        Me.CB_Port2.TabIndex = 30
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(40, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Port 2:"
        '
        'CB_Port1
        '
        Me.CB_Port1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Port1.FormattingEnabled = True
        Me.CB_Port1.Items.AddRange(New Object() {"Input", "Output"})
        Me.CB_Port1.Location = New System.Drawing.Point(84, 47)
        Me.CB_Port1.Name = "CB_Port1"
        Me.CB_Port1.Size = New System.Drawing.Size(76, 21)
        Me.CB_Port1.TabIndex = 30
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(40, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Port 1:"
        '
        'CB_Port0
        '
        Me.CB_Port0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Port0.FormattingEnabled = True
        Me.CB_Port0.Items.AddRange(New Object() {"Input", "Output"})
        Me.CB_Port0.Location = New System.Drawing.Point(84, 20)
        Me.CB_Port0.Name = "CB_Port0"
        Me.CB_Port0.Size = New System.Drawing.Size(76, 21)
        Me.CB_Port0.TabIndex = 30
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(40, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Port 0:"
        '
        'L_ChannelStatus0
        '
        Me.L_ChannelStatus0.ForeColor = System.Drawing.Color.Red
        Me.L_ChannelStatus0.Location = New System.Drawing.Point(15, 20)
        Me.L_ChannelStatus0.Name = "L_ChannelStatus0"
        Me.L_ChannelStatus0.Size = New System.Drawing.Size(136, 16)
        Me.L_ChannelStatus0.TabIndex = 0
        Me.L_ChannelStatus0.Text = "Channel 0 status : Off"
        '
        'L_ChannelStatus1
        '
        Me.L_ChannelStatus1.ForeColor = System.Drawing.Color.Red
        Me.L_ChannelStatus1.Location = New System.Drawing.Point(155, 20)
        Me.L_ChannelStatus1.Name = "L_ChannelStatus1"
        Me.L_ChannelStatus1.Size = New System.Drawing.Size(136, 16)
        Me.L_ChannelStatus1.TabIndex = 1
        Me.L_ChannelStatus1.Text = "Channel 1 status : Off"
        '
        'L_ChannelStatus2
        '
        Me.L_ChannelStatus2.ForeColor = System.Drawing.Color.Red
        Me.L_ChannelStatus2.Location = New System.Drawing.Point(15, 47)
        Me.L_ChannelStatus2.Name = "L_ChannelStatus2"
        Me.L_ChannelStatus2.Size = New System.Drawing.Size(136, 16)
        Me.L_ChannelStatus2.TabIndex = 2
        Me.L_ChannelStatus2.Text = "Channel 2 status : Off"
        '
        'L_ChannelStatus3
        '
        Me.L_ChannelStatus3.ForeColor = System.Drawing.Color.Red
        Me.L_ChannelStatus3.Location = New System.Drawing.Point(155, 47)
        Me.L_ChannelStatus3.Name = "L_ChannelStatus3"
        Me.L_ChannelStatus3.Size = New System.Drawing.Size(136, 16)
        Me.L_ChannelStatus3.TabIndex = 3
        Me.L_ChannelStatus3.Text = "Channel 3 status : Off"
        '
        'L_ChannelStatus4
        '
        Me.L_ChannelStatus4.ForeColor = System.Drawing.Color.Red
        Me.L_ChannelStatus4.Location = New System.Drawing.Point(15, 74)
        Me.L_ChannelStatus4.Name = "L_ChannelStatus4"
        Me.L_ChannelStatus4.Size = New System.Drawing.Size(136, 16)
        Me.L_ChannelStatus4.TabIndex = 4
        Me.L_ChannelStatus4.Text = "Channel 4 status : Off"
        '
        'L_ChannelStatus5
        '
        Me.L_ChannelStatus5.ForeColor = System.Drawing.Color.Red
        Me.L_ChannelStatus5.Location = New System.Drawing.Point(155, 74)
        Me.L_ChannelStatus5.Name = "L_ChannelStatus5"
        Me.L_ChannelStatus5.Size = New System.Drawing.Size(136, 16)
        Me.L_ChannelStatus5.TabIndex = 5
        Me.L_ChannelStatus5.Text = "Channel 5 status : Off"
        '
        'L_ChannelStatus6
        '
        Me.L_ChannelStatus6.ForeColor = System.Drawing.Color.Red
        Me.L_ChannelStatus6.Location = New System.Drawing.Point(15, 101)
        Me.L_ChannelStatus6.Name = "L_ChannelStatus6"
        Me.L_ChannelStatus6.Size = New System.Drawing.Size(136, 16)
        Me.L_ChannelStatus6.TabIndex = 6
        Me.L_ChannelStatus6.Text = "Channel 6 status : Off"
        '
        'L_ChannelStatus7
        '
        Me.L_ChannelStatus7.ForeColor = System.Drawing.Color.Red
        Me.L_ChannelStatus7.Location = New System.Drawing.Point(155, 101)
        Me.L_ChannelStatus7.Name = "L_ChannelStatus7"
        Me.L_ChannelStatus7.Size = New System.Drawing.Size(136, 16)
        Me.L_ChannelStatus7.TabIndex = 7
        Me.L_ChannelStatus7.Text = "Channel 7 status : Off"
        '
        'L_ChannelStatus8
        '
        Me.L_ChannelStatus8.ForeColor = System.Drawing.Color.Red
        Me.L_ChannelStatus8.Location = New System.Drawing.Point(15, 128)
        Me.L_ChannelStatus8.Name = "L_ChannelStatus8"
        Me.L_ChannelStatus8.Size = New System.Drawing.Size(136, 16)
        Me.L_ChannelStatus8.TabIndex = 8
        Me.L_ChannelStatus8.Text = "Channel 8 status : Off"
        '
        'L_ChannelStatus9
        '
        Me.L_ChannelStatus9.ForeColor = System.Drawing.Color.Red
        Me.L_ChannelStatus9.Location = New System.Drawing.Point(155, 128)
        Me.L_ChannelStatus9.Name = "L_ChannelStatus9"
        Me.L_ChannelStatus9.Size = New System.Drawing.Size(136, 16)
        Me.L_ChannelStatus9.TabIndex = 9
        Me.L_ChannelStatus9.Text = "Channel 9 status : Off"
        '
        'L_ChannelStatus10
        '
        Me.L_ChannelStatus10.ForeColor = System.Drawing.Color.Red
        Me.L_ChannelStatus10.Location = New System.Drawing.Point(15, 155)
        Me.L_ChannelStatus10.Name = "L_ChannelStatus10"
        Me.L_ChannelStatus10.Size = New System.Drawing.Size(136, 16)
        Me.L_ChannelStatus10.TabIndex = 10
        Me.L_ChannelStatus10.Text = "Channel 10 status : Off"
        '
        'L_ChannelStatus11
        '
        Me.L_ChannelStatus11.ForeColor = System.Drawing.Color.Red
        Me.L_ChannelStatus11.Location = New System.Drawing.Point(155, 155)
        Me.L_ChannelStatus11.Name = "L_ChannelStatus11"
        Me.L_ChannelStatus11.Size = New System.Drawing.Size(136, 16)
        Me.L_ChannelStatus11.TabIndex = 11
        Me.L_ChannelStatus11.Text = "Channel 11 status : Off"
        '
        'L_ChannelStatus12
        '
        Me.L_ChannelStatus12.ForeColor = System.Drawing.Color.Red
        Me.L_ChannelStatus12.Location = New System.Drawing.Point(15, 182)
        Me.L_ChannelStatus12.Name = "L_ChannelStatus12"
        Me.L_ChannelStatus12.Size = New System.Drawing.Size(136, 16)
        Me.L_ChannelStatus12.TabIndex = 12
        Me.L_ChannelStatus12.Text = "Channel 12 status : Off"
        '
        'L_ChannelStatus13
        '
        Me.L_ChannelStatus13.ForeColor = System.Drawing.Color.Red
        Me.L_ChannelStatus13.Location = New System.Drawing.Point(155, 182)
        Me.L_ChannelStatus13.Name = "L_ChannelStatus13"
        Me.L_ChannelStatus13.Size = New System.Drawing.Size(136, 16)
        Me.L_ChannelStatus13.TabIndex = 13
        Me.L_ChannelStatus13.Text = "Channel 13 status : Off"
        '
        'L_ChannelStatus14
        '
        Me.L_ChannelStatus14.ForeColor = System.Drawing.Color.Red
        Me.L_ChannelStatus14.Location = New System.Drawing.Point(15, 209)
        Me.L_ChannelStatus14.Name = "L_ChannelStatus14"
        Me.L_ChannelStatus14.Size = New System.Drawing.Size(136, 16)
        Me.L_ChannelStatus14.TabIndex = 14
        Me.L_ChannelStatus14.Text = "Channel 14 status : Off"
        '
        'L_ChannelStatus15
        '
        Me.L_ChannelStatus15.ForeColor = System.Drawing.Color.Red
        Me.L_ChannelStatus15.Location = New System.Drawing.Point(155, 209)
        Me.L_ChannelStatus15.Name = "L_ChannelStatus15"
        Me.L_ChannelStatus15.Size = New System.Drawing.Size(136, 16)
        Me.L_ChannelStatus15.TabIndex = 15
        Me.L_ChannelStatus15.Text = "Channel 15 status : Off"
        '
        'groupBox4
        '
        Me.groupBox4.Controls.Add(Me.L_ChannelStatus15)
        Me.groupBox4.Controls.Add(Me.L_ChannelStatus14)
        Me.groupBox4.Controls.Add(Me.L_ChannelStatus13)
        Me.groupBox4.Controls.Add(Me.L_ChannelStatus12)
        Me.groupBox4.Controls.Add(Me.L_ChannelStatus11)
        Me.groupBox4.Controls.Add(Me.L_ChannelStatus10)
        Me.groupBox4.Controls.Add(Me.L_ChannelStatus9)
        Me.groupBox4.Controls.Add(Me.L_ChannelStatus8)
        Me.groupBox4.Controls.Add(Me.L_ChannelStatus7)
        Me.groupBox4.Controls.Add(Me.L_ChannelStatus6)
        Me.groupBox4.Controls.Add(Me.L_ChannelStatus5)
        Me.groupBox4.Controls.Add(Me.L_ChannelStatus4)
        Me.groupBox4.Controls.Add(Me.L_ChannelStatus3)
        Me.groupBox4.Controls.Add(Me.L_ChannelStatus2)
        Me.groupBox4.Controls.Add(Me.L_ChannelStatus1)
        Me.groupBox4.Controls.Add(Me.L_ChannelStatus0)
        Me.groupBox4.Enabled = False
        Me.groupBox4.Location = New System.Drawing.Point(236, 172)
        Me.groupBox4.Name = "groupBox4"
        Me.groupBox4.Size = New System.Drawing.Size(304, 240)
        Me.groupBox4.TabIndex = 27
        Me.groupBox4.TabStop = False
        Me.groupBox4.Text = "Digital io channels status"
        '
        'DigIOReadWrite
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(869, 427)
        Me.Controls.Add(Me.StopSample)
        Me.Controls.Add(Me.groupBox5)
        Me.Controls.Add(Me.label22)
        Me.Controls.Add(Me.label21)
        Me.Controls.Add(Me.label20)
        Me.Controls.Add(Me.TB_IPAddress_3)
        Me.Controls.Add(Me.TB_IPAddress_2)
        Me.Controls.Add(Me.TB_IPAddress_1)
        Me.Controls.Add(Me.TB_IPAddress_0)
        Me.Controls.Add(Me.label19)
        Me.Controls.Add(Me.groupBox4)
        Me.Controls.Add(Me.groupBox3)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.StartSample)
        Me.Controls.Add(Me.groupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DigIOReadWrite"
        Me.Text = "VB .NET DigitalIO Read Write"
        Me.groupBox5.ResumeLayout(False)
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.groupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
