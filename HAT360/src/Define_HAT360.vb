' Holds the program-wide shared state for the HAT360 module: password values, buffers for live
' readings, status words and calibration data, curve and pressure-unit settings, the ZK shared
' fields, event records and the six BigConfig blocks. Buffer sizes come from the 总数 members of the
' enums in Mod_Enum_HAT360, so adding an enum member grows the matching array. SetInitvalue in
' InitValue_HAT360 must run before any BigConfig_* field is read, because those fields stay
' Nothing until then.
Option Strict Off
Option Explicit On

Imports System.IO.Ports
Module Define_HAT360

    Public IFWriteContrPassword As Boolean
    Public ContrPassword As UShort
    Public SoftPassword As UShort = 318
    ''' <summary>
    ''' Arrays are declared by upper bound, so this one has JianKong.总数 = 100 elements and each
    ''' index equals a member's value; for example, RealTimeData(JianKong.UAB2) is element 20.
    ''' </summary>
    Public RealTimeData(JianKong.总数 - 1) As UShort
    ''' <summary>
    ''' JianKongBitData.总数 is 11, which gives elements 0 to 10, one UShort for each of JianKong0 to
    ''' JianKong10.
    ''' </summary>
    Public BitData(JianKongBitData.总数 - 1) As UShort
    ''' <summary>
    ''' CompanyJZ.总数 is 20, so the indices run 0 to 19; the coefficient members sit at 1 to 12 and
    ''' the rest are reserved slots.
    ''' </summary>
    Public JZSJData(CompanyJZ.总数 - 1) As UShort
    Public ReadValueFlag As Boolean = False

    Public Curve_Type As Byte
    Public Curve_Caption As String
    Public Curve_CommBox As ComboBox
    Public DisCurve As Curve
    Public CurveDefine As _CurveDefine
    Public Enum _Sensor_Type
        温度
        油压
        液位
        可编程
    End Enum

    ''' <summary>
    ''' Its three members take 0 to 2, the same numbers as the first three members of _Sensor_Type;
    ''' only _Sensor_Type has 可编程 at 3.
    ''' </summary>
    Enum _Curve_Type
        温度
        油压
        液位
    End Enum

    Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
    End Enum

    ''' <summary>
    ''' The explicit values 0 to 6 fix each curve kind's number, so reordering the members does not
    ''' change stored values.
    ''' </summary>
    Public Enum CurveType
        温度曲线 = 0
        油压曲线 = 1
        液位曲线 = 2
        流量曲线_常规 = 3
        MPa曲线 = 4
        水压曲线 = 5
        流量曲线_出水压力 = 6
    End Enum

    Public Structure _CurveDefine
        Public Sensor_Type As _Sensor_Type
        Public Sensor_Type_Specific As _Sensor_Type
        Public Curve_User As Boolean
        Public Curve_DefineName As _Curve_DefineName
        Public Curve_Index As Byte
        Public Curve_Name As String
        Public Curve_Caption As String
        Public Sensor_ID As Integer
    End Structure

    Public Structure Curve
        Public Points() As Point
    End Structure

    ''' <summary>
    ''' The enum is backed by Byte, so a unit fits in one byte; PressureUnit starts at kPa (0).
    ''' </summary>
    Public Enum Pressure_Unit As Byte
        kPa = 0
        bar = 1
        psi = 2
        MPa = 3
    End Enum
    Public PressureUnit As Pressure_Unit = Pressure_Unit.kPa
    Public RemoteContorlFlag As Byte = 1

    ''' <summary>
    ''' Only Reserve belongs to an instance; every other member is Shared or Const, so all ZK state
    ''' is reached through the type name and is common to the whole program.
    ''' </summary>
    Structure ZK
        Public Reserve As Integer
        Public Shared WStrWordUcodeFlag As Boolean
        Public Shared MenuString As String
        Public Shared StrWord As String
        Public Shared StrWordUcode As String
        Public Shared OtherStrWordUcode As String
        Public Shared OtherStrWord As String
        Public Shared OtherStrAscUcode As String
        Public Shared OtherStrAsc As String
        Public Shared LabelStrWord As String
        Public Shared LabelStrWordUcode As String
        Public Shared ZK_Num_HZ As Integer
        Public Shared ZK_Num_OHZ As Integer
        Public Shared ZK_Num_OASC As Integer
        Public Shared ZK_Num_Label As Integer
        Public Const Chinese_Addr As ULong = &H803C800
        Public Const Other_Addr As ULong = &H803E800
        Public Const MainotherString_Addr As ULong = &H8038000
        Public Const ChineseUcode_Addr As ULong = &H4E20
        Public Shared WriteChinese As Boolean
        Public Shared WriteOther As Boolean
        Public Shared WritingLang As Boolean
        Public Shared WritingZK As Boolean
        ''' <summary>
        ''' It is the only Boolean flag here that starts True; the other flags start False.
        ''' </summary>
        Public Shared WriteZiKuFlag As Boolean = True
        Public Shared WriteChineseFail As Boolean
        Public Shared ByteNum As String = ""
        Public Shared LanguagePath As String
        Public Shared LanguageNameStr As String
    End Structure


    ''' <summary>
    ''' 30000 / 3 is floating-point division and gives 10000.0, which Option Strict Off lets narrow
    ''' to the UInteger constant 10000.
    ''' </summary>
    Public Const EventAddr As UInteger = 30000 / 3
    ''' <summary>
    ''' It is declared without bounds, so it stays Nothing until a ReDim or an assignment gives it
    ''' elements, and indexing it before then throws.
    ''' </summary>
    Public EventRecord() As _EventRecord

    ''' <summary>
    ''' Every field is a String, so even numeric readings are held as text.
    ''' </summary>
    Public Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
        Public EventValue As String

        Public EventSpeed As String
        Public EventWaterTemp As String
        Public EventPress As String
        Public EventAI1 As String
        Public EventAI2 As String
        Public EventAI3 As String
        Public EventBatter As String
        Public EventLoad As String
        Public EventSPN As String
        Public EventFMI As String
        Public EventSPN2 As String
        Public EventFMI2 As String
        Public EventSPN3 As String
        Public EventFMI3 As String

    End Structure

    Public WorkNum As Byte
    Public ReadModdataCount As Integer
    Public JZDataBuf() As Long
    Public JZAddrDataBuf() As Long
    Public JZAddrUsed As Boolean
    ''' <summary>
    ''' One As clause covers every name in the list, so all six are BigConfig; each stays Nothing
    ''' until SetInitvalue constructs it.
    ''' </summary>
    Public BigConfig_AC, BigConfig_Switch, BigConfig_Gens, BigConfig_Input, BigConfig_Output, BigConfig_Module As BigConfig
    ''' <summary>
    ''' The shared As clause makes both of these Integer.
    ''' </summary>
    Public FlowUnit, ConfigFlowUnit As Integer

End Module
