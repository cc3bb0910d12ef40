/*
 * Drives a networked counter module through two web-service proxies and shows its cyclic
 * acquisition data. Connect builds the proxy URL from four address boxes on port 5555.
 * Initialisation configures each checked counter, and Start sets FIFO levels and latch registers
 * and opens a TCP data stream on port 8989. ClientThreadFct reads that stream on a background
 * thread and appends formatted lines to DisplayText, which DisplayTimer_Tick copies into
 * valuesTextbox. The order of steps is enforced by enabling and disabling buttons: Connect,
 * initialisation, start, gate enable or disable, stop, then release.
 */
using System;
using System.Text;
using System.Windows.Forms;
using System.Threading;
using CallaLor.ZenlaRix;
using System.Net.Sockets;
using System.Text.RegularExpressions;

namespace CyclicAcquisitionHWTriggerGate
{
	public partial class CyclicAcquisitionHWTriggerGate : Form
	{
		#region class members
		/// <summary>
		/// class to return key/value pairs to a combobox
		/// </summary>
		public class ListData
		{
			private string myItem; //Keeps item name
			private long myValue; //Keeps the value of the item

			/// <summary>
			/// Holds a display name and a numeric value; neither can change after construction.
			/// </summary>
			public ListData(string strItem, long lValue) //Constructor
			{
				myItem = strItem;
				myValue = lValue;
			} //ListData
			public string Item //Returns the item name
			{
				get
				{
					return (myItem);
				} //Item
			} //Item

			public long Value //Returns the value of the item
			{
				get
				{
					return (myValue);
				} //Value
			} //Value
		} //ListData


		/// <summary>
		/// Maps counter numbers 0 to 3 to their checkboxes; it is filled in the Load handler, and
		/// every button handler indexes it with its loop counter.
		/// </summary>
		private CheckBox[] CounterList;
		/// <summary>
		/// Number of checked counters at the last start; the UI thread sets it and ClientThreadFct
		/// reads it to lay out each buffer.
		/// </summary>
		private int Counters = 0;
		/// <summary>
		/// Selects how ClientThreadFct prints each value: 0 prints an unsigned integer, any other
		/// value prints a float as a position in mm, µm or nm.
		/// </summary>
		private byte bValueFormat = 0;
		/// <summary>
		/// Text written by the acquisition thread and shown by the timer; it is cleared only when
		/// an acquisition starts.
		/// </summary>
		private string DisplayText = "";
		#endregion
		
		public CyclicAcquisitionHWTriggerGate()
		{
			InitializeComponent();
		}

		[STAThread]
		static void Main()
		{
			Application.Run(new CyclicAcquisitionHWTriggerGate());
		}
		/// <summary>
		/// Convert time_t format to [day Month Year HH:MM:SS.MS.US]
		/// </summary>
		/// <param name="bBuffer">buffer holding the time stamp</param>
		/// <param name="iIndex">index of the time stamp in the buffer</param>
		/// <returns>date and time as string</returns>
		public static string ConvertFromTime_T(byte[] bBuffer, int iIndex)
		{
			// Reads 8 bytes starting at iIndex, so the buffer must hold at least iIndex + 8 bytes
			// or BitConverter throws.
			ulong ulTimeStampLow = (System.BitConverter.ToUInt32(bBuffer, iIndex)); //lower 32 bits of TimeStamp  (aka microseconds)
			ulong ulTimeStampHigh = (System.BitConverter.ToUInt32(bBuffer, iIndex + 4)); //upper 32 bits of TimeStamp (aka seconds)
			return ConvertFromTime_T(ulTimeStampHigh, ulTimeStampLow);
		}


