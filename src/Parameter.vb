''' <summary>
''' Text tables of the program: the messages of Common.Info and the model names. Every list comes
''' in three languages, _C, _TW and _E, of equal length and in the same order.
''' </summary>
Module Parameter

    Public ReadOnly ContrName() As String = {"HAT700", "HAT780"}
    Public ReadOnly ContrName_HAT780 As String = ContrName(1)

    ''' <summary>
    ''' Each member's ordinal is its index into info_Text_C, info_Text_TW and info_Text_E.
    ''' </summary>
    Enum info_Text
        提示
        应用程序已打开
        文件类型错误
        打开文件时出错
        写入数据失败
        模块配置写入完成
        缺少字库文件_请与厂家联系
        确定退出程序
        读取数据失败
        模块配置读取完成
    End Enum
    Public ReadOnly info_Text_C() As String = {
        "提示",
        "应用程序已打开！",
        "文件类型错误！",
        "打开文件时出错！",
        "写入数据失败！",
        "模块配置写入完成！",
        "缺少字库文件，请与厂家联系！",
        "确定退出程序吗？",
        "读取数据失败！",
        "模块配置读取完成！"}
    Public ReadOnly info_Text_TW() As String = {
        "提示",
        "應用程序已打開！",
        "文件類型錯誤！",
        "打開文件時出錯！",
        "寫入數據失敗！",
        "模塊配置寫入完成！",
        "缺少字庫文件，請與廠家聯繫！",
        "確定退出程序嗎？",
        "讀取數據失敗！",
        "模塊配置讀取完成！"}
    Public ReadOnly info_Text_E() As String = {
        "Tip",
        "The application is already running!",
        "Wrong file type!",
        "Error opening the file!",
        "Writing data failed!",
        "Module configuration written!",
        "The font file is missing, please contact the manufacturer!",
        "Exit the program?",
        "Reading data failed!",
        "Module configuration read!"}

End Module
