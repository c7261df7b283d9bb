' Copies a shared switch-configuration list into this form's combo boxes, check boxes and
' EditConfig fields, and copies them back. On load the form fills the combo boxes, sets captions
' for the current language, then reads the stored values. When the form is re-enabled,
' ReadValueFlag decides whether it reloads or saves, and closing always saves. ReadValue and
' WriteValue use the same index-to-control pairing, so each undoes the other.
Imports SmartGen
Public Class Frm_ATS

    ''' <summary>
    ''' Work happens only when the form becomes enabled; disabling it does nothing. True pulls the
    ''' config into the controls, and False pushes the controls' current state into the config.
    ''' </summary>
    Private Sub Frm_ATS_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_ATS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Controls are written back on every close, so edits reach BigConfig_Switch without any
        ' other step on this form.
        WriteValue()
    End Sub

    Private Sub Frm_ATS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Items must exist before ReadValue sets SelectedIndex, because an index past the item
        ' count throws. The order fill, Linguister, then ReadValue depends on this.
        AddComboItem(ComboBox5, ParaSet_HAT360.ATSZTZF_C, ParaSet_HAT360.ATSZTZF_TW, ParaSet_HAT360.ATSZTZF_E)
        AddComboItem(ComboBox1, ParaSet_HAT360.ATSType_C, ParaSet_HAT360.ATSType_TW, ParaSet_HAT360.ATSType_E)
        AddComboItem(ComboBox2, ParaSet_HAT360.BreakAction_C, ParaSet_HAT360.BreakAction_TW, ParaSet_HAT360.BreakAction_E)
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' One Try covers every assignment. If an index is out of range, for example a stored 5
            ' when ComboBox5 holds three items, the exception skips all later controls and only a
            ' message box reports it. Setting ComboBox5 here also fires its SelectedIndexChanged
            ' handler, which updates CheckBox3's visibility.
            ComboBox5.SelectedIndex = BigConfig_Switch.ConfigList(4).IndataValue
            ComboBox1.SelectedIndex = BigConfig_Switch.ConfigList(7).IndataValue
            ComboBox2.SelectedIndex = BigConfig_Switch.ConfigList(8).IndataValue
            ' Flags are stored as numbers, and only exactly 1 checks the box. A stored 2 therefore
            ' reads as unchecked and becomes 0 after the next WriteValue.
            CheckBox2.Checked = IIf(BigConfig_Switch.ConfigList(0).IndataValue = 1, True, False)
            CheckBox1.Checked = IIf(BigConfig_Switch.ConfigList(9).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(BigConfig_Switch.ConfigList(10).IndataValue = 1, True, False)
            CheckBox5.Checked = IIf(BigConfig_Switch.ConfigList(13).IndataValue = 1, True, False)
            ' Config indices do not follow control order: EditConfig_4 and EditConfig_5 use 5 and
            ' 6, EditConfig_6 uses 12 and EditConfig_7 uses 11. WriteValue mirrors this pairing
            ' exactly.
            EditConfig_1.CValue = BigConfig_Switch.ConfigList(1).IndataValue
            EditConfig_2.CValue = BigConfig_Switch.ConfigList(2).IndataValue
            EditConfig_3.CValue = BigConfig_Switch.ConfigList(3).IndataValue
            EditConfig_4.CValue = BigConfig_Switch.ConfigList(5).IndataValue
            EditConfig_5.CValue = BigConfig_Switch.ConfigList(6).IndataValue
            EditConfig_6.CValue = BigConfig_Switch.ConfigList(12).IndataValue
            EditConfig_7.CValue = BigConfig_Switch.ConfigList(11).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        ' Unlike ReadValue, this method has no Try, so an exception here reaches the event handler
        ' that called it, EnabledChanged or FormClosing.
        BigConfig_Switch.ConfigList(4).IndataValue = ComboBox5.SelectedIndex
        BigConfig_Switch.ConfigList(7).IndataValue = ComboBox1.SelectedIndex
        BigConfig_Switch.ConfigList(8).IndataValue = ComboBox2.SelectedIndex
        ' Checked writes 1 and unchecked writes 0, matching the single value ReadValue tests for.
        BigConfig_Switch.ConfigList(0).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
        BigConfig_Switch.ConfigList(9).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
        BigConfig_Switch.ConfigList(10).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
        BigConfig_Switch.ConfigList(13).IndataValue = IIf(CheckBox5.Checked = True, 1, 0)
        BigConfig_Switch.ConfigList(1).IndataValue = EditConfig_1.CValue
        BigConfig_Switch.ConfigList(2).IndataValue = EditConfig_2.CValue
        BigConfig_Switch.ConfigList(3).IndataValue = EditConfig_3.CValue
        BigConfig_Switch.ConfigList(5).IndataValue = EditConfig_4.CValue
        BigConfig_Switch.ConfigList(6).IndataValue = EditConfig_5.CValue
        BigConfig_Switch.ConfigList(12).IndataValue = EditConfig_6.CValue
        BigConfig_Switch.ConfigList(11).IndataValue = EditConfig_7.CValue

    End Sub

    Private Sub Linguister()
        ' Any language other than Simplified or Traditional Chinese falls through to English.
        If Language = _Language.简体中文 Then
            GroupBox2.Text = "基本设置"
            Label1.Text = "开关类型"
            Label2.Text = "强制分断动作"
            Label5.Text = "自投自复设置"
            CheckBox3.Text = "互为备用"
            CheckBox2.Text = "合分闸时间固定使能"
            CheckBox1.Text = "合闸持续输出使能"
            GroupBox1.Text = "阈值"
            EditConfig_1.CName = "合闸时间"
            EditConfig_2.CName = "分闸时间"
            EditConfig_3.CName = "开关转换间隔"
            EditConfig_4.CName = "再扣合闸延时"
            EditConfig_5.CName = "再扣分闸延时"
            EditConfig_6.CName = "交流供电电压下限"
            EditConfig_7.CName = "交流供电电压上限"
            EditConfig_6.CName = "开关交流供电上限"
            EditConfig_7.CName = "开关交流供电下限"
            CheckBox5.Text = "无分闸转换使能"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox2.Text = "基本設置"
            Label1.Text = "開關類型"
            Label2.Text = "强制分斷動作"
            Label5.Text = "自投自復設置"
            CheckBox3.Text = "互為備用"
            CheckBox2.Text = "合分閘時間固定使能"
            CheckBox1.Text = "合閘持續輸出使能"
            GroupBox1.Text = "閾值"
            EditConfig_1.CName = "合閘時間"
            EditConfig_2.CName = "分閘時間"
            EditConfig_3.CName = "開關轉換間隔"
            EditConfig_4.CName = "再扣合閘延時"
            EditConfig_5.CName = "再扣分閘延時"
            EditConfig_6.CName = "交流供電電壓下限"
            EditConfig_7.CName = "交流供電電壓上限"
            EditConfig_6.CName = "開關交流供電上限"
            EditConfig_7.CName = "開關交流供電下限"
            CheckBox5.Text = "無分閘轉換功能"
        Else
            GroupBox2.Text = "Basic Settings"
            Label1.Text = "ATS Type"
            Label2.Text = "Forced Open Action"
            Label5.Text = "AutoTrans./Restore"
            CheckBox3.Text = "Mutual Backup"
            CheckBox2.Text = "Definite C/O Time"
            CheckBox1.Text = "Continually Close"
            GroupBox1.Text = "Set Value"
            EditConfig_1.CName = "Close Time"
            EditConfig_2.CName = "Open Time"
            EditConfig_3.CName = "Transfer Time"
            EditConfig_4.CName = "Again Close Time"
            EditConfig_5.CName = "Again Open Time"
            EditConfig_6.CName = "ATS Power Low Point"
            EditConfig_7.CName = "ATS Power High Point"
            EditConfig_6.CName = "ATS Power High Point"
            EditConfig_7.CName = "ATS Power Low Point"
            CheckBox5.Text = "No Open Transfer Set"
        End If
    End Sub

    ''' <summary>
    ''' Index 1 hides CheckBox3, and any other index shows it, including -1 when nothing is
    ''' selected. Hiding does not clear CheckBox3.Checked, so WriteValue still saves its state to
    ''' index 10.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        If ComboBox5.SelectedIndex = 1 Then
            CheckBox3.Visible = False
        Else
            CheckBox3.Visible = True
        End If
    End Sub

End Class
