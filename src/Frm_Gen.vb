''' <summary>
''' Edits generator start/stop and voltage settings held in the shared IndataConfig array by copying
''' its numeric slots to and from the form's controls. On load, initUI fills the start-type list and
''' captions for the current LanguageSoft, and ReadValue then copies slots between 62 and 78 into
''' the controls. Closing the form, or becoming visible while ReadValueFlag is clear, runs
''' WriteValue to copy them back. NewConfigFlag is shared state: when it is set, ReadValue rebuilds
''' the list, and the next WriteValue clears the flag and writes nothing. Each check box enables or
''' disables its own panel.
''' </summary>
Public Class Frm_Gen

    Private Sub Frm_Gen_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
    End Sub

    Private Sub Frm_Gen_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saving on close lets edits reach IndataConfig without an explicit save step; if
        ' NewConfigFlag is set, this close only clears the flag and writes nothing.
        WriteValue()
    End Sub

    Private Sub Frm_Gen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' initUI must run before ReadValue because the combo box needs its items before
        ' SelectedIndex is set from slot 64; otherwise that assignment throws and ReadValue stops
        ' at its first line.
        initUI()
        ReadValue()
    End Sub
    Private Sub initUI()
        ' Clearing first stops repeated calls, such as the one from ReadValue when NewConfigFlag
        ' is set, from adding the start-type list twice.
        ComboBox1.Items.Clear()
        If LanguageSoft = Language.简体中文 Then
            ComboBox1.Items.AddRange(StartType_C)  '启动方式
        ElseIf LanguageSoft = Language.繁体中文 Then
            ComboBox1.Items.AddRange(StartType_TW)  '启动方式
        Else
            ' Any language other than the two Chinese ones gets the English list, matching the
            ' Else branch in Linguister.
            ComboBox1.Items.AddRange(StartType_E)
        End If
        Call Linguister() '语言切换
    End Sub
    Private Sub ReadValue()
        ' When NewConfigFlag is set, the list and captions are rebuilt before reading, as on Load.
        If NewConfigFlag Then initUI()
        ' The assignments run in order inside one Try, so a failing one (for example slot 64
        ' outside the combo box's item range) leaves every later control with its previous value
        ' and only shows a message.
        Try
            ComboBox1.SelectedIndex = IndataConfig(64)
            EditConfig_1.CValue = IndataConfig(62)
            EditConfig_2.CValue = IndataConfig(63)
            EditConfig_3.CValue = IndataConfig(65)
            EditConfig_4.CValue = IndataConfig(66)
            EditConfig_5.CValue = IndataConfig(67)
            ' A flag counts as checked only when it equals 1, so any other value unchecks the box.
            ' If this changes Checked, CheckBox1_CheckedChanged enables or disables Panel2 to
            ' match.
            CheckBox1.Checked = IIf(IndataConfig(70) = 1, True, False)
            CheckBox2.Checked = IIf(IndataConfig(75) = 1, True, False)
            EditConfig_6.CValue = IndataConfig(76)
            EditConfig_7.CValue = IndataConfig(77)
            EditConfig_8.CValue = IndataConfig(78)
            CheckBox3.Checked = IIf(IndataConfig(71) = 1, True, False)
            EditConfig_9.CValue = IndataConfig(72)
            EditConfig_10.CValue = IndataConfig(73)
            EditConfig_11.CValue = IndataConfig(74)
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", vbInformation, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        If NewConfigFlag Then
            ' The skipped write happens only once. The flag is reset, so the next close or
            ' VisibleChanged write copies the controls normally.
            NewConfigFlag = 0
        Else
            Try
                ' The index is stored unchanged, so having no selection writes -1 into slot 64.
                IndataConfig(64) = ComboBox1.SelectedIndex
                IndataConfig(62) = EditConfig_1.CValue
                IndataConfig(63) = EditConfig_2.CValue
                IndataConfig(65) = EditConfig_3.CValue
                IndataConfig(66) = EditConfig_4.CValue
                IndataConfig(67) = EditConfig_5.CValue
                ' Check box states are written back as 1 or 0, the reverse of ReadValue's mapping.
                IndataConfig(70) = IIf(CheckBox1.Checked, 1, 0)
                IndataConfig(75) = IIf(CheckBox2.Checked, 1, 0)
                IndataConfig(76) = EditConfig_6.CValue
                IndataConfig(77) = EditConfig_7.CValue
                IndataConfig(78) = EditConfig_8.CValue
                IndataConfig(71) = IIf(CheckBox3.Checked, 1, 0)
                IndataConfig(72) = EditConfig_9.CValue
                IndataConfig(73) = EditConfig_10.CValue
                IndataConfig(74) = EditConfig_11.CValue
            Catch ex As Exception
                MsgBox(Me.Text + " - WriteValue() Error!", vbInformation, "提示")
            End Try
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Disabling Panel2 does not clear its controls, so WriteValue still saves the values they
        ' hold whether or not this box is checked.
        Panel2.Enabled = CheckBox1.Checked
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = CheckBox2.Checked
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel5.Enabled = CheckBox3.Checked
    End Sub
    Private Sub Linguister()
        If LanguageSoft = Language.简体中文 Then
            GroupBox2.Text = "基本设置"
            Label1.Text = "S1、S2发电开机方式"
            EditConfig_1.CName = "开机延时时间"
            ' Only the Chinese captions give the HAT780 model a longer stop-delay label; the
            ' English branch uses "Stop Delay" for every model.
            If ModName = ContrName_HAT780 Then
                EditConfig_2.CName = "发电机组停止延时时间"
            Else
                EditConfig_2.CName = "停机延时时间"
            End If

            EditConfig_3.CName = "S1循环运行时间"
            EditConfig_4.CName = "S2循环运行时间"
            EditConfig_5.CName = "供电延时"
            CheckBox1.Text = "电池电压"
            CheckBox2.Text = "过压警告"
            EditConfig_6.CName = "设置值"
            EditConfig_7.CName = "返回值"
            EditConfig_8.CName = "延时值"
            CheckBox3.Text = "欠压警告"
            EditConfig_9.CName = "设置值"
            EditConfig_10.CName = "返回值"
            EditConfig_11.CName = "延时值"
        ElseIf LanguageSoft = Language.繁体中文 Then
            GroupBox2.Text = "基本設置"
            Label1.Text = "S1、S2發電開機方式"
            EditConfig_1.CName = "開機延時時間"
            If ModName = ContrName_HAT780 Then
                EditConfig_2.CName = "發電機組停止延時時間"
            Else
                EditConfig_2.CName = "停機延時時間"
            End If

            EditConfig_3.CName = "S1循環運行時間"
            EditConfig_4.CName = "S2循環運行時間"
            EditConfig_5.CName = "供電延時"
            CheckBox1.Text = "電池電壓"
            CheckBox2.Text = "過壓警告"
            EditConfig_6.CName = "設置值"
            EditConfig_7.CName = "返回值"
            EditConfig_8.CName = "延時值"
            CheckBox3.Text = "欠壓警告"
            EditConfig_9.CName = "設置值"
            EditConfig_10.CName = "返回值"
            EditConfig_11.CName = "延時值"
        Else  '英文
            GroupBox2.Text = "Basic Settings"
            Label1.Text = "S1,S2 Gen Start Type"
            EditConfig_1.CName = "Start Delay"
            EditConfig_2.CName = "Stop Delay"
            EditConfig_3.CName = "S1 Cycle Running Time"
            EditConfig_4.CName = "S2 Cycle Running Time"
            EditConfig_5.CName = "Genset Avaible Time"
            CheckBox1.Text = "Battery Voltage "
            CheckBox2.Text = "Over Volt Alarm"
            EditConfig_6.CName = "Set Value"
            EditConfig_7.CName = "Return"
            EditConfig_8.CName = "Delay"
            CheckBox3.Text = "Under Voltage Warn"
            EditConfig_9.CName = "Set Value"
            EditConfig_10.CName = "Return"
            EditConfig_11.CName = "Delay"
        End If
    End Sub

    Private Sub EditConfig_1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.Load

    End Sub

    Private Sub EditConfig_3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_3.Load

    End Sub

    Private Sub EditConfig_3_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange
        ' CView shows CValue formatted by DisplayTime_min, so the stored number stays unchanged
        ' and only the display is converted; EditConfig_4 works the same way.
        EditConfig_3.CView = DisplayTime_min(EditConfig_3.CValue)
    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = DisplayTime_min(EditConfig_4.CValue)
    End Sub

    Private Sub Frm_Gen_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Becoming hidden does nothing. On becoming visible, ReadValueFlag chooses the direction:
        ' when set, the controls are reloaded from IndataConfig; when clear, the current control
        ' values are pushed into it.
        If Me.Visible Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
End Class
