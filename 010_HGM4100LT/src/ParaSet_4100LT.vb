''' <summary>
''' Texts of the HGM4100LT messages in the three languages: _C simplified Chinese, _TW traditional
''' Chinese, _E English. Info picks one by Common.Language.
''' </summary>
Module ParaSet_4100LT
    ''' <summary>
    ''' Each member's value is the index of its text in info_Text_C, info_Text_TW and info_Text_E.
    ''' </summary>
    Public Enum info_Text
        提示
        通讯失败
        读取配置完成
        写入数据失败
        模块配置写入完成
    End Enum
    Public info_Text_C() As String = {"提示", "通讯失败!", "读取配置完成!", "写入数据失败!", "模块配置写入完成!"}
    Public info_Text_TW() As String = {"提示", "通訊失敗!", "讀取配置完成!", "寫入數據失敗!", "模塊配置寫入完成!"}
    Public info_Text_E() As String = {"Info", "The communication failure!", "Read configuration completed!", "Write data failed!", "Module configuration written!"}
End Module
