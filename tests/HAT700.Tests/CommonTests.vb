<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class CommonTests

    <Fact>
    Public Sub ModbusCrcIsSentLowByteFirst()
        ' CRCH and CRCL must start at FF for each frame, and Calc_CRC folds one byte at a time
        ' into them: the frame 01 03 00 00 00 0A ends with low byte C5 and high byte CD.
        CRCH = &HFF : CRCL = &HFF
        For Each b As Byte In New Byte() {1, 3, 0, 0, 0, &HA}
            Calc_CRC(b)
        Next
        Assert.Equal(&HC5, CInt(CRCL))
        Assert.Equal(&HCD, CInt(CRCH))
    End Sub

    <Fact>
    Public Sub SaveFileAndLoadConfigsRestoreTheTable()
        ModName = "HAT700"
        IndataConfig_Init()
        ' Each slot gets i * 3 + 1 (slot 2 holds 7, for example), so values differ from slot to
        ' slot and any value landing in the wrong slot shows up.
        IndataConfig = InitConfig.Clone()
        For i As Integer = 0 To PY_Total - 1
            IndataConfig(i) = CUShort(i * 3 + 1)
        Next
        Dim saved() As UShort = IndataConfig.Clone()
        Config_string.控制器描述1 = "Desc one"
        Config_string.控制器描述2 = "描述二"
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "hat700_roundtrip.hgm")

        ' SaveFile refuses an extension other than .hgm, and a bare ".hgm" with no file name.
        Assert.False(SaveFile(IO.Path.ChangeExtension(file, ".xml")))
        Assert.False(SaveFile(".hgm"))
        Assert.True(SaveFile(file))

        ' The table is wiped and Config_string set to Nothing first, so only LoadConfigs can bring
        ' the values back.
        ReDim IndataConfig(PY_Total - 1)
        Config_string = Nothing
        Assert.True(LoadConfigs(file))
        ' HAT700 files hold 27 ATS values, so the last two ATS slots (60, 61) are not in them.
        For i As Integer = 0 To PY_Total - 1
            If i <> 60 And i <> 61 Then Assert.Equal(saved(i), IndataConfig(i))
        Next
        Assert.Equal("Desc one", Config_string.控制器描述1)
        Assert.Equal("描述二", Config_string.控制器描述2)
    End Sub

    <Fact>
    Public Sub NumberHelpersConvertRegisterValues()
        ' The 16 bits FFFE read as signed give -2, and Cuint16 turns -2 back into 65534.
        Assert.Equal(CShort(-2), Cint16(&HFFFE))
        Assert.Equal(CUShort(65534), Cuint16(-2))
        Assert.Equal(-2, Cint32(&HFFFFFFFEUI))
        Assert.Equal("12.34", Calc_Current(1234))
        ' With bit 15 (&H8000) set, the remaining 1234 shows with one decimal instead of two:
        ' "123.4" rather than "12.34".
        Assert.Equal("123.4", Calc_Current(&H8000 + 1234))
        ' Calc_Point shows fewer decimals as the value grows: 999 gives 9.99, 1234 gives 12.3 and
        ' 50000 gives 500.
        Assert.Equal("9.99", Calc_Point(999))
        Assert.Equal("12.3", Calc_Point(1234))
        Assert.Equal("500", Calc_Point(50000))
        Assert.True(BitState(2, 17))
        Assert.False(BitState(2, 0))
    End Sub

    <Fact>
    Public Sub TimeHelpersOmitZeroParts()
        ' A zero shows as "0s" with no space after it, while every part that is not zero ends with
        ' a space: 90061 is 86400 + 3600 + 60 + 1, one of each part, and 3601 leaves out the zero
        ' minutes.
        Assert.Equal("0s", DisplayTime_sec(0))
        Assert.Equal("1d 1h 1min 1s ", DisplayTime_sec(90061))
        Assert.Equal("1h 1s ", DisplayTime_sec(3601))
        Assert.Equal("0min", DisplayTime_min(0))
        ' 1501 minutes is 1440 + 60 + 1, one day, one hour and one minute.
        Assert.Equal("1d 1h 1min ", DisplayTime_min(1501))
    End Sub

    <Fact>
    Public Sub DescriptionWithChineseGoesThroughTheCharacterList()
        ReDim IndataConfig(PY_Total - 1)
        ZK.StrWord = ""
        ZK.WriteNewChinese = False
        ' Before any description has been written, reading the slot gives "***".
        Assert.Equal("***", string_Conversion_B(&HE4))

        ' Writing Chinese adds the new characters to ZK.StrWord and sets WriteNewChinese, so the
        ' character list is sent with the next write.
        string_Conversion_A("主控柜A", &HE4)
        Assert.Equal("主控柜", ZK.StrWord)
        Assert.True(ZK.WriteNewChinese)
        ' The first listed character is code FA00: byte FA in the low half of the word.
        Assert.Equal(CUShort(&HFA), IndataConfig(&HE4))
        Assert.Equal("主控柜A", string_Conversion_B(&HE4))

        ' 19 letters leave one byte for the two-byte code, which is cut off.
        string_Conversion_A("ABCDEFGHIJKLMNOPQRS主", &HE4)
        Assert.Equal("ABCDEFGHIJKLMNOPQRS", string_Conversion_B(&HE4))

        ' An empty description fills its words with spaces (&H2020) as far as word 9 of the slot,
        ' and reads back as "".
        string_Conversion_A("", &HEE)
        Assert.Equal(CUShort(&H2020), IndataConfig(&HEE + 9))
        Assert.Equal("", string_Conversion_B(&HEE))
    End Sub

End Class
