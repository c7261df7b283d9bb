Partial Class Frm_Monitor
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.PicLed1 = New System.Windows.Forms.PictureBox
        Me.Led1 = New System.Windows.Forms.PictureBox
        Me.PicLed3 = New System.Windows.Forms.PictureBox
        Me.Led2 = New System.Windows.Forms.PictureBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.PM1 = New System.Windows.Forms.PictureBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.PM2 = New System.Windows.Forms.PictureBox
        Me.PictureBox19 = New System.Windows.Forms.PictureBox
        Me.PictureBox20 = New System.Windows.Forms.PictureBox
        Me.PictureBox56 = New System.Windows.Forms.PictureBox
        Me.PictureBox18 = New System.Windows.Forms.PictureBox
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.ButtonM1 = New System.Windows.Forms.Button
        Me.ButtonMO = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.ButtonG1Start = New System.Windows.Forms.Button
        Me.ButtonG1Stop = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.ButtonM2 = New System.Windows.Forms.Button
        Me.PictureBox29 = New System.Windows.Forms.PictureBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.PictureBox30 = New System.Windows.Forms.PictureBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.PictureBox32 = New System.Windows.Forms.PictureBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.lbl_Status_S1 = New System.Windows.Forms.Label
        Me.lbl_Status_S2 = New System.Windows.Forms.Label
        Me.lbl_Status_Gen = New System.Windows.Forms.Label
        Me.lbl_Status_ATS = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label57 = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.PictureBox28 = New System.Windows.Forms.PictureBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.PictureBoxIn1 = New System.Windows.Forms.PictureBox
        Me.LabelIn1 = New System.Windows.Forms.Label
        Me.PictureBox25 = New System.Windows.Forms.PictureBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.PictureBox26 = New System.Windows.Forms.PictureBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.PictureBox27 = New System.Windows.Forms.PictureBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.PictureBoxOut1 = New System.Windows.Forms.PictureBox
        Me.LabelOut1 = New System.Windows.Forms.Label
        Me.PictureBox21 = New System.Windows.Forms.PictureBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.PictureBox22 = New System.Windows.Forms.PictureBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.PictureBox23 = New System.Windows.Forms.PictureBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.PictureBox24 = New System.Windows.Forms.PictureBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.PictureBox31 = New System.Windows.Forms.PictureBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.PictureBox33 = New System.Windows.Forms.PictureBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.BtnA_1 = New System.Windows.Forms.Button
        Me.BtnB_1 = New System.Windows.Forms.Button
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.PicLed1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLed3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PM2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBoxIn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBoxOut1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox9)
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox8)
        Me.Panel1.Controls.Add(Me.GroupBox10)
        Me.Panel1.Controls.Add(Me.Panel11)
        Me.Panel1.Location = New System.Drawing.Point(8, 7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(770, 585)
        Me.Panel1.TabIndex = 0
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label18)
        Me.Panel11.Controls.Add(Me.PictureBox32)
        Me.Panel11.Controls.Add(Me.Label19)
        Me.Panel11.Controls.Add(Me.PictureBox30)
        Me.Panel11.Controls.Add(Me.Label17)
        Me.Panel11.Controls.Add(Me.PictureBox29)
        Me.Panel11.Controls.Add(Me.ButtonM2)
        Me.Panel11.Controls.Add(Me.Button14)
        Me.Panel11.Controls.Add(Me.Button21)
        Me.Panel11.Controls.Add(Me.Button2)
        Me.Panel11.Controls.Add(Me.Button1)
        Me.Panel11.Controls.Add(Me.ButtonG1Stop)
        Me.Panel11.Controls.Add(Me.ButtonG1Start)
        Me.Panel11.Controls.Add(Me.Button18)
        Me.Panel11.Controls.Add(Me.ButtonMO)
        Me.Panel11.Controls.Add(Me.ButtonM1)
        Me.Panel11.Controls.Add(Me.Button12)
        Me.Panel11.Controls.Add(Me.Button11)
        Me.Panel11.Controls.Add(Me.PictureBox18)
        Me.Panel11.Controls.Add(Me.PictureBox56)
        Me.Panel11.Controls.Add(Me.PictureBox20)
        Me.Panel11.Controls.Add(Me.PictureBox19)
        Me.Panel11.Controls.Add(Me.PM2)
        Me.Panel11.Controls.Add(Me.Label51)
        Me.Panel11.Controls.Add(Me.Label52)
        Me.Panel11.Controls.Add(Me.PM1)
        Me.Panel11.Controls.Add(Me.PictureBox17)
        Me.Panel11.Controls.Add(Me.PictureBox9)
        Me.Panel11.Controls.Add(Me.Label95)
        Me.Panel11.Controls.Add(Me.Led2)
        Me.Panel11.Controls.Add(Me.PicLed3)
        Me.Panel11.Controls.Add(Me.Led1)
        Me.Panel11.Controls.Add(Me.PicLed1)
        Me.Panel11.Location = New System.Drawing.Point(5, 5)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(380, 320)
        Me.Panel11.TabIndex = 0
        '
        'PicLed1
        '
        Me.PicLed1.Image = My.Resources.Resources.c1
        Me.PicLed1.Location = New System.Drawing.Point(14, 10)
        Me.PicLed1.Name = "PicLed1"
        Me.PicLed1.Size = New System.Drawing.Size(32, 32)
        Me.PicLed1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLed1.TabIndex = 0
        Me.PicLed1.TabStop = False
        '
        'Led1
        '
        Me.Led1.Image = My.Resources.Resources.Green_Ulight
        Me.Led1.Location = New System.Drawing.Point(52, 18)
        Me.Led1.Name = "Led1"
        Me.Led1.Size = New System.Drawing.Size(16, 16)
        Me.Led1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Led1.TabIndex = 1
        Me.Led1.TabStop = False
        Me.Led1.Visible = False
        '
        'PicLed3
        '
        Me.PicLed3.Image = My.Resources.Resources.c1
        Me.PicLed3.Location = New System.Drawing.Point(332, 10)
        Me.PicLed3.Name = "PicLed3"
        Me.PicLed3.Size = New System.Drawing.Size(32, 32)
        Me.PicLed3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLed3.TabIndex = 2
        Me.PicLed3.TabStop = False
        '
        'Led2
        '
        Me.Led2.Image = My.Resources.Resources.Green_Ulight
        Me.Led2.Location = New System.Drawing.Point(310, 18)
        Me.Led2.Name = "Led2"
        Me.Led2.Size = New System.Drawing.Size(16, 16)
        Me.Led2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Led2.TabIndex = 3
        Me.Led2.TabStop = False
        Me.Led2.Visible = False
        '
        'Label95
        '
        Me.Label95.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label95.ForeColor = System.Drawing.Color.Blue
        Me.Label95.Location = New System.Drawing.Point(106, 20)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(168, 18)
        Me.Label95.TabIndex = 4
        Me.Label95.Text = ""
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Black
        Me.PictureBox9.Location = New System.Drawing.Point(29, 42)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(2, 10)
        Me.PictureBox9.TabIndex = 5
        Me.PictureBox9.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BackColor = System.Drawing.Color.Black
        Me.PictureBox17.Location = New System.Drawing.Point(347, 42)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(2, 10)
        Me.PictureBox17.TabIndex = 6
        Me.PictureBox17.TabStop = False
        '
        'PM1
        '
        Me.PM1.Image = My.Resources.Resources.开关_竖上左开
        Me.PM1.Location = New System.Drawing.Point(6, 52)
        Me.PM1.Name = "PM1"
        Me.PM1.Size = New System.Drawing.Size(48, 64)
        Me.PM1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PM1.TabIndex = 7
        Me.PM1.TabStop = False
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label52.Location = New System.Drawing.Point(60, 76)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(60, 18)
        Me.Label52.TabIndex = 8
        Me.Label52.Text = "主用"
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label51.Location = New System.Drawing.Point(258, 76)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(60, 18)
        Me.Label51.TabIndex = 9
        Me.Label51.Text = "备用"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PM2
        '
        Me.PM2.Image = My.Resources.Resources.开关_竖上右开
        Me.PM2.Location = New System.Drawing.Point(324, 52)
        Me.PM2.Name = "PM2"
        Me.PM2.Size = New System.Drawing.Size(48, 64)
        Me.PM2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PM2.TabIndex = 10
        Me.PM2.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.BackColor = System.Drawing.Color.Black
        Me.PictureBox19.Location = New System.Drawing.Point(29, 116)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(2, 16)
        Me.PictureBox19.TabIndex = 11
        Me.PictureBox19.TabStop = False
        '
        'PictureBox20
        '
        Me.PictureBox20.BackColor = System.Drawing.Color.Black
        Me.PictureBox20.Location = New System.Drawing.Point(347, 116)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(2, 16)
        Me.PictureBox20.TabIndex = 12
        Me.PictureBox20.TabStop = False
        '
        'PictureBox56
        '
        Me.PictureBox56.BackColor = System.Drawing.Color.Black
        Me.PictureBox56.Location = New System.Drawing.Point(29, 132)
        Me.PictureBox56.Name = "PictureBox56"
        Me.PictureBox56.Size = New System.Drawing.Size(320, 2)
        Me.PictureBox56.TabIndex = 13
        Me.PictureBox56.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.BackColor = System.Drawing.Color.Black
        Me.PictureBox18.Location = New System.Drawing.Point(188, 134)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(2, 24)
        Me.PictureBox18.TabIndex = 14
        Me.PictureBox18.TabStop = False
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Button11.Location = New System.Drawing.Point(6, 170)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(88, 26)
        Me.Button11.TabIndex = 15
        Me.Button11.Text = "S1合闸"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Button12.Location = New System.Drawing.Point(6, 202)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(88, 26)
        Me.Button12.TabIndex = 16
        Me.Button12.Text = "S1分闸"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'ButtonM1
        '
        Me.ButtonM1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ButtonM1.Location = New System.Drawing.Point(6, 234)
        Me.ButtonM1.Name = "ButtonM1"
        Me.ButtonM1.Size = New System.Drawing.Size(88, 26)
        Me.ButtonM1.TabIndex = 17
        Me.ButtonM1.Text = "S1主用"
        Me.ButtonM1.UseVisualStyleBackColor = True
        '
        'ButtonMO
        '
        Me.ButtonMO.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ButtonMO.Location = New System.Drawing.Point(98, 170)
        Me.ButtonMO.Name = "ButtonMO"
        Me.ButtonMO.Size = New System.Drawing.Size(88, 26)
        Me.ButtonMO.TabIndex = 18
        Me.ButtonMO.Text = "手动 / 自动"
        Me.ButtonMO.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Button18.Location = New System.Drawing.Point(190, 170)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(88, 26)
        Me.Button18.TabIndex = 19
        Me.Button18.Text = "报警复位"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'ButtonG1Start
        '
        Me.ButtonG1Start.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ButtonG1Start.Location = New System.Drawing.Point(98, 202)
        Me.ButtonG1Start.Name = "ButtonG1Start"
        Me.ButtonG1Start.Size = New System.Drawing.Size(88, 26)
        Me.ButtonG1Start.TabIndex = 20
        Me.ButtonG1Start.Text = "发电机组开机"
        Me.ButtonG1Start.UseVisualStyleBackColor = True
        '
        'ButtonG1Stop
        '
        Me.ButtonG1Stop.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ButtonG1Stop.Location = New System.Drawing.Point(190, 202)
        Me.ButtonG1Stop.Name = "ButtonG1Stop"
        Me.ButtonG1Stop.Size = New System.Drawing.Size(88, 26)
        Me.ButtonG1Stop.TabIndex = 21
        Me.ButtonG1Stop.Text = "发电机组停机"
        Me.ButtonG1Stop.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Button1.Location = New System.Drawing.Point(98, 234)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 26)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Button2.Location = New System.Drawing.Point(190, 234)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 26)
        Me.Button2.TabIndex = 23
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button21
        '
        Me.Button21.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Button21.Location = New System.Drawing.Point(284, 170)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(88, 26)
        Me.Button21.TabIndex = 24
        Me.Button21.Text = "S2合闸"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Button14.Location = New System.Drawing.Point(284, 202)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(88, 26)
        Me.Button14.TabIndex = 25
        Me.Button14.Text = "S2分闸"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'ButtonM2
        '
        Me.ButtonM2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ButtonM2.Location = New System.Drawing.Point(284, 234)
        Me.ButtonM2.Name = "ButtonM2"
        Me.ButtonM2.Size = New System.Drawing.Size(88, 26)
        Me.ButtonM2.TabIndex = 26
        Me.ButtonM2.Text = "S2主用"
        Me.ButtonM2.UseVisualStyleBackColor = True
        '
        'PictureBox29
        '
        Me.PictureBox29.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox29.Location = New System.Drawing.Point(14, 284)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox29.TabIndex = 27
        Me.PictureBox29.TabStop = False
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label17.Location = New System.Drawing.Point(36, 285)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 18)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "自动"
        '
        'PictureBox30
        '
        Me.PictureBox30.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox30.Location = New System.Drawing.Point(134, 284)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox30.TabIndex = 29
        Me.PictureBox30.TabStop = False
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label19.Location = New System.Drawing.Point(156, 285)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(90, 18)
        Me.Label19.TabIndex = 30
        Me.Label19.Text = "锁定主用"
        '
        'PictureBox32
        '
        Me.PictureBox32.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox32.Location = New System.Drawing.Point(254, 284)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox32.TabIndex = 31
        Me.PictureBox32.TabStop = False
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label18.Location = New System.Drawing.Point(276, 285)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 18)
        Me.Label18.TabIndex = 32
        Me.Label18.Text = "手动"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Panel8)
        Me.GroupBox10.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox10.Location = New System.Drawing.Point(390, 5)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(375, 125)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "运行状态"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.lbl_Status_ATS)
        Me.Panel8.Controls.Add(Me.lbl_Status_Gen)
        Me.Panel8.Controls.Add(Me.lbl_Status_S2)
        Me.Panel8.Controls.Add(Me.lbl_Status_S1)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel8.Location = New System.Drawing.Point(3, 22)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(369, 100)
        Me.Panel8.TabIndex = 0
        '
        'lbl_Status_S1
        '
        Me.lbl_Status_S1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.lbl_Status_S1.Location = New System.Drawing.Point(10, 4)
        Me.lbl_Status_S1.Name = "lbl_Status_S1"
        Me.lbl_Status_S1.Size = New System.Drawing.Size(350, 18)
        Me.lbl_Status_S1.TabIndex = 0
        Me.lbl_Status_S1.Text = "  - - -"
        '
        'lbl_Status_S2
        '
        Me.lbl_Status_S2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.lbl_Status_S2.Location = New System.Drawing.Point(10, 28)
        Me.lbl_Status_S2.Name = "lbl_Status_S2"
        Me.lbl_Status_S2.Size = New System.Drawing.Size(350, 18)
        Me.lbl_Status_S2.TabIndex = 1
        Me.lbl_Status_S2.Text = "  - - -"
        '
        'lbl_Status_Gen
        '
        Me.lbl_Status_Gen.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.lbl_Status_Gen.Location = New System.Drawing.Point(10, 52)
        Me.lbl_Status_Gen.Name = "lbl_Status_Gen"
        Me.lbl_Status_Gen.Size = New System.Drawing.Size(350, 18)
        Me.lbl_Status_Gen.TabIndex = 2
        Me.lbl_Status_Gen.Text = "  - - -"
        '
        'lbl_Status_ATS
        '
        Me.lbl_Status_ATS.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.lbl_Status_ATS.Location = New System.Drawing.Point(10, 76)
        Me.lbl_Status_ATS.Name = "lbl_Status_ATS"
        Me.lbl_Status_ATS.Size = New System.Drawing.Size(350, 18)
        Me.lbl_Status_ATS.TabIndex = 3
        Me.lbl_Status_ATS.Text = "  - - -"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Panel9)
        Me.GroupBox8.Controls.Add(Me.Panel7)
        Me.GroupBox8.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox8.Location = New System.Drawing.Point(390, 135)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(375, 190)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "报警信息"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.ListBox1)
        Me.Panel7.Controls.Add(Me.Label57)
        Me.Panel7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel7.Location = New System.Drawing.Point(6, 22)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(178, 162)
        Me.Panel7.TabIndex = 0
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.White
        Me.Label57.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label57.Location = New System.Drawing.Point(0, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(178, 20)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "警告报警(0)"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(0, 22)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(178, 132)
        Me.ListBox1.TabIndex = 1
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.ListBox2)
        Me.Panel9.Controls.Add(Me.Label10)
        Me.Panel9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel9.Location = New System.Drawing.Point(190, 22)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(178, 162)
        Me.Panel9.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(178, 20)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "故障报警(0)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 16
        Me.ListBox2.Location = New System.Drawing.Point(0, 22)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(178, 132)
        Me.ListBox2.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(5, 330)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(188, 140)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "S1状态"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.PictureBox8)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.PictureBox7)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.PictureBox6)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.PictureBox5)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.PictureBox4)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.PictureBox2)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel3.Location = New System.Drawing.Point(3, 22)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(182, 115)
        Me.Panel3.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox1.Location = New System.Drawing.Point(6, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label1.Location = New System.Drawing.Point(26, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "电压过高"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox2.Location = New System.Drawing.Point(6, 34)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label2.Location = New System.Drawing.Point(26, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 18)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "电压过低"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox3.Location = New System.Drawing.Point(6, 60)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 4
        Me.PictureBox3.TabStop = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label3.Location = New System.Drawing.Point(26, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 18)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "缺相"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox4.Location = New System.Drawing.Point(6, 86)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 6
        Me.PictureBox4.TabStop = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label4.Location = New System.Drawing.Point(26, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 18)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "逆相序"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox5.Location = New System.Drawing.Point(94, 8)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 8
        Me.PictureBox5.TabStop = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label5.Location = New System.Drawing.Point(114, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 18)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "频率过高"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox6.Location = New System.Drawing.Point(94, 34)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 10
        Me.PictureBox6.TabStop = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label6.Location = New System.Drawing.Point(114, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 18)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "频率过低"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox7.Location = New System.Drawing.Point(94, 60)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 12
        Me.PictureBox7.TabStop = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label7.Location = New System.Drawing.Point(114, 61)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 18)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "合闸失败"
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox8.Location = New System.Drawing.Point(94, 86)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 14
        Me.PictureBox8.TabStop = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label8.Location = New System.Drawing.Point(114, 87)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 18)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "分闸失败"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(197, 330)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(188, 140)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "S2状态"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.PictureBox10)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.PictureBox11)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.PictureBox12)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.PictureBox13)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.PictureBox14)
        Me.Panel4.Controls.Add(Me.Label55)
        Me.Panel4.Controls.Add(Me.PictureBox15)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.PictureBox16)
        Me.Panel4.Controls.Add(Me.Label56)
        Me.Panel4.Controls.Add(Me.PictureBox28)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel4.Location = New System.Drawing.Point(3, 22)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(182, 115)
        Me.Panel4.TabIndex = 0
        '
        'PictureBox28
        '
        Me.PictureBox28.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox28.Location = New System.Drawing.Point(6, 8)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox28.TabIndex = 0
        Me.PictureBox28.TabStop = False
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label56.Location = New System.Drawing.Point(26, 9)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(66, 18)
        Me.Label56.TabIndex = 1
        Me.Label56.Text = "电压过高"
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox16.Location = New System.Drawing.Point(6, 34)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox16.TabIndex = 2
        Me.PictureBox16.TabStop = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label11.Location = New System.Drawing.Point(26, 35)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 18)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "电压过低"
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox15.Location = New System.Drawing.Point(6, 60)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 4
        Me.PictureBox15.TabStop = False
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label55.Location = New System.Drawing.Point(26, 61)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(66, 18)
        Me.Label55.TabIndex = 5
        Me.Label55.Text = "缺相"
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox14.Location = New System.Drawing.Point(6, 86)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 6
        Me.PictureBox14.TabStop = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label16.Location = New System.Drawing.Point(26, 87)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 18)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "逆相序"
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox13.Location = New System.Drawing.Point(94, 8)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 8
        Me.PictureBox13.TabStop = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label12.Location = New System.Drawing.Point(114, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 18)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "频率过高"
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox12.Location = New System.Drawing.Point(94, 34)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 10
        Me.PictureBox12.TabStop = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label15.Location = New System.Drawing.Point(114, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 18)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "频率过低"
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox11.Location = New System.Drawing.Point(94, 60)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 12
        Me.PictureBox11.TabStop = False
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label13.Location = New System.Drawing.Point(114, 61)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 18)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "合闸失败"
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox10.Location = New System.Drawing.Point(94, 86)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 14
        Me.PictureBox10.TabStop = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label14.Location = New System.Drawing.Point(114, 87)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(66, 18)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "分闸失败"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.LabelIn1)
        Me.GroupBox3.Controls.Add(Me.Panel5)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(390, 330)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(180, 140)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "输入口状态"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.PictureBox27)
        Me.Panel5.Controls.Add(Me.PictureBox26)
        Me.Panel5.Controls.Add(Me.PictureBox25)
        Me.Panel5.Controls.Add(Me.PictureBoxIn1)
        Me.Panel5.Location = New System.Drawing.Point(6, 22)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(40, 110)
        Me.Panel5.TabIndex = 0
        '
        'PictureBoxIn1
        '
        Me.PictureBoxIn1.Image = My.Resources.Resources.开关_断
        Me.PictureBoxIn1.Location = New System.Drawing.Point(4, 4)
        Me.PictureBoxIn1.Name = "PictureBoxIn1"
        Me.PictureBoxIn1.Size = New System.Drawing.Size(32, 20)
        Me.PictureBoxIn1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxIn1.TabIndex = 0
        Me.PictureBoxIn1.TabStop = False
        '
        'LabelIn1
        '
        Me.LabelIn1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.LabelIn1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelIn1.Location = New System.Drawing.Point(50, 29)
        Me.LabelIn1.Name = "LabelIn1"
        Me.LabelIn1.Size = New System.Drawing.Size(126, 18)
        Me.LabelIn1.TabIndex = 1
        Me.LabelIn1.Text = "可编程输入口1"
        '
        'PictureBox25
        '
        Me.PictureBox25.Image = My.Resources.Resources.开关_断
        Me.PictureBox25.Location = New System.Drawing.Point(4, 30)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(32, 20)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox25.TabIndex = 1
        Me.PictureBox25.TabStop = False
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(50, 55)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(126, 18)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "S1开关合闸状态"
        '
        'PictureBox26
        '
        Me.PictureBox26.Image = My.Resources.Resources.开关_断
        Me.PictureBox26.Location = New System.Drawing.Point(4, 56)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(32, 20)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox26.TabIndex = 2
        Me.PictureBox26.TabStop = False
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(50, 81)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(126, 18)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "S2开关合闸状态"
        '
        'PictureBox27
        '
        Me.PictureBox27.Image = My.Resources.Resources.开关_断
        Me.PictureBox27.Location = New System.Drawing.Point(4, 82)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(32, 20)
        Me.PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox27.TabIndex = 3
        Me.PictureBox27.TabStop = False
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(50, 107)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(126, 18)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "强制分断状态"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.BtnB_1)
        Me.GroupBox7.Controls.Add(Me.BtnA_1)
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.Label28)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Controls.Add(Me.Label23)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.LabelOut1)
        Me.GroupBox7.Controls.Add(Me.Panel6)
        Me.GroupBox7.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(575, 330)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(190, 250)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "输出口状态"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.PictureBox33)
        Me.Panel6.Controls.Add(Me.PictureBox31)
        Me.Panel6.Controls.Add(Me.PictureBox24)
        Me.Panel6.Controls.Add(Me.PictureBox23)
        Me.Panel6.Controls.Add(Me.PictureBox22)
        Me.Panel6.Controls.Add(Me.PictureBox21)
        Me.Panel6.Controls.Add(Me.PictureBoxOut1)
        Me.Panel6.Location = New System.Drawing.Point(6, 22)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(26, 186)
        Me.Panel6.TabIndex = 0
        '
        'PictureBoxOut1
        '
        Me.PictureBoxOut1.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBoxOut1.Location = New System.Drawing.Point(5, 4)
        Me.PictureBoxOut1.Name = "PictureBoxOut1"
        Me.PictureBoxOut1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxOut1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxOut1.TabIndex = 0
        Me.PictureBoxOut1.TabStop = False
        '
        'LabelOut1
        '
        Me.LabelOut1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.LabelOut1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelOut1.Location = New System.Drawing.Point(36, 27)
        Me.LabelOut1.Name = "LabelOut1"
        Me.LabelOut1.Size = New System.Drawing.Size(150, 18)
        Me.LabelOut1.TabIndex = 1
        Me.LabelOut1.Text = "可编程输出口1"
        '
        'PictureBox21
        '
        Me.PictureBox21.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox21.Location = New System.Drawing.Point(5, 30)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox21.TabIndex = 1
        Me.PictureBox21.TabStop = False
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(36, 53)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 18)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "S1合闸控制输出"
        '
        'PictureBox22
        '
        Me.PictureBox22.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox22.Location = New System.Drawing.Point(5, 56)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox22.TabIndex = 2
        Me.PictureBox22.TabStop = False
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(36, 79)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 18)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "S1分闸控制输出"
        '
        'PictureBox23
        '
        Me.PictureBox23.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox23.Location = New System.Drawing.Point(5, 82)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox23.TabIndex = 3
        Me.PictureBox23.TabStop = False
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(36, 105)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 18)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "S2合闸控制输出"
        '
        'PictureBox24
        '
        Me.PictureBox24.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox24.Location = New System.Drawing.Point(5, 108)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox24.TabIndex = 4
        Me.PictureBox24.TabStop = False
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(36, 131)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 18)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "S2分闸控制输出"
        '
        'PictureBox31
        '
        Me.PictureBox31.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox31.Location = New System.Drawing.Point(5, 134)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox31.TabIndex = 5
        Me.PictureBox31.TabStop = False
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(36, 157)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 18)
        Me.Label28.TabIndex = 6
        Me.Label28.Text = "发电机组开机输出"
        '
        'PictureBox33
        '
        Me.PictureBox33.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox33.Location = New System.Drawing.Point(5, 160)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox33.TabIndex = 6
        Me.PictureBox33.TabStop = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(36, 183)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 18)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "LONO输出"
        '
        'BtnA_1
        '
        Me.BtnA_1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnA_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnA_1.Location = New System.Drawing.Point(130, 21)
        Me.BtnA_1.Name = "BtnA_1"
        Me.BtnA_1.Size = New System.Drawing.Size(26, 24)
        Me.BtnA_1.TabIndex = 8
        Me.BtnA_1.Text = "开"
        Me.BtnA_1.UseVisualStyleBackColor = True
        Me.BtnA_1.Visible = False
        '
        'BtnB_1
        '
        Me.BtnB_1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnB_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnB_1.Location = New System.Drawing.Point(158, 21)
        Me.BtnB_1.Name = "BtnB_1"
        Me.BtnB_1.Size = New System.Drawing.Size(26, 24)
        Me.BtnB_1.TabIndex = 9
        Me.BtnB_1.Text = "关"
        Me.BtnB_1.UseVisualStyleBackColor = True
        Me.BtnB_1.Visible = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Panel10)
        Me.GroupBox9.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox9.Location = New System.Drawing.Point(5, 475)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(565, 90)
        Me.GroupBox9.TabIndex = 7
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "模块信息"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label59)
        Me.Panel10.Controls.Add(Me.Label53)
        Me.Panel10.Controls.Add(Me.Label66)
        Me.Panel10.Controls.Add(Me.Label76)
        Me.Panel10.Controls.Add(Me.Label58)
        Me.Panel10.Controls.Add(Me.Label20)
        Me.Panel10.Controls.Add(Me.Label75)
        Me.Panel10.Controls.Add(Me.Label77)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel10.Location = New System.Drawing.Point(3, 22)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(559, 65)
        Me.Panel10.TabIndex = 0
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label77.Location = New System.Drawing.Point(10, 10)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(86, 18)
        Me.Label77.TabIndex = 0
        Me.Label77.Text = "模块型号"
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label75.Location = New System.Drawing.Point(100, 10)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(150, 18)
        Me.Label75.TabIndex = 1
        Me.Label75.Text = "---"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label20.Location = New System.Drawing.Point(290, 10)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(86, 18)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "硬件版本"
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label58.Location = New System.Drawing.Point(380, 10)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(150, 18)
        Me.Label58.TabIndex = 3
        Me.Label58.Text = "---"
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label76.Location = New System.Drawing.Point(10, 38)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(86, 18)
        Me.Label76.TabIndex = 4
        Me.Label76.Text = "软件版本"
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label66.Location = New System.Drawing.Point(100, 38)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(150, 18)
        Me.Label66.TabIndex = 5
        Me.Label66.Text = "---"
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label53.Location = New System.Drawing.Point(290, 38)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(86, 18)
        Me.Label53.TabIndex = 6
        Me.Label53.Text = "发布日期"
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label59.Location = New System.Drawing.Point(380, 38)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(150, 18)
        Me.Label59.TabIndex = 7
        Me.Label59.Text = "---"
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Frm_Monitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(786, 599)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Monitor"
        Me.Text = "Frm_Monitor"
        Me.Panel1.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        CType(Me.PicLed1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLed3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PM2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.PictureBoxIn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.PictureBoxOut1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents ButtonM1 As System.Windows.Forms.Button
    Friend WithEvents ButtonM2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonMO As System.Windows.Forms.Button
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox56 As System.Windows.Forms.PictureBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents PM2 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonG1Stop As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents PM1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents ButtonG1Start As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PicLed3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicLed1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Led2 As System.Windows.Forms.PictureBox
    Friend WithEvents Led1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents lbl_Status_ATS As System.Windows.Forms.Label
    Friend WithEvents lbl_Status_Gen As System.Windows.Forms.Label
    Friend WithEvents lbl_Status_S2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Status_S1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
End Class
