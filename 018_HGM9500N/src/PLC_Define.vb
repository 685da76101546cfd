''' <summary>
''' Holds shared alarm lookup data and fixed display labels for the whole program. InitPLCAlarmStr
''' reads the alarm texts in ParaSet_9500N and the language in NorleNix.Common.Language, builds
''' seven typed lists of AlarmItem, and then copies every item into a private code-to-label
''' dictionary. GetAlarmValue answers label lookups from that dictionary only. InitPLCAlarmStr must
''' therefore run before GetAlarmValue can return anything but "******" and before any PLCAlarmStr
''' element is a list, and running it again after a language change rebuilds both. The rest of the
''' module is label arrays kept in parallel across simplified Chinese (_C), traditional Chinese
''' (_TW) and English (_E), so one index picks the same item in any language, with InstrumentItem
''' naming the positions of the instrument label arrays.
''' </summary>
Public Module PLC_Define
    ''' <summary>
    ''' A module field holding a PictureBox reference. It starts as Nothing and, like every member
    ''' of a Module, holds one value shared by all code that reads or sets it.
    ''' </summary>
    Public MarkLine As PictureBox
    ''' <summary>
    ''' Byte, so it holds 0 to 255 only.
    ''' </summary>
    Public InsertLocation As Byte
    ''' <summary>
    ''' Seven lists, indexes 0 to 6, one per PLCAlarmType value. Only the array is created here, so
    ''' each element is Nothing until InitPLCAlarmStr fills it.
    ''' </summary>
    Public PLCAlarmStr(6) As List(Of AlarmItem) '不同报警类型分类

    ''' <summary>
    ''' Key is the alarm code and Value the full display label. ToString returns Value, so anything
    ''' that shows the item through ToString shows the label rather than the type name. Being a
    ''' Structure, it is copied on assignment, and a default instance has Key 0 and Value Nothing.
    ''' </summary>
    Public Structure AlarmItem 'Key不会重复，Dictionary不用多一个Key,搜索快速
        ''' <summary>
        ''' Both arguments are stored as given with no check. InitPLCAlarmStr passes the computed
        ''' code as K and the bracketed, numbered label as V.
        ''' </summary>
        Public Sub New(K As Integer, V As String)
            Key = K
            ' Only the string reference is stored. Because a String cannot be changed in place,
            ' putting a new string into the source alarm array later does not change a label
            ' already built.
            Value = V
        End Sub

        ''' <summary>
        ''' Public and writable, but AlarmItem is a value type, so an item read out of a List is a
        ''' copy. Changing Key on that copy changes neither the entry inside PLCAlarmStr nor the
        ''' dictionary built from it.
        ''' </summary>
        Public Key As Integer
        ''' <summary>
        ''' Holds the whole label, for example "[警告005]-" followed by entry 5 of AlarmStr_C in the
        ''' Chinese branch. GetAlarmValue returns this same string for the matching Key.
        ''' </summary>
        Public Value As String

        Public Overrides Function ToString() As String
            Return Value
        End Function
    End Structure

    ''' <summary>
    ''' Each value is both the PLCAlarmStr index and the key block, with value * 240 as the block
    ''' base. So 跳闸3 = 2 starts at 480 and 警告7 = 6 at 1440. Renumbering or inserting a member moves
    ''' every key of the types after it.
    ''' </summary>
    Public Enum PLCAlarmType 'PLC中设定的报警类型
        报警停机1 = 0
        跳闸停机2 = 1
        跳闸3 = 2
        安全跳闸停机4 = 3
        安全跳闸5 = 4
        闭锁6 = 5
        警告7 = 6
    End Enum

    ''' <summary>
    ''' Private: only InitPLCAlarmStr fills it and only GetAlarmValue reads it. It gives lookup by
    ''' code without scanning the seven lists.
    ''' </summary>
    Private PLCAlarmStrDic As New Dictionary(Of Integer, String) '用于快速查找值

    ''' <summary>
    ''' Returns the label for an alarm code, never throwing for an unknown one. It gives "******"
    ''' for codes never built, for codes in the unused parts of a block, and for every code before
    ''' InitPLCAlarmStr has run.
    ''' </summary>
    Public Function GetAlarmValue(index As Integer) As String
        ' ContainsKey guards the indexer, which would throw KeyNotFoundException for a missing
        ' key. Negative codes never match, because every key built is index plus non-negative
        ' offsets.
        If PLCAlarmStrDic.ContainsKey(index) Then
            ' The label comes back in the language that was active when InitPLCAlarmStr last built
            ' the dictionary, not in the current language if the setting has changed since then.
            Return PLCAlarmStrDic(index)
        End If

        ' With count 100, for example, keys 100–239 and 340–479 (and the matching parts of the
        ' later blocks) have no entry and end up here.
        Return "******"
    End Function

    '添加报警设置
    Public Sub InitPLCAlarmStr()
        ' Builds the seven alarm lists and the lookup dictionary from the alarm text arrays. Each
        ' call replaces all seven lists and clears the dictionary, so a second call rebuilds
        ' everything in the current language instead of adding to old entries.
        PLCAlarmStr(0) = New List(Of AlarmItem)
        ' New lists replace the old ones instead of clearing them. Any caller still holding a
        ' reference to an earlier list keeps the old items and does not see this rebuild.
        PLCAlarmStr(1) = New List(Of AlarmItem)
        ' Slot 2 receives the 跳闸3 items. Array slot and enum value agree because PLCAlarmType
        ' starts at 0 and counts up by 1 with no gaps.
        PLCAlarmStr(2) = New List(Of AlarmItem)
        PLCAlarmStr(3) = New List(Of AlarmItem)
        PLCAlarmStr(4) = New List(Of AlarmItem)
        PLCAlarmStr(5) = New List(Of AlarmItem)
        ' After these seven assignments every element is a list, even if count later turns out to
        ' be 0. Once this method has run, code can enumerate PLCAlarmStr without checking for
        ' Nothing.
        PLCAlarmStr(6) = New List(Of AlarmItem)

        ' This local shares the structure's name. Each New AlarmItem overwrites it and Add stores
        ' a copy of the value, so reusing one variable does not make the seven lists share items.
        Dim AlarmItem As AlarmItem
        ' Declared at method level so the dictionary loop at the end can reuse it. Each For
        ' statement sets it back to 0 before its first pass.
        Dim index As Integer
        ' The count comes from the Chinese array whatever the language, so AlarmStr_TW and
        ' AlarmStr_E must be at least this long or their branches index past the end. With a count
        ' of 0 no item is built, and every lookup returns "******".
        Dim count As Integer = ParaSet_9500N.AlarmStr_C.Length '报警数量
        '排序思路，0-239 和0-47 一致，剩下的 加上1440

        Dim Offset As UInt16 = 0
        ' Only the label words and the source text array change between branches. The key for a
        ' given type and index is the same in every language, so stored codes do not depend on the
        ' language setting. Any language other than Chinese and TradChinese falls to the English
        ' branch.
        Select Case NorleNix.Common.Language
            ' This branch reads AlarmStr_C, the same array whose Length set count, so the text
            ' index here always lies inside its source array. With count 0 the loop body never
            ' runs and all seven lists stay empty.
            Case NorleNix.Common._Language.Chinese
                ' Key rule: below index 240 the key is index + type value * 240, and from 240 on
                ' it is index + 1440 + type value * 240. Examples: index 5 as 警告7 gives 5 + 1440 =
                ' 1445, and index 250 as 跳闸3 gives 250 + 1440 + 480 = 2170. With count 480 the
                ' keys fill 0 to 3359 without gaps.
                For index = 0 To count - 1
                    ' Offset is set once and never cleared inside the loop, which holds because
                    ' index only rises. It starts at 0 on each call because it is declared before
                    ' the Select. The 240 here must equal the 240 step between type blocks (0, 240
                    ' … 1440); with any other threshold the first and second ranges overlap.
                    If index >= 240 Then
                        ' 1440 is the base of the last block (警告7 = 6, times 240). So the second
                        ' range starts at 240 + 1440 = 1680 for index 240 of type 0, just above
                        ' the highest first-range key of 239 + 1440 = 1679. Keys stay unique only
                        ' while count is at most 480. At 481, index 480 of type 0 and index 240 of
                        ' type 1 both give 1920, and the dictionary Add further down throws.
                        Offset = 1440
                    End If
                    '0-239          报警停机  70*3 报警停机 一直如此定  +0
                    AlarmItem = New AlarmItem(index + Offset + 0, "[报警停机" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_C(index))
                    ' The label carries the list position padded to three digits by Format ("007"
                    ' for index 7), not the Key. The same number therefore appears in all seven
                    ' lists with seven different keys. An index of 1000 or more would print four
                    ' digits.
                    PLCAlarmStr(PLCAlarmType.报警停机1).Add(AlarmItem)

                    ' Each later type adds a further 240 to the key: index 7 is 247 here and 487
                    ' in the next list, while both labels show "007".
                    AlarmItem = New AlarmItem(index + Offset + 240, "[跳闸停机" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_C(index))
                    ' The list is chosen by enum value 1, and 1 * 240 is the +240 added to the key
                    ' on the line above. List position and key block therefore stay in step.
                    PLCAlarmStr(PLCAlarmType.跳闸停机2).Add(AlarmItem)

                    ' 480 is 跳闸3 (2) times 240. Index 0 gets key 480, index 239 gets 719, and
                    ' index 240, with Offset now 1440, gets 240 + 1440 + 480 = 2160.
                    AlarmItem = New AlarmItem(index + Offset + 480, "[跳闸" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_C(index))
                    ' The list is chosen by 跳闸3 = 2, the same value that, multiplied by 240, gave
                    ' the 480 in the key above.
                    PLCAlarmStr(PLCAlarmType.跳闸3).Add(AlarmItem)

                    '安全跳闸停机

                    '安全跳闸

                    '闭锁报警

                    '警告

                    AlarmItem = New AlarmItem(index + Offset + 720, "[安全跳闸停机" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_C(index))
                    ' 720 is 3 * 240 for 安全跳闸停机4. First-range keys run from 720 to 959, and index
                    ' 240 lands at 240 + 1440 + 720 = 2400.
                    PLCAlarmStr(PLCAlarmType.安全跳闸停机4).Add(AlarmItem)

                    ' 960 is 4 * 240 for 安全跳闸5. First-range keys run from 960 to 1199, and the
                    ' second range starts at 2640 for index 240.
                    AlarmItem = New AlarmItem(index + Offset + 960, "[安全跳闸" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_C(index))
                    PLCAlarmStr(PLCAlarmType.安全跳闸5).Add(AlarmItem)

                    ' 1200 is 5 * 240 for 闭锁6. First-range keys run from 1200 to 1439, and the
                    ' second range starts at 2880.
                    AlarmItem = New AlarmItem(index + Offset + 1200, "[闭锁" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_C(index))
                    PLCAlarmStr(PLCAlarmType.闭锁6).Add(AlarmItem)

                    ' 1440 is 6 * 240, the last block. Index 0 gets 1440 and index 239 gets 1679,
                    ' which is why the second range has to start above 1679.
                    AlarmItem = New AlarmItem(index + Offset + 1440, "[警告" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_C(index))
                    ' This is the last Add of the pass. After the pass for index i, each of the
                    ' seven lists holds i + 1 items, with the item for index i at position i.
                    PLCAlarmStr(PLCAlarmType.警告7).Add(AlarmItem)
                Next
            ' Same keys and list order as the Chinese branch; only the label words and the
            ' AlarmStr_TW text differ.
            Case NorleNix.Common._Language.TradChinese
                ' Same loop bounds as the Chinese branch. count still comes from AlarmStr_C, so
                ' this loop reads AlarmStr_TW at positions 0 to count - 1.
                For index = 0 To count - 1
                    ' The 240 threshold is repeated in each branch. All three copies must change
                    ' together, or one language would produce keys that mean other alarms.
                    If index >= 240 Then
                        ' Offset is UInt16, and adding it to the Integer index widens to Integer.
                        ' For index 240 to 479 the seven types fill blocks of 240 in type order:
                        ' 1680–1919 for type 0, 1920–2159 for type 1, and so on up to 3120–3359
                        ' for type 6.
                        Offset = 1440
                    End If
                    '0-239          报警停机  70*3 报警停机 一直如此定  +0
                    AlarmItem = New AlarmItem(index + Offset + 0, "[報警停機" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_TW(index))
                    ' The prefix uses traditional characters, but the list is still chosen by the
                    ' enum member's simplified name. The enum names are fixed and do not follow
                    ' the language.
                    PLCAlarmStr(PLCAlarmType.报警停机1).Add(AlarmItem)

                    ' Offset +240 and list 跳闸停机2 match the Chinese branch, so the key for a given
                    ' index is the same whichever language built it.
                    AlarmItem = New AlarmItem(index + Offset + 240, "[跳閘停機" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_TW(index))
                    PLCAlarmStr(PLCAlarmType.跳闸停机2).Add(AlarmItem)

                    ' +480 for 跳闸3, as in the Chinese branch; only the prefix 跳閘 differs.
                    AlarmItem = New AlarmItem(index + Offset + 480, "[跳閘" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_TW(index))
                    ' The key is 480 + index + Offset in every branch, so index 250 gives 2170
                    ' here as well.
                    PLCAlarmStr(PLCAlarmType.跳闸3).Add(AlarmItem)
                    '安全跳闸停机

                    '安全跳闸

                    '闭锁报警

                    '警告

                    AlarmItem = New AlarmItem(index + Offset + 720, "[安全跳閘停機" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_TW(index))
                    ' +720 as in the other branches. Changing the offset here alone would give
                    ' this type different codes in traditional Chinese than in the other
                    ' languages.
                    PLCAlarmStr(PLCAlarmType.安全跳闸停机4).Add(AlarmItem)

                    ' +960 for 安全跳闸5, prefix 安全跳閘.
                    AlarmItem = New AlarmItem(index + Offset + 960, "[安全跳閘" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_TW(index))
                    PLCAlarmStr(PLCAlarmType.安全跳闸5).Add(AlarmItem)

                    ' +1200 for 闭锁6, prefix 閉鎖.
                    AlarmItem = New AlarmItem(index + Offset + 1200, "[閉鎖" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_TW(index))
                    PLCAlarmStr(PLCAlarmType.闭锁6).Add(AlarmItem)

                    ' The prefix 警告 is written the same in both Chinese scripts, so only the text
                    ' from AlarmStr_TW sets this label apart from the Chinese branch's label.
                    AlarmItem = New AlarmItem(index + Offset + 1440, "[警告" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_TW(index))
                    PLCAlarmStr(PLCAlarmType.警告7).Add(AlarmItem)
                Next
            ' Same keys and list order as the other branches, with English label words and
            ' AlarmStr_E text.
            Case Else
                ' English prefixes have no space before the number, so index 12 in the first list
                ' reads "[Shutdown012]-" followed by AlarmStr_E(12).
                For index = 0 To count - 1
                    ' Same threshold and Offset as the other branches, which keeps the English
                    ' keys identical to the Chinese ones.
                    If index >= 240 Then
                        Offset = 1440
                    End If
                    '0-239          报警停机  70*3 报警停机 一直如此定  +0
                    AlarmItem = New AlarmItem(index + Offset + 0, "[Shutdown" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_E(index))
                    ' Key index + Offset + 0. Index 5 gives 5, and index 240 gives 1680.
                    PLCAlarmStr(PLCAlarmType.报警停机1).Add(AlarmItem)

                    ' The multi-word prefix still takes the padded number directly, so index 7
                    ' gives "[Trip and Stop007]-" with key 247.
                    AlarmItem = New AlarmItem(index + Offset + 240, "[Trip and Stop" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_E(index))
                    PLCAlarmStr(PLCAlarmType.跳闸停机2).Add(AlarmItem)

                    ' Index 7 here gives "[Trip007]-" with key 487.
                    AlarmItem = New AlarmItem(index + Offset + 480, "[Trip" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_E(index))
                    PLCAlarmStr(PLCAlarmType.跳闸3).Add(AlarmItem)

                    ' "Safety Stop" is the English prefix for 安全跳闸停机4, with keys from 720.
                    AlarmItem = New AlarmItem(index + Offset + 720, "[Safety Stop" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_E(index))
                    PLCAlarmStr(PLCAlarmType.安全跳闸停机4).Add(AlarmItem)

                    ' "Safety Trip" is the prefix for 安全跳闸5, with keys from 960.
                    AlarmItem = New AlarmItem(index + Offset + 960, "[Safety Trip" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_E(index))
                    PLCAlarmStr(PLCAlarmType.安全跳闸5).Add(AlarmItem)

                    ' "Block" is the prefix for 闭锁6, with keys from 1200.
                    AlarmItem = New AlarmItem(index + Offset + 1200, "[Block" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_E(index))
                    PLCAlarmStr(PLCAlarmType.闭锁6).Add(AlarmItem)

                    ' "Warning" is the prefix for 警告7. Index 239 gives key 1679 and index 240
                    ' gives 3120.
                    AlarmItem = New AlarmItem(index + Offset + 1440, "[Warning" & Format(index, "000") & "]-" & ParaSet_9500N.AlarmStr_E(index))
                    PLCAlarmStr(PLCAlarmType.警告7).Add(AlarmItem)
                Next
        End Select

        '填充字典PLCAlarmStrDic
        PLCAlarmStrDic.Clear()
        ' Reads each list back by position. This works because every branch adds exactly one item
        ' per index to each of the seven lists, so all of them hold count items in index order.
        ' Dictionary.Add throws ArgumentException on a repeated key instead of overwriting it,
        ' which is where the 480 limit on count shows up.
        For index = 0 To count - 1
            '遍历各类报警
            PLCAlarmStrDic.Add(PLCAlarmStr(PLCAlarmType.报警停机1)(index).Key, PLCAlarmStr(PLCAlarmType.报警停机1)(index).Value)
            ' For each index the seven Adds run in type order, so for index 0 the keys added are
            ' 0, 240, 480, 720, 960, 1200 and 1440. Each list is read twice per line, and each
            ' read returns a separate copy of the structure.
            PLCAlarmStrDic.Add(PLCAlarmStr(PLCAlarmType.跳闸停机2)(index).Key, PLCAlarmStr(PLCAlarmType.跳闸停机2)(index).Value)
            PLCAlarmStrDic.Add(PLCAlarmStr(PLCAlarmType.跳闸3)(index).Key, PLCAlarmStr(PLCAlarmType.跳闸3)(index).Value)
            ' For index below 240 this adds key 720 + index. For index 240 and above it adds 2160
            ' + index.
            PLCAlarmStrDic.Add(PLCAlarmStr(PLCAlarmType.安全跳闸停机4)(index).Key, PLCAlarmStr(PLCAlarmType.安全跳闸停机4)(index).Value)
            PLCAlarmStrDic.Add(PLCAlarmStr(PLCAlarmType.安全跳闸5)(index).Key, PLCAlarmStr(PLCAlarmType.安全跳闸5)(index).Value)
            PLCAlarmStrDic.Add(PLCAlarmStr(PLCAlarmType.闭锁6)(index).Key, PLCAlarmStr(PLCAlarmType.闭锁6)(index).Value)
            ' If an Add throws, the seven lists are already complete but the dictionary holds only
            ' the keys added before the failure. GetAlarmValue then returns labels for those keys
            ' and "******" for the rest.
            PLCAlarmStrDic.Add(PLCAlarmStr(PLCAlarmType.警告7)(index).Key, PLCAlarmStr(PLCAlarmType.警告7)(index).Value)
        Next
    End Sub

    ''' <summary>
    ''' Values run 0 to 209 without gaps. Each Str_InstrumentBus array holds one label per value in
    ''' this same order, so entry n names member n. Adding or removing a member in the middle shifts
    ''' every later value and needs the same change in all six arrays.
    ''' </summary>
    Public Enum InstrumentItem As Int32
        市电Uab = 0
        市电Ubc = 1
        市电Uca = 2
        市电Ua = 3
        市电Ub = 4
        市电Uc = 5
        市电频率 = 6
        发电Uab = 7
        发电Ubc = 8
        发电Uca = 9
        发电Ua = 10
        发电Ub = 11
        发电Uc = 12
        发电频率 = 13
        电流Ia = 14
        电流Ib = 15
        电流Ic = 16
        接地电流 = 17
        ''' <summary>
        ''' Power values come in groups of four: phases A, B and C, then the total or average. The
        ''' groups are active 18–21, reactive 22–25, apparent 26–29 and power factor 30–33. Phase p
        ''' (0 for A) of group g (0 for active) is 18 + 4g + p, so C-phase apparent power is 18 + 8
        ''' + 2 = 28.
        ''' </summary>
        A相有功功率 = 18
        B相有功功率 = 19
        C相有功功率 = 20
        总有功功率 = 21
        ''' <summary>
        ''' The reactive group starts at 22 = 18 + 4, so B相无功功率 is 22 + 1 = 23.
        ''' </summary>
        A相无功功率 = 22
        B相无功功率 = 23
        C相无功功率 = 24
        总无功功率 = 25
        ''' <summary>
        ''' The apparent group starts at 26 = 18 + 8, with the total at 29.
        ''' </summary>
        A相视在功率 = 26
        B相视在功率 = 27
        C相视在功率 = 28
        总视在功率 = 29
        ''' <summary>
        ''' The power factor group starts at 30 = 18 + 12. Its fourth member, 33, is an average
        ''' where the other groups hold a total.
        ''' </summary>
        A相功率因数 = 30
        B相功率因数 = 31
        C相功率因数 = 32
        平均功率因数 = 33
        转速 = 34
        电池电压 = 35
        温度传感器 = 36
        油压传感器 = 37
        燃油位传感器 = 38
        可编程传感器1 = 39
        可编程传感器2 = 40
        模块累计kWh = 41
        模块累计kvarh = 42
        模块累计kVAh = 43
        用户kWh累计A = 44
        用户kWh累计B = 45
        充电电压 = 46
        模块累计运行小时 = 47
        模块累计开机次数 = 48
        用户运行小时A = 49
        用户开机次数A = 50
        用户运行小时B = 51
        用户开机次数B = 52
        多机组有功功率 = 53
        多机组无功功率 = 54
        扩展AIN24模块1传感器15 = 55
        扩展AIN24模块1传感器16 = 56
        扩展AIN24模块1传感器17 = 57
        扩展AIN24模块1传感器18 = 58
        扩展AIN24模块1传感器19 = 59
        扩展AIN24模块1传感器20 = 60
        扩展AIN24模块1传感器21 = 61
        扩展AIN24模块1传感器22 = 62
        扩展AIN24模块1传感器23 = 63
        扩展AIN24模块1传感器24 = 64
        扩展AIN24模块2传感器15 = 65
        扩展AIN24模块2传感器16 = 66
        扩展AIN24模块2传感器17 = 67
        扩展AIN24模块2传感器18 = 68
        扩展AIN24模块2传感器19 = 69
        扩展AIN24模块2传感器20 = 70
        扩展AIN24模块2传感器21 = 71
        扩展AIN24模块2传感器22 = 72
        扩展AIN24模块2传感器23 = 73
        扩展AIN24模块2传感器24 = 74
        扩展AIN8传感器1 = 75
        扩展AIN8传感器2 = 76
        扩展AIN8传感器3 = 77
        扩展AIN8传感器4 = 78
        扩展AIN8传感器5 = 79
        扩展AIN8传感器6 = 80
        扩展AIN8传感器7 = 81
        扩展AIN8传感器8 = 82

        机油温度 = 83
        燃油温度 = 84
        燃油压力 = 85
        冷却液位 = 86
        冷却液压力 = 87
        排气口温度 = 88
        负载百分比 = 89
        燃油消耗 = 90
        累计燃油消耗 = 91
        机油位 = 92
        中冷器温度 = 93
        增压器机油温度 = 94
        增压器旁路位置 = 95
        燃料进口压力 = 96
        燃料压力差 = 97
        节气门1开度 = 98
        节气门2开度 = 99
        进气歧管压力 = 100
        进气歧管温度 = 101
        进气口压力 = 102
        空滤压力差 = 103
        排气氧含量 = 104
        增压器1压力 = 105
        增压器2压力 = 106
        大气压力 = 107
        大气温度 = 108
        进气口温度 = 109
        ''' <summary>
        ''' The English arrays label this member "ECU Battery" and 111 "Key Switch". Entries are
        ''' matched to members by position, not by comparing text with the member name.
        ''' </summary>
        ECU电池电压 = 110
        ECU开关电压 = 111
        燃料阀1位置 = 112
        燃料阀2位置 = 113
        油门位置 = 114
        ''' <summary>
        ''' Members 115 to 118 (DEF) and 119 to 120 (DPF) keep those letter prefixes in every label
        ''' array, the English ones included.
        ''' </summary>
        DEF箱液位 = 115
        DEF箱温度 = 116
        DEF供应量 = 117
        DEF供应压力 = 118
        ''' <summary>
        ''' The DPF pair at 119 and 120 comes directly before the cylinder temperatures, which start
        ''' at 121.
        ''' </summary>
        DPF烟尘量 = 119
        DPF灰烬量 = 120
        气缸1温度 = 121
        气缸2温度 = 122
        气缸3温度 = 123
        气缸4温度 = 124
        气缸5温度 = 125
        气缸6温度 = 126
        气缸7温度 = 127
        气缸8温度 = 128
        气缸9温度 = 129
        气缸10温度 = 130
        气缸11温度 = 131
        气缸12温度 = 132
        气缸13温度 = 133
        气缸14温度 = 134
        气缸15温度 = 135
        气缸16温度 = 136
        气缸17温度 = 137
        气缸18温度 = 138
        气缸19温度 = 139
        气缸20温度 = 140
        ''' <summary>
        ''' Follows the twenty cylinder temperatures at 121 to 140, where cylinder n is 120 + n
        ''' (cylinder 7 is 127).
        ''' </summary>
        ECU温度 = 141
        点火正时ExonGas = 142
        空燃比ExonGas = 143
        燃气压力 = 144
        燃气温度 = 145
        排气背压 = 146
        节气门开度命令 = 147
        发动机运行时间 = 148
        点火正时KINGBAND = 149
        空燃比KINGBAND = 150
        节气门2开度KINGBAND = 151
        甲烷浓度 = 152
        燃气流量 = 153
        闭环修正系数 = 154
        ''' <summary>
        ''' The last member before the two AIN23 groups, which hold 24 members each at 156 to 179
        ''' and 180 to 203.
        ''' </summary>
        Lambda测量值 = 155
        ''' <summary>
        ''' Member names use an underscore (AIN23_1) where the labels use a space ("AIN23 1"),
        ''' because an identifier cannot contain a space.
        ''' </summary>
        AIN23_1转速 = 156
        ''' <summary>
        ''' Cylinder temperatures of the first AIN23 group sit at 156 + n for n from 1 to 10, so 缸温1
        ''' is 157 and 缸温10 is 166.
        ''' </summary>
        AIN23_1缸温1 = 157
        ''' <summary>
        ''' The values run without gaps. Inserting a member here would shift every later value,
        ''' including all of the second group and the MIO14 members.
        ''' </summary>
        AIN23_1缸温2 = 158
        AIN23_1缸温3 = 159
        AIN23_1缸温4 = 160
        AIN23_1缸温5 = 161
        AIN23_1缸温6 = 162
        AIN23_1缸温7 = 163
        AIN23_1缸温8 = 164
        AIN23_1缸温9 = 165
        ''' <summary>
        ''' 156 + 10 = 166 is this group's last cylinder temperature. The next member continues the
        ''' numbering at sensor 11.
        ''' </summary>
        AIN23_1缸温10 = 166
        ''' <summary>
        ''' The programmable sensors are numbered from 11, so sensor n is also 156 + n: sensor 11 is
        ''' 167 and sensor 23 is 179. The single rule 156 + n covers both cylinder temperatures 1–10
        ''' and sensors 11–23 of this group.
        ''' </summary>
        AIN23_1可编程传感器11 = 167
        AIN23_1可编程传感器12 = 168
        AIN23_1可编程传感器13 = 169
        AIN23_1可编程传感器14 = 170
        AIN23_1可编程传感器15 = 171
        AIN23_1可编程传感器16 = 172
        AIN23_1可编程传感器17 = 173
        AIN23_1可编程传感器18 = 174
        AIN23_1可编程传感器19 = 175
        AIN23_1可编程传感器20 = 176
        AIN23_1可编程传感器21 = 177
        AIN23_1可编程传感器22 = 178
        ''' <summary>
        ''' 179 closes the first group: 1 speed, 10 cylinder temperatures and 13 sensors make 24
        ''' members.
        ''' </summary>
        AIN23_1可编程传感器23 = 179
        ''' <summary>
        ''' AIN23_2转速 is exactly 24 above AIN23_1转速 (156), so each member of the second group is its
        ''' first-group counterpart plus 24. For example, AIN23_2缸温3 is 159 + 24 = 183.
        ''' </summary>
        AIN23_2转速 = 180
        ''' <summary>
        ''' Cylinder temperatures of the second group are 180 + n: 缸温1 is 181 and 缸温10 is 190.
        ''' </summary>
        AIN23_2缸温1 = 181
        AIN23_2缸温2 = 182
        AIN23_2缸温3 = 183
        AIN23_2缸温4 = 184
        AIN23_2缸温5 = 185
        AIN23_2缸温6 = 186
        AIN23_2缸温7 = 187
        AIN23_2缸温8 = 188
        AIN23_2缸温9 = 189
        AIN23_2缸温10 = 190
        ''' <summary>
        ''' Sensor n of the second group is 180 + n, so sensor 11 is 191 and sensor 23 is 203.
        ''' </summary>
        AIN23_2可编程传感器11 = 191
        AIN23_2可编程传感器12 = 192
        AIN23_2可编程传感器13 = 193
        AIN23_2可编程传感器14 = 194
        AIN23_2可编程传感器15 = 195
        AIN23_2可编程传感器16 = 196
        AIN23_2可编程传感器17 = 197
        AIN23_2可编程传感器18 = 198
        AIN23_2可编程传感器19 = 199
        AIN23_2可编程传感器20 = 200
        AIN23_2可编程传感器21 = 201
        AIN23_2可编程传感器22 = 202
        ''' <summary>
        ''' 203 is the last member of the second group, 179 + 24.
        ''' </summary>
        AIN23_2可编程传感器23 = 203
        ''' <summary>
        ''' The MIO14 members put both speeds first (204 and 205), then two sensors per module.
        ''' Sensor s of module m is 203 + 2m + s, so module 2 sensor 1 is 203 + 4 + 1 = 208.
        ''' </summary>
        MIO14_1转速 = 204
        ''' <summary>
        ''' The two MIO14 speeds sit next to each other, unlike the AIN23 groups, where each group's
        ''' speed leads its own members.
        ''' </summary>
        MIO14_2转速 = 205
        ''' <summary>
        ''' Module 1 sensors 1 and 2 are 206 and 207.
        ''' </summary>
        MIO14_1可编程传感器1 = 206
        MIO14_1可编程传感器2 = 207
        MIO14_2可编程传感器1 = 208
        ''' <summary>
        ''' 209 is the highest value, so each instrument label array needs 210 entries for every
        ''' member, converted to Integer, to be an index inside it.
        ''' </summary>
        MIO14_2可编程传感器2 = 209
    End Enum
    ''' <summary>
    ''' Condition type labels, 15 entries. The _C and _TW arrays keep the same positions, so an
    ''' index chosen in one language points at the same condition in the others.
    ''' </summary>
    Public Str_ConditionType_E() As String =
        {
        "Flag test", _
        "Counter test", _
        "Timer test", _
        "Instrumentation value", _
         "Variable test", _
         "Time of day", _
        "Day of week", _
        "Day of month", _
        "Week in the month", _
        "Month", _
        "Year", _
        "Button press", _
        "Cycle timer", _
        "Parameter", _
        "Communication"
        }
    ''' <summary>
    ''' Chinese condition labels in the order of Str_ConditionType_E. Index 3 (测量量) is the
    ''' instrumentation-value condition and index 13 (配置量) is the parameter condition.
    ''' </summary>
    Public Str_ConditionType_C() As String =
        {
        "标志", _
        "计数器", _
        "定时器", _
        "测量量", _
        "变量", _
        "时间", _
        "星期", _
        "日期", _
        "第几周", _
        "月份", _
        "年", _
        "按钮", _
         "周期定时器", _
         "配置量", _
         "通信量"
        }
    ''' <summary>
    ''' Traditional Chinese condition labels with the same 15 positions.
    ''' </summary>
    Public Str_ConditionType_TW() As String =
    {
        "標誌", _
        "計數器", _
        "定時器", _
        "測量量", _
        "變量", _
        "時間", _
        "星期", _
        "日期", _
        "第幾周", _
        "月份", _
        "年", _
        "按鈕", _
        "周期定時器", _
        "配置量", _
        "通信量"
    }

    ''' <summary>
    ''' Output action labels, 13 entries, in the same order in all three languages.
    ''' </summary>
    Public Str_OUTType_E() As String =
        {
        "Set flag", _
        "Reset flag", _
        "Toggle flag", _
        "Drive flag", _
        "Increment counter", _
        "Decrement counter", _
        "Reset counter", _
        "Timer delay", _
        "Trigger alarm function", _
        "Reset alarm", _
        "Cycle timer", _
        "Parameter", _
        "Communication"
        }
    ''' <summary>
    ''' Chinese output labels in Str_OUTType_E order. Positions 0 to 3 act on flags, 4 to 6 on
    ''' counters, 7 is the timer, 8 the alarm function and 9 alarm reset, and 10 to 12 are cycle
    ''' timer, parameter and communication.
    ''' </summary>
    Public Str_OUTType_C() As String =
       {
        "标志置1", _
        "标志置0", _
        "翻转标志", _
        "驱动标志", _
        "加法计数器", _
        "减法计数器", _
        "重置计数器", _
        "定时器", _
        "功能函数", _
        "报警消除", _
        "周期定时器", _
        "配置量", _
        "通信量"
        }
    ''' <summary>
    ''' Traditional Chinese output labels in the same 13 positions.
    ''' </summary>
    Public Str_OUTType_TW() As String =
    {
        "標誌置1", _
        "標誌置0", _
        "翻轉標誌", _
        "驅動標誌", _
        "加法計數器", _
        "減法計數器", _
        "重置計數器", _
        "定時器", _
        "功能函數", _
        "報警消除", _
        "周期定時器", _
        "配置量", _
        "通信量"
    }
    ''' <summary>
    ''' Two entries in every language: index 0 normally open, 1 normally closed.
    ''' </summary>
    Public Str_Polarity_E() As String =
        {
        "Normally open", _
        "Normally closed"
        }
    ''' <summary>
    ''' Chinese polarity labels, with 常开 at 0 and 常闭 at 1.
    ''' </summary>
    Public Str_Polarity_C() As String =
        {
        "常开", _
        "常闭"
        }
    ''' <summary>
    ''' Traditional Chinese polarity labels in the same two positions.
    ''' </summary>
    Public Str_Polarity_TW() As String =
        {
        "常開", _
        "常閉"
        }

    ''' <summary>
    ''' Index 0 is Sunday through 6 for Saturday, the same numbering as System.DayOfWeek.
    ''' </summary>
    Public Str_Week_C() As String =
        {
        "星期日", _
        "星期一", _
        "星期二", _
        "星期三", _
        "星期四", _
        "星期五", _
        "星期六"
        }
    ''' <summary>
    ''' Converting a System.DayOfWeek value to Integer gives the index directly: DayOfWeek.Wednesday
    ''' is 3, which selects "Wednesday".
    ''' </summary>
    Public Str_Week_E() As String =
        {
        "Sunday", _
        "Monday", _
        "Tuesday", _
        "Wednesday", _
        "Thursday", _
        "Friday", _
        "Saturday"
        }
    ''' <summary>
    ''' Holds the same seven strings as Str_Week_C, so either array gives the same text.
    ''' </summary>
    Public Str_Week_TW() As String =
        {"星期日", _
        "星期一", _
        "星期二", _
        "星期三", _
        "星期四", _
        "星期五", _
        "星期六"
        }
    ''' <summary>
    ''' Index 0 is January, so month number = index + 1 (index 11 is "12"). The C and TW arrays use
    ''' digits; only the E array uses names.
    ''' </summary>
    Public Str_Month_C() As String =
       {
       "01", _
        "02", _
        "03", _
        "04", _
        "05", _
        "06", _
        "07", _
        "08", _
        "09", _
        "10", _
        "11", _
        "12"
        }
    ''' <summary>
    ''' English month names. Index 4 is "May", month 5.
    ''' </summary>
    Public Str_Month_E() As String =
       {
       "January", _
        "February", _
        "March", _
        "April", _
        "May", _
        "June", _
        "July", _
        "August", _
        "September", _
        "October", _
        "November", _
        "December"
        }
    ''' <summary>
    ''' The same two-digit strings as Str_Month_C. The leading zero makes text order match month
    ''' order.
    ''' </summary>
    Public Str_Month_TW() As String =
      {
       "01", _
        "02", _
        "03", _
        "04", _
        "05", _
        "06", _
        "07", _
        "08", _
        "09", _
        "10", _
        "11", _
        "12"
        }
    ''' <summary>
    ''' 31 entries with index 0 as day 1, so day = index + 1. The length does not depend on the
    ''' month.
    ''' </summary>
    Public Str_Day_C() As String =
       {
"1号" , "2号" , "3号" , "4号" , "5号" , "6号" , "7号" , "8号" , "9号" , "10号" , _
"11号" , "12号" , "13号" , "14号" , "15号" , "16号" , "17号" , "18号" , "19号" , "20号" , _
"21号" , "22号" , "23号" , "24号" , "25号" , "26号" , "27号" , "28号" , "29号" , "30号", "31号" _
    }
    ''' <summary>
    ''' Ordinal suffixes follow English rules: "th" for 11 to 13, and "st", "nd" and "rd" for 21 to
    ''' 23 and 31. Day 22 is index 21, which gives "22nd".
    ''' </summary>
    Public Str_Day_E() As String =
         {
"1st" , "2nd" , "3rd" , "4th" , "5th" , "6th" , "7th" , "8th" , "9th" , "10th" , _
"11th" , "12th" , "13th" , "14th" , "15th" , "16th" , "17th" , "18th" , "19th" , "20th" , _
"21st" , "22nd" , "23rd" , "24th" , "25th" , "26th" , "27th" , "28th" , "29th" , "30th", "31st" _
       }
    ''' <summary>
    ''' Traditional Chinese day labels with 號 in place of 号, in the same 31 positions.
    ''' </summary>
    Public Str_Day_TW() As String =
        {
"1號" , "2號" , "3號" , "4號" , "5號" , "6號" , "7號" , "8號" , "9號" , "10號" , _
"11號" , "12號" , "13號" , "14號" , "15號" , "16號" , "17號" , "18號" , "19號" , "20號" , _
"21號" , "22號" , "23號" , "24號" , "25號" , "26號" , "27號" , "28號" , "29號" , "30號", "31號" _
        }
    ''' <summary>
    ''' Five entries; index 4 is the fifth week.
    ''' </summary>
    Public Str_WeekInMonth_C() As String =
        {
        "第一周","第二周", "第三周", "第四周", "第五周"
            }
    ''' <summary>
    ''' English week labels. Week w is at index w - 1.
    ''' </summary>
    Public Str_WeekInMonth_E() As String =
        {
        "Week 1", "Week 2", _
"Week 3", "Week 4", "Week 5"
            }
    ''' <summary>
    ''' The same five strings as Str_WeekInMonth_C.
    ''' </summary>
    Public Str_WeekInMonth_TW() As String =
       {
            "第一周", _
"第二周", "第三周", "第四周", "第五周"
       }

    ''' <summary>
    ''' 14 entries per language. The _20 and _10 sets differ only at positions 4 and 5: _20 holds
    ''' one close/open entry for the generator and one for the mains, while _10 holds two generator
    ''' entries.
    ''' </summary>
    Public Str_Button_20_C() As String =
        {
        "停机键", "手动键", "消音键", "开机键", "发电合/分闸", "市电合/分闸", "向上键", "向下键", "向左键", "向右键", "确定键", "取消键", "自动键", "Fn键"
    }
    ''' <summary>
    ''' English labels of the _20 set. Positions 4 and 5 are "GEN Break" and "MAINS Break".
    ''' </summary>
    Public Str_Button_20_E() As String =
        {
        "STOP", "MANU", "Alarm Mute", "START", "GEN Break", "MAINS Break", "UP", "DOWN", "LEFT", "RIGHT", "SEL", "ESC", "AUTO", "Fn"
    }
    ''' <summary>
    ''' Traditional Chinese labels of the _20 set, in the same 14 positions.
    ''' </summary>
    Public Str_Button_20_TW() As String =
        {
        "停機鍵", "手動鍵", "消音鍵", "開機鍵", "發電合/分閘", "市電合/分閘", "向上鍵", "向下鍵", "向左鍵", "向右鍵", "確定鍵", "取消鍵", "自動鍵", "Fn键"
    }

    ''' <summary>
    ''' Chinese labels of the _10 set. Positions 4 and 5 are separate generator close (发电合闸) and
    ''' open (发电分闸) entries.
    ''' </summary>
    Public Str_Button_10_C() As String =
       {
       "停机键", "手动键", "消音键", "开机键", "发电合闸", "发电分闸", "向上键", "向下键", "向左键", "向右键", "确定键", "取消键", "自动键", "Fn键"
   }
    ''' <summary>
    ''' English labels of the _10 set. Positions 4 and 5 are "Gen Closed" and "Gen Open".
    ''' </summary>
    Public Str_Button_10_E() As String =
        {
        "STOP", "MANU", "Alarm Mute", "START", "Gen Closed", "Gen Open", "UP", "DOWN", "LEFT", "RIGHT", "SEL", "ESC", "AUTO", "Fn"
    }
    ''' <summary>
    ''' Traditional Chinese labels of the _10 set, in the same 14 positions.
    ''' </summary>
    Public Str_Button_10_TW() As String =
        {
        "停機鍵", "手動鍵", "消音鍵", "開機鍵", "發電合閘", "發電分閘", "向上鍵", "向下鍵", "向左鍵", "向右鍵", "確定鍵", "取消鍵", "自動鍵", "Fn键"
    }

    ''' <summary>
    ''' Five value kinds. Variable, instrument, parameter and communication also appear among the
    ''' condition types, but at other positions, so an index from one list cannot be used in the
    ''' other.
    ''' </summary>
    Public Str_VarType_C() As String =
        {
        "变量",
        "常量",
        "测量量",
        "配置量",
        "通信量"
    }
    ''' <summary>
    ''' Traditional Chinese value kinds in the same five positions as Str_VarType_C.
    ''' </summary>
    Public Str_VarType_TW() As String =
        {
        "變量",
        "常量",
        "測量量",
        "配置量",
        "通信量"
    }
    ''' <summary>
    ''' English value kinds. Compared with the condition list, Parameter is 3 here and 13 in
    ''' Str_ConditionType_E, Variable is 0 here and 4 there, and Communication is 4 here and 14
    ''' there.
    ''' </summary>
    Public Str_VarType_E() As String =
        {
        "Variable",
        "Constant",
        "Instrument",
        "Parameter",
        "Communication"
    }

    ''' <summary>
    ''' 40 names with index 0 as X1, so the name is "X" &amp; (index + 1).
    ''' </summary>
    Public Str_XVar() As String =
        {
        "X1", _
        "X2", _
        "X3", _
        "X4", _
        "X5", _
        "X6", _
        "X7", _
        "X8", _
        "X9", _
        "X10", _
        "X11", _
        "X12", _
        "X13", _
        "X14", _
        "X15", _
        "X16", _
        "X17", _
        "X18", _
        "X19", _
        "X20", _
        "X21", _
        "X22", _
        "X23", _
        "X24", _
        "X25", _
        "X26", _
        "X27", _
        "X28", _
        "X29", _
        "X30", _
        "X31", _
        "X32", _
        "X33", _
        "X34", _
        "X35", _
        "X36", _
        "X37", _
        "X38", _
        "X39", _
        "X40"
    }

    ''' <summary>
    ''' 80 entries, two per R number. Index i names R(i \ 2 + 1) Data(i Mod 2 + 1), so index 5 is R3
    ''' Data2 and index 79 is R40 Data2.
    ''' </summary>
    Public Str_CommRT() As String =
{"R1 Data1",
"R1 Data2",
"R2 Data1",
"R2 Data2",
"R3 Data1",
"R3 Data2",
"R4 Data1",
"R4 Data2",
"R5 Data1",
"R5 Data2",
"R6 Data1",
"R6 Data2",
"R7 Data1",
"R7 Data2",
"R8 Data1",
"R8 Data2",
"R9 Data1",
"R9 Data2",
"R10 Data1",
"R10 Data2",
"R11 Data1",
"R11 Data2",
"R12 Data1",
"R12 Data2",
"R13 Data1",
"R13 Data2",
"R14 Data1",
"R14 Data2",
"R15 Data1",
"R15 Data2",
"R16 Data1",
"R16 Data2",
"R17 Data1",
"R17 Data2",
"R18 Data1",
"R18 Data2",
"R19 Data1",
"R19 Data2",
"R20 Data1",
"R20 Data2",
"R21 Data1",
"R21 Data2",
"R22 Data1",
"R22 Data2",
"R23 Data1",
"R23 Data2",
"R24 Data1",
"R24 Data2",
"R25 Data1",
"R25 Data2",
"R26 Data1",
"R26 Data2",
"R27 Data1",
"R27 Data2",
"R28 Data1",
"R28 Data2",
"R29 Data1",
"R29 Data2",
"R30 Data1",
"R30 Data2",
"R31 Data1",
"R31 Data2",
"R32 Data1",
"R32 Data2",
"R33 Data1",
"R33 Data2",
"R34 Data1",
"R34 Data2",
"R35 Data1",
"R35 Data2",
"R36 Data1",
"R36 Data2",
"R37 Data1",
"R37 Data2",
"R38 Data1",
"R38 Data2",
"R39 Data1",
"R39 Data2",
"R40 Data1",
"R40 Data2"}


    ''' <summary>
    ''' Same 210 positions as InstrumentItem. The _10 arrays name entries 0 to 6 as bus (母排) values,
    ''' where the _20 arrays and the enum use mains (市电); all other entries match the _20 arrays.
    ''' </summary>
    Public Str_InstrumentBus_10_C() As String =
     {
         "母排Uab", _
         "母排Ubc", _
         "母排Uca", _
         "母排Ua", _
         "母排Ub", _
         "母排Uc", _
         "母排频率", _
         "发电Uab", _
        "发电Ubc", _
        "发电Uca", _
        "发电Ua", _
        "发电Ub", _
        "发电Uc", _
        "发电频率", _
        "电流Ia", _
        "电流Ib", _
        "电流Ic", _
        "接地电流", _
        "A相有功功率", _
        "B相有功功率", _
        "C相有功功率", _
        "总有功功率", _
        "A相无功功率", _
        "B相无功功率", _
        "C相无功功率", _
        "总无功功率", _
        "A相视在功率", _
        "B相视在功率", _
        "C相视在功率", _
        "总视在功率", _
        "A相功率因数", _
        "B相功率因数", _
        "C相功率因数", _
        "平均功率因数", _
        "转速", _
        "电池电压", _
        "温度传感器", _
        "油压传感器", _
        "燃油位传感器", _
         "可编程传感器1", _
        "可编程传感器2", _
        "模块累计kWh", _
        "模块累计kvarh", _
        "模块累计kVAh", _
         "用户kWh累计A", _
        "用户kWh累计B", _
        "充电电压", _
         "模块累计运行小时", _
        "模块累计开机次数", _
        "用户运行小时A", _
        "用户开机次数A", _
        "用户运行小时B", _
        "用户开机次数B", _
        "多机组有功功率", _
        "多机组无功功率", _
        "扩展AIN24模块1传感器15", _
        "扩展AIN24模块1传感器16", _
        "扩展AIN24模块1传感器17", _
        "扩展AIN24模块1传感器18", _
        "扩展AIN24模块1传感器19", _
        "扩展AIN24模块1传感器20", _
        "扩展AIN24模块1传感器21", _
        "扩展AIN24模块1传感器22", _
        "扩展AIN24模块1传感器23", _
        "扩展AIN24模块1传感器24", _
        "扩展AIN24模块2传感器15", _
        "扩展AIN24模块2传感器16", _
        "扩展AIN24模块2传感器17", _
        "扩展AIN24模块2传感器18", _
        "扩展AIN24模块2传感器19", _
        "扩展AIN24模块2传感器20", _
        "扩展AIN24模块2传感器21", _
        "扩展AIN24模块2传感器22", _
        "扩展AIN24模块2传感器23", _
        "扩展AIN24模块2传感器24", _
        "扩展AIN8传感器1", _
        "扩展AIN8传感器2", _
        "扩展AIN8传感器3", _
        "扩展AIN8传感器4", _
        "扩展AIN8传感器5", _
        "扩展AIN8传感器6", _
        "扩展AIN8传感器7", _
        "扩展AIN8传感器8", _
        "机油温度", _
        "燃油温度", _
        "燃油压力", _
        "冷却液位", _
        "冷却液压力", _
        "排气口温度", _
        "负载百分比", _
        "燃油消耗", _
        "累计燃油消耗", _
        "机油位", _
        "中冷器温度", _
        "增压器机油温度", _
        "增压器旁路位置", _
        "燃料进口压力", _
        "燃料压力差", _
        "节气门1开度", _
        "节气门2开度", _
        "进气歧管压力", _
        "进气歧管温度", _
        "进气口压力", _
        "空滤压力差", _
        "排气氧含量", _
        "增压器1压力", _
        "增压器2压力", _
        "大气压力", _
        "大气温度", _
        "进气口温度", _
        "ECU电池电压", _
        "ECU开关电压", _
        "燃料阀1位置", _
        "燃料阀2位置", _
        "油门位置", _
        "DEF箱液位", _
        "DEF箱温度", _
        "DEF供应量", _
        "DEF供应压力", _
        "DPF烟尘量", _
        "DPF灰烬量", _
        "气缸1温度", _
        "气缸2温度", _
        "气缸3温度", _
        "气缸4温度", _
        "气缸5温度", _
        "气缸6温度", _
        "气缸7温度", _
        "气缸8温度", _
        "气缸9温度", _
        "气缸10温度", _
        "气缸11温度", _
        "气缸12温度", _
        "气缸13温度", _
        "气缸14温度", _
        "气缸15温度", _
        "气缸16温度", _
        "气缸17温度", _
        "气缸18温度", _
        "气缸19温度", _
        "气缸20温度", _
        "ECU温度", _
        "点火正时ExonGas", _
        "空燃比ExonGas", _
        "燃气压力", _
        "燃气温度", _
        "排气背压", _
        "节气门开度命令", _
        "发动机运行时间", _
        "点火正时KINGBAND", _
        "空燃比KINGBAND", _
        "节气门2开度KINGBAND", _
        "甲烷浓度", _
        "燃气流量", _
        "闭环修正系数", _
        "Lambda测量值", _
        "AIN23 1转速", _
        "AIN23 1缸温1", _
        "AIN23 1缸温2", _
        "AIN23 1缸温3", _
        "AIN23 1缸温4", _
        "AIN23 1缸温5", _
        "AIN23 1缸温6", _
        "AIN23 1缸温7", _
        "AIN23 1缸温8", _
        "AIN23 1缸温9", _
        "AIN23 1缸温10", _
        "AIN23 1可编程传感器11", _
        "AIN23 1可编程传感器12", _
        "AIN23 1可编程传感器13", _
        "AIN23 1可编程传感器14", _
        "AIN23 1可编程传感器15", _
        "AIN23 1可编程传感器16", _
        "AIN23 1可编程传感器17", _
        "AIN23 1可编程传感器18", _
        "AIN23 1可编程传感器19", _
        "AIN23 1可编程传感器20", _
        "AIN23 1可编程传感器21", _
        "AIN23 1可编程传感器22", _
        "AIN23 1可编程传感器23", _
        "AIN23 2转速", _
        "AIN23 2缸温1", _
        "AIN23 2缸温2", _
        "AIN23 2缸温3", _
        "AIN23 2缸温4", _
        "AIN23 2缸温5", _
        "AIN23 2缸温6", _
        "AIN23 2缸温7", _
        "AIN23 2缸温8", _
        "AIN23 2缸温9", _
        "AIN23 2缸温10", _
        "AIN23 2可编程传感器11", _
        "AIN23 2可编程传感器12", _
        "AIN23 2可编程传感器13", _
        "AIN23 2可编程传感器14", _
        "AIN23 2可编程传感器15", _
        "AIN23 2可编程传感器16", _
        "AIN23 2可编程传感器17", _
        "AIN23 2可编程传感器18", _
        "AIN23 2可编程传感器19", _
        "AIN23 2可编程传感器20", _
        "AIN23 2可编程传感器21", _
        "AIN23 2可编程传感器22", _
        "AIN23 2可编程传感器23", _
        "MIO14 1转速", _
        "MIO14 2转速", _
        "MIO14 1可编程传感器1", _
        "MIO14 1可编程传感器2", _
        "MIO14 2可编程传感器1", _
        "MIO14 2可编程传感器2"}
    ''' <summary>
    ''' English bus labels, position for position with Str_InstrumentBus_10_C.
    ''' </summary>
    Public Str_InstrumentBus_10_E() As String =
     {
         "Bus Uab", _
         "Bus Ubc", _
         "Bus Uca", _
         "Bus Ua", _
         "Bus Ub", _
         "Bus Uc", _
         "Bus Frequency", _
         "Generator Uab", _
         "Generator Ubc", _
         "Generator Uca", _
         "Generator Ua", _
         "Generator Ub", _
         "Generator Uc", _
         "Generator Frequency", _
         "Current Ia", _
         "Current Ib", _
         "Current Ic", _
         "Zero Current", _
         "A-phase Active Power", _
         "B-phase Active Power", _
         "C-phase Active Power", _
         "Total Active Power", _
         "A-phase Reactive Power", _
         "B-phase Reactive Power", _
         "C-phase Reactive Power", _
         "Total Reactive Power", _
         "A-phase Apparent Power", _
         "B-phase Apparent Power", _
         "C-phase Apparent Power", _
         "Total Apparent Power", _
         "A-phase Power Factor", _
         "B-phase Power Factor", _
         "C-phase Power Factor", _
         "Average Power Factor", _
         "Speed", _
         "Plant Battery ", _
         "Temperature Sensor", _
         "Pressure Sensor", _
         "Fuel Level Sensor", _
         "Flexible Sensor 1", _
         "Flexible Sensor 2", _
         "Total kWh", _
         "Total kvarh", _
         "Total kVAh", _
         "User Total kWh A", _
         "User Total kWh B", _
         "Charge Voltage", _
         "Total Run Time", _
         "Total Start Times", _
         "User Run Time A", _
         "User Start Times A", _
         "User Run Time B", _
         "User Start Times B", _
         "Multi Power kW", _
         "Multi Power kvar", _
         "Exp AIN24 1 Sensor 15", _
         "Exp AIN24 1 Sensor 16", _
         "Exp AIN24 1 Sensor 17", _
         "Exp AIN24 1 Sensor 18", _
         "Exp AIN24 1 Sensor 19", _
         "Exp AIN24 1 Sensor 20", _
         "Exp AIN24 1 Sensor 21", _
         "Exp AIN24 1 Sensor 22", _
         "Exp AIN24 1 Sensor 23", _
         "Exp AIN24 1 Sensor 24", _
         "Exp AIN24 2 Sensor 15", _
         "Exp AIN24 2 Sensor 16", _
         "Exp AIN24 2 Sensor 17", _
         "Exp AIN24 2 Sensor 18", _
         "Exp AIN24 2 Sensor 19", _
         "Exp AIN24 2 Sensor 20", _
         "Exp AIN24 2 Sensor 21", _
         "Exp AIN24 2 Sensor 22", _
         "Exp AIN24 2 Sensor 23", _
         "Exp AIN24 2 Sensor 24", _
         "Exp AIN8 Sensor 1", _
        "Exp AIN8 Sensor 2", _
        "Exp AIN8 Sensor 3", _
        "Exp AIN8 Sensor 4", _
        "Exp AIN8 Sensor 5", _
        "Exp AIN8 Sensor 6", _
        "Exp AIN8 Sensor 7", _
        "Exp AIN8 Sensor 8", _
        "Oil Temperature", _
        "Fuel Temperature", _
        "Fuel Pressure", _
        "Coolant Level", _
        "Coolant Pressure", _
        "Exhaust Temperature", _
        "Precent Load", _
        "Fuel Consumption", _
        "Total Fuel Cons", _
        "Oil Level", _
        "Intercooler", _
        "Turbo Oil", _
        "Turbo Bypass Pos", _
        "Fuel Intake Abs", _
        "Fuel Different", _
        "Throttle Volve 1", _
        "Throttle Volve 2", _
        "Intake Manifold", _
        "Intake Manifold", _
        "Intake Air", _
        "Air Filter Diff", _
        "Exhaust Oxygen", _
        "Turbo 1 Pressure", _
        "Turbo 2 Pressure", _
        "Barometric", _
        "Ambient Air", _
        "Inlet Temperature", _
        "ECU Battery", _
        "Key Switch", _
        "Fuel Position 1", _
        "Fuel Position 2", _
        "Acc Pedal", _
        "DEF Tank Volume", _
        "DEF Tank Temp", _
        "DEF Dosing", _
        "DEF Doser Press", _
        "DPF Soot Load", _
        "DPF Ash Load", _
        "Cylinder 1 Temperature", _
        "Cylinder 2 Temperature", _
        "Cylinder 3 Temperature", _
        "Cylinder 4 Temperature", _
        "Cylinder 5 Temperature", _
        "Cylinder 6 Temperature", _
        "Cylinder 7 Temperature", _
        "Cylinder 8 Temperature", _
        "Cylinder 9 Temperature", _
        "Cylinder 10 Temperature", _
        "Cylinder 11 Temperature", _
        "Cylinder 12 Temperature", _
        "Cylinder 13 Temperature", _
        "Cylinder 14 Temperature", _
        "Cylinder 15 Temperature", _
        "Cylinder 16 Temperature", _
        "Cylinder 17 Temperature", _
        "Cylinder 18 Temperature", _
        "Cylinder 19 Temperature", _
        "Cylinder 20 Temperature", _
        "ECU Temperature", _
        "Ignition Timing(65 Exon-Gas)", _
        "Air-Fuel Ratio(65 Exon-Gas)", _
        "Gas Pressure", _
        "Gas Temp", _
        "Exhaust back press", _
        "Throttle Command", _
        "ECU Run Hour", _
        "Ignition Timing（33 KING BAND）", _
        "Air-Fuel Ratio（33 KING BAND）", _
        "Throttle Volve 2（33 KING BAND）", _
        "MethanePercent", _
        "Gas Flow Rate", _
        "CL Correct coef.", _
        "Lambda Value", _
        "AIN23 1 Speed", _
        "AIN23 1 Cylinder Temp 1", _
        "AIN23 1 Cylinder Temp 2", _
        "AIN23 1 Cylinder Temp 3", _
        "AIN23 1 Cylinder Temp 4", _
        "AIN23 1 Cylinder Temp 5", _
        "AIN23 1 Cylinder Temp 6", _
        "AIN23 1 Cylinder Temp 7", _
        "AIN23 1 Cylinder Temp 8", _
        "AIN23 1 Cylinder Temp 9", _
        "AIN23 1 Cylinder Temp 10", _
        "AIN23 1 Flexible Sensor 11", _
        "AIN23 1 Flexible Sensor 12", _
        "AIN23 1 Flexible Sensor 13", _
        "AIN23 1 Flexible Sensor 14", _
        "AIN23 1 Flexible Sensor 15", _
        "AIN23 1 Flexible Sensor 16", _
        "AIN23 1 Flexible Sensor 17", _
        "AIN23 1 Flexible Sensor 18", _
        "AIN23 1 Flexible Sensor 19", _
        "AIN23 1 Flexible Sensor 20", _
        "AIN23 1 Flexible Sensor 21", _
        "AIN23 1 Flexible Sensor 22", _
        "AIN23 1 Flexible Sensor 23", _
        "AIN23 2 Speed", _
        "AIN23 2 Cylinder Temp 1", _
        "AIN23 2 Cylinder Temp 2", _
        "AIN23 2 Cylinder Temp 3", _
        "AIN23 2 Cylinder Temp 4", _
        "AIN23 2 Cylinder Temp 5", _
        "AIN23 2 Cylinder Temp 6", _
        "AIN23 2 Cylinder Temp 7", _
        "AIN23 2 Cylinder Temp 8", _
        "AIN23 2 Cylinder Temp 9", _
        "AIN23 2 Cylinder Temp 10", _
        "AIN23 2 Flexible Sensor 11", _
        "AIN23 2 Flexible Sensor 12", _
        "AIN23 2 Flexible Sensor 13", _
        "AIN23 2 Flexible Sensor 14", _
        "AIN23 2 Flexible Sensor 15", _
        "AIN23 2 Flexible Sensor 16", _
        "AIN23 2 Flexible Sensor 17", _
        "AIN23 2 Flexible Sensor 18", _
        "AIN23 2 Flexible Sensor 19", _
        "AIN23 2 Flexible Sensor 20", _
        "AIN23 2 Flexible Sensor 21", _
        "AIN23 2 Flexible Sensor 22", _
        "AIN23 2 Flexible Sensor 23", _
        "MIO14 1 Speed", _
        "MIO14 2 Speed", _
        "MIO14 1 Flexible Sensor 1", _
        "MIO14 1 Flexible Sensor 2", _
        "MIO14 2 Flexible Sensor 1", _
        "MIO14 2 Flexible Sensor 2"
        }
    ''' <summary>
    ''' Traditional Chinese bus labels, position for position with Str_InstrumentBus_10_C.
    ''' </summary>
    Public Str_InstrumentBus_10_TW() As String =
         {
         "母排Uab", _
         "母排Ubc", _
         "母排Uca", _
         "母排Ua", _
         "母排Ub", _
         "母排Uc", _
         "母排頻率", _
         "發電Uab", _
        "發電Ubc", _
        "發電Uca", _
        "發電Ua", _
        "發電Ub", _
        "發電Uc", _
        "發電頻率", _
        "電流Ia", _
        "電流Ib", _
        "電流Ic", _
        "接地電流", _
        "A相有功功率", _
        "B相有功功率", _
        "C相有功功率", _
        "總有功功率", _
        "A相無功功率", _
        "B相無功功率", _
        "C相無功功率", _
        "總無功功率", _
        "A相視在功率", _
        "B相視在功率", _
        "C相視在功率", _
        "總視在功率", _
        "A相功率因數", _
        "B相功率因數", _
        "C相功率因數", _
        "平均功率因數", _
        "轉速", _
        "電池電壓", _
        "溫度感測器", _
        "油壓感測器", _
        "燃油位感測器", _
         "可程式設計感測器1", _
        "可程式設計感測器2", _
        "模組累計kWh", _
        "模組累計kvarh", _
        "模組累計kVAh", _
         "用戶kWh累計A", _
        "用戶kWh累計B", _
        "充電電壓", _
         "模組累計運行小時", _
        "模組累計開機次數", _
        "用戶運行小時A", _
        "用戶開機次數A", _
        "用戶運行小時B", _
        "用戶開機次數B", _
        "多機組有功功率", _
        "多機組無功功率", _
        "擴展AIN24模塊1傳感器15", _
        "擴展AIN24模塊1傳感器16", _
        "擴展AIN24模塊1傳感器17", _
        "擴展AIN24模塊1傳感器18", _
        "擴展AIN24模塊1傳感器19", _
        "擴展AIN24模塊1傳感器20", _
        "擴展AIN24模塊1傳感器21", _
        "擴展AIN24模塊1傳感器22", _
        "擴展AIN24模塊1傳感器23", _
        "擴展AIN24模塊1傳感器24", _
        "擴展AIN24模塊2傳感器15", _
        "擴展AIN24模塊2傳感器16", _
        "擴展AIN24模塊2傳感器17", _
        "擴展AIN24模塊2傳感器18", _
        "擴展AIN24模塊2傳感器19", _
        "擴展AIN24模塊2傳感器20", _
        "擴展AIN24模塊2傳感器21", _
        "擴展AIN24模塊2傳感器22", _
        "擴展AIN24模塊2傳感器23", _
        "擴展AIN24模塊2傳感器24", _
        "擴展AIN8感測器1", _
        "擴展AIN8感測器2", _
        "擴展AIN8感測器3", _
        "擴展AIN8感測器4", _
        "擴展AIN8感測器5", _
        "擴展AIN8感測器6", _
        "擴展AIN8感測器7", _
        "擴展AIN8感測器8", _
        "機油溫度", _
        "燃油溫度", _
        "燃油壓力", _
        "冷卻液位", _
        "冷卻液壓力", _
        "排氣口溫度", _
        "負載百分比", _
        "燃油消耗", _
        "累計燃油消耗", _
        "機油位", _
        "中冷器溫度", _
        "增壓器機油溫度", _
        "增壓器旁路位置", _
        "燃料進口壓力", _
        "燃料壓力差", _
        "節氣門1開度", _
        "節氣門2開度", _
        "進氣歧管壓力", _
        "進氣歧管溫度", _
        "進氣口壓力", _
        "空濾壓力差", _
        "排氣氧含量", _
        "增壓器1壓力", _
        "增壓器2壓力", _
        "大氣壓力", _
        "大氣溫度", _
        "進氣口溫度", _
        "ECU電池電壓", _
        "ECU開關電壓", _
        "燃料閥1位置", _
        "燃料閥2位置", _
        "油門位置", _
        "DEF箱液位", _
        "DEF箱溫度", _
        "DEF供應量", _
        "DEF供應壓力", _
        "DPF煙塵量", _
        "DPF灰燼量", _
        "氣缸1溫度", _
        "氣缸2溫度", _
        "氣缸3溫度", _
        "氣缸4溫度", _
        "氣缸5溫度", _
        "氣缸6溫度", _
        "氣缸7溫度", _
        "氣缸8溫度", _
        "氣缸9溫度", _
        "氣缸10溫度", _
        "氣缸11溫度", _
        "氣缸12溫度", _
        "氣缸13溫度", _
        "氣缸14溫度", _
        "氣缸15溫度", _
        "氣缸16溫度", _
        "氣缸17溫度", _
        "氣缸18溫度", _
        "氣缸19溫度", _
        "氣缸20溫度", _
        "ECU溫度", _
        "點火正時ExonGas", _
        "空燃比ExonGas", _
        "燃氣壓力", _
        "燃氣溫度", _
        "排氣背壓", _
        "節氣門開度命令", _
        "發動機運行時間", _
        "點火正時KINGBAND", _
        "空燃比KINGBAND", _
        "節氣門2開度KINGBAND", _
        "甲烷濃度", _
        "燃氣流量", _
        "閉環修正系數", _
        "Lambda测量值", _
        "AIN23 1转速", _
        "AIN23 1缸温1", _
        "AIN23 1缸温2", _
        "AIN23 1缸温3", _
        "AIN23 1缸温4", _
        "AIN23 1缸温5", _
        "AIN23 1缸温6", _
        "AIN23 1缸温7", _
        "AIN23 1缸温8", _
        "AIN23 1缸温9", _
        "AIN23 1缸温10", _
        "AIN23 1可编程传感器11", _
        "AIN23 1可编程传感器12", _
        "AIN23 1可编程传感器13", _
        "AIN23 1可编程传感器14", _
        "AIN23 1可编程传感器15", _
        "AIN23 1可编程传感器16", _
        "AIN23 1可编程传感器17", _
        "AIN23 1可编程传感器18", _
        "AIN23 1可编程传感器19", _
        "AIN23 1可编程传感器20", _
        "AIN23 1可编程传感器21", _
        "AIN23 1可编程传感器22", _
        "AIN23 1可编程传感器23", _
        "AIN23 2转速", _
        "AIN23 2缸温1", _
        "AIN23 2缸温2", _
        "AIN23 2缸温3", _
        "AIN23 2缸温4", _
        "AIN23 2缸温5", _
        "AIN23 2缸温6", _
        "AIN23 2缸温7", _
        "AIN23 2缸温8", _
        "AIN23 2缸温9", _
        "AIN23 2缸温10", _
        "AIN23 2可编程传感器11", _
        "AIN23 2可编程传感器12", _
        "AIN23 2可编程传感器13", _
        "AIN23 2可编程传感器14", _
        "AIN23 2可编程传感器15", _
        "AIN23 2可编程传感器16", _
        "AIN23 2可编程传感器17", _
        "AIN23 2可编程传感器18", _
        "AIN23 2可编程传感器19", _
        "AIN23 2可编程传感器20", _
        "AIN23 2可编程传感器21", _
        "AIN23 2可编程传感器22", _
        "AIN23 2可编程传感器23", _
        "MIO14 1转速", _
        "MIO14 2转速", _
        "MIO14 1可编程传感器1", _
        "MIO14 1可编程传感器2", _
        "MIO14 2可编程传感器1", _
        "MIO14 2可编程传感器2"}

    ''' <summary>
    ''' Mains labels in enum order. These differ from the _10 arrays only at entries 0 to 6.
    ''' </summary>
    Public Str_InstrumentBus_20_C() As String =
   {
       "市电Uab", _
       "市电Ubc", _
       "市电Uca", _
       "市电Ua", _
       "市电Ub", _
       "市电Uc", _
       "市电频率", _
       "发电Uab", _
        "发电Ubc", _
        "发电Uca", _
        "发电Ua", _
        "发电Ub", _
        "发电Uc", _
        "发电频率", _
        "电流Ia", _
        "电流Ib", _
        "电流Ic", _
        "接地电流", _
        "A相有功功率", _
        "B相有功功率", _
        "C相有功功率", _
        "总有功功率", _
        "A相无功功率", _
        "B相无功功率", _
        "C相无功功率", _
        "总无功功率", _
        "A相视在功率", _
        "B相视在功率", _
        "C相视在功率", _
        "总视在功率", _
        "A相功率因数", _
        "B相功率因数", _
        "C相功率因数", _
        "平均功率因数", _
        "转速", _
        "电池电压", _
        "温度传感器", _
        "油压传感器", _
        "燃油位传感器", _
         "可编程传感器1", _
        "可编程传感器2", _
        "模块累计kWh", _
        "模块累计kvarh", _
        "模块累计kVAh", _
         "用户kWh累计A", _
        "用户kWh累计B", _
        "充电电压", _
         "模块累计运行小时", _
        "模块累计开机次数", _
        "用户运行小时A", _
        "用户开机次数A", _
        "用户运行小时B", _
        "用户开机次数B", _
        "多机组有功功率", _
        "多机组无功功率", _
        "扩展AIN24模块1传感器15", _
        "扩展AIN24模块1传感器16", _
        "扩展AIN24模块1传感器17", _
        "扩展AIN24模块1传感器18", _
        "扩展AIN24模块1传感器19", _
        "扩展AIN24模块1传感器20", _
        "扩展AIN24模块1传感器21", _
        "扩展AIN24模块1传感器22", _
        "扩展AIN24模块1传感器23", _
        "扩展AIN24模块1传感器24", _
        "扩展AIN24模块2传感器15", _
        "扩展AIN24模块2传感器16", _
        "扩展AIN24模块2传感器17", _
        "扩展AIN24模块2传感器18", _
        "扩展AIN24模块2传感器19", _
        "扩展AIN24模块2传感器20", _
        "扩展AIN24模块2传感器21", _
        "扩展AIN24模块2传感器22", _
        "扩展AIN24模块2传感器23", _
        "扩展AIN24模块2传感器24", _
        "扩展AIN8传感器1", _
        "扩展AIN8传感器2", _
        "扩展AIN8传感器3", _
        "扩展AIN8传感器4", _
        "扩展AIN8传感器5", _
        "扩展AIN8传感器6", _
        "扩展AIN8传感器7", _
        "扩展AIN8传感器8", _
        "机油温度", _
        "燃油温度", _
        "燃油压力", _
        "冷却液位", _
        "冷却液压力", _
        "排气口温度", _
        "负载百分比", _
        "燃油消耗", _
        "累计燃油消耗", _
        "机油位", _
        "中冷器温度", _
        "增压器机油温度", _
        "增压器旁路位置", _
        "燃料进口压力", _
        "燃料压力差", _
        "节气门1开度", _
        "节气门2开度", _
        "进气歧管压力", _
        "进气歧管温度", _
        "进气口压力", _
        "空滤压力差", _
        "排气氧含量", _
        "增压器1压力", _
        "增压器2压力", _
        "大气压力", _
        "大气温度", _
        "进气口温度", _
        "ECU电池电压", _
        "ECU开关电压", _
        "燃料阀1位置", _
        "燃料阀2位置", _
        "油门位置", _
        "DEF箱液位", _
        "DEF箱温度", _
        "DEF供应量", _
        "DEF供应压力", _
        "DPF烟尘量", _
        "DPF灰烬量", _
        "气缸1温度", _
        "气缸2温度", _
        "气缸3温度", _
        "气缸4温度", _
        "气缸5温度", _
        "气缸6温度", _
        "气缸7温度", _
        "气缸8温度", _
        "气缸9温度", _
        "气缸10温度", _
        "气缸11温度", _
        "气缸12温度", _
        "气缸13温度", _
        "气缸14温度", _
        "气缸15温度", _
        "气缸16温度", _
        "气缸17温度", _
        "气缸18温度", _
        "气缸19温度", _
        "气缸20温度", _
        "ECU温度", _
        "点火正时ExonGas", _
        "空燃比ExonGas", _
        "燃气压力", _
        "燃气温度", _
        "排气背压", _
        "节气门开度命令", _
        "发动机运行时间", _
        "点火正时KINGBAND", _
        "空燃比KINGBAND", _
        "节气门2开度KINGBAND", _
        "甲烷浓度", _
        "燃气流量", _
        "闭环修正系数", _
        "Lambda测量值", _
        "AIN23 1转速", _
        "AIN23 1缸温1", _
        "AIN23 1缸温2", _
        "AIN23 1缸温3", _
        "AIN23 1缸温4", _
        "AIN23 1缸温5", _
        "AIN23 1缸温6", _
        "AIN23 1缸温7", _
        "AIN23 1缸温8", _
        "AIN23 1缸温9", _
        "AIN23 1缸温10", _
        "AIN23 1可编程传感器11", _
        "AIN23 1可编程传感器12", _
        "AIN23 1可编程传感器13", _
        "AIN23 1可编程传感器14", _
        "AIN23 1可编程传感器15", _
        "AIN23 1可编程传感器16", _
        "AIN23 1可编程传感器17", _
        "AIN23 1可编程传感器18", _
        "AIN23 1可编程传感器19", _
        "AIN23 1可编程传感器20", _
        "AIN23 1可编程传感器21", _
        "AIN23 1可编程传感器22", _
        "AIN23 1可编程传感器23", _
        "AIN23 2转速", _
        "AIN23 2缸温1", _
        "AIN23 2缸温2", _
        "AIN23 2缸温3", _
        "AIN23 2缸温4", _
        "AIN23 2缸温5", _
        "AIN23 2缸温6", _
        "AIN23 2缸温7", _
        "AIN23 2缸温8", _
        "AIN23 2缸温9", _
        "AIN23 2缸温10", _
        "AIN23 2可编程传感器11", _
        "AIN23 2可编程传感器12", _
        "AIN23 2可编程传感器13", _
        "AIN23 2可编程传感器14", _
        "AIN23 2可编程传感器15", _
        "AIN23 2可编程传感器16", _
        "AIN23 2可编程传感器17", _
        "AIN23 2可编程传感器18", _
        "AIN23 2可编程传感器19", _
        "AIN23 2可编程传感器20", _
        "AIN23 2可编程传感器21", _
        "AIN23 2可编程传感器22", _
        "AIN23 2可编程传感器23", _
        "MIO14 1转速", _
        "MIO14 2转速", _
        "MIO14 1可编程传感器1", _
        "MIO14 1可编程传感器2", _
        "MIO14 2可编程传感器1", _
        "MIO14 2可编程传感器2"}
    ''' <summary>
    ''' English mains labels, position for position with Str_InstrumentBus_20_C.
    ''' </summary>
    Public Str_InstrumentBus_20_E() As String =
    {
        "Mains Uab", _
        "Mains Ubc", _
        "Mains Uca", _
        "Mains Ua", _
        "Mains Ub", _
        "Mains Uc", _
        "Mains Frequency", _
        "Generator Uab", _
        "Generator Ubc", _
        "Generator Uca", _
        "Generator Ua", _
        "Generator Ub", _
        "Generator Uc", _
        "Generator Frequency", _
        "Current Ia", _
        "Current Ib", _
        "Current Ic", _
        "Zero Current", _
        "A-phase Active Power", _
        "B-phase Active Power", _
        "C-phase Active Power", _
        "Total Active Power", _
        "A-phase Reactive Power", _
        "B-phase Reactive Power", _
        "C-phase Reactive Power", _
        "Total Reactive Power", _
        "A-phase Apparent Power", _
        "B-phase Apparent Power", _
        "C-phase Apparent Power", _
        "Total Apparent Power", _
        "A-phase Power Factor", _
        "B-phase Power Factor", _
        "C-phase Power Factor", _
        "Average Power Factor", _
        "Speed", _
        "Plant Battery ", _
        "Temperature Sensor", _
        "Pressure Sensor", _
        "Fuel Level Sensor", _
        "Flexible Sensor 1", _
        "Flexible Sensor 2", _
        "Total kWh", _
        "Total kvarh", _
        "Total kVAh", _
        "User Total kWh A", _
        "User Total kWh B", _
        "Charge Voltage", _
        "Total Run Time", _
        "Total Start Times", _
        "User Run Time A", _
        "User Start Times A", _
        "User Run Time B", _
        "User Start Times B", _
        "Multi Power kW", _
        "Multi Power kvar", _
        "Exp AIN24 1 Sensor 15", _
        "Exp AIN24 1 Sensor 16", _
        "Exp AIN24 1 Sensor 17", _
        "Exp AIN24 1 Sensor 18", _
        "Exp AIN24 1 Sensor 19", _
        "Exp AIN24 1 Sensor 20", _
        "Exp AIN24 1 Sensor 21", _
        "Exp AIN24 1 Sensor 22", _
        "Exp AIN24 1 Sensor 23", _
        "Exp AIN24 1 Sensor 24", _
        "Exp AIN24 2 Sensor 15", _
        "Exp AIN24 2 Sensor 16", _
        "Exp AIN24 2 Sensor 17", _
        "Exp AIN24 2 Sensor 18", _
        "Exp AIN24 2 Sensor 19", _
        "Exp AIN24 2 Sensor 20", _
        "Exp AIN24 2 Sensor 21", _
        "Exp AIN24 2 Sensor 22", _
        "Exp AIN24 2 Sensor 23", _
        "Exp AIN24 2 Sensor 24", _
        "Exp AIN8 Sensor 1", _
        "Exp AIN8 Sensor 2", _
        "Exp AIN8 Sensor 3", _
        "Exp AIN8 Sensor 4", _
        "Exp AIN8 Sensor 5", _
        "Exp AIN8 Sensor 6", _
        "Exp AIN8 Sensor 7", _
        "Exp AIN8 Sensor 8", _
        "Oil Temperature", _
        "Fuel Temperature", _
        "Fuel Pressure", _
        "Coolant Level", _
        "Coolant Pressure", _
        "Exhaust Temperature", _
        "Precent Load", _
        "Fuel Consumption", _
        "Total Fuel Cons", _
        "Oil Level", _
        "Intercooler", _
        "Turbo Oil", _
        "Turbo Bypass Pos", _
        "Fuel Intake Abs", _
        "Fuel Different", _
        "Throttle Volve 1", _
        "Throttle Volve 2", _
        "Intake Manifold", _
        "Intake Manifold", _
        "Intake Air", _
        "Air Filter Diff", _
        "Exhaust Oxygen", _
        "Turbo 1 Pressure", _
        "Turbo 2 Pressure", _
        "Barometric", _
        "Ambient Air", _
        "Inlet Temperature", _
        "ECU Battery", _
        "Key Switch", _
        "Fuel Position 1", _
        "Fuel Position 2", _
        "Acc Pedal", _
        "DEF Tank Volume", _
        "DEF Tank Temp", _
        "DEF Dosing", _
        "DEF Doser Press", _
        "DPF Soot Load", _
        "DPF Ash Load", _
        "Cylinder 1 Temperature", _
        "Cylinder 2 Temperature", _
        "Cylinder 3 Temperature", _
        "Cylinder 4 Temperature", _
        "Cylinder 5 Temperature", _
        "Cylinder 6 Temperature", _
        "Cylinder 7 Temperature", _
        "Cylinder 8 Temperature", _
        "Cylinder 9 Temperature", _
        "Cylinder 10 Temperature", _
        "Cylinder 11 Temperature", _
        "Cylinder 12 Temperature", _
        "Cylinder 13 Temperature", _
        "Cylinder 14 Temperature", _
        "Cylinder 15 Temperature", _
        "Cylinder 16 Temperature", _
        "Cylinder 17 Temperature", _
        "Cylinder 18 Temperature", _
        "Cylinder 19 Temperature", _
        "Cylinder 20 Temperature", _
        "ECU Temperature", _
        "Ignition Timing(65 Exon-Gas)", _
        "Air-Fuel Ratio(65 Exon-Gas)", _
        "Gas Pressure", _
        "Gas Temp", _
        "Exhaust back press", _
        "Throttle Command", _
        "ECU Run Hour", _
        "Ignition Timing（33 KING BAND）", _
        "Air-Fuel Ratio（33 KING BAND）", _
        "Throttle Volve 2（33 KING BAND）", _
        "MethanePercent", _
        "Gas Flow Rate", _
        "CL Correct coef.", _
        "Lambda Value", _
        "AIN23 1 Speed", _
        "AIN23 1 Cylinder Temp 1", _
        "AIN23 1 Cylinder Temp 2", _
        "AIN23 1 Cylinder Temp 3", _
        "AIN23 1 Cylinder Temp 4", _
        "AIN23 1 Cylinder Temp 5", _
        "AIN23 1 Cylinder Temp 6", _
        "AIN23 1 Cylinder Temp 7", _
        "AIN23 1 Cylinder Temp 8", _
        "AIN23 1 Cylinder Temp 9", _
        "AIN23 1 Cylinder Temp 10", _
        "AIN23 1 Flexible Sensor 11", _
        "AIN23 1 Flexible Sensor 12", _
        "AIN23 1 Flexible Sensor 13", _
        "AIN23 1 Flexible Sensor 14", _
        "AIN23 1 Flexible Sensor 15", _
        "AIN23 1 Flexible Sensor 16", _
        "AIN23 1 Flexible Sensor 17", _
        "AIN23 1 Flexible Sensor 18", _
        "AIN23 1 Flexible Sensor 19", _
        "AIN23 1 Flexible Sensor 20", _
        "AIN23 1 Flexible Sensor 21", _
        "AIN23 1 Flexible Sensor 22", _
        "AIN23 1 Flexible Sensor 23", _
        "AIN23 2 Speed", _
        "AIN23 2 Cylinder Temp 1", _
        "AIN23 2 Cylinder Temp 2", _
        "AIN23 2 Cylinder Temp 3", _
        "AIN23 2 Cylinder Temp 4", _
        "AIN23 2 Cylinder Temp 5", _
        "AIN23 2 Cylinder Temp 6", _
        "AIN23 2 Cylinder Temp 7", _
        "AIN23 2 Cylinder Temp 8", _
        "AIN23 2 Cylinder Temp 9", _
        "AIN23 2 Cylinder Temp 10", _
        "AIN23 2 Flexible Sensor 11", _
        "AIN23 2 Flexible Sensor 12", _
        "AIN23 2 Flexible Sensor 13", _
        "AIN23 2 Flexible Sensor 14", _
        "AIN23 2 Flexible Sensor 15", _
        "AIN23 2 Flexible Sensor 16", _
        "AIN23 2 Flexible Sensor 17", _
        "AIN23 2 Flexible Sensor 18", _
        "AIN23 2 Flexible Sensor 19", _
        "AIN23 2 Flexible Sensor 20", _
        "AIN23 2 Flexible Sensor 21", _
        "AIN23 2 Flexible Sensor 22", _
        "AIN23 2 Flexible Sensor 23", _
        "MIO14 1 Speed", _
        "MIO14 2 Speed", _
        "MIO14 1 Flexible Sensor 1", _
        "MIO14 1 Flexible Sensor 2", _
        "MIO14 2 Flexible Sensor 1", _
        "MIO14 2 Flexible Sensor 2"
 }

    ''' <summary>
    ''' Traditional Chinese mains labels, position for position with Str_InstrumentBus_20_C.
    ''' </summary>
    Public Str_InstrumentBus_20_TW() As String =
         {
         "市電Uab", _
         "市電Ubc", _
         "市電Uca", _
         "市電Ua", _
         "市電Ub", _
         "市電Uc", _
         "市電頻率", _
         "發電Uab", _
        "發電Ubc", _
        "發電Uca", _
        "發電Ua", _
        "發電Ub", _
        "發電Uc", _
        "發電頻率", _
        "電流Ia", _
        "電流Ib", _
        "電流Ic", _
        "接地電流", _
        "A相有功功率", _
        "B相有功功率", _
        "C相有功功率", _
        "總有功功率", _
        "A相無功功率", _
        "B相無功功率", _
        "C相無功功率", _
        "總無功功率", _
        "A相視在功率", _
        "B相視在功率", _
        "C相視在功率", _
        "總視在功率", _
        "A相功率因數", _
        "B相功率因數", _
        "C相功率因數", _
        "平均功率因數", _
        "轉速", _
        "電池電壓", _
        "溫度感測器", _
        "油壓感測器", _
        "燃油位感測器", _
         "可程式設計感測器1", _
        "可程式設計感測器2", _
        "模組累計kWh", _
        "模組累計kvarh", _
        "模組累計kVAh", _
         "用戶kWh累計A", _
        "用戶kWh累計B", _
        "充電電壓", _
         "模組累計運行小時", _
        "模組累計開機次數", _
        "用戶運行小時A", _
        "用戶開機次數A", _
        "用戶運行小時B", _
        "用戶開機次數B", _
        "多機組有功功率", _
        "多機組無功功率", _
        "擴展AIN24模塊1傳感器15", _
        "擴展AIN24模塊1傳感器16", _
        "擴展AIN24模塊1傳感器17", _
        "擴展AIN24模塊1傳感器18", _
        "擴展AIN24模塊1傳感器19", _
        "擴展AIN24模塊1傳感器20", _
        "擴展AIN24模塊1傳感器21", _
        "擴展AIN24模塊1傳感器22", _
        "擴展AIN24模塊1傳感器23", _
        "擴展AIN24模塊1傳感器24", _
        "擴展AIN24模塊2傳感器15", _
        "擴展AIN24模塊2傳感器16", _
        "擴展AIN24模塊2傳感器17", _
        "擴展AIN24模塊2傳感器18", _
        "擴展AIN24模塊2傳感器19", _
        "擴展AIN24模塊2傳感器20", _
        "擴展AIN24模塊2傳感器21", _
        "擴展AIN24模塊2傳感器22", _
        "擴展AIN24模塊2傳感器23", _
        "擴展AIN24模塊2傳感器24", _
        "擴展AIN8感測器1", _
        "擴展AIN8感測器2", _
        "擴展AIN8感測器3", _
        "擴展AIN8感測器4", _
        "擴展AIN8感測器5", _
        "擴展AIN8感測器6", _
        "擴展AIN8感測器7", _
        "擴展AIN8感測器8", _
        "機油溫度", _
        "燃油溫度", _
        "燃油壓力", _
        "冷卻液位", _
        "冷卻液壓力", _
        "排氣口溫度", _
        "負載百分比", _
        "燃油消耗", _
        "累計燃油消耗", _
        "機油位", _
        "中冷器溫度", _
        "增壓器機油溫度", _
        "增壓器旁路位置", _
        "燃料進口壓力", _
        "燃料壓力差", _
        "節氣門1開度", _
        "節氣門2開度", _
        "進氣歧管壓力", _
        "進氣歧管溫度", _
        "進氣口壓力", _
        "空濾壓力差", _
        "排氣氧含量", _
        "增壓器1壓力", _
        "增壓器2壓力", _
        "大氣壓力", _
        "大氣溫度", _
        "進氣口溫度", _
        "ECU電池電壓", _
        "ECU開關電壓", _
        "燃料閥1位置", _
        "燃料閥2位置", _
        "油門位置", _
        "DEF箱液位", _
        "DEF箱溫度", _
        "DEF供應量", _
        "DEF供應壓力", _
        "DPF煙塵量", _
        "DPF灰燼量", _
        "氣缸1溫度", _
        "氣缸2溫度", _
        "氣缸3溫度", _
        "氣缸4溫度", _
        "氣缸5溫度", _
        "氣缸6溫度", _
        "氣缸7溫度", _
        "氣缸8溫度", _
        "氣缸9溫度", _
        "氣缸10溫度", _
        "氣缸11溫度", _
        "氣缸12溫度", _
        "氣缸13溫度", _
        "氣缸14溫度", _
        "氣缸15溫度", _
        "氣缸16溫度", _
        "氣缸17溫度", _
        "氣缸18溫度", _
        "氣缸19溫度", _
        "氣缸20溫度", _
        "ECU溫度", _
        "點火正時ExonGas", _
        "空燃比ExonGas", _
        "燃氣壓力", _
        "燃氣溫度", _
        "排氣背壓", _
        "節氣門開度命令", _
        "發動機運行時間", _
        "點火正時KINGBAND", _
        "空燃比KINGBAND", _
        "節氣門2開度KINGBAND", _
        "甲烷濃度", _
        "燃氣流量", _
        "閉環修正系數", _
        "Lambda测量值", _
        "AIN23 1转速", _
        "AIN23 1缸温1", _
        "AIN23 1缸温2", _
        "AIN23 1缸温3", _
        "AIN23 1缸温4", _
        "AIN23 1缸温5", _
        "AIN23 1缸温6", _
        "AIN23 1缸温7", _
        "AIN23 1缸温8", _
        "AIN23 1缸温9", _
        "AIN23 1缸温10", _
        "AIN23 1可编程传感器11", _
        "AIN23 1可编程传感器12", _
        "AIN23 1可编程传感器13", _
        "AIN23 1可编程传感器14", _
        "AIN23 1可编程传感器15", _
        "AIN23 1可编程传感器16", _
        "AIN23 1可编程传感器17", _
        "AIN23 1可编程传感器18", _
        "AIN23 1可编程传感器19", _
        "AIN23 1可编程传感器20", _
        "AIN23 1可编程传感器21", _
        "AIN23 1可编程传感器22", _
        "AIN23 1可编程传感器23", _
        "AIN23 2转速", _
        "AIN23 2缸温1", _
        "AIN23 2缸温2", _
        "AIN23 2缸温3", _
        "AIN23 2缸温4", _
        "AIN23 2缸温5", _
        "AIN23 2缸温6", _
        "AIN23 2缸温7", _
        "AIN23 2缸温8", _
        "AIN23 2缸温9", _
        "AIN23 2缸温10", _
        "AIN23 2可编程传感器11", _
        "AIN23 2可编程传感器12", _
        "AIN23 2可编程传感器13", _
        "AIN23 2可编程传感器14", _
        "AIN23 2可编程传感器15", _
        "AIN23 2可编程传感器16", _
        "AIN23 2可编程传感器17", _
        "AIN23 2可编程传感器18", _
        "AIN23 2可编程传感器19", _
        "AIN23 2可编程传感器20", _
        "AIN23 2可编程传感器21", _
        "AIN23 2可编程传感器22", _
        "AIN23 2可编程传感器23", _
        "MIO14 1转速", _
        "MIO14 2转速", _
        "MIO14 1可编程传感器1", _
        "MIO14 1可编程传感器2", _
        "MIO14 2可编程传感器1", _
        "MIO14 2可编程传感器2"}

    ''' <summary>
    ''' Six comparison operators; index 5, "&lt; X &lt;", is the only one that names two bounds.
    ''' </summary>
    Public Str_Operator_C() As String =
    {"<",
     "<=",
     "=",
     ">",
     ">=",
      "< X <"}

    ''' <summary>
    ''' Nine operators: 0 to 4 are arithmetic signs and 5 to 8 are words.
    ''' </summary>
    Public Str_Variable_Operator_C() As String =
        {
            "+",
            "-",
            "*",
            "/",
            "%",
            "Abs",
            "Max",
            "Min",
            "Avg"
        }

    ''' <summary>
    ''' Two entries in every language: index 0 variable, 1 flag.
    ''' </summary>
    Public CustomDis_C() As String =
    {"变量",
     "标志"
 }
    ''' <summary>
    ''' Traditional Chinese entries: 變量 at 0 and 標誌 at 1.
    ''' </summary>
    Public CustomDis_TW() As String =
    {"變量",
     "標誌"
 }
    ''' <summary>
    ''' English entries: Variable at 0 and Flag at 1.
    ''' </summary>
    Public CustomDis_E() As String =
    {"Variable",
     "Flag"
 }

End Module
