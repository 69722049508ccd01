' Holds shared helpers for a controller configuration program: start-up settings, saving and
' loading a controller's configuration buffer as XML, and Modbus request/reply exchange over a
' serial port or a USB HID link. SysInit fills settings from My.Settings and SaveConfig writes
' them back. SaveFile and LoadConfigs move IndataConfig to and from a file in fixed address
' blocks, and both must use the same blocks. ReadWriteData builds each frame, protects it with
' Calc_CRC and ShiftR, and stores replies in InData while holding Com_Hold and setting
' ComData_Err; it expects OpenCom to have opened the port. The remaining routines format values,
' drive LED and switch pictures from BitData bits, pick strings by LanguageSoft and write debug
' logs.
Imports System.Text
Imports System.IO.Ports
Imports System.Threading

Module Common

    ''' <summary>
    ''' Set to True by SysInit just before it closes FrmMain when another copy of the process is
    ''' already running.
    ''' </summary>
    Public closeWithNoAlert As Boolean = False
    ''' <summary>
    ''' These three switches gate debugPrint: debugFlag for ordinary messages, debugLogFile for
    ''' writing them to Log.txt, and debugException for messages flagged as exceptions.
    ''' </summary>
    Dim debugFlag As Boolean = True
    Dim debugLogFile As Boolean = True
    Dim debugException As Boolean = True

    Sub SysInit()
        ' The count includes the current process, so a value above 1 means another instance with
        ' the same process name is running.
        Dim procName As String = System.Diagnostics.Process.GetCurrentProcess.ProcessName
        Dim procCount As Integer = System.Diagnostics.Process.GetProcessesByName(procName).Length
        If procCount > 1 Then
            ' 如果有多个进程，将多余的进程关闭
            ' 推出提醒
            MsgBox(Common.Info(Parameter.info_Text.应用程序已打开))
            closeWithNoAlert = True
            FrmMain.Close()
        End If
        procName = Nothing
        procCount = 0

        Dim i As Short = 0

        With FrmMain.ModAddrToolStripComboBox
            .BeginUpdate()
            ' Fills the address selector with Modbus slave addresses 1 to 254; BeginUpdate and
            ' EndUpdate stop the list from redrawing after each item.
            For i = 1 To 254
                .Items.Add(i)
            Next
            .EndUpdate()
        End With

        ' 读取配置文件 Config.xml
        Dim CfgPath As String = _
            My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData + "\Config.xml"
        If IO.File.Exists(CfgPath) Then

        Else
            CfgPath = Application.StartupPath + "\Config.xml"
        End If

        ' If any setting fails to read, the Catch sets defaults for model, address, port, baud
        ' rate, stop bits and language; the passwords keep whatever was read before the failure.
        Try
            ' 读取Settings.Settings文件
            ModName = My.Settings.ModName
            ModAddr = My.Settings.ModAddr
            LanguageSoft = My.Settings.Language
            ComPort = My.Settings.ComPort
            OperatePW(0, 0) = My.Settings.User1
            OperatePW(0, 1) = My.Settings.User2
            OperatePW(1, 0) = My.Settings.Admin
            _BaudRate = My.Settings.波特率
            _StopBits = My.Settings.StopBits
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "My.Settings.BaudRate" + CStr(My.Settings.波特率), False)
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "SysInit()初始化参数完毕", False)
        Catch ex As Exception
            ModName = "HAT700"
            ModAddr = 1
            ComPort = "COM1"
            _BaudRate = 9600
            _StopBits = 2
            ' The first two letters of the UI culture name choose the fallback language, so every
            ' Chinese culture, zh-TW included, gets simplified Chinese and every other culture
            ' gets English.
            If Mid(Threading.Thread.CurrentThread.CurrentUICulture.CompareInfo.Name, 1, 2) = "zh" Then
                LanguageSoft = Define.Language.简体中文
            Else
                LanguageSoft = Define.Language.英文
            End If
        End Try

    End Sub

    Public Sub SaveConfig()
        My.Settings.ModName = ModName
        My.Settings.ModAddr = ModAddr
        My.Settings.Language = LanguageSoft
        My.Settings.ComPort = ComPort
        My.Settings.User1 = OperatePW(0, 0)
        My.Settings.User2 = OperatePW(0, 1)
        My.Settings.Admin = OperatePW(1, 0)
        ' The baud rate saved comes from the port object, not from _BaudRate, so a rate changed on
        ' COM after SysInit is the one that gets stored.
        My.Settings.波特率 = COM.BaudRate
        My.Settings.StopBits = _StopBits
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Returns True once the file is written; exceptions from the XML writer are not caught here
    ''' and reach the caller.
    ''' </summary>
    Public Function SaveFile(ByVal FileName As String) As Boolean
        SaveFile = False

        ' A name needs at least five characters to hold a name part plus the extension; "a.hgm"
        ' passes, with its last four characters taken from position 2.
        If Len(FileName) < 5 Then
            ' 文件名无效
            Exit Function
        End If
        ' The tail is lowered first, so the extension check ignores case; returning here leaves
        ' the result False and creates no file.
        If Not (LCase(Mid(FileName, Len(FileName) - 3, 4)) = ".hgm") Then
            ' 不能写扩展名非.HGM的文件
            Exit Function
        End If

        ' 控制器程序控制值
        ReadValueFlag = False
        ' IndataConfig must hold the values now shown in the controls before it is written, so
        ' this refresh has to run before the writer is created.
        Call Main_Work.UI_Set_fr_From() ' 将各控件数据更新至数据缓冲

        Dim xws As New Xml.XmlWriterSettings()

        xws.Indent = True
        Using xw As Xml.XmlWriter = Xml.XmlWriter.Create(FileName, xws)
            xw.WriteStartElement("Controller")

            xw.WriteStartElement("Info")
            xw.WriteElementString("Version", Application.ProductVersion)
            xw.WriteElementString("ConName", ModName)
            xw.WriteEndElement() 'Info

            ' The blocks below cover IndataConfig without gaps: AC voltage 0–&H20, ATS from &H21,
            ' generators &H3E–&H52, timers &H53–&H69, load &H6A–&H85, inputs &H86–&H9D, outputs
            ' &H9E–&HD9 and module &HDA–&HF7. LoadConfigs uses the same offsets and counts, so a
            ' change here must be mirrored there.
            xw.WriteStartElement("Config")
            ' 写入X电压设定
            WriteConfig(xw, [Enum].GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_ACVolt), 0, &H20)

            ' 写入ATS
            Dim Count As UShort
            ' When ModName equals Parameter.ContrName_HAT780, 29 ATS entries (&H21–&H3D) are
            ' written, otherwise 27 (&H21–&H3B). Count - 1 is passed because WriteConfig treats
            ' its count as the last index.
            If ModName = Parameter.ContrName_HAT780 Then
                Count = &H1D
            Else
                Count = &H1B
            End If

            WriteConfig(xw, [Enum].GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_ATS), &H21, Count - 1)

            ' 写入发电机设置
            WriteConfig(xw, [Enum].GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Gens), &H3E, &H14)

            ' 写入定时器设置
            WriteConfig(xw, [Enum].GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Timer), &H53, &H16)

            ' 写入负载设置
            WriteConfig(xw, [Enum].GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Load), &H6A, &H1B)

            ' 写入输入端设置
            WriteConfig(xw, [Enum].GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Input), &H86, &H17)

            ' 写入输出设置
            WriteConfig(xw, [Enum].GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Output), &H9E, &H3B)

            ' 写入模块设置
            WriteConfig(xw, [Enum].GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Module), &HDA, &H1D)

            xw.WriteEndElement() ' Config

            ' 写入用户描述
            xw.WriteStartElement("ConfigNames")
            xw.WriteElementString("Description1", Config_string.控制器描述1)
            xw.WriteElementString("Description2", Config_string.控制器描述2)
            xw.WriteEndElement() ' ConfigNames

            xw.WriteEndElement() ' Controller

            xw.Flush()
        End Using


        Return True
    End Function

    ''' <summary>
    ''' Writes one child element per buffer entry, named N0000, N0001 and so on, with the value in a
    ''' Value attribute. Count is inclusive, so Count + 1 entries starting at IndataConfig(PY) are
    ''' written; PY=&amp;H3E with Count=&amp;H14 writes 21 entries, &amp;H3E through &amp;H52.
    ''' </summary>
    Private Sub WriteConfig(ByVal writer As Xml.XmlWriter, _
                           ByVal strName As String, ByVal PY As Short, ByVal Count As Integer)

        writer.WriteStartElement(strName)
        For i As Integer = 0 To Count
            writer.WriteStartElement("N" + Format(i, "0000"))
            writer.WriteAttributeString("Value", CStr(IndataConfig(PY + i)))

            writer.WriteEndElement()
        Next
        writer.WriteEndElement()
    End Sub


    ''' <summary>
    ''' Returns False after showing a message for a wrong model or any read error; on success
    ''' IndataConfig, ModName and both descriptions are replaced.
    ''' </summary>
    Public Function LoadConfigs(ByVal FileName As String) As Boolean

        Dim i As Integer = 0
        Dim xmlDoc As New Xml.XmlDocument

        Try
            xmlDoc.Load(FileName)

            ' A file without a ConName element leaves xn as Nothing, and the exception that
            ' follows is reported through the Catch block as an open error.
            Dim xn As Xml.XmlNode = xmlDoc.SelectSingleNode("//ConName")
            Dim temp As String = Trim(xn.InnerText)

            ' 检查时候符合HAT700控制器类型
            Dim ret As Boolean = False
            For i = 0 To Parameter.ContrName.Length - 1
                If temp = Parameter.ContrName(i) Then
                    ret = True
                    Exit For
                End If
            Next

            ' A name that is not in Parameter.ContrName is still accepted when it equals the
            ' current ModName.
            If Not ret Then
                If Not (temp = ModName) Then
                    MsgBox(Info(Parameter.info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(Parameter.info_Text.提示))
                    Return False
                End If
            End If

            ' ModName is updated before the ATS count is chosen, so the file's model, not the
            ' previously selected one, decides whether 29 or 27 ATS entries are read.
            If Not (temp = ModName) Then ModName = temp ' 更新控制器型号


            Call RConfig(xmlDoc, [Enum].GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_ACVolt), &H0, &H20)
            ' 载入ATS
            Dim Count As UShort
            If ModName = Parameter.ContrName_HAT780 Then
                Count = &H1D
            Else
                Count = &H1B
            End If
            Call RConfig(xmlDoc, [Enum].GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_ATS), &H21, Count - 1)
            Call RConfig(xmlDoc, [Enum].GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Gens), &H3E, &H14)
            Call RConfig(xmlDoc, [Enum].GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Timer), &H53, &H16)
            Call RConfig(xmlDoc, [Enum].GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Load), &H6A, &H1B)
            Call RConfig(xmlDoc, [Enum].GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Input), &H86, &H17)
            Call RConfig(xmlDoc, [Enum].GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Output), &H9E, &H3B)
            Call RConfig(xmlDoc, [Enum].GetName(GetType(Enums.BigConfig), Enums.BigConfig.Config_Module), &HDA, &H1D)

            ' 读取用户描述
            xn = xmlDoc.SelectSingleNode("//Description1")
            Config_string.控制器描述1 = xn.InnerText.Trim
            xn = xmlDoc.SelectSingleNode("//Description2")
            Config_string.控制器描述2 = xn.InnerText.Trim

            Return True
        Catch ex As Exception
            MsgBox(Info(Parameter.info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Info(Parameter.info_Text.提示))
            Return False
        Finally
            xmlDoc = Nothing
        End Try


    End Function

    ''' <summary>
    ''' Copies the Value attributes of the block's children, in document order, into IndataConfig
    ''' starting at PY, and stops after Count + 1 children. A block with fewer children fills fewer
    ''' entries and leaves the rest unchanged. A missing block or attribute throws, which
    ''' LoadConfigs turns into its error message, and Val turns a non-numeric value into 0.
    ''' </summary>
    Private Sub RConfig(ByVal xmlDoc As Xml.XmlDocument, _
                        ByVal strName As String, ByVal PY As Short, ByVal Count As Integer)
        Dim con As Xml.XmlNode = xmlDoc.SelectSingleNode("//" + strName)
        Dim i As Integer = 0
        For Each child As Xml.XmlNode In con.ChildNodes
            IndataConfig(PY + i) = Val(child.Attributes("Value").Value)
            i = i + 1
            If i > Count Then Exit For
        Next
    End Sub

    ''' <summary>
    ''' Any language other than simplified or traditional Chinese falls back to the English table.
    ''' </summary>
    Function Info(ByVal inftxt As Parameter.info_Text) As String
        If LanguageSoft = Define.Language.简体中文 Then
            Return Parameter.info_Text_C(inftxt)
        ElseIf LanguageSoft = Define.Language.繁体中文 Then
            Return Parameter.info_Text_TW(inftxt)
        Else
            Return Parameter.info_Text_E(inftxt)
        End If
    End Function

    ''' <summary>
    ''' Returns True when the serial port is open and usable or when USB is selected. Returns False
    ''' when opening fails, or when opening already failed for the same port.
    ''' </summary>
    Public Function OpenCom() As Boolean
        On Error GoTo L0
        ' USB mode uses the HID link instead, so any open serial port is closed and the error flag
        ' is cleared.
        If ComPort = "USB" Then
            If COM.IsOpen Then COM.Close() : COM.Dispose()
            Com_Err = False
            Return True
        End If

        If COM.IsOpen Then
            ' This is a single-line If. If the open port differs from ComPort, it is closed and
            ' reopened below; otherwise the error flag is cleared and the port is reused.
            If COM.PortName <> ComPort Then COM.Close() Else Com_Err = False : Return True
        Else
            ' After a failed open on this same port, nothing is retried until ComPort names a
            ' different port or Com_Err is cleared, for example by the USB path above.
            If Com_Err And COM.PortName = ComPort Then Return False ' 检查程序是否初始化连接失败过, 如果连接失败则发送不进行串口操作
        End If

        COM.PortName = ComPort
        COM.Open()
        Com_Err = False
        Return True
