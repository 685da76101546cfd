' Defines the layout and labels of a run-data block. enum_RunData numbers the raw 16-bit words,
' with paired _L/_H words for some quantities. enum_RealData numbers the combined quantities.
' Three label arrays in Simplified Chinese, Traditional Chinese and English follow enum_RealData
' order. ReceiveData forwards an incoming word array to subscribers through EventDataAccept.
Imports System.Windows.Forms
Module Mod_RunData
    Public Enum enum_RunData
        ''' <summary>
        ''' Members count up from 0, so 总数 equals 23, the number of raw words.
        ''' </summary>
        PCS有功功率设置值
        PCS无功功率设置值
        PCS当前输出有功功率值
        PCS当前输出无功功率
        机组当前有功功率_L
        机组当前有功功率_H
        机组当前无功功率_L
        机组当前无功功率_H
        负载总有功功率_L
        负载总有功功率_H
        负载总无功功率_L
        负载总无功功率_H
        机组总额定有功功率_L
        机组总额定有功功率_H
        机组总额定无功功率_L
        机组总额定无功功率_H
        系统总额定有功功率_L
        系统总额定有功功率_H
        系统总额定无功功率_L
        系统总额定无功功率_H
        PCS允许充电功率_L
        PCS允许充电功率_H
        PCS瞬时频率
        总数
    End Enum
    '实时数据是指运行中实时变化的数据，不需要记录
    Public Enum enum_RealData
        ''' <summary>
        ''' 总数 here equals 14, one per label in each string array.
        ''' </summary>
        PCS有功功率设置值
        PCS无功功率设置值
        PCS当前输出有功功率值
        PCS当前输出无功功率
        机组当前有功功率
        机组当前无功功率
        负载总有功功率
        负载总无功功率
        机组总额定有功功率
        机组总额定无功功率
        系统总额定有功功率
        系统总额定无功功率
        PCS允许充电功率
        PCS瞬时频率
        总数
    End Enum
    Public Const AddrRunData As Integer = 248
    ''' <summary>
    ''' An upper bound of 总数 - 1 (22) yields 23 elements, one per enum_RunData word.
    ''' </summary>
    Public RealTimeRunData(enum_RunData.总数 - 1) As UInt16
    Public Event EventDataAccept(ByVal _tpData() As UInt16)
    '传过来整个运行数据数组
    Public Sub ReceiveData(ByVal _tpData() As UInt16)
        ' With no handlers attached, RaiseEvent does nothing.
        RaiseEvent EventDataAccept(_tpData)
    End Sub
    ''' <summary>
    ''' Each array is indexed by enum_RealData, so reordering either side mislabels values.
    ''' </summary>
    Public RunDataStr_C() As String = {"PCS有功功率设置值", "PCS无功功率设置值", "PCS当前输出有功功率值", "PCS当前输出无功功率", "机组当前有功功率", "机组当前无功功率", "负载总有功功率", "负载总无功功率", "机组总额定有功功率", "机组总额定无功功率", "系统总额定有功功率", "系统总额定无功功率", "PCS允许充电功率", "PCS瞬时频率"}
    Public RunDataStr_TW() As String = {"PCS有功功率設置值", "PCS無功功率設置值", "PCS當前輸出有功功率值", "PCS當前輸出無功功率", "機組當前有功功率", "機組當前無功功率", "負載總有功功率", "負載總無功功率", "機組總額定有功功率", "機組總額定無功功率", "系統總額定有功功率", "系統總額定無功功率", "PCS允許充電功率", "PCS瞬時頻率"}
    Public RunDataStr_E() As String = {"PCS Power W Set", "PCS Power Var Set", "PCS Output Power W", "PCS Output Power Var", "Genset Power W", "Genset Power Var", _
    "Load Total Power W", "Load Total Power Var", "Genset Total Rated Power W", "Genset Total Rated Power Var", "Sys. Total Rated Power W", _
    "Sys. Total Rated Power Var", "PCS Allowed Charge Power", "PCS Instantaneous Frequency"}

End Module
