' Designer half of a Windows Forms window whose fields hold a timer, a tooltip, panels, group
' boxes, labels and picture boxes, plus three text tables of switch, generator, input/output and
' alarm names in simplified Chinese, traditional Chinese and English. The constructor builds the
' controls through InitializeComponent, and Dispose releases the designer's component container
' before the base form tears down its window. Because the class is Partial, code in other parts
' can reach these Friend fields directly.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmWatch
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if releasing the container throws, so the
        ' form's own window handle and base resources are still freed.
        Try
            ' disposing is False when the call comes from the finalizer, where other managed
            ' objects must not be touched, so only the explicit path releases the container; the
            ' Nothing check covers a form whose container was never assigned.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component that was registered in it, so
                ' they need no separate cleanup here.
                components.Dispose()
            End If
        Finally
            ' The base call comes last so the controls and components above are released before
            ' the form itself.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handlers may update labels
    ''' and pictures without marshalling; WithEvents means that assigning a new Timer to this field
    ''' moves any Handles-bound handlers to the new instance.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PicL4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicL2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicLed4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicLed3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicLed2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicLed1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicL3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicL1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' One ToolTip serves any number of controls, with the text set per control rather than on the
    ''' tooltip itself.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox36 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent runs, so any setup that touches
    ''' controls belongs after that call.
    ''' </summary>
    Public Sub New()

        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。

    End Sub

    ''' <summary>
    ''' Simplified Chinese table of status, alarm and command names; its entries line up by position
    ''' with the two arrays below, e.g. index 0 is 主用 / 主用 / Master and the last entry is the ATS
    ''' lock alarm in all three. "S1负载过流跳闸" and "S2负载过流跳闸" each appear twice, so finding an entry by
    ''' its text returns only the first index. The entry " 强制分断警告报警" keeps its leading space, which
    ''' matters for any exact comparison.
    ''' </summary>
    Dim UseStr_C() As String = {"主用", "备用", "警告报警", "S1电压状态", "S1合闸指示", "S2电压状态", "S2合闸指示", "市电", "交流油机", "直流油机", "1#油机运行异常", "2#油机运行异常", "开关转换失败", "开关量1严重故障输入", "开关量2严重故障输入", "开关量3严重故障输入", "一路电压不平衡", "一路电压异常", "二路电压不平衡", "二路电压异常", "油机1故障", "油机2故障", "油机1停机失败", "油机2停机失败", "开关量1告警输入", "开关量2告警输入", "开关量3告警输入", "可编程输入口1", "可编程输入口2", "可编程输入口3", "可编程输出口1", "开关脱扣", "故障报警", "S1负载过流跳闸", "S2负载过流跳闸", " 强制分断警告报警", "电池欠压警告", "电池过压警告", "同步失败警告", "S1合闸失败", "S1分闸失败", "S2合闸失败", "S2分闸失败", "S1负载过流跳闸", "S2负载过流跳闸", "强制分断故障", "S1发电机组故障", "S2发电机组故障", "开关脱扣报警", "同步失败故障", "可编程输入口4", "S1开关合闸状态", "S2开关合闸状态", "可编程输出口2", "可编程输出口3", "可编程输出口4", "可编程输出口5", "可编程输出口6", "S1合闸控制输出", "S2合闸控制输出", "手动", "自动", "S1合闸", "S1分闸", "S1主用", "报警复位", "发电机组开机", "发电机组停机", "S2合闸", "S2分闸", "S2主用", "同侧电源并联警告", "S1 PT断线", "S2 PT断线", "两路同时合闸故障", "ATS闭锁报警"}
    ''' <summary>
    ''' Traditional Chinese table in the same order as UseStr_C, so one index selects the same item
    ''' whichever language table is used; it repeats the same two over-current entries and the
    ''' leading space.
    ''' </summary>
    Dim UseStr_TW() As String = {"主用", "備用", "警告報警", "S1電壓狀態", "S1合閘指示", "S2電壓狀態", "S2合閘指示", "市電", "交流油機", "直流油機", "1#油機運行异常", "2#油機運行异常", "開關轉換失敗", "開關量1嚴重故障輸入", "開關量2嚴重故障輸入", "開關量3嚴重故障輸入", "一路電壓不平衡", "一路電壓异常", "二路電壓不平衡", "二路電壓异常", "油機1故障", "油機2故障", "油機1停機失敗", "油機2停機失敗", "開關量1告警輸入", "開關量2告警輸入", "開關量3告警輸入", "可編程輸入口1", "可編程輸入口2", "可編程輸入口3", "可編程輸出口1", "開關脫扣", "故障報警", "S1負載過流跳閘", "S2負載過流跳閘", " 强制分斷警告報警", "電池欠壓警告", "電池過壓警告", "同步失敗警告", "S1合閘失敗", "S1分閘失敗", "S2合閘失敗", "S2分閘失敗", "S1負載過流跳閘", "S2負載過流跳閘", "强制分斷故障", "S1發電機組故障", "S2發電機組故障", "開關脫扣報警", "同步失敗故障", "可編程輸入口4", "S1開關合閘狀態", "S2開關合閘狀態", "可編程輸出口2", "可編程輸出口3", "可編程輸出口4", "可編程輸出口5", "可編程輸出口6", "S1合閘控制輸出", "S2合閘控制輸出", "手動", "自動", "S1合閘", "S1分閘", "S1主用", "報警複位", "發電機組開機", "發電機組停機", "S2合閘", "S2分閘", "S2主用", "同側電源並聯警告", "S1 PT斷線", "S2 PT斷線", "兩路同時合閘故障", "ATS閉鎖報警"}
    ''' <summary>
    ''' English table in the same order; some entries keep leading or trailing spaces ("1# Voltage
    ''' Imbalance ", " Forced Open Warn", "S1 Failed to Closed "), so trimming or exact matching can
    ''' behave differently from the Chinese tables.
    ''' </summary>
    Dim UseStr_E() As String = {"Master", "Slave", "Warn Alarm", "S1 Voltage Status", "S1 Close Indication", "S2 Voltage Status", "S2 Close Indication", "Mains", "AC Gen", "DC Gen", "1# Gen Abnormal", "2# Gen Abnormal", "ATS Transfer Fail", "Input 1 Critical Failure", "Input 2 Critical Failure", "Input 3 Critical Failure", "1# Voltage Imbalance ", "1# Voltage Abnormal", "2# Voltage Imbalance ", "2# Voltage Abnormal", "1# Gen Fault", "2# Gen Fault", "1# Gen Fail to Stop", "2# Gen Fail to Stop", "Input 1 Warning", "Input 2 Warning", "Input 3 Warning", "Digital Input 1", "Digital Input 2", "Digital Input 3", "Relay Output 1", "Trip", "Fault Alarm", "S1 Over Current Trip", "S2 Over Current Trip", " Forced Open Warn", "Under Volt Alarm", "Over Volt Alarm", "Sync Fail Warn", "S1 Failed to Closed ", "S1 Failed to Open ", "S2 Failed to Closed ", "S2 Failed to Open ", "S1 Over Current Trip", "S2 Over Current Trip", "Forced Open Fault", "S1 Genset Fault", "S2 Genset Fault", "Switch Trip Alarm", "Sync Fail Fault", "Digital Input 4", "S1 Close Status", "S2 Close Status", "Relay Output 2", "Relay Output 3", "Relay Output 4", "Relay Output 5", "Relay Output 6", "S1 Close Control", "S2 Close Control", "Manual", "Auto", "S1 Close", "S1 Open", "S1 Master", "Alarm Reset", "Genset Start", "Genset Stop", "S2 Close", "S2 Open", "S2 Master", "ParallelPowerSupply", "S1 PT wire broken", "S2 PT wire broken", "Simult. Dual Close", "ATS Lock Warn"}

End Class
