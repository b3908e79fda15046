Partial Class Form1
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents drv As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents vol As System.Windows.Forms.TextBox
    Friend WithEvents b1 As System.Windows.Forms.Button
    Friend WithEvents d As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents drg As System.Windows.Forms.Label
    Friend WithEvents torvotia As System.Windows.Forms.Label
    Friend WithEvents c1 As System.Windows.Forms.CheckBox
    Friend WithEvents kos As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pol As System.Windows.Forms.Timer
    Friend WithEvents po As System.Windows.Forms.PictureBox
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label10 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.b1 = New System.Windows.Forms.Button
        Me.torvotia = New System.Windows.Forms.Label
        Me.drv = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.vol = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.d = New System.Windows.Forms.Label
        Me.drg = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.c1 = New System.Windows.Forms.CheckBox
        Me.kos = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.po = New System.Windows.Forms.PictureBox
        Me.pol = New System.Windows.Forms.Timer(Me.components)
        Me.Label10 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'b1
        '
        Me.b1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.b1.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b1.Location = New System.Drawing.Point(206, 240)
        Me.b1.Name = "b1"
        Me.b1.Size = New System.Drawing.Size(144, 32)
        Me.b1.TabIndex = 0
        Me.b1.Text = "Format Drive"
        '
        'torvotia
        '
        Me.torvotia.AutoSize = True
        Me.torvotia.BackColor = System.Drawing.SystemColors.Info
        Me.torvotia.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.torvotia.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.torvotia.Location = New System.Drawing.Point(61, 296)
        Me.torvotia.Name = "torvotia"
        Me.torvotia.Size = New System.Drawing.Size(245, 25)
        Me.torvotia.TabIndex = 1
        Me.torvotia.Text = "Bluepine Labs."
        Me.torvotia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'drv
        '
        Me.drv.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drv.Location = New System.Drawing.Point(134, 104)
        Me.drv.MaxLength = 1
        Me.drv.Name = "drv"
        Me.drv.Size = New System.Drawing.Size(24, 34)
        Me.drv.TabIndex = 2
        Me.drv.Text = "D"
        Me.drv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(30, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Format Drive:         :"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(91, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(187, 24)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "TORVOTIA Disk Formatter"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'vol
        '
        Me.vol.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vol.Location = New System.Drawing.Point(160, 152)
        Me.vol.MaxLength = 10
        Me.vol.Name = "vol"
        Me.vol.Size = New System.Drawing.Size(160, 23)
        Me.vol.TabIndex = 5
        Me.vol.Text = ""
        Me.vol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(30, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "New Volume Name:"
        '
        'd
        '
        Me.d.AutoSize = True
        Me.d.BackColor = System.Drawing.Color.Black
        Me.d.ForeColor = System.Drawing.Color.White
        Me.d.Location = New System.Drawing.Point(14, 40)
        Me.d.Name = "d"
        Me.d.Size = New System.Drawing.Size(75, 16)
        Me.d.TabIndex = 8
        Me.d.Text = "Logical Drives"
        '
        'drg
        '
        Me.drg.BackColor = System.Drawing.Color.Black
        Me.drg.Location = New System.Drawing.Point(6, 16)
        Me.drg.Name = "drg"
        Me.drg.Size = New System.Drawing.Size(360, 216)
        Me.drg.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(6, 280)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(360, 8)
        Me.Label6.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(6, 232)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(8, 112)
        Me.Label7.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(358, 232)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(8, 112)
        Me.Label8.TabIndex = 12
        '
        'c1
        '
        Me.c1.BackColor = System.Drawing.Color.White
        Me.c1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.c1.Checked = True
        Me.c1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.c1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.c1.ForeColor = System.Drawing.Color.White
        Me.c1.Location = New System.Drawing.Point(257, 328)
        Me.c1.Name = "c1"
        Me.c1.Size = New System.Drawing.Size(104, 16)
        Me.c1.TabIndex = 17
        Me.c1.Text = "Tranceparency"
        '
        'kos
        '
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(8, 328)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 16)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Send your ideas to ideas@bluepine.example"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(48, 201)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(280, 32)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Can't format Windows Installed drives, CD/DVD drives And this programme's path."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(32, 200)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 24)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "!"
        '
        'po
        '
        Me.po.Image = CType(resources.GetObject("po.Image"), System.Drawing.Image)
        Me.po.Location = New System.Drawing.Point(240, 40)
        Me.po.Name = "po"
        Me.po.Size = New System.Drawing.Size(112, 104)
        Me.po.TabIndex = 21
        Me.po.TabStop = False
        '
        'pol
        '
        Me.pol.Enabled = True
        Me.pol.Interval = 1000
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(336, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 104)
        Me.Label10.TabIndex = 22
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ClientSize = New System.Drawing.Size(370, 352)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.po)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.d)
        Me.Controls.Add(Me.vol)
        Me.Controls.Add(Me.drv)
        Me.Controls.Add(Me.torvotia)
        Me.Controls.Add(Me.c1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.b1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.drg)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Disk Formatter for WINDOWS®         -TORVOTIA Creations"
        Me.TransparencyKey = System.Drawing.Color.LightSkyBlue
        Me.ResumeLayout(False)

    End Sub

End Class
