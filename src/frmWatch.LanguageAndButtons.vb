' Localizes a monitoring form and turns its button clicks into remote-control requests stored in
' shared Define fields. On load it starts Timer1, sets ComCmd.RMonitorConfig, fills the captions
' through Linguister and then writes the product name and two version and date pairs taken from
' Define.ModuleData. Captions are either literal strings per language or come from GetStr, which
' maps a UseStr value to the same position in one of three string tables chosen by
' Define.LanguageSoft. Each click handler stores a RemoteControlFlag and a RemoteControl command
' and then sets Define.WorkNum to 8, leaving any action on the request to code that reads those
' fields. RemoteOutput shows or hides a pair of buttons from one ModConfig entry.
Partial Public Class frmWatch
    Inherits System.Windows.Forms.Form

#Region "Language ================================================================================"
    ''' <summary>
    ''' Members take the default values 0, 1, 2 and so on in declaration order, and GetStr uses that
    ''' value as the index into UseStr_C, UseStr_TW and UseStr_E. So 主用 reads element 0, 手动 element
    ''' 60 and ATS闭锁 element 75 of the chosen table, and each table needs at least 76 entries.
    ''' Inserting, removing or reordering a member shifts every later text unless all three tables
    ''' change in step.
    ''' </summary>
    Private Enum UseStr As Integer
        主用
        备用
        警告报警
        一路电压正常
        一路合闸指示
        二路电压正常
        二路合闸指示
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
        可编程输出口1
        开关脱扣
        故障报警
        S1负载过流警告
        S2负载过流警告
        强制分断警告报警
        电池欠压警告
        电池过压警告
        同步失败警告
        S1合闸失败
        S1分闸失败
        S2合闸失败
        S2分闸失败
        S1负载过流跳闸
        S2负载过流跳闸
        强制分断故障
        S1发电机组故障
        S2发电机组故障
        开关脱扣报警
        同步失败故障
        可编程输入口4
        S1开关合闸状态
        S2开关合闸状态
        可编程输出口2
        可编程输出口3
        可编程输出口4
        可编程输出口5
        可编程输出口6
        S1合闸控制输出
        S2合闸控制输出
        手动
        自动
        S1合闸
        S1分闸
        S1主用
        报警复位
        发电机组开机
        发电机组停机
        S2合闸
        S2分闸
        S2主用
        同侧电源并联警告
        S1_PT断线
        S2_PT断线
        两路同时合闸故障
        ATS闭锁
    End Enum
    ''' <summary>
    ''' RMonitorConfig is set and captions are filled before the version labels are written.
    ''' ModuleData must already hold at least 15 elements when the form loads, because indices 5, 7
    ''' to 10 and 12 to 14 are read directly.
    ''' </summary>
    Private Sub frmWatch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        Define.ComCmd.RMonitorConfig = True

        Linguister()

        Label75.Text = Define.ModName
        ' The version is stored in tenths: a value of 23 shows as "V2.3", and 5 shows as "V0.5"
        ' because the "0.0" format keeps the leading zero.
        Label66.Text = "V" & Format(Define.ModuleData(5) / 10, "0.0")
        ' Three numbers are padded to two digits and joined with dashes: 7, 3 and 15 give
        ' "07-03-15". A value of 100 or more is not cut down and prints all its digits.
        Label59.Text = Format(Define.ModuleData(7), "00") & "-" & Format(Define.ModuleData(8), "00") & "-" & Format(Define.ModuleData(9), "00")
        ' This uses the same tenths scaling as the software version, read from ModuleData(10).
        Label58.Text = "V" & Format(Define.ModuleData(10) / 10, "0.0")
        ' This uses the same two-digit, dash-joined layout as the software date, read from
        ' elements 12 to 14.
        Label54.Text = Format(Define.ModuleData(12), "00") & "-" & Format(Define.ModuleData(13), "00") & "-" & Format(Define.ModuleData(14), "00")
    End Sub
    ''' <summary>
    ''' Button captions are taken from GetStr before the branch, so they follow the language through
    ''' the UseStr tables in all three cases. The rest is one block per language: Simplified
    ''' Chinese, then Traditional Chinese, then English for any other LanguageSoft value. Calling
    ''' this again after LanguageSoft changes rewrites the captions.
    ''' </summary>
    Private Sub Linguister()
        Button11.Text = GetStr(UseStr.手动)
        Button12.Text = GetStr(UseStr.自动)
        Button15.Text = GetStr(UseStr.S1合闸)
        Button13.Text = GetStr(UseStr.S1分闸)
        Button14.Text = GetStr(UseStr.S1主用)
        Button21.Text = GetStr(UseStr.报警复位)
        Button19.Text = GetStr(UseStr.发电机组开机)
        Button20.Text = GetStr(UseStr.发电机组停机)
        Button17.Text = GetStr(UseStr.S2合闸)
        Button16.Text = GetStr(UseStr.S2分闸)
        Button18.Text = GetStr(UseStr.S2主用)

        If Define.LanguageSoft = Define.Language.简体中文 Then
            Label18.Text = "负载"
            Label51.Text = "备用"
            Label52.Text = "主用"
            GroupBox2.Text = "第一路"

            Label1.Text = "电压过高"
            Label2.Text = "电压欠压"
            Label3.Text = "缺相"
            Label4.Text = "逆相"
            Label5.Text = "过频"
            Label6.Text = "欠频"
            Label7.Text = "合闸失败"
            Label8.Text = "分闸失败"
            GroupBox1.Text = "第二路"

            Label56.Text = "电压过高"
            Label55.Text = "电压欠压"
            Label16.Text = "缺相"
            Label15.Text = "逆相"
            Label14.Text = "过频"
            Label13.Text = "欠频"
            Label12.Text = "合闸失败"
            Label11.Text = "分闸失败"

            GroupBox10.Text = "状态"
            ' The status labels start from fixed entries of the per-language status arrays:
            ' element 2 for S1 and S2 and element 8 for the generator. The other two blocks read
            ' the same positions in their own arrays, so those arrays must keep parallel order.
            lbl_Status_S1.Text = Parameter.Status_S1_C(2)
            lbl_Status_S2.Text = Parameter.Status_S2_C(2)
            lbl_Status_Gen.Text = Parameter.Status_Gen_C(8)
            lbl_Status_ATS.Text = "开关状态"

            GroupBox3.Text = "输入口"
            Label65.Text = "可编程输入口1"
            Label64.Text = "可编程输入口2"
            Label63.Text = "可编程输入口3"
            Label62.Text = "可编程输入口4"
            ' Captions built with GetStr here and below come from the UseStr table for the current
            ' language, while the neighbouring input captions are literal strings.
            Label61.Text = GetStr(UseStr.S1开关合闸状态)
            Label60.Text = GetStr(UseStr.S2开关合闸状态)

            GroupBox7.Text = "输出口"
            Label74.Text = GetStr(UseStr.可编程输出口1)
            Label73.Text = GetStr(UseStr.可编程输出口2)
            Label72.Text = GetStr(UseStr.可编程输出口3)
            Label71.Text = GetStr(UseStr.可编程输出口4)
            Label70.Text = GetStr(UseStr.可编程输出口5)
            Label69.Text = GetStr(UseStr.可编程输出口6)
            Label68.Text = GetStr(UseStr.S1合闸控制输出)
            Label67.Text = GetStr(UseStr.S2合闸控制输出)

            GroupBox4.Text = "控制器时间"

            GroupBox9.Text = "版本信息"
            Label76.Text = "产品型号："
            Label77.Text = "软件版本："
            Label20.Text = "软件发布日期："
            Label53.Text = "硬件版本："
            Label9.Text = "硬件发布日期："

            GroupBox8.Text = "报警"
            Label57.Text = GetStr(UseStr.警告报警)
            Label10.Text = GetStr(UseStr.故障报警)
        ElseIf Define.LanguageSoft = Define.Language.繁体中文 Then
            Label18.Text = "負載"
            Label51.Text = "備用"
            Label52.Text = "主用"
            GroupBox2.Text = "第一路"

            Label1.Text = "電壓過高"
            Label2.Text = "電壓欠壓"
            Label3.Text = "缺相"
            Label4.Text = "逆相"
            Label5.Text = "過頻"
            Label6.Text = "欠頻"
            Label7.Text = "合閘失敗"
            Label8.Text = "分閘失敗"
            GroupBox1.Text = "第二路"

            Label56.Text = "電壓過高"
            Label55.Text = "電壓欠壓"
            Label16.Text = "缺相"
            Label15.Text = "逆相"
            Label14.Text = "過頻"
            Label13.Text = "欠頻"
            Label12.Text = "合閘失敗"
            Label11.Text = "分閘失敗"

            GroupBox10.Text = "狀態"
            lbl_Status_S1.Text = Parameter.Status_S1_TW(2)
            lbl_Status_S2.Text = Parameter.Status_S2_TW(2)
            lbl_Status_Gen.Text = Parameter.Status_Gen_TW(8)
            lbl_Status_ATS.Text = "開關狀態"

            GroupBox3.Text = "輸入口"
            Label65.Text = "可編程輸入口1"
            Label64.Text = "可編程輸入口2"
            Label63.Text = "可編程輸入口3"
            Label62.Text = "可編程輸入口4"
            ' The UseStr names are in Simplified Chinese in every block, but GetStr returns the
            ' Traditional text here because LanguageSoft already selects UseStr_TW.
            Label61.Text = GetStr(UseStr.S1开关合闸状态)
            Label60.Text = GetStr(UseStr.S2开关合闸状态)

            GroupBox7.Text = "輸出口"
            Label74.Text = GetStr(UseStr.可编程输出口1)
            Label73.Text = GetStr(UseStr.可编程输出口2)
            Label72.Text = GetStr(UseStr.可编程输出口3)
            Label71.Text = GetStr(UseStr.可编程输出口4)
            Label70.Text = GetStr(UseStr.可编程输出口5)
            Label69.Text = GetStr(UseStr.可编程输出口6)
            Label68.Text = GetStr(UseStr.S1合闸控制输出)
            Label67.Text = GetStr(UseStr.S2合闸控制输出)

            GroupBox4.Text = "控制器時間"

            GroupBox9.Text = "版本信息"
            Label76.Text = "産品型號："
            Label77.Text = "軟件版本："
            Label20.Text = "軟件發布日期："
            Label53.Text = "硬件版本："
            Label9.Text = "硬件發布日期："

            GroupBox8.Text = "報警"
            Label57.Text = GetStr(UseStr.警告报警)
            Label10.Text = GetStr(UseStr.故障报警)
        Else
            ' Only this block writes Label17 and Label19, so under either Chinese setting they
            ' keep whatever text they had before Linguister ran.
            Label17.Text = "S1"
            Label19.Text = "S2"
            Label18.Text = "Load"
            Label51.Text = "Slave"
            Label52.Text = "Master"
            GroupBox2.Text = "S1"

            Label1.Text = "Over Volt"
            Label2.Text = "Under Volt"
            Label3.Text = "Loss of Phase"
            Label4.Text = "Phase Sequence Wrong"
            Label5.Text = "Over Freq"
            Label6.Text = "Under Freq"
            Label7.Text = "Fail to Close"
            Label8.Text = "Open Failure"
            GroupBox1.Text = "S2"

            Label56.Text = "Over Volt"
            Label55.Text = "Under Volt"
            Label16.Text = "Loss of Phase"
            Label15.Text = "Phase Sequence Wrong"
            Label14.Text = "Over Freq"
            Label13.Text = "Under Freq"
            Label12.Text = "Fail to Close"
            Label11.Text = "Open Failure"

            GroupBox10.Text = "Status"
            lbl_Status_S1.Text = Parameter.Status_S1_E(2)
            lbl_Status_S2.Text = Parameter.Status_S2_E(2)
            lbl_Status_Gen.Text = Parameter.Status_Gen_E(8)
            lbl_Status_ATS.Text = "ATS Status"

            GroupBox3.Text = "Inputs"
            Label65.Text = "Digital Input 1"
            Label64.Text = "Digital Input 2"
            Label63.Text = "Digital Input 3"
            Label62.Text = "Digital Input 4"
            Label61.Text = GetStr(UseStr.S1开关合闸状态)
            Label60.Text = GetStr(UseStr.S2开关合闸状态)

            GroupBox7.Text = "Outputs"
            Label74.Text = GetStr(UseStr.可编程输出口1)
            Label73.Text = GetStr(UseStr.可编程输出口2)
            Label72.Text = GetStr(UseStr.可编程输出口3)
            Label71.Text = GetStr(UseStr.可编程输出口4)
            Label70.Text = GetStr(UseStr.可编程输出口5)
            Label69.Text = GetStr(UseStr.可编程输出口6)
            Label68.Text = GetStr(UseStr.S1合闸控制输出)
            Label67.Text = GetStr(UseStr.S2合闸控制输出)

            GroupBox4.Text = "Module Date and Time"

            GroupBox9.Text = "Version Information"
            Label76.Text = "Module Name:"
            Label77.Text = "Software Version:"
            Label20.Text = "Software Issue Date:"
            Label53.Text = "Hardware Version:"
            Label9.Text = "Hardware Issue Date:"

            GroupBox8.Text = "Alarms"
            Label57.Text = GetStr(UseStr.警告报警)
            Label10.Text = GetStr(UseStr.故障报警)
        End If
    End Sub
    ''' <summary>
    ''' The enum's numeric value is used as the array index, so GetStr(UseStr.S1合闸) returns element
    ''' 62 of the selected table. The language is checked again on every call rather than cached.
    ''' </summary>
    Private Function GetStr(ByVal _UseStr As UseStr) As String
        If Define.LanguageSoft = Define.Language.简体中文 Then
            Return UseStr_C(_UseStr)
        ElseIf Define.LanguageSoft = Define.Language.繁体中文 Then
            Return UseStr_TW(_UseStr)
        Else
            ' English is the fallback table for every language value not matched above.
            Return UseStr_E(_UseStr)
        End If
    End Function
