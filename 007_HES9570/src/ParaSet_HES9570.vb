''' <summary>
''' The texts the HES9570's messages show, in the three languages.
''' </summary>
Module ParaSet_HES9570
    ''' <summary>
    ''' The order of these members must match the order of the texts in all three arrays below,
    ''' because Info uses each member's integer value as the array index.
    ''' </summary>
    Public Enum info_Text
        提示
        读取配置完成
        读取数据失败
        写入配置完成
        写入数据失败
    End Enum
    Private ReadOnly info_Text_C() As String = {"提示", "读取配置完成!", "读取数据失败!", "写入配置完成!", "写入数据失败!"}
    Private ReadOnly info_Text_TW() As String = {"提示", "讀取配置完成!", "讀取數據失敗!", "寫入配置完成!", "寫入數據失敗!"}
    Private ReadOnly info_Text_E() As String = {"Info", "Read configuration completed!", "Read data failed!", "Write configuration completed!", "Write data failed!"}

    ''' <summary>
    ''' Simplified and Traditional Chinese each have their own array, and any other Language value
    ''' gets the English text.
    ''' </summary>
    Public Function Info(ByVal inftxt As info_Text) As String
        If Language = _Language.简体中文 Then
            Return info_Text_C(inftxt)
        ElseIf Language = _Language.繁体中文 Then
            Return info_Text_TW(inftxt)
        Else
            Return info_Text_E(inftxt)
        End If
    End Function
End Module
