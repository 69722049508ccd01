' Keeps the program's shared state in public module fields: serial-port settings and the
' SerialPort object, password values, the ComCmd request flags, and the UInt16 buffers for
' configuration, real-time, bit-status, calibration and module-info data. Because every field is
' Public in a Module, any form can read or set them directly, and a value written in one place is
' seen everywhere without being passed.
Imports System.IO.Ports
Module Define

    Public IFWriteContrPassword As Boolean
    Public ContrPassword As UShort = 318
    Public ModPassword As UShort
    Public RunTimeH As UShort
    Public RunTimeM As UShort
    ''' <summary>
    ''' fr is created when the module first loads, and WithEvents lets the Handles clause below
    ''' attach Fr_Click, which moves focus to FrmMain.TreeView1.
    ''' </summary>
    Public WithEvents fr As New System.Windows.Forms.Form
    Sub Fr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fr.Click
        FrmMain.TreeView1.Focus()
    End Sub
    Public ComTimer As Timers.Timer
    Public ModAddr As Byte
    Public ModName As String
    Public MonitorVersion As UShort = 0
    Public MonitorModName As String
    Public LanguageSoft As Language
    Enum Language
        简体中文
        英文
        繁体中文
    End Enum
    Public ComPort As String
    ''' <summary>
    ''' Declared as (1, 1), so each index runs from 0 to 1, which gives four strings.
    ''' </summary>
    Public OperatePW(1, 1) As String   '0 controller, 1 Parameter setter
    Public OperatePower As Byte
    Public _BaudRate As Int32
    Public _StopBits As Int32 = 0

    Public InitConfig() As UInt16
    Public IndataConfig() As UInt16
    Public ModConfig() As UInt16
    ''' <summary>
    ''' Bounds 0 to 155 give 156 slots, so every Monitor member is a valid index, up to its 总数,
    ''' which is 155.
    ''' </summary>
    Public RealTimeData(155) As UInt16
    ''' <summary>
    ''' Holds 13 words, one for each member JianKong0 to JianKong12 of Enums.JianKong, whose 总数 is
    ''' 13. Each of those enums names bit positions 0 to 15.
    ''' </summary>
    Public BitData(12) As UInt16
    Public GetName() As String


    Public Tmr_Rxd_Flag As Boolean
    Public Com_Hold As Boolean
    Public Com_Err As Boolean = True
    Public ComData_Err As Boolean = True
    Public COM As New SerialPort
    Public CRCL As Byte, CRCH As Byte
    Public USB_Com As Boolean
    Public YzCode As Byte
    Public InData() As UInt16   ' 写实时数据缓冲; 

    Public NewConfigFlag As Boolean = False 'if program just open

    ''' <summary>
    ''' Most members are on/off flags, but RemoteControl and RData are Byte and WriteJZData is
    ''' UInt32, so those three can carry a value as well as a request.
    ''' </summary>
    Structure Cmd
        Public RConfig As Boolean
        Public WConfig As Boolean
        Public RemoteControl As Byte
        Public RData As Byte
        Public RModeConfig As Boolean
        Public RLCDDisPlay As Boolean
        Public ClrEventLog As Boolean
        Public ReadEventLog As Boolean
        Public ReadJZData As Boolean
        Public WriteJZData As UInt32
        Public RMonitorConfig As Boolean
        Public ReadModuleInfo As Boolean
        Public WriteClearFlash As Boolean
        Public WriteChars As Boolean
        Public WriteLangString As Boolean
        Public ReadUcode As Boolean
    End Structure
    Public ComCmd As Cmd


    Public ReadValueFlag As Boolean = True

    Public WorkNum As Byte  '0 begin work; 1 receive O.K continue work; 2 Time Out
    Public CancelFlag As Byte = 1
    Public JZCSData() As UInt16   '校准系数
    Public JZSJData() As UInt16   '校准上传数据
    Public JZDataBuf() As UInt16
    Public JZFFFFEnable As Boolean = False  '校准功能使能
    Public JZCSFlag As Boolean = False    '校准系数标记

    ''' <summary>
    ''' Holds 23 entries, the same count as the ModuleInfo members before its 总数, which is 23.
    ''' </summary>
    Public ModuleData(22) As UInt16

    Public FirstConnect As Boolean '是否刚连接上，此时要保证读实时采样在ReadMode之后
    Public RemoteControlFlag As Byte = 1

    Public TestConnect As Boolean = False '检查是否联机
    Public WriteModaddr As Byte = 0   '置1表示上传新NEW设置地址

#Region "GetName"
    ''' <summary>
    ''' Each offset is the one before it plus the 总数 of the previous config enum, for example PY_ATS
    ''' = 0 + 33. This packs the eight blocks end to end into 248 words.
    ''' </summary>
    Public Const PY_ACVolt As Integer = 0
    Public Const PY_ATS As Integer = 33
    Public Const PY_Gens As Integer = 62
    Public Const PY_Timer As Integer = 83
    Public Const PY_Load As Integer = 106
    Public Const PY_Input As Integer = 134
    Public Const PY_Output As Integer = 158
    Public Const PY_Module As Integer = 218
    Public Const PY_Total As Integer = 248
#End Region


    Structure _Config_string
        Public 控制器描述1 As String
        Public 控制器描述2 As String
    End Structure
    Public Config_string As _Config_string

End Module
