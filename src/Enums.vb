''' <summary>
''' Names the controller's register addresses and word offsets, so other code can index data by name
''' instead of by number. Addr_ constants give the start of each data block. Each enum's members
''' count up from 0 as offsets within one block or bit word, and the trailing 总数 gives its size.
''' Members named 保留 reserve a position, so deleting or reordering any member shifts the offset of
''' every member after it. The PY_ constants in Define, and ConfigArrayIndex here, add these offsets
''' together to locate settings in one combined config array.
''' </summary>
Module Enums
    ''' <summary>
    ''' The config blocks from Addr_ACVolt to Addr_Module start 200 apart, for example &amp;H898 −
    ''' &amp;H7D0 = 2200 − 2000 = 200. The largest of those blocks, Config_Output, has 60 entries,
    ''' so every block fits within its 200-address span.
    ''' </summary>
    Public Const Addr_JianKong As UInteger = &H1F4 '500开始
    Public Const Addr_Monitor As UInteger = &H3E8   '1000开始
    Public Const Addr_ACVolt As UInteger = &H7D0    '2000开始
    Public Const Addr_ATS As UInteger = &H898    '2200开始
    Public Const Addr_Gens As UInteger = &H960    '2400开始
    Public Const Addr_Timer As UInteger = &HA28    '2600开始
    Public Const Addr_Load As UInteger = &HAF0    '2800开始
    Public Const Addr_Input As UInteger = &HBB8    '3000开始
    Public Const Addr_Output As UInteger = &HC80    '3200开始
    Public Const Addr_Module As UInteger = &HD48    '3400开始
    Public Const Addr_Fun_05 As UInteger = &H3A98    '15000开始
    Public Const Addr_CompanyJZ As UInteger = &H2328    '9000开始
    Public Const Addr_ModuleInfo As UInteger = &H26AC '9900开始

    ''' <summary>
    ''' One member per 16-bit status word, so 总数 is 13, which matches BitData(12) in Define.
    ''' </summary>
    Enum JianKong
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
        JianKong11
        JianKong12
        总数
    End Enum

    ''' <summary>
    ''' Each JianKong0 to JianKong12 enum lists bit positions 0 to 15 of one word, and each 总数 is
    ''' 16. Here S1主用 is bit 10 only because 保留5 holds bit 9.
    ''' </summary>
    Enum JianKong0
        公共报警
        公共警告报警
        公共故障报警
        保留1
        保留2
        保留3
        音响报警
        保留4
        自动模式
        保留5
        S1主用
        S2主用
        保留6
        保留7
        保留8
        发电机组开机输出
        总数
    End Enum
    ''' <summary>
    ''' JianKong1 and JianKong2 use the same layout for the two sources, so a matching fault has the
    ''' same bit in both words, for example S1缺相 and S2缺相 are both 13.
    ''' </summary>
    Enum JianKong1
        S1电压正常
        S1电压异常
        S1电压瞬时异常
        保留1
        保留2
        保留3
        保留4
        S1发电机组开机输出
        S1电压无
        S1电压过高
        S1电压过低
        S1频率过高
        S1频率过低
        S1缺相
        S1逆相序
        保留5
        总数
    End Enum
    Enum JianKong2
        S2电压正常
        S2电压异常
        S2电压瞬时异常
        保留1
        保留2
        保留3
        保留4
        S2发电机组开机输出
        S2电压无
        S2电压过高
        S2电压过低
        S2频率过高
        S2频率过低
        S2缺相
        S2逆相序
        保留5
        总数
    End Enum
    ''' <summary>
    ''' ATS闭锁 sits at bit 7, and the S1 and S2 close and open failures sit at bits 1, 2, 4 and 5
    ''' around 保留1 and 保留2.
    ''' </summary>
    Enum JianKong3
        开关转换失败
        S1合闸失败
        S1分闸失败
        保留1
        S2合闸失败
        S2分闸失败
        保留2
        ATS闭锁
        S1负载过流跳闸
        S2负载过流跳闸
        强制分断故障报警
        S1发电机组故障
        S2发电机组故障
        开关脱扣报警
        同步失败故障
        两路同时合闸故障
        总数
    End Enum
    Enum JianKong4
        S1负载过流警告
        S2负载过流警告
        强制分断警告
        电池欠压警告
        电池过压警告
        同步失败警告
        保留4
        同侧电源并联警告
        S1_PT断线
        S2_PT断线
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        总数
    End Enum
    Enum JianKong5
        可编程输入口1状态
        可编程输入口2状态
        可编程输入口3状态
        可编程输入口4状态
        可编程输入口5状态
        可编程输入口6状态
        可编程输入口7状态
        可编程输入口8状态
        可编程输入口9状态
        可编程输入口10状态
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        总数
    End Enum
    Enum JianKong6
        可编程输出口1状态
        可编程输出口2状态
        可编程输出口3状态
        可编程输出口4状态
        可编程输出口5状态
        可编程输出口6状态
        可编程输出口7状态
        可编程输出口8状态
        可编程输出口9状态
        可编程输出口10状态
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        总数
    End Enum
    Enum JianKong7
        S1合闸控制输出
        S1分闸控制输出
        S2合闸控制输出
        S2分闸控制输出
        S1开关合闸状态
        S2开关合闸状态
        保留1
        保留2
        手动试机S1
        手动试机S2
        保留3
        保留4
        远端开机带载
        远端开机不带载
        市电异常开机
        定时开机
        总数
    End Enum
    Enum JianKong8
        循环模式开机
        均衡运行模式开机
        主用模式开机
        保留1
        定时不开机
        保留2
        保留3
        保留4
        保留5
        保留6
        S1开机禁止
        S2开机禁止
        S1合闸禁止
        S2合闸禁止
        等待S1准备合闸PF输入
        等待S2准备合闸PF输入
        总数
    End Enum
    Enum JianKong9
        NEL1卸载控制
        NEL2卸载控制
        NEL3卸载控制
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
        总数
    End Enum
    Enum JianKong10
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
        保留16
        总数
    End Enum
    Enum JianKong11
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
        保留16
        总数
    End Enum

    Enum JianKong12
        旁路开关QS1合闸输出			 '无此功能
        旁路开关QS1分闸输出		     '无此功能
        旁路开关QS2合闸输出			'无此功能
        旁路开关QS2分闸输出		     '无此功能
        旁路开关QS1合闸状态             '0x04无此功能
        旁路开关QS2合闸状态		     '0x08无此功能
        旁路开关解锁状态                '0x10无此功能
        ATSE在工作位置                 '0x20无此功能
        ATSE在试验位置                 '0x40无此功能
        ATSE在隔离位置                 '0x80无此功能
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum


    ''' <summary>
    ''' Gives offsets of the real-time words; 总数 is 155. Reserved runs keep later fields in place,
    ''' for example 保留1 to 保留10 fill 10 to 19, so UAB2 is 20. A quantity wider than 16 bits takes
    ''' two consecutive entries with 低位 first, for example 总有功功率低位 is 54 and 总有功功率高位 is 55.
    ''' </summary>
    Enum Monitor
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
        UAB2
        UBC2
        UCA2
        UA2
        UB2
        UC2
        UA2相位
        UB2相位
        UC2相位
        频率2
        电压差
        频率差
        相位差
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        保留17
        A相电流
        B相电流
        C相电流
        N线电流
        A相电流相位
        B相电流相位
        C相电流相位
        N线电流相位
        A相有功功率低位
        A相有功功率高位
        B相有功功率低位
        B相有功功率高位
        C相有功功率低位
        C相有功功率高位
        总有功功率低位
        总有功功率高位
        A相无功功率低位
        A相无功功率高位
        B相无功功率低位
        B相无功功率高位
        C相无功功率低位
        C相无功功率高位
        总无功功率低位
        总无功功率高位
        A相视在功率低位
        A相视在功率高位
        B相视在功率低位
        B相视在功率高位
        C相视在功率低位
        C相视在功率高位
        总视在功率低位
        总视在功率高位
        A相功率因数
        B相功率因数
        C相功率因数
        平均功率因数
        保留18
        保留19
        保留20
        保留21
        电池电压
        保留22
        保留23
        同步失败延时
        开关切换预警延时
        保留24
        保留25
        保留26
        S1电压状态
        S1电压状态延时
        S2电压状态
        S2电压状态延时
        发电机组状态
        发电机组状态延时
        ATS状态
        ATS状态延时
        保留27
        保留28
        保留29
        保留30
        控制器时间年
        控制器时间月
        控制器时间日
        控制器时间星期
        控制器时间时
        控制器时间分
        控制器时间秒
        保留31
        保留32
        保留33
        保留34
        已连续供电时间小时
        已连续供电时间分钟
        已连续供电时间秒钟
        上次连续供电时间小时
        上次连续供电时间分钟
        上次连续供电时间秒钟
        S1累计供电时间小时低位
        S1累计供电时间小时高位
        S1累计供电时间分钟
        S1累计供电时间秒钟
        S2累计供电时间小时低位
        S2累计供电时间小时高位
        S2累计供电时间分钟
        S2累计供电时间秒钟
        S1累计有功功率kwh低位
        S1累计有功功率kwh高位
        S1累计无功功率kVarh低位
        S1累计无功功率kVarh高位
        S1累计合闸次数低位
        S1累计合闸次数高位
        S2累计有功功率kwh低位
        S2累计有功功率kwh高位
        S2累计无功功率kVarh低位
        S2累计无功功率kVarh高位
        S2累计合闸次数低位
        S2累计合闸次数高位
        保留35
        保留36
        保留37
        保留38
        保留39
        保留40
        保留41
        保留42
        保留43
        保留44
        保留45
        保留46
        保留47
        保留48
        ''' <summary>
        ''' The fourteen entries 保留35 to 保留48 fill 137 to 150, which puts these four bypass counters
        ''' at 151 to 154.
        ''' </summary>
        S1旁路开关累计合闸次数_低位
        S1旁路开关累计合闸次数_高位
        S2旁路开关累计合闸次数_低位
        S2旁路开关累计合闸次数_高位

        总数
    End Enum

    ''' <summary>
    ''' 保留1 takes offset 0, so UAB1系数 is 1; 总数 is 31.
    ''' </summary>
    Enum CompanyJZ
        保留1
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
        IA系数
        IB系数
        IC系数
        IN系数
        电池电压系数
        保留2
        ''' <summary>
        ''' These twelve coefficients take offsets 19 to 30. There is one per phase for each source,
        ''' in separate 3P4L and 3P3L sets.
        ''' </summary>
        UA1相功率因数系数3P4L
        UB1相功率因数系数3P4L
        UC1相功率因数系数3P4L
        UA1相功率因数系数3P3L
        UB1相功率因数系数3P3L
        UC1相功率因数系数3P3L
        UA2相功率因数系数3P4L
        UB2相功率因数系数3P4L
        UC2相功率因数系数3P4L
        UA2相功率因数系数3P3L
        UB2相功率因数系数3P3L
        UC2相功率因数系数3P3L
        总数
    End Enum

    ''' <summary>
    ''' 总数 here is 33, which equals PY_ATS. Each PY_ offset is built by adding a block's 总数 to the
    ''' offset before it.
    ''' </summary>
    Enum Config_ACVolt
        S1电压正常延时时间
        S1电压异常延时时间
        S2电压正常延时时间
        S2电压异常延时时间
        保留1
        保留2
        主用设置
        系统类型设置
        交流供电模式
        电压互感器使能
        电压互感器初级电压
        电压互感器次级电压
        额定电压
        电压过高使能
        电压过高阈值
        电压过高返回阈值
        保留3
        电压过低使能
        电压过低阈值
        电压过低返回阈值
        保留4
        额定频率
        过频使能
        过频阈值
        过频返回阈值
        保留5
        欠频使能
        欠频阈值
        欠频返回阈值
        保留6
        缺相监测使能
        逆相序监测使能
        保留7
        总数
    End Enum
    ''' <summary>
    ''' 总数 is 29, so 33 + 29 = 62 = PY_Gens.
    ''' </summary>
    Enum Config_ATS
        合分闸时间固定使能
        合闸时间
        分闸时间
        开关转换间隔
        保留0
        再扣合闸延时
        再扣分闸延时
        开关类型设置
        强制分断动作
        合闸持续输出使能
        保留2
        同步切换使能
        同步电压差使能
        同步电压差
        同步频率差
        同步相位差
        同步失败报警动作
        同步失败后强制转换
        同步失败延时
        同步合分闸检测时间
        负载开关转换间隔
        负载开关合闸时间
        保留6
        保留7
        开关供电类型
        开关交流供电电压下限
        开关交流供电电压上限
        旁路功能类型
        旁路开关类型
        总数
    End Enum

    ''' <summary>
    ''' 总数 is 21, so 62 + 21 = 83 = PY_Timer.
    ''' </summary>
    Enum Config_Gens
        发电机组开机延时时间
        发电机组停止延时时间
        S1发电S2发电开机方式
        S1循环运行时间
        S2循环运行时间
        发电机组供电延时
        保留1
        保留2
        电池电压使能
        电池欠压警告使能
        电池欠压警告
        电池欠压返回
        电池欠压延时
        电池过压警告使能
        电池过压警告
        电池过压返回
        电池过压延时
        保留3
        保留4
        保留5
        保留6
        总数
    End Enum

    ''' <summary>
    ''' The eight start-up settings and the eight 保留 entries fill 0 to 15, so the 不开机 group starts
    ''' at 16. 总数 is 23, so 83 + 23 = 106 = PY_Load.
    ''' </summary>
    Enum Config_Timer
        定时开机使能设置
        定时开机帯载设置
        定时开机循环选择
        定时开机每月设置
        定时开机每周设置
        定时开机时间小时
        定时开机时间分钟
        定时开机运行时间
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        不开机使能设置
        不开机循环选择
        不开机每月设置
        不开机每周设置
        不开机时间小时
        不开机时间分钟
        不开机持续时间
        总数
    End Enum

    ''' <summary>
    ''' 总数 is 28, so 106 + 28 = 134 = PY_Input.
    ''' </summary>
    Enum Config_Load
        电流监测使能
        电流互感器变比
        S1满载电流
        S2满载电流
        S1最大有功功率
        S2最大有功功率
        过流保护使能
        过载电流
        过流保护动作
        过流延时类型选择
        定时延时设置
        反时限延时设置
        电梯控制使能
        电梯延时
        保留4
        保留5
        保留7
        非重要负载NEL跳闸使能
        NEL过功率跳闸1设置值
        NEL过功率跳闸1延时
        NEL过功率跳闸2设置值
        NEL过功率跳闸2延时
        NEL过功率返回使能
        NEL过功率返回设置值
        NEL过功率返回延时
        非重要负载NEL个数
        市电带载时NEL使能
        保留6
        总数
    End Enum

    ''' <summary>
    ''' Each input takes two entries, its 设置 at an even offset and its 有效类型 at the next odd one; 总数
    ''' is 24, so 134 + 24 = 158 = PY_Output.
    ''' </summary>
    Enum Config_Input
        可编程输入口1设置
        输入口1有效类型
        可编程输入口2设置
        输入口2有效类型
        可编程输入口3设置
        输入口3有效类型
        可编程输入口4设置
        输入口4有效类型
        可编程输入口5设置
        输入口5有效类型
        可编程输入口6设置
        输入口6有效类型
        可编程输入口7设置
        输入口7有效类型
        可编程输入口8设置
        输入口8有效类型
        可编程输入口9设置
        输入口9有效类型
        可编程输入口10设置
        输入口10有效类型
        保留1
        保留2
        保留3
        保留4
        总数
    End Enum

    ''' <summary>
    ''' Unlike Config_Input, each port lists 有效类型 before 设置. The six 自定义组合 groups of six entries
    ''' each start at 24, and 总数 is 60, so 158 + 60 = 218 = PY_Module.
    ''' </summary>
    Enum Config_Output
        输出口1有效类型
        输出口1设置
        输出口2有效类型
        输出口2设置
        输出口3有效类型
        输出口3设置
        输出口4有效类型
        输出口4设置
        输出口5有效类型
        输出口5设置
        输出口6有效类型
        输出口6设置
        输出口7有效类型
        输出口7设置
        输出口8有效类型
        输出口8设置
        输出口9有效类型
        输出口9设置
        输出口10有效类型
        输出口10设置
        保留1
        保留2
        保留3
        保留4
        自定义组合1或输出1有效类型
        自定义组合1或输出1内容
        自定义组合1或输出2有效类型
        自定义组合1或输出2内容
        自定义组合1与输出有效类型
        自定义组合1与输出内容
        自定义组合2或输出1有效类型
        自定义组合2或输出1内容
        自定义组合2或输出2有效类型
        自定义组合2或输出2内容
        自定义组合2与输出有效类型
        自定义组合2与输出内容
        自定义组合3或输出1有效类型
        自定义组合3或输出1内容
        自定义组合3或输出2有效类型
        自定义组合3或输出2内容
        自定义组合3与输出有效类型
        自定义组合3与输出内容
        自定义组合4或输出1有效类型
        自定义组合4或输出1内容
        自定义组合4或输出2有效类型
        自定义组合4或输出2内容
        自定义组合4与输出有效类型
        自定义组合4与输出内容
        自定义组合5或输出1有效类型
        自定义组合5或输出1内容
        自定义组合5或输出2有效类型
        自定义组合5或输出2内容
        自定义组合5与输出有效类型
        自定义组合5与输出内容
        自定义组合6或输出1有效类型
        自定义组合6或输出1内容
        自定义组合6或输出2有效类型
        自定义组合6或输出2内容
        自定义组合6与输出有效类型
        自定义组合6与输出内容
        总数
    End Enum

    ''' <summary>
    ''' 总数 is 30, so 218 + 30 = 248 = PY_Total, the length of the combined block. The twenty 关于描述
    ''' entries fill 10 to 29.
    ''' </summary>
    Enum Config_Module
        模块上电模式
        模块地址
        语言选择
        口令设置
        通信口1设置
        通信口1波特率
        通信口1停止位
        保留2
        保留3
        保留4
        关于描述11
        关于描述12
        关于描述13
        关于描述14
        关于描述15
        关于描述16
        关于描述17
        关于描述18
        关于描述19
        关于描述110
        关于描述21
        关于描述22
        关于描述23
        关于描述24
        关于描述25
        关于描述26
        关于描述27
        关于描述28
        关于描述29
        关于描述210
        总数
    End Enum

    ''' <summary>
    ''' Has no 总数. 保留1 and 保留2 take 10 and 11, so 遥控输出口1输出 is 12 and 遥控输出口10输出 is 21.
    ''' </summary>
    Enum Fun_05
        遥控1路合闸
        遥控分闸
        遥控2路合闸
        遥控分闸_同地址0001H
        自动_手动
        S1主用状态设置
        S2主用状态设置
        报警复位
        遥控发电机组开机
        遥控发电机组停机
        保留1
        保留2
        遥控输出口1输出
        遥控输出口2输出
        遥控输出口3输出
        遥控输出口4输出
        遥控输出口5输出
        遥控输出口6输出
        遥控输出口7输出
        遥控输出口8输出
        遥控输出口9输出
        遥控输出口10输出
    End Enum

    ''' <summary>
    ''' Has 23 members before 总数, the same count as ModuleData(22) in Define.
    ''' </summary>
    Enum ModuleInfo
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
        保留1
        保留2
        保留3
        保留4
        总数
    End Enum

    ''' <summary>
    ''' Lists the eight config blocks in the same order as the Addr_ constants and the PY_ offsets,
    ''' numbered 0 to 7, with 总数 as 8.
    ''' </summary>
    Enum BigConfig
        Config_ACVolt
        Config_ATS
        Config_Gens
        Config_Timer
        Config_Load
        Config_Input
        Config_Output
        Config_Module
        总数
    End Enum

    ''' <summary>
    ''' Commands of the monitor's buttons, each the Fun_05 coil offset it drives.
    ''' </summary>
    Enum RemoteControl
        ''' <summary>
        ''' 自动 takes Fun_05 position 4, while 手动 takes position 12, the position of 遥控输出口1输出. The
        ''' names from S2闭锁 to ATS闭锁 then follow the output-port positions 13 to 17.
        ''' </summary>
        S1合闸 = Fun_05.遥控1路合闸
        S1分闸 = Fun_05.遥控分闸
        S2合闸 = Fun_05.遥控2路合闸
        S2分闸 = Fun_05.遥控分闸_同地址0001H
        自动 = Fun_05.自动_手动
        S1投入允许 = Fun_05.S1主用状态设置
        S2投入允许 = Fun_05.S2主用状态设置
        报警复位 = Fun_05.报警复位
        本端发电机组开机 = Fun_05.遥控发电机组开机
        本端发电机组停机 = Fun_05.遥控发电机组停机
        手动 = Fun_05.遥控输出口1输出
        S2闭锁 = Fun_05.遥控输出口2输出
        S1闭锁 = Fun_05.遥控输出口3输出
        S1允许 = Fun_05.遥控输出口4输出
        S2允许 = Fun_05.遥控输出口5输出
        ATS闭锁 = Fun_05.遥控输出口6输出
    End Enum

    ''' <summary>
    ''' Indexes into IndataConfig of the AC voltage settings that Frm_ACVolt shows.
    ''' </summary>
    Enum ConfigArrayIndex
        ''' <summary>
        ''' Because PY_ACVolt is 0, each value equals its Config_ACVolt offset, for example 0 + 12 =
        ''' 12 here. Each 使能 entry comes before its thresholds, as in 13, 14 and 15 for the
        ''' over-voltage settings.
        ''' </summary>
        Gen_VoltageRating = PY_ACVolt + Config_ACVolt.额定电压
        GenVolt_PTFitted = PY_ACVolt + Config_ACVolt.电压互感器使能
        GenVolt_PTPrimary = PY_ACVolt + Config_ACVolt.电压互感器初级电压
        GenVolt_PTSecondary = PY_ACVolt + Config_ACVolt.电压互感器次级电压
        GenVolt_OverVoltSetPoint = PY_ACVolt + Config_ACVolt.电压过高使能
        GenVolt_OverVoltSetValue = PY_ACVolt + Config_ACVolt.电压过高阈值
        GenVolt_OverVoltReturnValue = PY_ACVolt + Config_ACVolt.电压过高返回阈值
        GenVolt_UnderVoltSetPoint = PY_ACVolt + Config_ACVolt.电压过低使能
        GenVolt_UnderVoltSetValue = PY_ACVolt + Config_ACVolt.电压过低阈值
        GenVolt_UnderVoltReturnValue = PY_ACVolt + Config_ACVolt.电压过低返回阈值
    End Enum

End Module
