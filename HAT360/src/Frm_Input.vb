''' <summary>
''' Edits the first programmable input's function and active type, entries 0 and 1 of
''' BigConfig_Input.ConfigList, shown as combo-box indexes. Load fills both lists before ReadValue
''' selects from them. Re-enabling the form reads or writes according to ReadValueFlag, and closing
''' writes back.
''' </summary>
Public Class Frm_Input

    Private Sub Frm_Input_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Input_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub

    Private Sub Frm_Input_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddComboItem(ComboBox1, ParaSet_HAT360.Input_C, ParaSet_HAT360.Input_TW, ParaSet_HAT360.Input_E)
        AddComboItem(ComboBox2, ParaSet_HAT360.InputType_C, ParaSet_HAT360.InputType_TW, ParaSet_HAT360.InputType_E)
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' The monitor page tests ModValue of these same two entries, with 30 in entry 0
            ' choosing its input-driven transfer-mode text. This page reads and writes IndataValue
            ' instead.
            ComboBox1.SelectedIndex = BigConfig_Input.ConfigList(0).IndataValue
            ComboBox2.SelectedIndex = BigConfig_Input.ConfigList(1).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        ' A combo box with nothing selected writes -1.
        BigConfig_Input.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
        BigConfig_Input.ConfigList(1).IndataValue = ComboBox2.SelectedIndex
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "输入口设置"
            Label1.Text = "可编程输入口1"
            Label2.Text = "输入口1有效类型"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "輸入口設置"
            Label1.Text = "可編程輸入口1"
            Label2.Text = "輸入口1有效類型"
        Else
            GroupBox1.Text = "Input Settings"
            Label1.Text = "Digital Input 1"
            Label2.Text = "Input 1 Active"
        End If
    End Sub

End Class
