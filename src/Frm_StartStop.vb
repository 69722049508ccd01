' Edits two schedules, a timed start and a timed stop, that live in the shared IndataConfig array
' at indexes 83–90 and 99–105. On load, initUI fills the lists for the current LanguageSoft and
' ReadValue copies the array into the controls. Closing the form, or showing it again while
' ReadValueFlag is False, runs WriteValue to copy the controls back. NewConfigFlag links the two:
' ReadValue rebuilds the lists when it is set, and WriteValue clears it and skips exactly one
' write. Day values are stored one higher than their list index, and the other fields are stored
' as the index itself.
Imports HAT700.Common
Public Class Frm_StartStop

    Private Sub Frm_StartStop_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

    End Sub

    Private Sub Frm_StartStop_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saves edits into IndataConfig on close. If NewConfigFlag is still set at this point,
        ' WriteValue only clears it and nothing is written.
        WriteValue()
    End Sub

    Private Sub Frm_StartStop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' initUI must run before ReadValue, because setting SelectedIndex on an empty ComboBox
        ' throws and would send ReadValue to its error message.
        initUI()
        ReadValue()
    End Sub

    Private Sub initUI()
        ' A second call (ReadValue with NewConfigFlag set) fills the lists anew.
        For Each box As ComboBox In New ComboBox() {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, ComboBox6, ComboBox7, ComboBox8, ComboBox9}
            box.Items.Clear()
        Next
        CboChkList1.ClearItems()
        CboChkList2.ClearItems()
        '语言
        If LanguageSoft = Language.简体中文 Then
            ComboBox1.Items.AddRange(Parameter.DaiZai_C)
            '定时开机****************************************
            ComboBox2.Items.AddRange(Parameter.Cycle_C)
            ComboBox3.Items.AddRange(Parameter.Str_Day_C)
            ComboBox4.BeginUpdate()
            ' The hour and minute lists start at 0 with no gaps, so an item's index equals its
            ' numeric value. For example, index 13 is hour 13, and the config stores 13.
            For i As Integer = 0 To 23
                ComboBox4.Items.Add(i & "时")
            Next
            ComboBox4.EndUpdate()
            ComboBox5.BeginUpdate()
            For i As Integer = 0 To 59
                ComboBox5.Items.Add(i & "分")
            Next
            ComboBox5.EndUpdate()
            '定时停机****************************************
            ComboBox9.Items.AddRange(Parameter.Cycle_C)
            ComboBox8.Items.AddRange(Parameter.Str_Day_C)
            ComboBox6.BeginUpdate()
            For i As Integer = 0 To 23
                ComboBox6.Items.Add(i & "时")
            Next
            ComboBox6.EndUpdate()
            ComboBox7.BeginUpdate()
            For i As Integer = 0 To 59
                ComboBox7.Items.Add(i & "分")
            Next
            ComboBox7.EndUpdate()
            '定时开机,定时停止共用变量****************************************
            CboChkList1.AddRangeItem(Parameter.Str_Week_C)
            CboChkList2.AddRangeItem(Parameter.Str_Week_C)
        ElseIf LanguageSoft = Language.繁体中文 Then
            ComboBox1.Items.AddRange(Parameter.DaiZai_TW)
            '定时开机****************************************
            ComboBox2.Items.AddRange(Parameter.Cycle_TW)
            ComboBox3.Items.AddRange(Parameter.Str_Day_TW)
            ComboBox4.BeginUpdate()
            For i As Integer = 0 To 23
                ComboBox4.Items.Add(i & "時")
            Next
            ComboBox4.EndUpdate()
            ComboBox5.BeginUpdate()
            For i As Integer = 0 To 59
                ComboBox5.Items.Add(i & "分")
            Next
            ComboBox5.EndUpdate()
            '定时停机****************************************
            ComboBox9.Items.AddRange(Parameter.Cycle_TW)
            ComboBox8.Items.AddRange(Parameter.Str_Day_TW)
            ComboBox6.BeginUpdate()
            For i As Integer = 0 To 23
                ComboBox6.Items.Add(i & "時")
            Next
            ComboBox6.EndUpdate()
            ComboBox7.BeginUpdate()
            For i As Integer = 0 To 59
                ComboBox7.Items.Add(i & "分")
            Next
            ComboBox7.EndUpdate()
            '定时开机,定时停止共用变量****************************************
            CboChkList1.AddRangeItem(Parameter.Str_Week_TW)
            CboChkList2.AddRangeItem(Parameter.Str_Week_TW)
        Else
            ComboBox1.Items.AddRange(Parameter.DaiZai_E)
            '定时开机****************************************
            ComboBox2.Items.AddRange(Parameter.Cycle_E)
            ComboBox3.Items.AddRange(Parameter.Str_Day_E)
            ComboBox4.BeginUpdate()
            For i As Integer = 0 To 23
                ' The English lists hold plain Integers, while the Chinese lists hold strings with
                ' a unit suffix. Either way only SelectedIndex is read or written, so the item
                ' type does not affect the stored value.
                ComboBox4.Items.Add(i)
            Next
            ComboBox4.EndUpdate()
            ComboBox5.BeginUpdate()
            For i As Integer = 0 To 59
                ComboBox5.Items.Add(i)
            Next
            ComboBox5.EndUpdate()
            '定时停机****************************************
            ComboBox9.Items.AddRange(Parameter.Cycle_E)
            ComboBox8.Items.AddRange(Parameter.Str_Day_E)
            ComboBox6.BeginUpdate()
            For i As Integer = 0 To 23
                ComboBox6.Items.Add(i)
            Next
            ComboBox6.EndUpdate()
            ComboBox7.BeginUpdate()
            For i As Integer = 0 To 59
                ComboBox7.Items.Add(i)
            Next
            ComboBox7.EndUpdate()
            '定时开机,定时停止共用变量****************************************
            CboChkList1.AddRangeItem(Parameter.Str_Week_E)
            CboChkList2.AddRangeItem(Parameter.Str_Week_E)
        End If
        ' Captions depend on LanguageSoft and ModName, so they are set here, after the lists, on
        ' each rebuild.
        Linguister()
    End Sub

    Private Sub ReadValue()
        ' A set NewConfigFlag means the configuration was replaced, so the lists are rebuilt
        ' before the new values are loaded.
        If NewConfigFlag = True Then
            initUI()
        End If
        Try
            '定时开机
            CheckBox1.Checked = IIf(IndataConfig(83) = 1, True, False)
            ComboBox1.SelectedIndex = IndataConfig(84)
            ' Setting this index raises ComboBox2_SelectedIndexChanged. That makes the day or week
            ' controls follow the loaded cycle before their own values are set below.
            ComboBox2.SelectedIndex = IndataConfig(85)
            ' The stored day is 1-based and the list is 0-based. A stored 5 selects index 4, the
            ' fifth entry. A stored 0 gives -1, which clears the selection.
            ComboBox3.SelectedIndex = IndataConfig(86) - 1
            CboChkList1.Value = IndataConfig(87)
            ComboBox4.SelectedIndex = IndataConfig(88)
            ComboBox5.SelectedIndex = IndataConfig(89)
            EditConfig_1.CValue = IndataConfig(90)
            '定时停机
            CheckBox2.Checked = IIf(IndataConfig(99) = 1, True, False)
            ComboBox9.SelectedIndex = IndataConfig(100)
            ComboBox8.SelectedIndex = IndataConfig(101) - 1
            CboChkList2.Value = IndataConfig(102)
            ComboBox6.SelectedIndex = IndataConfig(103)
            ComboBox7.SelectedIndex = IndataConfig(104)
            EditConfig_2.CValue = IndataConfig(105)
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub
    Private Sub WriteValue()
        If NewConfigFlag = True Then
            ' The flag is consumed here, so the next WriteValue call saves normally. Skipping this
            ' write keeps the old controls from overwriting the newly loaded configuration.
            NewConfigFlag = False
            Exit Sub
        End If
        Try
            '定时开机
            IndataConfig(83) = IIf(CheckBox1.Checked = True, 1, 0)
            IndataConfig(84) = ComboBox1.SelectedIndex
            IndataConfig(85) = ComboBox2.SelectedIndex
            ' This is the reverse of ReadValue's -1. Index 4 is stored as day 5, so reading and
            ' writing back keeps the same number.
            IndataConfig(86) = ComboBox3.SelectedIndex + 1
            IndataConfig(87) = CboChkList1.Value
            IndataConfig(88) = ComboBox4.SelectedIndex
            IndataConfig(89) = ComboBox5.SelectedIndex
            IndataConfig(90) = EditConfig_1.CValue
            '定时停机
            IndataConfig(99) = IIf(CheckBox2.Checked = True, 1, 0)
            IndataConfig(100) = ComboBox9.SelectedIndex
            IndataConfig(101) = ComboBox8.SelectedIndex + 1
            IndataConfig(102) = CboChkList2.Value
            IndataConfig(103) = ComboBox6.SelectedIndex
            IndataConfig(104) = ComboBox7.SelectedIndex
            IndataConfig(105) = EditConfig_2.CValue
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub Linguister()
        If LanguageSoft = Language.简体中文 Then
            CheckBox1.Text = "定时开机"
            Label1.Text = "带载设置"
            Label2.Text = "循环选择"
            Label3.Text = "开机时刻(日)"
            Label4.Text = "开机时刻(时)"
            Label5.Text = "开机时刻(分)"
            EditConfig_1.CName = "持续时间"

            ' When ModName equals Parameter.ContrName_HAT780, the second checkbox is captioned as
            ' a "not start" schedule instead of a stop. The config indexes it writes stay the
            ' same.
            If ModName = Parameter.ContrName_HAT780 Then
                CheckBox2.Text = "定时不开机"
            Else
                CheckBox2.Text = "定时停机"
            End If

            Label9.Text = "循环选择"
            Label8.Text = "停机时刻(日)"
            Label6.Text = "停机时刻(时)"
            Label7.Text = "停机时刻(分)"
            EditConfig_2.CName = "持续时间"
        ElseIf LanguageSoft = Language.繁体中文 Then
            CheckBox1.Text = "定時開機"
            Label1.Text = "帶載設置"
            Label2.Text = "循環選擇"
            Label3.Text = "開機時刻(日)"
            Label4.Text = "開機時刻(時)"
            Label5.Text = "開機時刻(分)"
            EditConfig_1.CName = "持續時間"

            If ModName = Parameter.ContrName_HAT780 Then
                CheckBox2.Text = "定時不開機"
            Else
                CheckBox2.Text = "定時停機"
            End If

            Label9.Text = "循環選擇"
            Label8.Text = "停機時刻(日)"
            Label6.Text = "停機時刻(時)"
            Label7.Text = "停機時刻(分)"
            EditConfig_2.CName = "持續時間"
        Else
            CheckBox1.Text = "Scheduled Run"
            Label1.Text = "Run Mode"
            Label2.Text = "Cycle Selection"
            Label3.Text = "Time(Day)"
            Label4.Text = "Time(Hour)"
            Label5.Text = "Time(Minute)"

            ' Only the English branch changes the duration captions by model. Both Chinese
            ' branches always use one caption for both editors.
            If ModName = Parameter.ContrName_HAT780 Then
                EditConfig_1.CName = "Work time"
            Else
                EditConfig_1.CName = "Duration"
            End If

            If ModName = Parameter.ContrName_HAT780 Then
                CheckBox2.Text = "Scheduled Not Run"
            Else
                CheckBox2.Text = "Scheduled Stop"
            End If

            Label9.Text = "Cycle Selection"
            Label8.Text = "Time(Day)"
            Label6.Text = "Time(Hour)"
            Label7.Text = "Time(Minute)"
            ' For the ContrName_HAT780 model, the If below replaces this caption, so its else
            ' branch decides the final text.
            EditConfig_2.CName = "Duration"

            If ModName = Parameter.ContrName_HAT780 Then
                EditConfig_2.CName = "Work time"
            Else
                EditConfig_2.CName = "Duration"
            End If
        End If
    End Sub
    '循环选择-显示刷新
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Index 0 is a day-of-month cycle, 1 is a weekly cycle using the checked-list control, and
        ' 2 is daily. Any other index, such as -1 after the list is cleared, leaves the controls
        ' as they were.
        Select Case ComboBox2.SelectedIndex
            Case 0 '日
                Label3.Enabled = True
                ComboBox3.Visible = True
                ComboBox3.Enabled = True
                CboChkList1.Visible = False
            Case 1 '星期
                Label3.Enabled = True
                ComboBox3.Visible = False
                CboChkList1.Visible = True
            Case 2 '每天
                Label3.Enabled = False
                ComboBox3.Visible = True
                ' A daily cycle keeps the day list visible but disabled, so its old selection is
                ' still saved as day index + 1 even though it is not used.
                ComboBox3.Enabled = False
                CboChkList1.Visible = False
        End Select
    End Sub
    '循环选择-显示刷新
    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox9.SelectedIndexChanged
        ' This mirrors ComboBox2's handler for the stop schedule, using ComboBox8, Label8 and
        ' CboChkList2 in place of the start controls.
        Select Case ComboBox9.SelectedIndex
            Case 0 '日
                Label8.Enabled = True
                ComboBox8.Visible = True
                ComboBox8.Enabled = True
                CboChkList2.Visible = False
            Case 1 '星期
                Label8.Enabled = True
                ComboBox8.Visible = False
                CboChkList2.Visible = True
            Case 2 '每天
                Label8.Enabled = False
                ComboBox8.Visible = True
                ComboBox8.Enabled = False
                CboChkList2.Visible = False
        End Select
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' The raw number in CValue is what the config stores. CView only shows it formatted
        ' through DisplayTime_min, so changing the display format does not change saved data.
        EditConfig_1.CView = DisplayTime_min(EditConfig_1.CValue)
    End Sub

    Private Sub EditConfig_2_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange
        EditConfig_2.CView = DisplayTime_min(EditConfig_2.CValue)
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Unchecking the box disables the whole start panel but keeps its values, and WriteValue
        ' still saves them along with the 0 flag.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = CheckBox2.Checked
    End Sub

    Private Sub Frm_StartStop_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The handler acts only when the form becomes visible, never when it is hidden.
        ' ReadValueFlag decides whether the array is loaded into the controls or the controls are
        ' saved into the array.
        If Me.Visible = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

End Class
