''' <summary>
''' The alarm texts a PLC condition can raise, one list per alarm type, built from the module's
''' alarm table (ParaSet_PCC95.AlarmStr_*) in the current language.
''' </summary>
Module PLC_Define
    ''' <summary>Key is the alarm code and Value the label shown; ToString gives Value.</summary>
    Public Structure AlarmItem
        Public Sub New(K As Integer, V As String)
            Key = K
            Value = V
        End Sub

        Public Key As Integer
        Public Value As String

        Public Overrides Function ToString() As String
            Return Value
        End Function
    End Structure

    ''' <summary>Each value is the PLCAlarmStr index; value * 240 is the base of its codes.</summary>
    Public Enum PLCAlarmType
        报警停机1 = 0
        跳闸停机2 = 1
        跳闸3 = 2
        安全跳闸停机4 = 3
        安全跳闸5 = 4
        闭锁6 = 5
        警告7 = 6
    End Enum

    Public PLCAlarmStr(6) As List(Of AlarmItem)

    Public ReadOnly TypeStr_C() As String = {"报警停机", "跳闸停机", "跳闸", "安全跳闸停机", "安全跳闸", "闭锁", "警告"}
    Public ReadOnly TypeStr_TW() As String = {"報警停機", "跳閘停機", "跳閘", "安全跳閘停機", "安全跳閘", "閉鎖", "警告"}
    Public ReadOnly TypeStr_E() As String = {"Shutdown", "Trip and Stop", "Trip", "Safety Stop", "Safety Trip", "Block", "Warning"}

    ''' <summary>
    ''' Rebuilds the seven lists in the current language. The item of alarm index n in type t has
    ''' the code n + t * 240 and the label "[type nnn]-alarm text".
    ''' </summary>
    Public Sub InitPLCAlarmStr()
        Dim TypeStr() As String = GetStrList(TypeStr_C, TypeStr_TW, TypeStr_E)
        Dim AlarmStr() As String = GetStrList(AlarmStr_C, AlarmStr_TW, AlarmStr_E)
        For t As Integer = 0 To 6
            PLCAlarmStr(t) = New List(Of AlarmItem)
            For index As Integer = 0 To AlarmStr.Length - 1
                PLCAlarmStr(t).Add(New AlarmItem(index + t * 240, "[" & TypeStr(t) & Format(index, "000") & "]-" & AlarmStr(index)))
            Next
        Next
    End Sub

    ''' <summary>The list of the current language (English for any other).</summary>
    Public Function GetStrList(ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String) As String()
        If Language = _Language.简体中文 Then Return Str_C
        If Language = _Language.繁体中文 Then Return Str_TW
        Return Str_E
    End Function
End Module
