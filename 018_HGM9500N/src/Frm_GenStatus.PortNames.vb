' Builds the list labels for the status form's configurable input and output ports. Each label is
' the port number followed by either a custom name read from the configuration block or a
' language-specific enumeration name. That enumeration name is chosen by the port's configured
' value and the controller model. A separate helper appends a joining string to user-defined text.
Imports NorleNix.Andy.BitOperation
Imports NorleNix.SharedFun
Imports NorleNix.Common

Partial Public Class Frm_GenStatus
    Inherits Form

#Region "枚举"

#End Region


#Region "模拟信号 自定义组合字符串"

    '第1~2列

#End Region

#Region "输入输出端口配置后动态修改列表显示的信息"

    ''' <summary>
    ''' 获取输入信息
    ''' </summary>
    ''' <param name="Index">下标</param>
    ''' <param name="SetIndex">配置信息的地址</param>
    ''' <param name="StrStartIndex">信息在配置里面的第一个下标</param>
    Private Function GetInputStr(ByVal Index As Integer, ByVal SetIndex As UInt16, ByVal StrStartIndex As Integer, Optional ByVal CanCustom As Boolean = True) As String
        ' The custom name is read only when the port's mode value is 0, so any other value goes
        ' straight to the enumeration lookup.
        Dim tempStr As String = ""

        '自定义信息
        If Define_9500N.BigConfig_Input.ConfigList(SetIndex).ModValue = 0 Then
            tempStr = stringFromConfig(Define_9500N.BigConfig_Input, StrStartIndex, 10, True)
            ' When custom names are not allowed, a mode of 0 shows a fixed Reserved label instead
            ' of the configured text.
            If CanCustom = False Then
                If Language = _Language.简体中文 Then
                    tempStr = "00 保留"
                ElseIf Language = _Language.繁体语言 Then
                    tempStr = "00 保留"
                Else
                    tempStr = "00 Reserved"
                End If
            End If
        End If

        ' An empty custom name falls back to the enumeration text, and its first three characters
        ' are then cut off.
        If tempStr = "" Or Len(tempStr) = 0 Then
            '获取枚举类型
            If ContrConfigName = "HGM9510N/HV" Then
                tempStr = GetLanString(Define_9500N.BigConfig_Input.ConfigList(SetIndex).ModValue, Input_10_C, Input_10_TW, Input_10_E)
            Else
                tempStr = GetLanString(Define_9500N.BigConfig_Input.ConfigList(SetIndex).ModValue, Input_20_C, Input_20_TW, Input_20_E)
            End If

            '去除前面的00
            tempStr = Mid(tempStr, 4, Len(tempStr) - 3)
        End If

        ' Format pads the index to two digits, so index 3 with "Start" gives "03 Start".
        Return Format(Index, "00") + " " + tempStr
    End Function

    ''' <summary>
    ''' Unlike inputs, the custom name is read for every mode value, and four leading characters are
    ''' removed from the enumeration text.
    ''' </summary>
    Private Function GetOutputStr(ByVal Index As Integer, ByVal SetIndex As UInt16, ByVal StrStartIndex As Integer) As String
        Dim tempStr As String = ""

        '自定义
        tempStr = stringFromConfig(Define_9500N.BigConfig_Output, StrStartIndex, 10, True)
        If tempStr = "" Or Len(tempStr) = 0 Then
            '获取枚举类型
            If ContrConfigName = "HGM9510N/HV" Then
                tempStr = GetLanString(Define_9500N.BigConfig_Output.ConfigList(SetIndex).ModValue, Output_10_C, Output_10_TW, Output_10_E)
            Else
                tempStr = GetLanString(Define_9500N.BigConfig_Output.ConfigList(SetIndex).ModValue, Output_20_C, Output_20_TW, Output_20_E)
            End If
            '去除前面的00
            tempStr = Mid(tempStr, 5, Len(tempStr) - 4)
        End If

        ' CStr does not pad, so index 3 gives "3 ..." here.
        Return CStr(Index) + " " + tempStr
    End Function
#End Region

#Region "组合的用户定义信息"
    Private Function GetUserDefineStr(ByVal index As Byte, ByVal tempStr As String) As String
        Dim Str As String
        ' Empty user text returns empty, so the joining string is never returned on its own.
        If tempStr = "" Then
            Return ""
        Else
            Str = GetLanString(index, JoinStr_C, JoinStr_TW, JoinStr_E)

            Return tempStr + Str
        End If
    End Function
#End Region

End Class
