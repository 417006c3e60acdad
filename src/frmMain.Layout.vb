Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btn_list = New System.Windows.Forms.Button()
        Me.ST1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ST1_ListBox1 = New System.Windows.Forms.ListBox()
        Me.ST1_ListBox2 = New System.Windows.Forms.ListBox()
        Me.ST1_ListBox3 = New System.Windows.Forms.ListBox()
        Me.ST1_ListBox4 = New System.Windows.Forms.ListBox()
        Me.ST1_ListBox5 = New System.Windows.Forms.ListBox()
        Me.p1_4 = New System.Windows.Forms.PictureBox()
        Me.p1_2 = New System.Windows.Forms.PictureBox()
        Me.p1_3 = New System.Windows.Forms.PictureBox()
        Me.pictBase1 = New System.Windows.Forms.PictureBox()
        Me.S1_T2 = New System.Windows.Forms.Button()
        Me.S1_T3 = New System.Windows.Forms.Button()
        Me.S1_T4 = New System.Windows.Forms.Button()
        Me.p1_1 = New System.Windows.Forms.PictureBox()
        Me.S1_T1 = New System.Windows.Forms.Button()
        Me.S1_T5 = New System.Windows.Forms.Button()
        Me.p1_5 = New System.Windows.Forms.PictureBox()
        Me.ST2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ST2_ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.S2_T5 = New System.Windows.Forms.Button()
        Me.ST2_ListBox2 = New System.Windows.Forms.ListBox()
        Me.p2_5 = New System.Windows.Forms.PictureBox()
        Me.ST2_ListBox3 = New System.Windows.Forms.ListBox()
        Me.ST2_ListBox4 = New System.Windows.Forms.ListBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.ST2_ListBox5 = New System.Windows.Forms.ListBox()
        Me.p2_2 = New System.Windows.Forms.PictureBox()
        Me.p2_1 = New System.Windows.Forms.PictureBox()
        Me.p2_3 = New System.Windows.Forms.PictureBox()
        Me.S2_T1 = New System.Windows.Forms.Button()
        Me.p2_4 = New System.Windows.Forms.PictureBox()
        Me.S2_T3 = New System.Windows.Forms.Button()
        Me.S2_T2 = New System.Windows.Forms.Button()
        Me.S2_T4 = New System.Windows.Forms.Button()
        Me.ST3 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ST3_ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.S3_T5 = New System.Windows.Forms.Button()
        Me.ST3_ListBox2 = New System.Windows.Forms.ListBox()
        Me.p3_5 = New System.Windows.Forms.PictureBox()
        Me.ST3_ListBox3 = New System.Windows.Forms.ListBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.ST3_ListBox4 = New System.Windows.Forms.ListBox()
        Me.p3_1 = New System.Windows.Forms.PictureBox()
        Me.ST3_ListBox5 = New System.Windows.Forms.ListBox()
        Me.S3_T1 = New System.Windows.Forms.Button()
        Me.S3_T2 = New System.Windows.Forms.Button()
        Me.S3_T3 = New System.Windows.Forms.Button()
        Me.S3_T4 = New System.Windows.Forms.Button()
        Me.p3_4 = New System.Windows.Forms.PictureBox()
        Me.p3_3 = New System.Windows.Forms.PictureBox()
        Me.p3_2 = New System.Windows.Forms.PictureBox()
        Me.ST4 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ST4_ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.S4_T5 = New System.Windows.Forms.Button()
        Me.ST4_ListBox2 = New System.Windows.Forms.ListBox()
        Me.p4_5 = New System.Windows.Forms.PictureBox()
        Me.ST4_ListBox3 = New System.Windows.Forms.ListBox()
        Me.ST4_ListBox4 = New System.Windows.Forms.ListBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.ST4_ListBox5 = New System.Windows.Forms.ListBox()
        Me.S4_T1 = New System.Windows.Forms.Button()
        Me.p4_1 = New System.Windows.Forms.PictureBox()
        Me.p4_2 = New System.Windows.Forms.PictureBox()
        Me.S4_T2 = New System.Windows.Forms.Button()
        Me.p4_3 = New System.Windows.Forms.PictureBox()
        Me.p4_4 = New System.Windows.Forms.PictureBox()
        Me.S4_T3 = New System.Windows.Forms.Button()
        Me.S4_T4 = New System.Windows.Forms.Button()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_list = New System.Windows.Forms.TextBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ST1.SuspendLayout()
        CType(Me.p1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictBase1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ST2.SuspendLayout()
        CType(Me.p2_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ST3.SuspendLayout()
        CType(Me.p3_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p3_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p3_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p3_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ST4.SuspendLayout()
        CType(Me.p4_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p4_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p4_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p4_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p4_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_list
        '
        Me.btn_list.Location = New System.Drawing.Point(7, 116)
        Me.btn_list.Name = "btn_list"
        Me.btn_list.Size = New System.Drawing.Size(150, 26)
        Me.btn_list.TabIndex = 0
        Me.btn_list.Text = "Search Devices"
        Me.btn_list.UseVisualStyleBackColor = True
        '
        'ST1
        '
        Me.ST1.BackColor = System.Drawing.Color.Transparent
        Me.ST1.Controls.Add(Me.Label2)
        Me.ST1.Controls.Add(Me.Button1)
        Me.ST1.Controls.Add(Me.ST1_ListBox1)
        Me.ST1.Controls.Add(Me.ST1_ListBox2)
        Me.ST1.Controls.Add(Me.ST1_ListBox3)
        Me.ST1.Controls.Add(Me.ST1_ListBox4)
        Me.ST1.Controls.Add(Me.ST1_ListBox5)
        Me.ST1.Controls.Add(Me.p1_4)
        Me.ST1.Controls.Add(Me.p1_2)
        Me.ST1.Controls.Add(Me.p1_3)
        Me.ST1.Controls.Add(Me.pictBase1)
        Me.ST1.Controls.Add(Me.S1_T2)
        Me.ST1.Controls.Add(Me.S1_T3)
        Me.ST1.Controls.Add(Me.S1_T4)
        Me.ST1.Controls.Add(Me.p1_1)
        Me.ST1.Controls.Add(Me.S1_T1)
        Me.ST1.Controls.Add(Me.S1_T5)
        Me.ST1.Controls.Add(Me.p1_5)
        Me.ST1.Enabled = False
        Me.ST1.Location = New System.Drawing.Point(162, 116)
        Me.ST1.Name = "ST1"
        Me.ST1.Size = New System.Drawing.Size(207, 335)
        Me.ST1.TabIndex = 4
        Me.ST1.TabStop = False
        Me.ST1.Text = "Signal Tower 1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(39, 291)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 13
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 307)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(134, 21)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Firmware"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ST1_ListBox1
        '
        Me.ST1_ListBox1.FormattingEnabled = True
        Me.ST1_ListBox1.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST1_ListBox1.Location = New System.Drawing.Point(6, 225)
        Me.ST1_ListBox1.Name = "ST1_ListBox1"
        Me.ST1_ListBox1.Size = New System.Drawing.Size(86, 43)
        Me.ST1_ListBox1.TabIndex = 11
        '
        'ST1_ListBox2
        '
        Me.ST1_ListBox2.FormattingEnabled = True
        Me.ST1_ListBox2.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST1_ListBox2.Location = New System.Drawing.Point(6, 173)
        Me.ST1_ListBox2.Name = "ST1_ListBox2"
        Me.ST1_ListBox2.Size = New System.Drawing.Size(86, 43)
        Me.ST1_ListBox2.TabIndex = 10
        '
        'ST1_ListBox3
        '
        Me.ST1_ListBox3.FormattingEnabled = True
        Me.ST1_ListBox3.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST1_ListBox3.Location = New System.Drawing.Point(6, 124)
        Me.ST1_ListBox3.Name = "ST1_ListBox3"
        Me.ST1_ListBox3.Size = New System.Drawing.Size(86, 43)
        Me.ST1_ListBox3.TabIndex = 9
        '
        'ST1_ListBox4
        '
        Me.ST1_ListBox4.FormattingEnabled = True
        Me.ST1_ListBox4.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST1_ListBox4.Location = New System.Drawing.Point(6, 74)
        Me.ST1_ListBox4.Name = "ST1_ListBox4"
        Me.ST1_ListBox4.Size = New System.Drawing.Size(86, 43)
        Me.ST1_ListBox4.TabIndex = 8
        '
        'ST1_ListBox5
        '
        Me.ST1_ListBox5.FormattingEnabled = True
        Me.ST1_ListBox5.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST1_ListBox5.Location = New System.Drawing.Point(6, 22)
        Me.ST1_ListBox5.Name = "ST1_ListBox5"
        Me.ST1_ListBox5.Size = New System.Drawing.Size(86, 43)
        Me.ST1_ListBox5.TabIndex = 7
        '
        'p1_4
        '
        Me.p1_4.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p1_4.Location = New System.Drawing.Point(146, 65)
        Me.p1_4.Name = "p1_4"
        Me.p1_4.Size = New System.Drawing.Size(55, 53)
        Me.p1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p1_4.TabIndex = 2
        Me.p1_4.TabStop = False
        '
        'p1_2
        '
        Me.p1_2.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p1_2.Location = New System.Drawing.Point(146, 165)
        Me.p1_2.Name = "p1_2"
        Me.p1_2.Size = New System.Drawing.Size(55, 56)
        Me.p1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p1_2.TabIndex = 2
        Me.p1_2.TabStop = False
        '
        'p1_3
        '
        Me.p1_3.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p1_3.Location = New System.Drawing.Point(146, 115)
        Me.p1_3.Name = "p1_3"
        Me.p1_3.Size = New System.Drawing.Size(55, 53)
        Me.p1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p1_3.TabIndex = 2
        Me.p1_3.TabStop = False
        '
        'pictBase1
        '
        Me.pictBase1.Image = My.Resources.Resources.LAMP_BASE_36x34
        Me.pictBase1.Location = New System.Drawing.Point(146, 271)
        Me.pictBase1.Name = "pictBase1"
        Me.pictBase1.Size = New System.Drawing.Size(55, 57)
        Me.pictBase1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictBase1.TabIndex = 2
        Me.pictBase1.TabStop = False
        '
        'S1_T2
        '
        Me.S1_T2.Location = New System.Drawing.Point(98, 173)
        Me.S1_T2.Name = "S1_T2"
        Me.S1_T2.Size = New System.Drawing.Size(43, 43)
        Me.S1_T2.TabIndex = 3
        Me.S1_T2.Text = "OFF"
        Me.S1_T2.UseVisualStyleBackColor = True
        '
        'S1_T3
        '
        Me.S1_T3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S1_T3.Location = New System.Drawing.Point(98, 123)
        Me.S1_T3.Name = "S1_T3"
        Me.S1_T3.Size = New System.Drawing.Size(43, 44)
        Me.S1_T3.TabIndex = 3
        Me.S1_T3.Text = "OFF"
        Me.S1_T3.UseVisualStyleBackColor = True
        '
        'S1_T4
        '
        Me.S1_T4.Location = New System.Drawing.Point(98, 72)
        Me.S1_T4.Name = "S1_T4"
        Me.S1_T4.Size = New System.Drawing.Size(43, 45)
        Me.S1_T4.TabIndex = 3
        Me.S1_T4.Text = "OFF"
        Me.S1_T4.UseVisualStyleBackColor = True
        '
        'p1_1
        '
        Me.p1_1.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p1_1.Location = New System.Drawing.Point(146, 218)
        Me.p1_1.Name = "p1_1"
        Me.p1_1.Size = New System.Drawing.Size(55, 53)
        Me.p1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p1_1.TabIndex = 2
        Me.p1_1.TabStop = False
        '
        'S1_T1
        '
        Me.S1_T1.Location = New System.Drawing.Point(98, 225)
        Me.S1_T1.Name = "S1_T1"
        Me.S1_T1.Size = New System.Drawing.Size(43, 43)
        Me.S1_T1.TabIndex = 3
        Me.S1_T1.Text = "OFF"
        Me.S1_T1.UseVisualStyleBackColor = True
        '
        'S1_T5
        '
        Me.S1_T5.Location = New System.Drawing.Point(97, 23)
        Me.S1_T5.Name = "S1_T5"
        Me.S1_T5.Size = New System.Drawing.Size(43, 42)
        Me.S1_T5.TabIndex = 4
        Me.S1_T5.Text = "OFF"
        Me.S1_T5.UseVisualStyleBackColor = True
        '
        'p1_5
        '
        Me.p1_5.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p1_5.Location = New System.Drawing.Point(146, 16)
        Me.p1_5.Name = "p1_5"
        Me.p1_5.Size = New System.Drawing.Size(55, 52)
        Me.p1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p1_5.TabIndex = 5
        Me.p1_5.TabStop = False
        '
        'ST2
        '
        Me.ST2.Controls.Add(Me.Label3)
        Me.ST2.Controls.Add(Me.ST2_ListBox1)
        Me.ST2.Controls.Add(Me.Button2)
        Me.ST2.Controls.Add(Me.S2_T5)
        Me.ST2.Controls.Add(Me.ST2_ListBox2)
        Me.ST2.Controls.Add(Me.p2_5)
        Me.ST2.Controls.Add(Me.ST2_ListBox3)
        Me.ST2.Controls.Add(Me.ST2_ListBox4)
        Me.ST2.Controls.Add(Me.PictureBox6)
        Me.ST2.Controls.Add(Me.ST2_ListBox5)
        Me.ST2.Controls.Add(Me.p2_2)
        Me.ST2.Controls.Add(Me.p2_1)
        Me.ST2.Controls.Add(Me.p2_3)
        Me.ST2.Controls.Add(Me.S2_T1)
        Me.ST2.Controls.Add(Me.p2_4)
        Me.ST2.Controls.Add(Me.S2_T3)
        Me.ST2.Controls.Add(Me.S2_T2)
        Me.ST2.Controls.Add(Me.S2_T4)
        Me.ST2.Enabled = False
        Me.ST2.Location = New System.Drawing.Point(375, 116)
        Me.ST2.Name = "ST2"
        Me.ST2.Size = New System.Drawing.Size(207, 335)
        Me.ST2.TabIndex = 4
        Me.ST2.TabStop = False
        Me.ST2.Text = "Signal Tower 2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(39, 291)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 13)
        Me.Label3.TabIndex = 15
        '
        'ST2_ListBox1
        '
        Me.ST2_ListBox1.FormattingEnabled = True
        Me.ST2_ListBox1.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST2_ListBox1.Location = New System.Drawing.Point(6, 225)
        Me.ST2_ListBox1.Name = "ST2_ListBox1"
        Me.ST2_ListBox1.Size = New System.Drawing.Size(86, 43)
        Me.ST2_ListBox1.TabIndex = 16
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(6, 307)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(134, 21)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Firmware"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'S2_T5
        '
        Me.S2_T5.Location = New System.Drawing.Point(98, 23)
        Me.S2_T5.Name = "S2_T5"
        Me.S2_T5.Size = New System.Drawing.Size(42, 42)
        Me.S2_T5.TabIndex = 5
        Me.S2_T5.Text = "OFF"
        Me.S2_T5.UseVisualStyleBackColor = True
        '
        'ST2_ListBox2
        '
        Me.ST2_ListBox2.FormattingEnabled = True
        Me.ST2_ListBox2.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST2_ListBox2.Location = New System.Drawing.Point(6, 173)
        Me.ST2_ListBox2.Name = "ST2_ListBox2"
        Me.ST2_ListBox2.Size = New System.Drawing.Size(86, 43)
        Me.ST2_ListBox2.TabIndex = 15
        '
        'p2_5
        '
        Me.p2_5.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p2_5.Location = New System.Drawing.Point(146, 16)
        Me.p2_5.Name = "p2_5"
        Me.p2_5.Size = New System.Drawing.Size(55, 52)
        Me.p2_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p2_5.TabIndex = 4
        Me.p2_5.TabStop = False
        '
        'ST2_ListBox3
        '
        Me.ST2_ListBox3.FormattingEnabled = True
        Me.ST2_ListBox3.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST2_ListBox3.Location = New System.Drawing.Point(6, 124)
        Me.ST2_ListBox3.Name = "ST2_ListBox3"
        Me.ST2_ListBox3.Size = New System.Drawing.Size(86, 43)
        Me.ST2_ListBox3.TabIndex = 14
        '
        'ST2_ListBox4
        '
        Me.ST2_ListBox4.FormattingEnabled = True
        Me.ST2_ListBox4.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST2_ListBox4.Location = New System.Drawing.Point(6, 74)
        Me.ST2_ListBox4.Name = "ST2_ListBox4"
        Me.ST2_ListBox4.Size = New System.Drawing.Size(86, 43)
        Me.ST2_ListBox4.TabIndex = 13
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.LAMP_BASE_36x34
        Me.PictureBox6.Location = New System.Drawing.Point(146, 271)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(55, 57)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 2
        Me.PictureBox6.TabStop = False
        '
        'ST2_ListBox5
        '
        Me.ST2_ListBox5.FormattingEnabled = True
        Me.ST2_ListBox5.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST2_ListBox5.Location = New System.Drawing.Point(6, 22)
        Me.ST2_ListBox5.Name = "ST2_ListBox5"
        Me.ST2_ListBox5.Size = New System.Drawing.Size(86, 43)
        Me.ST2_ListBox5.TabIndex = 12
        '
        'p2_2
        '
        Me.p2_2.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p2_2.Location = New System.Drawing.Point(146, 165)
        Me.p2_2.Name = "p2_2"
        Me.p2_2.Size = New System.Drawing.Size(55, 53)
        Me.p2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p2_2.TabIndex = 2
        Me.p2_2.TabStop = False
        '
        'p2_1
        '
        Me.p2_1.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p2_1.Location = New System.Drawing.Point(146, 215)
        Me.p2_1.Name = "p2_1"
        Me.p2_1.Size = New System.Drawing.Size(55, 56)
        Me.p2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p2_1.TabIndex = 2
        Me.p2_1.TabStop = False
        '
        'p2_3
        '
        Me.p2_3.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p2_3.Location = New System.Drawing.Point(146, 115)
        Me.p2_3.Name = "p2_3"
        Me.p2_3.Size = New System.Drawing.Size(55, 53)
        Me.p2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p2_3.TabIndex = 2
        Me.p2_3.TabStop = False
        '
        'S2_T1
        '
        Me.S2_T1.Location = New System.Drawing.Point(98, 225)
        Me.S2_T1.Name = "S2_T1"
        Me.S2_T1.Size = New System.Drawing.Size(42, 43)
        Me.S2_T1.TabIndex = 3
        Me.S2_T1.Text = "OFF"
        Me.S2_T1.UseVisualStyleBackColor = True
        '
        'p2_4
        '
        Me.p2_4.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p2_4.Location = New System.Drawing.Point(146, 66)
        Me.p2_4.Name = "p2_4"
        Me.p2_4.Size = New System.Drawing.Size(55, 51)
        Me.p2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p2_4.TabIndex = 2
        Me.p2_4.TabStop = False
        '
        'S2_T3
        '
        Me.S2_T3.Location = New System.Drawing.Point(98, 124)
        Me.S2_T3.Name = "S2_T3"
        Me.S2_T3.Size = New System.Drawing.Size(42, 43)
        Me.S2_T3.TabIndex = 3
        Me.S2_T3.Text = "OFF"
        Me.S2_T3.UseVisualStyleBackColor = True
        '
        'S2_T2
        '
        Me.S2_T2.Location = New System.Drawing.Point(98, 173)
        Me.S2_T2.Name = "S2_T2"
        Me.S2_T2.Size = New System.Drawing.Size(42, 43)
        Me.S2_T2.TabIndex = 3
        Me.S2_T2.Text = "OFF"
        Me.S2_T2.UseVisualStyleBackColor = True
        '
        'S2_T4
        '
        Me.S2_T4.Location = New System.Drawing.Point(98, 73)
        Me.S2_T4.Name = "S2_T4"
        Me.S2_T4.Size = New System.Drawing.Size(42, 43)
        Me.S2_T4.TabIndex = 3
        Me.S2_T4.Text = "OFF"
        Me.S2_T4.UseVisualStyleBackColor = True
        '
        'ST3
        '
        Me.ST3.Controls.Add(Me.Label4)
        Me.ST3.Controls.Add(Me.ST3_ListBox1)
        Me.ST3.Controls.Add(Me.Button3)
        Me.ST3.Controls.Add(Me.S3_T5)
        Me.ST3.Controls.Add(Me.ST3_ListBox2)
        Me.ST3.Controls.Add(Me.p3_5)
        Me.ST3.Controls.Add(Me.ST3_ListBox3)
        Me.ST3.Controls.Add(Me.PictureBox12)
        Me.ST3.Controls.Add(Me.ST3_ListBox4)
        Me.ST3.Controls.Add(Me.p3_1)
        Me.ST3.Controls.Add(Me.ST3_ListBox5)
        Me.ST3.Controls.Add(Me.S3_T1)
        Me.ST3.Controls.Add(Me.S3_T2)
        Me.ST3.Controls.Add(Me.S3_T3)
        Me.ST3.Controls.Add(Me.S3_T4)
        Me.ST3.Controls.Add(Me.p3_4)
        Me.ST3.Controls.Add(Me.p3_3)
        Me.ST3.Controls.Add(Me.p3_2)
        Me.ST3.Enabled = False
        Me.ST3.Location = New System.Drawing.Point(588, 116)
        Me.ST3.Name = "ST3"
        Me.ST3.Size = New System.Drawing.Size(207, 335)
        Me.ST3.TabIndex = 4
        Me.ST3.TabStop = False
        Me.ST3.Text = "Signal Tower 3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(39, 292)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 13)
        Me.Label4.TabIndex = 18
        '
        'ST3_ListBox1
        '
        Me.ST3_ListBox1.FormattingEnabled = True
        Me.ST3_ListBox1.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST3_ListBox1.Location = New System.Drawing.Point(6, 226)
        Me.ST3_ListBox1.Name = "ST3_ListBox1"
        Me.ST3_ListBox1.Size = New System.Drawing.Size(86, 43)
        Me.ST3_ListBox1.TabIndex = 21
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(6, 308)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(134, 21)
        Me.Button3.TabIndex = 17
        Me.Button3.Text = "Firmware"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'S3_T5
        '
        Me.S3_T5.Location = New System.Drawing.Point(98, 24)
        Me.S3_T5.Name = "S3_T5"
        Me.S3_T5.Size = New System.Drawing.Size(42, 42)
        Me.S3_T5.TabIndex = 5
        Me.S3_T5.Text = "OFF"
        Me.S3_T5.UseVisualStyleBackColor = True
        '
        'ST3_ListBox2
        '
        Me.ST3_ListBox2.FormattingEnabled = True
        Me.ST3_ListBox2.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST3_ListBox2.Location = New System.Drawing.Point(6, 174)
        Me.ST3_ListBox2.Name = "ST3_ListBox2"
        Me.ST3_ListBox2.Size = New System.Drawing.Size(86, 43)
        Me.ST3_ListBox2.TabIndex = 20
        '
        'p3_5
        '
        Me.p3_5.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p3_5.Location = New System.Drawing.Point(146, 16)
        Me.p3_5.Name = "p3_5"
        Me.p3_5.Size = New System.Drawing.Size(55, 52)
        Me.p3_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p3_5.TabIndex = 4
        Me.p3_5.TabStop = False
        '
        'ST3_ListBox3
        '
        Me.ST3_ListBox3.FormattingEnabled = True
        Me.ST3_ListBox3.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST3_ListBox3.Location = New System.Drawing.Point(6, 125)
        Me.ST3_ListBox3.Name = "ST3_ListBox3"
        Me.ST3_ListBox3.Size = New System.Drawing.Size(86, 43)
        Me.ST3_ListBox3.TabIndex = 19
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = My.Resources.Resources.LAMP_BASE_36x34
        Me.PictureBox12.Location = New System.Drawing.Point(146, 271)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(55, 57)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 2
        Me.PictureBox12.TabStop = False
        '
        'ST3_ListBox4
        '
        Me.ST3_ListBox4.FormattingEnabled = True
        Me.ST3_ListBox4.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST3_ListBox4.Location = New System.Drawing.Point(6, 75)
        Me.ST3_ListBox4.Name = "ST3_ListBox4"
        Me.ST3_ListBox4.Size = New System.Drawing.Size(86, 43)
        Me.ST3_ListBox4.TabIndex = 18
        '
        'p3_1
        '
        Me.p3_1.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p3_1.Location = New System.Drawing.Point(146, 218)
        Me.p3_1.Name = "p3_1"
        Me.p3_1.Size = New System.Drawing.Size(55, 53)
        Me.p3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p3_1.TabIndex = 2
        Me.p3_1.TabStop = False
        '
        'ST3_ListBox5
        '
        Me.ST3_ListBox5.FormattingEnabled = True
        Me.ST3_ListBox5.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST3_ListBox5.Location = New System.Drawing.Point(6, 23)
        Me.ST3_ListBox5.Name = "ST3_ListBox5"
        Me.ST3_ListBox5.Size = New System.Drawing.Size(86, 43)
        Me.ST3_ListBox5.TabIndex = 17
        '
        'S3_T1
        '
        Me.S3_T1.Location = New System.Drawing.Point(98, 226)
        Me.S3_T1.Name = "S3_T1"
        Me.S3_T1.Size = New System.Drawing.Size(42, 43)
        Me.S3_T1.TabIndex = 3
        Me.S3_T1.Text = "OFF"
        Me.S3_T1.UseVisualStyleBackColor = True
        '
        'S3_T2
        '
        Me.S3_T2.Location = New System.Drawing.Point(98, 174)
        Me.S3_T2.Name = "S3_T2"
        Me.S3_T2.Size = New System.Drawing.Size(42, 43)
        Me.S3_T2.TabIndex = 3
        Me.S3_T2.Text = "OFF"
        Me.S3_T2.UseVisualStyleBackColor = True
        '
        'S3_T3
        '
        Me.S3_T3.Location = New System.Drawing.Point(98, 125)
        Me.S3_T3.Name = "S3_T3"
        Me.S3_T3.Size = New System.Drawing.Size(42, 43)
        Me.S3_T3.TabIndex = 3
        Me.S3_T3.Text = "OFF"
        Me.S3_T3.UseVisualStyleBackColor = True
        '
        'S3_T4
        '
        Me.S3_T4.Location = New System.Drawing.Point(98, 75)
        Me.S3_T4.Name = "S3_T4"
        Me.S3_T4.Size = New System.Drawing.Size(42, 42)
        Me.S3_T4.TabIndex = 3
        Me.S3_T4.Text = "OFF"
        Me.S3_T4.UseVisualStyleBackColor = True
        '
        'p3_4
        '
        Me.p3_4.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p3_4.Location = New System.Drawing.Point(146, 66)
        Me.p3_4.Name = "p3_4"
        Me.p3_4.Size = New System.Drawing.Size(55, 52)
        Me.p3_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p3_4.TabIndex = 2
        Me.p3_4.TabStop = False
        '
        'p3_3
        '
        Me.p3_3.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p3_3.Location = New System.Drawing.Point(146, 115)
        Me.p3_3.Name = "p3_3"
        Me.p3_3.Size = New System.Drawing.Size(55, 53)
        Me.p3_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p3_3.TabIndex = 2
        Me.p3_3.TabStop = False
        '
        'p3_2
        '
        Me.p3_2.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p3_2.Location = New System.Drawing.Point(146, 165)
        Me.p3_2.Name = "p3_2"
        Me.p3_2.Size = New System.Drawing.Size(55, 56)
        Me.p3_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p3_2.TabIndex = 2
        Me.p3_2.TabStop = False
        '
        'ST4
        '
        Me.ST4.Controls.Add(Me.Label5)
        Me.ST4.Controls.Add(Me.ST4_ListBox1)
        Me.ST4.Controls.Add(Me.Button4)
        Me.ST4.Controls.Add(Me.S4_T5)
        Me.ST4.Controls.Add(Me.ST4_ListBox2)
        Me.ST4.Controls.Add(Me.p4_5)
        Me.ST4.Controls.Add(Me.ST4_ListBox3)
        Me.ST4.Controls.Add(Me.ST4_ListBox4)
        Me.ST4.Controls.Add(Me.PictureBox18)
        Me.ST4.Controls.Add(Me.ST4_ListBox5)
        Me.ST4.Controls.Add(Me.S4_T1)
        Me.ST4.Controls.Add(Me.p4_1)
        Me.ST4.Controls.Add(Me.p4_2)
        Me.ST4.Controls.Add(Me.S4_T2)
        Me.ST4.Controls.Add(Me.p4_3)
        Me.ST4.Controls.Add(Me.p4_4)
        Me.ST4.Controls.Add(Me.S4_T3)
        Me.ST4.Controls.Add(Me.S4_T4)
        Me.ST4.Enabled = False
        Me.ST4.Location = New System.Drawing.Point(801, 116)
        Me.ST4.Name = "ST4"
        Me.ST4.Size = New System.Drawing.Size(207, 335)
        Me.ST4.TabIndex = 4
        Me.ST4.TabStop = False
        Me.ST4.Text = "Signal Tower 4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(39, 292)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 13)
        Me.Label5.TabIndex = 23
        '
        'ST4_ListBox1
        '
        Me.ST4_ListBox1.FormattingEnabled = True
        Me.ST4_ListBox1.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST4_ListBox1.Location = New System.Drawing.Point(6, 225)
        Me.ST4_ListBox1.Name = "ST4_ListBox1"
        Me.ST4_ListBox1.Size = New System.Drawing.Size(86, 43)
        Me.ST4_ListBox1.TabIndex = 21
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(6, 308)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(134, 21)
        Me.Button4.TabIndex = 22
        Me.Button4.Text = "Firmware"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'S4_T5
        '
        Me.S4_T5.Location = New System.Drawing.Point(97, 23)
        Me.S4_T5.Name = "S4_T5"
        Me.S4_T5.Size = New System.Drawing.Size(43, 42)
        Me.S4_T5.TabIndex = 5
        Me.S4_T5.Text = "OFF"
        Me.S4_T5.UseVisualStyleBackColor = True
        '
        'ST4_ListBox2
        '
        Me.ST4_ListBox2.FormattingEnabled = True
        Me.ST4_ListBox2.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST4_ListBox2.Location = New System.Drawing.Point(6, 173)
        Me.ST4_ListBox2.Name = "ST4_ListBox2"
        Me.ST4_ListBox2.Size = New System.Drawing.Size(86, 43)
        Me.ST4_ListBox2.TabIndex = 20
        '
        'p4_5
        '
        Me.p4_5.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p4_5.Location = New System.Drawing.Point(146, 15)
        Me.p4_5.Name = "p4_5"
        Me.p4_5.Size = New System.Drawing.Size(55, 53)
        Me.p4_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p4_5.TabIndex = 4
        Me.p4_5.TabStop = False
        '
        'ST4_ListBox3
        '
        Me.ST4_ListBox3.FormattingEnabled = True
        Me.ST4_ListBox3.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST4_ListBox3.Location = New System.Drawing.Point(6, 124)
        Me.ST4_ListBox3.Name = "ST4_ListBox3"
        Me.ST4_ListBox3.Size = New System.Drawing.Size(86, 43)
        Me.ST4_ListBox3.TabIndex = 19
        '
        'ST4_ListBox4
        '
        Me.ST4_ListBox4.FormattingEnabled = True
        Me.ST4_ListBox4.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST4_ListBox4.Location = New System.Drawing.Point(6, 74)
        Me.ST4_ListBox4.Name = "ST4_ListBox4"
        Me.ST4_ListBox4.Size = New System.Drawing.Size(86, 43)
        Me.ST4_ListBox4.TabIndex = 18
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = My.Resources.Resources.LAMP_BASE_36x34
        Me.PictureBox18.Location = New System.Drawing.Point(146, 270)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(55, 58)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox18.TabIndex = 2
        Me.PictureBox18.TabStop = False
        '
        'ST4_ListBox5
        '
        Me.ST4_ListBox5.FormattingEnabled = True
        Me.ST4_ListBox5.Items.AddRange(New Object() {"Permanent light", "Blinking mode 1", "Blinking mode 2"})
        Me.ST4_ListBox5.Location = New System.Drawing.Point(6, 22)
        Me.ST4_ListBox5.Name = "ST4_ListBox5"
        Me.ST4_ListBox5.Size = New System.Drawing.Size(86, 43)
        Me.ST4_ListBox5.TabIndex = 17
        '
        'S4_T1
        '
        Me.S4_T1.Location = New System.Drawing.Point(97, 225)
        Me.S4_T1.Name = "S4_T1"
        Me.S4_T1.Size = New System.Drawing.Size(43, 43)
        Me.S4_T1.TabIndex = 3
        Me.S4_T1.Text = "OFF"
        Me.S4_T1.UseVisualStyleBackColor = True
        '
        'p4_1
        '
        Me.p4_1.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p4_1.Location = New System.Drawing.Point(146, 217)
        Me.p4_1.Name = "p4_1"
        Me.p4_1.Size = New System.Drawing.Size(55, 53)
        Me.p4_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p4_1.TabIndex = 2
        Me.p4_1.TabStop = False
        '
        'p4_2
        '
        Me.p4_2.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p4_2.Location = New System.Drawing.Point(146, 165)
        Me.p4_2.Name = "p4_2"
        Me.p4_2.Size = New System.Drawing.Size(55, 55)
        Me.p4_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p4_2.TabIndex = 2
        Me.p4_2.TabStop = False
        '
        'S4_T2
        '
        Me.S4_T2.Location = New System.Drawing.Point(97, 173)
        Me.S4_T2.Name = "S4_T2"
        Me.S4_T2.Size = New System.Drawing.Size(43, 43)
        Me.S4_T2.TabIndex = 3
        Me.S4_T2.Text = "OFF"
        Me.S4_T2.UseVisualStyleBackColor = True
        '
        'p4_3
        '
        Me.p4_3.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p4_3.Location = New System.Drawing.Point(146, 114)
        Me.p4_3.Name = "p4_3"
        Me.p4_3.Size = New System.Drawing.Size(55, 53)
        Me.p4_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p4_3.TabIndex = 2
        Me.p4_3.TabStop = False
        '
        'p4_4
        '
        Me.p4_4.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        Me.p4_4.Location = New System.Drawing.Point(146, 65)
        Me.p4_4.Name = "p4_4"
        Me.p4_4.Size = New System.Drawing.Size(55, 51)
        Me.p4_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.p4_4.TabIndex = 2
        Me.p4_4.TabStop = False
        '
        'S4_T3
        '
        Me.S4_T3.Location = New System.Drawing.Point(97, 124)
        Me.S4_T3.Name = "S4_T3"
        Me.S4_T3.Size = New System.Drawing.Size(43, 43)
        Me.S4_T3.TabIndex = 3
        Me.S4_T3.Text = "OFF"
        Me.S4_T3.UseVisualStyleBackColor = True
        '
        'S4_T4
        '
        Me.S4_T4.Location = New System.Drawing.Point(97, 74)
        Me.S4_T4.Name = "S4_T4"
        Me.S4_T4.Size = New System.Drawing.Size(43, 42)
        Me.S4_T4.TabIndex = 3
        Me.S4_T4.Text = "OFF"
        Me.S4_T4.UseVisualStyleBackColor = True
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(220, 17)
        Me.ToolStripStatusLabel1.Text = "GARNELIA Signaltechnik GmbH + Co. KG - V2.0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(728, 464)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(276, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "GARNELIA Signaltechnik GmbH + Co.KG - Version 2.2"
        '
        'txt_list
        '
        Me.txt_list.Location = New System.Drawing.Point(7, 148)
        Me.txt_list.Multiline = True
        Me.txt_list.Name = "txt_list"
        Me.txt_list.ReadOnly = True
        Me.txt_list.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_list.Size = New System.Drawing.Size(149, 303)
        Me.txt_list.TabIndex = 6
        '
        'PictureBox24
        '
        Me.PictureBox24.Image = My.Resources.Resources.Garnelia_Logo_RGB
        Me.PictureBox24.Location = New System.Drawing.Point(774, 12)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(233, 62)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox24.TabIndex = 2
        Me.PictureBox24.TabStop = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(7, 457)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(149, 23)
        Me.Button5.TabIndex = 7
        Me.Button5.Text = "Info"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1023, 494)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.txt_list)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox24)
        Me.Controls.Add(Me.ST4)
        Me.Controls.Add(Me.ST3)
        Me.Controls.Add(Me.ST2)
        Me.Controls.Add(Me.ST1)
        Me.Controls.Add(Me.btn_list)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "USB Terminal Element Demo"
        Me.ST1.ResumeLayout(False)
        Me.ST1.PerformLayout()
        CType(Me.p1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictBase1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p1_5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ST2.ResumeLayout(False)
        Me.ST2.PerformLayout()
        CType(Me.p2_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p2_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p2_4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ST3.ResumeLayout(False)
        Me.ST3.PerformLayout()
        CType(Me.p3_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p3_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p3_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p3_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ST4.ResumeLayout(False)
        Me.ST4.PerformLayout()
        CType(Me.p4_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p4_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p4_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p4_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p4_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
