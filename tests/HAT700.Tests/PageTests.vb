''' <summary>The settings pages.</summary>
Public Class PageTests
    Inherits ShownMainWindow

    <Fact>
    Public Sub PagesShowTheTableAndWriteEditsBackOnLeaving()
        ' Open switches pages through the tree, and a page writes its edits into IndataConfig only
        ' when it is left, so the 33 shows in IndataConfig(0) only once Frm_Gen has opened.
        Dim delay As Frm_Delay = Open(Of Frm_Delay)()
        Assert.Equal(10L, delay.EditConfig_1.CValue)
        Assert.Equal("10s", delay.EditConfig_1.CView.Trim)
        delay.EditConfig_1.CValue = 33

        Dim gen As Frm_Gen = Open(Of Frm_Gen)()
        Assert.Equal(CUShort(33), IndataConfig(0))
        Assert.Equal(0, gen.ComboBox1.SelectedIndex)
        Assert.Equal("12h", gen.EditConfig_3.CView.Trim)
        gen.ComboBox1.SelectedIndex = 2

        Open(Of Frm_Output)()
        ' ComboBox1's index 2 is stored as the value 2 in slot 64 once Frm_Gen is left.
        Assert.Equal(CUShort(2), IndataConfig(64))
    End Sub

    <Fact>
    Public Sub PagesShownAgainForNewDataListEachEntryOnce()
        ' The item counts must equal the length of their source arrays, which shows that showing a
        ' page again does not list its entries twice; ComboBox6 of Frm_StartStop has 24 items.
        Dim gen As Frm_Gen = ShowAgainWithNewConfig(Of Frm_Gen)()
        Assert.Equal(Parameter.StartType_C.Length, gen.ComboBox1.Items.Count)
        Dim output As Frm_Output = ShowAgainWithNewConfig(Of Frm_Output)()
        Assert.Equal(Parameter.OutputAv_C.Length, output.ComboBox1.Items.Count)
        Assert.Equal(Parameter.Output_C.Length, output.ComboBox12.Items.Count)
        Dim startStop As Frm_StartStop = ShowAgainWithNewConfig(Of Frm_StartStop)()
        Assert.Equal(24, startStop.ComboBox6.Items.Count)
        Assert.Equal(Parameter.Cycle_C.Length, startStop.ComboBox2.Items.Count)
    End Sub

    ''' <summary>Opens the page, then shows it again while NewConfigFlag is set, as ReadValue allows.</summary>
    Private Function ShowAgainWithNewConfig(Of T As Form)() As T
        Dim page As T = Open(Of T)()
        ' With NewConfigFlag set, the page loads its values from the table again when it is shown
        ' again.
        NewConfigFlag = True
        page.Hide()
        page.Show()
        Return page
    End Function

    <Fact>
    Public Sub ACVoltShowsThresholdsWithTheirVolts()
        ' 110% of a 400 V rating is 440 V; after EditConfig_10 becomes 230, the same 110% shows
        ' 253 V, so the view is worked out again from the rating field.
        IndataConfig(ConfigArrayIndex.Gen_VoltageRating) = 400
        IndataConfig(ConfigArrayIndex.GenVolt_OverVoltSetValue) = 110
        Dim page As Frm_ACVolt = Open(Of Frm_ACVolt)()
        Assert.Equal("110%(440V)", page.EditConfig_1.CView)
        page.EditConfig_10.CValue = 230
        Assert.Equal("110%(253V)", page.EditConfig_1.CView)
    End Sub

    <Fact>
    Public Sub StartStopShowsWeekdaysForAWeeklyCycleAndStoresThemAsBits()
        ' Slot 85 at 1 selects the weekly cycle, which shows CboChkList1, and slot 87 holds the
        ' weekdays as bits (&H22 is bits 1 and 5). Choosing index 0 in ComboBox2 hides the list,
        ' and leaving the page stores &H41 and 0.
        IndataConfig(85) = 1
        IndataConfig(87) = &H22
        Dim page As Frm_StartStop = Open(Of Frm_StartStop)()
        Assert.True(page.CboChkList1.Visible)
        Assert.False(page.ComboBox3.Visible)
        Assert.Equal(&H22UI, page.CboChkList1.Value)
        page.CboChkList1.Value = &H41
        page.ComboBox2.SelectedIndex = 0
        Assert.False(page.CboChkList1.Visible)
        Open(Of Frm_Delay)()
        Assert.Equal(CUShort(&H41), IndataConfig(87))
        Assert.Equal(CUShort(0), IndataConfig(85))
    End Sub

    <Fact>
    Public Sub OutputShowsTenRelaysForHAT780AndSixForHAT700()
        ' For HAT700, Panel10 stays hidden and the captions come from Output_C; after the model
        ' changes, the table is reset and the page reloads, HAT780 shows Panel10 and takes its
        ' captions from Output_780_C.
        Dim page As Frm_Output = Open(Of Frm_Output)()
        Assert.False(page.Panel10.Visible)
        Assert.Equal(Parameter.Output_C(32), page.ComboBox12.Text)

        ModName = Parameter.ContrName_HAT780
        IndataConfig_Init()
        IndataConfig = InitConfig.Clone()
        Main.ReloadPage()
        page = CType(fr, Frm_Output)
        Assert.True(page.Panel10.Visible)
        Assert.Equal(Parameter.Output_780_C(32), page.ComboBox20.Text)
        ' ModName is shared by every test, so it goes back to HAT700.
        ModName = "HAT700"
    End Sub

End Class