' Every runtime error in the function lands here; the message box shows the error text, and
' Com_Err records the failure for the check above.
L0:
        COM.Close() : COM.Dispose()
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        Com_Err = True
        Return False
    End Function

    ''' <summary>
    ''' Sends one Modbus request per chunk and waits for its reply. Returns True only when every
    ''' chunk's reply arrived with a matching CRC, and the data goes into InData from index 0. For
    ''' functions 5 and 6, DataLeng goes in the quantity field, which Modbus reads as the value to
    ''' write. A non-zero ByteNum is taken as the expected reply length, except for function 6.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UShort, ByVal DataLeng As UShort, Optional ByVal ByteNum As UShort = 0) As Boolean
        debugPrint("#############")
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString & "ReadWriteData功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng)
        ReadWriteData = False

        Dim ProcessValue As Integer
        Dim SendBuf() As Byte
        Dim PY As UShort, ZB As UShort, ZY As UShort
        Dim BitMin As UShort
        Dim ReTryNum As Short
        Dim ZL As Byte

        PY = 0
        BitMin = 0
        ZL = 3

        On Error GoTo L1
        ' Com_Hold stays True for the whole exchange and is cleared at L1, which both success and
        ' failure pass through.
        Com_Hold = True

        ' The try budget is 1 for a connection test and 3 otherwise. It is shared by all chunks of
        ' one call and is not reset per chunk.
        If TestConnect Then
            ' 如果是测试连接, 只读取一次
            ReTryNum = 1
        Else
            ReTryNum = 3 ' 读写不成功时,重试三次
        End If

        Dim breakFlag As Boolean

' L0 starts each chunk: PY is the register offset already read, and DataLeng is the count still to
' read.
L0:
        ' 定义一个帧所能容纳的最大数据长度
        If USB_Com Then
            ZB = 93 ' USB通讯时的接收缓冲区为32个字节
            ' On USB the address byte is replaced by a rolling counter from 1 to 255, where 255
            ' wraps to 1, so consecutive frames carry different values.
            If YzCode = 255 Then YzCode = 0
            YzCode += 1
            Addr = YzCode
        Else
            ZB = 120 ' 串口MODBUS帧，最大可支持252个字节，这里为触发大数据帧传送，定义一个较小的字节数
        End If

        ' 将数据帧分割
        If DataLeng > ZB And FunNum = 3 Then
            ' Only function 3 reads are split into frames of at most ZB registers. Over serial,
            ' DataLeng 300 gives chunks of 120, 120 and 60 registers at PY 0, 120 and 240.
            ZY = ZB
        Else
            ZY = DataLeng
        End If

        ' 计算收到的数据长度
        Dim arrLength As UShort
        ' During an event-log read, the progress bar advances by 7 per chunk up to 91 and then
        ' stays at 96.
        If ComCmd.ReadEventLog Then
            If ProcessValue < 90 Then
                ProcessValue += 7
            Else
                ProcessValue = 96
            End If
            Main_Work.SetProgressBarValue(ProcessValue)
        End If

' L2 is the retry point: it resends the same chunk with the same PY and ZY.
L2: 'L2
        ' 循环发送
        If ReTryNum < 3 Then
            debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "@@@@@@@@@@@@@@@@@@@@@@@@@@@ReadWriteData的ReTryNum值是" & ReTryNum)
        End If
        ' Pauses 100 ms before every attempt, retries included.
        Threading.Thread.Sleep(100)

        breakFlag = False ' 等待真接收到且CRC检验通过,才真正完成
        If Com_Err Then GoTo L1

        ' Function 6 always uses the computed 8-byte echo length, even when a ByteNum was passed.
        If FunNum = &H6 Then ByteNum = 0
        If ByteNum = 0 Then
            ' 计算返回的字节数
            If FunNum = &H1 Then
                ' 读一个位
                If ZY <= 8 Then
                    ' A coil reply holds address, function, byte count, ceiling(ZY/8) data bytes
                    ' and two CRC bytes, so up to 8 coils need 6 bytes.
                    ByteNum = 6
                Else
                    If ZY > 8 And ZY <= 16 Then
                        ByteNum = 7
                    Else
                        ' With ZY=20: 20\8 = 2, the remainder adds 1, and 5 framing bytes make
                        ' ByteNum 8, of which arrLength 3 are data.
                        ByteNum = ZY \ 8 + IIf(ZY Mod 8, 1, 0) + 5
                    End If
                End If
                arrLength = ByteNum - 5
                ZL = 3
            ElseIf FunNum = &H3 Or FunNum = &H4 Then
                ' A register reply holds 3 header bytes, 2 bytes per register and 2 CRC bytes;
                ' ZY=10 gives ByteNum 25 and arrLength 20, with data starting at index 3 (ZL).
                ByteNum = ZY * 2 + 5
                arrLength = ByteNum - 5
                ZL = 3
            ElseIf FunNum = &H5 Then
                ByteNum = 8 ' &H5地址代码包含了功能码，共发送8个字节
                ' Replies to functions 5 and 6 echo the request, so arrLength 2 with ZL 4 picks
                ' out the value bytes at indices 4 and 5.
                arrLength = ByteNum - 6
                ZL = 4
            ElseIf FunNum = &H6 Then
                ByteNum = 8 ' 共发送8个字节
                arrLength = ByteNum - 6
                ZL = 4
            End If
        Else
            ' Function &HC replies carry their data from index 2 and have only four framing bytes,
            ' so arrLength is ByteNum - 4.
            If FunNum = &HC Then
                ' 保存事件长度
                arrLength = ByteNum - 4
                ' 帧消息头
                ZL = 2
            Else
                arrLength = ByteNum - 5
                ZL = 3
            End If
        End If

        ' 准备发送缓存
        ReDim SendBuf(7)
        ' Every request is 8 bytes: address, function, start address high and low, quantity or
        ' value high and low, then the CRC. StartAddr + PY moves the start address forward for
        ' later chunks.
        SendBuf(0) = Addr
        SendBuf(1) = FunNum
        SendBuf(2) = (StartAddr + PY) >> 8 ' Hi(StartAddr + PY)
        SendBuf(3) = (StartAddr + PY And &HFF) ' Low(StartAddr + PY)
        SendBuf(4) = ZY >> 8 ' Hi(ZY)
        SendBuf(5) = ZY And &HFF ' Low(ZY)
        ' The CRC register starts at &HFFFF and takes the six header bytes in order; Modbus sends
        ' the low CRC byte first, so CRCL goes before CRCH.
        CRCH = 255 : CRCL = &HFF
        Call Calc_CRC(SendBuf(0))
        Call Calc_CRC(SendBuf(1))
        Call Calc_CRC(SendBuf(2))
        Call Calc_CRC(SendBuf(3))
        Call Calc_CRC(SendBuf(4))
        Call Calc_CRC(SendBuf(5))
        SendBuf(6) = CRCL ' CRCL
        SendBuf(7) = CRCH ' CRCH

        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteData发送数据" & vbTab & ByteArray2HexString(SendBuf))

        If USB_Com Then
            ' 发送USB数据
            If USB_HID.WriteReport(SendBuf) = 0 Then GoTo L1
        Else
            ' 发送串口数据
            COM.WriteTimeout = 1000
            COM.ReadTimeout = 2000
            ' Discarding both buffers drops stale bytes, so the BytesToRead count below measures
            ' only this reply.
            COM.DiscardOutBuffer()
            COM.DiscardInBuffer()
            COM.Write(SendBuf, 0, &H8)
        End If

        ' When no reply length is known, the request is only sent and the function returns its
        ' initial False without waiting.
        If ByteNum = 0 Then Exit Function

        ' 设置接收的数组大小
        Dim RecBuf(ByteNum - 1) As Byte
        ' 接收数据, 设置超时
        Dim tt As DateTime = Now, startT As Long = tt.Ticks

        If USB_Com Then
            ' 读取USB
            While Not (USB_HID.ReadReport(RecBuf))
                tt = Now
                ' Ticks are 100 ns, so 2,000,000 is 0.2 s. On timeout the loop ends, and the CRC
                ' check below decides whether to retry.
                If (tt.Ticks - startT) > 2000000 Then
                    debugPrint("超时接收")
                    Exit While
                End If
            End While
        Else
            ' 读取串口
            Do Until COM.BytesToRead = ByteNum
                tt = Now
                ' 20,000,000 ticks is 2 s. The wait ends early only when exactly ByteNum bytes are
                ' queued, so a longer or shorter reply counts as a timeout.
                If tt.Ticks - startT > 20000000 Then
                    Exit Do
                End If
            Loop

            If COM.BytesToRead = ByteNum Then
                COM.Read(RecBuf, 0, ByteNum)
            Else
                ' A missing reply uses up one try. With tries left the same chunk is resent from
                ' L2; otherwise the call fails through L1.
                ReTryNum -= 1
                If ReTryNum > 0 Then
                    GoTo L2
                Else
                    GoTo L1
                End If
            End If
        End If

        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff").ToString + "ReadWriteData收到数据" & vbTab & ByteArray2HexString(RecBuf))

        ' 接收到的数据进入数组InData, 将对应的十六进制数组转换为UShort
        CRCH = 255 : CRCL = &HFF
        ' The CRC runs over every byte except the last two, and those two must equal CRCL and then
        ' CRCH.
        For BitMin = 0 To ByteNum - 3
            Calc_CRC(RecBuf(BitMin))
        Next

        If arrLength > 1 Then
            ' InData grows to cover this chunk while keeping earlier chunks; for the second
            ' 120-register chunk (PY=120, arrLength 240) the upper bound becomes 239.
            ReDim Preserve InData(arrLength / 2 - 1 + PY) ' 每次增加一个ZY大小数字的数组
            ' 校验CRC是否正确
            If RecBuf(ByteNum - 2) = CRCL And RecBuf(ByteNum - 1) = CRCH Then
                ' Each pair of data bytes is combined big-endian, high byte first, into one InData
                ' entry.
                For BitMin = 0 To arrLength - 1 Step 2
                    InData(BitMin / 2 + PY) = RecBuf(BitMin + ZL)
                    InData(BitMin / 2 + PY) = (InData(BitMin / 2 + PY) << 8) + RecBuf(BitMin + ZL + 1)
                Next
                debugPrint("通过CRC")
                breakFlag = True
            End If
        ElseIf arrLength = 1 Then
            ' A one-byte payload, such as a read of up to 8 coils, resets InData to a single
            ' element holding that byte.
            ReDim Preserve InData(0)
            If RecBuf(ByteNum - 2) = CRCL And RecBuf(ByteNum - 1) = CRCH Then
                InData(0) = RecBuf(ZL)
                breakFlag = True
            End If
        End If

        ' A bad CRC, or a USB reply cut short by the timeout, costs one try just like a serial
        ' timeout.
        If Not (breakFlag) Then
            ReTryNum -= 1
            If ReTryNum > 0 Then
                GoTo L2
            Else
                GoTo L1
            End If
        End If

        ' A function-3 read with registers left goes on to the next chunk; ByteNum is reset so
        ' that chunk's reply length is computed again.
        If DataLeng > ZB And FunNum <> 1 And FunNum <> 5 And FunNum <> 6 Then
            ' 需要读的数据帧太大, 循环读取
            PY = PY + ZB
            DataLeng = DataLeng - ZB
            ByteNum = 0
            GoTo L0
        End If
' Reached on success and on every failure, including runtime errors routed by On Error;
' ComData_Err mirrors the outcome.
L1: 'L1
        If Not breakFlag Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Return breakFlag

    End Function

    ''' <summary>
    ''' Feeds one byte into the Modbus CRC-16 held in CRCH:CRCL. The byte is XORed into the low
    ''' half, followed by eight right shifts, with &amp;HA001 XORed in after each shift whose
    ''' dropped bit was 1. Callers must set both halves to &amp;HFF before the first byte.
    ''' </summary>
    Public Sub Calc_CRC(ByVal Va As Byte)
        CRCL = CRCL Xor Va
        Dim i As Integer
        For i = 0 To 7
            If (CRCL And 1) = 1 Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor 1
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Shifts the 16-bit value VH:VL right by one, carrying the low bit of VH into bit 7 of VL; the
    ''' bit shifted out of VL is lost.
    ''' </summary>
    Public Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL = VL \ 2
        If (VH And 1) = 1 Then VL = VL Or &H80
        VH = VH \ 2
    End Sub

    ''' <summary>
    ''' Works as a one-shot: the handler raises Tmr_Rxd_Flag and disables the timer, so it fires
    ''' once per enable.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New Timers.Timer
    Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    '============================ 数据转换 =======================================
    Public Function Cint32(ByVal Data As UInteger) As Integer
        ' Reads the 32 bits as two's complement, so &HFFFFFFFF gives -1.
        If Data >= &H80000000L Then
            Return Data - &H100000000L
        Else
            Return Data
        End If
    End Function

    ''' <summary>
    ''' Does the same for 16 bits: &amp;HFFFE (65534) gives 65534 - 65536 = -2, and Cuint16 below
    ''' turns -2 back into 65534.
    ''' </summary>
    Public Function Cint16(ByVal Data As UShort) As Short
        If Data >= &H8000 Then
            Return Data - &H10000
        Else
            Return Data
        End If
    End Function

    Public Function Cuint16(ByVal Data As Short) As UShort
        If Data < 0 Then
            Return &H10000 + Data
        Else
            Return Data
        End If
    End Function


    ''' <summary>
    ''' The top bit selects the scale. Below &amp;H8000 the value is in hundredths (1234 gives
    ''' "12.34"); with the bit set, the low 15 bits are tenths (&amp;H8000 + 1234 gives "123.4").
    ''' </summary>
    Public Function Calc_Current(ByVal Data As UShort) As String
        If Data < &H8000 Then
            Return Format(Data / 100, "0.00")
        Else
            Return Format((Data And &H7FFF) / 10, "0.0")
        End If
    End Function

    Public Function BitState(ByVal Data As UShort, ByVal D As UShort) As Boolean
        ' Mod binds tighter than the shift and the shift tighter than And, so this tests bit D Mod
        ' 16; BitState(&H0004, 2) and BitState(&H0004, 18) are both True.
        Return IIf((Data >> D Mod 16 And &H1I) = 1, True, False)
    End Function

    ' 测试Data的第D位的状态,, 设置Pic的显示状态
    Public Sub SetLed(ByVal N As UShort, ByVal N1 As UShort, ByRef Pic As PictureBox, Optional ByVal IsShow As Boolean = False)
        ' When the bit is clear and IsShow is True, the picture turns gray but its Visible value
        ' stays as it was.
        If BitState(BitData(N), N1) Then
            Pic.Visible = True
            Pic.Image = My.Resources.LED亮
        Else
            If IsShow Then
                Pic.Image = My.Resources.LED_Gray
            Else
                Pic.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the closed-switch image when bit N1 of BitData(N) is set and the open one otherwise.
    ''' </summary>
    Public Sub SetInput(ByVal N As UShort, ByVal N1 As UShort, ByRef Pic As PictureBox)
        If BitState(BitData(N), N1) Then
            Pic.Image = My.Resources.开关_合
        Else
            Pic.Image = My.Resources.开关_断
        End If
    End Sub

    ' 设置输出1和2的指示灯, 能量转移输出时需要反显
    Public Sub SetLedOutPut(ByVal OptionValue As UShort, ByVal OutPutType As UShort, _
                             ByVal N As UShort, ByVal N1 As UShort, _
                             ByRef Pic As PictureBox, Optional ByVal IsShow As Boolean = False)
        Dim On_OFF As Boolean
        ' Only output type 1 with option value 32, 47 or 48 inverts the bit; otherwise the logic
        ' matches SetLed.
        If OutPutType = 1 And (OptionValue = 32 Or OptionValue = 47 Or OptionValue = 48) Then
            ' 模式为能量转移, 显示反转
            On_OFF = Not BitState(BitData(N), N1)
            If On_OFF Then
                Pic.Visible = True
                Pic.Image = My.Resources.LED亮
            Else
                If IsShow Then
                    Pic.Image = My.Resources.LED_Gray
                Else
                    Pic.Visible = False
                End If
            End If
        Else
            ' 其他模式
            On_OFF = BitState(BitData(N), N1)
            If On_OFF Then
                Pic.Visible = True
                Pic.Image = My.Resources.LED亮
            Else
                If IsShow Then
                    Pic.Image = My.Resources.LED_Gray
                Else
                    Pic.Visible = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Scales hundredths with fewer decimals as the value grows: 5 gives "0.05", 1234 gives "12.3",
    ''' and 12345 gives "123" because integer division drops the remainder.
    ''' </summary>
    Public Function Calc_Point(ByVal Data As UShort) As String
        If Data <= 999 Then
            Return Format(Data / 100, "0.00")
        ElseIf Data <= 9999 Then
            Return Format(Data / 100, "0.0")
        ElseIf Data <= 99999 Then
            Return Data \ 100
        Else
            Return "--"
        End If
    End Function

    ''' <summary>
    ''' The drop-down only ever widens. Each item's trimmed text is measured in the control's font,
    ''' the scroll-bar width is added when there are more items than MaxDropDownItems, and the
    ''' largest result above the current width is kept. A non-string item ends the loop through the
    ''' Catch, which still applies the width found so far.
    ''' </summary>
    Public Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        Dim iWidth As Short = Com.DropDownWidth '获得下拉列表的宽度  
        Dim iNewWidth As Short = 0 '新的下拉列表的宽度先赋值为0   
        Dim myFont As System.Drawing.Font = Com.Font '获取控件的字体  
        Dim g As System.Drawing.Graphics = Com.CreateGraphics '创建控件的Graphics，用于测量字符串的长度   
        Dim iVSBW As Integer = IIf(Com.Items.Count > Com.MaxDropDownItems, _
                                   System.Windows.Forms.SystemInformation.VerticalScrollBarWidth, 0)
        '计算列表垂直滚动条的宽度，如果不超过最大下拉列表数目，则为0'    

        Try
            For Each s As String In Com.Items
                If Not (s Is Nothing) Then
                    Dim fsizef As SizeF = g.MeasureString(s.ToString().Trim(), myFont) '测试字符串在特定字体下的长度  
                    iNewWidth = fsizef.Width + iVSBW
                    If iWidth < iNewWidth Then
                        iWidth = iNewWidth
                    End If
                End If
            Next
            Com.DropDownWidth = iWidth
        Catch ex As Exception
            Com.DropDownWidth = iWidth
        End Try
        g.Dispose()

    End Sub

    ''' <summary>
    ''' 1505 minutes gives 5 min, 25 h mod 24 = 1 h and 1 d, so "1d 1h 5min ". Zero parts are
    ''' skipped, a trailing space remains, and a negative input gives an empty string.
    ''' </summary>
    Public Function DisplayTime_min(ByVal mins As Integer) As String
        ' 返回XX天XX小时XX分
        If mins = 0 Then Return "0min"
        Dim i As Integer = mins Mod 60
        Dim j As Integer = mins \ 60 Mod 24
        Dim k As Integer = mins \ 1440 ' 60*24

        DisplayTime_min = "" ' 初始化
        If k > 0 Then DisplayTime_min = CStr(k) + "d "
        If j > 0 Then DisplayTime_min += CStr(j) + "h "
        If i > 0 Then DisplayTime_min += CStr(i) + "min "
    End Function

    ''' <summary>
    ''' Works the same way down to seconds: 90061 s is 1 d, 1 h, 1 min and 1 s, giving "1d 1h 1min
    ''' 1s ".
    ''' </summary>
    Public Function DisplayTime_sec(ByVal secs As Integer) As String
        ' 返回XX天XX小时XX分XX秒
        If secs = 0 Then Return "0s"
        Dim i As Integer = secs Mod 60
        Dim j As Integer = secs \ 60 Mod 60
        Dim l As Integer = secs \ 3600 Mod 24
        Dim k As Integer = secs \ 86400 ' 3600*24

        DisplayTime_sec = "" ' 初始化
        If k > 0 Then DisplayTime_sec = CStr(k) + "d "
        If l > 0 Then DisplayTime_sec += CStr(l) + "h "
        If j > 0 Then DisplayTime_sec += CStr(j) + "min "
        If i > 0 Then DisplayTime_sec += CStr(i) + "s "
    End Function

    ''' <summary>自动判定语言类型，合理安排不同地区用户能看明白的语言</summary>     
    ''' <param name="Str_C">中文字符串</param> 
    ''' <param name="Str_TW">繁体中文字符串</param> 
    ''' <param name="Str_E">英文字符串</param> 
    Function GetDisplayStr(ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String, ByVal Index As Integer)
        ' 判定数组是否越界
        If Index > Str_C.Length - 1 Then Return "******"
        ' 根据当前选择的语言显示
        If LanguageSoft = Define.Language.简体中文 Then
            ' Only Str_C's length is checked above, so Str_TW and Str_E must be at least as long
            ' as Str_C.
            Return Str_C(Index)
        ElseIf LanguageSoft = Define.Language.繁体中文 Then
            Return Str_TW(Index)
        Else
            Return Str_E(Index)
        End If
    End Function


    ''' <summary>
    ''' 字节数据转化为字符串
    ''' </summary>
    ''' <param name="data">字节数组</param>
    ''' <returns>String</returns>
    Public Function ByteArray2HexString(ByVal data As Byte()) As String
        ' Each byte becomes two uppercase hex digits preceded by a space, so {&H1, &HAB} gives "
        ' 01 AB"; Nothing or an empty array gives "".
        Dim ret As String = ""
        Dim temp As String = ""
        If data IsNot Nothing AndAlso data.Length > 0 Then
            For Each a As Byte In data
                temp = Hex(a)
                If temp.Length = 1 Then temp = "0" & temp
                ret += " " & temp
            Next
        End If
        Return ret
    End Function

    ''' <summary>
    ''' 打印调试信息
    ''' </summary>
    ''' <param name="msg">要打印的信息</param>
    Public Sub debugPrint(ByVal msg As String, Optional ByVal exceptionFlag As Boolean = False)
        ' Log files sit in the all-users application data folder. When a file passes 512 KiB
        ' (524288 bytes), it is copied to its own name plus a yyyyMMddHHmmss stamp and ".txt",
        ' then truncated before the new line is appended. File errors are ignored.
        Dim AppPath As String = ""
        Dim errAppPath As String = ""
        If exceptionFlag Or debugLogFile Then
            '写文件
            AppPath = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData + "/Log.txt"
            errAppPath = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData + "/Error.txt"

        End If

        ' Exception messages go to Error.txt, which AppendAllText creates if absent. They also go
        ' to Log.txt, but only if Log.txt already exists, and debugFlag does not stop them.
        If exceptionFlag And debugException Then
            Debug.Print(msg)
            Try
                If System.IO.File.Exists(errAppPath) AndAlso FileSystem.FileLen(errAppPath) > 524288 Then
                    FileSystem.FileCopy(errAppPath, errAppPath & Format(Now, "yyyyMMddHHmmss").ToString + ".txt")
                    System.IO.File.Create(errAppPath).Close()
                End If

                System.IO.File.AppendAllText(errAppPath, msg + vbCrLf)

                If System.IO.File.Exists(AppPath) Then
                    If FileSystem.FileLen(AppPath) > 524288 Then
                        FileSystem.FileCopy(AppPath, AppPath & Format(Now, "yyyyMMddHHmmss").ToString + ".txt")
                        System.IO.File.Create(AppPath).Close()
                    End If
                    System.IO.File.AppendAllText(AppPath, msg + vbCrLf)
                End If

            Catch ex As Exception

            End Try
            Exit Sub
        End If

        ' 非异常消息
        If Not debugFlag Then Exit Sub

        Debug.Print(msg)
        ' Ordinary messages are appended only to a Log.txt that already exists; nothing in this
        ' path creates the file.
        If Not debugLogFile Then Exit Sub

        Try
            If System.IO.File.Exists(AppPath) Then
                If FileSystem.FileLen(AppPath) > 524288 Then
                    FileSystem.FileCopy(AppPath, AppPath & Format(Now, "yyyyMMddHHmmss").ToString + ".txt")
                    System.IO.File.Create(AppPath).Close()
                End If
                System.IO.File.AppendAllText(AppPath, msg + vbCrLf)
            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Trims a text box to MaxByte bytes in the system default ANSI encoding, where a character can
    ''' take two bytes. sender is late-bound, so it must expose Text and SelectionStart.
    ''' </summary>
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim bytes As Byte() = Encoding.Default.GetBytes(sender.Text)
        If bytes.Length > MaxByte Then
            Dim i As Integer
            ' Scans prefix lengths from MaxByte/2 upward and keeps the longest prefix that fits.
            ' With MaxByte 20 and characters of two bytes each, 10 characters make exactly 20
            ' bytes, so the text is cut to 10; if a prefix overshoots, its last character is
            ' dropped.
            For i = Int(MaxByte / 2) To MaxByte
                Dim j As Integer = System.Text.Encoding.Default.GetBytes(Left(sender.Text, i)).Length
                If j = MaxByte Then
                    sender.Text = Left(sender.Text, i)
                    Exit Sub
                ElseIf j > MaxByte Then
                    sender.Text = Left(sender.Text, i - 1)
                    Exit Sub
                End If
            Next
        End If
        ' The caret moves to the end only when nothing was cut, because the truncating branches
        ' exit before this line.
        sender.SelectionStart = sender.Text.Length
    End Sub

    ''' <summary>
    ''' Replaces the items with the array for the current language, and any language other than the
    ''' two Chinese ones gets Str_E; the ComboBox overload below does the same.
    ''' </summary>
    Public Sub AddComboItem(ByRef Combo As ToolStripComboBox, _
                              ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Combo.Items.Clear()
        If LanguageSoft = Define.Language.简体中文 Then
            Combo.Items.AddRange(Str_C)
        ElseIf LanguageSoft = Define.Language.繁体中文 Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub
    Public Sub AddComboItem(ByRef Combo As ComboBox, _
                             ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Combo.Items.Clear()
        If LanguageSoft = Define.Language.简体中文 Then
            Combo.Items.AddRange(Str_C)
        ElseIf LanguageSoft = Define.Language.繁体中文 Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub

End Module
