''' <summary>
''' The main window, shown as the program shows it, with its pages opened from the tree as a user
''' opens them.
''' </summary>
Public MustInherit Class ShownMainWindow
    Implements IDisposable

    Protected ReadOnly Main As New FrmMain

    Public Sub New()
        If COM.IsOpen Then COM.Close()
        Main.Show()
        ModName = "HAT700"
        LanguageSoft = Language.简体中文
        IndataConfig_Init()
        IndataConfig = InitConfig.Clone()
    End Sub

    Protected Function Open(Of T As Form)(Optional ByVal Node As String = Nothing) As T
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(If(Node, GetType(T).Name))
        Return CType(fr, T)
    End Function

    ''' <summary>Lets the window run, as its message loop would, until Done holds.</summary>
    Protected Sub WaitFor(ByVal Done As Func(Of Boolean), Optional ByVal Seconds As Integer = 15)
        Dim t As DateTime = Now
        Do Until Done() OrElse (Now - t).TotalSeconds > Seconds
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Assert.True(Done())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ComTimer.Stop()
        Main_Work.MainForm = Nothing
        fr.Close()
        Main.Dispose()
        ModName = "HAT700"
    End Sub

End Class
