''' <summary>
''' 监控界面
''' </summary>
''' <remarks></remarks>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Monitor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields below hold Nothing until they are assigned, and InitializeComponent is
    ''' the only call made here. Any constructor code that reads or changes a control therefore
    ''' belongs after this call, not before it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form releases its own resources even when disposing
        ' the component container throws.
        Try
            ' When disposing is False, the call comes from finalization, where other managed
            ' objects must not be touched, so the container is left alone. The container can also
            ' be Nothing when no container-owned components were created.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container releases every component that was added to it.
                components.Dispose()
            End If
        Finally
            ' This runs on every path, whether disposing is True or False and whether or not the
            ' block above threw.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets a Handles clause in this class bind to whatever control the field
    ''' holds. Assigning a different control to the field moves those event bindings from the old
    ''' control to the new one.
    ''' </summary>
    Friend WithEvents PictureBoxOut1 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnB_1 As System.Windows.Forms.Button
    Friend WithEvents BtnA_1 As System.Windows.Forms.Button
    Friend WithEvents LabelOut1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxIn1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelIn1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the form's UI thread. A Tick handler can
    ''' therefore update the labels and picture boxes directly. The timer fires only while Enabled
    ''' is True.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' One ToolTip component holds hover text for any number of controls. The text is attached to
    ''' each control through SetToolTip rather than being stored on the control.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox

