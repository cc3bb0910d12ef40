Partial Class CounterIndex
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then If components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub 'Dispose

    Private components As System.ComponentModel.IContainer

    Friend WithEvents groupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents label11 As System.Windows.Forms.Label
    Friend WithEvents groupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents button3 As System.Windows.Forms.Button
    Friend WithEvents groupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents comboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents comboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents comboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents comboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents textBox1 As System.Windows.Forms.TextBox
    Friend WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents button2 As System.Windows.Forms.Button
    Friend WithEvents button18 As System.Windows.Forms.Button
    Friend WithEvents label22 As System.Windows.Forms.Label
    Friend WithEvents label21 As System.Windows.Forms.Label
    Friend WithEvents label20 As System.Windows.Forms.Label
    Friend WithEvents TB_IPAddress_3 As System.Windows.Forms.TextBox
    Friend WithEvents TB_IPAddress_2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_IPAddress_1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_IPAddress_0 As System.Windows.Forms.TextBox
    Friend WithEvents label19 As System.Windows.Forms.Label
    Friend WithEvents groupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents button1 As System.Windows.Forms.Button
    Friend WithEvents DisplayTimer As System.Windows.Forms.Timer
    Private WithEvents comboBox7 As System.Windows.Forms.ComboBox
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents comboBox6 As System.Windows.Forms.ComboBox
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents comboBox9 As System.Windows.Forms.ComboBox
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents button5 As System.Windows.Forms.Button
    Private WithEvents button4 As System.Windows.Forms.Button
    Friend WithEvents timer1 As System.Windows.Forms.Timer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CounterIndex))
        Me.groupBox6 = New System.Windows.Forms.GroupBox()
        Me.label11 = New System.Windows.Forms.Label()
        Me.groupBox5 = New System.Windows.Forms.GroupBox()
        Me.comboBox7 = New System.Windows.Forms.ComboBox()
        Me.label8 = New System.Windows.Forms.Label()
        Me.comboBox6 = New System.Windows.Forms.ComboBox()
        Me.label9 = New System.Windows.Forms.Label()
        Me.comboBox9 = New System.Windows.Forms.ComboBox()
        Me.label10 = New System.Windows.Forms.Label()
        Me.button3 = New System.Windows.Forms.Button()
        Me.groupBox4 = New System.Windows.Forms.GroupBox()
        Me.comboBox5 = New System.Windows.Forms.ComboBox()
        Me.comboBox1 = New System.Windows.Forms.ComboBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.comboBox3 = New System.Windows.Forms.ComboBox()
        Me.label6 = New System.Windows.Forms.Label()
        Me.comboBox2 = New System.Windows.Forms.ComboBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.textBox1 = New System.Windows.Forms.TextBox()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.button2 = New System.Windows.Forms.Button()
        Me.button18 = New System.Windows.Forms.Button()
        Me.label22 = New System.Windows.Forms.Label()
        Me.label21 = New System.Windows.Forms.Label()
        Me.label20 = New System.Windows.Forms.Label()
        Me.TB_IPAddress_3 = New System.Windows.Forms.TextBox()
        Me.TB_IPAddress_2 = New System.Windows.Forms.TextBox()
        Me.TB_IPAddress_1 = New System.Windows.Forms.TextBox()
        Me.TB_IPAddress_0 = New System.Windows.Forms.TextBox()
        Me.label19 = New System.Windows.Forms.Label()
        Me.groupBox3 = New System.Windows.Forms.GroupBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.button1 = New System.Windows.Forms.Button()
        Me.DisplayTimer = New System.Windows.Forms.Timer(Me.components)
        Me.timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.button5 = New System.Windows.Forms.Button()
        Me.button4 = New System.Windows.Forms.Button()
        Me.groupBox6.SuspendLayout()
        Me.groupBox5.SuspendLayout()
        Me.groupBox4.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'groupBox6
        '
        Me.groupBox6.Controls.Add(Me.label11)
        Me.groupBox6.Location = New System.Drawing.Point(8, 464)
        Me.groupBox6.Name = "groupBox6"
        Me.groupBox6.Size = New System.Drawing.Size(808, 48)
        Me.groupBox6.TabIndex = 60
        Me.groupBox6.TabStop = False
        Me.groupBox6.Text = "Index logic information"
        '
        'label11
        '
        Me.label11.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label11.ForeColor = System.Drawing.Color.Black
        Me.label11.Location = New System.Drawing.Point(8, 16)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(792, 24)
        Me.label11.TabIndex = 0
        Me.label11.Text = "Index occured."
        Me.label11.Visible = False
        '
        'groupBox5
        '
        Me.groupBox5.Controls.Add(Me.comboBox7)
        Me.groupBox5.Controls.Add(Me.label8)
        Me.groupBox5.Controls.Add(Me.comboBox6)
        Me.groupBox5.Controls.Add(Me.label9)
        Me.groupBox5.Controls.Add(Me.comboBox9)
        Me.groupBox5.Controls.Add(Me.label10)
        Me.groupBox5.Enabled = False
        Me.groupBox5.Location = New System.Drawing.Point(8, 320)
        Me.groupBox5.Name = "groupBox5"
        Me.groupBox5.Size = New System.Drawing.Size(456, 96)
        Me.groupBox5.TabIndex = 57
        Me.groupBox5.TabStop = False
        Me.groupBox5.Text = "Compare logic initialiation"
        '
        'comboBox7
        '
        Me.comboBox7.Items.AddRange(New Object() {"do not use auto mode (action is done continuously)", "use auto mode (action is done only once)"})
        Me.comboBox7.Location = New System.Drawing.Point(192, 64)
        Me.comboBox7.Name = "comboBox7"
        Me.comboBox7.Size = New System.Drawing.Size(251, 21)
        Me.comboBox7.TabIndex = 42
        Me.comboBox7.Text = "Select the index auto mode"
        '
        'label8
        '
        Me.label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.label8.Location = New System.Drawing.Point(7, 68)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(169, 18)
        Me.label8.TabIndex = 41
        Me.label8.Text = "Selected index auto mode :"
        '
        'comboBox6
        '
        Me.comboBox6.Items.AddRange(New Object() {"do not use the D pin as reference", "use the D pin as reference"})
        Me.comboBox6.Location = New System.Drawing.Point(192, 16)
        Me.comboBox6.Name = "comboBox6"
        Me.comboBox6.Size = New System.Drawing.Size(251, 21)
        Me.comboBox6.TabIndex = 40
        Me.comboBox6.Text = "Select the index reference action"
        '
        'label9
        '
        Me.label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.label9.Location = New System.Drawing.Point(7, 20)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(169, 18)
        Me.label9.TabIndex = 39
        Me.label9.Text = "Selected index reference action :"
        '
        'comboBox9
        '
        Me.comboBox9.Items.AddRange(New Object() {"low edge latch and clear counter", "high edge latch and clear counter", "low edge latch counter", "high edge latch counter"})
        Me.comboBox9.Location = New System.Drawing.Point(192, 40)
        Me.comboBox9.Name = "comboBox9"
        Me.comboBox9.Size = New System.Drawing.Size(251, 21)
        Me.comboBox9.TabIndex = 38
        Me.comboBox9.Text = "Select the index operation"
        '
        'label10
        '
        Me.label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.label10.Location = New System.Drawing.Point(7, 44)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(169, 18)
        Me.label10.TabIndex = 37
        Me.label10.Text = "Selected index operation :"
        '
        'button3
        '
        Me.button3.Enabled = False
        Me.button3.Location = New System.Drawing.Point(480, 266)
        Me.button3.Name = "button3"
        Me.button3.Size = New System.Drawing.Size(328, 24)
        Me.button3.TabIndex = 56
        Me.button3.Text = "Clear counter"
        '
        'groupBox4
        '
        Me.groupBox4.Controls.Add(Me.comboBox5)
        Me.groupBox4.Controls.Add(Me.comboBox1)
        Me.groupBox4.Controls.Add(Me.label4)
        Me.groupBox4.Controls.Add(Me.comboBox3)
        Me.groupBox4.Controls.Add(Me.label6)
        Me.groupBox4.Controls.Add(Me.comboBox2)
        Me.groupBox4.Controls.Add(Me.label5)
        Me.groupBox4.Location = New System.Drawing.Point(8, 200)
        Me.groupBox4.Name = "groupBox4"
        Me.groupBox4.Size = New System.Drawing.Size(456, 120)
        Me.groupBox4.TabIndex = 55
        Me.groupBox4.TabStop = False
        Me.groupBox4.Text = "Counter initialiation"
        '
        'comboBox5
        '
        Me.comboBox5.Items.AddRange(New Object() {"MSXE170X_COUNTER_INCREMENT", "MSXE170X_COUNTER_DECREMENT"})
        Me.comboBox5.Location = New System.Drawing.Point(440, 69)
        Me.comboBox5.Name = "comboBox5"
        Me.comboBox5.Size = New System.Drawing.Size(251, 21)
        Me.comboBox5.TabIndex = 34
        Me.comboBox5.Text = "Select the counter option"
        Me.comboBox5.Visible = False
        '
        'comboBox1
        '
        Me.comboBox1.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.comboBox1.Location = New System.Drawing.Point(192, 21)
        Me.comboBox1.Name = "comboBox1"
        Me.comboBox1.Size = New System.Drawing.Size(251, 21)
        Me.comboBox1.TabIndex = 27
        Me.comboBox1.Text = "Select the counter you want to use"
        '
        'label4
        '
        Me.label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.label4.Location = New System.Drawing.Point(16, 24)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(160, 16)
        Me.label4.TabIndex = 26
        Me.label4.Text = "Selected counter index :"
        '
        'comboBox3
        '
        Me.comboBox3.Items.AddRange(New Object() {"MSXE170X_COUNTER_HYSTERESIS_OFF", "MSXE170X_COUNTER_HYSTERESIS_ON"})
        Me.comboBox3.Location = New System.Drawing.Point(192, 69)
        Me.comboBox3.Name = "comboBox3"
        Me.comboBox3.Size = New System.Drawing.Size(251, 21)
        Me.comboBox3.TabIndex = 31
        Me.comboBox3.Text = "Select the counter option"
        '
        'label6
        '
        Me.label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.label6.Location = New System.Drawing.Point(16, 72)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(160, 16)
        Me.label6.TabIndex = 30
        Me.label6.Text = "Selected counter option :"
        '
        'comboBox2
        '
        Me.comboBox2.Items.AddRange(New Object() {"MSXE170X_COUNTER_DIRECT_MODE", "MSXE170X_COUNTER_SIMPLE_MODE", "MSXE170X_COUNTER_DOUBLE_MODE", "MSXE170X_COUNTER_QUADRUPLE_MODE"})
        Me.comboBox2.Location = New System.Drawing.Point(192, 45)
        Me.comboBox2.Name = "comboBox2"
        Me.comboBox2.Size = New System.Drawing.Size(251, 21)
        Me.comboBox2.TabIndex = 29
        Me.comboBox2.Text = "Select the counter mode"
        '
        'label5
        '
        Me.label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.label5.Location = New System.Drawing.Point(16, 48)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(160, 16)
        Me.label5.TabIndex = 28
        Me.label5.Text = "Selected counter mode :"
        '
        'textBox1
        '
        Me.textBox1.Enabled = False
        Me.textBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.textBox1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.textBox1.Location = New System.Drawing.Point(480, 240)
        Me.textBox1.MaxLength = 10
        Me.textBox1.Name = "textBox1"
        Me.textBox1.Size = New System.Drawing.Size(72, 20)
        Me.textBox1.TabIndex = 54
        Me.textBox1.Text = "0"
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.label3)
        Me.groupBox1.Location = New System.Drawing.Point(8, 416)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(808, 48)
        Me.groupBox1.TabIndex = 53
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Counter information"
        '
        'label3
        '
        Me.label3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.ForeColor = System.Drawing.Color.Black
        Me.label3.Location = New System.Drawing.Point(8, 16)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(792, 24)
        Me.label3.TabIndex = 0
        Me.label3.Text = "Counter value: 0."
        Me.label3.Visible = False
        '
        'button2
        '
        Me.button2.Enabled = False
        Me.button2.Location = New System.Drawing.Point(480, 296)
        Me.button2.Name = "button2"
        Me.button2.Size = New System.Drawing.Size(328, 24)
        Me.button2.TabIndex = 52
        Me.button2.Text = "Stop and release the counter"
        '
        'button18
        '
        Me.button18.Enabled = False
        Me.button18.Location = New System.Drawing.Point(560, 237)
        Me.button18.Name = "button18"
        Me.button18.Size = New System.Drawing.Size(248, 24)
        Me.button18.TabIndex = 51
        Me.button18.Text = "Write counter value"
        '
        'label22
        '
        Me.label22.Location = New System.Drawing.Point(400, 184)
        Me.label22.Name = "label22"
        Me.label22.Size = New System.Drawing.Size(16, 16)
        Me.label22.TabIndex = 50
        Me.label22.Text = "."
        '
        'label21
        '
        Me.label21.Location = New System.Drawing.Point(336, 184)
        Me.label21.Name = "label21"
        Me.label21.Size = New System.Drawing.Size(16, 16)
        Me.label21.TabIndex = 49
        Me.label21.Text = "."
        '
        'label20
        '
        Me.label20.Location = New System.Drawing.Point(272, 184)
        Me.label20.Name = "label20"
        Me.label20.Size = New System.Drawing.Size(16, 16)
        Me.label20.TabIndex = 48
        Me.label20.Text = "."
        '
        'TB_IPAddress_3
        '
        Me.TB_IPAddress_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_3.Location = New System.Drawing.Point(416, 176)
        Me.TB_IPAddress_3.MaxLength = 3
        Me.TB_IPAddress_3.Name = "TB_IPAddress_3"
        Me.TB_IPAddress_3.Size = New System.Drawing.Size(40, 20)
        Me.TB_IPAddress_3.TabIndex = 47
        '
        'TB_IPAddress_2
        '
        Me.TB_IPAddress_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_2.Location = New System.Drawing.Point(352, 176)
        Me.TB_IPAddress_2.MaxLength = 3
        Me.TB_IPAddress_2.Name = "TB_IPAddress_2"
        Me.TB_IPAddress_2.Size = New System.Drawing.Size(40, 20)
        Me.TB_IPAddress_2.TabIndex = 46
        '
        'TB_IPAddress_1
        '
        Me.TB_IPAddress_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_1.Location = New System.Drawing.Point(288, 176)
        Me.TB_IPAddress_1.MaxLength = 3
        Me.TB_IPAddress_1.Name = "TB_IPAddress_1"
        Me.TB_IPAddress_1.Size = New System.Drawing.Size(40, 20)
        Me.TB_IPAddress_1.TabIndex = 45
        '
        'TB_IPAddress_0
        '
        Me.TB_IPAddress_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TB_IPAddress_0.Location = New System.Drawing.Point(224, 176)
        Me.TB_IPAddress_0.MaxLength = 3
        Me.TB_IPAddress_0.Name = "TB_IPAddress_0"
        Me.TB_IPAddress_0.Size = New System.Drawing.Size(40, 20)
        Me.TB_IPAddress_0.TabIndex = 44
        '
        'label19
        '
        Me.label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.label19.Location = New System.Drawing.Point(16, 176)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(202, 16)
        Me.label19.TabIndex = 43
        Me.label19.Text = "IP address of the MSX-E170x module :"
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.label2)
        Me.groupBox3.Location = New System.Drawing.Point(8, 64)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Size = New System.Drawing.Size(808, 104)
        Me.groupBox3.TabIndex = 42
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Help"
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(8, 16)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(792, 80)
        Me.label2.TabIndex = 0
        Me.label2.Text = resources.GetString("label2.Text")
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.label1)
        Me.groupBox2.Location = New System.Drawing.Point(8, 8)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(808, 48)
        Me.groupBox2.TabIndex = 41
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Description"
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(8, 16)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(792, 29)
        Me.label1.TabIndex = 0
        Me.label1.Text = resources.GetString("label1.Text")
        '
        'button1
        '
        Me.button1.Enabled = False
        Me.button1.Location = New System.Drawing.Point(480, 208)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(328, 24)
        Me.button1.TabIndex = 40
        Me.button1.Text = "Initialise and start the counter"
        '
        'DisplayTimer
        '
        Me.DisplayTimer.Interval = 1
        '
        'timer1
        '
        Me.timer1.Interval = 250
        '
        'button5
        '
        Me.button5.Enabled = False
        Me.button5.Location = New System.Drawing.Point(480, 362)
        Me.button5.Name = "button5"
        Me.button5.Size = New System.Drawing.Size(328, 24)
        Me.button5.TabIndex = 62
        Me.button5.Text = "Stop and release the index"
        '
        'button4
        '
        Me.button4.Enabled = False
        Me.button4.Location = New System.Drawing.Point(480, 332)
        Me.button4.Name = "button4"
        Me.button4.Size = New System.Drawing.Size(328, 24)
        Me.button4.TabIndex = 61
        Me.button4.Text = "Initialise and start the index"
        '
        'CounterIndex
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(824, 517)
        Me.Controls.Add(Me.button5)
        Me.Controls.Add(Me.button4)
        Me.Controls.Add(Me.groupBox6)
        Me.Controls.Add(Me.groupBox5)
        Me.Controls.Add(Me.button3)
        Me.Controls.Add(Me.groupBox4)
        Me.Controls.Add(Me.textBox1)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.button2)
        Me.Controls.Add(Me.button18)
        Me.Controls.Add(Me.label22)
        Me.Controls.Add(Me.label21)
        Me.Controls.Add(Me.label20)
        Me.Controls.Add(Me.TB_IPAddress_3)
        Me.Controls.Add(Me.TB_IPAddress_2)
        Me.Controls.Add(Me.TB_IPAddress_1)
        Me.Controls.Add(Me.TB_IPAddress_0)
        Me.Controls.Add(Me.label19)
        Me.Controls.Add(Me.groupBox3)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CounterIndex"
        Me.Text = "VB .NET CounterIndex"
        Me.groupBox6.ResumeLayout(False)
        Me.groupBox5.ResumeLayout(False)
        Me.groupBox4.ResumeLayout(False)
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
