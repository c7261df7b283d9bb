''' <summary>
''' Shared helpers for the HAT360 pages. Text and combo-box items are picked by the global Language,
''' and any value other than the two Chinese ones falls back to English. Device access goes through
''' ReadWriteData, which leaves what it read in InData. Each caller copies from InData right after a
''' successful call, and on failure returns early without touching its globals.
''' </summary>
Module Common_HAT360

    ''' <summary>
    ''' ReadModulePassword 的结果：0 失败，1 继续写，2 用户取消。
    ''' </summary>
    Public Enum ReadPWResult
        失败 = 0
        通过 = 1
        取消 = 2
    End Enum

    ''' <summary>
    ''' Indexes the chosen language's text array by the enum value, so each of the three arrays
    ''' needs an entry at every info_Text position.
    ''' </summary>
    Public Function Info(ByVal info_Text As ParaSet_HAT360.info_Text) As String
        If Language = _Language.简体中文 Then
            Return ParaSet_HAT360.info_Text_C(info_Text)
        ElseIf Language = _Language.繁体中文 Then
            Return ParaSet_HAT360.info_Text_TW(info_Text)
        Else
            Return ParaSet_HAT360.info_Text_E(info_Text)
        End If
    End Function

    ''' <summary>
    ''' 按当前语言填充下拉框，原有项目先清除。
    ''' </summary>
    Public Sub AddComboItem(ByVal combo As ComboBox, ByVal C() As String, ByVal TW() As String, ByVal E() As String)
        combo.Items.Clear()
        If Language = _Language.简体中文 Then
            combo.Items.AddRange(C)
        ElseIf Language = _Language.繁体中文 Then
            combo.Items.AddRange(TW)
        Else
            combo.Items.AddRange(E)
        End If
    End Sub

    ''' <summary>
    ''' 读模块口令（口令设置）到 ContrPassword，再让用户输入口令；与模块口令或 SoftPassword 相同才继续。
    ''' </summary>
    Public Function ReadModulePassword() As ReadPWResult
        Dim Entry, Prompt As String
        If ReadWriteData(ModAddr, 3, BigConfig_Module.ConfigList(3).Address, 1, 0) = False Then
            Return ReadPWResult.失败
        End If
        ' ContrPassword is updated as soon as the read succeeds, even if the user then cancels or
        ' enters a wrong password.
        ContrPassword = InData(0)

        If Language = _Language.简体中文 Then
            Prompt = "请输入模块密码"
        ElseIf Language = _Language.繁体中文 Then
            Prompt = "請輸入模塊密碼"
        Else
            Prompt = "Please input the module password"
        End If
        Entry = InputBox(Prompt, Info(ParaSet_HAT360.info_Text.提示))
        ' InputBox 的取消与空输入都返回空串
        If Entry = "" Then
            Return ReadPWResult.取消
        End If
        ' The check compares strings, so with a stored value of 1234 the entry "1234" passes but
        ' "01234" or " 1234" does not.
        If Entry = CStr(ContrPassword) Or Entry = CStr(SoftPassword) Then
            Return ReadPWResult.通过
        End If
        Return ReadPWResult.失败
    End Function

    ''' <summary>
    ''' 读历史记录：EventAddr 起的每个寄存器存为一条记录的 EventValue。
    ''' </summary>
    Public Function ReadEventlog() As Boolean
        Const EventNum As Integer = 10
        If ReadWriteData(ModAddr, 3, EventAddr, EventNum, 0) = False Then
            Return False
        End If
        ' ReDim without Preserve drops any earlier records, so after a successful read EventRecord
        ' holds exactly these ten.
        ReDim EventRecord(EventNum - 1)
        For i As Integer = 0 To EventNum - 1
            EventRecord(i).EventValue = InData(i)
        Next
        Return True
    End Function

    ''' <summary>
    ''' 清历史记录：EventAddr 写 0，清空本地记录。
    ''' </summary>
    Public Function ClearEvent() As Boolean
        If ReadWriteData(0, 6, EventAddr, 0, 0) = False Then
            Return False
        End If
        ' After this EventRecord is Nothing rather than an empty array, so taking its length or
        ' indexing it fails until ReadEventlog fills it again.
        EventRecord = Nothing
        Return True
    End Function

End Module
