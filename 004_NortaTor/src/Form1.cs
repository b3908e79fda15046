/*
 * Runs a single window that downloads a file from the URL typed in one text box to the path in
 * another, then offers to open the saved file. Main starts the form, and InitializeComponent
 * builds every control through the wrapper properties, whose setters hook the event handlers. The
 * download runs synchronously on the UI thread; success shows Form2, and failures are reported in
 * message boxes. Browse fills the path box from a save dialog, the link opens that path through
 * the shell, and the check box toggles see-through black areas.
 */
namespace NortaTor
{
	using System;
	using System.ComponentModel;
	using System.Diagnostics;
	using System.Drawing;
	using System.Net;
	using System.Resources;
	using System.Runtime.CompilerServices;
	using System.Windows.Forms;
	using Microsoft.VisualBasic;
	
	public partial class Form1 : Form
	{
		[AccessedThroughProperty("txtURL")]
		private TextBox _txtURL;
		
		[AccessedThroughProperty("Label4")]
		private Label _Label4;
		
		[AccessedThroughProperty("fb")]
		private SaveFileDialog _fb;
		
		[AccessedThroughProperty("Label8")]
		private Label _Label8;
		
		[AccessedThroughProperty("Label7")]
		private Label _Label7;
		
		[AccessedThroughProperty("Label9")]
		private Label _Label9;
		
		[AccessedThroughProperty("bl")]
		private Label _bl;
		
		[AccessedThroughProperty("Label5")]
		private Label _Label5;
		
		[AccessedThroughProperty("LinkLabel1")]
		private LinkLabel _LinkLabel1;
		
		[AccessedThroughProperty("Label3")]
		private Label _Label3;
		
		[AccessedThroughProperty("Label6")]
		private Label _Label6;
		
		[AccessedThroughProperty("Label1")]
		private Label _Label1;
		
		[AccessedThroughProperty("Button1")]
		private Button _Button1;
		
		[AccessedThroughProperty("Button2")]
		private Button _Button2;
		
		[AccessedThroughProperty("Label10")]
		private Label _Label10;
		
		[AccessedThroughProperty("CheckBox1")]
		private CheckBox _CheckBox1;
		
		[AccessedThroughProperty("txtPath")]
		private TextBox _txtPath;
		
		[AccessedThroughProperty("Label2")]
		private Label _Label2;
		
		private IContainer components;
		
		[STAThread]
		public static void Main()
		{
			Application.Run(new Form1());
		}
		
		public Form1()
		{
			// Load is hooked before the controls exist, but Form1_Load does nothing, so the order
			// has no effect.
			this.Load += this.Form1_Load;
			this.InitializeComponent();
		}
		
		protected override void Dispose(bool disposing)
		{
			if (disposing && this.components != null)
			{
				this.components.Dispose();
			}
			base.Dispose(disposing);
		}
		
		internal virtual Button Button1
		{
			get
			{
				return this._Button1;
			}
			// The synchronized setter locks on the form instance. It unhooks Click from the old
			// button before hooking the new one, so replacing the control never leaves a handler
			// on a stale button or attached twice.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (this._Button1 != null)
				{
					this._Button1.Click -= this.Button1_Click;
				}
				this._Button1 = value;
				if (this._Button1 != null)
				{
					this._Button1.Click += this.Button1_Click;
				}
			}
		}
		
		internal virtual Label Label2
		{
			get
			{
				return this._Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label2 = value;
			}
		}
		
		internal virtual Label Label3
		{
			get
			{
				return this._Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label3 = value;
			}
		}
		
		internal virtual Label Label4
		{
			get
			{
				return this._Label4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label4 = value;
			}
		}
		
		internal virtual TextBox txtURL
		{
			get
			{
				return this._txtURL;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (this._txtURL != null)
				{
					this._txtURL.TextChanged -= this.txtURL_TextChanged;
				}
				this._txtURL = value;
				if (this._txtURL != null)
				{
					this._txtURL.TextChanged += this.txtURL_TextChanged;
				}
			}
		}
		
		internal virtual Label bl
		{
			get
			{
				return this._bl;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._bl = value;
			}
		}
		
		internal virtual Label Label5
		{
			get
			{
				return this._Label5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label5 = value;
			}
		}
		
		internal virtual LinkLabel LinkLabel1
		{
			get
			{
				return this._LinkLabel1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (this._LinkLabel1 != null)
				{
					this._LinkLabel1.LinkClicked -= this.LinkLabel1_LinkClicked;
				}
				this._LinkLabel1 = value;
				if (this._LinkLabel1 != null)
				{
					this._LinkLabel1.LinkClicked += this.LinkLabel1_LinkClicked;
				}
			}
		}
		
