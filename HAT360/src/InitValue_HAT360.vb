' Builds the default tables for the six configuration blocks and wraps each one in a BigConfig
' tied to its base register address. SetInitvalue fills six UShort arrays, each sized from the 总数
' member of its Config_* enum so that an index equals the enum position of a setting. It then
' passes each array, together with its base address from Mod_Enum_HAT360, its length and a short
' label, to a new BigConfig. Any entry it does not assign keeps the UShort default of 0. The
' routine must run before any BigConfig_* field is used, and calling it again replaces all six
' objects.
Option Strict Off
Option Explicit On

Imports System.IO.Ports
Module InitValue_HAT360
    ''' <summary>
    ''' Config_AC.总数 is 30, so indices 0 to 29 line up with the Config_AC members.
    ''' </summary>
    Public InitValue_Config_AC(Config_AC.总数 - 1) As UShort
    Public InitValue_Config_Switch(Config_Switch.总数 - 1) As UShort
    Public InitValue_Config_Gens(Config_Gens.总数 - 1) As UShort
    Public InitValue_Config_Input(Config_Input.总数 - 1) As UShort
    Public InitValue_Config_Output(Config_Output.总数 - 1) As UShort
    Public InitValue_Config_Module(Config_Module.总数 - 1) As UShort
    ''' <summary>
    ''' It assigns by numeric index rather than by enum name, so these indices must stay in step
    ''' with the Config_* enums; an index at or above 总数 throws IndexOutOfRangeException.
    ''' </summary>
    Public Sub SetInitvalue()
        '*********************************AC*************************************
        InitValue_Config_AC(0) = &HA
        InitValue_Config_AC(1) = &H5
        InitValue_Config_AC(2) = &HA
        InitValue_Config_AC(3) = &H5
        ' Indices 4, 5, 9 and 10 are skipped; they fall on reserved Config_AC members and stay 0.
        InitValue_Config_AC(6) = &H0
        InitValue_Config_AC(7) = &H0
        InitValue_Config_AC(8) = &H0

        ' Index 11 lines up with Config_AC.额定电压. The enable, threshold and return-threshold
        ' triples that follow sit at 12 to 14, 16 to 18, 21 to 23 and 25 to 27, and the reserved
        ' positions 15, 19, 24 and 28 are left at 0.
        InitValue_Config_AC(11) = &HDC
        InitValue_Config_AC(12) = &H1
        InitValue_Config_AC(13) = &H78
        InitValue_Config_AC(14) = &H73
        InitValue_Config_AC(16) = &H1
        InitValue_Config_AC(17) = &H50
        InitValue_Config_AC(18) = &H55
        InitValue_Config_AC(20) = &H1F4
        InitValue_Config_AC(21) = &H1
        InitValue_Config_AC(22) = &H6E
        InitValue_Config_AC(23) = &H68
        InitValue_Config_AC(25) = &H1
        InitValue_Config_AC(26) = &H5A
        InitValue_Config_AC(27) = &H60
        InitValue_Config_AC(29) = &H1
        '*********************************AC end****************************

        '*********************************开关配置*************************************
        InitValue_Config_Switch(0) = &H0
        ' Config_Switch has 20 entries; indices 0 to 13 are set here, and the reserved 14 to 19
        ' stay 0.
        InitValue_Config_Switch(1) = &H32
        InitValue_Config_Switch(2) = &H32
        InitValue_Config_Switch(3) = &H1
        InitValue_Config_Switch(4) = &H1
        InitValue_Config_Switch(5) = &HA
        InitValue_Config_Switch(6) = &HA
        InitValue_Config_Switch(7) = &H0
        InitValue_Config_Switch(8) = &H0
        InitValue_Config_Switch(9) = &H0
        InitValue_Config_Switch(10) = &H1
        InitValue_Config_Switch(11) = &H46
        InitValue_Config_Switch(12) = &HC8
        InitValue_Config_Switch(13) = &H0
        '*********************************开关配置 end****************************

        '*********************************发电机组配置*************************************
        InitValue_Config_Gens(0) = &H1
        ' Only indices 0, 1, 3, 4 and 5 of the 10 entries are assigned; index 2 and indices 6 to 9
        ' stay 0.
        InitValue_Config_Gens(1) = &H5
        InitValue_Config_Gens(3) = &H2D0
        InitValue_Config_Gens(4) = &H2D0
        InitValue_Config_Gens(5) = &H78
        '*********************************发电机组配置 end**************************************

        '*********************************输入配置*************************************
        InitValue_Config_Input(0) = &H8
        ' Config_Input.总数 is 24; only the first two entries get values and the other 22 stay 0.
        InitValue_Config_Input(1) = &H0
        '*********************************输入配置 end*************************************

        '*********************************输出配置*************************************
        InitValue_Config_Output(0) = &H0
        ' Config_Output has 20 entries and all 20 are assigned here, so none of them relies on the
        ' default 0.
        InitValue_Config_Output(1) = &H5
        InitValue_Config_Output(2) = &H0
        InitValue_Config_Output(3) = &H34
        InitValue_Config_Output(4) = &H0
        InitValue_Config_Output(5) = &H23
        InitValue_Config_Output(6) = &H0
        InitValue_Config_Output(7) = &H25
        InitValue_Config_Output(8) = &H0
        InitValue_Config_Output(9) = &H1
        InitValue_Config_Output(10) = &H0
        InitValue_Config_Output(11) = &H20
        InitValue_Config_Output(12) = &H0
        InitValue_Config_Output(13) = &H1
        InitValue_Config_Output(14) = &H0
        InitValue_Config_Output(15) = &HB
        InitValue_Config_Output(16) = &H0
        InitValue_Config_Output(17) = &H0
        InitValue_Config_Output(18) = &H0
        InitValue_Config_Output(19) = &H0
        '*********************************输出配置 end*************************************

        '*********************************公共配置*************************************
        InitValue_Config_Module(0) = &H0
        ' Config_Module has 15 entries; indices 0 to 9 are set and 10 to 14 stay 0. Index 3 lines
        ' up with Config_Module.口令设置.
        InitValue_Config_Module(1) = &H1
        InitValue_Config_Module(2) = &H0
        InitValue_Config_Module(3) = &H4D2
        InitValue_Config_Module(4) = &H0
        InitValue_Config_Module(5) = &H2
        InitValue_Config_Module(6) = &H1
        InitValue_Config_Module(7) = &H0
        InitValue_Config_Module(8) = &H0
        InitValue_Config_Module(9) = &H5
        '*********************************公共配置 end*************************************


        BigConfig_AC = New BigConfig(InitValue_Config_AC, Addr_Config_AC, InitValue_Config_AC.Length, "AC")
        ' Each constructor receives the filled table, the block's base address, the table's Length
        ' (for Switch this is 20, its enum's 总数) and a label; the arrays are filled above first,
        ' so each call sees the finished defaults.
        BigConfig_Switch = New BigConfig(InitValue_Config_Switch, Addr_Config_Switch, InitValue_Config_Switch.Length, "Switch")
        BigConfig_Gens = New BigConfig(InitValue_Config_Gens, Addr_Config_Gens, InitValue_Config_Gens.Length, "Gens")
        BigConfig_Input = New BigConfig(InitValue_Config_Input, Addr_Config_Input, InitValue_Config_Input.Length, "Input")
        BigConfig_Output = New BigConfig(InitValue_Config_Output, Addr_Config_Output, InitValue_Config_Output.Length, "Output")
        ' Addr_Config_Module is a Public field rather than a Const, so the object receives
        ' whatever value the field holds when this line runs.
        BigConfig_Module = New BigConfig(InitValue_Config_Module, Addr_Config_Module, InitValue_Config_Module.Length, "Module")
    End Sub
End Module
