''' <summary>
''' Edits the first two entries of BigConfig_Output through two combo boxes, using each entry's
''' value as the selected index. Load fills the lists and reads the values in. Closing, or
''' re-enabling while ReadValueFlag is off, copies the selections back.
''' </summary>
Public Class Frm_Output

    Private Sub Frm_Output_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled acts; ReadValueFlag decides whether the shared config is
        ' shown again or the current selections are saved into it.
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Output_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub

    Private Sub Frm_Output_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lists are filled before ReadValue because a SelectedIndex past the item count
        ' throws; a stored value of 3 needs at least four items.
        AddComboItem(ComboBox1, ParaSet_HAT360.OutputType_C, ParaSet_HAT360.OutputType_TW, ParaSet_HAT360.OutputType_E)
        AddComboItem(ComboBox2, ParaSet_HAT360.Output_C, ParaSet_HAT360.Output_TW, ParaSet_HAT360.Output_E)
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' An out-of-range value throws here and is shown in a message box instead of ending
            ' Load, and ComboBox2 is then left unset.
            ComboBox1.SelectedIndex = BigConfig_Output.ConfigList(0).IndataValue
            ComboBox2.SelectedIndex = BigConfig_Output.ConfigList(1).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        BigConfig_Output.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
        BigConfig_Output.ConfigList(1).IndataValue = ComboBox2.SelectedIndex
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "输出口设置"
            Label1.Text = "输出口1有效类型"
            Label2.Text = "输出口1设置"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "輸出口設置"
            Label1.Text = "輸出口1有效類型"
            Label2.Text = "輸出口1設置"
        Else
            GroupBox1.Text = "Output Settings"
            Label1.Text = "Output 1 Type"
            Label2.Text = "Relay Output 1"
        End If
    End Sub

End Class
