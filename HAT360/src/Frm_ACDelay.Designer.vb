<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ACDelay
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.EditConfig_4 = New SmartGen.EditConfig_()
        Me.EditConfig_3 = New SmartGen.EditConfig_()
        Me.EditConfig_2 = New SmartGen.EditConfig_()
        Me.EditConfig_1 = New SmartGen.EditConfig_()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.Controls.Add(Me.EditConfig_4)
        Me.GroupBox1.Controls.Add(Me.EditConfig_3)
        Me.GroupBox1.Controls.Add(Me.EditConfig_2)
        Me.GroupBox1.Controls.Add(Me.EditConfig_1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(12, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(705, 173)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "交流电延时"
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "S2电压异常延时"
        Me.EditConfig_4.CNTScale = CType(1, Long)
        Me.EditConfig_4.CNumIncrement = 1.0R
        Me.EditConfig_4.CNumMax = 3600.0R
        Me.EditConfig_4.CNumMin = 0.0R
        Me.EditConfig_4.CNumPoint = 0.0R
        Me.EditConfig_4.CNumRightMove = CType(20, Long)
        Me.EditConfig_4.CRange = "(0-3600)s"
        Me.EditConfig_4.CRangeRightMove = CType(0, Long)
        Me.EditConfig_4.CTrackMax = 3600.0R
        Me.EditConfig_4.CTrackMin = 0.0R
        Me.EditConfig_4.CUnit = "s"
        Me.EditConfig_4.CValue = CType(0, Long)
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = SmartGen.EditConfig_.CVType.CEdit
        Me.EditConfig_4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_4.Location = New System.Drawing.Point(16, 113)
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_4.TabIndex = 3
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "S2电压正常延时"
        Me.EditConfig_3.CNTScale = CType(1, Long)
        Me.EditConfig_3.CNumIncrement = 1.0R
        Me.EditConfig_3.CNumMax = 3600.0R
        Me.EditConfig_3.CNumMin = 0.0R
        Me.EditConfig_3.CNumPoint = 0.0R
        Me.EditConfig_3.CNumRightMove = CType(20, Long)
        Me.EditConfig_3.CRange = "(0-3600)s"
        Me.EditConfig_3.CRangeRightMove = CType(0, Long)
        Me.EditConfig_3.CTrackMax = 3600.0R
        Me.EditConfig_3.CTrackMin = 0.0R
        Me.EditConfig_3.CUnit = "s"
        Me.EditConfig_3.CValue = CType(0, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = SmartGen.EditConfig_.CVType.CEdit
        Me.EditConfig_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_3.Location = New System.Drawing.Point(16, 84)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_3.TabIndex = 2
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "S1电压异常延时"
        Me.EditConfig_2.CNTScale = CType(1, Long)
        Me.EditConfig_2.CNumIncrement = 1.0R
        Me.EditConfig_2.CNumMax = 3600.0R
        Me.EditConfig_2.CNumMin = 0.0R
        Me.EditConfig_2.CNumPoint = 0.0R
        Me.EditConfig_2.CNumRightMove = CType(20, Long)
        Me.EditConfig_2.CRange = "(0-3600)s"
        Me.EditConfig_2.CRangeRightMove = CType(0, Long)
        Me.EditConfig_2.CTrackMax = 3600.0R
        Me.EditConfig_2.CTrackMin = 0.0R
        Me.EditConfig_2.CUnit = "s"
        Me.EditConfig_2.CValue = CType(0, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = SmartGen.EditConfig_.CVType.CEdit
        Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_2.Location = New System.Drawing.Point(16, 55)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_2.TabIndex = 1
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "S1电压正常延时"
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1.0R
        Me.EditConfig_1.CNumMax = 3600.0R
        Me.EditConfig_1.CNumMin = 0.0R
        Me.EditConfig_1.CNumPoint = 0.0R
        Me.EditConfig_1.CNumRightMove = CType(20, Long)
        Me.EditConfig_1.CRange = "(0-3600)s"
        Me.EditConfig_1.CRangeRightMove = CType(0, Long)
        Me.EditConfig_1.CTrackMax = 3600.0R
        Me.EditConfig_1.CTrackMin = 0.0R
        Me.EditConfig_1.CUnit = "s"
        Me.EditConfig_1.CValue = CType(0, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = SmartGen.EditConfig_.CVType.CEdit
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(16, 26)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(675, 29)
        Me.EditConfig_1.TabIndex = 0
        '
        'Frm_ACDelay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(729, 245)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_ACDelay"
        Me.Text = "Frm_ACDelay"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_1 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_4 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_3 As SmartGen.EditConfig_
    Friend WithEvents EditConfig_2 As SmartGen.EditConfig_
End Class
