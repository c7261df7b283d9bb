''' <summary>
''' Lays out the HAT360 address space: base addresses for the live-reading block, the six
''' configuration blocks, calibration, module information and the Fun05 block, plus enums whose
''' member values are offsets from those bases. Each block enum ends in 总数, which sizes the matching
''' arrays in Define_HAT360 and InitValue_HAT360, so an address is its base plus its enum value.
''' JianKong0 to JianKong10 each list 16 positions, the width of one UShort, and JianKongBitData
''' indexes those words in BitData.
''' </summary>
Module Mod_Enum_HAT360
    ''' <summary>
    ''' Addr_ModuleInfo and Addr_05Info are Const, while the other bases are Public fields and can
    ''' be reassigned at run time.
    ''' </summary>
    Public Const Addr_ModuleInfo As UInteger = 9900
    ''' <summary>
    ''' Fun05 has 18 positions, so its offsets span 15000 to 15017.
    ''' </summary>
    Public Const Addr_05Info As UInteger = 15000
    ''' <summary>
    ''' JianKong.总数 is 100, so the live block spans addresses 1000 to 1099.
    ''' </summary>
    Public JianKongAddr As UShort = 1000
    ''' <summary>
    ''' Each configuration base leaves room for its enum: Config_AC needs 30 addresses (2000 to
    ''' 2029), and every gap to the next base is at least 200.
    ''' </summary>
    Public Addr_Config_AC As UShort = 2000
    Public Addr_Config_Switch As UShort = 2200
    Public Addr_Config_Gens As UShort = 2400
    Public Addr_Config_Input As UShort = 3000
    Public Addr_Config_Output As UShort = 3200
    Public Addr_Config_Module As UShort = 3400
    Public CompanyJZAddr As UShort = 9000 '将此地址加入发送报文中计算CRC。
    ''' <summary>
    ''' Twenty positions, 0 to 19; the twelve coefficient members sit at 1 to 12, so UC2系数, for
    ''' example, is at 9000 + 12 = 9012.
    ''' </summary>
    Public Enum CompanyJZ
        保留0
        UAB1系数
        UBC1系数
        UCA1系数
        UAB2系数
        UBC2系数
        UCA2系数
        UA1系数
        UB1系数
        UC1系数
        UA2系数
        UB2系数
        UC2系数
        保留13
        保留14
        保留15
        保留16
        保留17
        保留18
        保留19
        总数
    End Enum
    ''' <summary>
    ''' The 保留 members hold places so that later members keep their offsets; 额定电压, for example,
    ''' stays at 11 out of 30 positions.
    ''' </summary>
    Public Enum Config_AC
        A电压正常延时时间
        A电压异常延时时间
        B电压正常延时时间
        B电压异常延时时间
        保留4
        保留5
        主用设置
        系统类型设置
        交流供电模式
        保留9
        保留10
        额定电压
        电压过高使能
        电压过高阈值
        电压过高返回阈值
        保留15
        电压过低使能
        电压过低阈值
        电压过低返回阈值
        保留19
        额定频率
        过频使能
        过频阈值
        过频返回阈值
        保留24
        欠频使能
        欠频阈值
        欠频返回阈值
        保留28
        逆相序监测使能
        总数
    End Enum
    Public Enum Config_Gens
        发电机组开机延时时间
        发电机组停止延时时间
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        总数
    End Enum
    ''' <summary>
    ''' From 保留2 on, the explicit values equal the implicit sequence, which pins 总数 at 24.
    ''' </summary>
    Public Enum Config_Input
        可编程输入口1设置
        输入口1有效类型
        保留2 = 2
        保留3 = 3
        保留4 = 4
        保留5 = 5
        保留6 = 6
        保留7 = 7
        保留8 = 8
        保留9 = 9
        保留10 = 10
        保留11 = 11
        保留12 = 12
        保留13 = 13
        保留14 = 14
        保留15 = 15
        保留16 = 16
        保留17 = 17
        保留18 = 18
        保留19 = 19
        保留20 = 20
        保留21 = 21
        保留22 = 22
        保留23 = 23
        总数 = 24
    End Enum
    ''' <summary>
    ''' Fifteen positions, 0 to 14, of which nine are named.
    ''' </summary>
    Public Enum Config_Module
        模块上电模式
        模块地址
        语言选择
        口令设置
        通信口1设置
        通信口1波特率
        通信口1停止位
        通信口1奇偶校验
        通信功能设置
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        总数
    End Enum
    ''' <summary>
    ''' Twenty positions; only the first two carry names.
    ''' </summary>
    Public Enum Config_Output
        输出口1有效类型
        输出口1设置
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        保留17
        保留18
        保留19
        总数
    End Enum
    ''' <summary>
    ''' Fourteen named positions, 0 to 13, then 保留14 to 保留19, for 20 in all.
    ''' </summary>
    Public Enum Config_Switch
        合分闸时间固定
        合闸时间
        分闸时间
        开关转换间隔
        自投自复设置
        再扣合闸延时
        再扣分闸延时
        开关类型设置
        强制分断动作
        合闸持续输出使能
        互为备用使能
        开关交流供电电压下限
        开关交流供电电压上限
        无分闸转换使能
        保留14
        保留15
        保留16
        保留17
        保留18
        保留19
        总数
    End Enum
    ''' <summary>
    ''' Twenty-three positions, so module information occupies 9900 to 9922.
    ''' </summary>
    Public Enum ModuleInfo
        BootLoader版本
        BootLoader修订版本
        BootLoader发布年
        BootLoader发布月
        BootLoader发布日
        软件版本
        软件修订版本
        软件发布年
        软件发布月
        软件发布日
        硬件版本
        硬件修订版本
        硬件发布年
        硬件发布月
        硬件发布日
        产品名称
        产品型号
        模块ID低
        模块ID高
        保留19
        保留20
        保留21
        保留22
        总数
    End Enum

    ''' <summary>
    ''' Member order sets each offset from Addr_05Info: 遥控1路合闸 is 0 and 输出口1输出 is 12.
    ''' </summary>
    Public Enum Fun05
        遥控1路合闸
        遥控分闸1
        遥控2路合闸
        遥控2路分闸
        自动_手动
        S1主用状态设置
        S2主用状态设置
        报警复位
        遥控发电机组开机
        遥控发电机组停机
        OFF模式
        保留11
        输出口1输出
        保留13
        保留14
        保留15
        保留16
        保留17
        总数
    End Enum

    Public Enum JianKong  '因为可编程输入1~4是读入，UAB~=78读入。故不能读取此范围之内的所有寄存器
        UAB1
        UBC1
        UCA1
        UA1
        UB1
        UC1
        UA1相位
        UB1相位
        UC1相位
        频率1
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        保留17
        保留18
        保留19
        ''' <summary>
        ''' From here the explicit values match what implicit numbering would give (保留19 is 19).
        ''' They pin this group at 20 to 29, so a member inserted above would not shift these
        ''' offsets.
        ''' </summary>
        UAB2 = 20
        UBC2 = 21
        UCA2 = 22
        UA2 = 23
        UB2 = 24
        UC2 = 25
        UA2相位 = 26
        UB2相位 = 27
        UC2相位 = 28
        频率2 = 29
        保留30
        保留31
        保留32
        保留33
        保留34
        保留35
        保留36
        保留37
        保留38
        保留39
        保留40
        保留41
        ''' <summary>
        ''' 42 comes right after the twelve reserved slots 30 to 41.
        ''' </summary>
        S1电压状态 = 42
        S1电压状态延时 = 43
        S2电压状态 = 44
        S2电压状态延时 = 45
        发电机组状态 = 46
        发电机组状态延时 = 47
        ATS状态 = 48
        ATS状态延时 = 49
        保留50
        互为备用有效状态 = 51
        保留52
        自投自复设置 = 53
        保留54
        保留55
        保留56
        保留57
        保留58
        保留59
        保留60
        保留61
        保留62
        保留63
        保留64
        保留65
        保留66
        保留67
        保留68
        保留69
        保留70
        保留71
        保留72
        保留73
        保留74
        保留75
        保留76
        保留77
        保留78
        保留79
        保留80
        保留81
        保留82
        保留83
        保留84
        保留85
        保留86
        保留87
        保留88
        保留89
        保留90
        保留91
        保留92
        保留93
        保留94
        保留95
        保留96
        保留97
        保留98
        保留99
        总数 = 100
    End Enum

    ''' <summary>
    ''' Sixteen members numbered 0 to 15, the same count as the bits in one UShort element of
    ''' BitData; reserved names fill the unused positions.
    ''' </summary>
    Public Enum JianKong0
        公共报警
        公共警告报警
        公共故障报警
        LONO
        保留4
        保留5
        保留6
        保留7
        自动模式
        保留9
        S1主用
        S2主用
        停机模式
        保留13
        保留14
        发电机组开机输出
    End Enum

    ''' <summary>
    ''' Same 0 to 15 layout; the named conditions resume at 8 after the reserved positions 4 to 7.
    ''' </summary>
    Public Enum JianKong1
        S1电压正常
        S1电压异常
        S1电压瞬时异常
        S1电压瞬时正常
        保留4
        保留5
        保留6
        保留7
        S1电压无
        S1电压过高
        S1电压过低
        S1频率过高
        S1频率过低
        S1缺相
        S1逆相序
        保留15
    End Enum

    ''' <summary>
    ''' Every position is reserved, yet this enum still takes index 10 in JianKongBitData.
    ''' </summary>
    Public Enum JianKong10
        保留0
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum
    ''' <summary>
    ''' Mirrors JianKong1 position for position, with S2 in place of S1.
    ''' </summary>
    Public Enum JianKong2
        S2电压正常
        S2电压异常
        S2电压瞬时异常
        S2电压瞬时正常
        保留4
        保留5
        保留6
        保留7
        S2电压无
        S2电压过高
        S2电压过低
        S2频率过高
        S2频率过低
        S2缺相
        S2逆相序
        保留15
    End Enum

    ''' <summary>
    ''' The reserved positions 3 and 6 to 9 keep 强制分断故障报警 at 10 and 两路同时合闸故障 at 15.
    ''' </summary>
    Public Enum JianKong3
        开关转换失败
        S1合闸失败
        S1分闸失败
        保留3
        S2合闸失败
        S2分闸失败
        保留6
        保留7
        保留8
        保留9
        强制分断故障报警
        S1发电机组故障
        S2发电机组故障
        开关脱扣故障报警
        保留14
        两路同时合闸故障
    End Enum

    Public Enum JianKong4
        保留0
        保留1
        强制分断警告
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        S1开关脱扣报警
        S2开关脱扣报警
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum

    Public Enum JianKong5
        可编程输入口1状态
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum

    Public Enum JianKong6
        可编程输出口1状态
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum

    ''' <summary>
    ''' Named members occupy 0 to 6 and 12 to 14; positions 7 to 11 and 15 are reserved.
    ''' </summary>
    Public Enum JianKong7
        S1合闸控制输出
        S1分闸控制输出
        S2合闸控制输出
        S2分闸控制输出
        S1开关合闸状态
        S2开关合闸状态
        强制分断状态
        保留7
        保留8
        保留9
        保留10
        保留11
        远端开机带载
        远端开机不带载
        市电异常开机
        保留15
    End Enum

    Public Enum JianKong8
        保留0
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        开机禁止
        保留11
        S1合闸禁止
        S2合闸禁止
        保留14
        保留15
    End Enum

    ''' <summary>
    ''' Only positions 6, 11 and 12 carry names.
    ''' </summary>
    Public Enum JianKong9
        保留0
        保留1
        保留2
        保留3
        保留4
        保留5
        消防联动输出
        保留7
        保留8
        保留9
        保留10
        自投自复开关量输入
        遥控禁止开关量输入
        保留13
        保留14
        保留15
    End Enum

    ''' <summary>
    ''' Eleven members, 0 to 10, named after the JianKong0 to JianKong10 enums, so 总数 is 11 and
    ''' BitData(JianKongBitData.JianKong3) is the word that pairs by name with JianKong3.
    ''' </summary>
    Public Enum JianKongBitData
        JianKong0
        JianKong1
        JianKong2
        JianKong3
        JianKong4
        JianKong5
        JianKong6
        JianKong7
        JianKong8
        JianKong9
        JianKong10
        总数
    End Enum

End Module
