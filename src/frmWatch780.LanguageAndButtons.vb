Partial Public Class frmWatch780
    Inherits System.Windows.Forms.Form

#Region "Language ================================================================================"
    ''' <summary>
    ''' Each member's ordinal is its index into UseStr_C, UseStr_TW and UseStr_E, in their order.
    ''' </summary>
    Private Enum UseStr As Integer
        主用
        备用
        警告报警
        ''' <summary>
        ''' The enum's ordinals count up from 主用 at 0, so a member added or moved here shifts the
        ''' index of every member below it into the three string tables, and each table must change
        ''' with it.
        ''' </summary>
        S1电压状态
        S1合闸指示
        S2电压状态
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
        强制分断故障报警
        S1发电机组故障
        S2发电机组故障
        开关脱扣报警
        同步失败故障
        S1开关合闸状态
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
        S1合闸控制输出
        S2合闸控制输出
        手动
        自动
        S1合闸
        S1分闸
        S1主用
        报警复位
        发电机组开机
        发电机组待机
        S2合闸
        S2分闸
        S2主用
        同侧电源并联警告
        旁路S1开关合闸状态
        旁路S2开关合闸状态
        旁路S1合闸控制输出
        旁路S2合闸控制输出
    End Enum

    ''' <summary>The output function slots in ModConfig of relays 1 to 10.</summary>
    Private Enum Config_Output
        ''' <summary>
        ''' Each value is PY_Output plus that relay's slot from Enums.Config_Output, so it can index
        ''' ModConfig directly, as RemoteOutput does.
        ''' </summary>
        Output_M1_OpenClose = PY_Output + Enums.Config_Output.输出口1设置
        Output_M2_OpenClose = PY_Output + Enums.Config_Output.输出口2设置
        Output_B1_OpenClose = PY_Output + Enums.Config_Output.输出口3设置
        Output_B2_OpenClose = PY_Output + Enums.Config_Output.输出口4设置
        Output_OutPort5_OpenClose = PY_Output + Enums.Config_Output.输出口5设置
        Output_OutPort6_OpenClose = PY_Output + Enums.Config_Output.输出口6设置
        Output_OutPort7_OpenClose = PY_Output + Enums.Config_Output.输出口7设置
        Output_OutPort8_OpenClose = PY_Output + Enums.Config_Output.输出口8设置
        Output_OutPort9_OpenClose = PY_Output + Enums.Config_Output.输出口9设置
        Output_OutPort10_OpenClose = PY_Output + Enums.Config_Output.输出口10设置
    End Enum

    ''' <summary>
    ''' Setting ComCmd.RMonitorConfig asks the work loop to keep reading the monitor data (status
    ''' bits, model name, real-time data and ModConfig, as WorkLoopTests shows) until FormClosed
    ''' clears it; the texts are set once here, when the form loads.
    ''' </summary>
    Private Sub frmWatch780_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        Define.ComCmd.RMonitorConfig = True
        Linguister()
    End Sub

    ''' <summary>
    ''' Clearing the flag stops the monitor reads once the page is gone, so the loop no longer fills
    ''' data for a closed form.
    ''' </summary>
    Private Sub frmWatch780_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Define.ComCmd.RMonitorConfig = False
    End Sub

    ''' <summary>
    ''' Texts from the string tables are the same code in every language; the literal texts are
    ''' set per language, and any language other than the two Chinese ones takes English.
    ''' </summary>
    Private Sub Linguister()
        ' Controls whose text has a UseStr member get it through GetStr, which picks the table for
        ' the current language.
        Button11.Text = GetStr(UseStr.手动)
        Button12.Text = GetStr(UseStr.自动)
        Button15.Text = GetStr(UseStr.S1合闸)
        Button13.Text = GetStr(UseStr.S1分闸)
        Button14.Text = GetStr(UseStr.S1主用)
        Button21.Text = GetStr(UseStr.报警复位)
        Button19.Text = GetStr(UseStr.发电机组开机)
        Button20.Text = GetStr(UseStr.发电机组待机)
        Button17.Text = GetStr(UseStr.S2合闸)
        Button16.Text = GetStr(UseStr.S2分闸)
        Button18.Text = GetStr(UseStr.S2主用)
        Label51.Text = GetStr(UseStr.备用)
        Label52.Text = GetStr(UseStr.主用)
        Label57.Text = GetStr(UseStr.警告报警)
        Label10.Text = GetStr(UseStr.故障报警)
        ' The label order here sets which label shows which input: UseStr.可编程输入口1 + i depends on
        ' the eight input members being in a row, so i = 3 gives 可编程输入口4 for Label62.
        Dim inputs() As Label = {Label65, Label64, Label63, Label62, Label22, Label23, Label24, Label25}
        For i As Integer = 0 To inputs.Length - 1
            inputs(i).Text = GetStr(UseStr.可编程输入口1 + i)
        Next
        ' The same arithmetic covers ten outputs: i = 9 gives UseStr.可编程输出口1 + 9 = 可编程输出口10 for
        ' Label29, so the ten output members must stay in a row.
        Dim outputs() As Label = {Label74, Label73, Label72, Label71, Label70, Label69, Label26, Label27, Label28, Label29}
        For i As Integer = 0 To outputs.Length - 1
            outputs(i).Text = GetStr(UseStr.可编程输出口1 + i)
        Next
        Label61.Text = GetStr(UseStr.S1开关合闸状态)
        Label60.Text = GetStr(UseStr.S2开关合闸状态)
        Label68.Text = GetStr(UseStr.S1合闸控制输出)
        Label67.Text = GetStr(UseStr.S2合闸控制输出)

        ' The three literal arrays are read only by position, so each must keep the same order and
        ' hold 23 entries; any language other than the two Chinese ones falls to the English
        ' array.
        Dim texts() As String
        If Define.LanguageSoft = Define.Language.简体中文 Then
            texts = {"负载", "电压过高", "电压欠压", "缺相", "逆相", "过频", "欠频", "合闸失败", "分闸失败", "状态", "开关状态",
                     "输入口", "输出口", "控制器时间", "版本信息", "产品型号：", "软件版本：", "软件发布日期：", "硬件版本：",
                     "硬件发布日期：", "报警", "输出", "不输出"}
        ElseIf Define.LanguageSoft = Define.Language.繁体中文 Then
            texts = {"負載", "電壓過高", "電壓欠壓", "缺相", "逆相", "過頻", "欠頻", "合閘失敗", "分閘失敗", "狀態", "開關狀態",
                     "輸入口", "輸出口", "控制器時間", "版本信息", "産品型號：", "軟件版本：", "軟件發布日期：", "硬件版本：",
                     "硬件發布日期：", "報警", "輸出", "不輸出"}
        Else
            texts = {"Load", "Over Volt", "Under Volt", "Loss of Phase", "Phase Sequence Wrong", "Over Freq", "Under Freq",
                     "Fail to Close", "Open Failure", "Status", "ATS Status", "Inputs", "Outputs", "Module Date and Time",
                     "Version Information", "Module Name:", "Software Version:", "Software Issue Date:", "Hardware Version:",
                     "Hardware Issue Date:", "Alarms", "On", "Off"}
        End If
        ' Index 0 is the load caption; indices 1 to 8 serve the two rows of eight labels below.
        Label18.Text = texts(0)
        ' The S1 and S2 rows get the same eight captions at the same positions: i = 6 gives
        ' texts(7), "合闸失败" in Simplified Chinese, to both Label7 and Label12.
        Dim s1() As Label = {Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8}
        Dim s2() As Label = {Label56, Label55, Label16, Label15, Label14, Label13, Label12, Label11}
        For i As Integer = 0 To 7
            s1(i).Text = texts(1 + i)
            s2(i).Text = texts(1 + i)
        Next
        ' Indices 9 to 20 are each used once, in array order, for group titles and version
        ' captions.
        GroupBox10.Text = texts(9)
        lbl_Status_ATS.Text = texts(10)
        GroupBox3.Text = texts(11)
        GroupBox7.Text = texts(12)
        GroupBox4.Text = texts(13)
        GroupBox9.Text = texts(14)
        Label76.Text = texts(15)
        Label77.Text = texts(16)
        Label20.Text = texts(17)
        Label53.Text = texts(18)
        Label9.Text = texts(19)
        ' Index 20 is the group title for the alarm list.
        GroupBox8.Text = texts(20)
        ' These ten buttons are the even positions of the pairs array in RemoteButton_Click, the
        ' ones that send flag 1, so they take texts(21); the next loop gives their partners
        ' texts(22).
        For Each b As Button In New Button() {Btn_11, Button1, Button3, Button5, Button7, Button9, Button22, Button24, Button26, Button28}
            b.Text = texts(21)
        Next
        For Each b As Button In New Button() {Btn_12, Button2, Button4, Button6, Button8, Button10, Button23, Button25, Button27, Button29}
            b.Text = texts(22)
        Next
    End Sub

    ''' <summary>The text of _UseStr in the table of LanguageSoft; English for any other language.</summary>
    Private Function GetStr(ByVal _UseStr As UseStr) As String
        ' The enum value is used as the array index, so a table shorter than the enum throws
        ' IndexOutOfRangeException for the members past its end.
        If Define.LanguageSoft = Define.Language.简体中文 Then
            Return UseStr_C(_UseStr)
        ElseIf Define.LanguageSoft = Define.Language.繁体中文 Then
            Return UseStr_TW(_UseStr)
        Else
            Return UseStr_E(_UseStr)
        End If
    End Function
#End Region

    ''' <summary>
    ''' Every button sends one Fun_05 command: the relay buttons in pairs, on (flag 1) and off
    ''' (flag 0), Button22 to Button29 for relays 7 to 10; Button11 (manual) sends 自动 with the flag
    ''' cleared, and the rest always send with the flag set.
    ''' </summary>
    Private Sub RemoteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            Btn_11.Click, Btn_12.Click, Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click,
            Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click, Button11.Click, Button12.Click,
            Button13.Click, Button14.Click, Button15.Click, Button16.Click, Button17.Click, Button18.Click, Button19.Click,
            Button20.Click, Button21.Click, Button22.Click, Button23.Click, Button24.Click, Button25.Click, Button26.Click,
            Button27.Click, Button28.Click, Button29.Click
        ' Each two neighbours here form one pair: the even position sends with flag 1 and the odd
        ' one with flag 0, and both use pairCommand(i \ 2), so the order of the two arrays must
        ' match.
        Dim pairs() As Button = {Btn_11, Btn_12, Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8,
                                 Button9, Button10, Button22, Button23, Button24, Button25, Button26, Button27, Button28, Button29}
        ' Positions 6 to 9 of this array serve Button22 to Button29, the pairs for relays 7 to 10.
        Dim pairCommand() As Integer = {Enums.RemoteControl.手动, Enums.RemoteControl.S2闭锁, Enums.RemoteControl.S1闭锁,
                                        Enums.RemoteControl.S1允许, Enums.RemoteControl.S2允许, Enums.RemoteControl.ATS闭锁,
                                        Fun_05.遥控输出口7输出, Fun_05.遥控输出口8输出, Fun_05.遥控输出口9输出, Fun_05.遥控输出口10输出}
        ' singles and singleCommand match by position: Button15 sends S1合闸 and Button14 sends
        ' S1投入允许, while Button11 and Button12 both send 自动 and differ only in the flag.
        Dim singles() As Button = {Button11, Button12, Button15, Button13, Button14, Button18, Button17, Button16, Button19, Button20, Button21}
        Dim singleCommand() As Integer = {Enums.RemoteControl.自动, Enums.RemoteControl.自动, Enums.RemoteControl.S1合闸,
                                          Enums.RemoteControl.S1分闸, Enums.RemoteControl.S1投入允许, Enums.RemoteControl.S2投入允许,
                                          Enums.RemoteControl.S2合闸, Enums.RemoteControl.S2分闸, Enums.RemoteControl.本端发电机组开机,
                                          Enums.RemoteControl.本端发电机组停机, Enums.RemoteControl.报警复位}
        ' Array.IndexOf returns -1 when the sender is not a pair button, and that is what sends
        ' the code to the single branch.
        Dim i As Integer = Array.IndexOf(pairs, sender)
        If i >= 0 Then
            ' Example: Button23 is at position 13, so 13 Mod 2 = 1 gives flag 0 and 13 \ 2 = 6
            ' gives 遥控输出口7输出; Button22 at position 12 sends the same command with flag 1.
            Define.RemoteControlFlag = IIf(i Mod 2 = 0, 1, 0)
            Define.ComCmd.RemoteControl = pairCommand(i \ 2)
        Else
            ' Every button in the Handles list is in pairs or in singles, so i is not -1 here.
            i = Array.IndexOf(singles, sender)
            Define.RemoteControlFlag = IIf(sender Is Button11, 0, 1)
            Define.ComCmd.RemoteControl = singleCommand(i)
        End If
        ' The flag and the command must be set before this line: WorkNum 8 hands them to the work
        ' loop, which sends them on its next step and sets WorkNum back to 0.
        Define.WorkNum = 8
    End Sub

    ''' <summary>Both buttons of a relay show only while its function is the remote output (53).</summary>
    Private Sub RemoteOutput(ByVal Index As Config_Output, ByVal btn1 As Button, ByVal btn2 As Button)
        ' This reads ModConfig, the values read from the controller, and not the edited table, so
        ' the buttons follow what the controller reports; btn2 only copies btn1's visibility.
        btn1.Visible = (Define.ModConfig(Index) = 53)
        btn2.Visible = btn1.Visible
    End Sub

End Class
