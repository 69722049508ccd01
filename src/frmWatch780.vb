' Holds a Windows Forms window class that carries three label tables for the same list of ATS
' status, alarm, input, output and command items: Simplified Chinese, Traditional Chinese and
' English. The tables are position-aligned, so one index picks the same item in whichever language
' is chosen; for example, index 7 is 市电, 市電 or "Mains". The constructor builds the form's
' controls, and the Dispose override releases the designer's component container before handing
' off to the base form.
Imports System.Runtime.InteropServices
Imports System

Partial Public Class frmWatch780
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Simplified Chinese labels, 84 entries, in the same order as UseStr_TW and UseStr_E; adding,
    ''' removing or reordering an entry here must be mirrored in both other arrays or the indexes
    ''' fall out of step. The text "S1负载过流跳闸" appears at both index 37 and index 47, so
    ''' Array.IndexOf on that text always returns 37, and only the index tells the two items apart.
    ''' </summary>
    Dim UseStr_C() As String = New String() {"主用", "备用", "警告报警", "S1电压状态", "S1合闸指示", _
                      "S2电压状态", "S2合闸指示", "市电", "交流油机", "直流油机", _
                      "1#油机运行异常", "2#油机运行异常", "开关转换失败", "开关量1严重故障输入", "开关量2严重故障输入", _
                      "开关量3严重故障输入", "一路电压不平衡", "一路电压异常", "二路电压不平衡", "二路电压异常", _
                      "油机1故障", "油机2故障", "油机1停机失败", "油机2停机失败", "开关量1告警输入", _
                      "开关量2告警输入", "开关量3告警输入", "可编程输入口1", "可编程输入口2", "可编程输入口3", _
                      "可编程输入口4", "可编程输入口5", "可编程输入口6", "可编程输入口7", "可编程输入口8", _
                      "开关脱扣", "故障报警", "S1负载过流跳闸", "S2负载过流跳闸", " 强制分断警告报警", _
                      "电池欠压警告", "电池过压警告", "同步失败警告", "S1合闸失败", "S1分闸失败", _
                      "S2合闸失败", "S2分闸失败", "S1负载过流跳闸", "S2负载过流跳闸", "强制分断故障报警", _
                      "S1发电机组故障", "S2发电机组故障", "开关脱扣报警", "同步失败故障", "S1开关合闸状态", _
                      "S2开关合闸状态", "可编程输出口1", "可编程输出口2", "可编程输出口3", "可编程输出口4", _
                      "可编程输出口5", "可编程输出口6", "可编程输出口7", "可编程输出口8", "可编程输出口9", _
                      "可编程输出口10", "S1合闸控制输出", "S2合闸控制输出", "手动", "自动", _
                      "S1合闸", "S1分闸", "S1主用", "报警复位", "发电机组开机", _
                    "发电机组待机", "S2合闸", "S2分闸", "S2主用", "同侧电源并联警告", "旁路S1开关合闸状态", _
                        "旁路S2开关合闸状态", "旁路S1合闸控制输出", "旁路S2合闸控制输出"}


    ''' <summary>
    ''' Traditional Chinese labels, 84 entries, aligned index for index with UseStr_C and UseStr_E.
    ''' Here too the overcurrent-trip labels repeat at 37/38 and 47/48.
    ''' </summary>
    Dim UseStr_TW() As String = New String() {"主用", "備用", "警告報警", "S1電壓狀態", "S1合閘指示", _
                      "S2電壓狀態", "S2合閘指示", "市電", "交流油機", "直流油機", _
                      "1#油機運行异常", "2#油機運行异常", "開關轉換失敗", "開關量1嚴重故障輸入", "開關量2嚴重故障輸入", _
                      "開關量3嚴重故障輸入", "一路電壓不平衡", "一路電壓异常", "二路電壓不平衡", "二路電壓异常", _
                      "油機1故障", "油機2故障", "油機1停機失敗", "油機2停機失敗", "開關量1告警輸入", _
                      "開關量2告警輸入", "開關量3告警輸入", "可編程輸入口1", "可編程輸入口2", "可編程輸入口3", _
                      "可編程輸入口4", "可編程輸入口5", "可編程輸入口6", "可編程輸入口7", "可編程輸入口8", _
                      "開關脫扣", "故障報警", "S1負載過流跳閘", "S2負載過流跳閘", "强制分斷警告報警", _
                      "電池欠壓警告", "電池過壓警告", "同步失敗警告", "S1合閘失敗", "S1分閘失敗", _
                      "S2合閘失敗", "S2分閘失敗", "S1負載過流跳閘", "S2負載過流跳閘", "强制分斷故障", _
                      "S1發電機組故障", "S2發電機組故障", "開關脫扣報警", "同步失敗故障", "S1開關合閘狀態", _
                      "S2開關合閘狀態", "可編程輸出口1", "可編程輸出口2", "可編程輸出口3", "可編程輸出口4", _
                      "可編程輸出口5", "可編程輸出口6", "可編程輸出口7", "可編程輸出口8", "可編程輸出口9", _
                      "可編程輸出口10", "S1合閘控制輸出", "S2合閘控制輸出", "手動", "自動", _
                      "S1合閘", "S1分閘", "S1主用", "報警複位", "發電機組開機", _
                    "發電機組待機", "S2合閘", "S2分閘", "S2主用", "同側電源並聯警告", "旁路S1开关合闸状态", _
                        "旁路S2开关合闸状态", "旁路S1合闸控制输出", "旁路S2合闸控制输出"}

    ''' <summary>
    ''' English labels, 84 entries, aligned with the two Chinese arrays. Index 0 "Master" matches
    ''' 主用, and index 83 "S2 Bypass Close  Control" is the last entry in every array.
    ''' </summary>
    Dim UseStr_E() As String = New String() {"Master", "Slave", "Warn Alarm", "S1 Voltage Status", "S1 Close Indication", _
         "S2 Voltage Status", "S2 Close Indication", "Mains", "AC Gen", "DC Gen", _
         "1# Gen Abnormal", "2# Gen Abnormal", "ATS Transfer Fail", "Input 1 Critical Failure", "Input 2 Critical Failure", _
         "Input 3 Critical Failure", "1# Voltage Imbalance ", "1# Voltage Abnormal", "2# Voltage Imbalance ", "2# Voltage Abnormal", _
         "1# Gen Fault", "2# Gen Fault", "1# Gen Fail to Stop", "2# Gen Fail to Stop", "Input 1 Warning", _
         "Input 2 Warning", "Input 3 Warning", "Digital Input 1", "Digital Input 2", "Digital Input 3", _
         "Digital Input 4", "Digital Input 5", "Digital Input 6", "Digital Input 7", "Digital Input 8", _
         "Trip", "Fault Alarm", "S1 Over Current Trip", "S2 Over Current Trip", " Forced Open Warn", _
         "Under Volt Alarm", "Over Volt Alarm", "Sync Fail Warn", "S1 Failed to Closed ", "S1 Failed to Open ", _
         "S2 Failed to Closed ", "S2 Failed to Open ", "S1 Over Current Trip", "S2 Over Current Trip", "Forced Open Fault", _
         "S1 Genset Fault", "S2 Genset Fault", "Switch Trip Alarm", "Sync Fail Fault", "S1 Close Status", _
         "S2 Close Status", "Relay Output 1", "Relay Output 2", "Relay Output 3", "Relay Output 4", _
         "Relay Output 5", "Relay Output 6", "Relay Output 7", "Relay Output 8", "Relay Output 9", _
         "Relay Output 10", "S1 Close Control", "S2 Close Control", "Manual", "Auto", _
         "S1 Close", "S1 Open", "S1 Master", "Alarm Reset", "Genset Start", _
          "Genset Stop", "S2 Close", "S2 Open", "S2 Master", "ParallelPowerSupply", "S1 Bypass Close Out", _
          "S2 Bypass Close Out", "S1 Bypass Close  Control", "S2 Bypass Close  Control"}

    ''' <summary>
    ''' InitializeComponent has to run first, because it creates the form's controls and the
    ''' components container; nothing on the form exists before it returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form still releases its window handle and
        ' controls, even if disposing the component container throws.
        Try
            ' Managed components are released only on an explicit Dispose call (disposing True).
            ' The Nothing check covers the case where the designer never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The same disposing flag is passed through, so the base class tells the
            ' explicit-dispose path apart from the finalizer path in the same way this override
            ' does.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

End Class
