''' <summary>
''' Text tables of the program: the messages of Common.Info and the model names. Every list comes
''' in three languages, _C, _TW and _E, of equal length and in the same order.
''' </summary>
Module Parameter

    ''' <summary>
    ''' FrmMain adds one model menu item per name in this order; Main_Work uses the model value read
    ''' from the module as an index here, so 1 gives the second name, and any value at or past
    ''' Length gives an empty MonitorModName.
    ''' </summary>
    Public ReadOnly ContrName() As String = {"HAT700", "HAT780"}
    ''' <summary>
    ''' Module fields initialise in declaration order, so this line must stay below ContrName;
    ''' FrmMain.NewPage compares ModName with it to choose the monitor page class.
    ''' </summary>
    Public ReadOnly ContrName_HAT780 As String = ContrName(1)

    ''' <summary>
    ''' Each member's ordinal is its index into info_Text_C, info_Text_TW and info_Text_E.
    ''' </summary>
    Enum info_Text
        提示
        应用程序已打开
        文件类型错误
        打开文件时出错
        写入数据失败
        模块配置写入完成
        缺少字库文件_请与厂家联系
        确定退出程序
        读取数据失败
        模块配置读取完成
    End Enum
    ''' <summary>
    ''' Ten strings for the ten enum members; a new message needs its enum member and a string at
    ''' the same position in all three tables, or the texts shift.
    ''' </summary>
    Public ReadOnly info_Text_C() As String = {
        "提示",
        "应用程序已打开！",
        "文件类型错误！",
        "打开文件时出错！",
        "写入数据失败！",
        "模块配置写入完成！",
        "缺少字库文件，请与厂家联系！",
        "确定退出程序吗？",
        "读取数据失败！",
        "模块配置读取完成！"}
    ''' <summary>
    ''' Same positions as info_Text_C; FrmMain's exit prompt and Main_Work.ShowInfo both use the 提示
    ''' entry as the message box caption.
    ''' </summary>
    Public ReadOnly info_Text_TW() As String = {
        "提示",
        "應用程序已打開！",
        "文件類型錯誤！",
        "打開文件時出錯！",
        "寫入數據失敗！",
        "模塊配置寫入完成！",
        "缺少字庫文件，請與廠家聯繫！",
        "確定退出程序嗎？",
        "讀取數據失敗！",
        "模塊配置讀取完成！"}
    ''' <summary>
    ''' Same positions again; the shorter English wording does not change any index.
    ''' </summary>
    Public ReadOnly info_Text_E() As String = {
        "Tip",
        "The application is already running!",
        "Wrong file type!",
        "Error opening the file!",
        "Writing data failed!",
        "Module configuration written!",
        "The font file is missing, please contact the manufacturer!",
        "Exit the program?",
        "Reading data failed!",
        "Module configuration read!"}

    ' Frm_Gen: S1/S2 genset start mode (IndataConfig(64))
    Public ReadOnly StartType_C() As String = {
        "循环模式", "均衡运行模式", "主用模式"}
    ''' <summary>
    ''' Three modes, matching StartType_C item for item.
    ''' </summary>
    Public ReadOnly StartType_TW() As String = {
        "循環模式", "均衡運行模式", "主用模式"}
    ''' <summary>
    ''' Three modes in the same order as StartType_C.
    ''' </summary>
    Public ReadOnly StartType_E() As String = {
        "Cycle Mode", "Balanced Run Mode", "Main Mode"}

    ' active type of a relay output
    Public ReadOnly OutputAv_C() As String = {
        "常开", "常闭"}
    Public ReadOnly OutputAv_TW() As String = {
        "常開", "常閉"}
    Public ReadOnly OutputAv_E() As String = {
        "Normally Open", "Normally Closed"}

    ' HAT700 output functions; 53 is the remote-controlled output
    Public ReadOnly Output_C() As String = {
        "未使用", "公共报警", "公共警告报警", "公共故障报警", "音响报警", "自动模式", "S1主用", "S2主用", "发电机组开机输出",
        "S1电压正常", "S1电压异常", "S1电压瞬时异常", "S1发电机组开机输出", "S1电压无", "S1电压过高", "S1电压过低", "S1频率过高",
        "S1频率过低", "S1缺相", "S1逆相序", "S2电压正常", "S2电压异常", "S2电压瞬时异常", "S2发电机组开机输出", "S2电压无",
        "S2电压过高", "S2电压过低", "S2频率过高", "S2频率过低", "S2缺相", "S2逆相序", "开关转换失败", "S1合闸失败", "S1分闸失败",
        "S2合闸失败", "S2分闸失败", "ATS闭锁", "S1负载过流跳闸", "S2负载过流跳闸", "强制分断故障报警", "S1发电机组故障",
        "S2发电机组故障", "开关脱扣报警", "同步失败故障", "两路同时合闸故障", "S1负载过流警告", "S2负载过流警告", "强制分断警告", "电池欠压警告",
        "电池过压警告", "同步失败警告", "同侧电源并联警告", "S1_PT断线", "遥控输出", "S2_PT断线", "S1合闸控制输出", "S1分闸控制输出",
        "S2合闸控制输出", "S2分闸控制输出", "S1开关合闸状态", "S2开关合闸状态", "手动试机S1", "手动试机S2", "远端开机带载",
        "远端开机不带载", "市电异常开机", "定时开机", "循环模式开机", "均衡运行模式开机", "主用模式开机", "定时不开机", "S1开机禁止",
        "S2开机禁止", "S1合闸禁止", "S2合闸禁止", "等待S1准备合闸PF输入", "等待S2准备合闸PF输入", "NEL1卸载控制", "NEL2卸载控制",
        "NEL3卸载控制"}
    ''' <summary>
    ''' Eighty entries, positions 0 to 79, in the same order as Output_C.
    ''' </summary>
    Public ReadOnly Output_TW() As String = {
        "未使用", "公共報警", "公共警告報警", "公共故障報警", "音響報警", "自動模式", "S1主用", "S2主用", "發電機組開機輸出",
        "S1電壓正常", "S1電壓異常", "S1電壓瞬時異常", "S1發電機組開機輸出", "S1電壓無", "S1電壓過高", "S1電壓過低", "S1頻率過高",
        "S1頻率過低", "S1缺相", "S1逆相序", "S2電壓正常", "S2電壓異常", "S2電壓瞬時異常", "S2發電機組開機輸出", "S2電壓無",
        "S2電壓過高", "S2電壓過低", "S2頻率過高", "S2頻率過低", "S2缺相", "S2逆相序", "開關轉換失敗", "S1合閘失敗", "S1分閘失敗",
        "S2合閘失敗", "S2分閘失敗", "ATS閉鎖", "S1負載過流跳閘", "S2負載過流跳閘", "強制分斷故障報警", "S1發電機組故障",
        "S2發電機組故障", "開關脫扣報警", "同步失敗故障", "兩路同時合閘故障", "S1負載過流警告", "S2負載過流警告", "強制分斷警告", "電池欠壓警告",
        "電池過壓警告", "同步失敗警告", "同側電源並聯警告", "S1_PT斷線", "遥控輸出", "S2_PT斷線", "S1合閘控制輸出", "S1分閘控制輸出",
        "S2合閘控制輸出", "S2分閘控制輸出", "S1開關合閘狀態", "S2開關合閘狀態", "手動試機S1", "手動試機S2", "遠端開機帶載",
        "遠端開機不帶載", "市電異常開機", "定時開機", "循環模式開機", "均衡運行模式開機", "主用模式開機", "定時不開機", "S1開機禁止",
        "S2開機禁止", "S1合閘禁止", "S2合閘禁止", "等待S1準備合閘PF輸入", "等待S2準備合閘PF輸入", "NEL1卸載控制", "NEL2卸載控制",
        "NEL3卸載控制"}
    ''' <summary>
    ''' Also eighty entries; the remote output stays at position 53 here as in the other two lists.
    ''' </summary>
    Public ReadOnly Output_E() As String = {
        "Not Used", "Common Alarm", "Common Warning", "Common Fault", "Audible Alarm",
        "Auto Mode", "S1 Main", "S2 Main", "Genset Start", "S1 Voltage Normal",
        "S1 Voltage Abnormal", "S1 Voltage Transient Abnormal", "S1 Genset Start",
        "S1 No Voltage", "S1 Over Voltage", "S1 Under Voltage", "S1 Over Frequency",
        "S1 Under Frequency", "S1 Phase Loss", "S1 Reverse Phase Sequence",
        "S2 Voltage Normal", "S2 Voltage Abnormal", "S2 Voltage Transient Abnormal",
        "S2 Genset Start", "S2 No Voltage", "S2 Over Voltage", "S2 Under Voltage",
        "S2 Over Frequency", "S2 Under Frequency", "S2 Phase Loss",
        "S2 Reverse Phase Sequence", "Transfer Failure", "S1 Close Failure", "S1 Open Failure",
        "S2 Close Failure", "S2 Open Failure", "ATS Locked", "S1 Overcurrent Trip",
        "S2 Overcurrent Trip", "Forced Open Fault", "S1 Genset Fault", "S2 Genset Fault",
        "Breaker Trip Alarm", "Sync Failure Fault", "Both Closed Fault",
        "S1 Overcurrent Warning", "S2 Overcurrent Warning", "Forced Open Warning",
        "Battery Undervoltage Warning", "Battery Overvoltage Warning", "Sync Failure Warning",
        "Same Side Parallel Warning", "S1 PT Broken", "Remote Output", "S2 PT Broken",
        "S1 Close Output", "S1 Open Output", "S2 Close Output", "S2 Open Output", "S1 Closed",
        "S2 Closed", "Manual Test S1", "Manual Test S2", "Remote Start On Load",
        "Remote Start Off Load", "Mains Failure Start", "Scheduled Start", "Cycle Mode Start",
        "Balanced Run Start", "Main Mode Start", "Scheduled Not Run", "S1 Start Inhibited",
        "S2 Start Inhibited", "S1 Close Inhibited", "S2 Close Inhibited",
        "Waiting S1 Ready Input", "Waiting S2 Ready Input", "NEL1 Trip", "NEL2 Trip",
        "NEL3 Trip"}

    ' HAT780 output functions
    Public ReadOnly Output_780_C() As String = Output_C.Concat(New String() {
        "旁路开关QS1合闸输出", "旁路开关QS1分闸输出", "旁路开关QS2合闸输出", "旁路开关QS2分闸输出", "旁路开关QS1合闸状态",
        "旁路开关QS2合闸状态", "旁路开关解锁状态", "ATSE在工作位置", "ATSE在试验位置", "ATSE在隔离位置", "S1闭锁", "S2闭锁",
        "S1允许", "S2允许"}).ToArray()
    ''' <summary>
    ''' Concat keeps every entry of Output_TW at its own position and appends fourteen more, so the
    ''' first extra takes position 80 and the last 93; Output_TW must be declared above this line,
    ''' or module initialisation hands Concat an unset array.
    ''' </summary>
    Public ReadOnly Output_780_TW() As String = Output_TW.Concat(New String() {
        "旁路開關QS1合閘輸出", "旁路開關QS1分閘輸出", "旁路開關QS2合閘輸出", "旁路開關QS2分閘輸出", "旁路開關QS1合閘狀態",
        "旁路開關QS2合閘狀態", "旁路開關解鎖狀態", "ATSE在工作位置", "ATSE在試驗位置", "ATSE在隔離位置", "S1閉鎖", "S2閉鎖",
        "S1允許", "S2允許"}).ToArray()
    ''' <summary>
    ''' Built like the two lists above, so positions 0 to 79 match Output_E and 80 to 93 hold the
    ''' extra outputs.
    ''' </summary>
    Public ReadOnly Output_780_E() As String = Output_E.Concat(New String() {
        "Bypass QS1 Close Output", "Bypass QS1 Open Output", "Bypass QS2 Close Output",
        "Bypass QS2 Open Output", "Bypass QS1 Closed", "Bypass QS2 Closed", "Bypass Unlocked",
        "ATSE In Work Position", "ATSE In Test Position", "ATSE In Isolated Position",
        "S1 Locked", "S2 Locked", "S1 Enabled", "S2 Enabled"}).ToArray()

    ' timer cycle: day of month, day of week, every day
    Public ReadOnly Cycle_C() As String = {
        "每月", "每周", "每天"}
    ''' <summary>
    ''' Separate arrays that happen to hold the same texts as Cycle_C, so changing one does not
    ''' change the other.
    ''' </summary>
    Public ReadOnly Cycle_TW() As String = {
        "每月", "每周", "每天"}
    ''' <summary>
    ''' Same three cycles in the same order.
    ''' </summary>
    Public ReadOnly Cycle_E() As String = {
        "Monthly", "Weekly", "Daily"}

    ' scheduled start without or with load
    Public ReadOnly DaiZai_C() As String = {
        "不带载", "带载"}
    ''' <summary>
    ''' Position 0 is the start without load, position 1 with load.
    ''' </summary>
    Public ReadOnly DaiZai_TW() As String = {
        "不帶載", "帶載"}
    ''' <summary>
    ''' Same two entries in the same order.
    ''' </summary>
    Public ReadOnly DaiZai_E() As String = {
        "Off Load", "On Load"}

    ' days of the month
    Public ReadOnly Str_Day_C() As String = {
        "1日", "2日", "3日", "4日", "5日", "6日", "7日", "8日", "9日", "10日", "11日", "12日", "13日",
        "14日", "15日", "16日", "17日", "18日", "19日", "20日", "21日", "22日", "23日", "24日", "25日",
        "26日", "27日", "28日", "29日", "30日", "31日"}
    ''' <summary>
    ''' Thirty-one entries: position i is day i + 1, so position 30 is day 31.
    ''' </summary>
    Public ReadOnly Str_Day_TW() As String = {
        "1日", "2日", "3日", "4日", "5日", "6日", "7日", "8日", "9日", "10日", "11日", "12日", "13日",
        "14日", "15日", "16日", "17日", "18日", "19日", "20日", "21日", "22日", "23日", "24日", "25日",
        "26日", "27日", "28日", "29日", "30日", "31日"}
    ''' <summary>
    ''' Plain numbers for English, still thirty-one entries in the same order.
    ''' </summary>
    Public ReadOnly Str_Day_E() As String = {
        "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16",
        "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30",
        "31"}

    ' days of the week; bit i of the stored mask is item i
    Public ReadOnly Str_Week_C() As String = {
        "星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    ''' <summary>
    ''' Sunday sits at position 0, so under the mask rule Monday and Friday give bits 1 and 5, a
    ''' mask of 2 + 32 = 34.
    ''' </summary>
    Public ReadOnly Str_Week_TW() As String = {
        "星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    ''' <summary>
    ''' Same seven days from Sunday, so the same mask checks the same days in every language.
    ''' </summary>
    Public ReadOnly Str_Week_E() As String = {
        "Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}

    ' S1 state (RealTimeData(88))
    Public ReadOnly Status_S1_C() As String = {
        "电压正常", "电压异常", "电压瞬时异常", "电压无"}
    ''' <summary>
    ''' Four states, same order as Status_S1_C.
    ''' </summary>
    Public ReadOnly Status_S1_TW() As String = {
        "電壓正常", "電壓異常", "電壓瞬時異常", "電壓無"}
    ''' <summary>
    ''' Four states in the same order.
    ''' </summary>
    Public ReadOnly Status_S1_E() As String = {
        "Voltage Normal", "Voltage Abnormal", "Voltage Transient Abnormal", "No Voltage"}

    ' S2 state (RealTimeData(90))
    Public ReadOnly Status_S2_C() As String = Status_S1_C
    ''' <summary>
    ''' Arrays are reference types, so S2 shares the S1 array itself; changing an element of either
    ''' changes both.
    ''' </summary>
    Public ReadOnly Status_S2_TW() As String = Status_S1_TW
    ''' <summary>
    ''' Same shared array as Status_S1_E.
    ''' </summary>
    Public ReadOnly Status_S2_E() As String = Status_S1_E

    ' genset state (RealTimeData(92))
    Public ReadOnly Status_Gen_C() As String = {
        "发电机组停机", "远端开机带载", "远端开机不带载", "市电异常开机", "定时开机", "循环模式开机", "均衡运行模式开机", "主用模式开机",
        "定时不开机", "手动试机"}
    ''' <summary>
    ''' Ten genset states, in the same order as Status_Gen_C.
    ''' </summary>
    Public ReadOnly Status_Gen_TW() As String = {
        "發電機組停機", "遠端開機帶載", "遠端開機不帶載", "市電異常開機", "定時開機", "循環模式開機", "均衡運行模式開機", "主用模式開機",
        "定時不開機", "手動試機"}
    ''' <summary>
    ''' Ten states in the same order.
    ''' </summary>
    Public ReadOnly Status_Gen_E() As String = {
        "Genset Stopped", "Remote Start On Load", "Remote Start Off Load",
        "Mains Failure Start", "Scheduled Start", "Cycle Mode Start", "Balanced Run Start",
        "Main Mode Start", "Scheduled Not Run", "Manual Test"}

    ' switch state (RealTimeData(94))
    Public ReadOnly Status_ATS_C() As String = {
        "S1合闸", "S2合闸", "S1分闸", "S2分闸", "开关转换失败", "ATS闭锁"}
    ''' <summary>
    ''' Six switch states, in the same order as Status_ATS_C.
    ''' </summary>
    Public ReadOnly Status_ATS_TW() As String = {
        "S1合閘", "S2合閘", "S1分閘", "S2分閘", "開關轉換失敗", "ATS閉鎖"}
    ''' <summary>
    ''' Same six states in the same order.
    ''' </summary>
    Public ReadOnly Status_ATS_E() As String = {
        "S1 Closed", "S2 Closed", "S1 Open", "S2 Open", "Transfer Failure", "ATS Locked"}

    ' HAT780 switch state (RealTimeData(94))
    Public ReadOnly Status_ATS_780_C() As String = Status_ATS_C.Concat(New String() {
        "旁路开关QS1合闸状态", "旁路开关QS2合闸状态"}).ToArray()
    ''' <summary>
    ''' The six states of Status_ATS_TW keep positions 0 to 5, and the two bypass states take
    ''' positions 6 and 7.
    ''' </summary>
    Public ReadOnly Status_ATS_780_TW() As String = Status_ATS_TW.Concat(New String() {
        "旁路開關QS1合閘狀態", "旁路開關QS2合閘狀態"}).ToArray()
    ''' <summary>
    ''' Built the same way: eight entries, the bypass states at positions 6 and 7.
    ''' </summary>
    Public ReadOnly Status_ATS_780_E() As String = Status_ATS_E.Concat(New String() {
        "Bypass QS1 Closed", "Bypass QS2 Closed"}).ToArray()

    ' input functions
    Public ReadOnly Input_700_33_C() As String = {
        "未使用", "远端开机带载", "远端开机不带载", "手动试机S1", "手动试机S2", "报警复位", "自动", "手动", "S1开关合闸状态",
        "S2开关合闸状态", "S1主用", "S2主用", "S1开机禁止", "S2开机禁止", "S1合闸禁止", "S2合闸禁止", "ATS闭锁", "强制分断",
        "开关脱扣", "S1发电机组故障", "S2发电机组故障", "开关量1严重故障输入", "开关量2严重故障输入", "开关量3严重故障输入", "开关量1告警输入",
        "开关量2告警输入", "开关量3告警输入", "等待S1准备合闸PF输入", "等待S2准备合闸PF输入", "定时不开机", "NEL1卸载控制", "S1闭锁",
        "S2闭锁"}
    ''' <summary>
    ''' Thirty-three entries, positions 0 to 32, in the same order as Input_700_33_C.
    ''' </summary>
    Public ReadOnly Input_700_33_TW() As String = {
        "未使用", "遠端開機帶載", "遠端開機不帶載", "手動試機S1", "手動試機S2", "報警復位", "自動", "手動", "S1開關合閘狀態",
        "S2開關合閘狀態", "S1主用", "S2主用", "S1開機禁止", "S2開機禁止", "S1合閘禁止", "S2合閘禁止", "ATS閉鎖", "強制分斷",
        "開關脫扣", "S1發電機組故障", "S2發電機組故障", "開關量1嚴重故障輸入", "開關量2嚴重故障輸入", "開關量3嚴重故障輸入", "開關量1告警輸入",
        "開關量2告警輸入", "開關量3告警輸入", "等待S1準備合閘PF輸入", "等待S2準備合閘PF輸入", "定時不開機", "NEL1卸載控制", "S1閉鎖",
        "S2閉鎖"}
    ''' <summary>
    ''' Also thirty-three entries; the last two lock inputs sit at positions 31 and 32.
    ''' </summary>
    Public ReadOnly Input_700_33_E() As String = {
        "Not Used", "Remote Start On Load", "Remote Start Off Load", "Manual Test S1",
        "Manual Test S2", "Alarm Reset", "Auto", "Manual", "S1 Closed", "S2 Closed", "S1 Main",
        "S2 Main", "S1 Start Inhibited", "S2 Start Inhibited", "S1 Close Inhibited",
        "S2 Close Inhibited", "ATS Locked", "Forced Open", "Breaker Trip", "S1 Genset Fault",
        "S2 Genset Fault", "Digital 1 Fault Input", "Digital 2 Fault Input",
        "Digital 3 Fault Input", "Digital 1 Warning Input", "Digital 2 Warning Input",
        "Digital 3 Warning Input", "Waiting S1 Ready Input", "Waiting S2 Ready Input",
        "Scheduled Not Run", "NEL1 Trip", "S1 Locked", "S2 Locked"}

    ' HAT780 input functions: the same list as the HAT700
    Public ReadOnly Input_780_C() As String = Input_700_33_C
    ''' <summary>
    ''' Shares the array object with Input_700_33_TW, so changing one list changes both models.
    ''' </summary>
    Public ReadOnly Input_780_TW() As String = Input_700_33_TW
    ''' <summary>
    ''' Same shared array as Input_700_33_E.
    ''' </summary>
    Public ReadOnly Input_780_E() As String = Input_700_33_E

End Module
