<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Power
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Lbl_UAB1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lbl_UBC1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lbl_UCA1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lbl_UA1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Lbl_UB1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lbl_UC1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Lbl_UA1Angle = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Lbl_UB1Angle = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Lbl_UC1Angle = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Lbl_F1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Lbl_UAB2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Lbl_UBC2 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Lbl_UCA2 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Lbl_UA2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Lbl_UB2 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Lbl_UC2 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Lbl_UA2Angle = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Lbl_UB2Angle = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Lbl_UC2Angle = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Lbl_F2 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Lbl_UAB1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Lbl_UBC1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Lbl_UCA1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Lbl_UA1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Lbl_UB1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Lbl_UC1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Lbl_UA1Angle)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Lbl_UB1Angle)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Lbl_UC1Angle)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Lbl_F1)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(310, 326)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "S1"
        '
        'Lbl_UAB1
        '
        Me.Lbl_UAB1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_UAB1.ForeColor = System.Drawing.Color.Black
        Me.Lbl_UAB1.Location = New System.Drawing.Point(160, 32)
        Me.Lbl_UAB1.Name = "Lbl_UAB1"
        Me.Lbl_UAB1.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_UAB1.TabIndex = 1
        Me.Lbl_UAB1.Text = "---"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(20, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "线电压 UAB"
        '
        'Lbl_UBC1
        '
        Me.Lbl_UBC1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_UBC1.ForeColor = System.Drawing.Color.Black
        Me.Lbl_UBC1.Location = New System.Drawing.Point(160, 60)
        Me.Lbl_UBC1.Name = "Lbl_UBC1"
        Me.Lbl_UBC1.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_UBC1.TabIndex = 3
        Me.Lbl_UBC1.Text = "---"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(20, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "线电压 UBC"
        '
        'Lbl_UCA1
        '
        Me.Lbl_UCA1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_UCA1.ForeColor = System.Drawing.Color.Black
        Me.Lbl_UCA1.Location = New System.Drawing.Point(160, 88)
        Me.Lbl_UCA1.Name = "Lbl_UCA1"
        Me.Lbl_UCA1.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_UCA1.TabIndex = 5
        Me.Lbl_UCA1.Text = "---"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(20, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 14)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "线电压 UCA"
        '
        'Lbl_UA1
        '
        Me.Lbl_UA1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_UA1.ForeColor = System.Drawing.Color.Black
        Me.Lbl_UA1.Location = New System.Drawing.Point(160, 116)
        Me.Lbl_UA1.Name = "Lbl_UA1"
        Me.Lbl_UA1.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_UA1.TabIndex = 7
        Me.Lbl_UA1.Text = "---"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(20, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 14)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "相电压 UA"
        '
        'Lbl_UB1
        '
        Me.Lbl_UB1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_UB1.ForeColor = System.Drawing.Color.Black
        Me.Lbl_UB1.Location = New System.Drawing.Point(160, 144)
        Me.Lbl_UB1.Name = "Lbl_UB1"
        Me.Lbl_UB1.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_UB1.TabIndex = 9
        Me.Lbl_UB1.Text = "---"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(20, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 14)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "相电压 UB"
        '
        'Lbl_UC1
        '
        Me.Lbl_UC1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_UC1.ForeColor = System.Drawing.Color.Black
        Me.Lbl_UC1.Location = New System.Drawing.Point(160, 172)
        Me.Lbl_UC1.Name = "Lbl_UC1"
        Me.Lbl_UC1.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_UC1.TabIndex = 11
        Me.Lbl_UC1.Text = "---"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(20, 172)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 14)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "相电压 UC"
        '
        'Lbl_UA1Angle
        '
        Me.Lbl_UA1Angle.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_UA1Angle.ForeColor = System.Drawing.Color.Black
        Me.Lbl_UA1Angle.Location = New System.Drawing.Point(160, 200)
        Me.Lbl_UA1Angle.Name = "Lbl_UA1Angle"
        Me.Lbl_UA1Angle.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_UA1Angle.TabIndex = 13
        Me.Lbl_UA1Angle.Text = "---"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(20, 200)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 14)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "相位 UA"
        '
        'Lbl_UB1Angle
        '
        Me.Lbl_UB1Angle.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_UB1Angle.ForeColor = System.Drawing.Color.Black
        Me.Lbl_UB1Angle.Location = New System.Drawing.Point(160, 228)
        Me.Lbl_UB1Angle.Name = "Lbl_UB1Angle"
        Me.Lbl_UB1Angle.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_UB1Angle.TabIndex = 15
        Me.Lbl_UB1Angle.Text = "---"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(20, 228)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 14)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "相位 UB"
        '
        'Lbl_UC1Angle
        '
        Me.Lbl_UC1Angle.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_UC1Angle.ForeColor = System.Drawing.Color.Black
        Me.Lbl_UC1Angle.Location = New System.Drawing.Point(160, 256)
        Me.Lbl_UC1Angle.Name = "Lbl_UC1Angle"
        Me.Lbl_UC1Angle.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_UC1Angle.TabIndex = 17
        Me.Lbl_UC1Angle.Text = "---"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(20, 256)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 14)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "相位 UC"
        '
        'Lbl_F1
        '
        Me.Lbl_F1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_F1.ForeColor = System.Drawing.Color.Black
        Me.Lbl_F1.Location = New System.Drawing.Point(160, 284)
        Me.Lbl_F1.Name = "Lbl_F1"
        Me.Lbl_F1.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_F1.TabIndex = 19
        Me.Lbl_F1.Text = "---"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(20, 284)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 14)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "频率"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Lbl_UAB2)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Lbl_UBC2)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Lbl_UCA2)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Lbl_UA2)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Lbl_UB2)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Lbl_UC2)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Lbl_UA2Angle)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Lbl_UB2Angle)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Lbl_UC2Angle)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Lbl_F2)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(342, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(310, 326)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "S2"
        '
        'Lbl_UAB2
        '
        Me.Lbl_UAB2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_UAB2.ForeColor = System.Drawing.Color.Black
        Me.Lbl_UAB2.Location = New System.Drawing.Point(160, 32)
        Me.Lbl_UAB2.Name = "Lbl_UAB2"
        Me.Lbl_UAB2.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_UAB2.TabIndex = 1
        Me.Lbl_UAB2.Text = "---"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(20, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 14)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "线电压 UAB"
        '
        'Lbl_UBC2
        '
        Me.Lbl_UBC2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_UBC2.ForeColor = System.Drawing.Color.Black
        Me.Lbl_UBC2.Location = New System.Drawing.Point(160, 60)
        Me.Lbl_UBC2.Name = "Lbl_UBC2"
        Me.Lbl_UBC2.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_UBC2.TabIndex = 3
        Me.Lbl_UBC2.Text = "---"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(20, 60)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 14)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "线电压 UBC"
        '
        'Lbl_UCA2
        '
        Me.Lbl_UCA2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_UCA2.ForeColor = System.Drawing.Color.Black
        Me.Lbl_UCA2.Location = New System.Drawing.Point(160, 88)
        Me.Lbl_UCA2.Name = "Lbl_UCA2"
        Me.Lbl_UCA2.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_UCA2.TabIndex = 5
        Me.Lbl_UCA2.Text = "---"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(20, 88)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 14)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "线电压 UCA"
        '
        'Lbl_UA2
        '
        Me.Lbl_UA2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_UA2.ForeColor = System.Drawing.Color.Black
        Me.Lbl_UA2.Location = New System.Drawing.Point(160, 116)
        Me.Lbl_UA2.Name = "Lbl_UA2"
        Me.Lbl_UA2.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_UA2.TabIndex = 7
        Me.Lbl_UA2.Text = "---"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(20, 116)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 14)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "相电压 UA"
        '
        'Lbl_UB2
        '
        Me.Lbl_UB2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_UB2.ForeColor = System.Drawing.Color.Black
        Me.Lbl_UB2.Location = New System.Drawing.Point(160, 144)
        Me.Lbl_UB2.Name = "Lbl_UB2"
        Me.Lbl_UB2.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_UB2.TabIndex = 9
        Me.Lbl_UB2.Text = "---"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(20, 144)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 14)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "相电压 UB"
        '
        'Lbl_UC2
        '
        Me.Lbl_UC2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_UC2.ForeColor = System.Drawing.Color.Black
        Me.Lbl_UC2.Location = New System.Drawing.Point(160, 172)
        Me.Lbl_UC2.Name = "Lbl_UC2"
        Me.Lbl_UC2.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_UC2.TabIndex = 11
        Me.Lbl_UC2.Text = "---"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(20, 172)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 14)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "相电压 UC"
        '
        'Lbl_UA2Angle
        '
        Me.Lbl_UA2Angle.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_UA2Angle.ForeColor = System.Drawing.Color.Black
        Me.Lbl_UA2Angle.Location = New System.Drawing.Point(160, 200)
        Me.Lbl_UA2Angle.Name = "Lbl_UA2Angle"
        Me.Lbl_UA2Angle.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_UA2Angle.TabIndex = 13
        Me.Lbl_UA2Angle.Text = "---"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(20, 200)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(63, 14)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "相位 UA"
        '
        'Lbl_UB2Angle
        '
        Me.Lbl_UB2Angle.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_UB2Angle.ForeColor = System.Drawing.Color.Black
        Me.Lbl_UB2Angle.Location = New System.Drawing.Point(160, 228)
        Me.Lbl_UB2Angle.Name = "Lbl_UB2Angle"
        Me.Lbl_UB2Angle.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_UB2Angle.TabIndex = 15
        Me.Lbl_UB2Angle.Text = "---"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(20, 228)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(63, 14)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "相位 UB"
        '
        'Lbl_UC2Angle
        '
        Me.Lbl_UC2Angle.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_UC2Angle.ForeColor = System.Drawing.Color.Black
        Me.Lbl_UC2Angle.Location = New System.Drawing.Point(160, 256)
        Me.Lbl_UC2Angle.Name = "Lbl_UC2Angle"
        Me.Lbl_UC2Angle.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_UC2Angle.TabIndex = 17
        Me.Lbl_UC2Angle.Text = "---"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(20, 256)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(63, 14)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "相位 UC"
        '
        'Lbl_F2
        '
        Me.Lbl_F2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Lbl_F2.ForeColor = System.Drawing.Color.Black
        Me.Lbl_F2.Location = New System.Drawing.Point(160, 284)
        Me.Lbl_F2.Name = "Lbl_F2"
        Me.Lbl_F2.Size = New System.Drawing.Size(120, 18)
        Me.Lbl_F2.TabIndex = 19
        Me.Lbl_F2.Text = "---"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(20, 284)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(63, 14)
        Me.Label20.TabIndex = 18
        Me.Label20.Text = "频率"
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Frm_Power
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(666, 350)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "Frm_Power"
        Me.Text = "Frm_Power"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_UAB1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_UBC1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_UCA1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lbl_UA1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_UB1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Lbl_UC1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Lbl_UA1Angle As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Lbl_UB1Angle As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Lbl_UC1Angle As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Lbl_F1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_UAB2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Lbl_UBC2 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Lbl_UCA2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Lbl_UA2 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Lbl_UB2 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Lbl_UC2 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Lbl_UA2Angle As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Lbl_UB2Angle As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Lbl_UC2Angle As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Lbl_F2 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
