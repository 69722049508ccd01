''' <summary>The monitor pages, live against the controller stand-in.</summary>
Public Class MonitorTests
    Inherits ShownMainWindow

    <Fact>
    Public Sub MonitorShowsAlarmsAndSendsRemoteCommands()
        Using c As New ControllerStandin()
            c.Connect()
            Dim page As frmWatch = Open(Of frmWatch)("Monitor")
            ' Waiting for today's date in Label21 makes sure the page has received monitor data
            ' before any field is checked.
            WaitFor(Function() page.Label21.Text.StartsWith(Format(Now, "yyyy-MM-dd")))
            Assert.Equal("V1.2", page.Label66.Text)
            Assert.Equal("HAT700", page.Label75.Text)
            ' With no alarms the headers stop blinking, white.
            Assert.Equal(System.Drawing.Color.White, page.Label57.BackColor)
            Assert.Equal(System.Drawing.Color.White, page.Label10.BackColor)

            c.Send("set 504 0x0008")
            WaitFor(Function() page.ListBox1.Items.Contains("电池欠压警告"))

            page.Button21.PerformClick()
            WaitFor(Function() page.ListBox1.Items.Count = 0)
            ' The alarm reset goes out as exactly one function-5 request, and it clears the
            ' warning list.
            Assert.Equal(1, c.Requests(5))

            ' An overcurrent trip is a fault, not a warning.
            c.Send("set 503 0x0100")
            WaitFor(Function() page.ListBox2.Items.Count = 1)
            Assert.Equal(0, page.ListBox1.Items.Count)
        End Using
        WaitFor(Function() Not CType(fr, frmWatch).Button21.Enabled)
    End Sub

    <Fact>
    Public Sub HAT780MonitorDrivesRelaysSevenToTenAndGoesOfflineOnAnotherModel()
        ModName = Parameter.ContrName_HAT780
        Using c As New ControllerStandin("HAT780")
            c.Connect()
            ' Setting register 3213 to 53 makes the controller report the remote-output function
            ' for relay 7, which RemoteOutput needs before Button22 can show.
            c.Send("set 3213 53")
            Dim page As frmWatch780 = Open(Of frmWatch780)("Monitor")
            WaitFor(Function() page.Button22.Visible And page.Button21.Enabled)
            Assert.Equal("V1.2", page.Label66.Text)

            page.Button22.PerformClick()
            WaitFor(Function() BitState(BitData(JianKong.JianKong6), JianKong6.可编程输出口7状态))
            page.Button23.PerformClick()
            WaitFor(Function() Not BitState(BitData(JianKong.JianKong6), JianKong6.可编程输出口7状态))
        End Using
        Using c As New ControllerStandin("HAT700")
            c.Connect()
            Dim page As frmWatch780 = CType(fr, frmWatch780)
            ' When a HAT700 answers instead, the HAT780 page goes offline: the buttons are
            ' disabled, the status shows dashes and the headers are white.
            WaitFor(Function() MonitorModName = "HAT700")
            WaitFor(Function() Not page.Button21.Enabled)
            Assert.Equal("  - - -", page.lbl_Status_S1.Text)
            Assert.Equal(System.Drawing.Color.White, page.Label57.BackColor)
        End Using
    End Sub

End Class
