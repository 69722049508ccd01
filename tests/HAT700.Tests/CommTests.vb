Public Class CommTests

    <Fact>
    Public Sub ReadsTheMonitorBlockInTwoChunks()
        Using c As New ControllerStandin()
            c.Connect()
            Assert.True(ReadWriteData(ModAddr, 3, Addr_Monitor, Monitor.总数 + 1))
            Assert.False(ComData_Err)
            Assert.Equal(156, InData.Length)
            Assert.Equal(Now.Year Mod 100, CInt(InData(Monitor.控制器时间年)))
            Assert.Equal(CUShort(400), InData(Monitor.UAB1))
            ' A block this long comes back in two function-3 requests, yet InData holds the whole
            ' block of 156 values.
            Assert.Equal(2, c.Requests(3))
        End Using
    End Sub

    <Fact>
    Public Sub WrongCrcIsRetriedThenReportedAsFailure()
        Using c As New ControllerStandin()
            c.Connect()
            c.Send("badcrc 3")
            Assert.False(ReadWriteData(ModAddr, 3, Addr_JianKong, JianKong.总数))
            Assert.True(ComData_Err)
            Assert.Equal(3, c.Requests(3))
            Assert.True(ReadWriteData(ModAddr, 3, Addr_JianKong, JianKong.总数))
            Assert.False(ComData_Err)
        End Using
    End Sub

    <Fact>
    Public Sub FlashTransferOnAClosedPortFailsAndFreesTheLoop()
        If COM.IsOpen Then COM.Close()
        Com_Err = False
        Assert.False(ReadWriteZiKu(0, 9, &H803C000, 0))
        Assert.True(ComData_Err)
        Assert.False(Com_Hold)
    End Sub

    <Fact>
    Public Sub UsbCarriesFramesWithASequenceNumber()
        Using c As New ControllerStandin("HAT780")
            c.Connect(Usb:=True)
            Assert.True(ReadWriteData(ModAddr, 3, Addr_ModuleInfo, ModuleInfo.总数))
            Assert.Equal(CUShort(1), InData(ModuleInfo.产品型号))
            Assert.Contains(c.Lines(), Function(l) l.StartsWith("fn=3 rx " & Hex(YzCode).ToLower.PadLeft(2, "0"c) & " 03"))
        End Using
        USB_Com = False
    End Sub

End Class
