Imports System.IO.Ports
''' <summary>
''' The main window: the menus, the page tree, the panel that hosts the page in Define.fr, the
''' port and address on the tool strip and the progress bar on the status strip.
''' </summary>
Public Class FrmMain

    ''' <summary>Culture of each Define.Language member, for LanguageHelper.SetLanguage.</summary>
    Private ReadOnly LanguageCulture() As String = {"zh-CN", "en", "zh-TW"}
    ''' <summary>Texts of the tree nodes, in the order of TreeView1.Nodes.</summary>
    Private ReadOnly NodeText_C() As String = {"交流电延时", "交流电压", "发电机组", "定时开停机", "输出设置", "监控"}
    Private ReadOnly NodeText_TW() As String = {"交流電延時", "交流電壓", "發電機組", "定時開停機", "輸出設置", "監控"}
    Private ReadOnly NodeText_E() As String = {"AC Delay", "AC Voltage", "Genset", "Scheduled Run", "Outputs", "Monitor"}

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Main_Work.MainForm = Me
        SysInit()
        LoadDefaults()
        COM.BaudRate = _BaudRate
        COM.StopBits = _StopBits

        ComPortToolStripComboBox.Items.AddRange(SerialPort.GetPortNames())
        ComPortToolStripComboBox.Items.Add("USB")
        ComPortToolStripComboBox.Text = ComPort
        ModAddrToolStripComboBox.SelectedItem = CShort(ModAddr)
        For Each name As String In Parameter.ContrName
            ModelToolStripMenuItem.DropDownItems.Add(name, Nothing, AddressOf ModelMenuItem_Click)
        Next
        ApplyLanguage()
        Main_Work.StartWork()
    End Sub

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not closeWithNoAlert Then
            If MsgBox(Info(info_Text.确定退出程序), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Info(info_Text.提示)) <> MsgBoxResult.Yes Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        If ComTimer IsNot Nothing Then ComTimer.Stop()
        SaveConfig()
    End Sub

    ''' <summary>
    ''' Closes the shown page (its FormClosed writes its values into IndataConfig) and shows
    ''' NewPage inside Panel1 as Define.fr.
    ''' </summary>
    Public Sub ShowPage(ByVal NewPage As Form)
        fr.Close()
        Main_Work.ModConfigRead = False
        fr = NewPage
        fr.TopLevel = False
        fr.FormBorderStyle = FormBorderStyle.None
        Panel1.Controls.Add(fr)
        fr.Show()
    End Sub

    ''' <summary>
    ''' After new data: the shown page is closed with NewConfigFlag set, so its WriteValue leaves
    ''' IndataConfig alone, and opened again, so its Load shows the new values.
    ''' </summary>
    Public Sub ReloadPage()
        If InvokeRequired Then
            Invoke(New MethodInvoker(AddressOf ReloadPage))
            Exit Sub
        End If
        If Not fr.Visible Or TreeView1.SelectedNode Is Nothing Then Exit Sub
        NewConfigFlag = True
        ShowPage(NewPage(TreeView1.SelectedNode))
        NewConfigFlag = False
    End Sub

    ''' <summary>Each node is named after the page class it shows.</summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ShowPage(NewPage(e.Node))
    End Sub

    ''' <summary>A new page for Node; the monitor node opens the monitor of the model.</summary>
    Private Function NewPage(ByVal Node As TreeNode) As Form
        Dim name As String = Node.Name
        If name = "Monitor" Then name = IIf(ModName = Parameter.ContrName_HAT780, "frmWatch780", "frmWatch")
        Return Activator.CreateInstance(Type.GetType("HAT700." & name))
    End Function

    Private Sub ComPortToolStripComboBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComPortToolStripComboBox.TextChanged
        ComPort = ComPortToolStripComboBox.Text
        USB_Com = (ComPort = "USB")
    End Sub

    Private Sub ModAddrToolStripComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModAddrToolStripComboBox.SelectedIndexChanged
        ModAddr = CByte(ModAddrToolStripComboBox.SelectedItem)
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        LoadDefaults()
        Config_string = Nothing
        ReloadPage()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Using dlg As New OpenFileDialog
            dlg.Filter = "HGM (*.hgm)|*.hgm"
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            If LoadConfigs(dlg.FileName) Then
                CheckModel()
                ReloadPage()
            End If
        End Using
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Using dlg As New SaveFileDialog
            dlg.Filter = "HGM (*.hgm)|*.hgm"
            dlg.DefaultExt = "hgm"
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            If Not SaveFile(dlg.FileName) Then MsgBox(Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(info_Text.提示))
        End Using
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub ReadConfigToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReadConfigToolStripMenuItem.Click
        ComCmd.RConfig = True
    End Sub

    Private Sub WriteConfigToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteConfigToolStripMenuItem.Click
        ComCmd.WConfig = True
    End Sub

    ''' <summary>Another model: its defaults are loaded and the shown page opened again.</summary>
    Private Sub ModelMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ModName = CType(sender, ToolStripItem).Text
        CheckModel()
        LoadDefaults()
        ReloadPage()
    End Sub

    ''' <summary>The default table of ModName becomes the configuration.</summary>
    Private Sub LoadDefaults()
        IndataConfig_Init()
        IndataConfig = InitConfig.Clone()
    End Sub

    Private Sub CheckModel()
        For Each item As ToolStripMenuItem In ModelToolStripMenuItem.DropDownItems
            item.Checked = (item.Text = ModName)
        Next
    End Sub

    Private Sub LanguageMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChineseToolStripMenuItem.Click, EnglishToolStripMenuItem.Click, TraditionalChineseToolStripMenuItem.Click
        If sender Is EnglishToolStripMenuItem Then
            LanguageSoft = Language.英文
        ElseIf sender Is TraditionalChineseToolStripMenuItem Then
            LanguageSoft = Language.繁体中文
        Else
            LanguageSoft = Language.简体中文
        End If
        ApplyLanguage()
        ReloadPage()
    End Sub

    ''' <summary>Texts of the window, its menus and tree in LanguageSoft; checks the model.</summary>
    Private Sub ApplyLanguage()
        LanguageHelper.SetLanguage(LanguageCulture(LanguageSoft), Me)
        For i As Integer = 0 To TreeView1.Nodes.Count - 1
            TreeView1.Nodes(i).Text = GetDisplayStr(NodeText_C, NodeText_TW, NodeText_E, i)
        Next
        ChineseToolStripMenuItem.Checked = (LanguageSoft = Language.简体中文)
        EnglishToolStripMenuItem.Checked = (LanguageSoft = Language.英文)
        TraditionalChineseToolStripMenuItem.Checked = (LanguageSoft = Language.繁体中文)
        CheckModel()
    End Sub

End Class