		internal virtual Button Button2
		{
			get
			{
				return this._Button2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (this._Button2 != null)
				{
					this._Button2.Click -= this.Button2_Click;
				}
				this._Button2 = value;
				if (this._Button2 != null)
				{
					this._Button2.Click += this.Button2_Click;
				}
			}
		}
		
		internal virtual TextBox txtPath
		{
			get
			{
				return this._txtPath;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._txtPath = value;
			}
		}
		
		internal virtual Label Label1
		{
			get
			{
				return this._Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label1 = value;
			}
		}
		
		internal virtual Label Label6
		{
			get
			{
				return this._Label6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label6 = value;
			}
		}
		
		internal virtual Label Label7
		{
			get
			{
				return this._Label7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label7 = value;
			}
		}
		
		internal virtual Label Label8
		{
			get
			{
				return this._Label8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label8 = value;
			}
		}
		
		internal virtual SaveFileDialog fb
		{
			get
			{
				return this._fb;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._fb = value;
			}
		}
		
		internal virtual CheckBox CheckBox1
		{
			get
			{
				return this._CheckBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (this._CheckBox1 != null)
				{
					this._CheckBox1.CheckedChanged -= this.CheckBox1_CheckedChanged;
				}
				this._CheckBox1 = value;
				if (this._CheckBox1 != null)
				{
					this._CheckBox1.CheckedChanged += this.CheckBox1_CheckedChanged;
				}
			}
		}
		
		internal virtual Label Label9
		{
			get
			{
				return this._Label9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label9 = value;
			}
		}
		
		internal virtual Label Label10
		{
			get
			{
				return this._Label10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label10 = value;
			}
		}
		