		public static string ConvertFromTime_T(ulong ulTimeStampHigh, ulong ulTimeStampLow)
		{
			// The low word is split into thousands and remainder; for example, 123456 gives "123"
			// and "456".
			ulong ulMilliseconds = (ulTimeStampLow) / 1000; //part ms of the PCI expected timestamp
			ulong ulSubMilliseconds = (ulTimeStampLow) % 1000; //part 100us of the PCI expected timestamp

			//Convert from Unix time_t format to .Net Datetime format
			DateTime dtUnixTime = new DateTime(1970, 1, 1, 0, 0, 0, 0);
			long lBaseTicks = dtUnixTime.Ticks;
			// The high word counts seconds from 1970; 86400 gives 2 January 1970 00:00:00,
			// formatted by DateTime.ToString with no time zone conversion.
			long lUTime = lBaseTicks + ((long)(ulTimeStampHigh) * 10000000);//the addition of the epoch time (from the PCI expected timestamp) in .Net Datetime format (1 .Net tick = 100nsec, 10000000 = value in second)
			DateTime dtFriendlyTime = new DateTime(lUTime);

			// D3 pads each part to three digits, so 5 becomes "005".
			return (dtFriendlyTime.ToString() + "." + ulMilliseconds.ToString("D3") + "." + ulSubMilliseconds.ToString("D3"));
		}

		#region Form event handle

		/// <summary>
		/// Creates both proxies with a 2000 ms timeout and restores the saved address parts, so the
		/// proxies exist before any button can be used.
		/// </summary>
		private void CyclicAcquisitionHWTriggerGate_Load(object sender, EventArgs e)
		{
			MX_Common = new MXCommon_WebReference.MXCommon();
			MSXE17xx = new MSXE170x_WebReference.MSXE17xx();
			MX_Common.Timeout = 2000;
			MSXE17xx.Timeout = 2000;
			IP0Textbox.Text = Properties.Settings.Default.IP0Textbox;
			IP1Textbox.Text = Properties.Settings.Default.IP1Textbox;
			IP2Textbox.Text = Properties.Settings.Default.IP2Textbox;
			IP3Textbox.Text = Properties.Settings.Default.IP3Textbox;
			counterModeComboBox.SelectedIndex = 0;
			CounterList = new CheckBox[4];
			CounterList[0] = counter0CheckBox;
			CounterList[1] = counter1CheckBox;
			CounterList[2] = counter2CheckBox;
			CounterList[3] = counter3CheckBox;
		}


		private void CyclicAcquisitionHWTriggerGate_Closed(object sender, EventArgs e)
		{
			// Stops and releases the counters before the proxies they call are dropped.
			CloseAll();
			if (MSXE17xx != null)
			{
				MSXE17xx = null;
			}
			if (MX_Common != null)
			{
				MX_Common = null;
			}

			GC.Collect(); //free the object to avoid connect,initialisation problem.
		}

		private void CloseAll()
		{
			// Button states serve as the record of device state. Stop runs first and re-enables
			// the release button, so the second check then also releases the counters.
			if (stopCounterAcquisitionButton.Enabled == true) B_StopCounterAcquisition_Click(null, null);
			if (counterReleaseInitialisationButton.Enabled == true) B_CounterReleaseInitialisation_Click(null, null);
		}
		#endregion
		
		#region Buttons

		/// <summary>
		/// Connect to the module
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		private void B_Connect_Click(object sender, EventArgs e)
		{
			byte[] pbyModuleType = new byte[200];
			System.Text.ASCIIEncoding oEncodingDevice = new System.Text.ASCIIEncoding();

			try
			{
				#region build URL
				// Any octet of 256 or more is rejected. Empty or non-numeric text makes Convert
				// throw, so "300" and "abc" both end in the message box below.
				if (Convert.ToUInt64(IP0Textbox.Text.ToString(), 10) >= 256 || Convert.ToUInt64(IP1Textbox.Text.ToString(), 10) >= 256 ||
					Convert.ToUInt64(IP2Textbox.Text.ToString(), 10) >= 256 || Convert.ToUInt64(IP3Textbox.Text.ToString(), 10) >= 256)
				{ throw new Exception("The IP address you enter is not valid"); }

				MSXE17xx.Url = "http://" + IP0Textbox.Text + "." + IP1Textbox.Text + "." + IP2Textbox.Text + "." + IP3Textbox.Text + ":5555";
				#endregion

				// Both proxies share one URL; only the module type call checks the connection
				// before the buttons change.
				MX_Common.Url = MSXE17xx.Url;
				#region get module information
				MX_Common.GetModuleType(out pbyModuleType);
				MSXEInfoLabel.Text = oEncodingDevice.GetString(pbyModuleType);
				#endregion

				// After a successful connect, only counter initialisation is offered.
				counterInitialisationButton.Enabled = true;
				counterReleaseInitialisationButton.Enabled = false;
				clearCounterButton.Enabled = false;
				startCounterAcquisitionButton.Enabled = false;
				stopCounterAcquisitionButton.Enabled = false;
				counterConfigGroupBox.Enabled = true;
				acquisitionConfigurationGroupBox.Enabled = true;
			} catch (Exception ex)
			{
				MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);

			}

		}


