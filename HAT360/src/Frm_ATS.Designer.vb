<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ATS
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.EditConfig_7 = New SmartGen.EditConfig_
        Me.EditConfig_6 = New SmartGen.EditConfig_
        Me.EditConfig_5 = New SmartGen.EditConfig_
        Me.EditConfig_4 = New SmartGen.EditConfig_
        Me.EditConfig_3 = New SmartGen.EditConfig_
        Me.EditConfig_2 = New SmartGen.EditConfig_
        Me.EditConfig_1 = New SmartGen.EditConfig_
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(8, 7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(757, 482)
        Me.Panel1.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(18, 20)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(718, 181)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "基本设置"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CheckBox5)
        Me.Panel3.Controls.Add(Me.CheckBox3)
        Me.Panel3.Controls.Add(Me.CheckBox1)
        Me.Panel3.Controls.Add(Me.CheckBox2)
        Me.Panel3.Controls.Add(Me.ComboBox2)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.ComboBox5)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.ComboBox1)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel3.Location = New System.Drawing.Point(3, 22)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(712, 156)
        Me.Panel3.TabIndex = 0
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(22, 128)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(124, 18)
        Me.CheckBox5.TabIndex = 31
        Me.CheckBox5.Text = "无分闸切换使能"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(237, 128)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(82, 18)
        Me.CheckBox3.TabIndex = 30
        Me.CheckBox3.Text = "互为备用"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(237, 104)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(138, 18)
        Me.CheckBox1.TabIndex = 28
        Me.CheckBox1.Text = "合闸持续输出使能"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(22, 104)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(152, 18)
        Me.CheckBox2.TabIndex = 28
        Me.CheckBox2.Text = "合分闸时间固定使能"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(170, 66)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(205, 22)
        Me.ComboBox2.TabIndex = 27
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(19, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 14)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "强制分断动作"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(170, 10)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(205, 22)
        Me.ComboBox5.TabIndex = 27
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(19, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 14)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "自投自复设置"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(170, 38)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(205, 22)
        Me.ComboBox1.TabIndex = 27
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(19, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 14)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "开关类型"
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(18, 208)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(718, 262)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "阈值"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.EditConfig_7)
        Me.Panel2.Controls.Add(Me.EditConfig_6)
        Me.Panel2.Controls.Add(Me.EditConfig_5)
        Me.Panel2.Controls.Add(Me.EditConfig_4)
        Me.Panel2.Controls.Add(Me.EditConfig_3)
        Me.Panel2.Controls.Add(Me.EditConfig_2)
        Me.Panel2.Controls.Add(Me.EditConfig_1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 22)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(712, 237)
        Me.Panel2.TabIndex = 0
        '
        'EditConfig_7
        '
        Me.EditConfig_7.CName = "交流供电电压下限"
        Me.EditConfig_7.CNTScale = CType(1, Long)
        Me.EditConfig_7.CNumIncrement = 1
        Me.EditConfig_7.CNumMax = 200
        Me.EditConfig_7.CNumMin = 0
        Me.EditConfig_7.CNumPoint = 0
        Me.EditConfig_7.CNumRightMove = CType(20, Long)
        Me.EditConfig_7.CRange = "(0-200)%"
        Me.EditConfig_7.CRangeRightMove = CType(0, Long)
        Me.EditConfig_7.CTrackMax = 200
        Me.EditConfig_7.CTrackMin = 0
        Me.EditConfig_7.CUnit = "%"
        Me.EditConfig_7.CValue = CType(0, Long)
        Me.EditConfig_7.CView = "CView"
        Me.EditConfig_7.CViewStyle = SmartGen.EditConfig_.CVType.TextBox
        Me.EditConfig_7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_7.Location = New System.Drawing.Point(22, 197)
        Me.EditConfig_7.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_7.TabIndex = 6
        '
        'EditConfig_6
        '
        Me.EditConfig_6.CName = "交流供电电压上限"
        Me.EditConfig_6.CNTScale = CType(1, Long)
        Me.EditConfig_6.CNumIncrement = 1
        Me.EditConfig_6.CNumMax = 400
        Me.EditConfig_6.CNumMin = 0
        Me.EditConfig_6.CNumPoint = 0
        Me.EditConfig_6.CNumRightMove = CType(20, Long)
        Me.EditConfig_6.CRange = "(0-400)%"
        Me.EditConfig_6.CRangeRightMove = CType(0, Long)
        Me.EditConfig_6.CTrackMax = 400
        Me.EditConfig_6.CTrackMin = 0
        Me.EditConfig_6.CUnit = "%"
        Me.EditConfig_6.CValue = CType(0, Long)
        Me.EditConfig_6.CView = "CView"
        Me.EditConfig_6.CViewStyle = SmartGen.EditConfig_.CVType.TextBox
        Me.EditConfig_6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_6.Location = New System.Drawing.Point(22, 168)
        Me.EditConfig_6.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_6.TabIndex = 5
        '
        'EditConfig_5
        '
        Me.EditConfig_5.CName = "再扣分闸延时"
        Me.EditConfig_5.CNTScale = CType(10, Long)
        Me.EditConfig_5.CNumIncrement = 0.1
        Me.EditConfig_5.CNumMax = 20
        Me.EditConfig_5.CNumMin = 0
        Me.EditConfig_5.CNumPoint = 1
        Me.EditConfig_5.CNumRightMove = CType(20, Long)
        Me.EditConfig_5.CRange = "(0-20.0)s"
        Me.EditConfig_5.CRangeRightMove = CType(0, Long)
        Me.EditConfig_5.CTrackMax = 200
        Me.EditConfig_5.CTrackMin = 0
        Me.EditConfig_5.CUnit = "s"
        Me.EditConfig_5.CValue = CType(1, Long)
        Me.EditConfig_5.CView = "CView"
        Me.EditConfig_5.CViewStyle = SmartGen.EditConfig_.CVType.TextBox
        Me.EditConfig_5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_5.Location = New System.Drawing.Point(22, 139)
        Me.EditConfig_5.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_5.TabIndex = 4
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "再扣合闸延时"
        Me.EditConfig_4.CNTScale = CType(10, Long)
        Me.EditConfig_4.CNumIncrement = 0.1
        Me.EditConfig_4.CNumMax = 20
        Me.EditConfig_4.CNumMin = 0
        Me.EditConfig_4.CNumPoint = 1
        Me.EditConfig_4.CNumRightMove = CType(20, Long)
        Me.EditConfig_4.CRange = "(0-20.0)s"
        Me.EditConfig_4.CRangeRightMove = CType(0, Long)
        Me.EditConfig_4.CTrackMax = 200
        Me.EditConfig_4.CTrackMin = 0
        Me.EditConfig_4.CUnit = "s"
        Me.EditConfig_4.CValue = CType(1, Long)
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = SmartGen.EditConfig_.CVType.TextBox
        Me.EditConfig_4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_4.Location = New System.Drawing.Point(22, 110)
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_4.TabIndex = 3
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "开关转换间隔"
        Me.EditConfig_3.CNTScale = CType(1, Long)
        Me.EditConfig_3.CNumIncrement = 1
        Me.EditConfig_3.CNumMax = 9999
        Me.EditConfig_3.CNumMin = 0
        Me.EditConfig_3.CNumPoint = 0
        Me.EditConfig_3.CNumRightMove = CType(20, Long)
        Me.EditConfig_3.CRange = "(0-9999)s"
        Me.EditConfig_3.CRangeRightMove = CType(0, Long)
        Me.EditConfig_3.CTrackMax = 9999
        Me.EditConfig_3.CTrackMin = 0
        Me.EditConfig_3.CUnit = "s"
        Me.EditConfig_3.CValue = CType(0, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = SmartGen.EditConfig_.CVType.TextBox
        Me.EditConfig_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_3.Location = New System.Drawing.Point(22, 81)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_3.TabIndex = 2
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "分闸时间"
        Me.EditConfig_2.CNTScale = CType(10, Long)
        Me.EditConfig_2.CNumIncrement = 0.1
        Me.EditConfig_2.CNumMax = 20
        Me.EditConfig_2.CNumMin = 0.1
        Me.EditConfig_2.CNumPoint = 1
        Me.EditConfig_2.CNumRightMove = CType(20, Long)
        Me.EditConfig_2.CRange = "(0.1-20)s"
        Me.EditConfig_2.CRangeRightMove = CType(0, Long)
        Me.EditConfig_2.CTrackMax = 200
        Me.EditConfig_2.CTrackMin = 1
        Me.EditConfig_2.CUnit = "s"
        Me.EditConfig_2.CValue = CType(1, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = SmartGen.EditConfig_.CVType.TextBox
        Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_2.Location = New System.Drawing.Point(22, 52)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_2.TabIndex = 1
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "合闸时间"
        Me.EditConfig_1.CNTScale = CType(10, Long)
        Me.EditConfig_1.CNumIncrement = 0.1
        Me.EditConfig_1.CNumMax = 20
        Me.EditConfig_1.CNumMin = 0.1
        Me.EditConfig_1.CNumPoint = 1
        Me.EditConfig_1.CNumRightMove = CType(20, Long)
        Me.EditConfig_1.CRange = "(0.1-20)s"
        Me.EditConfig_1.CRangeRightMove = CType(0, Long)
        Me.EditConfig_1.CTrackMax = 200
        Me.EditConfig_1.CTrackMin = 1
        Me.EditConfig_1.CUnit = "s"
        Me.EditConfig_1.CValue = CType(1, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = SmartGen.EditConfig_.CVType.TextBox
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(22, 23)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_1.TabIndex = 0
        '
        'Frm_ATS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(773, 520)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_ATS"
        Me.Text = "Frm_ATS"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_1 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_2 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_3 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_4 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_5 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_7 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_6 As SmartGen.EditConfig_
End Class
