''' <summary>
''' 参数选项与提示文字：each list comes as _C, _TW and _E arrays of equal length, in the same order.
''' </summary>
Module ParaSet_HAT360

#Region "提示信息"
    ''' <summary>
    ''' Members take the values 0 to 8 in the order of the three info_Text arrays, so a member
    ''' converted to Integer indexes its text; for example 读取配置完成 is 3, and info_Text_E(3) is "Read
    ''' configuration finished".
    ''' </summary>
    Public Enum info_Text
        提示
        读取数据失败
        写入数据失败
        读取配置完成
        模块配置写入完成
        读历史记录成功
        读历史记录失败
        清除历史记录成功
        清除历史记录失败
    End Enum

    ''' <summary>
    ''' A new message needs a new enum member and a text at the same position in all three arrays;
    ''' an index past an array's end throws IndexOutOfRangeException.
    ''' </summary>
    Public info_Text_C() As String = {"提示", "读取数据失败", "写入数据失败", "读取配置完成", "模块配置写入完成", "读历史记录成功", "读历史记录失败", "清除历史记录成功", "清除历史记录失败"}
    Public info_Text_TW() As String = {"提示", "讀取數據失敗", "寫入數據失敗", "讀取配置完成", "模塊配置寫入完成", "讀歷史記錄成功", "讀歷史記錄失敗", "清除歷史記錄成功", "清除歷史記錄失敗"}
    Public info_Text_E() As String = {"Prompt", "Read data failed", "Write data failed", "Read configuration finished", "Module configuration written", "Event log read", "Event log read failed", "Event log cleared", "Event log clear failed"}
#End Region

#Region "开关设置"
    ' Switch 4 自投自复设置: index 1 is 自投自复, as Frm_Monitor reads it.
    Public ATSZTZF_C() As String = {"自投不自复", "自投自复"}
    ''' <summary>
    ''' Two entries: index 0 transfers without restoring, index 1 transfers and restores.
    ''' </summary>
    Public ATSZTZF_TW() As String = {"自投不自復", "自投自復"}
    Public ATSZTZF_E() As String = {"AutoTrans/NonRes", "AutoTrans/Restore"}

    ''' <summary>
    ''' Switch kinds by index: 0 breaker, 1 two-position switch, 2 three-position switch.
    ''' </summary>
    Public ATSType_C() As String = {"断路器", "两段式开关", "三段式开关"}
    Public ATSType_TW() As String = {"斷路器", "兩段式開關", "三段式開關"}
    Public ATSType_E() As String = {"Breaker", "Two-Position Switch", "Three-Position Switch"}

    ''' <summary>
    ''' Opening action by index: 0 opens both sources, 1 opens only S1, 2 only S2.
    ''' </summary>
    Public BreakAction_C() As String = {"两路分闸", "S1分闸", "S2分闸"}
    Public BreakAction_TW() As String = {"兩路分閘", "S1分閘", "S2分閘"}
    Public BreakAction_E() As String = {"Open Both", "S1 Open", "S2 Open"}
#End Region

#Region "模块设置"
    ' Same order as Common._Language.
    Public Language_C() As String = {"简体中文", "英文", "繁体中文"}
    ''' <summary>
    ''' Each language array names all three languages in its own script, so index 1 is English in
    ''' every one of them.
    ''' </summary>
    Public Language_TW() As String = {"簡體中文", "英文", "繁體中文"}
    Public Language_E() As String = {"Simplified Chinese", "English", "Traditional Chinese"}

    ''' <summary>
    ''' Modes here run stop, manual, auto (0, 1, 2), unlike Input_C where manual, auto and stop are
    ''' 13, 14, 15 and Output_C where auto, manual and stop are 12, 13, 14, so a mode's index here
    ''' does not carry over to those lists.
    ''' </summary>
    Public SDModule_C() As String = {"停机模式", "手动模式", "自动模式"}
    Public SDModule_TW() As String = {"停機模式", "手動模式", "自動模式"}
    Public SDModule_E() As String = {"Stop Mode", "Manual Mode", "Auto Mode"}
#End Region

