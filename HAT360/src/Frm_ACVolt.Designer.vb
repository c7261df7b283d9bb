<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ACVolt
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.EditConfig_1 = New SmartGen.EditConfig_()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.EditConfig_5 = New SmartGen.EditConfig_()
        Me.EditConfig_4 = New SmartGen.EditConfig_()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.EditConfig_3 = New SmartGen.EditConfig_()
        Me.EditConfig_2 = New SmartGen.EditConfig_()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(7, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(757, 352)
        Me.Panel1.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(12, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(739, 318)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "交流电压"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.EditConfig_1)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel2.Location = New System.Drawing.Point(3, 22)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(733, 293)
        Me.Panel2.TabIndex = 0
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "额定电压"
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1.0R
        Me.EditConfig_1.CNumMax = 600.0R
        Me.EditConfig_1.CNumMin = 0R
        Me.EditConfig_1.CNumPoint = 0R
        Me.EditConfig_1.CNumRightMove = CType(0, Long)
        Me.EditConfig_1.CRange = "(0-600)V"
        Me.EditConfig_1.CRangeRightMove = CType(0, Long)
        Me.EditConfig_1.CTrackMax = 600.0R
        Me.EditConfig_1.CTrackMin = 0R
        Me.EditConfig_1.CUnit = "V"
        Me.EditConfig_1.CValue = CType(0, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = SmartGen.EditConfig_.CVType.VType_CView
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(28, 10)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_1.TabIndex = 2
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel4)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(6, 168)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(711, 106)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.EditConfig_5)
        Me.Panel4.Controls.Add(Me.EditConfig_4)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 19)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(705, 84)
        Me.Panel4.TabIndex = 2
        '
        'EditConfig_5
        '
        Me.EditConfig_5.CName = "返回值"
        Me.EditConfig_5.CNTScale = CType(1, Long)
        Me.EditConfig_5.CNumIncrement = 1.0R
        Me.EditConfig_5.CNumMax = 200.0R
        Me.EditConfig_5.CNumMin = 0R
        Me.EditConfig_5.CNumPoint = 0R
        Me.EditConfig_5.CNumRightMove = CType(0, Long)
        Me.EditConfig_5.CRange = "(0-200)%"
        Me.EditConfig_5.CRangeRightMove = CType(0, Long)
        Me.EditConfig_5.CTrackMax = 200.0R
        Me.EditConfig_5.CTrackMin = 0R
        Me.EditConfig_5.CUnit = "%"
        Me.EditConfig_5.CValue = CType(0, Long)
        Me.EditConfig_5.CView = "CView"
        Me.EditConfig_5.CViewStyle = SmartGen.EditConfig_.CVType.VType_CView
        Me.EditConfig_5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_5.Location = New System.Drawing.Point(19, 41)
        Me.EditConfig_5.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_5.TabIndex = 2
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "设置值"
        Me.EditConfig_4.CNTScale = CType(1, Long)
        Me.EditConfig_4.CNumIncrement = 1.0R
        Me.EditConfig_4.CNumMax = 200.0R
        Me.EditConfig_4.CNumMin = 0R
        Me.EditConfig_4.CNumPoint = 0R
        Me.EditConfig_4.CNumRightMove = CType(0, Long)
        Me.EditConfig_4.CRange = "(0-200)%"
        Me.EditConfig_4.CRangeRightMove = CType(0, Long)
        Me.EditConfig_4.CTrackMax = 200.0R
        Me.EditConfig_4.CTrackMin = 0R
        Me.EditConfig_4.CUnit = "%"
        Me.EditConfig_4.CValue = CType(0, Long)
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = SmartGen.EditConfig_.CVType.VType_CView
        Me.EditConfig_4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_4.Location = New System.Drawing.Point(19, 12)
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_4.TabIndex = 1
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(6, 1)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(116, 18)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "电压过低设置"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(6, 49)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(711, 105)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.EditConfig_3)
        Me.Panel3.Controls.Add(Me.EditConfig_2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 19)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(705, 83)
        Me.Panel3.TabIndex = 2
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "返回值"
        Me.EditConfig_3.CNTScale = CType(1, Long)
        Me.EditConfig_3.CNumIncrement = 1.0R
        Me.EditConfig_3.CNumMax = 200.0R
        Me.EditConfig_3.CNumMin = 0R
        Me.EditConfig_3.CNumPoint = 0R
        Me.EditConfig_3.CNumRightMove = CType(0, Long)
        Me.EditConfig_3.CRange = "(0-200)%"
        Me.EditConfig_3.CRangeRightMove = CType(0, Long)
        Me.EditConfig_3.CTrackMax = 200.0R
        Me.EditConfig_3.CTrackMin = 0R
        Me.EditConfig_3.CUnit = "%"
        Me.EditConfig_3.CValue = CType(0, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = SmartGen.EditConfig_.CVType.VType_CView
        Me.EditConfig_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_3.Location = New System.Drawing.Point(19, 39)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_3.TabIndex = 1
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "设置值"
        Me.EditConfig_2.CNTScale = CType(1, Long)
        Me.EditConfig_2.CNumIncrement = 1.0R
        Me.EditConfig_2.CNumMax = 200.0R
        Me.EditConfig_2.CNumMin = 0R
        Me.EditConfig_2.CNumPoint = 0R
        Me.EditConfig_2.CNumRightMove = CType(0, Long)
        Me.EditConfig_2.CRange = "(0-200)%"
        Me.EditConfig_2.CRangeRightMove = CType(0, Long)
        Me.EditConfig_2.CTrackMax = 200.0R
        Me.EditConfig_2.CTrackMin = 0R
        Me.EditConfig_2.CUnit = "%"
        Me.EditConfig_2.CValue = CType(0, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = SmartGen.EditConfig_.CVType.VType_CView
        Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_2.Location = New System.Drawing.Point(19, 10)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_2.TabIndex = 0
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(6, 1)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(116, 18)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "电压过高设置"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Frm_ACVolt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(770, 404)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_ACVolt"
        Me.Text = "Frm_ACVolt"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_1 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_2 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_5 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_4 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_3 As SmartGen.EditConfig_
End Class
