using System;
using System.Collections.Generic;
using System.Linq;

namespace CyclicAcquisitionHWTriggerGate
{
	public partial class CyclicAcquisitionHWTriggerGate
	{
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		/// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
		protected override void Dispose(bool disposing)
		{
			if (disposing && (components != null))
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		#region Windows Form Designer generated code

		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.Windows.Forms.Label descriptionLabel;
			System.Windows.Forms.Label counterSelectionLabel;
			System.Windows.Forms.Label triggerGateSelectionLabel;
			System.Windows.Forms.Label helpLabel;
			System.Windows.Forms.Label FIFOsizeLabel;
			System.Windows.Forms.Label ipAddressLabel;
			System.Windows.Forms.Label minus0Label;
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(CyclicAcquisitionHWTriggerGate));
			this.modeSelectionLabel = new System.Windows.Forms.Label();
			this.descriptionGroupBox = new System.Windows.Forms.GroupBox();
			this.counterConfigGroupBox = new System.Windows.Forms.GroupBox();
			this.gateCounter3CheckBox = new System.Windows.Forms.CheckBox();
			this.gateCounter2CheckBox = new System.Windows.Forms.CheckBox();
			this.gateCounter1CheckBox = new System.Windows.Forms.CheckBox();
			this.gateCounter0CheckBox = new System.Windows.Forms.CheckBox();
			this.counter3CheckBox = new System.Windows.Forms.CheckBox();
			this.counter2CheckBox = new System.Windows.Forms.CheckBox();
			this.counter1CheckBox = new System.Windows.Forms.CheckBox();
			this.counter0CheckBox = new System.Windows.Forms.CheckBox();
			this.counterModeComboBox = new System.Windows.Forms.ComboBox();
			this.helpGroupBox = new System.Windows.Forms.GroupBox();
			this.acquisitionConfigurationGroupBox = new System.Windows.Forms.GroupBox();
			this.FIFOSizeTextbox = new System.Windows.Forms.TextBox();
			this.counterInitialisationButton = new System.Windows.Forms.Button();
			this.clearCounterButton = new System.Windows.Forms.Button();
			this.startCounterAcquisitionButton = new System.Windows.Forms.Button();
			this.stopCounterAcquisitionButton = new System.Windows.Forms.Button();
			this.counterReleaseInitialisationButton = new System.Windows.Forms.Button();
			this.acquisitionInformationGroupBox = new System.Windows.Forms.GroupBox();
			this.valuesTextbox = new System.Windows.Forms.TextBox();
			this.DisplayTimer = new System.Windows.Forms.Timer(this.components);
			this.moduleSelectionGroupBox = new System.Windows.Forms.GroupBox();
			this.connectButton = new System.Windows.Forms.Button();
			this.minus2Label = new System.Windows.Forms.Label();
			this.minus1Label = new System.Windows.Forms.Label();
			minus0Label = new System.Windows.Forms.Label();
			this.IP3Textbox = new System.Windows.Forms.TextBox();
			this.IP2Textbox = new System.Windows.Forms.TextBox();
			this.IP1Textbox = new System.Windows.Forms.TextBox();
			this.IP0Textbox = new System.Windows.Forms.TextBox();
			this.disableGateButton = new System.Windows.Forms.Button();
			this.enableGateButton = new System.Windows.Forms.Button();
			this.acquisitionControlsGroupBox = new System.Windows.Forms.GroupBox();
			this.counterControlsGroupBox = new System.Windows.Forms.GroupBox();
			this.MSXEInfoLabel = new System.Windows.Forms.Label();
			descriptionLabel = new System.Windows.Forms.Label();
			counterSelectionLabel = new System.Windows.Forms.Label();
			triggerGateSelectionLabel = new System.Windows.Forms.Label();
			helpLabel = new System.Windows.Forms.Label();
			FIFOsizeLabel = new System.Windows.Forms.Label();
			ipAddressLabel = new System.Windows.Forms.Label();
			this.descriptionGroupBox.SuspendLayout();
			this.counterConfigGroupBox.SuspendLayout();
			this.helpGroupBox.SuspendLayout();
			this.acquisitionConfigurationGroupBox.SuspendLayout();
			this.acquisitionInformationGroupBox.SuspendLayout();
			this.moduleSelectionGroupBox.SuspendLayout();
			this.acquisitionControlsGroupBox.SuspendLayout();
			this.counterControlsGroupBox.SuspendLayout();
			this.SuspendLayout();
			// 
			// descriptionLabel
			// 
			descriptionLabel.Location = new System.Drawing.Point(8, 16);
			descriptionLabel.Name = "descriptionLabel";
			descriptionLabel.Size = new System.Drawing.Size(914, 24);
			descriptionLabel.TabIndex = 0;
			descriptionLabel.Text = "This sample makes a cyclic acquisition from the counters with hardware trigger ga" +
				"te selection.";
			// 
			// modeSelectionLabel
			// 
			this.modeSelectionLabel.AutoSize = true;
			this.modeSelectionLabel.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.modeSelectionLabel.Location = new System.Drawing.Point(8, 68);
			this.modeSelectionLabel.Name = "modeSelectionLabel";
			this.modeSelectionLabel.Size = new System.Drawing.Size(34, 13);
			this.modeSelectionLabel.TabIndex = 46;
			this.modeSelectionLabel.Text = "Mode";
			// 
			// triggerGateSelectionLabel
			// 
			triggerGateSelectionLabel.AutoSize = true;
			triggerGateSelectionLabel.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			triggerGateSelectionLabel.Location = new System.Drawing.Point(8, 45);
			triggerGateSelectionLabel.Name = "triggerGateSelectionLabel";
			triggerGateSelectionLabel.Size = new System.Drawing.Size(109, 13);
			triggerGateSelectionLabel.TabIndex = 54;
			triggerGateSelectionLabel.Text = "Trigger gate selection";
			// 
			// counterSelectionLabel
			// 
			counterSelectionLabel.AutoSize = true;
			counterSelectionLabel.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			counterSelectionLabel.Location = new System.Drawing.Point(8, 22);
			counterSelectionLabel.Name = "counterSelectionLabel";
			counterSelectionLabel.Size = new System.Drawing.Size(100, 13);
			counterSelectionLabel.TabIndex = 46;
			counterSelectionLabel.Text = "Counter(s) selection";
			// 
			// helpLabel
			// 
			helpLabel.Location = new System.Drawing.Point(8, 16);
			helpLabel.Name = "helpLabel";
			helpLabel.Size = new System.Drawing.Size(914, 98);
			helpLabel.TabIndex = 0;
			helpLabel.Text = resources.GetString("helpLabel.Text");
			// 
			// FIFOsizeLabel
			// 
			FIFOsizeLabel.AutoSize = true;
			FIFOsizeLabel.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			FIFOsizeLabel.Location = new System.Drawing.Point(13, 23);
			FIFOsizeLabel.Name = "FIFOsizeLabel";
			FIFOsizeLabel.Size = new System.Drawing.Size(91, 13);
			FIFOsizeLabel.TabIndex = 88;
			FIFOsizeLabel.Text = "Counter FIFO size";
			// 
			// ipAddressLabel
			// 
			ipAddressLabel.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			ipAddressLabel.Location = new System.Drawing.Point(8, 27);
			ipAddressLabel.Name = "ipAddressLabel";
			ipAddressLabel.Size = new System.Drawing.Size(208, 16);
			ipAddressLabel.TabIndex = 98;
			ipAddressLabel.Text = "IP address of the MSX-E170x module :";
			// 
			// descriptionGroupBox
			// 
			this.descriptionGroupBox.Controls.Add(descriptionLabel);
			this.descriptionGroupBox.Location = new System.Drawing.Point(8, 8);
			this.descriptionGroupBox.Name = "descriptionGroupBox";
			this.descriptionGroupBox.Size = new System.Drawing.Size(938, 48);
			this.descriptionGroupBox.TabIndex = 10;
			this.descriptionGroupBox.TabStop = false;
			this.descriptionGroupBox.Text = "Description";
			// 
			// counterConfigGroupBox
			// 
			this.counterConfigGroupBox.Controls.Add(this.gateCounter3CheckBox);
			this.counterConfigGroupBox.Controls.Add(this.gateCounter2CheckBox);
			this.counterConfigGroupBox.Controls.Add(this.gateCounter1CheckBox);
			this.counterConfigGroupBox.Controls.Add(this.gateCounter0CheckBox);
			this.counterConfigGroupBox.Controls.Add(triggerGateSelectionLabel);
			this.counterConfigGroupBox.Controls.Add(this.counter3CheckBox);
			this.counterConfigGroupBox.Controls.Add(this.counter2CheckBox);
			this.counterConfigGroupBox.Controls.Add(this.counter1CheckBox);
			this.counterConfigGroupBox.Controls.Add(this.counter0CheckBox);
			this.counterConfigGroupBox.Controls.Add(counterSelectionLabel);
			this.counterConfigGroupBox.Controls.Add(this.modeSelectionLabel);
			this.counterConfigGroupBox.Controls.Add(this.counterModeComboBox);
			this.counterConfigGroupBox.Location = new System.Drawing.Point(12, 247);
			this.counterConfigGroupBox.Name = "counterConfigGroupBox";
			this.counterConfigGroupBox.Size = new System.Drawing.Size(385, 94);
			this.counterConfigGroupBox.TabIndex = 76;
			this.counterConfigGroupBox.TabStop = false;
			this.counterConfigGroupBox.Text = "Counter(s) configuration";
			// 
			// gateCounter3CheckBox
			// 
			this.gateCounter3CheckBox.AutoSize = true;
			this.gateCounter3CheckBox.Checked = true;
			this.gateCounter3CheckBox.CheckState = System.Windows.Forms.CheckState.Checked;
			this.gateCounter3CheckBox.Location = new System.Drawing.Point(344, 45);
			this.gateCounter3CheckBox.Name = "gateCounter3CheckBox";
			this.gateCounter3CheckBox.Size = new System.Drawing.Size(15, 14);
			this.gateCounter3CheckBox.TabIndex = 53;
			this.gateCounter3CheckBox.UseVisualStyleBackColor = true;
			// 
			// gateCounter2CheckBox
			// 
			this.gateCounter2CheckBox.AutoSize = true;
			this.gateCounter2CheckBox.Checked = true;
			this.gateCounter2CheckBox.CheckState = System.Windows.Forms.CheckState.Checked;
			this.gateCounter2CheckBox.Location = new System.Drawing.Point(306, 45);
			this.gateCounter2CheckBox.Name = "gateCounter2CheckBox";
			this.gateCounter2CheckBox.Size = new System.Drawing.Size(15, 14);
			this.gateCounter2CheckBox.TabIndex = 52;
			this.gateCounter2CheckBox.UseVisualStyleBackColor = true;
			// 
			// gateCounter1CheckBox
			// 
			this.gateCounter1CheckBox.AutoSize = true;
			this.gateCounter1CheckBox.Checked = true;
			this.gateCounter1CheckBox.CheckState = System.Windows.Forms.CheckState.Checked;
			this.gateCounter1CheckBox.Location = new System.Drawing.Point(268, 45);
			this.gateCounter1CheckBox.Name = "gateCounter1CheckBox";
			this.gateCounter1CheckBox.Size = new System.Drawing.Size(15, 14);
			this.gateCounter1CheckBox.TabIndex = 51;
			this.gateCounter1CheckBox.UseVisualStyleBackColor = true;
			// 
			// gateCounter0CheckBox
			// 
			this.gateCounter0CheckBox.AutoSize = true;
			this.gateCounter0CheckBox.Checked = true;
			this.gateCounter0CheckBox.CheckState = System.Windows.Forms.CheckState.Checked;
			this.gateCounter0CheckBox.Location = new System.Drawing.Point(230, 45);
			this.gateCounter0CheckBox.Name = "gateCounter0CheckBox";
			this.gateCounter0CheckBox.Size = new System.Drawing.Size(15, 14);
			this.gateCounter0CheckBox.TabIndex = 50;
			this.gateCounter0CheckBox.UseVisualStyleBackColor = true;
			// 
			// counter3CheckBox
			// 
			this.counter3CheckBox.AutoSize = true;
			this.counter3CheckBox.Checked = true;
			this.counter3CheckBox.CheckState = System.Windows.Forms.CheckState.Checked;
			this.counter3CheckBox.Location = new System.Drawing.Point(344, 22);
			this.counter3CheckBox.Name = "counter3CheckBox";
			this.counter3CheckBox.Size = new System.Drawing.Size(32, 17);
			this.counter3CheckBox.TabIndex = 7;
			this.counter3CheckBox.Text = "3";
			this.counter3CheckBox.UseVisualStyleBackColor = true;
			this.counter3CheckBox.CheckedChanged += new System.EventHandler(this.CH_Counter_CheckedChanged);
			// 
			// counter2CheckBox
			// 
			this.counter2CheckBox.AutoSize = true;
			this.counter2CheckBox.Checked = true;
			this.counter2CheckBox.CheckState = System.Windows.Forms.CheckState.Checked;
			this.counter2CheckBox.Location = new System.Drawing.Point(306, 22);
			this.counter2CheckBox.Name = "counter2CheckBox";
			this.counter2CheckBox.Size = new System.Drawing.Size(32, 17);
			this.counter2CheckBox.TabIndex = 6;
			this.counter2CheckBox.Text = "2";
			this.counter2CheckBox.UseVisualStyleBackColor = true;
			this.counter2CheckBox.CheckedChanged += new System.EventHandler(this.CH_Counter_CheckedChanged);
			// 
			// counter1CheckBox
			// 
			this.counter1CheckBox.AutoSize = true;
			this.counter1CheckBox.Checked = true;
			this.counter1CheckBox.CheckState = System.Windows.Forms.CheckState.Checked;
			this.counter1CheckBox.Location = new System.Drawing.Point(268, 22);
			this.counter1CheckBox.Name = "counter1CheckBox";
			this.counter1CheckBox.Size = new System.Drawing.Size(32, 17);
			this.counter1CheckBox.TabIndex = 5;
			this.counter1CheckBox.Text = "1";
			this.counter1CheckBox.UseVisualStyleBackColor = true;
			this.counter1CheckBox.CheckedChanged += new System.EventHandler(this.CH_Counter_CheckedChanged);
			// 
			// counter0CheckBox
			// 
			this.counter0CheckBox.AutoSize = true;
			this.counter0CheckBox.Checked = true;
			this.counter0CheckBox.CheckState = System.Windows.Forms.CheckState.Checked;
			this.counter0CheckBox.Location = new System.Drawing.Point(230, 22);
			this.counter0CheckBox.Name = "counter0CheckBox";
			this.counter0CheckBox.Size = new System.Drawing.Size(32, 17);
			this.counter0CheckBox.TabIndex = 4;
			this.counter0CheckBox.Text = "0";
			this.counter0CheckBox.UseVisualStyleBackColor = true;
			this.counter0CheckBox.CheckedChanged += new System.EventHandler(this.CH_Counter_CheckedChanged);
			// 
			// counterModeComboBox
			// 
			this.counterModeComboBox.AllowDrop = true;
			this.counterModeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.counterModeComboBox.FormattingEnabled = true;
			this.counterModeComboBox.Items.AddRange(new object[] {
            "DIRECT",
            "SIMPLE",
            "DOUBLE",
            "QUADRUPLE"});
			this.counterModeComboBox.Location = new System.Drawing.Point(230, 65);
			this.counterModeComboBox.Name = "counterModeComboBox";
			this.counterModeComboBox.Size = new System.Drawing.Size(129, 21);
			this.counterModeComboBox.TabIndex = 8;
			// 
			// helpGroupBox
			// 
			this.helpGroupBox.Controls.Add(helpLabel);
			this.helpGroupBox.Location = new System.Drawing.Point(8, 62);
			this.helpGroupBox.Name = "helpGroupBox";
			this.helpGroupBox.Size = new System.Drawing.Size(938, 115);
			this.helpGroupBox.TabIndex = 93;
			this.helpGroupBox.TabStop = false;
			this.helpGroupBox.Text = "Help";
			// 
			// acquisitionConfigurationGroupBox
			// 
			this.acquisitionConfigurationGroupBox.Controls.Add(this.FIFOSizeTextbox);
			this.acquisitionConfigurationGroupBox.Controls.Add(FIFOsizeLabel);
			this.acquisitionConfigurationGroupBox.Location = new System.Drawing.Point(12, 347);
			this.acquisitionConfigurationGroupBox.Name = "acquisitionConfigurationGroupBox";
			this.acquisitionConfigurationGroupBox.Size = new System.Drawing.Size(385, 49);
			this.acquisitionConfigurationGroupBox.TabIndex = 94;
			this.acquisitionConfigurationGroupBox.TabStop = false;
			this.acquisitionConfigurationGroupBox.Text = "Acquisition configuration";
			// 
			// FIFOSizeTextbox
			// 
			this.FIFOSizeTextbox.Location = new System.Drawing.Point(230, 20);
			this.FIFOSizeTextbox.Name = "FIFOSizeTextbox";
			this.FIFOSizeTextbox.Size = new System.Drawing.Size(130, 20);
			this.FIFOSizeTextbox.TabIndex = 11;
			this.FIFOSizeTextbox.Text = "1";
			// 
			// counterInitialisationButton
			// 
			this.counterInitialisationButton.Enabled = false;
			this.counterInitialisationButton.Location = new System.Drawing.Point(13, 19);
			this.counterInitialisationButton.Name = "counterInitialisationButton";
			this.counterInitialisationButton.Size = new System.Drawing.Size(518, 24);
			this.counterInitialisationButton.TabIndex = 14;
			this.counterInitialisationButton.Text = "Counter(s) initialisation";
			this.counterInitialisationButton.UseVisualStyleBackColor = true;
			this.counterInitialisationButton.Click += new System.EventHandler(this.B_CounterInitialisation_Click);
			// 
			// clearCounterButton
			// 
			this.clearCounterButton.Enabled = false;
			this.clearCounterButton.Location = new System.Drawing.Point(274, 62);
			this.clearCounterButton.Name = "clearCounterButton";
			this.clearCounterButton.Size = new System.Drawing.Size(257, 24);
			this.clearCounterButton.TabIndex = 16;
			this.clearCounterButton.Text = "Clear counter(s)";
			this.clearCounterButton.UseVisualStyleBackColor = true;
			this.clearCounterButton.Click += new System.EventHandler(this.B_ClearCounter_Click);
			// 
			// startCounterAcquisitionButton
			// 
			this.startCounterAcquisitionButton.Enabled = false;
			this.startCounterAcquisitionButton.Location = new System.Drawing.Point(379, 19);
			this.startCounterAcquisitionButton.Name = "startCounterAcquisitionButton";
			this.startCounterAcquisitionButton.Size = new System.Drawing.Size(152, 24);
			this.startCounterAcquisitionButton.TabIndex = 19;
			this.startCounterAcquisitionButton.Text = "Start cyclic acquisition";
			this.startCounterAcquisitionButton.UseVisualStyleBackColor = true;
			this.startCounterAcquisitionButton.Click += new System.EventHandler(this.B_StartCounterAcquisition_Click);
			// 
			// stopCounterAcquisitionButton
			// 
			this.stopCounterAcquisitionButton.Enabled = false;
			this.stopCounterAcquisitionButton.Location = new System.Drawing.Point(221, 19);
			this.stopCounterAcquisitionButton.Name = "stopCounterAcquisitionButton";
			this.stopCounterAcquisitionButton.Size = new System.Drawing.Size(152, 24);
			this.stopCounterAcquisitionButton.TabIndex = 20;
			this.stopCounterAcquisitionButton.Text = "Stop cyclic acquisition";
			this.stopCounterAcquisitionButton.UseVisualStyleBackColor = true;
			this.stopCounterAcquisitionButton.Click += new System.EventHandler(this.B_StopCounterAcquisition_Click);
			// 
			// counterReleaseInitialisationButton
			// 
			this.counterReleaseInitialisationButton.Enabled = false;
			this.counterReleaseInitialisationButton.Location = new System.Drawing.Point(13, 62);
			this.counterReleaseInitialisationButton.Name = "counterReleaseInitialisationButton";
			this.counterReleaseInitialisationButton.Size = new System.Drawing.Size(257, 24);
			this.counterReleaseInitialisationButton.TabIndex = 15;
			this.counterReleaseInitialisationButton.Text = "Release counter(s) initialisation";
			this.counterReleaseInitialisationButton.UseVisualStyleBackColor = true;
			this.counterReleaseInitialisationButton.Click += new System.EventHandler(this.B_CounterReleaseInitialisation_Click);
			// 
			// acquisitionInformationGroupBox
			// 
			this.acquisitionInformationGroupBox.Controls.Add(this.valuesTextbox);
			this.acquisitionInformationGroupBox.Location = new System.Drawing.Point(12, 402);
			this.acquisitionInformationGroupBox.Name = "acquisitionInformationGroupBox";
			this.acquisitionInformationGroupBox.Size = new System.Drawing.Size(934, 138);
			this.acquisitionInformationGroupBox.TabIndex = 99;
			this.acquisitionInformationGroupBox.TabStop = false;
			this.acquisitionInformationGroupBox.Text = "Acquisition information";
			// 
			// valuesTextbox
			// 
			this.valuesTextbox.Font = new System.Drawing.Font("Courier New", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.valuesTextbox.Location = new System.Drawing.Point(11, 19);
			this.valuesTextbox.Multiline = true;
			this.valuesTextbox.Name = "valuesTextbox";
			this.valuesTextbox.ReadOnly = true;
			this.valuesTextbox.ScrollBars = System.Windows.Forms.ScrollBars.Both;
			this.valuesTextbox.Size = new System.Drawing.Size(917, 107);
			this.valuesTextbox.TabIndex = 140;
			this.valuesTextbox.TabStop = false;
			// 
			// DisplayTimer
			// 
			this.DisplayTimer.Interval = 1;
			this.DisplayTimer.Tick += new System.EventHandler(this.DisplayTimer_Tick);
			// 
			// moduleSelectionGroupBox
			// 
			this.moduleSelectionGroupBox.Controls.Add(this.MSXEInfoLabel);
			this.moduleSelectionGroupBox.Controls.Add(this.connectButton);
			this.moduleSelectionGroupBox.Controls.Add(this.minus2Label);
			this.moduleSelectionGroupBox.Controls.Add(this.minus1Label);
			this.moduleSelectionGroupBox.Controls.Add(minus0Label);
			this.moduleSelectionGroupBox.Controls.Add(this.IP3Textbox);
			this.moduleSelectionGroupBox.Controls.Add(this.IP2Textbox);
			this.moduleSelectionGroupBox.Controls.Add(this.IP1Textbox);
			this.moduleSelectionGroupBox.Controls.Add(this.IP0Textbox);
			this.moduleSelectionGroupBox.Controls.Add(ipAddressLabel);
			this.moduleSelectionGroupBox.Location = new System.Drawing.Point(12, 183);
			this.moduleSelectionGroupBox.Name = "moduleSelectionGroupBox";
			this.moduleSelectionGroupBox.Size = new System.Drawing.Size(934, 58);
			this.moduleSelectionGroupBox.TabIndex = 100;
			this.moduleSelectionGroupBox.TabStop = false;
			this.moduleSelectionGroupBox.Text = "Module selection";
			// 
			// connectButton
			// 
			this.connectButton.Location = new System.Drawing.Point(406, 20);
			this.connectButton.Name = "connectButton";
			this.connectButton.Size = new System.Drawing.Size(91, 29);
			this.connectButton.TabIndex = 97;
			this.connectButton.Text = "Connect";
			this.connectButton.UseVisualStyleBackColor = true;
			this.connectButton.Click += new System.EventHandler(this.B_Connect_Click);
			// 
			// minus2Label
			// 
			this.minus2Label.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.minus2Label.Location = new System.Drawing.Point(352, 25);
			this.minus2Label.Name = "minus2Label";
			this.minus2Label.Size = new System.Drawing.Size(8, 16);
			this.minus2Label.TabIndex = 101;
			this.minus2Label.Text = "-";
			// 
			// minus1Label
			// 
			this.minus1Label.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.minus1Label.Location = new System.Drawing.Point(296, 25);
			this.minus1Label.Name = "minus1Label";
			this.minus1Label.Size = new System.Drawing.Size(8, 16);
			this.minus1Label.TabIndex = 100;
			this.minus1Label.Text = "-";
			// 
			// minus0Label
			// 
			minus0Label.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			minus0Label.Location = new System.Drawing.Point(240, 25);
			minus0Label.Name = "minus0Label";
			minus0Label.Size = new System.Drawing.Size(8, 16);
			minus0Label.TabIndex = 99;
			minus0Label.Text = "-";
			// 
			// IP3Textbox
			// 
			this.IP3Textbox.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.IP3Textbox.Location = new System.Drawing.Point(368, 25);
			this.IP3Textbox.MaxLength = 3;
			this.IP3Textbox.Name = "IP3Textbox";
			this.IP3Textbox.Size = new System.Drawing.Size(32, 20);
			this.IP3Textbox.TabIndex = 96;
			// 
			// IP2Textbox
			// 
			this.IP2Textbox.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.IP2Textbox.Location = new System.Drawing.Point(312, 25);
			this.IP2Textbox.MaxLength = 3;
			this.IP2Textbox.Name = "IP2Textbox";
			this.IP2Textbox.Size = new System.Drawing.Size(32, 20);
			this.IP2Textbox.TabIndex = 95;
			// 
			// IP1Textbox
			// 
			this.IP1Textbox.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.IP1Textbox.Location = new System.Drawing.Point(256, 25);
			this.IP1Textbox.MaxLength = 3;
			this.IP1Textbox.Name = "IP1Textbox";
			this.IP1Textbox.Size = new System.Drawing.Size(32, 20);
			this.IP1Textbox.TabIndex = 94;
			// 
			// IP0Textbox
			// 
			this.IP0Textbox.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F);
			this.IP0Textbox.ImeMode = System.Windows.Forms.ImeMode.Disable;
			this.IP0Textbox.Location = new System.Drawing.Point(200, 25);
			this.IP0Textbox.MaxLength = 3;
			this.IP0Textbox.Name = "IP0Textbox";
			this.IP0Textbox.Size = new System.Drawing.Size(32, 20);
			this.IP0Textbox.TabIndex = 93;
			// 
			// disableGateButton
			// 
			this.disableGateButton.Enabled = false;
			this.disableGateButton.Location = new System.Drawing.Point(13, 19);
			this.disableGateButton.Name = "disableGateButton";
			this.disableGateButton.Size = new System.Drawing.Size(93, 24);
			this.disableGateButton.TabIndex = 20;
			this.disableGateButton.Text = "Disable gate";
			this.disableGateButton.UseVisualStyleBackColor = true;
			this.disableGateButton.Click += new System.EventHandler(this.enableDisableGateButton_Click);
			// 
			// enableGateButton
			// 
			this.enableGateButton.Enabled = false;
			this.enableGateButton.Location = new System.Drawing.Point(112, 19);
			this.enableGateButton.Name = "enableGateButton";
			this.enableGateButton.Size = new System.Drawing.Size(93, 24);
			this.enableGateButton.TabIndex = 20;
			this.enableGateButton.Text = "Enable gate";
			this.enableGateButton.UseVisualStyleBackColor = true;
			this.enableGateButton.Click += new System.EventHandler(this.enableDisableGateButton_Click);
			// 
			// acquisitionControlsGroupBox
			// 
			this.acquisitionControlsGroupBox.Controls.Add(this.enableGateButton);
			this.acquisitionControlsGroupBox.Controls.Add(this.startCounterAcquisitionButton);
			this.acquisitionControlsGroupBox.Controls.Add(this.stopCounterAcquisitionButton);
			this.acquisitionControlsGroupBox.Controls.Add(this.disableGateButton);
			this.acquisitionControlsGroupBox.Location = new System.Drawing.Point(403, 347);
			this.acquisitionControlsGroupBox.Name = "acquisitionControlsGroupBox";
			this.acquisitionControlsGroupBox.Size = new System.Drawing.Size(543, 49);
			this.acquisitionControlsGroupBox.TabIndex = 101;
			this.acquisitionControlsGroupBox.TabStop = false;
			this.acquisitionControlsGroupBox.Text = "Acquisition controls";
			// 
			// counterControlsGroupBox
			// 
			this.counterControlsGroupBox.Controls.Add(this.clearCounterButton);
			this.counterControlsGroupBox.Controls.Add(this.counterInitialisationButton);
			this.counterControlsGroupBox.Controls.Add(this.counterReleaseInitialisationButton);
			this.counterControlsGroupBox.Location = new System.Drawing.Point(403, 247);
			this.counterControlsGroupBox.Name = "counterControlsGroupBox";
			this.counterControlsGroupBox.Size = new System.Drawing.Size(543, 94);
			this.counterControlsGroupBox.TabIndex = 102;
			this.counterControlsGroupBox.TabStop = false;
			this.counterControlsGroupBox.Text = "Counter controls";
			// 
			// MSXEInfoLabel
			// 
			this.MSXEInfoLabel.Location = new System.Drawing.Point(503, 13);
			this.MSXEInfoLabel.Name = "MSXEInfoLabel";
			this.MSXEInfoLabel.Size = new System.Drawing.Size(419, 36);
			this.MSXEInfoLabel.TabIndex = 102;
			this.MSXEInfoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// CyclicAcquisitionHWTriggerGate
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(954, 544);
			this.Controls.Add(this.counterControlsGroupBox);
			this.Controls.Add(this.acquisitionControlsGroupBox);
			this.Controls.Add(this.moduleSelectionGroupBox);
			this.Controls.Add(this.acquisitionConfigurationGroupBox);
			this.Controls.Add(this.acquisitionInformationGroupBox);
			this.Controls.Add(this.helpGroupBox);
			this.Controls.Add(this.counterConfigGroupBox);
			this.Controls.Add(this.descriptionGroupBox);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
			this.Name = "CyclicAcquisitionHWTriggerGate";
			this.Text = "C# Counter(s) cyclic acquisition with Hardware Trigger Gate";
			this.Load += new System.EventHandler(this.CyclicAcquisitionHWTriggerGate_Load);
			this.Closed += new System.EventHandler(this.CyclicAcquisitionHWTriggerGate_Closed);
			this.FormClosed += new System.Windows.Forms.FormClosedEventHandler(this.CyclicAcquisitionHWTriggerGate_FormClosed);
			this.descriptionGroupBox.ResumeLayout(false);
			this.counterConfigGroupBox.ResumeLayout(false);
			this.counterConfigGroupBox.PerformLayout();
			this.helpGroupBox.ResumeLayout(false);
			this.acquisitionConfigurationGroupBox.ResumeLayout(false);
			this.acquisitionConfigurationGroupBox.PerformLayout();
			this.acquisitionInformationGroupBox.ResumeLayout(false);
			this.acquisitionInformationGroupBox.PerformLayout();
			this.moduleSelectionGroupBox.ResumeLayout(false);
			this.moduleSelectionGroupBox.PerformLayout();
			this.acquisitionControlsGroupBox.ResumeLayout(false);
			this.counterControlsGroupBox.ResumeLayout(false);
			this.ResumeLayout(false);

		}
		#endregion

