' Edits the AC voltage settings held in BigConfig_AC.ConfigList entries 11 to 14 and 16 to 18,
' leaving entry 15 untouched. Values are copied into the controls on Load, and again whenever the
' form is re-enabled with ReadValueFlag set. They are copied back when it is re-enabled with the
' flag clear, and on every close. Each checkbox enables the panel holding its set and return
' values. Those four values are shown as a percentage plus the voltage derived from the rated
' voltage.
Imports SmartGen

Public Class Frm_ACVolt

#Region "Private Event"
    ''' <summary>
    ''' Acts only on the transition to enabled; disabling does nothing. ReadValueFlag chooses the
    ''' direction of the copy.
    ''' </summary>
    Private Sub Frm_ACVolt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_ACVolt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saving on close keeps edits even when the form is never re-enabled.
        WriteValue()
    End Sub

    Private Sub Frm_ACVolt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Labels are set before values are loaded.
        Linguister() '多语言配置函数
        ReadValue() '读取信息到控件
    End Sub

#End Region

#Region "Private Define"
    Private Sub ReadValue()
        Try
            ' Rated voltage is loaded before the percentages whose displayed voltage depends on
            ' it.
            EditConfig_1.CValue = BigConfig_AC.ConfigList(11).IndataValue
            ' A stored 1 means checked; any other value leaves it unchecked.
            CheckBox1.Checked = IIf(BigConfig_AC.ConfigList(12).IndataValue = 1, True, False)
            EditConfig_2.CValue = BigConfig_AC.ConfigList(13).IndataValue
            EditConfig_3.CValue = BigConfig_AC.ConfigList(14).IndataValue
            CheckBox2.Checked = IIf(BigConfig_AC.ConfigList(16).IndataValue = 1, True, False)
            EditConfig_4.CValue = BigConfig_AC.ConfigList(17).IndataValue
            EditConfig_5.CValue = BigConfig_AC.ConfigList(18).IndataValue
        Catch ex As Exception
            ' The error is reported and swallowed, so controls assigned before the failure keep
            ' their new values.
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' There is no Try here, so a failure propagates to the caller, such as FormClosing.
    ''' </summary>
    Private Sub WriteValue()
        BigConfig_AC.ConfigList(11).IndataValue = EditConfig_1.CValue
        ' The checkbox is stored as 1 for checked and 0 otherwise, matching the test in ReadValue.
        BigConfig_AC.ConfigList(12).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
        BigConfig_AC.ConfigList(13).IndataValue = EditConfig_2.CValue
        BigConfig_AC.ConfigList(14).IndataValue = EditConfig_3.CValue

        BigConfig_AC.ConfigList(16).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
        BigConfig_AC.ConfigList(17).IndataValue = EditConfig_4.CValue
        BigConfig_AC.ConfigList(18).IndataValue = EditConfig_5.CValue
    End Sub

    Private Sub Linguister() '多语言配置函数
        ' Any language other than the two Chinese variants falls through to English.
        If Common.Language = Common._Language.简体中文 Then
            '交流电压
            GroupBox1.Text = "交流电压"
            EditConfig_1.CName = "额定电压"
            CheckBox1.Text = "电压过高设置"
            EditConfig_2.CName = "设置值"
            EditConfig_3.CName = "返回值"

            CheckBox2.Text = "电压过低设置"
            EditConfig_4.CName = "设置值"
            EditConfig_5.CName = "返回值"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            '繁体
            '交流電壓
            GroupBox1.Text = "交流電壓"
            EditConfig_1.CName = "額定電壓"
            CheckBox1.Text = "電壓過高設置"
            EditConfig_2.CName = "設置值"
            EditConfig_3.CName = "返回值"

            CheckBox2.Text = "電壓過低設置"
            EditConfig_4.CName = "設置值"
            EditConfig_5.CName = "返回值"
        Else
            '英文
            GroupBox1.Text = "AC Generator Supply Voltage"
            EditConfig_1.CName = "Rated Voltage"
            CheckBox1.Text = "Over Voltage Warn"
            EditConfig_2.CName = "Set Value"
            EditConfig_3.CName = "Return"

            CheckBox2.Text = "Under Voltage Warn"
            EditConfig_4.CName = "Set Value"
            EditConfig_5.CName = "Return"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Unchecking greys out the over-voltage set and return values, but their stored values are
        ' still written back.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' All four views depend on the rated voltage, so a rated change refreshes every one of them.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' The backslash is integer division, so the voltage truncates: for 107 and 230, 107*230 =
        ' 24610, and 24610 \ 100 = 246, shown as "107%(246V)".
        EditConfig_2.CView = EditConfig_2.CValue & "%(" & EditConfig_2.CValue * EditConfig_1.CValue \ 100 & "V)"
        EditConfig_3.CView = EditConfig_3.CValue & "%(" & EditConfig_3.CValue * EditConfig_1.CValue \ 100 & "V)"
        EditConfig_4.CView = EditConfig_4.CValue & "%(" & EditConfig_4.CValue * EditConfig_1.CValue \ 100 & "V)"
        EditConfig_5.CView = EditConfig_5.CValue & "%(" & EditConfig_5.CValue * EditConfig_1.CValue \ 100 & "V)"
    End Sub

    Private Sub EditConfig_2_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        ' A percentage change refreshes only its own view, using the current rated voltage.
        EditConfig_2.CView = EditConfig_2.CValue & "%(" & EditConfig_2.CValue * EditConfig_1.CValue \ 100 & "V)"
    End Sub

    Private Sub EditConfig_3_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange
        EditConfig_3.CView = EditConfig_3.CValue & "%(" & EditConfig_3.CValue * EditConfig_1.CValue \ 100 & "V)"
    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = EditConfig_4.CValue & "%(" & EditConfig_4.CValue * EditConfig_1.CValue \ 100 & "V)"
    End Sub

    Private Sub EditConfig_5_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = EditConfig_5.CValue & "%(" & EditConfig_5.CValue * EditConfig_1.CValue \ 100 & "V)"
    End Sub

#End Region
End Class
