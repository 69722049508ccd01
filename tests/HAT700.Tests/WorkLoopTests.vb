''' <summary>The communication loop of Main_Work, step by step, against the controller stand-in.</summary>
Public Class WorkLoopTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this resets the shared state first: defaults
    ''' in the table, an empty ModConfig, a fresh Cmd and WorkNum 0.
    ''' </summary>
    Public Sub New()
        ModName = "HAT700"
        IndataConfig_Init()
        IndataConfig = InitConfig.Clone()
        ReDim ModConfig(PY_Total - 1)
        ModConfigRead = False
        ComCmd = New Cmd
        WorkNum = 0
    End Sub

    <Fact>
    Public Sub ReadConfigurationBringsTheControllersValues()
        Using c As New ControllerStandin()
            c.Connect()
            c.Send("set 2000 42")
            c.Send("set 3401 7")
            ComCmd.RConfig = True
            WorkStep()
            Assert.False(ComCmd.RConfig)
            Assert.Equal(CUShort(42), IndataConfig(0))
            Assert.Equal(CUShort(7), IndataConfig(PY_Module + Config_Module.模块地址))
            Assert.Equal(CUShort(1), IndataConfig(167))
        End Using
    End Sub

    <Fact>
    Public Sub WriteConfigurationChangesTheControllerWithChineseDescription()
        Using c As New ControllerStandin()
            c.Connect()
            ZK.StrWord = ""
            IndataConfig(1) = 77
            ' This value and the Chinese description go out in the same WorkStep.
            IndataConfig(PY_Output + 1) = 53
            Config_string.控制器描述1 = "主控柜A"
            Config_string.控制器描述2 = "B"
            ComCmd.WConfig = True
            WorkStep()
            Assert.False(ComData_Err)
            ' Function 10 carries the character codes; three characters need no glyphs.
            Assert.Equal(1, c.Requests(10))

            ' Read back into a clean table: registers, character list and descriptions.
            ReDim IndataConfig(PY_Total - 1)
            ' Everything is wiped before the read-back, so the values, the character list and both
            ' descriptions can only come from the controller.
            Config_string = Nothing
            ZK.StrWord = ""
            ComCmd.RConfig = True
            WorkStep()
            Assert.Equal(CUShort(77), IndataConfig(1))
            Assert.Equal(CUShort(53), IndataConfig(PY_Output + 1))
            Assert.Equal("主控柜", ZK.StrWord)
            Assert.Equal("主控柜A", Config_string.控制器描述1)
            Assert.Equal("B", Config_string.控制器描述2)
        End Using
    End Sub

    <Fact>
    Public Sub RemoteCommandChangesTheStatusSeenByTheMonitor()
        Using c As New ControllerStandin()
            c.Connect()
            ' Bit 1 set in register 503 arrives in BitData(JianKong.JianKong3) as 2.
            c.Send("set 503 0x0002")
            ComCmd.RMonitorConfig = True
            WorkStep()
            Assert.Equal(CUShort(2), BitData(JianKong.JianKong3))
            Assert.Equal("HAT700", MonitorModName)
            Assert.Equal(Now.Year Mod 100, CInt(RealTimeData(Monitor.控制器时间年)))
            Assert.Equal(CUShort(49), ModConfig(159))

            ' With flag 1, the alarm reset command and WorkNum 8, the first WorkStep sends the
            ' command and sets WorkNum to 0; the second one rereads the status because
            ' RMonitorConfig is still set, and the bit is then clear.
            RemoteControlFlag = 1
            ComCmd.RemoteControl = Fun_05.报警复位
            WorkNum = 8
            WorkStep()
            Assert.Equal(CByte(0), WorkNum)
            WorkStep()
            Assert.Equal(CUShort(0), BitData(JianKong.JianKong3))
            ComCmd.RMonitorConfig = False
        End Using
    End Sub

    <Fact>
    Public Sub NoReplyGivesComDataErr()
        Dim before() As UShort = IndataConfig.Clone()
        Using c As New ControllerStandin()
            c.Connect()
        End Using
        ComCmd.RConfig = True
        WorkStep()
        Assert.True(ComData_Err)
        Assert.Equal(before, IndataConfig)
    End Sub

End Class
