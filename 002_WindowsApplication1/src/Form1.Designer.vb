Partial Class Form1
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents s As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents d As System.Windows.Forms.TextBox
    Friend WithEvents t As System.Windows.Forms.Timer
    Friend WithEvents g As System.Windows.Forms.ContextMenu
    Friend WithEvents a As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.s = New System.Windows.Forms.ListBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.d = New System.Windows.Forms.TextBox
        Me.t = New System.Windows.Forms.Timer(Me.components)
        Me.g = New System.Windows.Forms.ContextMenu
        Me.a = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        's
        '
        Me.s.BackColor = System.Drawing.SystemColors.Window
        Me.s.Cursor = System.Windows.Forms.Cursors.NoMoveVert
        Me.s.Items.AddRange(New Object() {"ADSL", "Anti-Virus Programes", "Application Softwares", "Bit", "BPS", "Broadband", "Byte", "CD ROM", "Client", "CPU", "CRT monitor", "DVD ROM", "E- Commerce", "E- mail", "Firewall", "Floppy Disk", "Format", "GB", "GUI", "Hard Disk", "Hardware", "ICT", "Ink Jet printer", "Input device", "Input/Output device", "Internet", "IT", "KB", "LAN", "Laser printer", "LCD monitor", "Main-Frame Computer", "MB", "Memory", "Minicomputer", "Modem", "Monitor", "OS", "Output device", "Password", "PC", "Plotter", "Printer", "RAM", "Removable Storage Device", "ROM", "Server", "TB", "Telex", "Virus", "WAN", "WWW", "Zip Drive"})
        Me.s.Location = New System.Drawing.Point(8, 48)
        Me.s.Name = "s"
        Me.s.Size = New System.Drawing.Size(256, 342)
        Me.s.Sorted = True
        Me.s.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Silver
        Me.TextBox1.Location = New System.Drawing.Point(8, 16)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(256, 23)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "<Search Text Here.>"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.Label1.Location = New System.Drawing.Point(560, 400)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "contact@mail.example"
        '
        'd
        '
        Me.d.Cursor = System.Windows.Forms.Cursors.Hand
        Me.d.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d.Location = New System.Drawing.Point(280, 16)
        Me.d.Multiline = True
        Me.d.Name = "d"
        Me.d.ReadOnly = True
        Me.d.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.d.Size = New System.Drawing.Size(384, 376)
        Me.d.TabIndex = 6
        Me.d.Text = "                       Garberio Brivafen Creations."
        '
        't
        '
        Me.t.Enabled = True
        Me.t.Interval = 1000
        '
        'g
        '
        Me.g.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.a, Me.MenuItem1, Me.MenuItem2})
        '
        'a
        '
        Me.a.Enabled = False
        Me.a.Index = 0
        Me.a.Text = "Garberio Brivafen Creations."
        '
        'MenuItem1
        '
        Me.MenuItem1.Enabled = False
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "All Rights Reserved."
        '
        'MenuItem2
        '
        Me.MenuItem2.Enabled = False
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "(c) 2009 TORVOTIA CREATIONS"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(674, 432)
        Me.Controls.Add(Me.d)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.s)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(680, 456)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(680, 456)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TORVOTIA Dictionary for ICT    -Garberio Brivafen Creations"
        Me.ResumeLayout(False)

    End Sub

End Class
