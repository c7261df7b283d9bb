<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditConfig_
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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
        Me.Lbl_Name = New System.Windows.Forms.Label()
        Me.Num_Value = New System.Windows.Forms.NumericUpDown()
        Me.Txt_Value = New System.Windows.Forms.TextBox()
        Me.Trk_Value = New System.Windows.Forms.TrackBar()
        Me.Lbl_Unit = New System.Windows.Forms.Label()
        Me.Lbl_Range = New System.Windows.Forms.Label()
        Me.Lbl_View = New System.Windows.Forms.Label()
        CType(Me.Num_Value, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Trk_Value, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lbl_Name
        '
        Me.Lbl_Name.AutoSize = True
        Me.Lbl_Name.Location = New System.Drawing.Point(3, 8)
        Me.Lbl_Name.Name = "Lbl_Name"
        Me.Lbl_Name.Size = New System.Drawing.Size(35, 12)
        Me.Lbl_Name.TabIndex = 0
        Me.Lbl_Name.Text = "CName"
        '
        'Num_Value
        '
        Me.Num_Value.Location = New System.Drawing.Point(150, 4)
        Me.Num_Value.Name = "Num_Value"
        Me.Num_Value.Size = New System.Drawing.Size(90, 21)
        Me.Num_Value.TabIndex = 1
        '
        'Txt_Value
        '
        Me.Txt_Value.Location = New System.Drawing.Point(150, 4)
        Me.Txt_Value.Name = "Txt_Value"
        Me.Txt_Value.Size = New System.Drawing.Size(90, 21)
        Me.Txt_Value.TabIndex = 2
        Me.Txt_Value.Visible = False
        '
        'Trk_Value
        '
        Me.Trk_Value.AutoSize = False
        Me.Trk_Value.Location = New System.Drawing.Point(150, 2)
        Me.Trk_Value.Name = "Trk_Value"
        Me.Trk_Value.Size = New System.Drawing.Size(150, 25)
        Me.Trk_Value.TabIndex = 3
        Me.Trk_Value.TickStyle = System.Windows.Forms.TickStyle.None
        Me.Trk_Value.Visible = False
        '
        'Lbl_Unit
        '
        Me.Lbl_Unit.AutoSize = True
        Me.Lbl_Unit.Location = New System.Drawing.Point(244, 8)
        Me.Lbl_Unit.Name = "Lbl_Unit"
        Me.Lbl_Unit.Size = New System.Drawing.Size(35, 12)
        Me.Lbl_Unit.TabIndex = 4
        Me.Lbl_Unit.Text = "CUnit"
        '
        'Lbl_Range
        '
        Me.Lbl_Range.AutoSize = True
        Me.Lbl_Range.Location = New System.Drawing.Point(290, 8)
        Me.Lbl_Range.Name = "Lbl_Range"
        Me.Lbl_Range.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Range.TabIndex = 5
        Me.Lbl_Range.Text = "CRange"
        '
        'Lbl_View
        '
        Me.Lbl_View.AutoSize = True
        Me.Lbl_View.Location = New System.Drawing.Point(390, 8)
        Me.Lbl_View.Name = "Lbl_View"
        Me.Lbl_View.Size = New System.Drawing.Size(35, 12)
        Me.Lbl_View.TabIndex = 6
        Me.Lbl_View.Text = "CView"
        Me.Lbl_View.Visible = False
        '
        'EditConfig_
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Lbl_View)
        Me.Controls.Add(Me.Lbl_Range)
        Me.Controls.Add(Me.Lbl_Unit)
        Me.Controls.Add(Me.Trk_Value)
        Me.Controls.Add(Me.Txt_Value)
        Me.Controls.Add(Me.Num_Value)
        Me.Controls.Add(Me.Lbl_Name)
        Me.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "EditConfig_"
        Me.Size = New System.Drawing.Size(675, 29)
        CType(Me.Num_Value, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Trk_Value, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl_Name As System.Windows.Forms.Label
    Friend WithEvents Num_Value As System.Windows.Forms.NumericUpDown
    Friend WithEvents Txt_Value As System.Windows.Forms.TextBox
    Friend WithEvents Trk_Value As System.Windows.Forms.TrackBar
    Friend WithEvents Lbl_Unit As System.Windows.Forms.Label
    Friend WithEvents Lbl_Range As System.Windows.Forms.Label
    Friend WithEvents Lbl_View As System.Windows.Forms.Label

End Class
