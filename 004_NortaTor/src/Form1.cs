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
	using Microsoft.VisualBasic.CompilerServices;
	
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
			this.Load += this.Form1_Load;
			this.InitializeComponent();
		}
		
		protected override void Dispose(bool disposing)
		{
			if (disposing && this.components != null)
			{
				((IDisposable)this.components).Dispose();
			}
			base.Dispose(disposing);
		}
		
		internal virtual Button Button1
		{
			get
			{
				return this._Button1;
			}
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
			Button button = this.Button1;
			Point point = new Point(16, 272);
			button.Location = point;
			this.Button1.Name = "Button1";
			Button button2 = this.Button1;
			Size size = new Size(408, 40);
			button2.Size = size;
			this.Button1.TabIndex = 0;
			this.Button1.Text = "Download File";
			this.bl.BackColor = Color.Black;
			this.bl.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Bold, GraphicsUnit.Point, 0);
			this.bl.ForeColor = SystemColors.HighlightText;
			Label label = this.bl;
			point = new Point(40, 61);
			label.Location = point;
			this.bl.Name = "bl";
			Label label2 = this.bl;
			size = new Size(392, 24);
			label2.Size = size;
			this.bl.TabIndex = 1;
			this.bl.Text = "<<<CHECK YOUR INTERNET CONNECTION BEFORE DOWNLOAD>>> Else cause errors.";
			this.bl.TextAlign = ContentAlignment.MiddleCenter;
			this.Label2.BackColor = Color.Black;
			this.Label2.Font = new Font("Times New Roman", 15.75f, FontStyle.Bold, GraphicsUnit.Point, 0);
			this.Label2.ForeColor = Color.Red;
			Label label3 = this.Label2;
			point = new Point(28, 61);
			label3.Location = point;
			this.Label2.Name = "Label2";
			Label label4 = this.Label2;
			size = new Size(16, 24);
			label4.Size = size;
			this.Label2.TabIndex = 2;
			this.Label2.Text = "!";
			this.Label3.BackColor = Color.Black;
			this.Label3.Font = new Font("Comic Sans MS", 15.75f, FontStyle.Bold, GraphicsUnit.Point, 0);
			this.Label3.ForeColor = SystemColors.HighlightText;
			Label label5 = this.Label3;
			point = new Point(88, 13);
			label5.Location = point;
			this.Label3.Name = "Label3";
			Label label6 = this.Label3;
			size = new Size(288, 40);
			label6.Size = size;
			this.Label3.TabIndex = 3;
			this.Label3.Text = "TORVOTIA EXE Downloader";
			this.Label3.TextAlign = ContentAlignment.MiddleCenter;
			this.Label4.BackColor = Color.Black;
			this.Label4.Font = new Font("Tahoma", 9.75f, FontStyle.Bold, GraphicsUnit.Point, 0);
			this.Label4.ForeColor = SystemColors.HighlightText;
			Label label7 = this.Label4;
			point = new Point(16, 104);
			label7.Location = point;
			this.Label4.Name = "Label4";
			Label label8 = this.Label4;
			size = new Size(136, 16);
			label8.Size = size;
			this.Label4.TabIndex = 4;
			this.Label4.Text = "Downloading URL :";
			this.txtURL.Font = new Font("Tahoma", 8.25f, FontStyle.Bold, GraphicsUnit.Point, 0);
			TextBox textBox = this.txtURL;
			point = new Point(18, 128);
			textBox.Location = point;
			this.txtURL.Name = "txtURL";
			TextBox textBox2 = this.txtURL;
			size = new Size(408, 21);
			textBox2.Size = size;
			this.txtURL.TabIndex = 5;
			this.txtURL.Text = "http://www.";
			this.txtPath.Font = new Font("Tahoma", 8.25f, FontStyle.Bold, GraphicsUnit.Point, 0);
			TextBox textBox3 = this.txtPath;
			point = new Point(18, 192);
			textBox3.Location = point;
			this.txtPath.Name = "txtPath";
			TextBox textBox4 = this.txtPath;
			size = new Size(408, 21);
			textBox4.Size = size;
			this.txtPath.TabIndex = 7;
			this.txtPath.Text = "No Path Specified.";
			this.Label5.BackColor = Color.Black;
			this.Label5.Font = new Font("Tahoma", 9.75f, FontStyle.Bold, GraphicsUnit.Point, 0);
			this.Label5.ForeColor = SystemColors.HighlightText;
			Label label9 = this.Label5;
			point = new Point(16, 168);
			label9.Location = point;
			this.Label5.Name = "Label5";
			Label label10 = this.Label5;
			size = new Size(136, 16);
			label10.Size = size;
			this.Label5.TabIndex = 6;
			this.Label5.Text = "Destination File :";
			this.LinkLabel1.BackColor = Color.Black;
			this.LinkLabel1.LinkColor = Color.FromArgb(255, 255, 128);
			LinkLabel linkLabel = this.LinkLabel1;
			point = new Point(16, 240);
			linkLabel.Location = point;
			this.LinkLabel1.Name = "LinkLabel1";
			LinkLabel linkLabel2 = this.LinkLabel1;
			size = new Size(128, 16);
			linkLabel2.Size = size;
			this.LinkLabel1.TabIndex = 8;
			this.LinkLabel1.TabStop = true;
			this.LinkLabel1.Text = "Open Downloaded EXE";
			this.LinkLabel1.VisitedLinkColor = Color.FromArgb(255, 128, 128);
			this.Button2.BackColor = SystemColors.Control;
			this.Button2.FlatStyle = FlatStyle.System;
			Button button3 = this.Button2;
			point = new Point(328, 216);
			button3.Location = point;
			this.Button2.Name = "Button2";
			Button button4 = this.Button2;
			size = new Size(96, 24);
			button4.Size = size;
			this.Button2.TabIndex = 9;
			this.Button2.Text = "Browse";
			this.Label1.BackColor = Color.Black;
			Label label11 = this.Label1;
			point = new Point(240, 48);
			label11.Location = point;
			this.Label1.Name = "Label1";
			Label label12 = this.Label1;
			size = new Size(8, 16);
			label12.Size = size;
			this.Label1.TabIndex = 10;
			this.Label6.BackColor = Color.Black;
			Label label13 = this.Label6;
			point = new Point(240, 80);
			label13.Location = point;
			this.Label6.Name = "Label6";
			Label label14 = this.Label6;
			size = new Size(8, 40);
			label14.Size = size;
			this.Label6.TabIndex = 11;
			this.Label7.BackColor = Color.Black;
			Label label15 = this.Label7;
			point = new Point(136, 104);
			label15.Location = point;
			this.Label7.Name = "Label7";
			Label label16 = this.Label7;
			size = new Size(112, 16);
			label16.Size = size;
			this.Label7.TabIndex = 12;
			this.Label8.BackColor = Color.Black;
			Label label17 = this.Label8;
			point = new Point(8, 104);
			label17.Location = point;
			this.Label8.Name = "Label8";
			Label label18 = this.Label8;
			size = new Size(8, 232);
			label18.Size = size;
			this.Label8.TabIndex = 13;
			this.fb.FileName = "C:\\Documents and Settings\\All Users\\My Documents\\TORVOTIA Downloads";
			this.CheckBox1.BackColor = Color.Black;
			this.CheckBox1.ForeColor = Color.White;
			CheckBox checkBox = this.CheckBox1;
			point = new Point(336, 336);
			checkBox.Location = point;
			this.CheckBox1.Name = "CheckBox1";
			CheckBox checkBox2 = this.CheckBox1;
			size = new Size(104, 16);
			checkBox2.Size = size;
			this.CheckBox1.TabIndex = 14;
			this.CheckBox1.Text = "Tranceparency";
			this.Label9.BackColor = Color.Black;
			Label label19 = this.Label9;
			point = new Point(432, 61);
			label19.Location = point;
			this.Label9.Name = "Label9";
			Label label20 = this.Label9;
			size = new Size(8, 283);
			label20.Size = size;
			this.Label9.TabIndex = 15;
			this.Label10.AutoSize = true;
			this.Label10.BackColor = Color.Black;
			this.Label10.Font = new Font("Comic Sans MS", 12f, FontStyle.Bold, GraphicsUnit.Point, 0);
			this.Label10.ForeColor = SystemColors.HighlightText;
			Label label21 = this.Label10;
			point = new Point(8, 320);
			label21.Location = point;
			this.Label10.Name = "Label10";
			Label label22 = this.Label10;
			size = new Size(263, 26);
			label22.Size = size;
			this.Label10.TabIndex = 16;
			this.Label10.Text = "Garberio Brivafen Creations";
			this.Label10.TextAlign = ContentAlignment.MiddleCenter;
			Form form = this;
			size = new Size(5, 13);
			form.AutoScaleBaseSize = size;
			base.BackColor = Color.Black;
			Form form2 = this;
			size = new Size(448, 350);
			form2.ClientSize = size;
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
			Form form3 = this;
			size = new Size(456, 384);
			form3.MaximumSize = size;
			Form form4 = this;
			size = new Size(456, 384);
			form4.MinimumSize = size;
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
			Form2 form = new Form2();
			try
			{
				using WebClient webClient = new WebClient();
				webClient.DownloadFile(this.txtURL.Text, this.txtPath.Text);
				form.Show();
			}
			catch (Exception ex)
			{
				if (ex is WebException webException && (webException.Status == WebExceptionStatus.UnknownError || webException.Status == WebExceptionStatus.NameResolutionFailure))
				{
					Interaction.MsgBox("Errors Occured During Downloading...", MsgBoxStyle.Critical, "::: TORVOTIA ERROR HANDLER :::");
					Interaction.MsgBox("Please Check your Internet Connection & Based URL is Correct.", MsgBoxStyle.Information, "::: TORVOTIA ERROR HANDLER  -TORVOTIA HELP :::");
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
			if (Operators.CompareString(this.txtURL.Text, "", TextCompare: false) == 0 || Operators.CompareString(this.txtURL.Text, "http://www", TextCompare: false) == 0)
			{
				this.txtURL.Text = "http://www.";
			}
		}
		
		private void Button2_Click(object sender, EventArgs e)
		{
			this.fb.Filter = "TORVOTIA Excutable Files (*.exe)|*.exe|Show All Files|*.*";
			if (this.fb.ShowDialog() != DialogResult.OK)
			{
				return;
			}
			this.txtPath.Text = this.fb.FileName;
		}
		
		private void LinkLabel1_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
		{
			if (Operators.CompareString(FileSystem.Dir(this.txtPath.Text, FileAttribute.Normal), "", TextCompare: false) == 0)
			{
				Interaction.MsgBox("Download the File First!", MsgBoxStyle.Critical, "TORVOTIA File Runner");
				return;
			}
			using Process process = new Process();
			process.StartInfo.FileName = this.txtPath.Text;
			process.StartInfo.WindowStyle = ProcessWindowStyle.Normal;
			process.StartInfo.UseShellExecute = true;
			process.StartInfo.CreateNoWindow = false;
			process.Start();
		}
		
		private void CheckBox1_CheckedChanged(object sender, EventArgs e)
		{
			if (this.CheckBox1.Checked)
			{
				this.TransparencyKey = this.BackColor;
				return;
			}
			this.TransparencyKey = default(Color);
		}
	}
}
