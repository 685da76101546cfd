''' <summary>
''' The HGM9000 family's starting values: the configuration a new file starts from, the names of
''' the configuration words and of the alarms, and the display texts' prompts.
''' </summary>
Module Initial_Value

    ''' <summary>
    ''' The IndataConfig index where each register block read by ReadModConfig starts (CalcPYAdr),
    ''' and the block's first register address.
    ''' </summary>
    Private ReadOnly BlockIndex() As Integer = {0, 26, 39, 83, 122, 141, 149, 159, 266, 284, 511, 706, 892, 902, 912, 922, 949, 964, 988, 1093, 1099, 1189, 1214, 1278, 1359, 1601, 1635, 2073, 2511, 2516, 2616, 2976, 3322}
    Private ReadOnly BlockAddr() As Integer = {1000, 1100, 1200, 1300, 1400, 1500, 1600, 1700, 1900, 2000, 2500, 3000, 4000, 4100, 4200, 1026, 1419, 1610, 4300, 1419, 2227, 1634, 1918, 4600, 5000, 6000, 7000, 7438, 1113, 6800, 32768, 32768, 34048}

    ''' <summary>The register address of configuration word Index.</summary>
    Public Function ConfigAddress(ByVal Index As Integer) As Integer
        Dim b As Integer = 0
        For i As Integer = 0 To BlockIndex.Length - 1
            If BlockIndex(i) <= Index Then b = i
        Next
        Return BlockAddr(b) + Index - BlockIndex(b)
    End Function

    ''' <summary>
    ''' The configuration a new file of the model in InitValue(0) starts from. No factory values
    ''' of the family are held here, so every word starts at 0.
    ''' </summary>
    Public Sub IndataConfig_Init()
        ReDim InitConfig(3755)
        If IndataConfig Is Nothing OrElse IndataConfig.Length < InitConfig.Length Then ReDim IndataConfig(3755)
        If ModConfig Is Nothing OrElse ModConfig.Length < InitConfig.Length Then ReDim ModConfig(3755)
    End Sub

    ''' <summary>
    ''' Names the alarms the monitor and the event log show, in the language of InitValue(1), by
    ''' their number, and files each under warning until its action is known.
    ''' </summary>
    Public Sub AlarmName(ByVal Refresh As Boolean)
        Dim Word As String = GetLanStr("报警", "Alarm ", "報警")
        ReDim GetActionName(1023)
        ReDim GetActionName_MIO14(255)
        ReDim ActionType(1023)
        For i As Integer = 0 To 1023
            GetActionName(i) = Word & Format(i, "000")
            ActionType(i) = CStr(Action.警告)
        Next
        For i As Integer = 0 To 255
            GetActionName_MIO14(i) = "MIO14 " & Word & Format(i, "000")
        Next
    End Sub

    ''' <summary>
    ''' Names every configuration word by its register address, the key the .hgm files carry.
    ''' </summary>
    Public Sub Fun_Name_init()
        ReDim GetName(3755)
        For i As Integer = 0 To 3755
            GetName(i) = "Addr" & ConfigAddress(i)
        Next
    End Sub

    ''' <summary>
    ''' A display text still empty or still showing a prompt gets the prompt of the language now
    ''' chosen: the sensor texts the sensor-name prompt, the GSM site text the site prompt, the
    ''' maintenance texts the maintenance prompt, the others the display prompt.
    ''' </summary>
    Public Sub Init_StrName()
        Dim Boxed As Object = Config_string
        For Each f As Reflection.FieldInfo In GetType(_Config_string).GetFields()
            Dim k As Integer = ParaSet.info_Text.输入显示内容
            If f.Name.Contains("传感器") Then
                k = ParaSet.info_Text.输入传感器名称
            ElseIf f.Name.Contains("站点") Then
                k = ParaSet.info_Text.输入站点信息
            ElseIf f.Name.Contains("维护") Then
                k = ParaSet.info_Text.输入维护报警显示字符串
            End If
            Dim v As String = f.GetValue(Boxed)
            If v = "" OrElse v = ParaSet.info_Text_C(k) OrElse v = ParaSet.info_Text_TW(k) OrElse v = ParaSet.info_Text_E(k) Then
                f.SetValue(Boxed, Info(k))
            End If
        Next
        Config_string = DirectCast(Boxed, _Config_string)
    End Sub

    Private Function GetLanStr(ByVal C As String, ByVal E As String, ByVal TW As String) As String
        Select Case InitValue(1)
            Case "0"
                Return C
            Case "2"
                Return TW
            Case Else
                Return E
        End Select
    End Function
End Module
