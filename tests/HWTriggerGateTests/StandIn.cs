using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net.Sockets;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace HWTriggerGateTests
{
	/// <summary>
	/// Runs the module's stand-in (stubs/module_standin.py) for one test.
	/// </summary>
	public sealed class StandIn : IDisposable
	{
		private readonly Process server;

		public StandIn()
		{
			string root = AppDomain.CurrentDomain.BaseDirectory;
			while (!File.Exists(Path.Combine(root, "stubs", "module_standin.py")))
				root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar));
			server = Process.Start(new ProcessStartInfo("python3", "\"" + Path.Combine(root, "stubs", "module_standin.py") + "\"") { UseShellExecute = false });
			for (int attempt = 0; attempt < 100; attempt++)
			{
				try
				{
					using (new TcpClient("127.0.0.1", 5555)) return;
				}
				catch (SocketException)
				{
					Thread.Sleep(50);
				}
			}
			throw new TimeoutException("the module's stand-in did not start");
		}

		public void Dispose()
		{
			server.Kill();
			server.WaitForExit();
			server.Dispose();
		}
	}

	/// <summary>
	/// Drives a form as a user would: controls found by their names, clicks, a message loop while
	/// waiting for what the form shows, and message boxes answered.
	/// </summary>
	public sealed class FormDriver : IDisposable
	{
		public readonly Form Form;
		public readonly List<string> MessageBoxTexts = new List<string>();
		private readonly System.Windows.Forms.Timer boxCloser = new System.Windows.Forms.Timer { Interval = 100 };

		public FormDriver(Form form)
		{
			Form = form;
			form.Show();
			boxCloser.Tick += delegate
			{
				foreach (Form open in Application.OpenForms.Cast<Form>().Where(f => f != Form && f.Modal).ToList())
				{
					// The box's message is held in a private field of its form.
					IEnumerable<string> message = open.GetType().GetFields(BindingFlags.Instance | BindingFlags.NonPublic)
						.Where(f => f.FieldType == typeof(string)).Select(f => (string)f.GetValue(open));
					MessageBoxTexts.Add(open.Text + ": " + string.Join(" ", message));
					open.Close();
				}
			};
			boxCloser.Start();
			Pump(100);
		}

		public T Find<T>(string name) where T : Control
		{
			return (T)Form.Controls.Find(name, true).Single();
		}

		public string Text(string name) { return Find<Control>(name).Text; }

		public void Click(string name)
		{
			Button button = Find<Button>(name);
			Assert.True(button.Enabled, name + " is not enabled");
			button.PerformClick();
			Pump(50);
		}

		public static void Pump(int milliseconds)
		{
			DateTime until = DateTime.Now.AddMilliseconds(milliseconds);
			do
			{
				Application.DoEvents();
				Thread.Sleep(10);
			} while (DateTime.Now < until);
		}

		/// <summary>Runs the message loop until the condition holds; fails after the time given.</summary>
		public void WaitFor(Func<bool> condition, string what, int seconds = 10)
		{
			DateTime until = DateTime.Now.AddSeconds(seconds);
			while (!condition())
			{
				Assert.True(DateTime.Now < until, "waited in vain for " + what + "; message boxes: " + string.Join(" | ", MessageBoxTexts));
				Application.DoEvents();
				Thread.Sleep(10);
			}
		}

		public void Dispose()
		{
			if (!Form.IsDisposed)
			{
				Form.Close();
				Pump(100);
			}
			boxCloser.Dispose();
		}
	}
}
