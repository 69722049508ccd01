' Refreshes a device-monitoring window on every Timer1 tick from shared state in the Define
' module. When communication has failed, or the reported model name differs from Define.ModName,
' every indicator is reset to an idle look and the command buttons are disabled. Otherwise the
' LEDs, status labels, alarm lists, programmable input/output rows and module information are
' redrawn from Define.BitData, Define.RealTimeData, Define.ModConfig and Define.ModuleData. Each
' bit is tested with BitState, and display text comes from GetStr or from GetDisplayStr with three
' Parameter tables. Tooltip handlers describe the four top LEDs, and closing the form clears
' Define.ComCmd.RMonitorConfig.
Partial Public Class frmWatch
    Inherits System.Windows.Forms.Form


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' A new list is built on each tick; the warning section fills it first, and the fault
        ' section then clears it and reuses it.
        Dim lstAlert As List(Of String)

        ' Or evaluates all three operands without short-circuiting, and any one of them being true
        ' selects the idle branch. Because of the model-name check, the bit decoding in the Else
        ' branch only runs while the connected model matches Define.ModName.
        If Define.ComData_Err Or Define.Com_Err Or Define.MonitorModName <> Define.ModName Then
            PicLed1.Image = My.Resources.c1
            PicLed2.Image = My.Resources.c1
            PicLed3.Image = My.Resources.c1
            PicLed4.Image = My.Resources.c1

            ' These are the same visibility states the healthy branch uses when bits 4 and 5 of
            ' BitData(7) are clear, so the idle view looks like both switches being off.
            PicL1.Visible = True
            PicL2.Visible = False
            PicL3.Visible = True
            PicL4.Visible = False

            Label51.Text = GetStr(UseStr.备用)
            Label52.Text = GetStr(UseStr.主用)

            Button11.Enabled = False
            Button12.Enabled = False
            Button15.Enabled = False
            Button13.Enabled = False
            Button14.Enabled = False
            Button21.Enabled = False
            Button19.Enabled = False
            Button20.Enabled = False
            Button17.Enabled = False
            Button16.Enabled = False
            Button18.Enabled = False

            Panel3.Visible = False
            Panel4.Visible = False

            Label65.Text = GetStr(UseStr.可编程输入口1)
            Label64.Text = GetStr(UseStr.可编程输入口2)
            Label63.Text = GetStr(UseStr.可编程输入口3)
            Label62.Text = GetStr(UseStr.可编程输入口4)
            Label61.Text = GetStr(UseStr.S1开关合闸状态)
            Label60.Text = GetStr(UseStr.S2开关合闸状态)

            ' The loop variable is typed PictureBox, so every child of Panel5 (and of Panel6
            ' below) must be a PictureBox, or the implicit cast throws at run time.
            For Each ctrl As PictureBox In Panel5.Controls
                ctrl.Image = My.Resources.开关_断
            Next

            Label74.Text = GetStr(UseStr.可编程输出口1)
            Label73.Text = GetStr(UseStr.可编程输出口2)
            Label72.Text = GetStr(UseStr.可编程输出口3)
            Label71.Text = GetStr(UseStr.可编程输出口4)
            Label70.Text = GetStr(UseStr.可编程输出口5)
            Label69.Text = GetStr(UseStr.可编程输出口6)
            Label68.Text = GetStr(UseStr.S1合闸控制输出)
            Label67.Text = GetStr(UseStr.S2合闸控制输出)

            For Each ctrl As PictureBox In Panel6.Controls
                ctrl.Image = My.Resources.LED_Gray
            Next

            ' Dashes replace the model, version, date and clock fields until valid data arrives
            ' again.
            Label75.Text = "---"
            Label66.Text = "---"
            Label59.Text = "---"
            Label58.Text = "---"
            Label54.Text = "---"
            Label21.Text = "---"

        Else
            ' The buttons are re-enabled on every healthy tick, which undoes the idle branch as
            ' soon as communication recovers.
            Button11.Enabled = True
            Button12.Enabled = True
            Button15.Enabled = True
            Button13.Enabled = True
            Button14.Enabled = True
            Button21.Enabled = True
            Button19.Enabled = True
            Button20.Enabled = True
            Button17.Enabled = True
            Button16.Enabled = True
            Button18.Enabled = True


            '主板
            If BitState(Define.BitData(1), 0) Then
                PicLed1.Image = My.Resources.c2
            Else
                PicLed1.Image = My.Resources.c1
            End If

            ' Bit 4 of BitData(7) both lights PicLed2 and swaps PicL1/PicL2, so exactly one
            ' picture of the pair is visible at a time; bit 5 drives PicLed4 with PicL3/PicL4 in
            ' the same way.
            If BitState(Define.BitData(7), 4) Then
                PicLed2.Image = My.Resources.c2
                PicL1.Visible = False
                PicL2.Visible = True
            Else
                PicLed2.Image = My.Resources.c1
                PicL1.Visible = True
                PicL2.Visible = False
            End If


            If BitState(Define.BitData(2), 0) Then
                PicLed3.Image = My.Resources.c2
            Else
                PicLed3.Image = My.Resources.c1
            End If

            If BitState(Define.BitData(7), 5) Then
                PicLed4.Image = My.Resources.c2
                PicL3.Visible = False
                PicL4.Visible = True
            Else
                PicLed4.Image = My.Resources.c1
                PicL3.Visible = True
                PicL4.Visible = False
            End If

            'ATS/主用切换
            Label51.Text = GetStr(UseStr.备用)
            Label52.Text = GetStr(UseStr.主用)
            ' Bit 10 of BitData(0) sets Label52's text and bit 11 sets Label51's text, each
            ' independently, so both labels can show the same word.
            If BitState(Define.BitData(0), 10) Then
                Label52.Text = GetStr(UseStr.主用)
            Else
                Label52.Text = GetStr(UseStr.备用)
            End If
            If BitState(Define.BitData(0), 11) Then
                Label51.Text = GetStr(UseStr.主用)
            Else
                Label51.Text = GetStr(UseStr.备用)
            End If

            '合闸指示
            If BitState(Define.BitData(0), 8) Then
                ' Bit 8 of BitData(0) decides which of the two lamps is lit; exactly one of
                ' PictureBox29 and PictureBox30 is lit on every tick.
                PictureBox29.Image = My.Resources.LED_Gray
                PictureBox30.Image = My.Resources.LED亮
            Else
                PictureBox29.Image = My.Resources.LED亮
                PictureBox30.Image = My.Resources.LED_Gray
            End If


            '历史状态
            If Define.RealTimeData(89) = 0 Then
                ' RealTimeData(88) holds the status code and RealTimeData(89) its time word. A
                ' zero time word shows the status alone. A nonzero word with bit 15 set carries
                ' minutes in its low 15 bits, so &H8005 passes 5 to DisplayTime_min. With bit 15
                ' clear, the whole word goes to DisplayTime_sec, so &H0005 is shown as 5 seconds.
                lbl_Status_S1.Text = GetDisplayStr(Parameter.Status_S1_C, Parameter.Status_S1_TW, Parameter.Status_S1_E, Define.RealTimeData(88))
            Else
                If BitState(Define.RealTimeData(89), 15) Then
                    lbl_Status_S1.Text = GetDisplayStr(Parameter.Status_S1_C, Parameter.Status_S1_TW, Parameter.Status_S1_E, Define.RealTimeData(88)) & "    " & DisplayTime_min(Define.RealTimeData(89) And &H7FFF)
                Else
                    lbl_Status_S1.Text = GetDisplayStr(Parameter.Status_S1_C, Parameter.Status_S1_TW, Parameter.Status_S1_E, Define.RealTimeData(88)) & "    " & DisplayTime_sec(Define.RealTimeData(89))
                End If
            End If

            ' The same encoding repeats for the other three rows: code 90 with time 91, code 92
            ' with time 93, and code 94 with time 95.
            If Define.RealTimeData(91) = 0 Then
                lbl_Status_S2.Text = GetDisplayStr(Parameter.Status_S2_C, Parameter.Status_S2_TW, Parameter.Status_S2_E, Define.RealTimeData(90))
            Else
                If BitState(Define.RealTimeData(91), 15) Then
                    lbl_Status_S2.Text = GetDisplayStr(Parameter.Status_S2_C, Parameter.Status_S2_TW, Parameter.Status_S2_E, Define.RealTimeData(90)) & "    " & DisplayTime_min(Define.RealTimeData(91) And &H7FFF)
                Else
                    lbl_Status_S2.Text = GetDisplayStr(Parameter.Status_S2_C, Parameter.Status_S2_TW, Parameter.Status_S2_E, Define.RealTimeData(90)) & "    " & DisplayTime_sec(Define.RealTimeData(91))
                End If
            End If

            If Define.RealTimeData(93) = 0 Then
                lbl_Status_Gen.Text = GetDisplayStr(Parameter.Status_Gen_C, Parameter.Status_Gen_TW, Parameter.Status_Gen_E, Define.RealTimeData(92))
            Else
                If BitState(Define.RealTimeData(93), 15) Then
                    lbl_Status_Gen.Text = GetDisplayStr(Parameter.Status_Gen_C, Parameter.Status_Gen_TW, Parameter.Status_Gen_E, Define.RealTimeData(92)) & "    " & DisplayTime_min(Define.RealTimeData(93) And &H7FFF)
                Else
                    lbl_Status_Gen.Text = GetDisplayStr(Parameter.Status_Gen_C, Parameter.Status_Gen_TW, Parameter.Status_Gen_E, Define.RealTimeData(92)) & "    " & DisplayTime_sec(Define.RealTimeData(93))
                End If
            End If

            If Define.RealTimeData(95) = 0 Then
                lbl_Status_ATS.Text = GetDisplayStr(Parameter.Status_ATS_C, Parameter.Status_ATS_TW, Parameter.Status_ATS_E, Define.RealTimeData(94))
            Else
                If BitState(Define.RealTimeData(95), 15) Then
                    lbl_Status_ATS.Text = GetDisplayStr(Parameter.Status_ATS_C, Parameter.Status_ATS_TW, Parameter.Status_ATS_E, Define.RealTimeData(94)) & "    " & DisplayTime_min(Define.RealTimeData(95) And &H7FFF)
                Else
                    lbl_Status_ATS.Text = GetDisplayStr(Parameter.Status_ATS_C, Parameter.Status_ATS_TW, Parameter.Status_ATS_E, Define.RealTimeData(94)) & "    " & DisplayTime_sec(Define.RealTimeData(95))
                End If
            End If

            ' Both panels are hidden in the idle branch and are shown again only here, after their
            ' labels hold decoded values.
            Panel3.Visible = True
            Panel4.Visible = True

            '报警指示
            SetLed(1, 9, PictureBox1, False)
            ' SetLed takes a word number, a bit number and the picture box to update; the alarm
            ' lamps pass False here, while the output lamps further down pass True.
            SetLed(1, 10, PictureBox2, False)
            SetLed(1, 13, PictureBox3, False)
            SetLed(1, 14, PictureBox4, False)
            SetLed(1, 11, PictureBox5, False)
            SetLed(1, 12, PictureBox6, False)

            ' Words 1, 2 and 3 are mixed in this group, so the order of the picture boxes does not
            ' follow the bit order.
            SetLed(3, 1, PictureBox7, False)
            SetLed(3, 2, PictureBox8, False)
            SetLed(2, 9, PictureBox28, False)
            SetLed(2, 10, PictureBox16, False)
            SetLed(2, 13, PictureBox15, False)
            SetLed(2, 14, PictureBox14, False)
            SetLed(2, 11, PictureBox13, False)
            SetLed(2, 12, PictureBox12, False)
            SetLed(3, 4, PictureBox11, False)
            SetLed(3, 5, PictureBox10, False)

            '警告报警
            lstAlert = New List(Of String)

            ' Warning bits come from BitData(4): bits 0 to 5, 7, 8 and 9. The order of the Add
            ' calls fixes the order in which warnings are listed.
            If BitState(Define.BitData(4), 0) Then lstAlert.Add(GetStr(UseStr.S1负载过流警告))
            If BitState(Define.BitData(4), 1) Then lstAlert.Add(GetStr(UseStr.S2负载过流警告))
            If BitState(Define.BitData(4), 2) Then lstAlert.Add(GetStr(UseStr.强制分断警告报警))
            If BitState(Define.BitData(4), 3) Then lstAlert.Add(GetStr(UseStr.电池欠压警告))
            If BitState(Define.BitData(4), 4) Then lstAlert.Add(GetStr(UseStr.电池过压警告))
            If BitState(Define.BitData(4), 5) Then lstAlert.Add(GetStr(UseStr.同步失败警告))
            If BitState(Define.BitData(4), 7) Then lstAlert.Add(GetStr(UseStr.同侧电源并联警告))


            If BitState(Define.BitData(4), 8) Then lstAlert.Add(GetStr(UseStr.S1_PT断线))
            If BitState(Define.BitData(4), 9) Then lstAlert.Add(GetStr(UseStr.S2_PT断线))

            '验证警告数量和内容
            If lstAlert.Count <> ListBox1.Items.Count Then
                ' ListBox1 is rebuilt only when the count differs, or when the loop below finds a
                ' current warning that the box lacks. An identical set leaves the box alone, so
                ' its selection is not cleared every tick. The same entries in a different order
                ' count as identical.
                ListBox1.Items.Clear()
                ListBox1.Items.AddRange(lstAlert.ToArray)
            Else
                For Each al As String In lstAlert
                    If Not ListBox1.Items.Contains(al) Then
                        ListBox1.Items.Clear()
                        ListBox1.Items.AddRange(lstAlert.ToArray)
                        Exit For
                    End If
                Next
            End If

            If ListBox1.Items.Count > 0 Then
                ' The label shows the number of entries in parentheses, for example "(3)" for
                ' three warnings.
                Label57.Text = GetStr(UseStr.警告报警) & "(" & ListBox1.Items.Count & ")"
                ' Flipping the color on each tick makes the label blink yellow and white at the
                ' timer interval. When the list empties, the color is forced back to white so it
                ' never stays yellow.
                If Label57.BackColor <> Color.Yellow Then
                    Label57.BackColor = Color.Yellow
                Else
                    Label57.BackColor = Color.White
                End If
            Else
                Label57.Text = GetStr(UseStr.警告报警) & "(0)"
                Label57.BackColor = Color.White
            End If

            '故障报警
            lstAlert.Clear()
            ' Fault bits come from BitData(3): bits 1, 2, 4, 5 and 7 to 15. The list cleared just
            ' above is reused, so no warning text carries over into the fault list.
            If BitState(Define.BitData(3), 1) Then lstAlert.Add(GetStr(UseStr.S1合闸失败))
            If BitState(Define.BitData(3), 2) Then lstAlert.Add(GetStr(UseStr.S1分闸失败))
            If BitState(Define.BitData(3), 4) Then lstAlert.Add(GetStr(UseStr.S2合闸失败))
            If BitState(Define.BitData(3), 5) Then lstAlert.Add(GetStr(UseStr.S2分闸失败))

            If BitState(Define.BitData(3), 8) Then lstAlert.Add(GetStr(UseStr.S1负载过流跳闸))
            If BitState(Define.BitData(3), 9) Then lstAlert.Add(GetStr(UseStr.S2负载过流跳闸))

            If BitState(Define.BitData(3), 7) Then lstAlert.Add(GetStr(UseStr.ATS闭锁))
            If BitState(Define.BitData(3), 10) Then lstAlert.Add(GetStr(UseStr.强制分断故障))

            If BitState(Define.BitData(3), 11) Then lstAlert.Add(GetStr(UseStr.S1发电机组故障))
            If BitState(Define.BitData(3), 12) Then lstAlert.Add(GetStr(UseStr.S2发电机组故障))

            If BitState(Define.BitData(3), 13) Then lstAlert.Add(GetStr(UseStr.开关脱扣报警))
            If BitState(Define.BitData(3), 14) Then lstAlert.Add(GetStr(UseStr.同步失败故障))
            If BitState(Define.BitData(3), 15) Then lstAlert.Add(GetStr(UseStr.两路同时合闸故障))

            '验证故障数量和内容
            If lstAlert.Count <> ListBox2.Items.Count Then
                ' This applies the same count-then-contents check as the warning list, so ListBox2
                ' is only rebuilt when its set of faults changes.
                ListBox2.Items.Clear()
                ListBox2.Items.AddRange(lstAlert.ToArray)
            Else
                For Each al As String In lstAlert
                    If Not ListBox2.Items.Contains(al) Then
                        ListBox2.Items.Clear()
                        ListBox2.Items.AddRange(lstAlert.ToArray)
                        Exit For
                    End If
                Next
            End If

            If ListBox2.Items.Count > 0 Then
                Label10.Text = GetStr(UseStr.故障报警) & "(" & ListBox2.Items.Count & ")"
                ' The label blinks red and white while any fault is listed, and it turns white
                ' when there are none.
                If Label10.BackColor <> Color.Red Then
                    Label10.BackColor = Color.Red
                Else
                    Label10.BackColor = Color.White
                End If
            Else
                Label10.Text = GetStr(UseStr.故障报警) & "(0)"
                Label10.BackColor = Color.White
            End If


            '模块
            Label65.Text = GetDisplayStr(Parameter.Input_700_33_C, Parameter.Input_700_33_TW, Parameter.Input_700_33_E, Define.ModConfig(134))
            ' The four programmable input labels read ModConfig at even offsets 134, 136, 138 and
            ' 140, one entry every two positions. All four share the Input_700_33 tables, and the
            ' last two rows keep fixed text.
            Label64.Text = GetDisplayStr(Parameter.Input_700_33_C, Parameter.Input_700_33_TW, Parameter.Input_700_33_E, Define.ModConfig(136))
            Label63.Text = GetDisplayStr(Parameter.Input_700_33_C, Parameter.Input_700_33_TW, Parameter.Input_700_33_E, Define.ModConfig(138))
            Label62.Text = GetDisplayStr(Parameter.Input_700_33_C, Parameter.Input_700_33_TW, Parameter.Input_700_33_E, Define.ModConfig(140))
            Label61.Text = GetStr(UseStr.S1开关合闸状态)
            Label60.Text = GetStr(UseStr.S2开关合闸状态)

            ' The first argument selects 5 for the four programmable inputs and 7 for the two
            ' switch-state rows; the second argument is the bit number within it.
            SetInput(5, 0, PictureBox37)
            SetInput(5, 1, PictureBox36)
            SetInput(5, 2, PictureBox35)
            SetInput(5, 3, PictureBox34)
            '7号板卡的输入
            SetInput(7, 4, PictureBox33)
            SetInput(7, 5, PictureBox32)

            ' The output labels step through ModConfig in twos, from 159 to 169, one entry for
            ' each of the six programmable outputs.
            Label74.Text = GetDisplayStr(Parameter.Output_C, Parameter.Output_TW, Parameter.Output_E, Define.ModConfig(159))
            Label73.Text = GetDisplayStr(Parameter.Output_C, Parameter.Output_TW, Parameter.Output_E, Define.ModConfig(161))
            Label72.Text = GetDisplayStr(Parameter.Output_C, Parameter.Output_TW, Parameter.Output_E, Define.ModConfig(163))
            Label71.Text = GetDisplayStr(Parameter.Output_C, Parameter.Output_TW, Parameter.Output_E, Define.ModConfig(165))
            Label70.Text = GetDisplayStr(Parameter.Output_C, Parameter.Output_TW, Parameter.Output_E, Define.ModConfig(167))
            Label69.Text = GetDisplayStr(Parameter.Output_C, Parameter.Output_TW, Parameter.Output_E, Define.ModConfig(169))
            Label68.Text = GetStr(UseStr.S1合闸控制输出)
            Label67.Text = GetStr(UseStr.S2合闸控制输出)
            ' The output lamps pass True to SetLed. Group 6 covers bits 0 to 5 of the six
            ' programmable outputs, and group 7 uses bits 0 and 2 for the two closing-control
            ' rows.
            SetLed(6, 0, PictureBox46, True)
            SetLed(6, 1, PictureBox45, True)
            SetLed(6, 2, PictureBox44, True)
            SetLed(6, 3, PictureBox43, True)
            SetLed(6, 4, PictureBox42, True)
            SetLed(6, 5, PictureBox41, True)

            '7号
            SetLed(7, 0, PictureBox40, True)
            SetLed(7, 2, PictureBox39, True)

            ' Each RemoteOutput call gets the same ModConfig index as the matching output label
            ' above, plus that row's two buttons.
            RemoteOutput(159, Btn_11, Btn_12)
            RemoteOutput(161, Button1, Button2)
            RemoteOutput(163, Button3, Button4)
            RemoteOutput(165, Button5, Button6)
            RemoteOutput(167, Button7, Button8)
            RemoteOutput(169, Button9, Button10)

            '帮助信息
            '模块信息
            '型号
            Label75.Text = Define.MonitorModName
            '版本号
            Label66.Text = "V" & Format(Define.ModuleData(5) / 10, "0.0")
            '出厂日期
            Label59.Text = Format(Define.ModuleData(7), "00") & "-" & Format(Define.ModuleData(8), "00") & "-" & Format(Define.ModuleData(9), "00")
            '硬件版本
            Label58.Text = "V" & Format(Define.ModuleData(10) / 10, "0.0")
            '制造日期
            Label54.Text = Format(Define.ModuleData(12), "00") & "-" & Format(Define.ModuleData(13), "00") & "-" & Format(Define.ModuleData(14), "00")
            '当前时间
            Label21.Text = "20" & Format(Define.RealTimeData(100), "00") & "-" & Format(Define.RealTimeData(101), "00") & "-" & Format(Define.RealTimeData(102), "00") & "(" & Define.RealTimeData(103) & ") " & Format(Define.RealTimeData(104), "00") & ":" & Format(Define.RealTimeData(105), "00") & ":" & Format(Define.RealTimeData(106), "00")

        End If
    End Sub

    ''' <summary>
    ''' One handler serves all four top LEDs. sender.name is resolved by late binding, and it is
    ''' matched against each LED's Name to choose the tooltip text.
    ''' </summary>
    Private Sub PicLed2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicLed4.MouseEnter, PicLed3.MouseEnter, PicLed2.MouseEnter, PicLed1.MouseEnter
        Dim strTip As String = ""
        ' A sender that matches none of the four names keeps the empty string, so its tooltip is
        ' set to blank text.
        Select Case sender.name
            Case PicLed1.Name
                strTip = GetStr(UseStr.一路电压正常)
            Case PicLed2.Name
                strTip = GetStr(UseStr.一路合闸指示)
            Case PicLed3.Name
                strTip = GetStr(UseStr.二路电压正常)
            Case PicLed4.Name
                strTip = GetStr(UseStr.二路合闸指示)
        End Select
        ' The tooltip text is assigned again on each mouse entry, so it follows whatever GetStr
        ' returns at that moment.
        ToolTip1.SetToolTip(sender, strTip)

    End Sub

    Private Sub PicLed4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicLed4.MouseLeave, PicLed3.MouseLeave, PicLed2.MouseLeave, PicLed1.MouseLeave
        ' The tooltip is hidden explicitly when the pointer leaves, rather than waiting for
        ' ToolTip1's own timeout.
        ToolTip1.Hide(sender)
    End Sub

    Private Sub frmWatch_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The shared request flag in Define.ComCmd is reset each time this form closes.
        Define.ComCmd.RMonitorConfig = False
    End Sub
End Class