#Region "交流选项"
    ''' <summary>
    ''' Index 0 makes S1 the master source, index 1 makes S2 the master.
    ''' </summary>
    Public MasterSet_C() As String = {"S1主用", "S2主用"}
    Public MasterSet_TW() As String = {"S1主用", "S2主用"}
    Public MasterSet_E() As String = {"S1 Master", "S2 Master"}

    ''' <summary>
    ''' Four combinations of mains and generator across S1 and S2; for example index 2 is mains on
    ''' both sources.
    ''' </summary>
    Public SystemType_C() As String = {"S1市电S2发电", "S1发电S2市电", "S1市电S2市电", "S1发电S2发电"}
    Public SystemType_TW() As String = {"S1市電S2發電", "S1發電S2市電", "S1市電S2市電", "S1發電S2發電"}
    Public SystemType_E() As String = {"S1 Mains S2 Gen", "S1 Gen S2 Mains", "S1 Mains S2 Mains", "S1 Gen S2 Gen"}

    ''' <summary>
    ''' Wiring by index, from 0 three-phase four-wire down to 3 single-phase two-wire, as the
    ''' English short forms show.
    ''' </summary>
    Public ACSupply_C() As String = {"三相四线", "三相三线", "两相三线", "单相两线"}
    Public ACSupply_TW() As String = {"三相四線", "三相三線", "兩相三線", "單相兩線"}
    Public ACSupply_E() As String = {"3P4W", "3P3W", "2P3W", "1P2W"}
#End Region

#Region "输入口设置"
    ' Input 1 functions. Frm_Monitor treats 30 as the transfer-mode select input.
    Public Input_C() As String = {
        "未使用", "S1开关合闸状态", "S2开关合闸状态", "S1开关脱扣", "S2开关脱扣",
        "S1发电机组故障", "S2发电机组故障", "报警复位", "强制分断", "S1合闸禁止",
        "S2合闸禁止", "开机禁止", "遥控禁止", "手动模式", "自动模式",
        "停机模式", "S1主用", "S2主用", "远端开机带载", "远端开机不带载",
        "S1合闸", "S1分闸", "S2合闸", "S2分闸", "发电机组开机",
        "发电机组停机", "主旁路开关选择", "互为备用", "消防联动", "无分闸转换",
        "自投自复选择"}
    ''' <summary>
    ''' Thirty-one entries, indexes 0 to 30, in the same order as Input_C, so index 30 here is the
    ''' same select input.
    ''' </summary>
    Public Input_TW() As String = {
        "未使用", "S1開關合閘狀態", "S2開關合閘狀態", "S1開關脫扣", "S2開關脫扣",
        "S1發電機組故障", "S2發電機組故障", "報警複位", "强制分斷", "S1合閘禁止",
        "S2合閘禁止", "開機禁止", "遙控禁止", "手動模式", "自動模式",
        "停機模式", "S1主用", "S2主用", "遠端開機帶載", "遠端開機不帶載",
        "S1合閘", "S1分閘", "S2合閘", "S2分閘", "發電機組開機",
        "發電機組停機", "主旁路開關選擇", "互為備用", "消防聯動", "無分閘轉換",
        "自投自復選擇"}
    ''' <summary>
    ''' English names for the same 31 indexes; 0 is "Not Used" and 13 to 15 are the manual, auto and
    ''' stop mode inputs.
    ''' </summary>
    Public Input_E() As String = {
        "Not Used", "S1 Close Status", "S2 Close Status", "S1 Breaker Trip", "S2 Breaker Trip",
        "S1 Genset Fault", "S2 Genset Fault", "Reset", "Forced Open", "S1 Close Inhibit",
        "S2 Close Inhibit", "Start Inhibit", "Remote Control Inhibit", "Manual Mode", "Auto Mode",
        "Stop Mode", "S1 Master", "S2 Master", "Remote Start On Load", "Remote Start Off Load",
        "S1 Close", "S1 Open", "S2 Close", "S2 Open", "Genset Start",
        "Genset Stop", "Main/Bypass Switch", "Mutual Backup", "Fire Linkage", "No Open Transfer",
        "AutoTrans/Restore Select"}

    ''' <summary>
    ''' Index 0 makes an input active when its contact closes, index 1 when it opens.
    ''' </summary>
    Public InputType_C() As String = {"闭合有效", "断开有效"}
    Public InputType_TW() As String = {"閉合有效", "斷開有效"}
    Public InputType_E() As String = {"Close to Activate", "Open to Activate"}
