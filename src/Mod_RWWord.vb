' Turns display text into byte codes and 12×12 glyph bitmaps, then programs them, along with a
' Unicode table and menu strings, into the controller's internal flash. It talks to the controller
' over a serial port or USB HID. The shared ZK state links the steps. WriteZiKu and
' string_Conversion_A append each new non-ASCII character to ZK.StrWord, and a character's
' position there gives its two-byte code from &HFA00 upward, which string_Conversion_B reverses.
' Each flash region is unlocked, erased in 2048-byte pages, written and locked through
' ReadWriteZiKu, which splits data into frames and retries. Any failing step clears WorkNum and
' stops. Characters must be collected before WriteUcode, ClrFlashZK and WriteFlashZK read StrWord
' and the flags.
Imports System.Text
Imports System.IO

Module Mod_RWWord
    ''' <summary>
    ''' Every member except Reserve is Shared or Const, so every copy of ZK reads and writes the
    ''' same module-wide state.
    ''' </summary>
    Structure ZK
        ''' <summary>
        ''' A Visual Basic structure must declare at least one instance field; this is the only one.
        ''' </summary>
        Dim Reserve As Integer

        ''' <summary>
        ''' WriteUcode passes this value plus one to ReadWriteData, whereas the constants below are
        ''' absolute flash addresses passed to ReadWriteZiKu.
        ''' </summary>
        Public Const ChineseUcodeRead_Addr As ULong = 20000 '中文库Ucode在内部Flash中地址
        Public Const StringPosition_Addr As ULong = 134447104 '汉字内容内部Flash中地址
        Public Const ChineseUcodeWrite_Addr As ULong = 134463488 '中文库Ucode在内部Flash中地址

        ''' <summary>
        ''' ClrFlashZK sends its unlock to this address, while the glyph erase and write use the
        ''' literal &amp;H803E000.
        ''' </summary>
        Public Const ChinesePoint_Addr As ULong = 134465536 '中文内部Flash中地址汉字数
        ''' <summary>
        ''' This is &amp;H803E800, which is also the second of the three pages that ClrFlashZK
        ''' erases in its glyph branch.
        ''' </summary>
        Public Const OtherChar_Addr As ULong = 134473728 '其它内容内部Flash中地址

        Public Shared WStrWordUcodeFlag As Boolean ' 写汉字到FLASH的Ucode编码标志
        ''' <summary>
        ''' Holds hex text with two digits per byte. WriteFlashZK builds it in the glyph branch but
        ''' sends it unchanged in the WriteOther branch.
        ''' </summary>
        Public Shared ByteStr As String = ""
        ''' <summary>
        ''' Characters are only appended, and only when InStr does not find them, so entries are
        ''' unique. Position p maps to code 64000 + p - 1.
        ''' </summary>
        Public Shared StrWord As String
        Public Shared StrWordUcode As String
        Public Shared WriteZiKuFlag As Boolean = True
        ''' <summary>
        ''' Set when WriteZiKu or string_Conversion_A appends a character. It selects the glyph
        ''' branch in ClrFlashZK and WriteFlashZK, and nothing here resets it.
        ''' </summary>
        Public Shared WriteNewChinese As Boolean '要写新汉字了
        Public Shared WritingLang As Boolean '正在写语言库
        Public Shared WritingZK As Boolean '正在写字库
        Public Shared WriteOther As Boolean = False
        Public Shared LanguagePath As String ' 语言库文件的路径
        Public Shared LanguageNameStr As String '语言库文件名

        ''' <summary>
        ''' Each WriteZiKu call with LabelStr False appends one field of at most 44 hex digits.
        ''' WriteFlashString writes the whole string.
        ''' </summary>
        Public Shared MenuString As String '写入的菜单汉字字符
        Public Shared ZK_Num_FixedHZ As Integer '内部字库中固定汉字数目
        Public Shared ZK_Num_CountHZ As Integer '内部字库中计数汉字数目

        Public Shared NowWriteZK As Boolean '正在写字库中
    End Structure
    ''' <summary>
    ''' The glyph branch wins when both flags are set. With FunNum 9, the length argument selects
    ''' unlock (0) or erase (1), matching the debug text.
    ''' </summary>
    Public Sub ClrFlashZK()
        Dim N As Integer
        If ZK.WriteNewChinese Then
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK解锁")
            ' Any failure stops at once, so later pages stay unerased.
            If ReadWriteZiKu(0, 9, ZK.ChinesePoint_Addr, 0) = False Then WorkNum = 0 : Exit Sub
            ' Pages &H803E000, &H803E800 and &H803F000 give 6144 bytes, room for 256 glyphs of 24
            ' bytes.
            For N = 0 To 2
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK擦除")
                If ReadWriteZiKu(0, 9, &H803E000UL + 2048 * N, 1) = False Then WorkNum = 0 : Exit Sub
            Next
        ElseIf ZK.WriteOther Then
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK解锁")
            If ReadWriteZiKu(0, 9, ZK.OtherChar_Addr, 0) = False Then WorkNum = 0 : Exit Sub
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ClrFlashZK擦除")
            If ReadWriteZiKu(0, 9, ZK.OtherChar_Addr, 1) = False Then
                WorkNum = 0
                Exit Sub
            Else

            End If
        Else

        End If
    End Sub


    Public Sub WriteFlashZK()
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteFlashZK()")
        ' Early exits on failure leave NowWriteZK True and ByteStr filled.
        ZK.NowWriteZK = True

        If ZK.WriteNewChinese Then
            ZK.ByteStr = ""
            Dim N As UInt16
            ' Only characters from position 257 on get glyphs, each 48 hex digits. The glyph for
            ' position p therefore lands at &H803E000 + (p - 257) * 24. For example, a
            ' 260-character StrWord yields 4 glyphs, 192 digits and 96 bytes.
            For N = 257 To Len(ZK.StrWord) ' 取每个汉字点阵
                ZK.ByteStr &= GetZiku(AscW(Mid(ZK.StrWord, N, 1)))
            Next
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteFlashZK写汉字")
            ' Halving turns the count of hex digits into a count of bytes. With 256 characters or
            ' fewer there are no glyphs to send.
            If ZK.ByteStr <> "" AndAlso ReadWriteZiKu(0, 10, &H803E000, Len(ZK.ByteStr) / 2, ZK.ByteStr) = False Then
                WorkNum = 0
                Exit Sub
            Else

            End If
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteFlashZK写汉字加锁")
            ' A length argument of 2 is the lock sub-command.
            If ReadWriteZiKu(0, 9, &H803E000, 2) = False Then
                WorkNum = 0
                Exit Sub
            Else

            End If
        ElseIf ZK.WriteOther Then
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteFlashZK写字符")
            ' Nothing in this file fills ByteStr for this branch, so the caller must load it
            ' first.
            If ReadWriteZiKu(0, 10, ZK.OtherChar_Addr, Len(ZK.ByteStr) / 2, ZK.ByteStr) = False Then
                WorkNum = 0
                Exit Sub
            Else

            End If
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteFlashZK写字符加锁")
            If ReadWriteZiKu(0, 9, ZK.OtherChar_Addr, 2) = False Then ' 写字符加锁
                WorkNum = 0
                Exit Sub
            Else

            End If
        End If
        ' Reached only when every step succeeded.
        ZK.ByteStr = ""
        ZK.NowWriteZK = False
    End Sub
    ' Get the lattice of Chinese and letters
    Public Function GetZiku(ByVal StrUcode As UInt16) As String
        Dim SZiKu As String
        Dim BZiKu(23) As Byte
        Dim Num As Int32
        Dim ZiKuStr As New StringBuilder
        Dim N As Byte
        Dim ByteH As Byte
        Dim ByteL As Byte
        Dim [iN] As Integer
        Dim FileBuff() As Byte
        Num = 0
        Try
            ByteH = ((StrUcode And &HFF00) / 256) And &HFF
            ByteL = StrUcode And &HFF

            If StrUcode < &H3000 Then '自定义的字库 
                SZiKu = "000000000000000000000000000000000000000000000000"
                Exit Try
            Else
                ' Each glyph takes 24 bytes from code &H3000 on. For example, code &H4E00 gives
                ' (&H4E00 - &H3000) * 24 = 184320.
                Dim ZiKuAddr As UInt32 = ((StrUcode - &H3000) * 24)
                Dim FName As String
                FName = Application.StartupPath & "\hzk12f.dat"
                If File.Exists(FName) Then
                    ' The whole file is read again on every call, once per character.
                    Dim fs As New FileStream(FName, FileMode.Open, FileAccess.Read)
                    Dim sizeFile As Long
                    sizeFile = fs.Length
                    ReDim FileBuff(sizeFile - 1)
                    fs.Read(FileBuff, 0, FileBuff.Length)
                    fs.Close()
                    ' Only the start offset is checked. A glyph whose 24 bytes run past the end
                    ' throws in the copy below, and the Catch returns zeros.
                    If ZiKuAddr >= FileBuff.Length Then
                        SZiKu = "000000000000000000000000000000000000000000000000"
                        Exit Try
                    Else

                    End If
                Else
                    MsgBox(Common.Info(Parameter.info_Text.缺少字库文件_请与厂家联系))
                    SZiKu = "000000000000000000000000000000000000000000000000"
                    Exit Try
                End If

                Dim ZiKu_Data(23) As Byte
                ' The source glyph is read as 12 rows of two bytes each. The even byte holds
                ' columns 0–7 (bit 7 is column 0), and the odd byte holds columns 8–11 in bits
                ' 7–4.
                For Num = 0 To 23 ' 取出所需汉字的12 * 12点阵
                    BZiKu(Num) = FileBuff(ZiKuAddr + Num)
                Next
                ' Rows 5 down to 0 are shifted in, so after six steps row 5 sits at bit 5 and row
                ' 0 at bit 0.
                For n = 0 To 7 '将一个汉字(从第 0 行的第 0 列到第 7 列)的点阵数据转换成字节数据，放入 ZiKu_Data 的第0个字节中
                    ZiKu_Data(n) = 0
                    For [iN] = 0 To 5
                        ZiKu_Data(n) = ZiKu_Data(n) * 2 + (BZiKu((5 - [iN]) * 2) And (2 ^ (7 - n))) / (2 ^ (7 - n))
                    Next
                    ' Multiplying by 4 moves the upper six rows to bits 7–2, so row 0 is at bit 2
                    ' and row 5 at bit 7. The largest value is 63 * 4 = 252, which still fits a
                    ' Byte.
                    ZiKu_Data(n) *= 4
                Next
                ' Columns 8–11 of the same upper rows come from the odd bytes, testing bits 7 down
                ' to 4.
                For N = 8 To 11
                    ZiKu_Data(N) = 0
                    For [iN] = 0 To 5
                        ZiKu_Data(N) = ZiKu_Data(N) * 2 + (BZiKu((5 - [iN]) * 2 + 1) And (2 ^ (15 - N))) / (2 ^ (15 - N))
                    Next
                    ZiKu_Data(N) *= 4
                Next
                ' Indices (3 - iN) * 2 + 16 run 22, 20, …, 12, which are rows 11 to 6. Without a
                ' shift, row 6 ends at bit 0 and row 11 at bit 5.
                For N = 12 To 19
                    ZiKu_Data(N) = 0
                    For [iN] = 0 To 5
                        ZiKu_Data(N) = ZiKu_Data(N) * 2 + (BZiKu((3 - [iN]) * 2 + 16) And (2 ^ (19 - N))) / (2 ^ (19 - N))
                    Next
                Next

                ' Columns 8–11 of the lower rows come from odd bytes 23 down to 13.
                For N = 20 To 23
                    ZiKu_Data(N) = 0
                    For [iN] = 0 To 5
                        ZiKu_Data(N) = ZiKu_Data(N) * 2 + (BZiKu((3 - [iN]) * 2 + 17) And (2 ^ (27 - N))) / (2 ^ (27 - N))
                    Next
                Next

                For N = 0 To 23
                    ' Single-digit values are padded, so 12 becomes "0C". Every value is at most
                    ' 252, so Hex never gives more than two digits.
                    If Len(Hex(ZiKu_Data(N))) = 1 Then
                        ZiKuStr.Append("0" + Hex(ZiKu_Data(N)))
                    ElseIf Len(Hex(ZiKu_Data(N))) = 2 Then
                        ZiKuStr.Append(Hex(ZiKu_Data(N)))
                    End If
                Next
                SZiKu = ZiKuStr.ToString
            End If
            Exit Try
        Catch ex As Exception
            SZiKu = "000000000000000000000000000000000000000000000000"
            Exit Try
        End Try
        Return SZiKu
    End Function

    Public Sub WriteUcode()
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteUcode()")
        Dim N As Integer
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteUcode写入汉字的个数")
        ' The character count goes out through ReadWriteData before the table itself is written.
        ReadWriteData(0, 6, ZK.ChineseUcodeRead_Addr + 1, Strings.Len(ZK.StrWord), 0) '总的个数
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteUcode写Ucode码")
        Dim char_Uni_A As String = ""
        Dim StrRight As String
        ZK.StrWordUcode = ""
        ' 计算数据
        For N = 1 To Strings.Len(ZK.StrWord)
            ' Each code unit is stored low byte first. For example, "A" gives "0041", which
            ' becomes "4100".
            StrRight = "0000" & Hex(AscW(Mid(ZK.StrWord, N, 1)))
            char_Uni_A = Strings.Right(StrRight, 4)
            char_Uni_A = Strings.Right(char_Uni_A, 2) & Strings.Left(char_Uni_A, 2)
            ZK.StrWordUcode &= char_Uni_A
        Next
        '1.0解锁
        If Strings.Len(ZK.StrWordUcode) > 0 Then
            ' Here / binds before \, so this is bytes \ 2048, rounded up on the next line. For
            ' example, 1100 characters make 2200 bytes, giving 1 + 1 = 2 pages.
            Dim BlockNum As Integer = Strings.Len(ZK.StrWordUcode) / 2 \ 2048
            If Strings.Len(ZK.StrWordUcode) / 2 Mod 2048 <> 0 Then BlockNum += 1
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteUcode解锁")
            If ReadWriteZiKu(0, 9, ZK.ChineseUcodeWrite_Addr, 0) = False Then
                WorkNum = 0
                Exit Sub
            Else

            End If
            For N = 0 To BlockNum - 1
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteUcode擦除")
                If ReadWriteZiKu(0, 9, ZK.ChineseUcodeWrite_Addr + N * 2048, 1) = False Then ' 擦除

                    WorkNum = 0
                    Exit Sub
                Else

                End If
            Next
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteUcode写数据")
            ' Only a failed data write shows a message; unlock, erase and lock failures just clear
            ' WorkNum.
            If ReadWriteZiKu(0, 10, ZK.ChineseUcodeWrite_Addr, Len(ZK.StrWordUcode) / 2, ZK.StrWordUcode) = False Then ' 写汉字
                MsgBox(Common.Info(Parameter.info_Text.写入数据失败))
                WorkNum = 0

                Exit Sub
            Else

            End If
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteUcode加锁")
            If ReadWriteZiKu(0, 9, ZK.ChineseUcodeWrite_Addr, 2) = False Then ' 写汉字加锁
                WorkNum = 0
                Exit Sub
            Else

            End If
        End If
        ' Reached only after success or when StrWord is empty; early exits leave WStrWordUcodeFlag
        ' unchanged.
        ZK.WStrWordUcodeFlag = False
        ComCmd.ReadUcode = True
    End Sub

    ' 写菜单字符串到FLASH
    Public Sub WriteFlashString()
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "WriteFlashString()")
        ' Assigning the Double to Integer rounds to the nearest whole number rather than
        ' truncating. For example, 6000 hex digits make 3000 bytes, 1.46 rounds to 1, and the
        ' remainder branch erases pages 0 and 1.
        Dim BlockNum As Integer = Strings.Len(ZK.MenuString) / 2 / 2048
        Dim N As Integer
        ' An exact multiple of 2048 bytes needs only BlockNum pages; otherwise the branch below
        ' erases one more page at BlockNum * 2048.
        If Strings.Len(ZK.MenuString) / 2 Mod 2048 = 0 Then
            If ReadWriteZiKu(0, 9, ZK.StringPosition_Addr, 0) = False Then ' 解锁
                WorkNum = 0
                Exit Sub
            End If
            For N = 0 To BlockNum - 1
                If ReadWriteZiKu(0, 9, ZK.StringPosition_Addr + N * 2048, 1) = False Then ' 擦除
                    WorkNum = 0
                    Exit Sub
                End If
            Next
        Else
            If ReadWriteZiKu(0, 9, ZK.StringPosition_Addr, 0) = False Then ' 解锁
                WorkNum = 0
                Exit Sub
            End If
            For N = 0 To BlockNum - 1
                If ReadWriteZiKu(0, 9, ZK.StringPosition_Addr + N * 2048, 1) = False Then ' 擦除
                    WorkNum = 0
                    Exit Sub
                End If
            Next
            If ReadWriteZiKu(0, 9, ZK.StringPosition_Addr + BlockNum * 2048, 1) = False Then ' 擦除最后一块
                WorkNum = 0
                Exit Sub
            End If
        End If
        ' Write and lock failures both show the error message. Only the success path reports
        ' completion and clears ByteStr.
        If ReadWriteZiKu(0, 10, ZK.StringPosition_Addr, Len(ZK.MenuString) / 2, ZK.MenuString) = False Then
            MsgBox(Common.Info(Parameter.info_Text.写入数据失败))
            WorkNum = 0
        ElseIf ReadWriteZiKu(0, 9, ZK.StringPosition_Addr, 2) = False Then ' 加锁
            MsgBox(Common.Info(Parameter.info_Text.写入数据失败))
            WorkNum = 0
        Else
            Main_Work.SetProgressBarValue(-1)
            MsgBox(Common.Info(Parameter.info_Text.模块配置写入完成))
            ZK.ByteStr = ""
        End If
    End Sub
    '成功地把表示语言的字符串转换成控制器内的格式
    Public Sub Config_string_Conversion_A()
        ' Passing True makes WriteZiKu only extend StrWord, adding nothing to MenuString. The two
        ' ten-word fields fill IndataConfig &HE4–&HED and &HEE–&HF7.
        WriteZiKu(Config_string.控制器描述1, True)
        string_Conversion_A(Config_string.控制器描述1, &HE4)
        WriteZiKu(Config_string.控制器描述2, True)
        string_Conversion_A(Config_string.控制器描述2, &HEE)
    End Sub
    ' 将字符转化为点阵，Flash的字符串地址
    Public Sub WriteZiKu(ByVal DataGridstr As String, Optional ByVal LabelStr As Boolean = False)

        Dim tempStr As String = ""
        Dim Byte_num As Integer

        Dim StrBuff As String
        Dim m As Integer
        Dim Length As Integer
        If Len(DataGridstr) > 0 Then
            ' Length is measured in Encoding.Default bytes against a 22-byte field.
            Byte_num = System.Text.Encoding.Default.GetBytes(DataGridstr).Length
            debugPrint("字符长度是" & Byte_num)
            If Byte_num > 22 Then
                ' The prefix grows until it reaches 22 bytes, or is cut one character short when
                ' it passes 22. For example, with two-byte Chinese characters, "A" plus 11 of them
                ' is 23 bytes, so the text is cut to 11 characters (21 bytes).
                For m = 11 To 22
                    Byte_num = System.Text.Encoding.Default.GetBytes(Strings.Left(DataGridstr, m)).Length
                    If Byte_num = 22 Then
                        DataGridstr = Strings.Left(DataGridstr, m)
                        Exit For
                    ElseIf Byte_num > 22 Then
                        DataGridstr = Strings.Left(DataGridstr, m - 1)
                        Exit For
                    End If
                Next
            Else
                If Not LabelStr Then
                    ' Pads to 22 bytes. For example, 10 bytes get 12 spaces.
                    For m = Byte_num To 21 '字节数少补齐汉字
                        DataGridstr &= " "
                    Next
                End If
            End If
            For Length = 1 To Len(DataGridstr)
                StrBuff = Mid(DataGridstr, Length, 1)
                ' Only characters with AscW of 247 or more, and Asc other than 128, are added to
                ' StrWord.
                If (Asc(StrBuff) < 0) Or (AscW(StrBuff) >= 128) Then
                    If ((Asc(StrBuff) = 128) Or (AscW(StrBuff) < 247)) Then
                    Else
                        ' Duplicates are found by InStr using text comparison.
                        If InStr(ZK.StrWord, StrBuff, CompareMethod.Text) = 0 Then
                            ZK.StrWord &= StrBuff
                            ZK.WriteNewChinese = True
                        End If
                    End If
                End If
                If Not LabelStr Then
                    If InStr(ZK.StrWord, StrBuff, CompareMethod.Text) > 0 Then
                        ' A character at position p becomes Hex(63999 + p), so position 1 gives
                        ' FA00 and position 3 gives FA02.
                        tempStr &= Hex(InStr(ZK.StrWord, StrBuff, CompareMethod.Text) + 64000 - 1)
                    Else
                        ' Any other character gives two hex digits of its Asc code, so a space
                        ' gives "20".
                        tempStr &= Strings.Right("0" & Hex(Asc(StrBuff)), 2)
                    End If
                End If
            Next
        Else
            If Not LabelStr Then
                ' Empty text becomes 22 spaces.
                For m = 1 To 22
                    tempStr &= "20"
                Next
            End If
        End If

        If Not LabelStr Then
            ' Caps the field at 44 digits, which is 22 bytes.
            If tempStr.Length > 44 Then
                tempStr = Strings.Left(tempStr, 44)
            End If
            debugPrint(tempStr)
            ZK.MenuString &= tempStr
        End If
    End Sub
    '将ASCII码转化为控件数据
    Public Sub string_Conversion_A(ByVal inString As String, ByVal N As UInt16)
        Dim OutPutStringA As String = ""
        Dim k As Int16
        Dim tmp_N As Int32
        Dim StrBuff As String
        If Len(inString) > 0 Then
            For k = 1 To Len(inString)
                StrBuff = Mid(inString, k, 1)
                ' This threshold is 250 or a negative Asc, and missing characters are appended
                ' just as in WriteZiKu.
                If (AscW(StrBuff) >= 250) Or (Asc(StrBuff) < 0) Then
                    tmp_N = InStr(ZK.StrWord, StrBuff, CompareMethod.Text)
                    If tmp_N > 0 Then
                        OutPutStringA &= Hex(64000 + tmp_N - 1)
                    Else
                        ZK.StrWord &= StrBuff
                        tmp_N = InStr(ZK.StrWord, StrBuff, CompareMethod.Text)
                        OutPutStringA &= Hex(64000 + tmp_N - 1)
                        ZK.WriteNewChinese = True
                    End If
                Else
                    OutPutStringA &= Strings.Right("0" & Hex(Asc(StrBuff)), 2)
                End If
            Next
            ' Pads to 20 bytes with spaces; anything past 40 hex digits is ignored below.
            If Len(OutPutStringA) / 2 < 20 Then ' 小于20个全用空格代替
                For k = Len(OutPutStringA) / 2 + 1 To 20
                    OutPutStringA &= "20"
                Next
            End If
            For k = 0 To 9
                ' Each pair of bytes becomes a word with the first byte low. For example, "AB"
                ' gives &H4241, and code FA00 gives &H00FA.
                IndataConfig(N + k) = (Val("&H" & Mid(OutPutStringA, k * 4 + 1 + 2, 2)) * 256) + Val("&H" & Mid(OutPutStringA, k * 4 + 1, 2))
            Next
        Else
            For k = 0 To 9
                ' Empty input fills all ten words with two spaces.
                IndataConfig(N + k) = &H2020
            Next

        End If
    End Sub
    '成功地把字库地址转换成表示语言的字符串
    Public Sub Config_string_Conversion_B()
        Config_string.控制器描述1 = string_Conversion_B(&HE4)
        Config_string.控制器描述2 = string_Conversion_B(&HEE)
    End Sub
    ' 将数控显示缓冲中的汉字Flash地址转换为字符串形式
    Public Function string_Conversion_B(ByVal N As Int16) As String
        Dim A As Int32
        ' Returns "***" without reading IndataConfig when no characters are known.
        If ZK.StrWord = "" Then Return "***"
        Dim TmpBuff(19) As Byte
        For A = 0 To 9
            ' Unpacks each word low byte first, restoring the byte order that string_Conversion_A
            ' packed.
            TmpBuff(A * 2) = (IndataConfig(N + A)) And &HFF ' 取低字节
            TmpBuff(A * 2 + 1) = (IndataConfig(N + A)) >> 8 ' 取高字节
        Next
        Dim DispString As String
        DispString = ""
        For A = 0 To 19
            If TmpBuff(A) >= 250 Then
                ' A code cut off by the end of the field is dropped.
                If A = 19 Then Exit For
                Dim HZ_Add As Integer
                ' Bytes FA 02 give (250 - 250) * 256 + 2 + 1 = 3, the third character. Indices
                ' beyond StrWord become a space.
                HZ_Add = (TmpBuff(A) - 250) * 256 + TmpBuff(A + 1) + 1
                If HZ_Add <= Strings.Len(ZK.StrWord) Then
                    DispString &= Mid(ZK.StrWord, HZ_Add, 1)
                Else
                    DispString &= " "
                End If
                ' Skips the byte already consumed as the code's low part.
                A += 1
            Else
                ' Bytes below 250 map back through Chr.
                DispString &= Chr(TmpBuff(A))
            End If
        Next
        ' Trim removes the padding spaces.
        Return Trim(DispString)
    End Function

    ''' <summary>
    ''' FunNum 9 sends an address and a 16-bit length field. FunNum 10 sends up to EndByte bytes of
    ''' ByteStr per frame. ByteLen counts bytes, and ByteStr holds two hex digits per byte.
    ''' </summary>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal ByteLen As Integer, Optional ByVal ByteStr As String = "0") As Boolean
        debugPrint("#######字库操作ReadWriteZiKu()")
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & ByteLen & "内容" & ByteStr)
        Dim DataToSend() As Byte = New Byte(0) {}
        Dim DataToRec() As Byte
        ' Set once per call, not per chunk, so three failed replies in total end the whole call.
        Dim RecDat_CNT As Byte = 3
        Dim N As UInt16
        Dim KK As UInt16 = 0
        Dim tmp_FirstByteLen As UInt16
        On Error GoTo ReadWriteZiKu_Over
        Com_Hold = True
        Do ' 分批发送
            If Main_Work.ProBarCurrentValue < 95 Then
                If ComCmd.WriteLangString Then Main_Work.SetProgressBarValue(Main_Work.ProBarCurrentValue + 3) Else Main_Work.SetProgressBarValue(Main_Work.ProBarCurrentValue + 5) '写语言A块
            End If

            ' Serial frames carry up to 240 bytes and USB frames up to 52. For example, 300 bytes
            ' over serial send 240 at StartAddr, then 60 at StartAddr + 240.
            Dim EndByte As UInt16 = 240
            If USB_Com Then EndByte = 52 : Addr = 0 : YzCode = 0
            If ByteLen > EndByte Then
                tmp_FirstByteLen = EndByte
            Else
                tmp_FirstByteLen = ByteLen
            End If
            Do ' 重发批次
                ' The result is cleared at each attempt, so only a confirmed reply sets it True.
                ReadWriteZiKu = False
                If Com_Err Then GoTo ReadWriteZiKu_Over
                If FunNum = 9 Then  '写片内Flash命令
                    ' The frame is ten bytes: device address, function, a big-endian 32-bit
                    ' address, a 16-bit length, then the CRC.
                    ReDim DataToSend(9)
                    DataToSend(0) = Addr
                    DataToSend(1) = FunNum
                    DataToSend(2) = StartAddr >> 24 '地址高8位
                    DataToSend(3) = (StartAddr >> 16) And &HFF '
                    DataToSend(4) = (StartAddr >> 8) And &HFF '
                    DataToSend(5) = StartAddr And &HFF
                    DataToSend(6) = tmp_FirstByteLen >> 8
                    DataToSend(7) = tmp_FirstByteLen And &HFF
                    ' Both CRC bytes start at &HFF, and the low byte is sent first.
                    CRCH = &HFF
                    CRCL = &HFF
                    For N = 0 To 7
                        Calc_CRC(DataToSend(N))
                    Next
                    DataToSend(8) = CRCL
                    DataToSend(9) = CRCH
                ElseIf FunNum = 10 Then  '写片内Flash命令
                    ' The frame is header + length byte + payload + CRC, which is ByteLen + 9
                    ' bytes.
                    ReDim DataToSend(6 + tmp_FirstByteLen + 1 + 1)
                    DataToSend(0) = Addr
                    DataToSend(1) = FunNum
                    DataToSend(2) = (StartAddr + KK) >> 24 '地址高8位
                    DataToSend(3) = ((StartAddr + KK) >> 16) And &HFF '
                    DataToSend(4) = ((StartAddr + KK) >> 8) And &HFF '
                    DataToSend(5) = (StartAddr + KK) And &HFF
                    ' The payload length is a single byte, which EndByte keeps at 240 or less.
                    DataToSend(6) = tmp_FirstByteLen
                    For N = 0 To tmp_FirstByteLen - 1
                        ' KK counts bytes, so the matching hex offset is 2 * KK.
                        DataToSend(7 + N) = "&h" & ByteStr.Substring(2 * N + KK * 2, 2)
                    Next
                    CRCH = &HFF
                    CRCL = &HFF
                    For N = 0 To 6 + tmp_FirstByteLen
                        Calc_CRC(DataToSend(N))
                    Next
                    DataToSend(7 + tmp_FirstByteLen) = CRCL
                    DataToSend(8 + tmp_FirstByteLen) = CRCH
                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu发送数据" & vbTab & ByteArray2HexString(DataToSend))
                If USB_Com Then
                    If USB_HID.WriteReport(DataToSend) = 0 Then GoTo ReadWriteZiKu_Over
                Else
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    ' Stale bytes are discarded so the reply count below matches only this frame.
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(DataToSend, 0, DataToSend.Length)
                End If
                ' The expected reply is 10 bytes for FunNum 9 and 9 bytes for FunNum 10.
                If FunNum = 9 Then
                    ReDim DataToRec(9)
                ElseIf FunNum = 10 Then
                    ReDim DataToRec(8)
                End If
                Dim tmp_LongLong As Int64
                tmp_LongLong = Now.Ticks
                If USB_Com Then
                    ' On timeout, the loop falls through to the CRC check with whatever the buffer
                    ' holds.
                    While USB_HID.ReadReport(DataToRec) = False
                        ' 16000 * 1250 = 20,000,000 ticks of 100 ns, which is 2 seconds.
                        If Now.Ticks - tmp_LongLong > 16000 * 1250 Then debugPrint("接收超时") : Exit While
                    End While
                Else
                    Do
                        If Now.Ticks - tmp_LongLong > 16000 * 1250 Then debugPrint("接收超时") : Exit Do
                    Loop Until COM.BytesToRead = DataToRec.Length
                    If COM.BytesToRead = DataToRec.Length Then
                        COM.Read(DataToRec, 0, DataToRec.Length)
                    Else
                        RecDat_CNT -= 1
                        If RecDat_CNT > 0 Then
                            ' Continue Do resends the same chunk.
                            Continue Do
                        Else
                            GoTo ReadWriteZiKu_Over
                        End If
                    End If
                End If
                debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteZiKu收到数据" & vbTab & ByteArray2HexString(DataToRec))
                CRCH = &HFF
                CRCL = &HFF
                ' The CRC covers every byte except the last two, which must equal CRCL and CRCH.
                For N = 0 To DataToRec.Length - 3
                    Calc_CRC(DataToRec(N))
                Next
                ' USB data frames are accepted without the CRC check.
                If USB_Com And FunNum = 10 Then
                    ReadWriteZiKu = True
                ElseIf (DataToRec(DataToRec.Length - 2) = CRCL) And (DataToRec(DataToRec.Length - 1) = CRCH) Then
                    ReadWriteZiKu = True
                Else
                    RecDat_CNT -= 1
                    If RecDat_CNT > 0 Then
                        Continue Do
                    Else
                        GoTo ReadWriteZiKu_Over
                    End If
                End If
                Exit Do
            Loop

            ' After a confirmed chunk, the offset advances and the remaining length shrinks.
            If ByteLen > EndByte Then
                KK += EndByte
                ByteLen -= EndByte
            Else
                Exit Do
            End If
        Loop
' Every path ends here, errors too, releasing Com_Hold and setting ComData_Err from the result.
ReadWriteZiKu_Over:
        If Not ReadWriteZiKu Then ComData_Err = True Else ComData_Err = False
        Com_Hold = False
    End Function
End Module