#End Region

    ''' <summary>
    ''' Btn_11 and Btn_12 send the same 手动 command and differ only in RemoteControlFlag: 1 here, 0
    ''' in Btn_12. Every handler writes the flag and the command first, then sets WorkNum to 8.
    ''' </summary>
    Private Sub Btn_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_11.Click
        Define.RemoteControlFlag = 1
        Define.ComCmd.RemoteControl = Enums.RemoteControl.手动
        ' WorkNum is written after the flag and command, so code that reacts to the value 8 finds
        ' both already stored. Because the fields are shared, a second click before that code runs
        ' overwrites the stored command and flag.
        Define.WorkNum = 8
    End Sub
    Private Sub Btn_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_12.Click
        Define.RemoteControlFlag = 0
        Define.ComCmd.RemoteControl = Enums.RemoteControl.手动
        Define.WorkNum = 8
    End Sub
    ''' <summary>
    ''' Button1 and Button2 send the same S2闭锁 command and differ only in the flag, 1 and 0. Button3
    ''' and 4, Button5 and 6, Button7 and 8, and Button9 and 10 follow the same pairing, with 1 on
    ''' the odd-numbered button and 0 on the even one.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click 'S2控制输出开
        Define.RemoteControlFlag = 1
        Define.ComCmd.RemoteControl = Enums.RemoteControl.S2闭锁
        Define.WorkNum = 8
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click 'S2控制输出关
        Define.RemoteControlFlag = 0
        Define.ComCmd.RemoteControl = Enums.RemoteControl.S2闭锁
        Define.WorkNum = 8
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click 'S1控制输出开
        Define.RemoteControlFlag = 1
        Define.ComCmd.RemoteControl = Enums.RemoteControl.S1闭锁
        Define.WorkNum = 8
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click 'S1控制输出关
        Define.RemoteControlFlag = 0
        Define.ComCmd.RemoteControl = Enums.RemoteControl.S1闭锁
        Define.WorkNum = 8
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click 'S1开关允许开
        Define.RemoteControlFlag = 1
        Define.ComCmd.RemoteControl = Enums.RemoteControl.S1允许
        Define.WorkNum = 8
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click 'S1开关允许关
        Define.RemoteControlFlag = 0
        Define.ComCmd.RemoteControl = Enums.RemoteControl.S1允许
        Define.WorkNum = 8
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click 'S2开关允许开
        Define.RemoteControlFlag = 1
        Define.ComCmd.RemoteControl = Enums.RemoteControl.S2允许
        Define.WorkNum = 8
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click 'S2开关允许关
        Define.RemoteControlFlag = 0
        Define.ComCmd.RemoteControl = Enums.RemoteControl.S2允许
        Define.WorkNum = 8
    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Define.RemoteControlFlag = 1
        Define.ComCmd.RemoteControl = Enums.RemoteControl.ATS闭锁
        Define.WorkNum = 8
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Define.RemoteControlFlag = 0
        Define.ComCmd.RemoteControl = Enums.RemoteControl.ATS闭锁
        Define.WorkNum = 8
    End Sub
    ''' <summary>
    ''' Button11 and Button12 both send 自动, with the flag the other way round from the pairs above:
    ''' 0 on Button11 and 1 on Button12.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Define.RemoteControlFlag = 0
        Define.ComCmd.RemoteControl = Enums.RemoteControl.自动
        Define.WorkNum = 8
    End Sub
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Define.RemoteControlFlag = 1
        Define.ComCmd.RemoteControl = Enums.RemoteControl.自动
        Define.WorkNum = 8
    End Sub
    ''' <summary>
    ''' From here on each handler sends its own command with the flag fixed at 1. Button15, 13 and
    ''' 14 send S1 commands, and Button17, 16 and 18 send the matching S2 ones.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Define.RemoteControlFlag = 1
        Define.ComCmd.RemoteControl = Enums.RemoteControl.S1合闸
        Define.WorkNum = 8
    End Sub
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Define.RemoteControlFlag = 1
        Define.ComCmd.RemoteControl = Enums.RemoteControl.S1分闸
        Define.WorkNum = 8
    End Sub
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Define.RemoteControlFlag = 1
        Define.ComCmd.RemoteControl = Enums.RemoteControl.S1投入允许
        Define.WorkNum = 8
    End Sub
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Define.RemoteControlFlag = 1
        Define.ComCmd.RemoteControl = Enums.RemoteControl.S2投入允许
        Define.WorkNum = 8
    End Sub
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Define.RemoteControlFlag = 1
        Define.ComCmd.RemoteControl = Enums.RemoteControl.S2合闸
        Define.WorkNum = 8
    End Sub
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Define.RemoteControlFlag = 1
        Define.ComCmd.RemoteControl = Enums.RemoteControl.S2分闸
        Define.WorkNum = 8
    End Sub
    ''' <summary>
    ''' Generator start and stop use the 本端 members of Enums.RemoteControl, with the same flag of 1
    ''' as the switch commands.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Define.RemoteControlFlag = 1
        Define.ComCmd.RemoteControl = Enums.RemoteControl.本端发电机组开机
        Define.WorkNum = 8
    End Sub
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        Define.RemoteControlFlag = 1
        Define.ComCmd.RemoteControl = Enums.RemoteControl.本端发电机组停机
        Define.WorkNum = 8
    End Sub
    ''' <summary>
    ''' Alarm reset goes through the same path as the switch commands: flag 1, command, then WorkNum
    ''' 8.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Define.RemoteControlFlag = 1
        Define.ComCmd.RemoteControl = Enums.RemoteControl.报警复位
        Define.WorkNum = 8
    End Sub
    ''' <summary>
    ''' Both buttons are shown when ModConfig at the given output position equals 53 and hidden
    ''' otherwise, so the pair always shares one visibility. Index is a Config_Output value used
    ''' directly as the ModConfig index. ModConfig is read only at the moment of the call, so the
    ''' buttons change only when this runs again after ModConfig changes.
    ''' </summary>
    Private Sub RemoteOutput(ByVal Index As Enums.Config_Output, ByVal btn1 As Button, ByVal btn2 As Button)
        If Define.ModConfig(Index) = 53 Then
            btn1.Visible = True
            btn2.Visible = True
        Else
            btn1.Visible = False
            btn2.Visible = False
        End If
    End Sub

End Class