		[DebuggerStepThrough]
		private void InitializeComponent()
		{
			ResourceManager resourceManager = new ResourceManager(typeof(Form1));
			this.Button1 = new Button();
			this.bl = new Label();
			this.Label2 = new Label();
			this.Label3 = new Label();
			this.Label4 = new Label();
			this.txtURL = new TextBox();
			this.txtPath = new TextBox();
			this.Label5 = new Label();
			this.LinkLabel1 = new LinkLabel();
			this.Button2 = new Button();
			this.Label1 = new Label();
			this.Label6 = new Label();
			this.Label7 = new Label();
			this.Label8 = new Label();
			this.fb = new SaveFileDialog();
			this.CheckBox1 = new CheckBox();
			this.Label9 = new Label();
			this.Label10 = new Label();
			base.SuspendLayout();
			this.Button1.BackColor = SystemColors.Control;
			this.Button1.FlatStyle = FlatStyle.System;
			this.Button1.Font = new Font("Courier New", 12f, FontStyle.Bold, GraphicsUnit.Point, 0);
			this.Button1.Location = new Point(16, 272);
			this.Button1.Name = "Button1";
			this.Button1.Size = new Size(408, 40);
			this.Button1.TabIndex = 0;
			this.Button1.Text = "Download File";
			this.bl.BackColor = Color.Black;
			this.bl.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Bold, GraphicsUnit.Point, 0);
			this.bl.ForeColor = SystemColors.HighlightText;
			this.bl.Location = new Point(40, 61);
			this.bl.Name = "bl";
			this.bl.Size = new Size(392, 24);
			this.bl.TabIndex = 1;
			this.bl.Text = "<<<CHECK YOUR INTERNET CONNECTION BEFORE DOWNLOAD>>> Else cause errors.";
			this.bl.TextAlign = ContentAlignment.MiddleCenter;
			this.Label2.BackColor = Color.Black;
			this.Label2.Font = new Font("Times New Roman", 15.75f, FontStyle.Bold, GraphicsUnit.Point, 0);
			this.Label2.ForeColor = Color.Red;
			this.Label2.Location = new Point(28, 61);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(16, 24);
			this.Label2.TabIndex = 2;
			this.Label2.Text = "!";
			this.Label3.BackColor = Color.Black;
			this.Label3.Font = new Font("Comic Sans MS", 15.75f, FontStyle.Bold, GraphicsUnit.Point, 0);
			this.Label3.ForeColor = SystemColors.HighlightText;
			this.Label3.Location = new Point(88, 13);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(288, 40);
			this.Label3.TabIndex = 3;
			this.Label3.Text = "TORVOTIA EXE Downloader";
			this.Label3.TextAlign = ContentAlignment.MiddleCenter;
			this.Label4.BackColor = Color.Black;
			this.Label4.Font = new Font("Tahoma", 9.75f, FontStyle.Bold, GraphicsUnit.Point, 0);
			this.Label4.ForeColor = SystemColors.HighlightText;
			this.Label4.Location = new Point(16, 104);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(136, 16);
			this.Label4.TabIndex = 4;
			this.Label4.Text = "Downloading URL :";
			this.txtURL.Font = new Font("Tahoma", 8.25f, FontStyle.Bold, GraphicsUnit.Point, 0);
			this.txtURL.Location = new Point(18, 128);
			this.txtURL.Name = "txtURL";
			this.txtURL.Size = new Size(408, 21);
			this.txtURL.TabIndex = 5;
			this.txtURL.Text = "http://www.";
			this.txtPath.Font = new Font("Tahoma", 8.25f, FontStyle.Bold, GraphicsUnit.Point, 0);
			this.txtPath.Location = new Point(18, 192);
			this.txtPath.Name = "txtPath";
			this.txtPath.Size = new Size(408, 21);
			this.txtPath.TabIndex = 7;
			this.txtPath.Text = "No Path Specified.";
			this.Label5.BackColor = Color.Black;
			this.Label5.Font = new Font("Tahoma", 9.75f, FontStyle.Bold, GraphicsUnit.Point, 0);
			this.Label5.ForeColor = SystemColors.HighlightText;
			this.Label5.Location = new Point(16, 168);
			this.Label5.Name = "Label5";
			this.Label5.Size = new Size(136, 16);
			this.Label5.TabIndex = 6;
			this.Label5.Text = "Destination File :";
			this.LinkLabel1.BackColor = Color.Black;
			this.LinkLabel1.LinkColor = Color.FromArgb(255, 255, 128);
			this.LinkLabel1.Location = new Point(16, 240);
			this.LinkLabel1.Name = "LinkLabel1";
			this.LinkLabel1.Size = new Size(128, 16);
			this.LinkLabel1.TabIndex = 8;
			this.LinkLabel1.TabStop = true;
			this.LinkLabel1.Text = "Open Downloaded EXE";
			this.LinkLabel1.VisitedLinkColor = Color.FromArgb(255, 128, 128);
			this.Button2.BackColor = SystemColors.Control;
			this.Button2.FlatStyle = FlatStyle.System;
			this.Button2.Location = new Point(328, 216);
			this.Button2.Name = "Button2";
			this.Button2.Size = new Size(96, 24);
			this.Button2.TabIndex = 9;
			this.Button2.Text = "Browse";
			this.Label1.BackColor = Color.Black;
			this.Label1.Location = new Point(240, 48);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(8, 16);
			this.Label1.TabIndex = 10;
			this.Label6.BackColor = Color.Black;
			this.Label6.Location = new Point(240, 80);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(8, 40);
			this.Label6.TabIndex = 11;
			this.Label7.BackColor = Color.Black;
			this.Label7.Location = new Point(136, 104);
			this.Label7.Name = "Label7";
			this.Label7.Size = new Size(112, 16);
			this.Label7.TabIndex = 12;
			this.Label8.BackColor = Color.Black;
			this.Label8.Location = new Point(8, 104);
			this.Label8.Name = "Label8";
			this.Label8.Size = new Size(8, 232);
			this.Label8.TabIndex = 13;
			this.fb.FileName = "C:\\Documents and Settings\\All Users\\My Documents\\TORVOTIA Downloads";
			this.CheckBox1.BackColor = Color.Black;
			this.CheckBox1.ForeColor = Color.White;
			this.CheckBox1.Location = new Point(336, 336);
			this.CheckBox1.Name = "CheckBox1";
			this.CheckBox1.Size = new Size(104, 16);
			this.CheckBox1.TabIndex = 14;
			this.CheckBox1.Text = "Tranceparency";
			this.Label9.BackColor = Color.Black;
			this.Label9.Location = new Point(432, 61);
			this.Label9.Name = "Label9";
			this.Label9.Size = new Size(8, 283);
			this.Label9.TabIndex = 15;
			this.Label10.AutoSize = true;
			this.Label10.BackColor = Color.Black;
			this.Label10.Font = new Font("Comic Sans MS", 12f, FontStyle.Bold, GraphicsUnit.Point, 0);
			this.Label10.ForeColor = SystemColors.HighlightText;
			this.Label10.Location = new Point(8, 320);
			this.Label10.Name = "Label10";
			this.Label10.Size = new Size(263, 26);
			this.Label10.TabIndex = 16;
			this.Label10.Text = "Garberio Brivafen Creations";
			this.Label10.TextAlign = ContentAlignment.MiddleCenter;
			this.AutoScaleBaseSize = new Size(5, 13);
			base.BackColor = Color.Black;
			this.ClientSize = new Size(448, 350);
			base.Controls.Add(this.CheckBox1);
			base.Controls.Add(this.Label10);
			base.Controls.Add(this.Label9);
			base.Controls.Add(this.Label8);
			base.Controls.Add(this.Label7);
			base.Controls.Add(this.bl);
			base.Controls.Add(this.Label1);
			base.Controls.Add(this.Button2);
			base.Controls.Add(this.LinkLabel1);
			base.Controls.Add(this.txtPath);
			base.Controls.Add(this.Label5);
			base.Controls.Add(this.txtURL);
			base.Controls.Add(this.Label4);
			base.Controls.Add(this.Label3);
			base.Controls.Add(this.Label2);
			base.Controls.Add(this.Button1);
			base.Controls.Add(this.Label6);
			this.Icon = (Icon)resourceManager.GetObject("$this.Icon");
			this.MaximizeBox = false;
			this.MaximumSize = new Size(456, 384);
			this.MinimumSize = new Size(456, 384);
			base.Name = "Form1";
			this.StartPosition = FormStartPosition.CenterScreen;
			this.Text = "::::: TORVOTIA DOWNLOAD MANAGER FOR WINDOWS :::::";
			base.ResumeLayout(false);
		}
		
		private void Form1_Load(object sender, EventArgs e)
		{
		}
		
		private void Button1_Click(object sender, EventArgs e)
		{
			// The second form is created even when the download fails, but it is shown only after
			// DownloadFile returns.
			Form2 form = new Form2();
			try
			{
				using WebClient webClient = new WebClient();
				// DownloadFile blocks the UI thread until the whole response is written to the
				// path. The window cannot repaint or respond during that time.
				webClient.DownloadFile(this.txtURL.Text, this.txtPath.Text);
				form.Show();
			}
			catch (Exception ex)
			{
				// Only UnknownError and NameResolutionFailure get the two connection-advice boxes.
				// Every other exception shows its own message, including other WebException
				// statuses and bad URL or path arguments.
				if (ex is WebException webException && (webException.Status == WebExceptionStatus.UnknownError || webException.Status == WebExceptionStatus.NameResolutionFailure))
				{
					Interaction.MsgBox("Errors Occured During Downloading...", MsgBoxStyle.Critical, "::: TORVOTIA ERROR HANDLER :::");
					Interaction.MsgBox("Please Check your Internet Connection & Based URL is Correct.", MsgBoxStyle.Information, "::: TORVOTIA ERROR HANDLER  -TORVOTIA HELP :::");
					// Repaints the form after the modal boxes close.
					this.Refresh();
				}
				else
				{
					Interaction.MsgBox(ex.Message, MsgBoxStyle.Critical, "::: TORVOTIA ERROR HANDLER :::");
					this.Refresh();
				}
			}
		}
		
		private void txtURL_TextChanged(object sender, EventArgs e)
		{
			if (this.txtURL.Text == "" || this.txtURL.Text == "http://www")
			{
				this.txtURL.Text = "http://www.";
			}
		}
		
		private void Button2_Click(object sender, EventArgs e)
		{
			// The filter offers .exe files first and all files second. Any result other than OK
			// leaves txtPath unchanged; the dialog starts from the FileName set in
			// InitializeComponent.
			this.fb.Filter = "TORVOTIA Excutable Files (*.exe)|*.exe|Show All Files|*.*";
			if (this.fb.ShowDialog() != DialogResult.OK)
			{
				return;
			}
			this.txtPath.Text = this.fb.FileName;
		}
		
		private void LinkLabel1_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
		{
			// Dir returns an empty string when no file matches the path, so the link refuses to
			// launch anything until a file exists at txtPath.
			if (FileSystem.Dir(this.txtPath.Text, FileAttribute.Normal) == "")
			{
				Interaction.MsgBox("Download the File First!", MsgBoxStyle.Critical, "TORVOTIA File Runner");
				return;
			}
			using Process process = new Process();
			process.StartInfo.FileName = this.txtPath.Text;
			process.StartInfo.WindowStyle = ProcessWindowStyle.Normal;
			// With shell execution, the path is opened by its associated program, so a
			// non-executable file opens in its viewer. The using block disposes the Process object
			// right after Start, without waiting for the launched program.
			process.StartInfo.UseShellExecute = true;
			process.StartInfo.CreateNoWindow = false;
			process.Start();
		}
		
		private void CheckBox1_CheckedChanged(object sender, EventArgs e)
		{
			if (this.CheckBox1.Checked)
			{
				// Matching the key to the black BackColor makes every black-painted area
				// see-through, including the black labels. Unchecking assigns the empty default
				// Color, which turns transparency off.
				this.TransparencyKey = this.BackColor;
				return;
			}
			this.TransparencyKey = default(Color);
		}
	}
}
