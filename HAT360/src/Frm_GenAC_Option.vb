''' <summary>
''' Edits four AC options held in BigConfig_AC.ConfigList: entries 6, 7 and 8 as combo-box indexes,
''' and entry 29 as a check box. Load fills the lists before ReadValue selects from them.
''' Re-enabling the form reads or writes according to ReadValueFlag, and closing writes the controls
''' back.
''' </summary>
Public Class Frm_GenAC_Option

    Private Sub Frm_GenAC_Option_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_GenAC_Option_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub

    Private Sub Frm_GenAC_Option_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddComboItem(ComboBox1, ParaSet_HAT360.MasterSet_C, ParaSet_HAT360.MasterSet_TW, ParaSet_HAT360.MasterSet_E)
        AddComboItem(ComboBox2, ParaSet_HAT360.SystemType_C, ParaSet_HAT360.SystemType_TW, ParaSet_HAT360.SystemType_E)
        AddComboItem(ComboBox3, ParaSet_HAT360.ACSupply_C, ParaSet_HAT360.ACSupply_TW, ParaSet_HAT360.ACSupply_E)
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' If an index is out of range, the Catch skips the remaining assignments, CheckBox1
            ' included.
            ComboBox1.SelectedIndex = BigConfig_AC.ConfigList(6).IndataValue
            ComboBox2.SelectedIndex = BigConfig_AC.ConfigList(7).IndataValue
            ComboBox3.SelectedIndex = BigConfig_AC.ConfigList(8).IndataValue
            ' Only a stored 1 checks the box; any other value, such as 2, leaves it clear.
            CheckBox1.Checked = IIf(BigConfig_AC.ConfigList(29).IndataValue = 1, True, False)
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        BigConfig_AC.ConfigList(6).IndataValue = ComboBox1.SelectedIndex
        BigConfig_AC.ConfigList(7).IndataValue = ComboBox2.SelectedIndex
        BigConfig_AC.ConfigList(8).IndataValue = ComboBox3.SelectedIndex
        ' Only 1 or 0 is written, so a stored 2 becomes 0 once the form closes or WriteValue runs.
        BigConfig_AC.ConfigList(29).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "交流选项"
            Label1.Text = "主用设置"
            Label2.Text = "系统类型设置"
            Label3.Text = "交流供电模式"
            CheckBox1.Text = "逆相序监测使能"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "交流選項"
            Label1.Text = "主用設置"
            Label2.Text = "系統類型設置"
            Label3.Text = "交流供電模式"
            CheckBox1.Text = "逆相序監測使能"
        Else
            GroupBox1.Text = "AC Options"
            Label1.Text = "Master Select"
            Label2.Text = "System Type"
            Label3.Text = "AC System"
            CheckBox1.Text = "Phase Sequence Check"
        End If
    End Sub

End Class
