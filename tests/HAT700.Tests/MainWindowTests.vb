''' <summary>
''' Drives FrmMain and LoadConfigs the way a user would: loading a file made for an unknown model,
''' choosing New for the HAT780, and switching language from the menu. The refusal test checks that
''' a refused file leaves ModName and IndataConfig as they were, with MessageBoxes closing the box
''' the call opens. ModName is shared by every test class and the tests run one at a time, so each
''' test that changes it sets it back to HAT700.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub FileOfAnUnknownModelIsRefused()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "hat700_other.hgm")
        IO.File.WriteAllText(file, "<Controller><Info><ConName>XYZ900</ConName></Info><Config /></Controller>")
        ModName = "HAT700"
        IndataConfig_Init()
        IndataConfig = InitConfig.Clone()
        Using boxes As New MessageBoxes
            Assert.False(LoadConfigs(file))
            Assert.True(boxes.Closed > 0)
        End Using
        Assert.Equal("HAT700", ModName)
        Assert.Equal(InitConfig, IndataConfig)
    End Sub

    <Fact>
    Public Sub NewGivesTheDefaultsOfTheModel()
        Using frm As New FrmMain
            ModName = Parameter.ContrName_HAT780
            ReDim IndataConfig(PY_Total - 1)
            frm.NewToolStripMenuItem.PerformClick()
            Assert.Equal(CUShort(91), IndataConfig(167))
            Assert.Equal(CUShort(28), IndataConfig(138))
            ModName = "HAT700"
        End Using
    End Sub

    <Fact>
    Public Sub LanguageMenuSwitchesTheMenuTexts()
        Using frm As New FrmMain
            frm.EnglishToolStripMenuItem.PerformClick()
            Assert.Equal(Language.英文, LanguageSoft)
            Assert.Equal("File", frm.FileToolStripMenuItem.Text)
            Assert.Equal("Address", frm.ModAddrToolStripLabel.Text)
            frm.TraditionalChineseToolStripMenuItem.PerformClick()
            Assert.Equal("檔案", frm.FileToolStripMenuItem.Text)
            Assert.False(LanguageHelper.SetLanguage("no-such-language", frm))
            frm.ChineseToolStripMenuItem.PerformClick()
            Assert.Equal("文件", frm.FileToolStripMenuItem.Text)
        End Using
    End Sub

End Class
