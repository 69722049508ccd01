Imports System.IO.Ports
''' <summary>
''' The main window: the page tree, the panel that hosts the page in Define.fr, the port and
''' address on the tool strip and the progress bar on the status strip.
''' </summary>
Public Class FrmMain

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Main_Work.MainForm = Me
        SysInit()
        IndataConfig_Init()
        IndataConfig = InitConfig.Clone()
        COM.BaudRate = _BaudRate
        COM.StopBits = _StopBits

        ComPortToolStripComboBox.Items.AddRange(SerialPort.GetPortNames())
        ComPortToolStripComboBox.Items.Add("USB")
        ComPortToolStripComboBox.Text = ComPort
        ModAddrToolStripComboBox.SelectedItem = CShort(ModAddr)
    End Sub

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not closeWithNoAlert Then
            If MsgBox(Info(info_Text.确定退出程序), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Info(info_Text.提示)) <> MsgBoxResult.Yes Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        SaveConfig()
    End Sub

    ''' <summary>
    ''' Closes the shown page (its FormClosed writes its values into IndataConfig) and shows
    ''' NewPage inside Panel1 as Define.fr.
    ''' </summary>
    Public Sub ShowPage(ByVal NewPage As Form)
        fr.Close()
        fr = NewPage
        fr.TopLevel = False
        fr.FormBorderStyle = FormBorderStyle.None
        Panel1.Controls.Add(fr)
        fr.Show()
    End Sub

End Class