		/// <summary>
		/// counter(s) initialization
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		private void B_CounterInitialisation_Click(object sender, EventArgs e)
		{
			int pSysErrNo = 0;
			bool oneOrMoreChecked = false;
			try
			{
				// The combobox index is passed as the mode, so the list order DIRECT, SIMPLE,
				// DOUBLE, QUADRUPLE gives 0 to 3. A failure stops the loop; counters already
				// initialised stay so, and the buttons keep their state.
				for (ulong counter = 0; counter < 4; counter++)
				{
					if (CounterList[counter].Checked)
					{
						oneOrMoreChecked = true;
						int error = MSXE17xx.MFIncCounterInit(counter, (ulong)counterModeComboBox.SelectedIndex, 0, 0, 0, 0, 0, out pSysErrNo);
						if (error != 0)
						{
							throw new Exception("MFIncCounterInit Error : " + error.ToString());
						}
					}
				}
				// This check runs after the loop, so when nothing is checked, no device call is
				// made.
				if (oneOrMoreChecked == false)
				{
					throw new Exception("No counter(s) selected");
				}
			} catch (Exception ex)
			{
				MessageBox.Show(ex.ToString());
				return;
			}

			// From here the user can start, clear or release; the counter selection is locked
			// until release.
			counterInitialisationButton.Enabled = false;
			counterReleaseInitialisationButton.Enabled = true;
			clearCounterButton.Enabled = true;
			startCounterAcquisitionButton.Enabled = true;
			stopCounterAcquisitionButton.Enabled = false;
			enableGateButton.Enabled = false;
			disableGateButton.Enabled = false;
			counterConfigGroupBox.Enabled = false;
			acquisitionConfigurationGroupBox.Enabled = true;
		} //B_CounterInitialisation_Click


