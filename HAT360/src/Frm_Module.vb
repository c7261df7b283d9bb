''' <summary>
''' A settings form that shows and edits three module settings held in BigConfig_Module.ConfigList:
''' entry 2 is the language index, entry 1 is the module address and entry 3 is the numeric
''' password. Load fills the combo boxes, sets the captions for the current language and then reads
''' the stored values into the controls. WriteValue copies them back when the form closes, and also
''' when the form is re-enabled while ReadValueFlag is false. The password box accepts only digits
''' and is capped at 65534, so its value always fits the UShort slot.
''' </summary>
Public Class Frm_Module
    ''' <summary>
    ''' The digits that the KeyPress filter accepts.
    ''' </summary>
    Const charSet As String = "0123456789"
    ''' <summary>
    ''' True while the password is shown as plain text; it starts hidden.
    ''' </summary>
    Dim isOpen1 As Boolean = False


    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then   '窗体被激活时，读取一次控件的参数
                Call ReadValue()
            Else
                ' When ReadValueFlag is false, re-enabling the form pushes the edited values into
                ' the config instead of reloading them.
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Module_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call WriteValue()
    End Sub

    Private Sub Frm_Module_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common_HAT360.AddComboItem(ComboBox3, ParaSet_HAT360.Language_C, ParaSet_HAT360.Language_TW, ParaSet_HAT360.Language_E)
        Common_HAT360.AddComboItem(ComboBox1, ParaSet_HAT360.SDModule_C, ParaSet_HAT360.SDModule_TW, ParaSet_HAT360.SDModule_E)

        Call Linguister()
        ' Runs after the combo items are added, because setting SelectedIndex on an empty combo
        ' throws and ReadValue's catch would show an error.
        Call ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ComboBox3.SelectedIndex = BigConfig_Module.ConfigList(2).IndataValue    '语言
            Me.EditConfig_1.CValue = BigConfig_Module.ConfigList(1).IndataValue
            TextBox1.Text = BigConfig_Module.ConfigList(3).IndataValue          '模块密码
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        BigConfig_Module.ConfigList(2).IndataValue = CType(ComboBox3.SelectedIndex, UShort)
        BigConfig_Module.ConfigList(1).IndataValue = CType(Me.EditConfig_1.CValue, UShort)
        ' Val of an empty box returns 0, so an empty password is stored as 0.
        BigConfig_Module.ConfigList(3).IndataValue = CUShort(Val(TextBox1.Text))
    End Sub

    Private Sub Linguister()
        If SmartGen.Common.Language = SmartGen.Common._Language.简体中文 Then
            GroupBox7.Text = "模块选项"
            Label1.Text = "模块上电模式"
            Me.EditConfig_1.CName = "模块地址"
            Me.EditConfig_2.CName = "亮度"
            Label3.Text = "语言选择"
            CheckBox1.Text = "密码设置"

        ElseIf SmartGen.Common.Language = SmartGen.Common._Language.繁体中文 Then
            GroupBox7.Text = "模塊選項"
            Label1.Text = "模塊上電模式"
            Me.EditConfig_1.CName = "模塊地址"
            Me.EditConfig_2.CName = "亮度"
            Label3.Text = "語言選擇"
            CheckBox1.Text = "口令設置"
        Else
            GroupBox7.Text = "Module Options"
            Label1.Text = "Power On Mode"
            Me.EditConfig_1.CName = "Module Address"
            Me.EditConfig_2.CName = "Light"
            Label3.Text = "Language"
            CheckBox1.Text = "Password"
        End If

    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        '只能输入数字字符
        If charSet.IndexOf(e.KeyChar) = -1 And e.KeyChar <> vbBack Or e.KeyChar = ChrW(&H25) Or e.KeyChar = ChrW(&H27) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Typing 70000 resets the text to 65534, which re-raises this event once but then passes
        ' the check.
        If Val(TextBox1.Text) > 65534.0# Then
            TextBox1.Text = CStr(65534)
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        TextBox1.Enabled = (CheckBox1.Checked)
        PictureBox1.Enabled = (CheckBox1.Checked)
        If CheckBox1.Checked Then
            PictureBox1.BackColor = TextBox1.BackColor
            IFWriteContrPassword = True
        Else
            PictureBox1.BackColor = Me.BackColor
            IFWriteContrPassword = False
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Each click toggles the mask; setting PasswordChar to ChrW(0) turns masking off.
        If isOpen1 Then
            isOpen1 = False
            PictureBox1.Image = My.Resources.闭眼
            TextBox1.PasswordChar = "*"c
        Else
            isOpen1 = True
            PictureBox1.Image = My.Resources.睁眼
            TextBox1.PasswordChar = Microsoft.VisualBasic.ChrW(0)
        End If
    End Sub

End Class
