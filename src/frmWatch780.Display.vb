' Refreshes a device-monitoring form on each Timer1 tick from shared data arrays: BitData for
' status bits, RealTimeData for status codes, countdowns and clock, ModConfig for configured port
' functions, and ModuleData for version and date fields. Each tick takes one of two paths: if the
' link reports an error or the monitored model name differs from Define.ModName, every indicator
' is reset to a neutral state and the command buttons are disabled. Otherwise buttons are
' re-enabled and each indicator is redrawn from the current array contents. Helper routines such
' as SetLed, SetInput, SetLedOutPut and RemoteOutput each receive a word index, a bit or config
' value and the target control.
Imports System.Runtime.InteropServices
Imports System.IO.Ports
Partial Public Class frmWatch780
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' VB's Or evaluates all three conditions. Any one being true sends this tick to the reset
        ' branch, so data read for a different model name is never shown.
        If Define.ComData_Err Or Define.Com_Err Or Define.MonitorModName <> Define.ModName Then
            PicLed1.Image = My.Resources.c1 : PicLed3.Image = My.Resources.c1
            PictureBox29.Image = My.Resources.LED_Gray : PictureBox30.Image = My.Resources.LED_Gray
            LedB1.Visible = False : Led1.Visible = False : LedB2.Visible = False : Led2.Visible = False
            PM1.Image = My.Resources.开关_竖上开 : PB1.Image = My.Resources.开关_竖上开 : PM2.Image = My.Resources.开关_竖下开 : PB2.Image = My.Resources.开关_竖下开
            ' The labels are hidden but still get their default texts, so they show sensible text
            ' again when the normal branch makes them visible.
            Label52.Visible = False : Label51.Visible = False : Label51.Text = GetStr(UseStr.备用) : Label52.Text = GetStr(UseStr.主用)
            Button11.Enabled = False : Button12.Enabled = False : Button15.Enabled = False : Button13.Enabled = False : Button14.Enabled = False
            Button21.Enabled = False : Button19.Enabled = False : Button20.Enabled = False : Button17.Enabled = False : Button16.Enabled = False
            Button18.Enabled = False
            Panel3.Visible = False : Panel4.Visible = False
            lbl_Status_S1.Text = "  - - -" : lbl_Status_S2.Text = "  - - -" : lbl_Status_Gen.Text = "  - - -" : lbl_Status_ATS.Text = "  - - -"
            Label65.Text = GetStr(UseStr.可编程输入口1) : Label64.Text = GetStr(UseStr.可编程输入口2) : Label63.Text = GetStr(UseStr.可编程输入口3) : Label62.Text = GetStr(UseStr.可编程输入口4)
            Label22.Text = GetStr(UseStr.可编程输入口5) : Label23.Text = GetStr(UseStr.可编程输入口6) : Label24.Text = GetStr(UseStr.可编程输入口7) : Label25.Text = GetStr(UseStr.可编程输入口8)
            Label61.Text = GetStr(UseStr.S1开关合闸状态) : Label60.Text = GetStr(UseStr.S2开关合闸状态)
            ' The loop casts every child of Panel5 to PictureBox, so any other kind of control
            ' placed in that panel would throw InvalidCastException here. Panel6 below has the
            ' same requirement.
            For Each pic In Panel5.Controls
                CType(pic, PictureBox).Image = My.Resources.开关_断
            Next
            Label74.Text = GetStr(UseStr.可编程输出口1) : Label73.Text = GetStr(UseStr.可编程输出口2) : Label72.Text = GetStr(UseStr.可编程输出口3) : Label71.Text = GetStr(UseStr.可编程输出口4)
            Label70.Text = GetStr(UseStr.可编程输出口5) : Label69.Text = GetStr(UseStr.可编程输出口6) : Label26.Text = GetStr(UseStr.可编程输出口7) : Label27.Text = GetStr(UseStr.可编程输出口8)
            Label28.Text = GetStr(UseStr.可编程输出口9) : Label29.Text = GetStr(UseStr.可编程输出口10)
            Label68.Text = GetStr(UseStr.S1合闸控制输出) : Label67.Text = GetStr(UseStr.S2合闸控制输出)
            For Each pic In Panel6.Controls
                CType(pic, PictureBox).Image = My.Resources.LED_Gray
            Next
            Label75.Text = "---" : Label66.Text = "---" : Label59.Text = "---" : Label58.Text = "---" : Label54.Text = "---" : Label21.Text = "---"
            ' Emptying both lists means the normal branch's compare-and-rebuild step starts from
            ' zero entries once data is valid again.
            ListBox1.Items.Clear() : ListBox2.Items.Clear()
            ' Resets the background that the normal branch toggles to make the alarm headers
            ' blink, so they never stay stuck yellow or red.
            Label57.BackColor = Color.White : Label10.BackColor = Color.White
        Else
            Button11.Enabled = True : Button12.Enabled = True : Button15.Enabled = True : Button13.Enabled = True : Button14.Enabled = True
            Button21.Enabled = True : Button19.Enabled = True : Button20.Enabled = True : Button17.Enabled = True : Button16.Enabled = True
            Button18.Enabled = True
            ' Each image pair below follows one status bit: bit 4 and bit 5 of word 7 drive PM1
            ' and PM2, and the same bits of word 12 drive PB1 and PB2. Each picture's Led/LedB
            ' marker is shown only while its bit is set.
            If BitState(BitData(1), 0) Then PicLed1.Image = My.Resources.c2 Else PicLed1.Image = My.Resources.c1
            If BitState(BitData(7), 4) Then
                PM1.Image = My.Resources.开关_竖上合 : Led1.Visible = True
            Else
                PM1.Image = My.Resources.开关_竖上开 : Led1.Visible = False
            End If
            If BitState(BitData(2), 0) Then PicLed3.Image = My.Resources.c2 Else PicLed3.Image = My.Resources.c1
            If BitState(BitData(7), 5) Then
                PM2.Image = My.Resources.开关_竖下合 : Led2.Visible = True
            Else
                PM2.Image = My.Resources.开关_竖下开 : Led2.Visible = False
            End If
            If BitState(BitData(12), 4) Then
                PB1.Image = My.Resources.开关_竖上合 : LedB1.Visible = True
            Else
                PB1.Image = My.Resources.开关_竖上开 : LedB1.Visible = False
            End If
            If BitState(BitData(12), 5) Then
                PB2.Image = My.Resources.开关_竖下合 : LedB2.Visible = True
            Else
                PB2.Image = My.Resources.开关_竖下开 : LedB2.Visible = False
            End If

            ' The defaults set here are immediately replaced by the two bit tests that follow. Bit
            ' 10 of word 0 decides Label52's text and bit 11 decides Label51's.
            Label52.Visible = True : Label51.Visible = True : Label51.Text = GetStr(UseStr.备用) : Label52.Text = GetStr(UseStr.主用)
            If BitState(BitData(0), 10) Then Label52.Text = GetStr(UseStr.主用) Else Label52.Text = GetStr(UseStr.备用)
            If BitState(BitData(0), 11) Then Label51.Text = GetStr(UseStr.主用) Else Label51.Text = GetStr(UseStr.备用)
            ' Bit 8 of word 0 selects which of the two LEDs is lit. Exactly one of PictureBox29
            ' and PictureBox30 shows LED亮 at any time.
            If BitState(BitData(0), 8) Then
                PictureBox29.Image = My.Resources.LED_Gray : PictureBox30.Image = My.Resources.LED亮
            Else
                PictureBox29.Image = My.Resources.LED亮 : PictureBox30.Image = My.Resources.LED_Gray
            End If

            ' Each status line pairs a code word (88, 90, 92, 94) with a timer word (89, 91, 93,
            ' 95). A timer of 0 shows only the text. If bit 15 is set, the low 15 bits go to
            ' DisplayTime_min, so &H8005 becomes DisplayTime_min(5). Otherwise the whole value
            ' goes to DisplayTime_sec, so 5 becomes DisplayTime_sec(5).
            If RealTimeData(89) = 0 Then
                lbl_Status_S1.Text = GetDisplayStr(Status_S1_C, Status_S1_TW, Status_S1_E, RealTimeData(88))
            ElseIf BitState(RealTimeData(89), 15) Then
                lbl_Status_S1.Text = GetDisplayStr(Status_S1_C, Status_S1_TW, Status_S1_E, RealTimeData(88)) & "    " & DisplayTime_min(RealTimeData(89) And &H7FFF)
            Else
                lbl_Status_S1.Text = GetDisplayStr(Status_S1_C, Status_S1_TW, Status_S1_E, RealTimeData(88)) & "    " & DisplayTime_sec(RealTimeData(89))
            End If
            If RealTimeData(91) = 0 Then
                lbl_Status_S2.Text = GetDisplayStr(Status_S2_C, Status_S2_TW, Status_S2_E, RealTimeData(90))
            ElseIf BitState(RealTimeData(91), 15) Then
                lbl_Status_S2.Text = GetDisplayStr(Status_S2_C, Status_S2_TW, Status_S2_E, RealTimeData(90)) & "    " & DisplayTime_min(RealTimeData(91) And &H7FFF)
            Else
                lbl_Status_S2.Text = GetDisplayStr(Status_S2_C, Status_S2_TW, Status_S2_E, RealTimeData(90)) & "    " & DisplayTime_sec(RealTimeData(91))
            End If
            If RealTimeData(93) = 0 Then
                lbl_Status_Gen.Text = GetDisplayStr(Status_Gen_C, Status_Gen_TW, Status_Gen_E, RealTimeData(92))
            ElseIf BitState(RealTimeData(93), 15) Then
                lbl_Status_Gen.Text = GetDisplayStr(Status_Gen_C, Status_Gen_TW, Status_Gen_E, RealTimeData(92)) & "    " & DisplayTime_min(RealTimeData(93) And &H7FFF)
            Else
                lbl_Status_Gen.Text = GetDisplayStr(Status_Gen_C, Status_Gen_TW, Status_Gen_E, RealTimeData(92)) & "    " & DisplayTime_sec(RealTimeData(93))
            End If
            If RealTimeData(95) = 0 Then
                lbl_Status_ATS.Text = GetDisplayStr(Status_ATS_780_C, Status_ATS_780_TW, Status_ATS_780_E, RealTimeData(94))
            ElseIf BitState(RealTimeData(95), 15) Then
                lbl_Status_ATS.Text = GetDisplayStr(Status_ATS_780_C, Status_ATS_780_TW, Status_ATS_780_E, RealTimeData(94)) & "    " & DisplayTime_min(RealTimeData(95) And &H7FFF)
            Else
                lbl_Status_ATS.Text = GetDisplayStr(Status_ATS_780_C, Status_ATS_780_TW, Status_ATS_780_E, RealTimeData(94)) & "    " & DisplayTime_sec(RealTimeData(95))
            End If
            ' The panels were hidden in the reset branch and are only shown once the status text
            ' above has been filled in.
            Panel3.Visible = True : Panel4.Visible = True

            ' Bits 9–14 of word 1, and bits 1 and 2 of word 3, light the first LED column. The
            ' second column below uses the same bits of word 2 and bits 4 and 5 of word 3.
            SetLed(1, 9, PictureBox1, False)
            SetLed(1, 10, PictureBox2, False)
            SetLed(1, 13, PictureBox3, False)
            SetLed(1, 14, PictureBox4, False)
            SetLed(1, 11, PictureBox5, False)
            SetLed(1, 12, PictureBox6, False)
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

            ' Builds the set of active warnings from word 4. Bit 6 is not tested, so it never adds
            ' an entry.
            Dim Tmplist As New List(Of String)
            If BitState(BitData(4), 0) Then Tmplist.Add(GetStr(UseStr.S1负载过流警告))
            If BitState(BitData(4), 1) Then Tmplist.Add(GetStr(UseStr.S2负载过流警告))
            If BitState(BitData(4), 2) Then Tmplist.Add(GetStr(UseStr.强制分断警告报警))
            If BitState(BitData(4), 3) Then Tmplist.Add(GetStr(UseStr.电池欠压警告))
            If BitState(BitData(4), 4) Then Tmplist.Add(GetStr(UseStr.电池过压警告))
            If BitState(BitData(4), 5) Then Tmplist.Add(GetStr(UseStr.同步失败警告))
            If BitState(BitData(4), 7) Then Tmplist.Add(GetStr(UseStr.同侧电源并联警告))

            ' The list is cleared and refilled only when the count changes or an active warning is
            ' missing from it. While the set stays the same the ListBox is left alone, so a
            ' selection or scroll position survives the repeated ticks. For example, if two
            ' warnings remain and both are already listed, nothing is touched; if one of them is
            ' swapped for another, the list is rebuilt.
            If Tmplist.Count <> ListBox1.Items.Count Then
                ListBox1.Items.Clear()
                ListBox1.Items.AddRange(Tmplist.ToArray)
            Else
                For Each tempStr In Tmplist
                    If Not ListBox1.Items.Contains(tempStr) Then
                        ListBox1.Items.Clear()
                        ListBox1.Items.AddRange(Tmplist.ToArray)
                        Exit For
                    End If
                Next
            End If

            If ListBox1.Items.Count > 0 Then
                Label57.Text = GetStr(UseStr.警告报警) & "(" & ListBox1.Items.Count & ")"
                ' This alternates yellow and white on every tick while any warning is listed, so
                ' the header blinks at the timer's interval. With no warnings it stays white.
                If Label57.BackColor <> Color.Yellow Then Label57.BackColor = Color.Yellow Else Label57.BackColor = Color.White
            Else : Label57.Text = GetStr(UseStr.警告报警) + "(0)" : Label57.BackColor = Color.White
            End If

            ' The same list object is reused for the fault set from word 3. Bits 1, 2, 4, 5 and
            ' 8–14 are tested; bits 0, 3, 6 and 7 are not.
            Tmplist.Clear()
            If BitState(BitData(3), 1) Then Tmplist.Add(GetStr(UseStr.S1合闸失败))
            If BitState(BitData(3), 2) Then Tmplist.Add(GetStr(UseStr.S1分闸失败))
            If BitState(BitData(3), 4) Then Tmplist.Add(GetStr(UseStr.S2合闸失败))
            If BitState(BitData(3), 5) Then Tmplist.Add(GetStr(UseStr.S2分闸失败))

            If BitState(BitData(3), 8) Then Tmplist.Add(GetStr(UseStr.S1负载过流跳闸))
            If BitState(BitData(3), 9) Then Tmplist.Add(GetStr(UseStr.S2负载过流跳闸))
            If BitState(BitData(3), 10) Then Tmplist.Add(GetStr(UseStr.强制分断故障报警))
            If BitState(BitData(3), 11) Then Tmplist.Add(GetStr(UseStr.S1发电机组故障))
            If BitState(BitData(3), 12) Then Tmplist.Add(GetStr(UseStr.S2发电机组故障))
            If BitState(BitData(3), 13) Then Tmplist.Add(GetStr(UseStr.开关脱扣报警))
            If BitState(BitData(3), 14) Then Tmplist.Add(GetStr(UseStr.同步失败故障))

            ' Same compare-before-rebuild rule as the warning list, applied to ListBox2.
            If Tmplist.Count <> ListBox2.Items.Count Then
                ListBox2.Items.Clear()
                ListBox2.Items.AddRange(Tmplist.ToArray)
            Else
                For Each tempStr In Tmplist
                    If Not ListBox2.Items.Contains(tempStr) Then
                        ListBox2.Items.Clear()
                        ListBox2.Items.AddRange(Tmplist.ToArray)
                        Exit For
                    End If
                Next
            End If

            If ListBox2.Items.Count > 0 Then
                Label10.Text = GetStr(UseStr.故障报警) & "(" & ListBox2.Items.Count & ")"
                ' Faults blink red and white, using the same per-tick toggle as the warning
                ' header.
                If Label10.BackColor <> Color.Red Then Label10.BackColor = Color.Red Else Label10.BackColor = Color.White
            Else : Label10.Text = GetStr(UseStr.故障报警) + "(0)" : Label10.BackColor = Color.White
            End If


            ' The eight input labels take their text from the even ModConfig indices 134 to 148,
            ' one entry every two indices, looked up through GetDisplayStr in the Input_780
            ' tables.
            Label65.Text = GetDisplayStr(Input_780_C, Input_780_TW, Input_780_E, ModConfig(134))
            Label64.Text = GetDisplayStr(Input_780_C, Input_780_TW, Input_780_E, ModConfig(136))
            Label63.Text = GetDisplayStr(Input_780_C, Input_780_TW, Input_780_E, ModConfig(138))
            Label62.Text = GetDisplayStr(Input_780_C, Input_780_TW, Input_780_E, ModConfig(140))
            Label22.Text = GetDisplayStr(Input_780_C, Input_780_TW, Input_780_E, ModConfig(142))
            Label23.Text = GetDisplayStr(Input_780_C, Input_780_TW, Input_780_E, ModConfig(144))
            Label24.Text = GetDisplayStr(Input_780_C, Input_780_TW, Input_780_E, ModConfig(146))
            Label25.Text = GetDisplayStr(Input_780_C, Input_780_TW, Input_780_E, ModConfig(148))
            Label61.Text = GetStr(UseStr.S1开关合闸状态) : Label60.Text = GetStr(UseStr.S2开关合闸状态)

            ' Bits 0–7 of word 5 drive the eight programmable-input pictures. Bits 4 and 5 of word
            ' 7, which also drive PM1 and PM2 above, feed the two remaining inputs.
            SetInput(5, 0, PictureBox37)
            SetInput(5, 1, PictureBox36)
            SetInput(5, 2, PictureBox35)
            SetInput(5, 3, PictureBox34)
            SetInput(5, 4, PictureBox38)

            SetInput(5, 5, PictureBox31)
            SetInput(5, 6, PictureBox27)
            SetInput(5, 7, PictureBox9)
            SetInput(7, 4, PictureBox33)
            SetInput(7, 5, PictureBox32)

            ' The ten output labels read the odd ModConfig indices 159 to 177.
            Label74.Text = GetDisplayStr(Output_780_C, Output_780_TW, Output_780_E, ModConfig(159))
            Label73.Text = GetDisplayStr(Output_780_C, Output_780_TW, Output_780_E, ModConfig(161))
            Label72.Text = GetDisplayStr(Output_780_C, Output_780_TW, Output_780_E, ModConfig(163))
            Label71.Text = GetDisplayStr(Output_780_C, Output_780_TW, Output_780_E, ModConfig(165))
            Label70.Text = GetDisplayStr(Output_780_C, Output_780_TW, Output_780_E, ModConfig(167))
            Label69.Text = GetDisplayStr(Output_780_C, Output_780_TW, Output_780_E, ModConfig(169))
            Label26.Text = GetDisplayStr(Output_780_C, Output_780_TW, Output_780_E, ModConfig(171))
            Label27.Text = GetDisplayStr(Output_780_C, Output_780_TW, Output_780_E, ModConfig(173))
            Label28.Text = GetDisplayStr(Output_780_C, Output_780_TW, Output_780_E, ModConfig(175))
            Label29.Text = GetDisplayStr(Output_780_C, Output_780_TW, Output_780_E, ModConfig(177))
            Label68.Text = GetStr(UseStr.S1合闸控制输出) : Label67.Text = GetStr(UseStr.S2合闸控制输出)

            ' Each output LED receives its odd function entry, the even entry just before it (158
            ' to 176), and bits 0–9 of word 6 in order. The True flag differs from the False
            ' passed for the status LEDs above.
            SetLedOutPut(ModConfig(159), ModConfig(158), 6, 0, PictureBox46, True)
            SetLedOutPut(ModConfig(161), ModConfig(160), 6, 1, PictureBox45, True)
            SetLedOutPut(ModConfig(163), ModConfig(162), 6, 2, PictureBox44, True)
            SetLedOutPut(ModConfig(165), ModConfig(164), 6, 3, PictureBox43, True)
            SetLedOutPut(ModConfig(167), ModConfig(166), 6, 4, PictureBox42, True)

            SetLedOutPut(ModConfig(169), ModConfig(168), 6, 5, PictureBox41, True)
            SetLedOutPut(ModConfig(171), ModConfig(170), 6, 6, PictureBox47, True)
            SetLedOutPut(ModConfig(173), ModConfig(172), 6, 7, PictureBox48, True)
            SetLedOutPut(ModConfig(175), ModConfig(174), 6, 8, PictureBox49, True)
            SetLedOutPut(ModConfig(177), ModConfig(176), 6, 9, PictureBox50, True)

            ' Bits 0 and 2 of word 7 drive the last two output pictures. The remaining pairs of
            ' buttons are handed to RemoteOutput with their Config_Output item.
            SetLed(7, 0, PictureBox40, True)
            SetLed(7, 2, PictureBox39, True)
            RemoteOutput(Config_Output.Output_M1_OpenClose, Btn_11, Btn_12)
            RemoteOutput(Config_Output.Output_M2_OpenClose, Button1, Button2)
            RemoteOutput(Config_Output.Output_B1_OpenClose, Button3, Button4)
            RemoteOutput(Config_Output.Output_B2_OpenClose, Button5, Button6)
            RemoteOutput(Config_Output.Output_OutPort5_OpenClose, Button7, Button8)
            RemoteOutput(Config_Output.Output_OutPort6_OpenClose, Button9, Button10)
            RemoteOutput(Config_Output.Output_OutPort7_OpenClose, Button22, Button23)
            RemoteOutput(Config_Output.Output_OutPort8_OpenClose, Button24, Button25)
            RemoteOutput(Config_Output.Output_OutPort9_OpenClose, Button26, Button27)
            RemoteOutput(Config_Output.Output_OutPort10_OpenClose, Button28, Button29)
            Label75.Text = Define.MonitorModName
            ' Version values are stored as tenths: ModuleData(5) = 23 is shown as "V2.3".
            ' ModuleData(10) below works the same way.
            Label66.Text = "V" & Format(ModuleData(5) / 10, "0.0")
            ' Each date part is padded to two digits, so 7 becomes "07". Three consecutive
            ' ModuleData slots (7–9 and 12–14) form each date.
            Label59.Text = Format(ModuleData(7), "00") & "-" & Format(ModuleData(8), "00") & "-" & Format(ModuleData(9), "00") '生产日期
            Label58.Text = "V" & Format(ModuleData(10) / 10, "0.0")
            Label54.Text = Format(ModuleData(12), "00") & "-" & Format(ModuleData(13), "00") & "-" & Format(ModuleData(14), "00") '出厂日期
            ' RealTimeData(100) holds a two-digit year, so "20" is prefixed to it.
            ' RealTimeData(103) is inserted unpadded inside the parentheses, while the hour,
            ' minute and second words 104–106 are padded to two digits.
            Label21.Text = "20" & Format(RealTimeData(100), "00") & "-" & Format(RealTimeData(101), "00") & "-" & Format(RealTimeData(102), "00") _
                           & "(" & RealTimeData(103) & ") " & Format(RealTimeData(104), "00") & ":" & Format(RealTimeData(105), "00") & ":" & Format(RealTimeData(106), "00") '系统时间
        End If
    End Sub
End Class
