Imports SmartGen.Common

Public Class Frm_ACFreq
    ''' <summary>
    ''' This fires on both enable and disable, but only the change to enabled syncs. It reads from
    ''' the shared list when ReadValueFlag is set and otherwise pushes the controls' values into it.
    ''' </summary>
    Private Sub Frm_ACFreq_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The controls are copied back on every close, whatever caused it.
    ''' </summary>
    Private Sub Frm_ACFreq_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub

    Private Sub Frm_ACFreq_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        Call ReadValue()
    End Sub
    ''' <summary>
    ''' Entry 24 is neither read nor written here. The rated value is loaded first, so if setting
    ''' CValue raises CValueChange, the later editors' Hz text uses the new rated value. Any
    ''' exception, such as a list too short, is shown in a critical message box, and the controls
    ''' not yet reached keep their previous values.
    ''' </summary>
    Private Sub ReadValue()
        Try
            Me.EditConfig_1.CValue = BigConfig_AC.ConfigList(20).IndataValue
            ' Only a stored value of exactly 1 checks the box, and any other value leaves it
            ' unchecked. Changing Checked raises CheckedChanged, which enables or disables the
            ' matching panel.
            Me.CheckBox1.Checked = IIf(BigConfig_AC.ConfigList(21).IndataValue = 1, True, False)
            Me.EditConfig_2.CValue = BigConfig_AC.ConfigList(22).IndataValue
            Me.EditConfig_3.CValue = BigConfig_AC.ConfigList(23).IndataValue
            Me.CheckBox2.Checked = IIf(BigConfig_AC.ConfigList(25).IndataValue = 1, True, False)
            Me.EditConfig_4.CValue = BigConfig_AC.ConfigList(26).IndataValue
            Me.EditConfig_5.CValue = BigConfig_AC.ConfigList(27).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Checkboxes are stored as 1 or 0, which is the form ReadValue expects. Errors here are not
    ''' caught and go to the caller.
    ''' </summary>
    Private Sub WriteValue()
        BigConfig_AC.ConfigList(20).IndataValue = Me.EditConfig_1.CValue
        BigConfig_AC.ConfigList(21).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)
        BigConfig_AC.ConfigList(22).IndataValue = Me.EditConfig_2.CValue
        BigConfig_AC.ConfigList(23).IndataValue = Me.EditConfig_3.CValue
        BigConfig_AC.ConfigList(25).IndataValue = IIf(Me.CheckBox2.Checked, 1, 0)
        BigConfig_AC.ConfigList(26).IndataValue = Me.EditConfig_4.CValue
        BigConfig_AC.ConfigList(27).IndataValue = Me.EditConfig_5.CValue
    End Sub
    Private Sub Linguister()
        ' Any language other than the two Chinese variants falls through to the English captions.
        If Language = _Language.简体中文 Then
            Me.GroupBox1.Text = "交流电频率"
            Me.EditConfig_1.CName = "额定频率"
            Me.CheckBox1.Text = "过频设置"
            Me.EditConfig_2.CName = "设置值"
            Me.EditConfig_3.CName = "返回值"
            Me.CheckBox2.Text = "欠频设置"
            Me.EditConfig_4.CName = "设置值"
            Me.EditConfig_5.CName = "返回值"

        ElseIf Language = _Language.繁体中文 Then
            Me.GroupBox1.Text = "交流電頻率"
            Me.EditConfig_1.CName = "額定頻率"
            Me.CheckBox1.Text = "過頻設置"
            Me.EditConfig_2.CName = "設置值"
            Me.EditConfig_3.CName = "返回值"
            Me.CheckBox2.Text = "欠頻設置"
            Me.EditConfig_4.CName = "設置值"
            Me.EditConfig_5.CName = "返回值"

        Else
            Me.GroupBox1.Text = "AC Generator Frequency"
            Me.EditConfig_1.CName = "Rated Frequency"
            Me.CheckBox1.Text = "Over Frequency Warn"
            Me.EditConfig_2.CName = "Set Value"
            Me.EditConfig_3.CName = "Return"
            Me.CheckBox2.Text = "Under Frequency Warn"
            Me.EditConfig_4.CName = "Set Value"
            Me.EditConfig_5.CName = "Return"

        End If
    End Sub
    ''' <summary>
    ''' The rated value scales every other editor's Hz text, so all four are rebuilt here, while
    ''' each other handler refreshes only its own. For example, rated 500 and set value 110 give
    ''' 110*500/10/100 = 55, shown as "110%(55Hz)". With 105 the result is 52.5, and format "0.#"
    ''' keeps at most one decimal.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        Me.EditConfig_2.CView = Me.EditConfig_2.CValue & "%(" & Format(Me.EditConfig_2.CValue * Me.EditConfig_1.CValue / 10 / 100, "0.#") & "Hz)"
        Me.EditConfig_3.CView = Me.EditConfig_3.CValue & "%(" & Format(Me.EditConfig_3.CValue * Me.EditConfig_1.CValue / 10 / 100, "0.#") & "Hz)"
        Me.EditConfig_4.CView = Me.EditConfig_4.CValue & "%(" & Format(Me.EditConfig_4.CValue * Me.EditConfig_1.CValue / 10 / 100, "0.#") & "Hz)"
        Me.EditConfig_5.CView = Me.EditConfig_5.CValue & "%(" & Format(Me.EditConfig_5.CValue * Me.EditConfig_1.CValue / 10 / 100, "0.#") & "Hz)"
    End Sub
    Private Sub EditConfig_2_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        Me.EditConfig_2.CView = Me.EditConfig_2.CValue & "%(" & Format(Me.EditConfig_2.CValue * Me.EditConfig_1.CValue / 10 / 100, "0.#") & "Hz)"
    End Sub
    Private Sub EditConfig_3_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange
        Me.EditConfig_3.CView = Me.EditConfig_3.CValue & "%(" & Format(Me.EditConfig_3.CValue * Me.EditConfig_1.CValue / 10 / 100, "0.#") & "Hz)"
    End Sub
    Private Sub EditConfig_4_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        Me.EditConfig_4.CView = Me.EditConfig_4.CValue & "%(" & Format(Me.EditConfig_4.CValue * Me.EditConfig_1.CValue / 10 / 100, "0.#") & "Hz)"
    End Sub
    Private Sub EditConfig_5_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        Me.EditConfig_5.CView = Me.EditConfig_5.CValue & "%(" & Format(Me.EditConfig_5.CValue * Me.EditConfig_1.CValue / 10 / 100, "0.#") & "Hz)"
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Unchecking disables the panel's editors but leaves their values in place, and WriteValue
        ' still saves them.
        Me.Panel3.Enabled = Me.CheckBox1.Checked
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Me.Panel4.Enabled = Me.CheckBox2.Checked
    End Sub
End Class
