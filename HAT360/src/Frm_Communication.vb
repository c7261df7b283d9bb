''' <summary>
''' Lets the user edit the module's five communication settings, held as entries 4 to 8 of
''' BigConfig_Module.ConfigList, each shown as the selected index of one combo box. Load fills the
''' lists for the current language before ReadValue selects from them, because an index cannot be
''' selected in an empty list. Whenever the form becomes enabled again, ReadValueFlag picks the
''' direction: config to controls, or controls to config. Closing always copies the controls back
''' and turns OnCommunicationSet off, pairing with Load turning it on.
''' </summary>
Public Class Frm_Communication

    Private Sub Frm_Communication_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Communication_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
        Common.ComCmd.OnCommunicationSet = False
    End Sub

    Private Sub Frm_Communication_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddComboItem(ComboBox1, ParaSet_HAT360.ComPort_C, ParaSet_HAT360.ComPort_TW, ParaSet_HAT360.ComPort_E)
        AddComboItem(ComboBox2, ParaSet_HAT360.BaudRate_C, ParaSet_HAT360.BaudRate_TW, ParaSet_HAT360.BaudRate_E)
        AddComboItem(ComboBox3, ParaSet_HAT360.StopBit_C, ParaSet_HAT360.StopBit_TW, ParaSet_HAT360.StopBit_E)
        AddComboItem(ComboBox4, ParaSet_HAT360.Parity_C, ParaSet_HAT360.Parity_TW, ParaSet_HAT360.Parity_E)
        AddComboItem(ComboBox5, ParaSet_HAT360.ComFunction_C, ParaSet_HAT360.ComFunction_TW, ParaSet_HAT360.ComFunction_E)
        Linguister()
        ReadValue()
        ' While this page is open WorkMain re-reads the module block on every poll.
        Common.ComCmd.OnCommunicationSet = True
    End Sub

    Private Sub ReadValue()
        Try
            ' A stored value of 2 selects the third item. A value past the last item throws, and
            ' because the five lines share one Try, the combo boxes after the failing one keep
            ' their previous selection.
            ComboBox1.SelectedIndex = BigConfig_Module.ConfigList(4).IndataValue
            ComboBox2.SelectedIndex = BigConfig_Module.ConfigList(5).IndataValue
            ComboBox3.SelectedIndex = BigConfig_Module.ConfigList(6).IndataValue
            ComboBox4.SelectedIndex = BigConfig_Module.ConfigList(7).IndataValue
            ComboBox5.SelectedIndex = BigConfig_Module.ConfigList(8).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        ' A combo box with nothing selected writes -1 into its entry.
        BigConfig_Module.ConfigList(4).IndataValue = ComboBox1.SelectedIndex
        BigConfig_Module.ConfigList(5).IndataValue = ComboBox2.SelectedIndex
        BigConfig_Module.ConfigList(6).IndataValue = ComboBox3.SelectedIndex
        BigConfig_Module.ConfigList(7).IndataValue = ComboBox4.SelectedIndex
        BigConfig_Module.ConfigList(8).IndataValue = ComboBox5.SelectedIndex
    End Sub

    ''' <summary>
    ''' Only the captions are translated here; the item texts come from AddComboItem in Load, so a
    ''' language change needs both.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "通信设置"
            Label1.Text = "通信口1设置"
            Label2.Text = "通信口1波特率"
            Label3.Text = "通信口1停止位"
            Label4.Text = "通信口1奇偶校验"
            Label5.Text = "通信功能设置"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "通信設置"
            Label1.Text = "通信口1設置"
            Label2.Text = "通信口1波特率"
            Label3.Text = "通信口1停止位"
            Label4.Text = "通信口1奇偶校驗"
            Label5.Text = "通信功能設置"
        Else
            GroupBox1.Text = "Communications"
            Label1.Text = "Port 1 Function"
            Label2.Text = "Port 1 Baud Rate"
            Label3.Text = "Port 1 Stop Bits"
            Label4.Text = "Port 1 Parity"
            Label5.Text = "Comm. Function"
        End If
    End Sub

End Class
