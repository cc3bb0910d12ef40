<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReferenceVoltageActivation
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReferenceVoltageActivation))
        Me.label22 = New System.Windows.Forms.Label
        Me.label21 = New System.Windows.Forms.Label
        Me.label20 = New System.Windows.Forms.Label
        Me.TB_IPAddress_3 = New System.Windows.Forms.TextBox
        Me.TB_IPAddress_2 = New System.Windows.Forms.TextBox
        Me.TB_IPAddress_1 = New System.Windows.Forms.TextBox
        Me.TB_IPAddress_0 = New System.Windows.Forms.TextBox
        Me.label19 = New System.Windows.Forms.Label
        Me.button2 = New System.Windows.Forms.Button
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.label3 = New System.Windows.Forms.Label
        Me.groupBox4 = New System.Windows.Forms.GroupBox
        Me.comboBox1 = New System.Windows.Forms.ComboBox
        Me.label4 = New System.Windows.Forms.Label
        Me.groupBox3 = New System.Windows.Forms.GroupBox
        Me.label2 = New System.Windows.Forms.Label
        Me.groupBox2 = New System.Windows.Forms.GroupBox
        Me.label1 = New System.Windows.Forms.Label
        Me.button1 = New System.Windows.Forms.Button
        Me.groupBox1.SuspendLayout()
        Me.groupBox4.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'label22
        '
        Me.label22.Location = New System.Drawing.Point(404, 160)
        Me.label22.Name = "label22"
        Me.label22.Size = New System.Drawing.Size(16, 16)
        Me.label22.TabIndex = 64
        Me.label22.Text = "."
        '
        'label21
        '
        Me.label21.Location = New System.Drawing.Point(340, 160)
        Me.label21.Name = "label21"
        Me.label21.Size = New System.Drawing.Size(16, 16)
        Me.label21.TabIndex = 63
        Me.label21.Text = "."
        '
        'label20
        '
        Me.label20.Location = New System.Drawing.Point(276, 160)
        Me.label20.Name = "label20"
        Me.label20.Size = New System.Drawing.Size(16, 16)
        Me.label20.TabIndex = 62
        Me.label20.Text = "."
        '
        'TB_IPAddress_3
        '
        Me.TB_IPAddress_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_3.Location = New System.Drawing.Point(420, 152)
        Me.TB_IPAddress_3.MaxLength = 3
        Me.TB_IPAddress_3.Name = "TB_IPAddress_3"
        Me.TB_IPAddress_3.Size = New System.Drawing.Size(40, 20)
        Me.TB_IPAddress_3.TabIndex = 61
        '
        'TB_IPAddress_2
        '
        Me.TB_IPAddress_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_2.Location = New System.Drawing.Point(356, 152)
        Me.TB_IPAddress_2.MaxLength = 3
        Me.TB_IPAddress_2.Name = "TB_IPAddress_2"
        Me.TB_IPAddress_2.Size = New System.Drawing.Size(40, 20)
        Me.TB_IPAddress_2.TabIndex = 60
        '
        'TB_IPAddress_1
        '
        Me.TB_IPAddress_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_1.Location = New System.Drawing.Point(292, 152)
        Me.TB_IPAddress_1.MaxLength = 3
        Me.TB_IPAddress_1.Name = "TB_IPAddress_1"
        Me.TB_IPAddress_1.Size = New System.Drawing.Size(40, 20)
        Me.TB_IPAddress_1.TabIndex = 59
        '
        'TB_IPAddress_0
        '
        Me.TB_IPAddress_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TB_IPAddress_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TB_IPAddress_0.Location = New System.Drawing.Point(228, 152)
        Me.TB_IPAddress_0.MaxLength = 3
        Me.TB_IPAddress_0.Name = "TB_IPAddress_0"
        Me.TB_IPAddress_0.Size = New System.Drawing.Size(40, 20)
        Me.TB_IPAddress_0.TabIndex = 58
        '
        'label19
        '
        Me.label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.label19.Location = New System.Drawing.Point(20, 152)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(202, 16)
        Me.label19.TabIndex = 57
        Me.label19.Text = "IP address of the MSX-E170x module :"
        '
        'button2
        '
        Me.button2.Enabled = False
        Me.button2.Location = New System.Drawing.Point(516, 220)
        Me.button2.Name = "button2"
        Me.button2.Size = New System.Drawing.Size(176, 24)
        Me.button2.TabIndex = 70
        Me.button2.Text = "&Deactivate reference voltage"
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.label3)
        Me.groupBox1.Location = New System.Drawing.Point(12, 300)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(688, 56)
        Me.groupBox1.TabIndex = 69
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Information"
        '
        'label3
        '
        Me.label3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.ForeColor = System.Drawing.Color.Black
        Me.label3.Location = New System.Drawing.Point(8, 16)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(672, 32)
        Me.label3.TabIndex = 0
        '
        'groupBox4
        '
        Me.groupBox4.Controls.Add(Me.comboBox1)
        Me.groupBox4.Controls.Add(Me.label4)
        Me.groupBox4.Location = New System.Drawing.Point(12, 180)
        Me.groupBox4.Name = "groupBox4"
        Me.groupBox4.Size = New System.Drawing.Size(472, 112)
        Me.groupBox4.TabIndex = 68
        Me.groupBox4.TabStop = False
        Me.groupBox4.Text = "Multifunction sub module reference voltage initialisation"
        '
        'comboBox1
        '
        Me.comboBox1.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.comboBox1.Location = New System.Drawing.Point(232, 32)
        Me.comboBox1.Name = "comboBox1"
        Me.comboBox1.Size = New System.Drawing.Size(224, 21)
        Me.comboBox1.TabIndex = 27
        '
        'label4
        '
        Me.label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.label4.Location = New System.Drawing.Point(16, 40)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(200, 16)
        Me.label4.TabIndex = 26
        Me.label4.Text = "Multifunction sub module selection :"
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.label2)
        Me.groupBox3.Location = New System.Drawing.Point(12, 60)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Size = New System.Drawing.Size(688, 80)
        Me.groupBox3.TabIndex = 67
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Help"
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(8, 16)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(672, 56)
        Me.label2.TabIndex = 0
        Me.label2.Text = "You must first enter the IP address of the MSX-E170x module, then choose a multif" & _
        "unction sub module to use,then click on button ""Activate reference voltage"" or ""De" & _
        "activate reference voltage""."
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.label1)
        Me.groupBox2.Location = New System.Drawing.Point(12, 12)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(688, 40)
        Me.groupBox2.TabIndex = 66
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Description"
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(8, 16)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(672, 16)
        Me.label1.TabIndex = 0
        Me.label1.Text = "This sample permit to active / deactive the reference voltage on Pin D-."
        '
        'button1
        '
        Me.button1.Enabled = False
        Me.button1.Location = New System.Drawing.Point(516, 180)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(176, 24)
        Me.button1.TabIndex = 65
        Me.button1.Text = "&Activate reference voltage"
        '
        'ReferenceVoltageActivation
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(713, 369)
        Me.Controls.Add(Me.button2)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.groupBox4)
        Me.Controls.Add(Me.groupBox3)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.button1)
        Me.Controls.Add(Me.label22)
        Me.Controls.Add(Me.label21)
        Me.Controls.Add(Me.label20)
        Me.Controls.Add(Me.TB_IPAddress_3)
        Me.Controls.Add(Me.TB_IPAddress_2)
        Me.Controls.Add(Me.TB_IPAddress_1)
        Me.Controls.Add(Me.TB_IPAddress_0)
        Me.Controls.Add(Me.label19)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ReferenceVoltageActivation"
        Me.Text = "VB .NET Multifunction common Reference Voltage Activation"
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox4.ResumeLayout(False)
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub 'InitializeComponent

    'Dispose overwrite
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub 'Dispose

    Private WithEvents label22 As System.Windows.Forms.Label
    Private WithEvents label21 As System.Windows.Forms.Label
    Private WithEvents label20 As System.Windows.Forms.Label
    Private WithEvents TB_IPAddress_3 As System.Windows.Forms.TextBox
    Private WithEvents TB_IPAddress_2 As System.Windows.Forms.TextBox
    Private WithEvents TB_IPAddress_1 As System.Windows.Forms.TextBox
    Private WithEvents TB_IPAddress_0 As System.Windows.Forms.TextBox
    Private WithEvents label19 As System.Windows.Forms.Label
    Private WithEvents button2 As System.Windows.Forms.Button
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents groupBox4 As System.Windows.Forms.GroupBox
    Private WithEvents comboBox1 As System.Windows.Forms.ComboBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents groupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents button1 As System.Windows.Forms.Button

End Class 'ReferenceVoltageActivation