#End Region

#Region "输出口设置"
    Public OutputType_C() As String = {"常开输出", "常闭输出"}
    Public OutputType_TW() As String = {"常開輸出", "常閉輸出"}
    Public OutputType_E() As String = {"Normally Open", "Normally Closed"}

    ' Output 1 functions. Frm_Monitor finds the remote-controlled output by the text "遥控输出".
    Public Output_C() As String = {
        "未使用", "遥控输出", "公共报警", "公共警告报警", "公共故障报警",
        "发电机组开机输出", "一路电压正常", "二路电压正常", "S1开关合闸状态", "S2开关合闸状态",
        "S1主用", "S2主用", "自动模式", "手动模式", "停机模式",
        "强制分断状态", "开关转换失败", "两路同时合闸故障", "S1逆相序", "S2逆相序",
        "消防联动输出"}
    ''' <summary>
    ''' Twenty-one entries, indexes 0 to 20, in the order of Output_C; index 1 is the remote-control
    ''' output.
    ''' </summary>
    Public Output_TW() As String = {
        "未使用", "遙控輸出", "公共報警", "公共警告報警", "公共故障報警",
        "發電機組開機輸出", "一路電壓正常", "二路電壓正常", "S1開關合閘狀態", "S2開關合閘狀態",
        "S1主用", "S2主用", "自動模式", "手動模式", "停機模式",
        "强制分斷狀態", "開關轉換失敗", "兩路同時合閘故障", "S1逆相序", "S2逆相序",
        "消防聯動輸出"}
    Public Output_E() As String = {
        "Not Used", "Remote Control", "Common Alarm", "Common Warning Alarm", "Common Fault Alarm",
        "Genset Start Output", "1# Voltage Normal", "2# Voltage Normal", "S1 Close Status", "S2 Close Status",
        "S1 Master", "S2 Master", "Auto Mode", "Manual Mode", "Stop Mode",
        "Forced Open Status", "ATS Transfer Fail", "Simult. Dual Close", "S1 Phase SeqWrong", "S2 Phase SeqWrong",
        "Fire Linkage Output"}
#End Region

#Region "通信设置"
    ''' <summary>
    ''' Index 0 runs the port as Modbus-RTU, index 1 leaves it unused.
    ''' </summary>
    Public ComPort_C() As String = {"Modbus-RTU", "未使用"}
    Public ComPort_TW() As String = {"Modbus-RTU", "未使用"}
    Public ComPort_E() As String = {"Modbus-RTU", "Not Used"}

    ''' <summary>
    ''' The rates are their own texts; index 2 is 9600 in all three arrays.
    ''' </summary>
    Public BaudRate_C() As String = {"2400", "4800", "9600", "19200", "38400"}
    Public BaudRate_TW() As String = {"2400", "4800", "9600", "19200", "38400"}
    Public BaudRate_E() As String = {"2400", "4800", "9600", "19200", "38400"}

    ''' <summary>
    ''' Index 0 is one stop bit and index 1 two, so the count is the index plus one.
    ''' </summary>
    Public StopBit_C() As String = {"1", "2"}
    Public StopBit_TW() As String = {"1", "2"}
    Public StopBit_E() As String = {"1", "2"}

    ''' <summary>
    ''' Parity by index: 0 none, 1 odd, 2 even.
    ''' </summary>
    Public Parity_C() As String = {"无", "奇", "偶"}
    Public Parity_TW() As String = {"無", "奇", "偶"}
    Public Parity_E() As String = {"None", "Odd", "Even"}

    ''' <summary>
    ''' Index 0 allows monitoring and control over the port, index 1 only monitoring.
    ''' </summary>
    Public ComFunction_C() As String = {"监控及控制", "仅监控"}
    Public ComFunction_TW() As String = {"監控及控制", "僅監控"}
    Public ComFunction_E() As String = {"Monitor and Control", "Monitor Only"}
#End Region

End Module