#Region "寄存器字符定义"

    '1	主用
    '2	备用
    '3	警告报警
    '4	S1电压状态
    '5	S1合闸指示
    '6	S2电压状态
    '7	S2合闸指示
    '8	市电
    '9	交流油机
    '10	直流油机
    '11	1#油机运行异常
    '12	2#油机运行异常
    '13	开关转换失败
    '14	开关量1严重故障输入
    '15	开关量2严重故障输入
    '16	开关量3严重故障输入
    '17	一路电压不平衡
    '18	一路电压异常
    '19	二路电压不平衡
    '20	二路电压异常
    '21	油机1故障
    '22	油机2故障
    '23	1#油机停机失败
    '24	2#油机停机失败
    '25	开关量1告警输入
    '26	开关量2告警输入
    '27	开关量3告警输入
    '28	可编程输入口1
    '29	可编程输入口2
    '30	可编程输入口3
    '31	可编程输入口4
    '32	可编程输入口5
    '33	可编程输入口6
    '34	可编程输入口7
    '35	可编程输入口8
    '36	可编程输入口9
    '37	开关脱扣
    '38	故障报警
    '39	S1负载过流警告
    '40	S2负载过流警告
    '41	强制分断警告报警
    '42	电池欠压警告
    '43	电池过压警告
    '44	同步失败警告
    '45	S1合闸失败
    '46	S1分闸失败
    '47	S2合闸失败
    '48	S2分闸失败
    '49	S1负载过流跳闸
    '50	S2负载过流跳闸
    '51	强制分断故障报警
    '52	S1发电机组故障
    '53	S2发电机组故障
    '54	S1开关脱扣报警
    '55	S2开关脱扣报警
    '56	同步失败故障
    '57	S1开关合闸状态
    '58	S2开关合闸状态
    '59	可编程输出口1
    '60	可编程输出口2
    '61	可编程输出口3
    '62	可编程输出口4
    '63	可编程输出口5
    '64	可编程输出口6
    '65	可编程输出口7
    '66	可编程输出口8
    '67	可编程输出口9
    '68	可编程输出口10
    '69	可编程输出口11
    '70	可编程输出口12
    '71	LO输出
    '72	NO输出
    '73	手动
    '74	自动
    '75	S1合闸
    '76	S1分闸
    '77	S1主用
    '78	报警复位
    '79	发电机组开机
    '80	发电机组停机
    '81	发电机组2开机
    '82	发电机组2待机
    '83	S2合闸
    '84	S2分闸
    '85	S2主用
    '86	温度传感器开路警告
    '87	BPA开关合闸状态
    '88	BPB开关合闸状态
    '89	旁路A合闸控制输出
    '90	旁路B合闸控制输出
    '91	分闸
    '92	主旁路开关选择
    '93	自投自复
    '94	自投不自复
    '95	S1 PT断线
    '96	S2 PT断线
    '97	QA QB并联报警
    '98	S1逆相序
    '99	S2逆相序
    '100	两路同时合闸故障
    '101	一路电压正常
    '102	二路电压正常

    Dim UseStr_C() As String = {
        "主用",
        "备用",
        "警告报警",
        "S1电压状态",
        "S1合闸指示",
        "S2电压状态",
        "S2合闸指示",
        "市电",
        "交流油机",
        "直流油机",
        "1#油机运行异常",
        "2#油机运行异常",
        "开关转换失败",
        "开关量1严重故障输入",
        "开关量2严重故障输入",
        "开关量3严重故障输入",
        "一路电压不平衡",
        "一路电压异常",
        "二路电压不平衡",
        "二路电压异常",
        "油机1故障",
        "油机2故障",
        "油机1停机失败",
        "油机2停机失败",
        "开关量1告警输入",
        "开关量2告警输入",
        "开关量3告警输入",
        "可编程输入口1",
        "可编程输入口2",
        "可编程输入口3",
        "可编程输入口4",
        "可编程输入口5",
        "可编程输入口6",
        "可编程输入口7",
        "可编程输入口8",
        "可编程输入口9",
        "开关脱扣",
        "故障报警",
        "S1负载过流警告",
        "S2负载过流警告",
        " 强制分断警告报警",
        "电池欠压警告",
        "电池过压警告",
        "同步失败警告",
        "S1合闸失败",
        "S1分闸失败",
        "S2合闸失败",
        "S2分闸失败",
        "S1负载过流跳闸",
        "S2负载过流跳闸",
        "强制分断故障报警",
        "S1发电机组故障",
        "S2发电机组故障",
        "S1开关脱扣报警",
        "S2开关脱扣报警",
        "同步失败故障",
        "S1开关合闸状态",
        "S2开关合闸状态",
        "可编程输出口1",
        "可编程输出口2",
        "可编程输出口3",
        "可编程输出口4",
        "可编程输出口5",
        "可编程输出口6",
        "可编程输出口7",
        "可编程输出口8",
        "可编程输出口9",
        "可编程输出口10",
        "可编程输出口11",
        "可编程输出口12",
        "LO输出",
        "NO输出",
        "手动",
        "自动",
        "S1合闸",
        "S1分闸",
        "S1主用",
        "报警复位",
        "发电机组开机",
        "发电机组停机",
        "发电机组2开机",
        "发电机组2待机",
        "S2合闸",
        "S2分闸",
        "S2主用",
        "温度传感器开路警告",
        "BPA开关合闸状态",
        "BPB开关合闸状态",
        "旁路A合闸控制输出",
        "旁路B合闸控制输出",
        "分闸",
        "主旁路开关选择",
        "自投自复",
        "自投不自复",
        "S1 PT断线",
        "S2 PT断线",
        "QA QB并联报警",
        "S1逆相序",
        "S2逆相序",
        "两路同时合闸故障",
        "一路电压正常",
        "二路电压正常"}

    ''' <summary>
    ''' These are the traditional-character texts for the same numbered signals. All three text
    ''' tables and the enum are matched purely by position. Inserting or removing an entry in one of
    ''' them without doing the same in the others shifts every later signal onto the wrong text.
    ''' </summary>
    Dim UseStr_TW() As String = {
        "主用",
        "備用",
        "警告報警",
        "S1電壓狀態",
        "S1合閘指示",
        "S2電壓狀態",
        "S2合閘指示",
        "市電",
        "交流油機",
        "直流油機",
        "1#油機運行异常",
        "2#油機運行异常",
        "開關轉換失敗",
        "開關量1嚴重故障輸入",
        "開關量2嚴重故障輸入",
        "開關量3嚴重故障輸入",
        "一路電壓不平衡",
        "一路電壓异常",
        "二路電壓不平衡",
        "二路電壓异常",
        "油機1故障",
        "油機2故障",
        "油機1停機失敗",
        "油機2停機失敗",
        "開關量1告警輸入",
        "開關量2告警輸入",
        "開關量3告警輸入",
        "可編程輸入口1",
        "可編程輸入口2",
        "可編程輸入口3",
        "可編程輸入口4",
        "可編程輸入口5",
        "可編程輸入口6",
        "可編程輸入口7",
        "可編程輸入口8",
        "可編程輸入口9",
        "開關脫扣",
        "故障報警",
        "S1負載過流警告",
        "S2負載過流警告",
        "强制分斷警告報警",
        "電池欠壓警告",
        "電池過壓警告",
        "同步失敗警告",
        "S1合閘失敗",
        "S1分閘失敗",
        "S2合閘失敗",
        "S2分閘失敗",
        "S1負載過流跳閘",
        "S2負載過流跳閘",
        "强制分斷故障",
        "S1發電機組故障",
        "S2發電機組故障",
        "S1開關脫扣報警",
        "S2開關脫扣報警",
        "同步失敗故障",
        "S1開關合閘狀態",
        "S2開關合閘狀態",
        "可編程輸出口1",
        "可編程輸出口2",
        "可編程輸出口3",
        "可編程輸出口4",
        "可編程輸出口5",
        "可編程輸出口6",
        "可編程輸出口7",
        "可編程輸出口8",
        "可編程輸出口9",
        "可編程輸出口10",
        "可編程輸出口11",
        "可編程輸出口12",
        "LO輸出",
        "NO輸出",
        "手動",
        "自動",
        "S1合閘",
        "S1分閘",
        "S1主用",
        "報警複位",
        "發電機組開機",
        "發電機組停機",
        "發電機組2開機",
        "發電機組2待機",
        "S2合閘",
        "S2分閘",
        "S2主用",
        "溫度傳感器開路警告",
        "BPA开关合闸状态",
        "BPB开关合闸状态",
        "旁路A合闸控制输出",
        "旁路B合闸控制输出",
        "分閘",
        "主旁路開關選擇",
        "自投自復",
        "自投不自復",
        "S1 PT斷線",
        "S2 PT斷線",
        "QA QB幷聯報警",
        "S1逆相序",
        "S2逆相序",
        "兩路同時合閘故障",
        "一路電壓正常",
        "二路電壓正常"}

    ''' <summary>
    ''' English texts, 102 entries, in the same order as UseStr_C and UseStr_TW. For example, index
    ''' 0 is "Master" for code 1 and index 12 is "ATS Transfer Fail" for code 13. Several entries
    ''' carry trailing or doubled spaces. A lookup that compares text exactly, rather than by index,
    ''' has to match them character for character. Entries that read the same, such as "Forced Open
    ''' Alarm" at index 40 and index 50, cannot be told apart by text. Only their position says
    ''' which signal they belong to.
    ''' </summary>
    Dim UseStr_E() As String = {
        "Master",
        "Slave",
        "Warn Alarm",
        "S1 Voltage Status",
        "S1 Close Indication",
        "S2 Voltage Status",
        "S2 Close Indication",
        "Mains",
        "AC Gen",
        "DC Gen",
        "1# Gen Abnormal",
        "2# Gen Abnormal",
        "ATS Transfer Fail",
        "Input 1 Critical Failure",
        "Input 2 Critical Failure",
        "Input 3 Critical Failure",
        "1# Voltage Imbalance ",
        "1# Voltage Abnormal",
        "2# Voltage Imbalance ",
        "2# Voltage Abnormal",
        "1# Gen Fault",
        "2# Gen Fault",
        "1# Gen Fail to Stop",
        "2# Gen Fail to Stop",
        "Input 1 Warning",
        "Input 2 Warning",
        "Input 3 Warning",
        "Digital Input 1",
        "Digital Input 2",
        "Digital Input 3",
        "Digital Input 4",
        "Digital Input 5",
        "Digital Input 6",
        "Digital Input 7",
        "Digital Input 8",
        "Digital Input 9",
        "Trip",
        "Fault Alarm",
        "S1 Over Current Alarm",
        "S2 Over Current Alarm",
        "Forced Open Alarm",
        "Under Volt Alarm",
        "Over Volt Alarm",
        "Sync Fail Warn",
        "S1 Failed to Close ",
        "S1 Failed to Open ",
        "S2 Failed to Close ",
        "S2 Failed to Open ",
        "S1 Over Current Trip",
        "S2 Over Current Trip",
        "Forced Open Alarm",
        "S1 Genset Fault",
        "S2 Genset Fault",
        "S1 BreakerTrip Alarm",
        "S2 BreakerTrip Alarm",
        "Sync Fail Fault",
        "S1 Close Status",
        "S2 Close Status",
        "Relay Output 1",
        "Relay Output 2",
        "Relay Output 3",
        "Relay Output 4",
        "Relay Output 5",
        "Relay Output 6",
        "Relay Output 7",
        "Relay Output 8",
        "Relay Output 9",
        "Relay Output 10",
        "Relay Output 11",
        "Relay Output 12",
        "LO",
        "NO",
        "Manual",
        "Auto",
        "S1 Close",
        "S1 Open",
        "S1 Master",
        "Reset",
        "Genset Start",
        "Genset Stop",
        "Genset 2 Start",
        "Genset 2 Stop",
        "S2 Close",
        "S2 Open",
        "S2 Master",
        "Temp Sensor Open",
        "BPA Close Status",
        "BPB Close Status",
        "S1 Bypass Close  Control",
        "S2 Bypass Close  Control",
        "Open",
        "Main/Bypass Switch",
        "AutoTrans/Restore",
        "AutoTrans/NonRes",
        "S1 PT wire broken",
        "S2 PT wire broken",
        "QA QB Parallel",
        "S1 Phase SeqWrong",
        "S2 Phase SeqWrong",
        "Simult. Dual Close",
        "1# Voltage Normal",
        "2# Voltage Normal"}


    ''' <summary>
    ''' Member n - 1 is entry n of the numbered list, so it indexes UseStr_C, UseStr_TW and UseStr_E.
    ''' </summary>
    Enum UseStr
        主用
        备用
        警告报警
        ''' <summary>
        ''' Members take default values counting from 0, so this member is 3 and maps to entry 4 of
        ''' the numbered list.
        ''' </summary>
        S1电压状态
        ''' <summary>
        ''' Value 4 selects the S1 close-indication text in each table.
        ''' </summary>
        S1合闸指示
        ''' <summary>
        ''' Value 5. The S2 voltage-status text sits two slots after its S1 counterpart.
        ''' </summary>
        S2电压状态
        ''' <summary>
        ''' Value 6 completes the S1/S2 voltage and close-indication group, which occupies values 3
        ''' through 6.
        ''' </summary>
        S2合闸指示
        市电
        交流油机
        直流油机
        油机1运行异常
        油机2运行异常
        开关转换失败
        开关量1严重故障输入
        开关量2严重故障输入
        开关量3严重故障输入
        一路电压不平衡
        一路电压异常
        二路电压不平衡
        二路电压异常
        油机1故障
        油机2故障
        油机1停机失败
        油机2停机失败
        开关量1告警输入
        开关量2告警输入
        开关量3告警输入
        可编程输入口1
        可编程输入口2
        可编程输入口3
        可编程输入口4
        可编程输入口5
        可编程输入口6
        可编程输入口7
        可编程输入口8
        可编程输入口9
        开关脱扣
        故障报警
        ''' <summary>
        ''' Value 38, numbered-list entry 39. The S1 and S2 overcurrent warnings are adjacent, so
        ''' here S2 is S1 plus one.
        ''' </summary>
        S1负载过流警告
        ''' <summary>
        ''' Value 39, the S2 overcurrent warning.
        ''' </summary>
        S2负载过流警告
        强制分断警告报警
        电池欠压警告
        电池过压警告
        同步失败警告
        ''' <summary>
        ''' Values 44 through 47 run in this order: S1 close failure, S1 open failure, S2 close
        ''' failure, S2 open failure. The S2 entry for a given failure is therefore S1 plus two,
        ''' unlike the overcurrent pairs, which differ by one.
        ''' </summary>
        S1合闸失败
        ''' <summary>
        ''' Value 45, the S1 open-failure text.
        ''' </summary>
        S1分闸失败
        ''' <summary>
        ''' Value 46, the S2 close-failure text.
        ''' </summary>
        S2合闸失败
        ''' <summary>
        ''' Value 47, the S2 open-failure text.
        ''' </summary>
        S2分闸失败
        ''' <summary>
        ''' Values 48 and 49 are the S1 and S2 overcurrent trips, one apart like the warnings at 38
        ''' and 39.
        ''' </summary>
        S1负载过流跳闸
        ''' <summary>
        ''' Value 49, the S2 overcurrent trip.
        ''' </summary>
        S2负载过流跳闸
        强制分断故障报警
        ''' <summary>
        ''' Value 51. The two genset faults and the two breaker-trip alarms that follow form S1/S2
        ''' pairs one apart.
        ''' </summary>
        S1发电机组故障
        ''' <summary>
        ''' Value 52, the S2 genset fault.
        ''' </summary>
        S2发电机组故障
        ''' <summary>
        ''' Value 53, the S1 breaker-trip alarm.
        ''' </summary>
        S1开关脱扣报警
        ''' <summary>
        ''' Value 54, the S2 breaker-trip alarm.
        ''' </summary>
        S2开关脱扣报警
        同步失败故障
        ''' <summary>
        ''' Value 56. In English this reads "S1 Close Status". It is a different slot from the
        ''' close-indication member at value 4, even though the meanings are close.
        ''' </summary>
        S1开关合闸状态
        ''' <summary>
        ''' Value 57, the S2 close-status text.
        ''' </summary>
        S2开关合闸状态
        可编程输出口1
        可编程输出口2
        可编程输出口3
        可编程输出口4
        可编程输出口5
        可编程输出口6
        可编程输出口7
        可编程输出口8
        可编程输出口9
        可编程输出口10
        可编程输出口11
        可编程输出口12
        ''' <summary>
        ''' Value 70 selects "LO输出", "LO輸出" and "LO".
        ''' </summary>
        LO输出
        ''' <summary>
        ''' Value 71 selects the NO output text.
        ''' </summary>
        NO输出
        手动
        自动
        ''' <summary>
        ''' Value 74. Its Chinese text also appears as entry 1 of Status_ATS_C below, but that array
        ''' is indexed separately by a status number.
        ''' </summary>
        S1合闸
        ''' <summary>
        ''' Value 75, the S1 open command text.
        ''' </summary>
        S1分闸
        ''' <summary>
        ''' Value 76, the S1 master text.
        ''' </summary>
        S1主用
        报警复位
        发电机组开机
        发电机组停机
        发电机组2开机
        发电机组2待机
        ''' <summary>
        ''' Value 82. S2 close, open and master sit eight values after their S1 counterparts at 74
        ''' through 76.
        ''' </summary>
        S2合闸
        ''' <summary>
        ''' Value 83, the S2 open command text.
        ''' </summary>
        S2分闸
        ''' <summary>
        ''' Value 84, the S2 master text.
        ''' </summary>
        S2主用
        温度传感器开路警告
        ''' <summary>
        ''' Value 86 maps to numbered-list entry 87, the BPA close-status text.
        ''' </summary>
        BPA开关合闸状态
        ''' <summary>
        ''' Value 87, the BPB close-status text.
        ''' </summary>
        BPB开关合闸状态
        旁路A合闸控制输出
        旁路B合闸控制输出
        分闸
        主旁路开关选择
        自投自复
        自投不自复
        ''' <summary>
        ''' Value 94. Identifiers cannot contain spaces, so the underscore stands where the
        ''' displayed texts "S1 PT断线" and "S1 PT wire broken" have one. The position still links the
        ''' member to its text.
        ''' </summary>
        S1_PT断线
        ''' <summary>
        ''' Value 95, the S2 PT text, following the same underscore rule.
        ''' </summary>
        S2_PT断线
        ''' <summary>
        ''' Value 96. Both spaces of "QA QB并联报警" become underscores in the member name.
        ''' </summary>
        QA_QB并联报警
        ''' <summary>
        ''' Value 97, the S1 reverse phase-sequence text.
        ''' </summary>
        S1逆相序
        ''' <summary>
        ''' Value 98, the S2 reverse phase-sequence text. The simultaneous-close fault and the two
        ''' voltage-normal entries then fill 99 through 101.
        ''' </summary>
        S2逆相序
        两路同时合闸故障
        一路电压正常
        二路电压正常
    End Enum

    ''' <summary>
    ''' Takes an enum member rather than a raw integer, so callers can only ask for one of the 102
    ''' defined slots. For example, GetStr(UseStr.S1合闸) passes 74, the slot holding "S1合闸", "S1合閘"
    ''' and "S1 Close".
    ''' </summary>
    Private Function GetStr(ByVal index As UseStr) As String
        ' Which of the three tables supplies the returned text is decided inside GetDisplayStr,
        ' not here. This method only forwards the tables together with the position.
        Return GetDisplayStr(UseStr_C, UseStr_TW, UseStr_E, index)
    End Function

    'RealTimeData 42/44/46/48 的状态号
    Dim Status_A_C() As String = {"S1电压正常", "S1电压异常", "S1电压瞬时异常", "S1电压瞬时正常"}
    ''' <summary>
    ''' Each status group is three parallel four-entry arrays: Chinese, traditional and English. A
    ''' status number from 0 to 3 selects the same state in each array, and any number outside 0 to
    ''' 3 has no entry.
    ''' </summary>
    Dim Status_A_TW() As String = {"S1電壓正常", "S1電壓异常", "S1電壓瞬時异常", "S1電壓瞬時正常"}
    ''' <summary>
    ''' English S1 states in order: 0 normal, 1 abnormal, 2 transient abnormal, 3 transient normal.
    ''' </summary>
    Dim Status_A_E() As String = {"S1 Voltage Normal", "S1 Voltage Abnormal", "S1 Voltage Transient Abnormal", "S1 Voltage Transient Normal"}

    ''' <summary>
    ''' The S2 arrays use the same four positions as the S1 arrays, so one status number means the
    ''' same state for either source.
    ''' </summary>
    Dim Status_B_C() As String = {"S2电压正常", "S2电压异常", "S2电压瞬时异常", "S2电压瞬时正常"}
    ''' <summary>
    ''' Traditional-character S2 texts, in the same order as the simplified ones.
    ''' </summary>
    Dim Status_B_TW() As String = {"S2電壓正常", "S2電壓异常", "S2電壓瞬時异常", "S2電壓瞬時正常"}
    ''' <summary>
    ''' English S2 texts, in the same order.
    ''' </summary>
    Dim Status_B_E() As String = {"S2 Voltage Normal", "S2 Voltage Abnormal", "S2 Voltage Transient Abnormal", "S2 Voltage Transient Normal"}

    ''' <summary>
    ''' Genset states: 0 stopped, 1 start delay, 2 started, 3 stop delay. The text at 0 matches the
    ''' genset-stop entry of the main table at value 79.
    ''' </summary>
    Dim Status_Gen_C() As String = {"发电机组停机", "发电机组开机延时", "发电机组开机", "发电机组停止延时"}
    ''' <summary>
    ''' Traditional-character genset texts in the same four positions.
    ''' </summary>
    Dim Status_Gen_TW() As String = {"發電機組停機", "發電機組開機延時", "發電機組開機", "發電機組停止延時"}
    ''' <summary>
    ''' English genset texts in the same four positions.
    ''' </summary>
    Dim Status_Gen_E() As String = {"Genset Stop", "Genset Start Delay", "Genset Start", "Genset Stop Delay"}

    ''' <summary>
    ''' Switch-position states: 0 open, 1 S1 closed, 2 S2 closed, 3 transfer interval. Entries 0 to
    ''' 2 repeat texts from the main table at values 90, 74 and 82, but they are looked up by status
    ''' number, not through GetStr.
    ''' </summary>
    Dim Status_ATS_C() As String = {"分闸", "S1合闸", "S2合闸", "开关转换间隔"}
    ''' <summary>
    ''' Traditional-character switch texts in the same four positions.
    ''' </summary>
    Dim Status_ATS_TW() As String = {"分閘", "S1合閘", "S2合閘", "開關轉換間隔"}
    ''' <summary>
    ''' English switch texts in the same four positions. "Transfer Interval" is the only entry here
    ''' with no counterpart in the main table.
    ''' </summary>
    Dim Status_ATS_E() As String = {"Open", "S1 Close", "S2 Close", "Transfer Interval"}

#End Region

End Class
