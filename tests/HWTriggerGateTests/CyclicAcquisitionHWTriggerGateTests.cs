using System.Linq;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using Xunit;

namespace HWTriggerGateTests
{
	/// <summary>
	/// The jobs of 006 through its form against the module's stand-in: connect, initialise,
	/// release and clear the ticked counters, cyclic acquisition through the trigger gate, stop,
	/// and the IP boxes kept across starts.
	/// </summary>
	public class CyclicAcquisitionHWTriggerGateTests
	{
		private static FormDriver Connected()
		{
			FormDriver driver = new FormDriver(new CyclicAcquisitionHWTriggerGate.CyclicAcquisitionHWTriggerGate());
			string[] address = "127.0.0.1".Split('.');
			// The address is split into four octets, one for each of the IP0 to IP3 text boxes.
			for (int i = 0; i < 4; i++) driver.Find<TextBox>("IP" + i + "Textbox").Text = address[i];
			driver.Click("connectButton");
			return driver;
		}

		private static FormDriver Initialised(params int[] counters)
		{
			FormDriver driver = Connected();
			// Each box is set explicitly, so exactly the listed counters are ticked and all others
			// are cleared.
			for (int i = 0; i < 4; i++) driver.Find<CheckBox>("counter" + i + "CheckBox").Checked = counters.Contains(i);
			driver.Click("counterInitialisationButton");
			// FormDriver's timer records and closes any modal box, so an empty list means the step
			// raised no message.
			Assert.Empty(driver.MessageBoxTexts);
			return driver;
		}

		private static int Read(int counter, out ulong value)
		{
			ulong low, high;
			// Only the return code is handed back; the low and high words are discarded.
			return StandInModule().MFIncCounterRead32BitValue((ulong)counter, out value, out low, out high).iReturnValue;
		}

		private static CyclicAcquisitionHWTriggerGate.MSXE170x_WebReference.MSXE17xx StandInModule()
		{
			return new CyclicAcquisitionHWTriggerGate.MSXE170x_WebReference.MSXE17xx { Url = "http://127.0.0.1:5555" };
		}

		private static MatchCollection Records(FormDriver driver)
		{
			// Group 1 is the acquisition counter, 2 the counter number, 3 the source and 4 the
			// value. Records with a non-zero error do not match.
			return Regex.Matches(driver.Text("valuesTextbox"), @"Acquisition counter: (\d+) / Time stamp: \S+ \S+\.\d{3}\.\d{3} / counter: (\d) / source: (\d+) / value: (\d+) / error: 0");
		}

		private static void StartAcquisition(FormDriver driver, string fifoSize)
		{
			driver.Find<TextBox>("FIFOSizeTextbox").Text = fifoSize;
			driver.Click("startCounterAcquisitionButton");
			Assert.Empty(driver.MessageBoxTexts);
		}

		[Fact]
		public void Connect_ShowsTheModuleTypeAndOffersInitialisation()
		{
			using (new StandIn())
			using (FormDriver driver = Connected())
			{
				// The module type the server reports appears in MSXEInfoLabel after connecting.
				Assert.StartsWith("counter module stand-in", driver.Text("MSXEInfoLabel"));
				Assert.True(driver.Find<Button>("counterInitialisationButton").Enabled);
			}
		}

		[Fact]
		public void Initialise_StartsTheTickedCountersOnly()
		{
			using (new StandIn())
			using (FormDriver driver = Initialised(1, 3))
			{
				ulong value;
				// Counter 0 was left unticked, so reading it fails, while ticked counters 1 and 3
				// read with return 0.
				Assert.NotEqual(0, Read(0, out value));
				Assert.Equal(0, Read(1, out value));
				Assert.Equal(0, Read(3, out value));
			}
		}