		/// <summary>
		/// counter(s) release initialization
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		private void B_CounterReleaseInitialisation_Click(object sender, EventArgs e)
		{
			int pSysErrNo = 0;
			int error = 0;
			// A failure is reported per counter, but the loop goes on, and the buttons are reset
			// whatever the outcome.
			for (ulong counter = 0; counter < 4; counter++)
			{
				if (CounterList[counter].Checked)
				{
					error = MSXE17xx.MFIncCounterRelease(counter, out pSysErrNo);
					if (error != 0)
					{
						MessageBox.Show("Counter " + counter + " MFIncCounterRelease Error : " + error.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					}
				}
			}
			{

				counterInitialisationButton.Enabled = true;
				counterReleaseInitialisationButton.Enabled = false;
				clearCounterButton.Enabled = false;
				startCounterAcquisitionButton.Enabled = false;
				stopCounterAcquisitionButton.Enabled = false;
				counterConfigGroupBox.Enabled = true;
				acquisitionConfigurationGroupBox.Enabled = true;
				enableGateButton.Enabled = false;
				disableGateButton.Enabled = false;
			}
		} //B_CounterReleaseInitialisation_Click


		/// <summary>
		/// clear counter(s) value
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		private void B_ClearCounter_Click(object sender, EventArgs e)
		{
			int pSysErrNo=0;
			int error=0;
			// Only counters checked now are cleared, and each error is reported without stopping
			// the loop.
			for (ulong counter = 0; counter < 4; counter++)
			{
				if(CounterList[counter].Checked)
				{
					error = MSXE17xx.MFIncCounterClear(counter, out pSysErrNo);
					if (error != 0)
					{
						MessageBox.Show("MFIncCounterClear Error : " + error.ToString(), "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					}
				}
			}
			
		} //B_ClearCounter_Click


		/// <summary>
		/// Start cyclic acquisition
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		private void B_StartCounterAcquisition_Click(object sender, EventArgs e)
		{
			int pSysErrNo;
			int err = 0;
			Thread oThread = null;

			try
			{				         
				// Non-numeric text throws here. The accepted range of 1 to 200 becomes both the
				// FIFO level and the number of frames per buffer.
				ulong value = Convert.ToUInt32(FIFOSizeTextbox.Text); 
				if (value < 1 || value > 200)
				{
					throw new Exception("Number of read sequence to acquire not OK");
				}

				// Drops any earlier stream and socket, so a restart never leaves two readers on
				// the data port.
				releaseDataServerConnection();
				Client = new AsyncClientStream();
				SocketClient = null;
				SocketClient = new Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp);
				SocketClient.ReceiveBufferSize = 1024 * 1024;
				SocketClient.Connect(IP0Textbox.Text + "." + IP1Textbox.Text + "." + IP2Textbox.Text + "." + IP3Textbox.Text, 8989);
				#region enable single processing and disable trigger gate
				// The trigger gate is disabled before the counters are set up; the Enable gate
				// button turns it on later.
				MSXE17xx.MFCommonEnableDisableTriggerGate(0, 0, 0, out pSysErrNo);
				// Counters is recounted from the checkboxes, because the frame size and the
				// thread's parsing depend on it.
				Counters = 0;
				#endregion
				#region initialize the selected counters
				for (ulong counter = 0; counter < 4; counter++)
				{
					if (CounterList[counter].Checked)
					{
						Counters++;
						err = MSXE17xx.MFCommonSetFIFO0Level(counter, value, 0, 0, 0, 0, out pSysErrNo);
						if (err != 0)
						{
							throw new Exception("MFCommonSetFIFO0Level Error : " + err.ToString());
						}
						// The latch is released first, and its result is ignored. It is then
						// re-initialised, with the last argument 1 when the matching gate checkbox
						// is checked and 0 otherwise.
						MSXE17xx.MFIncCounterDisableAndReleaseLatchRegister(counter, 0, 0, out pSysErrNo);
						err = MSXE17xx.MFIncCounterInitAndEnableLatchRegister(counter, 0, 1, 1, (ulong)((this.Controls.Find("gateCounter" + counter + "CheckBox", true)[0] as CheckBox).Checked == true ? 1 : 0), out pSysErrNo);
						if (err != 0)
						{
							throw new Exception("MFIncCounterInitAndEnableLatchRegister Error : " + err.ToString());
						}
					}
				}
				#endregion
				// Each counter contributes a 20-byte record per frame; for example, 3 counters
				// give 60.
				Client.SingleFramesSize = 4 * 5*Counters; //8 byte time stamp + 4 byte counter + 4 byte source + 4 byte value
				Client.NbrOfFrames = Convert.ToInt32(value);
				Client.Start(SocketClient);
				// The thread is created inside the try but started only after it, so a failure
				// leaves it unstarted.
				oThread = new Thread(new ParameterizedThreadStart(ClientThreadFct));
				DisplayText = "";
			} catch (Exception ex)
			{
				// The connection is released, but device settings made before the failure remain.
				MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				releaseDataServerConnection();
				return;
			}
			// The timer starts before the reader thread. The thread gets Client as its argument
			// and keeps that stream even if the field is later replaced.
			DisplayTimer.Enabled = true;
			oThread.Priority = ThreadPriority.Lowest;
			oThread.Start(Client);
			// During acquisition, release and reconfiguration are blocked; only the gate can be
			// enabled.
			counterInitialisationButton.Enabled = false;
			counterReleaseInitialisationButton.Enabled = false;
			clearCounterButton.Enabled = true;
			startCounterAcquisitionButton.Enabled = false;
			stopCounterAcquisitionButton.Enabled = true;
			counterConfigGroupBox.Enabled = false;
			acquisitionConfigurationGroupBox.Enabled = false;
			enableGateButton.Enabled = true;
			disableGateButton.Enabled = false;
		}


		/// <summary>
		/// Release connection with data server
		/// </summary>
		private void releaseDataServerConnection()
		{
			try
			{
				//stop the asynchronous client
				if (Client != null)
				{
					// The reader is stopped before the socket is shut down. Exceptions, for
					// example from an unconnected socket, are caught here and shown, so callers
					// continue.
					Client.Stop();
					Client = null;
				}
				//echange termination
				if (SocketClient != null)
				{
					SocketClient.Shutdown(SocketShutdown.Both);
					//close the communication
					SocketClient.Close();
					SocketClient = null;
				}
                GC.Collect();
			} catch (Exception ex)
			{
				MessageBox.Show("Socket close connection exception occur : " + ex.Message, "Function error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);

			}
		}


		/// <summary>
		/// Stop cyclic acquisition
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		private void B_StopCounterAcquisition_Click(object sender, EventArgs e)
		{
			int pSysErrNo;
			int error = 0;
			try
			{

				// Each checked counter's latch is disabled and each error is reported, then the
				// data connection is closed. The buttons below are set even when an exception
				// occurred.
				for (ulong counter = 0; counter < 4; counter++)
				{
					if (CounterList[counter].Checked)
					{
						error = MSXE17xx.MFIncCounterDisableAndReleaseLatchRegister(counter, 0, 0, out pSysErrNo);
						if (error != 0)
						{
							MessageBox.Show("Counter " + counter + " MFIncCounterDisableAndReleaseLatchRegister Error : " + error.ToString());
						}
					}
				}
				releaseDataServerConnection();
			} catch (Exception ex)
			{
				MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);

			}
			counterInitialisationButton.Enabled = false;
			counterReleaseInitialisationButton.Enabled = true;
			clearCounterButton.Enabled = true;
			startCounterAcquisitionButton.Enabled = true;
			stopCounterAcquisitionButton.Enabled = false;
			counterConfigGroupBox.Enabled = false;
			acquisitionConfigurationGroupBox.Enabled = true;
		} //B_StopCounterAcquisition_Click
		#endregion
			
			/// <summary>
		/// Wait for acquisition data and display it
		/// </summary>
		private void ClientThreadFct(object Stream)
		{
			// The thread reads the stream it was started with; a stop or restart may replace Client.
			AsyncClientStream Client = (AsyncClientStream)Stream;
			byte[] pbBuffer;
			int frame = 0;
			int SourceCounterNumber = 0;
			int offset = 0;
			uint uiCounterAndStatus = 0;
			UInt64 counter_source;
			ulong acquisitionNumber = 0;
			string text;
			float fTemp;

			#region read and display acquisition informations
			// Runs until ReadData returns null. Each buffer is grouped by counter: all frames of
			// the first checked counter, then all frames of the next.
			while ((pbBuffer = Client.ReadData()) != null)
			{
				text = "";
				offset = 0;
				for (frame = 0; frame < Client.NbrOfFrames; frame++)
				{
					for (SourceCounterNumber = 0; SourceCounterNumber < Counters; SourceCounterNumber++)
					{
						// Offset of one record. With NbrOfFrames 4, frame 1 of the second counter
						// is at (1 + 4 * 1) * 20 = 100. It is recomputed per record, so the +=
						// steps below move only within that record.
						offset = (frame + (Client.NbrOfFrames * SourceCounterNumber)) * 5 * 4;
						// time and date
						text += "Acquisition counter: " + acquisitionNumber;
						text += " / Time stamp: " + ConvertFromTime_T(pbBuffer, offset); offset += 8;
   						// counter number
						uiCounterAndStatus = System.BitConverter.ToUInt32(pbBuffer, offset);
						// The low two bits give the counter number, from 0 to 3.
						text += " / counter: " + ((uiCounterAndStatus) & 0x03); offset += 4;
   						// source number
						counter_source = System.BitConverter.ToUInt32(pbBuffer, offset);
						// The low 31 bits are the source; bit 31 is printed later as the error
						// flag.
						text += " / source: " + ((counter_source) & 0x7FFFFFFF);offset += 4;//source
   						// value
						if (bValueFormat == 0)
							text += " / value: " + System.BitConverter.ToUInt32(pbBuffer, offset);
						else
						{
							fTemp = System.BitConverter.ToSingle(pbBuffer, offset);
							// The value is scaled by size: below 1e-7 it is multiplied by 1e6 and
							// shown in nm, below 1e-4 it is multiplied by 1e3 and shown in µm, and
							// otherwise it is shown in mm. For example, 0.00005 prints "0.050µm".
							if (Math.Abs(fTemp) < 0.0001)
								if (Math.Abs(fTemp) < 0.0000001)
									text += " / position: " + (fTemp * 1000000.0).ToString("F3") + "nm";
								else
									text += " / position: " + (fTemp * 1000.0).ToString("F3") + "µm";
							else
								text += " / position: " + fTemp.ToString("F3") + "mm";
						}
						// Because the source came from a 32-bit word, the shift yields 0 or 1.
						text += " / error: " + (counter_source >> 31);

						text += Environment.NewLine;
						// Numbers records across all buffers of one thread run; it is not reset
						// per buffer.
						acquisitionNumber++;
					}
				}
				// Appended once per buffer, so the timer sees either the old text or the text with
				// the whole buffer added.
				DisplayText += text;
			} //while
			#endregion
		} //ClientThreadFct

		private void DisplayTimer_Tick(object sender, EventArgs e)
		{
			// Replaces the whole textbox content on each tick with everything accumulated since
			// the start.
			valuesTextbox.Text = DisplayText;
		}

		private void CH_Counter_CheckedChanged(object sender, EventArgs e)
		{
			// The digits in the sender's name pick the gate checkbox to look up, so
			// counter2CheckBox maps to gate counter 2. That box is enabled only while its counter
			// is checked.
			var counter = sender as CheckBox;
			(this.Controls.Find("gateCounter" + Regex.Match(counter.Name, @"\d+").Value + "checkBox", true)[0] as CheckBox).Enabled = counter.Checked == true ? true : false;

		}

		private void enableDisableGateButton_Click(object sender, EventArgs e)
		{
			int pSysErrNo;
			int error = 0;
			try
			{
				// Only enableGateButton's name contains "enable", so it passes 1 to turn the gate
				// on; the disable button passes 0.
				if ((sender as Button).Name.Contains("enable"))
				{
					error = MSXE17xx.MFCommonEnableDisableTriggerGate(1, 0, 0, out pSysErrNo);
				}
				else
				{
					error = MSXE17xx.MFCommonEnableDisableTriggerGate(0, 0, 0, out pSysErrNo);
				}
				// A nonzero return code or system error number is treated as failure, and the
				// buttons are then left unchanged.
				if (error != 0 || pSysErrNo != 0)
				{
					throw new Exception("MFCommonEnableDisableTrig gerGate error : " + error.ToString() +", syserrno "+ pSysErrNo.ToString());
				}
			} catch (Exception e1)
			{
				MessageBox.Show("enableDisableGateButton_Click Exception : " + e1.Message);
				return;
			}

			// On success, the two gate buttons swap, so only the opposite action is offered.
			if ((sender as Button).Name.Contains("enable"))
			{
				enableGateButton.Enabled = false;
				disableGateButton.Enabled = true;
			}
			else
			{
				enableGateButton.Enabled = true;
				disableGateButton.Enabled = false;
			}
		}

		private void CyclicAcquisitionHWTriggerGate_FormClosed(object sender, FormClosedEventArgs e)
		{
			// Saves the address parts and the mode index, which is stored under the
			// resolutionComboBox setting.
			Properties.Settings.Default.IP0Textbox = IP0Textbox.Text;
			Properties.Settings.Default.IP1Textbox = IP1Textbox.Text;
			Properties.Settings.Default.IP2Textbox = IP2Textbox.Text;
			Properties.Settings.Default.IP3Textbox = IP3Textbox.Text;
			Properties.Settings.Default.resolutionComboBox = counterModeComboBox.SelectedIndex;
			Properties.Settings.Default.Save();
		}
	} //CyclicAcquisitionHWTriggerGate
}
