''' <summary>
''' Work of the main window that the other modules reach: the progress bar, the push of the
''' shown page's values into IndataConfig, and the communication loop on Define.ComTimer.
''' </summary>
Module Main_Work

    ''' <summary>
    ''' The main window as created on the UI thread; My.Forms gives each thread its own default
    ''' instance, so the timer thread reaches the window only through this field.
    ''' </summary>
    Public MainForm As FrmMain
    Public ProBarCurrentValue As Integer

    ''' <summary>
    ''' Moves the status strip's progress bar to v (0..100); -1 means done: the bar is reset and
    ''' hidden.
    ''' </summary>
    Public Sub SetProgressBarValue(ByVal v As Integer)
        ProBarCurrentValue = Math.Max(0, Math.Min(v, 100))
        If MainForm Is Nothing Then Exit Sub
        If MainForm.InvokeRequired Then
            MainForm.Invoke(New Action(Of Integer)(AddressOf SetProgressBarValue), v)
            Exit Sub
        End If
        MainForm.ToolStripProgressBar1.Value = ProBarCurrentValue
        MainForm.ToolStripProgressBar1.Visible = v >= 0
    End Sub

    ''' <summary>
    ''' Hides and shows the page in fr with ReadValueFlag False, so its VisibleChanged runs
    ''' WriteValue and its controls' values reach IndataConfig.
    ''' </summary>
    Public Sub UI_Set_fr_From()
        If MainForm IsNot Nothing AndAlso MainForm.InvokeRequired Then
            MainForm.Invoke(New MethodInvoker(AddressOf UI_Set_fr_From))
            Exit Sub
        End If
        ReadValueFlag = False
        If fr.Visible Then
            fr.Hide()
            fr.Show()
        End If
        ReadValueFlag = True
    End Sub


    ''' <summary>First offset of each settings group in IndataConfig, in BigConfig order.</summary>
    Private ReadOnly GroupPY() As Integer = {PY_ACVolt, PY_ATS, PY_Gens, PY_Timer, PY_Load, PY_Input, PY_Output, PY_Module, PY_Total}
    ''' <summary>Set once ModConfig has been read for the monitor that is open; a new page clears it.</summary>
    Public ModConfigRead As Boolean

    ''' <summary>Starts the communication loop: one step per tick of ComTimer.</summary>
    Public Sub StartWork()
        ReDim ModConfig(PY_Total - 1)
        ComTimer = New Timers.Timer(100)
        ComTimer.AutoReset = False
        AddHandler ComTimer.Elapsed, AddressOf ComTimer_Elapsed
        ComTimer.Start()
    End Sub

    Private Sub ComTimer_Elapsed(ByVal sender As Object, ByVal e As Timers.ElapsedEventArgs)
        Try
            If Not Com_Hold Then WorkStep()
        Catch ex As Exception
            debugPrint(ex.ToString, True)
        Finally
            ComTimer.Start()
        End Try
    End Sub

    ''' <summary>
    ''' One step of the loop: the pending remote command, else a configuration read or write, else
    ''' the character list, else the monitor data.
    ''' </summary>
    Public Sub WorkStep()
        If WorkNum <> 8 And Not (ComCmd.RConfig Or ComCmd.WConfig Or ComCmd.ReadUcode Or ComCmd.RMonitorConfig) Then Exit Sub
        If Not OpenCom() Then
            If ComCmd.RConfig Then ShowInfo(info_Text.读取数据失败)
            If ComCmd.WConfig Then ShowInfo(info_Text.写入数据失败)
            ComCmd.RConfig = False
            ComCmd.WConfig = False
            WorkNum = 0
            Exit Sub
        End If

        If WorkNum = 8 Then
            ReadWriteData(ModAddr, 5, Addr_Fun_05 + ComCmd.RemoteControl, IIf(RemoteControlFlag = 1, &HFF00, 0))
            WorkNum = 0
        ElseIf ComCmd.RConfig Then
            ComCmd.RConfig = False
            ReadConfig()
        ElseIf ComCmd.WConfig Then
            ComCmd.WConfig = False
            WriteConfig()
        ElseIf ComCmd.ReadUcode Then
            If ReadUcode() Then ComCmd.ReadUcode = False
        Else
            If Not ModConfigRead Then
                Dim buf() As UShort = ModConfig.Clone()
                ModConfigRead = ReadGroups(buf, False)
                If Not ModConfigRead Then Exit Sub
                ModConfig = buf
            End If
            If ReadWriteData(ModAddr, 3, Addr_JianKong, JianKong.总数) Then Array.Copy(InData, BitData, BitData.Length)
            If ReadWriteData(ModAddr, 3, Addr_Monitor, RealTimeData.Length) Then Array.Copy(InData, RealTimeData, RealTimeData.Length)
            If ReadWriteData(ModAddr, 3, Addr_ModuleInfo, ModuleInfo.总数) Then
                Array.Copy(InData, ModuleData, ModuleData.Length)
                Dim model As Integer = ModuleData(ModuleInfo.产品型号)
                If model < Parameter.ContrName.Length Then MonitorModName = Parameter.ContrName(model) Else MonitorModName = ""
            End If
        End If
    End Sub

    ''' <summary>Reads the eight settings groups into Target; with ShowProgress the bar moves 10 a group.</summary>
    Private Function ReadGroups(ByVal Target() As UShort, ByVal ShowProgress As Boolean) As Boolean
        For g As Integer = 0 To BigConfig.总数 - 1
            Dim count As Integer = GroupPY(g + 1) - GroupPY(g)
            If Not ReadWriteData(ModAddr, 3, Addr_ACVolt + 200 * g, count) Then Return False
            Array.Copy(InData, 0, Target, GroupPY(g), count)
            If ShowProgress Then SetProgressBarValue((g + 1) * 10)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Reads the character list: register 20001 holds the count, 20002.. one UTF-16 code each.
    ''' </summary>
    Private Function ReadUcode() As Boolean
        If Not ReadWriteData(ModAddr, 3, ZK.ChineseUcodeRead_Addr + 1, 1) Then Return False
        Dim count As Integer = InData(0)
        Dim word As New Text.StringBuilder
        If count > 0 Then
            If Not ReadWriteData(ModAddr, 3, ZK.ChineseUcodeRead_Addr + 2, count) Then Return False
            For i As Integer = 0 To count - 1
                word.Append(ChrW(InData(i)))
            Next
        End If
        ZK.StrWord = word.ToString
        Return True
    End Function

    Private Sub ReadConfig()
        SetProgressBarValue(0)
        Dim buf() As UShort = IndataConfig.Clone()
        Dim ok As Boolean = ReadGroups(buf, True) AndAlso ReadUcode()
        SetProgressBarValue(-1)
        If ok Then
            IndataConfig = buf
            Config_string_Conversion_B()
            If MainForm IsNot Nothing Then MainForm.ReloadPage()
            ShowInfo(info_Text.模块配置读取完成)
        Else
            ShowInfo(info_Text.读取数据失败)
        End If
    End Sub

    Private Sub WriteConfig()
        SetProgressBarValue(0)
        UI_Set_fr_From()
        Config_string_Conversion_A()
        Dim ok As Boolean = True
        If ZK.WriteNewChinese Then
            WriteUcode()
            If Not ComData_Err Then ClrFlashZK()
            If Not ComData_Err Then WriteFlashZK()
            ok = Not ComData_Err
            If ok Then ZK.WriteNewChinese = False
        End If
        For g As Integer = 0 To BigConfig.总数 - 1
            For i As Integer = GroupPY(g) To GroupPY(g + 1) - 1
                If ok Then ok = ReadWriteData(ModAddr, 6, Addr_ACVolt + 200 * g + i - GroupPY(g), IndataConfig(i))
            Next
            SetProgressBarValue((g + 1) * 12)
        Next
        SetProgressBarValue(-1)
        ShowInfo(IIf(ok, info_Text.模块配置写入完成, info_Text.写入数据失败))
    End Sub

    ''' <summary>Shows a result message over the main window without holding up the loop.</summary>
    Private Sub ShowInfo(ByVal Text As info_Text)
        If MainForm IsNot Nothing Then
            MainForm.BeginInvoke(New MethodInvoker(Sub() MsgBox(Info(Text), MsgBoxStyle.Information, Info(info_Text.提示))))
        End If
    End Sub

End Module