		[Fact]
		public void Release_FreesTheTickedCounters()
		{
			using (new StandIn())
			using (FormDriver driver = Initialised(1, 3))
			{
				driver.Click("counterReleaseInitialisationButton");
				ulong value;
				Assert.NotEqual(0, Read(1, out value));
				Assert.NotEqual(0, Read(3, out value));
				Assert.True(driver.Find<Button>("counterInitialisationButton").Enabled);
			}
		}

		[Fact]
		public void Clear_SetsTheTickedCountersToZero()
		{
			using (new StandIn())
			using (FormDriver driver = Initialised(1))
			{
				int sysErrNo;
				// 3000000 is written first so that the clear is visible. The 0 to 100000 range
				// allows for counting between the clear and the read.
				Assert.Equal(0, StandInModule().MFIncCounterWrite32BitValue(1, 3000000, out sysErrNo));
				driver.Click("clearCounterButton");
				ulong value;
				Read(1, out value);
				Assert.InRange(value, 0UL, 100000UL);
			}
		}

		/// <summary>Records flow only while the gate is enabled; a block of two counters is read counter-major.</summary>
		[Fact]
		public void TriggerGate_LetsRecordsOfTheGatedCountersFlowWhileEnabled()
		{
			using (new StandIn())
			using (FormDriver driver = Initialised(0, 2))
			{
				StartAcquisition(driver, "3");
				FormDriver.Pump(1000);
				// With the gate still closed, one second of pumping must produce no records.
				Assert.Equal(0, Records(driver).Count);
				driver.Click("enableGateButton");
				// The test counts 12 records as the two blocks it waits for.
				driver.WaitFor(() => Records(driver).Count >= 12, "two blocks of records");
				MatchCollection listed = Records(driver);
				for (int n = 0; n < listed.Count; n++)
				{
					// Acquisition counters run 0, 1, 2 and so on with no gap, and the counter
					// number alternates between 0 and 2.
					Assert.Equal(n.ToString(), listed[n].Groups[1].Value);
					Assert.Equal(n % 2 == 0 ? "0" : "2", listed[n].Groups[2].Value);
				}
				driver.Click("disableGateButton");
				// The 300 ms lets records already in flight land before the snapshot; after that,
				// the text must stay unchanged for a full second.
				FormDriver.Pump(300);
				string shown = driver.Text("valuesTextbox");
				FormDriver.Pump(1000);
				Assert.Equal(shown, driver.Text("valuesTextbox"));
			}
		}

		[Fact]
		public void StopCyclicAcquisition_ReleasesTheLatchesAndOffersAStartAgain()
		{
			using (new StandIn())
			using (FormDriver driver = Initialised(0))
			{
				StartAcquisition(driver, "1");
				driver.Click("enableGateButton");
				driver.WaitFor(() => Records(driver).Count >= 1, "a record");
				driver.Click("stopCounterAcquisitionButton");
				Assert.True(driver.Find<Button>("startCounterAcquisitionButton").Enabled);
				int sysErrNo;
				// A non-zero return when releasing counter 0's latch again is taken as proof that
				// stopping already released it.
				Assert.NotEqual(0, StandInModule().MFIncCounterDisableAndReleaseLatchRegister(0, 0, 0, out sysErrNo));
			}
		}

		[Fact]
		public void ClosingTheWindow_ReleasesTheCountersAndKeepsTheAddressForTheNextStart()
		{
			using (new StandIn())
			{
				// This driver is not in a using block because the test closes the window partway
				// through.
				FormDriver driver = Initialised(0);
				StartAcquisition(driver, "1");
				driver.Dispose();
				ulong value;
				Assert.NotEqual(0, Read(0, out value));
				using (FormDriver next = new FormDriver(new CyclicAcquisitionHWTriggerGate.CyclicAcquisitionHWTriggerGate()))
				{
					// A fresh form must show the address typed into the first form.
					Assert.Equal("127.0.0.1", string.Join(".", Enumerable.Range(0, 4).Select(i => next.Text("IP" + i + "Textbox"))));
				}
			}
		}
	}
}
