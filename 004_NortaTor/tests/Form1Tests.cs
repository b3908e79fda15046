using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Net;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Xunit;

namespace NortaTor.Tests
{
	public class Form1Tests : IDisposable
	{
		private readonly Form1 form = new Form1();
		private readonly string path = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") + ".exe");

		public Form1Tests()
		{
			form.Show();
			Wait(100);
		}

		public void Dispose()
		{
			form.Dispose();
		}

		// Lets the forms run (timers tick, windows paint) for ms milliseconds.
		private static void Wait(int ms)
		{
			DateTime until = DateTime.Now.AddMilliseconds(ms);
			while (DateTime.Now < until)
			{
				Application.DoEvents();
				Thread.Sleep(10);
			}
		}

		// Runs act as a user would: each message box it opens is read and closed, each file dialog
		// gets fileName typed in and accepted. Returns the message boxes' texts.
		private static List<string> Answer(Action act, string fileName = null)
		{
			List<string> said = new List<string>();
			System.Windows.Forms.Timer timer = new System.Windows.Forms.Timer { Interval = 100 };
			timer.Tick += (sender, e) =>
			{
				foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
				{
					FieldInfo text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance);
					ComboBox name = All(f).OfType<ComboBox>().FirstOrDefault(c => c.DropDownStyle == ComboBoxStyle.DropDown);
					if (text != null)
					{
						said.Add((string)text.GetValue(f));
						f.Close();
					}
					else if (name != null)
					{
						name.Text = fileName;
						All(f).OfType<Button>().First(b => b.Text == "Save").PerformClick();
					}
				}
			};
			timer.Start();
			act();
			Wait(200);
			timer.Stop();
			return said;
		}

		private static IEnumerable<Control> All(Control c)
		{
			return new[] { c }.Concat(c.Controls.Cast<Control>().SelectMany(All));
		}

		// Serves body once on a loopback port; returns its URL.
		private static string Serve(byte[] body, int status = 200)
		{
			int port = new Random().Next(20000, 60000);
			HttpListener listener = new HttpListener();
			listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
			listener.Start();
			listener.BeginGetContext(result =>
			{
				HttpListenerContext context = listener.EndGetContext(result);
				context.Response.StatusCode = status;
				context.Response.ContentLength64 = body.Length;
				context.Response.OutputStream.Write(body, 0, body.Length);
				context.Response.Close();
				listener.Close();
			}, null);
			return "http://127.0.0.1:" + port + "/setup.exe";
		}

		[Fact]
		public void Browse_PutsTheChosenDestinationInThePathBox()
		{
			Answer(() => form.Button2.PerformClick(), path);
			Assert.Equal(path, form.txtPath.Text);
		}

		[Fact]
		public void DownloadFile_WritesTheUrlsBytesToThePath_ThenShowsTheSendingWindow()
		{
			byte[] body = Enumerable.Range(0, 5000).Select(i => (byte)i).ToArray();
			form.txtURL.Text = Serve(body);
			form.txtPath.Text = path;
			Assert.Empty(Answer(() => form.Button1.PerformClick()));
			Assert.Equal(body, File.ReadAllBytes(path));
			Assert.Contains(Application.OpenForms.OfType<WindowsApplication1.Form2>(), f => f.Visible);
		}

		[Fact]
		public void DownloadFile_ThatFails_ShowsTheErrorInABox()
		{
			form.txtURL.Text = Serve(new byte[0], 404);
			form.txtPath.Text = path;
			Assert.Equal(new[] { "The remote server returned an error: (404) Not Found." }, Answer(() => form.Button1.PerformClick()));
			Assert.False(File.Exists(path));
		}

		[Fact]
		public void UrlBox_NeverGoesBelowHttpWww()
		{
			form.txtURL.Text = "";
			Assert.Equal("http://www.", form.txtURL.Text);
			form.txtURL.Text = "http://www";
			Assert.Equal("http://www.", form.txtURL.Text);
		}

		[Fact]
		public void OpenDownloadedExe_AsksForTheDownloadFirst_ThenStartsTheFile()
		{
			MethodInfo click = typeof(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic | BindingFlags.Instance);
			LinkLabelLinkClickedEventArgs args = new LinkLabelLinkClickedEventArgs(form.LinkLabel1.Links[0]);
			form.txtPath.Text = path;
			Assert.Equal(new[] { "Download the File First!" }, Answer(() => click.Invoke(form.LinkLabel1, new object[] { args })));
			File.WriteAllText(path, "#!/bin/sh\necho started > \"$0.ran\"\n");
			Process.Start("chmod", "+x " + path).WaitForExit();
			Assert.Empty(Answer(() => click.Invoke(form.LinkLabel1, new object[] { args })));
			for (int i = 0; i < 50 && !File.Exists(path + ".ran"); i++)
			{
				Wait(100);
			}
			Assert.Equal("started\n", File.ReadAllText(path + ".ran"));
		}

		[Fact]
		public void Tranceparency_SetsAndClearsTheTransparencyKey()
		{
			form.CheckBox1.Checked = true;
			Assert.Equal(form.BackColor, form.TransparencyKey);
			form.CheckBox1.Checked = false;
			Assert.Equal(Color.Empty, form.TransparencyKey);
		}
	}
}
