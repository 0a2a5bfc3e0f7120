Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveimageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Deletelast = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitprogramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rotate30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rotate36ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rotate45ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rotate180ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InflateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreDefaultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Deleteall = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton0 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.CheckBox51 = New System.Windows.Forms.CheckBox()
        Me.CheckBox50 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.ColourArrow = New System.Windows.Forms.Button()
        Me.ColourSquare = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Arrow11 = New System.Windows.Forms.Button()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.Arrow12 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Arrow13 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Arrow14 = New System.Windows.Forms.Button()
        Me.Arrow15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Arrow16 = New System.Windows.Forms.Button()
        Me.Arrow50 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Arrow17 = New System.Windows.Forms.Button()
        Me.Arrow52 = New System.Windows.Forms.Button()
        Me.Arrow51 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Arrow18 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Arrow1 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Arrow2 = New System.Windows.Forms.Button()
        Me.Arrow3 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Arrow4 = New System.Windows.Forms.Button()
        Me.Arrow5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Arrow6 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Arrow7 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Arrow8 = New System.Windows.Forms.Button()
        Me.Button0 = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Arrow9 = New System.Windows.Forms.Button()
        Me.Arrow10 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Delete1 = New System.Windows.Forms.Button()
        Me.Delete2 = New System.Windows.Forms.Button()
        Me.Rotate = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CheckBox52 = New System.Windows.Forms.CheckBox()
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveimageToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.LoadToolStripMenuItem.Text = "Load data"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.SaveToolStripMenuItem.Text = "Save data"
        '
        'SaveimageToolStripMenuItem
        '
        Me.SaveimageToolStripMenuItem.Name = "SaveimageToolStripMenuItem"
        Me.SaveimageToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.SaveimageToolStripMenuItem.Text = "Save image"
        '
        'Deletelast
        '
        Me.Deletelast.Name = "Deletelast"
        Me.Deletelast.Size = New System.Drawing.Size(111, 20)
        Me.Deletelast.Text = "Delete last polygon"
        '
        'ExitprogramToolStripMenuItem
        '
        Me.ExitprogramToolStripMenuItem.Name = "ExitprogramToolStripMenuItem"
        Me.ExitprogramToolStripMenuItem.Size = New System.Drawing.Size(80, 20)
        Me.ExitprogramToolStripMenuItem.Text = "Exit program"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(876, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip2"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadToolStripMenuItem1, Me.SaveToolStripMenuItem1, Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem1.Text = "File"
        '
        'LoadToolStripMenuItem1
        '
        Me.LoadToolStripMenuItem1.Name = "LoadToolStripMenuItem1"
        Me.LoadToolStripMenuItem1.Size = New System.Drawing.Size(170, 22)
        Me.LoadToolStripMenuItem1.Text = "Load data from..."
        '
        'SaveToolStripMenuItem1
        '
        Me.SaveToolStripMenuItem1.Name = "SaveToolStripMenuItem1"
        Me.SaveToolStripMenuItem1.Size = New System.Drawing.Size(170, 22)
        Me.SaveToolStripMenuItem1.Text = "Save data as..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuItem1.Text = "Save data to..."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuItem2.Text = "Save image as..."
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Rotate30ToolStripMenuItem, Me.Rotate36ToolStripMenuItem, Me.Rotate45ToolStripMenuItem, Me.Rotate180ToolStripMenuItem, Me.InflateToolStripMenuItem})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripMenuItem3.Text = "Edit"
        '
        'Rotate30ToolStripMenuItem
        '
        Me.Rotate30ToolStripMenuItem.Name = "Rotate30ToolStripMenuItem"
        Me.Rotate30ToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.Rotate30ToolStripMenuItem.Text = "Rotate 30°"
        '
        'Rotate36ToolStripMenuItem
        '
        Me.Rotate36ToolStripMenuItem.Name = "Rotate36ToolStripMenuItem"
        Me.Rotate36ToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.Rotate36ToolStripMenuItem.Text = "Rotate 36°"
        '
        'Rotate45ToolStripMenuItem
        '
        Me.Rotate45ToolStripMenuItem.Name = "Rotate45ToolStripMenuItem"
        Me.Rotate45ToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.Rotate45ToolStripMenuItem.Text = "Rotate 45°"
        '
        'Rotate180ToolStripMenuItem
        '
        Me.Rotate180ToolStripMenuItem.Name = "Rotate180ToolStripMenuItem"
        Me.Rotate180ToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.Rotate180ToolStripMenuItem.Text = "Rotate 180°"
        '
        'InflateToolStripMenuItem
        '
        Me.InflateToolStripMenuItem.Name = "InflateToolStripMenuItem"
        Me.InflateToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.InflateToolStripMenuItem.Text = "Inflate"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RestoreDefaultToolStripMenuItem})
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(55, 20)
        Me.ToolStripMenuItem4.Text = "Colours"
        '
        'RestoreDefaultToolStripMenuItem
        '
        Me.RestoreDefaultToolStripMenuItem.Name = "RestoreDefaultToolStripMenuItem"
        Me.RestoreDefaultToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.RestoreDefaultToolStripMenuItem.Text = "Restore Default"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'Deleteall
        '
        Me.Deleteall.Name = "Deleteall"
        Me.Deleteall.Size = New System.Drawing.Size(109, 20)
        Me.Deleteall.Text = "Delete all polygons"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TrackBar1
        '
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Location = New System.Drawing.Point(718, 0)
        Me.TrackBar1.Maximum = 20
        Me.TrackBar1.Minimum = 2
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(151, 45)
        Me.TrackBar1.TabIndex = 6
        Me.TrackBar1.Value = 20
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(612, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Scale factor"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox1.Location = New System.Drawing.Point(68, 24)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(801, 47)
        Me.RichTextBox1.TabIndex = 8
        Me.RichTextBox1.Text = "Enter explanatory notes here."
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.RadioButton18)
        Me.Panel1.Controls.Add(Me.RadioButton17)
        Me.Panel1.Controls.Add(Me.RadioButton16)
        Me.Panel1.Controls.Add(Me.RadioButton15)
        Me.Panel1.Controls.Add(Me.RadioButton14)
        Me.Panel1.Controls.Add(Me.RadioButton13)
        Me.Panel1.Controls.Add(Me.RadioButton12)
        Me.Panel1.Controls.Add(Me.RadioButton11)
        Me.Panel1.Controls.Add(Me.RadioButton10)
        Me.Panel1.Controls.Add(Me.RadioButton9)
        Me.Panel1.Controls.Add(Me.RadioButton8)
        Me.Panel1.Controls.Add(Me.RadioButton7)
        Me.Panel1.Controls.Add(Me.RadioButton6)
        Me.Panel1.Controls.Add(Me.RadioButton5)
        Me.Panel1.Controls.Add(Me.RadioButton4)
        Me.Panel1.Controls.Add(Me.RadioButton3)
        Me.Panel1.Controls.Add(Me.RadioButton2)
        Me.Panel1.Controls.Add(Me.RadioButton0)
        Me.Panel1.Controls.Add(Me.RadioButton1)
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(21, 574)
        Me.Panel1.TabIndex = 13
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton18.Location = New System.Drawing.Point(3, 528)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton18.TabIndex = 8
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Tag = "A18"
        Me.RadioButton18.UseVisualStyleBackColor = False
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton17.Location = New System.Drawing.Point(3, 501)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton17.TabIndex = 10
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Tag = "A17"
        Me.RadioButton17.UseVisualStyleBackColor = False
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton16.Location = New System.Drawing.Point(3, 474)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton16.TabIndex = 9
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Tag = "A16"
        Me.RadioButton16.UseVisualStyleBackColor = False
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton15.Location = New System.Drawing.Point(3, 447)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton15.TabIndex = 2
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Tag = "A15"
        Me.RadioButton15.UseVisualStyleBackColor = False
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton14.Location = New System.Drawing.Point(3, 420)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton14.TabIndex = 1
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Tag = "A14"
        Me.RadioButton14.UseVisualStyleBackColor = False
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton13.Location = New System.Drawing.Point(3, 393)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton13.TabIndex = 3
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "A13"
        Me.RadioButton13.UseVisualStyleBackColor = False
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton12.Location = New System.Drawing.Point(3, 366)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton12.TabIndex = 5
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "A12"
        Me.RadioButton12.UseVisualStyleBackColor = False
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton11.Location = New System.Drawing.Point(3, 339)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton11.TabIndex = 4
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "A11"
        Me.RadioButton11.UseVisualStyleBackColor = False
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton10.Location = New System.Drawing.Point(3, 311)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "A10"
        Me.RadioButton10.UseVisualStyleBackColor = False
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton9.Location = New System.Drawing.Point(3, 284)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton9.TabIndex = 0
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "A9"
        Me.RadioButton9.UseVisualStyleBackColor = False
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton8.Location = New System.Drawing.Point(3, 257)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton8.TabIndex = 0
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "A8"
        Me.RadioButton8.UseVisualStyleBackColor = False
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton7.Location = New System.Drawing.Point(3, 230)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton7.TabIndex = 0
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "A7"
        Me.RadioButton7.UseVisualStyleBackColor = False
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton6.Location = New System.Drawing.Point(3, 203)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "A6"
        Me.RadioButton6.UseVisualStyleBackColor = False
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton5.Location = New System.Drawing.Point(3, 176)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "A5"
        Me.RadioButton5.UseVisualStyleBackColor = False
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton4.Location = New System.Drawing.Point(3, 149)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton4.TabIndex = 0
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "A4"
        Me.RadioButton4.UseVisualStyleBackColor = False
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton3.Location = New System.Drawing.Point(3, 122)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "A3"
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton2.Location = New System.Drawing.Point(3, 95)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "A2"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'RadioButton0
        '
        Me.RadioButton0.AutoSize = True
        Me.RadioButton0.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton0.Location = New System.Drawing.Point(3, 8)
        Me.RadioButton0.Name = "RadioButton0"
        Me.RadioButton0.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton0.TabIndex = 0
        Me.RadioButton0.TabStop = True
        Me.RadioButton0.Tag = "A0"
        Me.RadioButton0.UseVisualStyleBackColor = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.SystemColors.Control
        Me.RadioButton1.Location = New System.Drawing.Point(3, 68)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "A1"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'CheckBox51
        '
        Me.CheckBox51.AutoSize = True
        Me.CheckBox51.Location = New System.Drawing.Point(4, 31)
        Me.CheckBox51.Name = "CheckBox51"
        Me.CheckBox51.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox51.TabIndex = 11
        Me.CheckBox51.Tag = "A51"
        Me.ToolTip1.SetToolTip(Me.CheckBox51, "Turns the thick line on and off")
        Me.CheckBox51.UseVisualStyleBackColor = True
        '
        'CheckBox50
        '
        Me.CheckBox50.AutoSize = True
        Me.CheckBox50.Location = New System.Drawing.Point(4, 4)
        Me.CheckBox50.Name = "CheckBox50"
        Me.CheckBox50.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox50.TabIndex = 11
        Me.CheckBox50.Tag = "A50"
        Me.ToolTip1.SetToolTip(Me.CheckBox50, "Turns the thin line on and off")
        Me.CheckBox50.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.NumericUpDown1)
        Me.Panel2.Controls.Add(Me.ColourArrow)
        Me.Panel2.Controls.Add(Me.ColourSquare)
        Me.Panel2.Controls.Add(Me.Button15)
        Me.Panel2.Controls.Add(Me.Arrow11)
        Me.Panel2.Controls.Add(Me.Button52)
        Me.Panel2.Controls.Add(Me.Button51)
        Me.Panel2.Controls.Add(Me.Button18)
        Me.Panel2.Controls.Add(Me.Button50)
        Me.Panel2.Controls.Add(Me.Arrow12)
        Me.Panel2.Controls.Add(Me.Button17)
        Me.Panel2.Controls.Add(Me.Arrow13)
        Me.Panel2.Controls.Add(Me.Button16)
        Me.Panel2.Controls.Add(Me.Arrow14)
        Me.Panel2.Controls.Add(Me.Arrow15)
        Me.Panel2.Controls.Add(Me.Button14)
        Me.Panel2.Controls.Add(Me.Arrow16)
        Me.Panel2.Controls.Add(Me.Arrow50)
        Me.Panel2.Controls.Add(Me.Button13)
        Me.Panel2.Controls.Add(Me.Arrow17)
        Me.Panel2.Controls.Add(Me.Arrow52)
        Me.Panel2.Controls.Add(Me.Arrow51)
        Me.Panel2.Controls.Add(Me.Button12)
        Me.Panel2.Controls.Add(Me.Arrow18)
        Me.Panel2.Controls.Add(Me.Button11)
        Me.Panel2.Controls.Add(Me.Button10)
        Me.Panel2.Controls.Add(Me.Button5)
        Me.Panel2.Controls.Add(Me.Button9)
        Me.Panel2.Controls.Add(Me.Arrow1)
        Me.Panel2.Controls.Add(Me.Button8)
        Me.Panel2.Controls.Add(Me.Arrow2)
        Me.Panel2.Controls.Add(Me.Arrow3)
        Me.Panel2.Controls.Add(Me.Button6)
        Me.Panel2.Controls.Add(Me.Arrow4)
        Me.Panel2.Controls.Add(Me.Arrow5)
        Me.Panel2.Controls.Add(Me.Button4)
        Me.Panel2.Controls.Add(Me.Arrow6)
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.Arrow7)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Arrow8)
        Me.Panel2.Controls.Add(Me.Button0)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Arrow9)
        Me.Panel2.Controls.Add(Me.Arrow10)
        Me.Panel2.Location = New System.Drawing.Point(21, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(48, 681)
        Me.Panel2.TabIndex = 14
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(0, 228)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(33, 20)
        Me.NumericUpDown1.TabIndex = 27
        Me.NumericUpDown1.Tag = "B7"
        Me.NumericUpDown1.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'ColourArrow
        '
        Me.ColourArrow.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ColourArrow.FlatAppearance.BorderSize = 0
        Me.ColourArrow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColourArrow.Image = CType(resources.GetObject("ColourArrow.Image"), System.Drawing.Image)
        Me.ColourArrow.Location = New System.Drawing.Point(31, 32)
        Me.ColourArrow.Name = "ColourArrow"
        Me.ColourArrow.Size = New System.Drawing.Size(10, 15)
        Me.ColourArrow.TabIndex = 26
        Me.ColourArrow.Tag = ""
        Me.ToolTip1.SetToolTip(Me.ColourArrow, "Opens Colour Picker")
        Me.ColourArrow.UseVisualStyleBackColor = True
        '
        'ColourSquare
        '
        Me.ColourSquare.BackColor = System.Drawing.Color.Red
        Me.ColourSquare.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.ColourSquare.FlatAppearance.BorderSize = 0
        Me.ColourSquare.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColourSquare.Location = New System.Drawing.Point(6, 32)
        Me.ColourSquare.Margin = New System.Windows.Forms.Padding(0)
        Me.ColourSquare.Name = "ColourSquare"
        Me.ColourSquare.Size = New System.Drawing.Size(15, 15)
        Me.ColourSquare.TabIndex = 25
        Me.ColourSquare.Tag = ""
        Me.ToolTip1.SetToolTip(Me.ColourSquare, "Equilateral triangle")
        Me.ColourSquare.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Red
        Me.Button15.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button15.FlatAppearance.BorderSize = 0
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Image = CType(resources.GetObject("Button15.Image"), System.Drawing.Image)
        Me.Button15.Location = New System.Drawing.Point(6, 445)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(15, 15)
        Me.Button15.TabIndex = 19
        Me.Button15.Tag = "B15"
        Me.ToolTip1.SetToolTip(Me.Button15, "36° Rhombus")
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Arrow11
        '
        Me.Arrow11.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow11.FlatAppearance.BorderSize = 0
        Me.Arrow11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow11.Image = CType(resources.GetObject("Arrow11.Image"), System.Drawing.Image)
        Me.Arrow11.Location = New System.Drawing.Point(31, 337)
        Me.Arrow11.Name = "Arrow11"
        Me.Arrow11.Size = New System.Drawing.Size(10, 15)
        Me.Arrow11.TabIndex = 15
        Me.Arrow11.Tag = "C11"
        Me.ToolTip1.SetToolTip(Me.Arrow11, "Opens Colour Picker")
        Me.Arrow11.UseVisualStyleBackColor = True
        '
        'Button52
        '
        Me.Button52.BackColor = System.Drawing.Color.Red
        Me.Button52.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button52.FlatAppearance.BorderSize = 0
        Me.Button52.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button52.Image = CType(resources.GetObject("Button52.Image"), System.Drawing.Image)
        Me.Button52.Location = New System.Drawing.Point(6, 627)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(15, 15)
        Me.Button52.TabIndex = 16
        Me.Button52.Tag = "B52"
        Me.Button52.UseVisualStyleBackColor = False
        '
        'Button51
        '
        Me.Button51.BackColor = System.Drawing.Color.Red
        Me.Button51.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button51.FlatAppearance.BorderSize = 0
        Me.Button51.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button51.Image = CType(resources.GetObject("Button51.Image"), System.Drawing.Image)
        Me.Button51.Location = New System.Drawing.Point(6, 600)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(15, 15)
        Me.Button51.TabIndex = 16
        Me.Button51.Tag = "B51"
        Me.ToolTip1.SetToolTip(Me.Button51, "Turns the thick line on and off")
        Me.Button51.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.Red
        Me.Button18.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button18.FlatAppearance.BorderSize = 0
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Image = CType(resources.GetObject("Button18.Image"), System.Drawing.Image)
        Me.Button18.Location = New System.Drawing.Point(6, 526)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(15, 15)
        Me.Button18.TabIndex = 16
        Me.Button18.Tag = "B18"
        Me.ToolTip1.SetToolTip(Me.Button18, "72° Penrose Rhombus")
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button50
        '
        Me.Button50.BackColor = System.Drawing.Color.Red
        Me.Button50.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button50.FlatAppearance.BorderSize = 0
        Me.Button50.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button50.Image = CType(resources.GetObject("Button50.Image"), System.Drawing.Image)
        Me.Button50.Location = New System.Drawing.Point(6, 573)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(15, 15)
        Me.Button50.TabIndex = 23
        Me.Button50.Tag = "B50"
        Me.ToolTip1.SetToolTip(Me.Button50, "Turns the thin line on and off")
        Me.Button50.UseVisualStyleBackColor = False
        '
        'Arrow12
        '
        Me.Arrow12.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow12.FlatAppearance.BorderSize = 0
        Me.Arrow12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow12.Image = CType(resources.GetObject("Arrow12.Image"), System.Drawing.Image)
        Me.Arrow12.Location = New System.Drawing.Point(31, 364)
        Me.Arrow12.Name = "Arrow12"
        Me.Arrow12.Size = New System.Drawing.Size(10, 15)
        Me.Arrow12.TabIndex = 22
        Me.Arrow12.Tag = "C12"
        Me.ToolTip1.SetToolTip(Me.Arrow12, "Opens Colour Picker")
        Me.Arrow12.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.Red
        Me.Button17.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button17.FlatAppearance.BorderSize = 0
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Image = CType(resources.GetObject("Button17.Image"), System.Drawing.Image)
        Me.Button17.Location = New System.Drawing.Point(6, 499)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(15, 15)
        Me.Button17.TabIndex = 23
        Me.Button17.Tag = "B17"
        Me.ToolTip1.SetToolTip(Me.Button17, "36° Penrose Rhombus")
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Arrow13
        '
        Me.Arrow13.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow13.FlatAppearance.BorderSize = 0
        Me.Arrow13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow13.Image = CType(resources.GetObject("Arrow13.Image"), System.Drawing.Image)
        Me.Arrow13.Location = New System.Drawing.Point(31, 391)
        Me.Arrow13.Name = "Arrow13"
        Me.Arrow13.Size = New System.Drawing.Size(10, 15)
        Me.Arrow13.TabIndex = 20
        Me.Arrow13.Tag = "C13"
        Me.ToolTip1.SetToolTip(Me.Arrow13, "Opens Colour Picker")
        Me.Arrow13.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Red
        Me.Button16.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button16.FlatAppearance.BorderSize = 0
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Image = CType(resources.GetObject("Button16.Image"), System.Drawing.Image)
        Me.Button16.Location = New System.Drawing.Point(6, 472)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(15, 15)
        Me.Button16.TabIndex = 21
        Me.Button16.Tag = "B16"
        Me.ToolTip1.SetToolTip(Me.Button16, "72° Rhombus")
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Arrow14
        '
        Me.Arrow14.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow14.FlatAppearance.BorderSize = 0
        Me.Arrow14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow14.Image = CType(resources.GetObject("Arrow14.Image"), System.Drawing.Image)
        Me.Arrow14.Location = New System.Drawing.Point(31, 418)
        Me.Arrow14.Name = "Arrow14"
        Me.Arrow14.Size = New System.Drawing.Size(10, 15)
        Me.Arrow14.TabIndex = 14
        Me.Arrow14.Tag = "C14"
        Me.ToolTip1.SetToolTip(Me.Arrow14, "Opens Colour Picker")
        Me.Arrow14.UseVisualStyleBackColor = True
        '
        'Arrow15
        '
        Me.Arrow15.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow15.FlatAppearance.BorderSize = 0
        Me.Arrow15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow15.Image = CType(resources.GetObject("Arrow15.Image"), System.Drawing.Image)
        Me.Arrow15.Location = New System.Drawing.Point(31, 445)
        Me.Arrow15.Name = "Arrow15"
        Me.Arrow15.Size = New System.Drawing.Size(10, 15)
        Me.Arrow15.TabIndex = 7
        Me.Arrow15.Tag = "C15"
        Me.ToolTip1.SetToolTip(Me.Arrow15, "Opens Colour Picker")
        Me.Arrow15.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Red
        Me.Button14.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Image = CType(resources.GetObject("Button14.Image"), System.Drawing.Image)
        Me.Button14.Location = New System.Drawing.Point(6, 418)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(15, 15)
        Me.Button14.TabIndex = 24
        Me.Button14.Tag = "B14"
        Me.ToolTip1.SetToolTip(Me.Button14, "Penrose Dart")
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Arrow16
        '
        Me.Arrow16.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow16.FlatAppearance.BorderSize = 0
        Me.Arrow16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow16.Image = CType(resources.GetObject("Arrow16.Image"), System.Drawing.Image)
        Me.Arrow16.Location = New System.Drawing.Point(31, 472)
        Me.Arrow16.Name = "Arrow16"
        Me.Arrow16.Size = New System.Drawing.Size(10, 15)
        Me.Arrow16.TabIndex = 8
        Me.Arrow16.Tag = "C16"
        Me.ToolTip1.SetToolTip(Me.Arrow16, "Opens Colour Picker")
        Me.Arrow16.UseVisualStyleBackColor = True
        '
        'Arrow50
        '
        Me.Arrow50.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow50.FlatAppearance.BorderSize = 0
        Me.Arrow50.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow50.Image = CType(resources.GetObject("Arrow50.Image"), System.Drawing.Image)
        Me.Arrow50.Location = New System.Drawing.Point(31, 573)
        Me.Arrow50.Name = "Arrow50"
        Me.Arrow50.Size = New System.Drawing.Size(10, 15)
        Me.Arrow50.TabIndex = 6
        Me.Arrow50.Tag = "C50"
        Me.ToolTip1.SetToolTip(Me.Arrow50, "Opens Colour Picker")
        Me.Arrow50.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Red
        Me.Button13.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(6, 391)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(15, 15)
        Me.Button13.TabIndex = 5
        Me.Button13.Tag = "B13"
        Me.ToolTip1.SetToolTip(Me.Button13, "Penrose Kite")
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Arrow17
        '
        Me.Arrow17.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow17.FlatAppearance.BorderSize = 0
        Me.Arrow17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow17.Image = CType(resources.GetObject("Arrow17.Image"), System.Drawing.Image)
        Me.Arrow17.Location = New System.Drawing.Point(31, 499)
        Me.Arrow17.Name = "Arrow17"
        Me.Arrow17.Size = New System.Drawing.Size(10, 15)
        Me.Arrow17.TabIndex = 6
        Me.Arrow17.Tag = "C17"
        Me.ToolTip1.SetToolTip(Me.Arrow17, "Opens Colour Picker")
        Me.Arrow17.UseVisualStyleBackColor = True
        '
        'Arrow52
        '
        Me.Arrow52.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow52.FlatAppearance.BorderSize = 0
        Me.Arrow52.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow52.Image = CType(resources.GetObject("Arrow52.Image"), System.Drawing.Image)
        Me.Arrow52.Location = New System.Drawing.Point(31, 627)
        Me.Arrow52.Name = "Arrow52"
        Me.Arrow52.Size = New System.Drawing.Size(10, 15)
        Me.Arrow52.TabIndex = 12
        Me.Arrow52.Tag = "C52"
        Me.Arrow52.UseVisualStyleBackColor = True
        '
        'Arrow51
        '
        Me.Arrow51.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow51.FlatAppearance.BorderSize = 0
        Me.Arrow51.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow51.Image = CType(resources.GetObject("Arrow51.Image"), System.Drawing.Image)
        Me.Arrow51.Location = New System.Drawing.Point(31, 600)
        Me.Arrow51.Name = "Arrow51"
        Me.Arrow51.Size = New System.Drawing.Size(10, 15)
        Me.Arrow51.TabIndex = 12
        Me.Arrow51.Tag = "C51"
        Me.ToolTip1.SetToolTip(Me.Arrow51, "Opens Colour Picker")
        Me.Arrow51.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Red
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.Location = New System.Drawing.Point(6, 364)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(15, 15)
        Me.Button12.TabIndex = 9
        Me.Button12.Tag = "B12"
        Me.ToolTip1.SetToolTip(Me.Button12, "72° Dart")
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Arrow18
        '
        Me.Arrow18.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow18.FlatAppearance.BorderSize = 0
        Me.Arrow18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow18.Image = CType(resources.GetObject("Arrow18.Image"), System.Drawing.Image)
        Me.Arrow18.Location = New System.Drawing.Point(31, 526)
        Me.Arrow18.Name = "Arrow18"
        Me.Arrow18.Size = New System.Drawing.Size(10, 15)
        Me.Arrow18.TabIndex = 12
        Me.Arrow18.Tag = "C18"
        Me.ToolTip1.SetToolTip(Me.Arrow18, "Opens Colour Picker")
        Me.Arrow18.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Red
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.Location = New System.Drawing.Point(6, 337)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(15, 15)
        Me.Button11.TabIndex = 13
        Me.Button11.Tag = "B11"
        Me.ToolTip1.SetToolTip(Me.Button11, "72° Kite")
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Red
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.Location = New System.Drawing.Point(6, 310)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(15, 15)
        Me.Button10.TabIndex = 1
        Me.Button10.Tag = "B10"
        Me.ToolTip1.SetToolTip(Me.Button10, "Concave quadrilateral")
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Red
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(6, 175)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(15, 15)
        Me.Button5.TabIndex = 1
        Me.Button5.Tag = "B5"
        Me.ToolTip1.SetToolTip(Me.Button5, "Octagon")
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Red
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(6, 283)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(15, 15)
        Me.Button9.TabIndex = 1
        Me.Button9.Tag = "B9"
        Me.ToolTip1.SetToolTip(Me.Button9, "Convex quadrilateral")
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Arrow1
        '
        Me.Arrow1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow1.FlatAppearance.BorderSize = 0
        Me.Arrow1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow1.Image = CType(resources.GetObject("Arrow1.Image"), System.Drawing.Image)
        Me.Arrow1.Location = New System.Drawing.Point(31, 67)
        Me.Arrow1.Name = "Arrow1"
        Me.Arrow1.Size = New System.Drawing.Size(10, 15)
        Me.Arrow1.TabIndex = 1
        Me.Arrow1.Tag = "C1"
        Me.ToolTip1.SetToolTip(Me.Arrow1, "Opens Colour Picker")
        Me.Arrow1.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Red
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(6, 256)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(15, 15)
        Me.Button8.TabIndex = 1
        Me.Button8.Tag = "B8"
        Me.ToolTip1.SetToolTip(Me.Button8, "45° rhombus")
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Arrow2
        '
        Me.Arrow2.BackColor = System.Drawing.Color.Transparent
        Me.Arrow2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow2.FlatAppearance.BorderSize = 0
        Me.Arrow2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow2.Image = CType(resources.GetObject("Arrow2.Image"), System.Drawing.Image)
        Me.Arrow2.Location = New System.Drawing.Point(31, 94)
        Me.Arrow2.Name = "Arrow2"
        Me.Arrow2.Size = New System.Drawing.Size(10, 15)
        Me.Arrow2.TabIndex = 1
        Me.Arrow2.Tag = "C2"
        Me.ToolTip1.SetToolTip(Me.Arrow2, "Opens Colour Picker")
        Me.Arrow2.UseVisualStyleBackColor = False
        '
        'Arrow3
        '
        Me.Arrow3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow3.FlatAppearance.BorderSize = 0
        Me.Arrow3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow3.Image = CType(resources.GetObject("Arrow3.Image"), System.Drawing.Image)
        Me.Arrow3.Location = New System.Drawing.Point(31, 121)
        Me.Arrow3.Name = "Arrow3"
        Me.Arrow3.Size = New System.Drawing.Size(10, 15)
        Me.Arrow3.TabIndex = 1
        Me.Arrow3.Tag = "C3"
        Me.ToolTip1.SetToolTip(Me.Arrow3, "Opens Colour Picker")
        Me.Arrow3.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Red
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(6, 202)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(15, 15)
        Me.Button6.TabIndex = 1
        Me.Button6.Tag = "B6"
        Me.ToolTip1.SetToolTip(Me.Button6, "Decagon")
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Arrow4
        '
        Me.Arrow4.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow4.FlatAppearance.BorderSize = 0
        Me.Arrow4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow4.Image = CType(resources.GetObject("Arrow4.Image"), System.Drawing.Image)
        Me.Arrow4.Location = New System.Drawing.Point(31, 148)
        Me.Arrow4.Name = "Arrow4"
        Me.Arrow4.Size = New System.Drawing.Size(10, 15)
        Me.Arrow4.TabIndex = 1
        Me.Arrow4.Tag = "C4"
        Me.ToolTip1.SetToolTip(Me.Arrow4, "Opens Colour Picker")
        Me.Arrow4.UseVisualStyleBackColor = True
        '
        'Arrow5
        '
        Me.Arrow5.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow5.FlatAppearance.BorderSize = 0
        Me.Arrow5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow5.Image = CType(resources.GetObject("Arrow5.Image"), System.Drawing.Image)
        Me.Arrow5.Location = New System.Drawing.Point(31, 175)
        Me.Arrow5.Name = "Arrow5"
        Me.Arrow5.Size = New System.Drawing.Size(10, 15)
        Me.Arrow5.TabIndex = 1
        Me.Arrow5.Tag = "C5"
        Me.ToolTip1.SetToolTip(Me.Arrow5, "Opens Colour Picker")
        Me.Arrow5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Red
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(6, 148)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(15, 15)
        Me.Button4.TabIndex = 4
        Me.Button4.Tag = "B4"
        Me.ToolTip1.SetToolTip(Me.Button4, "Hexagon")
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Arrow6
        '
        Me.Arrow6.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow6.FlatAppearance.BorderSize = 0
        Me.Arrow6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow6.Image = CType(resources.GetObject("Arrow6.Image"), System.Drawing.Image)
        Me.Arrow6.Location = New System.Drawing.Point(31, 202)
        Me.Arrow6.Name = "Arrow6"
        Me.Arrow6.Size = New System.Drawing.Size(10, 15)
        Me.Arrow6.TabIndex = 1
        Me.Arrow6.Tag = "C6"
        Me.ToolTip1.SetToolTip(Me.Arrow6, "Opens Colour Picker")
        Me.Arrow6.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Red
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(6, 121)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(15, 15)
        Me.Button3.TabIndex = 1
        Me.Button3.Tag = "B3"
        Me.ToolTip1.SetToolTip(Me.Button3, "Pentagon")
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Arrow7
        '
        Me.Arrow7.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow7.FlatAppearance.BorderSize = 0
        Me.Arrow7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow7.Image = CType(resources.GetObject("Arrow7.Image"), System.Drawing.Image)
        Me.Arrow7.Location = New System.Drawing.Point(31, 229)
        Me.Arrow7.Name = "Arrow7"
        Me.Arrow7.Size = New System.Drawing.Size(10, 15)
        Me.Arrow7.TabIndex = 1
        Me.Arrow7.Tag = "C7"
        Me.ToolTip1.SetToolTip(Me.Arrow7, "Opens Colour Picker")
        Me.Arrow7.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Red
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(6, 94)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(15, 15)
        Me.Button2.TabIndex = 1
        Me.Button2.Tag = "B2"
        Me.ToolTip1.SetToolTip(Me.Button2, "Square")
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Arrow8
        '
        Me.Arrow8.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow8.FlatAppearance.BorderSize = 0
        Me.Arrow8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow8.Image = CType(resources.GetObject("Arrow8.Image"), System.Drawing.Image)
        Me.Arrow8.Location = New System.Drawing.Point(31, 256)
        Me.Arrow8.Name = "Arrow8"
        Me.Arrow8.Size = New System.Drawing.Size(10, 15)
        Me.Arrow8.TabIndex = 1
        Me.Arrow8.Tag = "C8"
        Me.ToolTip1.SetToolTip(Me.Arrow8, "Opens Colour Picker")
        Me.Arrow8.UseVisualStyleBackColor = True
        '
        'Button0
        '
        Me.Button0.BackColor = System.Drawing.Color.Transparent
        Me.Button0.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button0.FlatAppearance.BorderSize = 0
        Me.Button0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button0.ImageIndex = 0
        Me.Button0.ImageList = Me.ImageList1
        Me.Button0.Location = New System.Drawing.Point(6, 6)
        Me.Button0.Name = "Button0"
        Me.Button0.Size = New System.Drawing.Size(15, 15)
        Me.Button0.TabIndex = 1
        Me.Button0.Tag = "B0"
        Me.ToolTip1.SetToolTip(Me.Button0, "Select to reposition the tiling")
        Me.Button0.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.White
        Me.ImageList1.Images.SetKeyName(0, "Hand.bmp")
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Red
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(6, 67)
        Me.Button1.Margin = New System.Windows.Forms.Padding(0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(15, 15)
        Me.Button1.TabIndex = 1
        Me.Button1.Tag = "B1"
        Me.ToolTip1.SetToolTip(Me.Button1, "Equilateral triangle")
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Arrow9
        '
        Me.Arrow9.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow9.FlatAppearance.BorderSize = 0
        Me.Arrow9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow9.Image = CType(resources.GetObject("Arrow9.Image"), System.Drawing.Image)
        Me.Arrow9.Location = New System.Drawing.Point(31, 283)
        Me.Arrow9.Name = "Arrow9"
        Me.Arrow9.Size = New System.Drawing.Size(10, 15)
        Me.Arrow9.TabIndex = 1
        Me.Arrow9.Tag = "C9"
        Me.ToolTip1.SetToolTip(Me.Arrow9, "Opens Colour Picker")
        Me.Arrow9.UseVisualStyleBackColor = True
        '
        'Arrow10
        '
        Me.Arrow10.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Arrow10.FlatAppearance.BorderSize = 0
        Me.Arrow10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Arrow10.Image = CType(resources.GetObject("Arrow10.Image"), System.Drawing.Image)
        Me.Arrow10.Location = New System.Drawing.Point(31, 310)
        Me.Arrow10.Name = "Arrow10"
        Me.Arrow10.Size = New System.Drawing.Size(10, 15)
        Me.Arrow10.TabIndex = 1
        Me.Arrow10.Tag = "C10"
        Me.ToolTip1.SetToolTip(Me.Arrow10, "Opens Colour Picker")
        Me.Arrow10.UseVisualStyleBackColor = True
        '
        'Delete1
        '
        Me.Delete1.Location = New System.Drawing.Point(742, 606)
        Me.Delete1.Name = "Delete1"
        Me.Delete1.Size = New System.Drawing.Size(113, 27)
        Me.Delete1.TabIndex = 5
        Me.Delete1.Text = "Delete last tile"
        Me.Delete1.UseVisualStyleBackColor = True
        '
        'Delete2
        '
        Me.Delete2.Location = New System.Drawing.Point(742, 639)
        Me.Delete2.Name = "Delete2"
        Me.Delete2.Size = New System.Drawing.Size(113, 27)
        Me.Delete2.TabIndex = 16
        Me.Delete2.Text = "Delete all tiles"
        Me.Delete2.UseVisualStyleBackColor = True
        '
        'Rotate
        '
        Me.Rotate.Location = New System.Drawing.Point(742, 571)
        Me.Rotate.Name = "Rotate"
        Me.Rotate.Size = New System.Drawing.Size(113, 27)
        Me.Rotate.TabIndex = 17
        Me.Rotate.Text = "Rotate last tile"
        Me.Rotate.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(69, 77)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Size = New System.Drawing.Size(800, 600)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(75, 683)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(496, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Cick (or CTRL-click) to enter tile. Right-click inside tile to change colour. Ri" & _
            "ght-double-click tile to delete."
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CheckBox52)
        Me.Panel3.Controls.Add(Me.CheckBox51)
        Me.Panel3.Controls.Add(Me.CheckBox50)
        Me.Panel3.Location = New System.Drawing.Point(0, 593)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(22, 112)
        Me.Panel3.TabIndex = 19
        '
        'CheckBox52
        '
        Me.CheckBox52.AutoSize = True
        Me.CheckBox52.Location = New System.Drawing.Point(3, 59)
        Me.CheckBox52.Name = "CheckBox52"
        Me.CheckBox52.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox52.TabIndex = 11
        Me.CheckBox52.Tag = "A52"
        Me.CheckBox52.UseVisualStyleBackColor = True
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(876, 705)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Rotate)
        Me.Controls.Add(Me.Delete2)
        Me.Controls.Add(Me.Delete1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(884, 739)
        Me.MinimumSize = New System.Drawing.Size(884, 739)
        Me.Name = "Form1"
        Me.Text = "Easy Tiler"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