		private System.Windows.Forms.GroupBox descriptionGroupBox;
		private System.Windows.Forms.GroupBox counterConfigGroupBox;
		private System.Windows.Forms.CheckBox counter3CheckBox;
		private System.Windows.Forms.CheckBox counter2CheckBox;
		private System.Windows.Forms.CheckBox counter1CheckBox;
		private System.Windows.Forms.CheckBox counter0CheckBox;
		private System.Windows.Forms.GroupBox helpGroupBox;
		private System.Windows.Forms.GroupBox acquisitionConfigurationGroupBox;
		private System.Windows.Forms.TextBox FIFOSizeTextbox;
		private System.Windows.Forms.Button counterInitialisationButton;
		private System.Windows.Forms.Button clearCounterButton;
		private System.Windows.Forms.Button startCounterAcquisitionButton;
		private System.Windows.Forms.Button stopCounterAcquisitionButton;
		private System.Windows.Forms.GroupBox acquisitionInformationGroupBox;
		internal System.Windows.Forms.TextBox valuesTextbox;
		private System.Windows.Forms.Timer DisplayTimer;
		private System.Windows.Forms.GroupBox moduleSelectionGroupBox;
		private System.Windows.Forms.Button connectButton;
		private System.Windows.Forms.Label minus2Label;
		private System.Windows.Forms.Label minus1Label;
		private System.Windows.Forms.TextBox IP3Textbox;
		private System.Windows.Forms.TextBox IP2Textbox;
		private System.Windows.Forms.TextBox IP1Textbox;
		private System.Windows.Forms.TextBox IP0Textbox;
		private System.Windows.Forms.Label modeSelectionLabel;
		private System.Windows.Forms.ComboBox counterModeComboBox;
		private MXCommon_WebReference.MXCommon MX_Common;
		private MSXE170x_WebReference.MSXE17xx MSXE17xx;
     
		private System.Net.Sockets.Socket SocketClient;
		private CallaLor.ZenlaRix.AsyncClientStream Client;
		private System.Windows.Forms.Button counterReleaseInitialisationButton;
		private System.Windows.Forms.CheckBox gateCounter3CheckBox;
		private System.Windows.Forms.CheckBox gateCounter2CheckBox;
		private System.Windows.Forms.CheckBox gateCounter1CheckBox;
		private System.Windows.Forms.CheckBox gateCounter0CheckBox;
		private System.Windows.Forms.Button disableGateButton;
		private System.Windows.Forms.Button enableGateButton;
		private System.Windows.Forms.GroupBox acquisitionControlsGroupBox;
		private System.Windows.Forms.Label MSXEInfoLabel;
		private System.Windows.Forms.GroupBox counterControlsGroupBox;
	}
}
