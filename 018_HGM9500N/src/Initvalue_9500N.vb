Imports NorleNix.Enum_9500N
Imports NorleNix.Define_9500N
Imports NorleNix.Language

''' <summary>
''' Factory default words for each parameter block. The arrays are Public module fields, so the
''' whole program reads and writes the same arrays.
''' </summary>
Module Initvalue_9500N

    ''' <summary>
    ''' Each bound is the last index, not the count: Mains(44) holds 45 words, numbered 0 to 44. The
    ''' length passed to BigConfig at the end of SetInitvalue must stay equal to this bound plus
    ''' one.
    ''' </summary>
    Public InitValue_Config_Mains(44) As UShort
    ''' <summary>
    ''' Timer(23) gives 24 words, which matches the 24 passed for BigConfig_Timer. SetInitvalue
    ''' assigns every index from 0 to 23. If the bound grows without new assignments, this method
    ''' never writes the added words.
    ''' </summary>
    Public InitValue_Config_Timer(23) As UShort
    ''' <summary>
    ''' Engine(81) gives 82 words. Only words 70 to 74 are set with a hex literal. Every other word
    ''' takes a decimal literal between 0 and 1500, and each literal must fit the UShort range 0 to
    ''' 65535.
    ''' </summary>
    Public InitValue_Config_Engine(81) As UShort
    Public InitValue_Config_Gen(71) As UShort
    ''' <summary>
    ''' Load(73) gives 74 words: 4 leading words, eight five-word groups at 4..43, a repeat of 4..23
    ''' at 44..63, and two more five-word groups at 64..73. That is 4 + 40 + 20 + 10 = 74.
    ''' </summary>
    Public InitValue_Config_Load(73) As UShort
    ''' <summary>
    ''' Switch(8) gives 9 words, the smallest block here. SetInitvalue sets all nine, and the 9
    ''' passed to BigConfig_Switch must stay equal to the bound plus one.
    ''' </summary>
    Public InitValue_Config_Switch(8) As UShort
    ''' <summary>
    ''' Module(84) gives 85 words. Words 13 to 32 each hold a value from 0 to 255, words 33 to 59
    ''' are all zero, and the non-zero settings sit at 60..84.
    ''' </summary>
    Public InitValue_Config_Module(84) As UShort
    Public InitValue_Config_Start(81) As UShort
    ''' <summary>
    ''' Sensor(256) gives 257 words. The top 98 words, 159..256, are exactly two 49-word records, so
    ''' a third record of that shape would need the bound and the BigConfig length of 257 to grow by
    ''' 49.
    ''' </summary>
    Public InitValue_Config_Sensor(256) As UShort
    ''' <summary>
    ''' Input(224) gives 225 = 15 × 15 words: fifteen records of fifteen words, with no lead or tail
    ''' words around them.
    ''' </summary>
    Public InitValue_Config_Input(224) As UShort
    ''' <summary>
    ''' Output(185) gives 186 words. Only a few words near the start are non-zero, but every index
    ''' is still assigned one by one.
    ''' </summary>
    Public InitValue_Config_Output(185) As UShort
    ''' <summary>
    ''' Content1, Content2 and Content3 share the bound 12, so each has 13 words, and each gets its
    ''' own BigConfig of length 13.
    ''' </summary>
    Public InitValue_Config_Content1(12) As UShort
    Public InitValue_Config_Content2(12) As UShort
    Public InitValue_Config_Content3(12) As UShort
    ''' <summary>
    ''' Sync(169) gives 170 words. SetInitvalue writes them in one unbroken run from 0 to 169.
    ''' </summary>
    Public InitValue_Config_Sync(169) As UShort
    ''' <summary>
    ''' EXPInput(241) gives 242 = 2 + 16 × 15 words: the two lead words plus sixteen 15-word channel
    ''' records filled by a loop.
    ''' </summary>
    Public InitValue_Config_EXPInput(241) As UShort
    ''' <summary>
    ''' EXPOutput(33) gives 34 = 2 + 16 × 2 words: the two lead words plus sixteen two-word
    ''' channels.
    ''' </summary>
    Public InitValue_Config_EXPOutput(33) As UShort
    ''' <summary>
    ''' EXPAIN8(393) gives 394 = 2 + 8 × 49 words. The loop of eight 49-word records fills
    ''' everything after the two lead words.
    ''' </summary>
    Public InitValue_Config_EXPAIN8(393) As UShort
    ''' <summary>
    ''' EXPAIN23_1(684) gives 685 = 38 lead words + 13 × 49 record words + 10 tail words. That is 38
    ''' + 637 + 10 = 685, the length passed to its BigConfig.
    ''' </summary>
    Public InitValue_Config_EXPAIN23_1(684) As UShort
    ''' <summary>
    ''' EXPAIN23_2 has the same bound as EXPAIN23_1. Its loop and tail use the same index formulas,
    ''' so the two bounds must stay equal for those writes to fit.
    ''' </summary>
    Public InitValue_Config_EXPAIN23_2(684) As UShort
    ''' <summary>
    ''' EXPAIN24_1(497) gives 498 = 8 + 10 × 49 words: eight lead words and ten 49-word records,
    ''' with no tail.
    ''' </summary>
    Public InitValue_Config_EXPAIN24_1(497) As UShort
    ''' <summary>
    ''' EXPAIN24_2(517) gives 518 = 498 + 20 words. It has the EXPAIN24_1 layout plus a 20-word tail
    ''' at 498..517.
    ''' </summary>
    Public InitValue_Config_EXPAIN24_2(517) As UShort
    ''' <summary>
    ''' DefXY(599) gives 600 words, filled by a loop from the index itself rather than by literals.
    ''' </summary>
    Public InitValue_Config_DefXY(599) As UShort
    ''' <summary>
    ''' The 4700 block is 29 words, 0..28, each set by its own literal. Its BigConfig gets 29.
    ''' </summary>
    Public InitValue_Config_4700(28) As UShort
    ''' <summary>
    ''' MIO14_1(234) gives 235 words: 2 lead words, 2 × 49 record words, 6 × 15 input words, 11
    ''' zeros, 24 engine-style words and 10 zeros. That is 2 + 98 + 90 + 11 + 24 + 10 = 235.
    ''' </summary>
    Public InitValue_Config_MIO14_1(234) As UShort
    ''' <summary>
    ''' No literal is ever written to MIO14_2 directly. Its contents come only from the CopyTo that
    ''' runs after MIO14_1 is complete, so both bounds have to stay 234.
    ''' </summary>
    Public InitValue_Config_MIO14_2(234) As UShort
    Public InitValue_Config_8600(100) As UShort

    ''' <summary>
    ''' Fills every default array and then replaces each BigConfig_* field with a new object built
    ''' from it. A repeat call rewrites every index it lists. The only indices never written are
    ''' 8600(56..100).
    ''' </summary>
    Public Sub SetInitvalue()

        '主路参数
        InitValue_Config_Mains(0) = 0
        ' Mains(1..7) hold 230, 500, 10, 5, 0, 100, 100. 230 and 500 recur at Gen(2) and Gen(4),
        ' and 100, 100 at Gen(7..8). Each copy is its own literal, so changing one default leaves
        ' the matching word in the other block unchanged.
        InitValue_Config_Mains(1) = 230
        InitValue_Config_Mains(2) = 500
        InitValue_Config_Mains(3) = 10
        InitValue_Config_Mains(4) = 5
        InitValue_Config_Mains(5) = 0
        InitValue_Config_Mains(6) = 100
        InitValue_Config_Mains(7) = 100
        InitValue_Config_Mains(8) = 1
        ' Mains(8..23) is four four-word groups at 8, 12, 16 and 20: a 0 or 1, two values, then 5.
        ' The second value is 40 below the first when the first is above 1000 (1200 then 1160,
        ' 1140 then 1100). It is 40 above when the first is below 1000 (800 then 840, 900 then
        ' 940). The leading words are 1, 1, 0, 0.
        InitValue_Config_Mains(9) = 1200
        InitValue_Config_Mains(10) = 1160
        InitValue_Config_Mains(11) = 5
        InitValue_Config_Mains(12) = 1
        InitValue_Config_Mains(13) = 800
        InitValue_Config_Mains(14) = 840
        InitValue_Config_Mains(15) = 5
        InitValue_Config_Mains(16) = 0
        InitValue_Config_Mains(17) = 1140
        InitValue_Config_Mains(18) = 1100
        InitValue_Config_Mains(19) = 5
        InitValue_Config_Mains(20) = 0
        InitValue_Config_Mains(21) = 900
        InitValue_Config_Mains(22) = 940
        InitValue_Config_Mains(23) = 5
        InitValue_Config_Mains(24) = 1
        InitValue_Config_Mains(25) = 1
        InitValue_Config_Mains(26) = 0
        InitValue_Config_Mains(27) = 1
        InitValue_Config_Mains(28) = 20
        ' From 29 the words run in threes, two 1s and then a value: 60 at 31, 900 at 34, 1100 at
        ' 37, 990 at 40 and 1010 at 43. A single 1 at 44 closes the block, and 44 is the last
        ' index, which matches the length 45.
        InitValue_Config_Mains(29) = 1
        InitValue_Config_Mains(30) = 1
        InitValue_Config_Mains(31) = 60
        InitValue_Config_Mains(32) = 1
        InitValue_Config_Mains(33) = 1
        InitValue_Config_Mains(34) = 900
        InitValue_Config_Mains(35) = 1
        InitValue_Config_Mains(36) = 1
        InitValue_Config_Mains(37) = 1100
        InitValue_Config_Mains(38) = 1
        InitValue_Config_Mains(39) = 1
        InitValue_Config_Mains(40) = 990
        InitValue_Config_Mains(41) = 1
        InitValue_Config_Mains(42) = 1
        InitValue_Config_Mains(43) = 1010
        InitValue_Config_Mains(44) = 1
        'Timer
        InitValue_Config_Timer(0) = 5
        ' Timer runs 5, 30, 0, 8, 10, 10, 10, 30, 60, 10, 20, then eight zeros at 11..18, 40 at
        ' 19, zeros at 20..21, 50 at 22 and 1 at 23. Index 23 is the last of the 24 words.
        InitValue_Config_Timer(1) = 30
        InitValue_Config_Timer(2) = 0
        InitValue_Config_Timer(3) = 8
        InitValue_Config_Timer(4) = 10
        InitValue_Config_Timer(5) = 10
        InitValue_Config_Timer(6) = 10
        InitValue_Config_Timer(7) = 30
        InitValue_Config_Timer(8) = 60
        InitValue_Config_Timer(9) = 10
        InitValue_Config_Timer(10) = 20
        InitValue_Config_Timer(11) = 0
        InitValue_Config_Timer(12) = 0
        InitValue_Config_Timer(13) = 0
        InitValue_Config_Timer(14) = 0
        InitValue_Config_Timer(15) = 0
        InitValue_Config_Timer(16) = 0
        InitValue_Config_Timer(17) = 0
        InitValue_Config_Timer(18) = 0
        InitValue_Config_Timer(19) = 40
        InitValue_Config_Timer(20) = 0
        InitValue_Config_Timer(21) = 0
        InitValue_Config_Timer(22) = 50
        InitValue_Config_Timer(23) = 1
        '发动机参数
        InitValue_Config_Engine(0) = 0
        ' Engine(1..2) and Engine(6..25) are repeated value for value at EXPAIN23_1/2(3..4) and
        ' (5..24), and again at MIO14_1(201..222). For example, Engine(7) = 1140 matches
        ' EXPAIN23_1(6) and MIO14_1(204). Each copy is its own literal.
        InitValue_Config_Engine(1) = 118
        InitValue_Config_Engine(2) = 1500
        InitValue_Config_Engine(3) = 900
        InitValue_Config_Engine(4) = 5
        InitValue_Config_Engine(5) = 7
        ' Engine(6..25) is four five-word groups at 6, 11, 16 and 21, each opening with 1. Their
        ' value pairs are 1140/1120, 1100/1080, 800/820 and 860/900, each followed by two small
        ' words (2, 7; 5, 1; 3, 7; 5, 1). Gen(29..43) repeat the first three groups exactly.
        InitValue_Config_Engine(6) = 1
        InitValue_Config_Engine(7) = 1140
        InitValue_Config_Engine(8) = 1120
        InitValue_Config_Engine(9) = 2
        InitValue_Config_Engine(10) = 7
        InitValue_Config_Engine(11) = 1
        InitValue_Config_Engine(12) = 1100
        InitValue_Config_Engine(13) = 1080
        InitValue_Config_Engine(14) = 5
        InitValue_Config_Engine(15) = 1
        InitValue_Config_Engine(16) = 1
        InitValue_Config_Engine(17) = 800
        InitValue_Config_Engine(18) = 820
        InitValue_Config_Engine(19) = 3
        InitValue_Config_Engine(20) = 7
        InitValue_Config_Engine(21) = 1
        InitValue_Config_Engine(22) = 860
        InitValue_Config_Engine(23) = 900
        InitValue_Config_Engine(24) = 5
        InitValue_Config_Engine(25) = 1
        '补充
        InitValue_Config_Engine(26) = 240
        ' Engine(27..51) is five five-word groups at 27, 32, 37, 42 and 47, each a 0 or 1, two
        ' values, a third value and another 0 or 1. The groups at 27 and 32 share 1200, 1150, 60,
        ' with outer words 1, 1 against 0, 0. The groups at 37 and 42 do the same with 850, 900,
        ' 60, and the group at 47 holds 80, 100, 10.
        InitValue_Config_Engine(27) = 1
        InitValue_Config_Engine(28) = 1200
        InitValue_Config_Engine(29) = 1150
        InitValue_Config_Engine(30) = 60
        InitValue_Config_Engine(31) = 1
        InitValue_Config_Engine(32) = 0
        InitValue_Config_Engine(33) = 1200
        InitValue_Config_Engine(34) = 1150
        InitValue_Config_Engine(35) = 60
        InitValue_Config_Engine(36) = 0
        InitValue_Config_Engine(37) = 1
        InitValue_Config_Engine(38) = 850
        InitValue_Config_Engine(39) = 900
        InitValue_Config_Engine(40) = 60
        InitValue_Config_Engine(41) = 1
        InitValue_Config_Engine(42) = 0
        InitValue_Config_Engine(43) = 850
        InitValue_Config_Engine(44) = 900
        InitValue_Config_Engine(45) = 60
        InitValue_Config_Engine(46) = 0
        InitValue_Config_Engine(47) = 1
        InitValue_Config_Engine(48) = 80
        InitValue_Config_Engine(49) = 100
        InitValue_Config_Engine(50) = 10
        InitValue_Config_Engine(51) = 1
        ' Engine(52..69) are single words, not groups: 3, 2, 240, 240, 200, 1, 7, 1, 1, 0, 1, 1,
        ' 1, 750, 10, 3, 0, 60. The largest is 750 at 65.
        InitValue_Config_Engine(52) = 3
        InitValue_Config_Engine(53) = 2
        InitValue_Config_Engine(54) = 240
        InitValue_Config_Engine(55) = 240
        InitValue_Config_Engine(56) = 200
        InitValue_Config_Engine(57) = 1
        InitValue_Config_Engine(58) = 7
        InitValue_Config_Engine(59) = 1
        InitValue_Config_Engine(60) = 1
        InitValue_Config_Engine(61) = 0
        InitValue_Config_Engine(62) = 1
        InitValue_Config_Engine(63) = 1
        InitValue_Config_Engine(64) = 1
        InitValue_Config_Engine(65) = 750
        InitValue_Config_Engine(66) = 10
        InitValue_Config_Engine(67) = 3
        InitValue_Config_Engine(68) = 0
        InitValue_Config_Engine(69) = 60
        ' Engine(70..74) take the all-ones word &HFFFF, which is 65535, the largest UShort. The
        ' same value is written as 65535 at EXPAIN24_1(2) and EXPAIN24_2(2).
        InitValue_Config_Engine(70) = &HFFFFUS
        InitValue_Config_Engine(71) = &HFFFFUS
        InitValue_Config_Engine(72) = &HFFFFUS
        InitValue_Config_Engine(73) = &HFFFFUS
        InitValue_Config_Engine(74) = &HFFFFUS

        ' Engine(75..81) are 1, 10, 15, 80, 0, 1, 10. Engine(81) is the last index, which matches
        ' the 82 passed to BigConfig_Engine.
        InitValue_Config_Engine(75) = 1
        InitValue_Config_Engine(76) = 10
        InitValue_Config_Engine(77) = 15
        InitValue_Config_Engine(78) = 80
        InitValue_Config_Engine(79) = 0
        InitValue_Config_Engine(80) = 1
        InitValue_Config_Engine(81) = 10

        '发电机
        InitValue_Config_Gen(0) = 0
        ' Gen(1..8) are 4, 230, 900, 500, 900, 0, 100, 100. The 900 at 3 and at 5 are separate
        ' literals, and Gen(7..8) equal Mains(6..7).
        InitValue_Config_Gen(1) = 4
        InitValue_Config_Gen(2) = 230
        InitValue_Config_Gen(3) = 900
        InitValue_Config_Gen(4) = 500
        InitValue_Config_Gen(5) = 900
        InitValue_Config_Gen(6) = 0
        InitValue_Config_Gen(7) = 100
        InitValue_Config_Gen(8) = 100
        ' Gen(9..28) is four five-word groups at 9, 14, 19 and 24, with pairs 1200/1180,
        ' 1100/1080, 800/820 and 840/860. The groups at 14 and 19 equal Engine's groups at 11 and
        ' 16, but the first and last differ, so the two blocks cannot be treated as copies.
        InitValue_Config_Gen(9) = 1
        InitValue_Config_Gen(10) = 1200
        InitValue_Config_Gen(11) = 1180
        InitValue_Config_Gen(12) = 3
        InitValue_Config_Gen(13) = 7
        InitValue_Config_Gen(14) = 1
        InitValue_Config_Gen(15) = 1100
        InitValue_Config_Gen(16) = 1080
        InitValue_Config_Gen(17) = 5
        InitValue_Config_Gen(18) = 1
        InitValue_Config_Gen(19) = 1
        InitValue_Config_Gen(20) = 800
        InitValue_Config_Gen(21) = 820
        InitValue_Config_Gen(22) = 3
        InitValue_Config_Gen(23) = 7
        InitValue_Config_Gen(24) = 1
        InitValue_Config_Gen(25) = 840
        InitValue_Config_Gen(26) = 860
        InitValue_Config_Gen(27) = 5
        InitValue_Config_Gen(28) = 1
        InitValue_Config_Gen(29) = 1
        ' Gen(29..43) equal Engine(6..20) word for word; for example, Gen(30) = 1140 as Engine(7)
        ' does. Gen(44..48) then repeat Gen(24..28), 1, 840, 860, 5, 1, so Gen(29..48) differ from
        ' Gen(9..28) only in the first group.
        InitValue_Config_Gen(30) = 1140
        InitValue_Config_Gen(31) = 1120
        InitValue_Config_Gen(32) = 2
        InitValue_Config_Gen(33) = 7
        InitValue_Config_Gen(34) = 1
        InitValue_Config_Gen(35) = 1100
        InitValue_Config_Gen(36) = 1080
        InitValue_Config_Gen(37) = 5
        InitValue_Config_Gen(38) = 1
        InitValue_Config_Gen(39) = 1
        InitValue_Config_Gen(40) = 800
        InitValue_Config_Gen(41) = 820
        InitValue_Config_Gen(42) = 3
        InitValue_Config_Gen(43) = 7
        InitValue_Config_Gen(44) = 1
        InitValue_Config_Gen(45) = 840
        InitValue_Config_Gen(46) = 860
        InitValue_Config_Gen(47) = 5
        InitValue_Config_Gen(48) = 1
        InitValue_Config_Gen(49) = 1
        ' After 1, 1, 0 at Gen(49..51), four five-word groups at 52, 57, 62 and 67 carry 100, 50,
        ' 5 in their middle. Only the group at 52 has 1 as its outer words; the other three have
        ' 0. Gen(71) is the last index, matching 72.
        InitValue_Config_Gen(50) = 1
        InitValue_Config_Gen(51) = 0
        InitValue_Config_Gen(52) = 1
        InitValue_Config_Gen(53) = 100
        InitValue_Config_Gen(54) = 50
        InitValue_Config_Gen(55) = 5
        InitValue_Config_Gen(56) = 1
        InitValue_Config_Gen(57) = 0
        InitValue_Config_Gen(58) = 100
        InitValue_Config_Gen(59) = 50
        InitValue_Config_Gen(60) = 5
        InitValue_Config_Gen(61) = 0
        InitValue_Config_Gen(62) = 0
        InitValue_Config_Gen(63) = 100
        InitValue_Config_Gen(64) = 50
        InitValue_Config_Gen(65) = 5
        InitValue_Config_Gen(66) = 0
        InitValue_Config_Gen(67) = 0
        InitValue_Config_Gen(68) = 100
        InitValue_Config_Gen(69) = 50
        InitValue_Config_Gen(70) = 5
        InitValue_Config_Gen(71) = 0

        '负载
        InitValue_Config_Load(0) = 500
        InitValue_Config_Load(1) = 500
        InitValue_Config_Load(2) = 276
        InitValue_Config_Load(3) = 210
        ' Load(4..43) is eight five-word groups; group k starts at 4 + 5k, so k = 7 spans 39..43.
        ' The groups at 14, 19, 24 and 29 all carry 200, 180, 5, with outer words 1, 1 / 0, 0 / 1,
        ' 1 / 0, 0. The group at 4 ends 3, 6, where the group at 34 ends 3, 7.
        InitValue_Config_Load(4) = 1
        InitValue_Config_Load(5) = 1200
        InitValue_Config_Load(6) = 1180
        InitValue_Config_Load(7) = 3
        InitValue_Config_Load(8) = 6
        InitValue_Config_Load(9) = 1
        InitValue_Config_Load(10) = 1100
        InitValue_Config_Load(11) = 1080
        InitValue_Config_Load(12) = 5
        InitValue_Config_Load(13) = 1
        InitValue_Config_Load(14) = 1
        InitValue_Config_Load(15) = 200
        InitValue_Config_Load(16) = 180
        InitValue_Config_Load(17) = 5
        InitValue_Config_Load(18) = 1
        InitValue_Config_Load(19) = 0
        InitValue_Config_Load(20) = 200
        InitValue_Config_Load(21) = 180
        InitValue_Config_Load(22) = 5
        InitValue_Config_Load(23) = 0
        InitValue_Config_Load(24) = 1
        InitValue_Config_Load(25) = 200
        InitValue_Config_Load(26) = 180
        InitValue_Config_Load(27) = 5
        InitValue_Config_Load(28) = 1
        InitValue_Config_Load(29) = 0
        InitValue_Config_Load(30) = 200
        InitValue_Config_Load(31) = 180
        InitValue_Config_Load(32) = 5
        InitValue_Config_Load(33) = 0
        InitValue_Config_Load(34) = 1
        InitValue_Config_Load(35) = 100
        InitValue_Config_Load(36) = 80
        InitValue_Config_Load(37) = 3
        InitValue_Config_Load(38) = 7
        InitValue_Config_Load(39) = 1
        InitValue_Config_Load(40) = 50
        InitValue_Config_Load(41) = 30
        InitValue_Config_Load(42) = 5
        InitValue_Config_Load(43) = 1
        ' Load(44..63) repeat Load(4..23) word for word; for example, Load(45) = 1200 matches
        ' Load(5). The two runs are set separately, so editing one leaves the other unchanged.
        InitValue_Config_Load(44) = 1
        InitValue_Config_Load(45) = 1200
        InitValue_Config_Load(46) = 1180
        InitValue_Config_Load(47) = 3
        InitValue_Config_Load(48) = 6
        InitValue_Config_Load(49) = 1
        InitValue_Config_Load(50) = 1100
        InitValue_Config_Load(51) = 1080
        InitValue_Config_Load(52) = 5
        InitValue_Config_Load(53) = 1
        InitValue_Config_Load(54) = 1
        InitValue_Config_Load(55) = 200
        InitValue_Config_Load(56) = 180
        InitValue_Config_Load(57) = 5
        InitValue_Config_Load(58) = 1
        InitValue_Config_Load(59) = 0
        InitValue_Config_Load(60) = 200
        InitValue_Config_Load(61) = 180
        InitValue_Config_Load(62) = 5
        InitValue_Config_Load(63) = 0
        ' Load(64..73) is two five-word groups carrying 70, 75, 5, with outer words 1, 1 and then
        ' 0, 0, the same pairing as 14..33. Load(73) is the last index, matching 74.
        InitValue_Config_Load(64) = 1
        InitValue_Config_Load(65) = 70
        InitValue_Config_Load(66) = 75
        InitValue_Config_Load(67) = 5
        InitValue_Config_Load(68) = 1
        InitValue_Config_Load(69) = 0
        InitValue_Config_Load(70) = 70
        InitValue_Config_Load(71) = 75
        InitValue_Config_Load(72) = 5
        InitValue_Config_Load(73) = 0

        '开关
        InitValue_Config_Switch(0) = 5
        ' Switch(0..8) are 5, 50, 30, 50, 0, 0, 1, 1, 0. The 50 at 1 and at 3 are separate
        ' literals, and index 8 ends the block.
        InitValue_Config_Switch(1) = 50
        InitValue_Config_Switch(2) = 30
        InitValue_Config_Switch(3) = 50
        InitValue_Config_Switch(4) = 0
        InitValue_Config_Switch(5) = 0
        InitValue_Config_Switch(6) = 1
        InitValue_Config_Switch(7) = 1
        InitValue_Config_Switch(8) = 0

        '控制器
        InitValue_Config_Module(0) = 0
        InitValue_Config_Module(1) = 1              '波特率
        InitValue_Config_Module(2) = 0
        ' Module(2..12) are 0, 318, six zeros, then 1, 0, 8. Module(3) = 318 is the only word in
        ' Module(0..32) above 255.
        InitValue_Config_Module(3) = 318
        InitValue_Config_Module(4) = 0
        InitValue_Config_Module(5) = 0
        InitValue_Config_Module(6) = 0
        InitValue_Config_Module(7) = 0
        InitValue_Config_Module(8) = 0
        InitValue_Config_Module(9) = 0
        InitValue_Config_Module(10) = 1
        InitValue_Config_Module(11) = 0
        InitValue_Config_Module(12) = 8

        ' Module(13..32) are twenty words that each fit in 0..255. There are eight at 13..20, then
        ' three groups of four starting at 21, 25 and 29, whose trailing comments show their
        ' dotted form. The groups at 25 and 29 hold the same four words.
        InitValue_Config_Module(13) = 220
        InitValue_Config_Module(14) = 153
        InitValue_Config_Module(15) = 192
        InitValue_Config_Module(16) = 150
        InitValue_Config_Module(17) = 192
        InitValue_Config_Module(18) = 168
        InitValue_Config_Module(19) = 0
        InitValue_Config_Module(20) = 144

        InitValue_Config_Module(21) = 255           '255.255.255.0
        InitValue_Config_Module(22) = 255
        InitValue_Config_Module(23) = 255
        InitValue_Config_Module(24) = 0
        InitValue_Config_Module(25) = 192           '192.168.0.1
        InitValue_Config_Module(26) = 168
        InitValue_Config_Module(27) = 0
        InitValue_Config_Module(28) = 1
        InitValue_Config_Module(29) = 192           '192.168.0.1
        InitValue_Config_Module(30) = 168
        InitValue_Config_Module(31) = 0
        InitValue_Config_Module(32) = 1

        ' Module(33..59) are twenty-seven zeros, split into runs at 33..44 and 45..59. Because
        ' each is written explicitly, a repeat call puts them back to zero even after other code
        ' has changed the shared array.
        InitValue_Config_Module(33) = 0
        InitValue_Config_Module(34) = 0
        InitValue_Config_Module(35) = 0
        InitValue_Config_Module(36) = 0
        InitValue_Config_Module(37) = 0
        InitValue_Config_Module(38) = 0
        InitValue_Config_Module(39) = 0
        InitValue_Config_Module(40) = 0
        InitValue_Config_Module(41) = 0
        InitValue_Config_Module(42) = 0
        InitValue_Config_Module(43) = 0
        InitValue_Config_Module(44) = 0

        InitValue_Config_Module(45) = 0
        InitValue_Config_Module(46) = 0
        InitValue_Config_Module(47) = 0
        InitValue_Config_Module(48) = 0
        InitValue_Config_Module(49) = 0
        InitValue_Config_Module(50) = 0
        InitValue_Config_Module(51) = 0
        InitValue_Config_Module(52) = 0
        InitValue_Config_Module(53) = 0
        InitValue_Config_Module(54) = 0
        InitValue_Config_Module(55) = 0
        InitValue_Config_Module(56) = 0
        InitValue_Config_Module(57) = 0
        InitValue_Config_Module(58) = 0
        InitValue_Config_Module(59) = 0

        ' Module(60..76) open with 300, and 63..66 (3, 4, 0, 2) and 67..70 (10, 4, 0, 2) share
        ' their last three words. Module(72) = 1 is followed by four zeros at 73..76.
        InitValue_Config_Module(60) = 300
        InitValue_Config_Module(61) = 0
        InitValue_Config_Module(62) = 0
        InitValue_Config_Module(63) = 3
        InitValue_Config_Module(64) = 4
        InitValue_Config_Module(65) = 0
        InitValue_Config_Module(66) = 2
        InitValue_Config_Module(67) = 10
        InitValue_Config_Module(68) = 4
        InitValue_Config_Module(69) = 0
        InitValue_Config_Module(70) = 2
        InitValue_Config_Module(71) = 0
        InitValue_Config_Module(72) = 1
        InitValue_Config_Module(73) = 0
        InitValue_Config_Module(74) = 0
        InitValue_Config_Module(75) = 0
        InitValue_Config_Module(76) = 0

        ' Module(77..84) are 10, then 1, 2, 0 twice, then a final 1 at 84. Index 84 is the last,
        ' matching the 85 passed to BigConfig_Module.
        InitValue_Config_Module(77) = 10
        InitValue_Config_Module(78) = 1
        InitValue_Config_Module(79) = 2
        InitValue_Config_Module(80) = 0
        InitValue_Config_Module(81) = 1
        InitValue_Config_Module(82) = 2
        InitValue_Config_Module(83) = 0
        InitValue_Config_Module(84) = 1

        '4700
        InitValue_Config_4700(0) = 0
        InitValue_Config_4700(1) = 0
        ' Words 2..14 and 22..27 of this block are non-zero literals, and 0..1, 15..21 and 28 are
        ' zero. No block in this method reads another except the MIO14_2 copy, so filling 4700
        ' between Module and Start has no effect on any other block's values.
        InitValue_Config_4700(2) = 30583
        InitValue_Config_4700(3) = 11895
        InitValue_Config_4700(4) = 28019
        InitValue_Config_4700(5) = 29281
        InitValue_Config_4700(6) = 26484
        InitValue_Config_4700(7) = 28261
        InitValue_Config_4700(8) = 27747
        InitValue_Config_4700(9) = 30063
        InitValue_Config_4700(10) = 28772
        InitValue_Config_4700(11) = 30060
        InitValue_Config_4700(12) = 11891
        InitValue_Config_4700(13) = 28515
        InitValue_Config_4700(14) = 109
        InitValue_Config_4700(15) = 0
        InitValue_Config_4700(16) = 0
        InitValue_Config_4700(17) = 0
        InitValue_Config_4700(18) = 0
        InitValue_Config_4700(19) = 0
        InitValue_Config_4700(20) = 0
        InitValue_Config_4700(21) = 0
        InitValue_Config_4700(22) = 21318
        InitValue_Config_4700(23) = 18256
        InitValue_Config_4700(24) = 1729
        InitValue_Config_4700(25) = 8064
        InitValue_Config_4700(26) = 526
        InitValue_Config_4700(27) = 1000
        InitValue_Config_4700(28) = 0

        '起动
        InitValue_Config_Start(0) = 0
        ' Only Start(3), (7), (9), (13) and (17) are non-zero; the other 77 of the 82 words are 0.
        InitValue_Config_Start(1) = 0
        InitValue_Config_Start(2) = 0
        InitValue_Config_Start(3) = 1
        InitValue_Config_Start(4) = 0
        InitValue_Config_Start(5) = 0
        InitValue_Config_Start(6) = 0
        InitValue_Config_Start(7) = 30
        InitValue_Config_Start(8) = 0
        InitValue_Config_Start(9) = 30
        InitValue_Config_Start(10) = 0
        InitValue_Config_Start(11) = 0
        InitValue_Config_Start(12) = 0
        InitValue_Config_Start(13) = 1
        InitValue_Config_Start(14) = 0
        InitValue_Config_Start(15) = 0
        InitValue_Config_Start(16) = 0
        InitValue_Config_Start(17) = 30

        InitValue_Config_Start(18) = 0
        InitValue_Config_Start(19) = 0
        InitValue_Config_Start(20) = 0
        InitValue_Config_Start(21) = 0
        InitValue_Config_Start(22) = 0
        InitValue_Config_Start(23) = 0
        InitValue_Config_Start(24) = 0
        InitValue_Config_Start(25) = 0
        InitValue_Config_Start(26) = 0
        InitValue_Config_Start(27) = 0
        InitValue_Config_Start(28) = 0
        InitValue_Config_Start(29) = 0
        InitValue_Config_Start(30) = 0
        InitValue_Config_Start(31) = 0
        InitValue_Config_Start(32) = 0
        InitValue_Config_Start(33) = 0
        InitValue_Config_Start(34) = 0
        InitValue_Config_Start(35) = 0

        InitValue_Config_Start(36) = 0
        InitValue_Config_Start(37) = 0
        InitValue_Config_Start(38) = 0
        InitValue_Config_Start(39) = 0
        InitValue_Config_Start(40) = 0
        InitValue_Config_Start(41) = 0
        InitValue_Config_Start(42) = 0
        InitValue_Config_Start(43) = 0
        InitValue_Config_Start(44) = 0
        InitValue_Config_Start(45) = 0
        InitValue_Config_Start(46) = 0
        InitValue_Config_Start(47) = 0
        InitValue_Config_Start(48) = 0
        InitValue_Config_Start(49) = 0
        InitValue_Config_Start(50) = 0
        InitValue_Config_Start(51) = 0
        InitValue_Config_Start(52) = 0
        InitValue_Config_Start(53) = 0

        InitValue_Config_Start(54) = 0
        InitValue_Config_Start(55) = 0
        InitValue_Config_Start(56) = 0
        InitValue_Config_Start(57) = 0
        InitValue_Config_Start(58) = 0
        InitValue_Config_Start(59) = 0
        InitValue_Config_Start(60) = 0
        InitValue_Config_Start(61) = 0
        InitValue_Config_Start(62) = 0
        InitValue_Config_Start(63) = 0
        InitValue_Config_Start(64) = 0
        InitValue_Config_Start(65) = 0
        InitValue_Config_Start(66) = 0
        InitValue_Config_Start(67) = 0
        InitValue_Config_Start(68) = 0
        InitValue_Config_Start(69) = 0
        InitValue_Config_Start(70) = 0
        InitValue_Config_Start(71) = 0

        InitValue_Config_Start(72) = 0
        InitValue_Config_Start(73) = 0
        InitValue_Config_Start(74) = 0
        InitValue_Config_Start(75) = 0
        InitValue_Config_Start(76) = 0
        InitValue_Config_Start(77) = 0
        InitValue_Config_Start(78) = 0
        InitValue_Config_Start(79) = 0
        InitValue_Config_Start(80) = 0
        InitValue_Config_Start(81) = 0

        '传感器
        InitValue_Config_Sensor(0) = 1
        InitValue_Config_Sensor(1) = 8
        InitValue_Config_Sensor(2) = 1
        ' Sensor(3..17) match 8600(19..33), one word further back than the note below says:
        ' Sensor(3) = 1 and 8600(19) = 1. Those fifteen words are three five-word groups at 3, 8
        ' and 13: 1, 98, 96, 3, 7; then 1, 95, 93, 5, 1; then 0, 70, 75, 5, 1.
        InitValue_Config_Sensor(3) = 1
        ' Sensor(4..17) reappear as 8600(20..33), and Sensor(70..79) as 8600(34..43); for example,
        ' Sensor(4) = 98 and 8600(20) = 98. Editing one does not change the other.
        InitValue_Config_Sensor(4) = 98
        InitValue_Config_Sensor(5) = 96
        InitValue_Config_Sensor(6) = 3
        InitValue_Config_Sensor(7) = 7
        InitValue_Config_Sensor(8) = 1
        InitValue_Config_Sensor(9) = 95
        InitValue_Config_Sensor(10) = 93
        InitValue_Config_Sensor(11) = 5
        InitValue_Config_Sensor(12) = 1
        InitValue_Config_Sensor(13) = 0
        InitValue_Config_Sensor(14) = 70
        InitValue_Config_Sensor(15) = 75
        InitValue_Config_Sensor(16) = 5
        InitValue_Config_Sensor(17) = 1
        ' Sensor(18..23) are six zeros, ending just before the 16-value sequence that starts at
        ' 24.
        InitValue_Config_Sensor(18) = 0
        InitValue_Config_Sensor(19) = 0
        InitValue_Config_Sensor(20) = 0
        InitValue_Config_Sensor(21) = 0
        InitValue_Config_Sensor(22) = 0
        InitValue_Config_Sensor(23) = 0
        ' Sensor(24..39) is a 16-value sequence, 21 rising to 300 and then 140 falling to 0. It is
        ' written again at Sensor(183..198), at Sensor(232..247), and at offsets 24..39 of every
        ' 49-word expansion record. Each copy is a separate literal.
        InitValue_Config_Sensor(24) = 21
        InitValue_Config_Sensor(25) = 28
        InitValue_Config_Sensor(26) = 39
        InitValue_Config_Sensor(27) = 56
        InitValue_Config_Sensor(28) = 116
        InitValue_Config_Sensor(29) = 258
        InitValue_Config_Sensor(30) = 300
        InitValue_Config_Sensor(31) = 140
        InitValue_Config_Sensor(32) = 110
        InitValue_Config_Sensor(33) = 100
        InitValue_Config_Sensor(34) = 90
        InitValue_Config_Sensor(35) = 80
        InitValue_Config_Sensor(36) = 60
        InitValue_Config_Sensor(37) = 40
        InitValue_Config_Sensor(38) = 20
        InitValue_Config_Sensor(39) = 0
        InitValue_Config_Sensor(40) = 0
        InitValue_Config_Sensor(41) = 0
        InitValue_Config_Sensor(42) = 0
        InitValue_Config_Sensor(43) = 0
        InitValue_Config_Sensor(44) = 0
        InitValue_Config_Sensor(45) = 0
        InitValue_Config_Sensor(46) = 0
        InitValue_Config_Sensor(47) = 0
        InitValue_Config_Sensor(48) = 0
        InitValue_Config_Sensor(49) = 0
        ' After the ten zeros at 40..49, Sensor(50..56) are 50, 55, 60, 0, 80, 75, 60: three
        ' rising values, a zero, then three falling ones.
        InitValue_Config_Sensor(50) = 50
        InitValue_Config_Sensor(51) = 55
        InitValue_Config_Sensor(52) = 60
        InitValue_Config_Sensor(53) = 0
        InitValue_Config_Sensor(54) = 80
        InitValue_Config_Sensor(55) = 75
        InitValue_Config_Sensor(56) = 60
        InitValue_Config_Sensor(57) = 2
        InitValue_Config_Sensor(58) = 8
        InitValue_Config_Sensor(59) = 1
        InitValue_Config_Sensor(60) = 0
        ' Sensor(60..69) is two identical five-word groups, 0, 1000, 1000, 5, 0, at 60 and 65.
        ' With Sensor(109) = 0, the run 109..118 repeats all ten words, one word earlier than the
        ' note at 110 says.
        InitValue_Config_Sensor(61) = 1000
        InitValue_Config_Sensor(62) = 1000
        InitValue_Config_Sensor(63) = 5
        InitValue_Config_Sensor(64) = 0
        InitValue_Config_Sensor(65) = 0
        InitValue_Config_Sensor(66) = 1000
        InitValue_Config_Sensor(67) = 1000
        InitValue_Config_Sensor(68) = 5
        InitValue_Config_Sensor(69) = 0
        ' Sensor(70..79) is two five-word groups, 1, 103, 117, 2, 7 and 1, 124, 138, 5, 1. In
        ' both, the second value is 14 above the first: 117 − 103 = 14 and 138 − 124 = 14.
        InitValue_Config_Sensor(70) = 1
        InitValue_Config_Sensor(71) = 103
        InitValue_Config_Sensor(72) = 117
        InitValue_Config_Sensor(73) = 2
        InitValue_Config_Sensor(74) = 7
        InitValue_Config_Sensor(75) = 1
        InitValue_Config_Sensor(76) = 124
        InitValue_Config_Sensor(77) = 138
        InitValue_Config_Sensor(78) = 5
        InitValue_Config_Sensor(79) = 1

        ' Sensor(80..95) is two eight-word rows. 80..87 rise strictly from 15 to 200, and 88..95
        ' never fall, running from 0 to 1000 with the last two words both 1000. Word j of each row
        ' sits at 80 + j and 88 + j; for example, the fifth words are Sensor(84) = 100 and
        ' Sensor(92) = 500.
        InitValue_Config_Sensor(80) = 15
        InitValue_Config_Sensor(81) = 30
        InitValue_Config_Sensor(82) = 50
        InitValue_Config_Sensor(83) = 86
        InitValue_Config_Sensor(84) = 100
        InitValue_Config_Sensor(85) = 132
        InitValue_Config_Sensor(86) = 168
        InitValue_Config_Sensor(87) = 200
        InitValue_Config_Sensor(88) = 0
        InitValue_Config_Sensor(89) = 100
        InitValue_Config_Sensor(90) = 200
        InitValue_Config_Sensor(91) = 400
        InitValue_Config_Sensor(92) = 500
        InitValue_Config_Sensor(93) = 700
        InitValue_Config_Sensor(94) = 1000
        InitValue_Config_Sensor(95) = 1000
        ' Sensor(96..109) are all zero except Sensor(106) = 3.
        InitValue_Config_Sensor(96) = 0
        InitValue_Config_Sensor(97) = 0
        InitValue_Config_Sensor(98) = 0
        InitValue_Config_Sensor(99) = 0
        InitValue_Config_Sensor(100) = 0
        InitValue_Config_Sensor(101) = 0
        InitValue_Config_Sensor(102) = 0
        InitValue_Config_Sensor(103) = 0
        InitValue_Config_Sensor(104) = 0
        InitValue_Config_Sensor(105) = 0
        InitValue_Config_Sensor(106) = 3
        InitValue_Config_Sensor(107) = 0
        InitValue_Config_Sensor(108) = 0
        InitValue_Config_Sensor(109) = 0
        ' Sensor(110..118) repeat Sensor(61..69) word for word: 1000, 1000, 5, 0, 0, 1000, 1000,
        ' 5, 0.
        InitValue_Config_Sensor(110) = 1000
        InitValue_Config_Sensor(111) = 1000
        InitValue_Config_Sensor(112) = 5
        InitValue_Config_Sensor(113) = 0
        InitValue_Config_Sensor(114) = 0
        InitValue_Config_Sensor(115) = 1000
        InitValue_Config_Sensor(116) = 1000
        InitValue_Config_Sensor(117) = 5
        InitValue_Config_Sensor(118) = 0
        InitValue_Config_Sensor(119) = 1
        ' Sensor(119..128) is two five-word groups at 119 and 124: 1, 0, 5, 5, 7 and 1, 10, 15, 5,
        ' 1.
        InitValue_Config_Sensor(120) = 0
        InitValue_Config_Sensor(121) = 5
        InitValue_Config_Sensor(122) = 5
        InitValue_Config_Sensor(123) = 7
        InitValue_Config_Sensor(124) = 1
        InitValue_Config_Sensor(125) = 10
        InitValue_Config_Sensor(126) = 15
        InitValue_Config_Sensor(127) = 5
        InitValue_Config_Sensor(128) = 1
        InitValue_Config_Sensor(129) = 0
        ' Sensor(129..144) is another pair of eight-word rows: 0, 20, 40, 80, 100, 120, 160, 200
        ' at 129..136, and 0, 10, 20, 40, 50, 60, 80, 100 at 137..144. Each word of the second row
        ' is half the word eight places before it; for example, Sensor(133) = 100 and Sensor(141)
        ' = 50.
        InitValue_Config_Sensor(130) = 20
        InitValue_Config_Sensor(131) = 40
        InitValue_Config_Sensor(132) = 80
        InitValue_Config_Sensor(133) = 100
        InitValue_Config_Sensor(134) = 120
        InitValue_Config_Sensor(135) = 160
        InitValue_Config_Sensor(136) = 200
        InitValue_Config_Sensor(137) = 0
        InitValue_Config_Sensor(138) = 10
        InitValue_Config_Sensor(139) = 20
        InitValue_Config_Sensor(140) = 40
        InitValue_Config_Sensor(141) = 50
        InitValue_Config_Sensor(142) = 60
        InitValue_Config_Sensor(143) = 80
        InitValue_Config_Sensor(144) = 100
        InitValue_Config_Sensor(145) = 0

        ' Sensor(145..155) are eleven zeros, and Sensor(156..158) are 10, 80, 60. These are the
        ' last words before the first 49-word record at 159.
        InitValue_Config_Sensor(146) = 0
        InitValue_Config_Sensor(147) = 0
        InitValue_Config_Sensor(148) = 0
        InitValue_Config_Sensor(149) = 0
        InitValue_Config_Sensor(150) = 0
        InitValue_Config_Sensor(151) = 0
        InitValue_Config_Sensor(152) = 0
        InitValue_Config_Sensor(153) = 0
        InitValue_Config_Sensor(154) = 0
        InitValue_Config_Sensor(155) = 0
        InitValue_Config_Sensor(156) = 10
        InitValue_Config_Sensor(157) = 80
        InitValue_Config_Sensor(158) = 60
        ' Sensor(159..207) and Sensor(208..256) follow the same 49-word layout as the channel
        ' records in EXPAIN8, EXPAIN23, EXPAIN24 and MIO14. Each has four zeros, then 100, 90, 5,
        ' 7, with the shared 16-value sequence at offsets 24..39. The second record ends exactly
        ' on the last index: 208 + 48 = 256.
        InitValue_Config_Sensor(159) = 0

        InitValue_Config_Sensor(160) = 0
        InitValue_Config_Sensor(161) = 0
        InitValue_Config_Sensor(162) = 0
        InitValue_Config_Sensor(163) = 100
        InitValue_Config_Sensor(164) = 90
        InitValue_Config_Sensor(165) = 5
        InitValue_Config_Sensor(166) = 7
        ' Taken from offset 3, the record holds four five-word groups at offsets 3, 8, 13 and 18:
        ' 0, 100, 90, 5, 7; 0, 90, 80, 5, 1; 0, 10, 20, 5, 7; 0, 20, 30, 5, 1. Here they sit at
        ' 162, 167, 172 and 177, and their last words alternate 7, 1, 7, 1.
        InitValue_Config_Sensor(167) = 0
        InitValue_Config_Sensor(168) = 90
        InitValue_Config_Sensor(169) = 80
        InitValue_Config_Sensor(170) = 5
        InitValue_Config_Sensor(171) = 1
        InitValue_Config_Sensor(172) = 0
        InitValue_Config_Sensor(173) = 10
        InitValue_Config_Sensor(174) = 20
        InitValue_Config_Sensor(175) = 5
        InitValue_Config_Sensor(176) = 7
        InitValue_Config_Sensor(177) = 0
        InitValue_Config_Sensor(178) = 20
        InitValue_Config_Sensor(179) = 30
        InitValue_Config_Sensor(180) = 5
        InitValue_Config_Sensor(181) = 1
        InitValue_Config_Sensor(182) = 0
        ' Sensor(183) is 159 + 24, so the shared sequence lands at offsets 24..39 of this record.
        ' Offset 23 (Sensor(182)) and offsets 40..48 (Sensor(199..207)) are zero.
        InitValue_Config_Sensor(183) = 21
        InitValue_Config_Sensor(184) = 28
        InitValue_Config_Sensor(185) = 39
        InitValue_Config_Sensor(186) = 56
        InitValue_Config_Sensor(187) = 116
        InitValue_Config_Sensor(188) = 258
        InitValue_Config_Sensor(189) = 300
        InitValue_Config_Sensor(190) = 140
        InitValue_Config_Sensor(191) = 110
        InitValue_Config_Sensor(192) = 100
        InitValue_Config_Sensor(193) = 90
        InitValue_Config_Sensor(194) = 80
        InitValue_Config_Sensor(195) = 60
        InitValue_Config_Sensor(196) = 40
        InitValue_Config_Sensor(197) = 20
        InitValue_Config_Sensor(198) = 0
        InitValue_Config_Sensor(199) = 0
        InitValue_Config_Sensor(200) = 0
        InitValue_Config_Sensor(201) = 0
        InitValue_Config_Sensor(202) = 0
        InitValue_Config_Sensor(203) = 0
        InitValue_Config_Sensor(204) = 0
        InitValue_Config_Sensor(205) = 0
        InitValue_Config_Sensor(206) = 0
        InitValue_Config_Sensor(207) = 0
        ' Sensor(208) is 159 + 49, the first word of the second record, and 208..211 are its
        ' offsets 0..3.
        InitValue_Config_Sensor(208) = 0
        InitValue_Config_Sensor(209) = 0
        InitValue_Config_Sensor(210) = 0
        InitValue_Config_Sensor(211) = 0

        InitValue_Config_Sensor(211) = 0
        InitValue_Config_Sensor(212) = 100
        InitValue_Config_Sensor(213) = 90
        InitValue_Config_Sensor(214) = 5
        InitValue_Config_Sensor(215) = 7
        InitValue_Config_Sensor(216) = 0
        InitValue_Config_Sensor(217) = 90
        InitValue_Config_Sensor(218) = 80
        InitValue_Config_Sensor(219) = 5
        InitValue_Config_Sensor(220) = 1
        InitValue_Config_Sensor(221) = 0
        InitValue_Config_Sensor(222) = 10
        InitValue_Config_Sensor(223) = 20
        InitValue_Config_Sensor(224) = 5
        InitValue_Config_Sensor(225) = 7
        InitValue_Config_Sensor(226) = 0
        InitValue_Config_Sensor(227) = 20
        InitValue_Config_Sensor(228) = 30
        InitValue_Config_Sensor(229) = 5
        InitValue_Config_Sensor(230) = 1
        InitValue_Config_Sensor(231) = 0
        ' Sensor(232) = 208 + 24 starts the second copy of the sequence. The record's zeros at
        ' offsets 40..48 are Sensor(248..256), ending on the last index, which matches the 257
        ' passed to BigConfig_Sensor.
        InitValue_Config_Sensor(232) = 21
        InitValue_Config_Sensor(233) = 28
        InitValue_Config_Sensor(234) = 39
        InitValue_Config_Sensor(235) = 56
        InitValue_Config_Sensor(236) = 116
        InitValue_Config_Sensor(237) = 258
        InitValue_Config_Sensor(238) = 300
        InitValue_Config_Sensor(239) = 140
        InitValue_Config_Sensor(240) = 110
        InitValue_Config_Sensor(241) = 100
        InitValue_Config_Sensor(242) = 90
        InitValue_Config_Sensor(243) = 80
        InitValue_Config_Sensor(244) = 60
        InitValue_Config_Sensor(245) = 40
        InitValue_Config_Sensor(246) = 20
        InitValue_Config_Sensor(247) = 0
        InitValue_Config_Sensor(248) = 0
        InitValue_Config_Sensor(249) = 0
        InitValue_Config_Sensor(250) = 0
        InitValue_Config_Sensor(251) = 0
        InitValue_Config_Sensor(252) = 0
        InitValue_Config_Sensor(253) = 0
        InitValue_Config_Sensor(254) = 0
        InitValue_Config_Sensor(255) = 0
        InitValue_Config_Sensor(256) = 0

        'Input
        InitValue_Config_Input(0) = 31
        ' The Input block is 15 records of 15 words, 225 in all, and record n starts at 15 × n.
        ' Records 0..3 and 5 have a non-zero first word (31, 27, 26, 13, 44) and 20 at offset 4.
        ' Record 4, at 60, and records 6..14 use 0, 0, 3, 4, 20 at offsets 0..4. Record 14 ends at
        ' 224, the last index.
        InitValue_Config_Input(1) = 0
        InitValue_Config_Input(2) = 0
        InitValue_Config_Input(3) = 0
        InitValue_Config_Input(4) = 20
        InitValue_Config_Input(5) = 0
        InitValue_Config_Input(6) = 0
        InitValue_Config_Input(7) = 0
        InitValue_Config_Input(8) = 0
        InitValue_Config_Input(9) = 0
        InitValue_Config_Input(10) = 0
        InitValue_Config_Input(11) = 0
        InitValue_Config_Input(12) = 0
        InitValue_Config_Input(13) = 0
        InitValue_Config_Input(14) = 0
        InitValue_Config_Input(15) = 27
        InitValue_Config_Input(16) = 0
        InitValue_Config_Input(17) = 0
        InitValue_Config_Input(18) = 0
        InitValue_Config_Input(19) = 20
        InitValue_Config_Input(20) = 0
        InitValue_Config_Input(21) = 0
        InitValue_Config_Input(22) = 0
        InitValue_Config_Input(23) = 0
        InitValue_Config_Input(24) = 0
        InitValue_Config_Input(25) = 0
        InitValue_Config_Input(26) = 0
        InitValue_Config_Input(27) = 0
        InitValue_Config_Input(28) = 0
        InitValue_Config_Input(29) = 0
        InitValue_Config_Input(30) = 26
        InitValue_Config_Input(31) = 0
        InitValue_Config_Input(32) = 0
        InitValue_Config_Input(33) = 0
        InitValue_Config_Input(34) = 20
        InitValue_Config_Input(35) = 0
        InitValue_Config_Input(36) = 0
        InitValue_Config_Input(37) = 0
        InitValue_Config_Input(38) = 0
        InitValue_Config_Input(39) = 0
        InitValue_Config_Input(40) = 0
        InitValue_Config_Input(41) = 0
        InitValue_Config_Input(42) = 0
        InitValue_Config_Input(43) = 0
        InitValue_Config_Input(44) = 0
        InitValue_Config_Input(45) = 13
        InitValue_Config_Input(46) = 0
        InitValue_Config_Input(47) = 0
        InitValue_Config_Input(48) = 0
        InitValue_Config_Input(49) = 20
        InitValue_Config_Input(50) = 0
        InitValue_Config_Input(51) = 0
        InitValue_Config_Input(52) = 0
        InitValue_Config_Input(53) = 0
        InitValue_Config_Input(54) = 0
        InitValue_Config_Input(55) = 0
        InitValue_Config_Input(56) = 0
        InitValue_Config_Input(57) = 0
        InitValue_Config_Input(58) = 0
        InitValue_Config_Input(59) = 0
        ' Input(60) is the first word of record 4 (15 × 4 = 60). Its offsets 2..4, at 62..64, hold
        ' 3, 4, 20, unlike records 0..3, which have only a first word and 20 at offset 4.
        InitValue_Config_Input(60) = 0
        InitValue_Config_Input(61) = 0
        InitValue_Config_Input(62) = 3
        InitValue_Config_Input(63) = 4
        InitValue_Config_Input(64) = 20
        InitValue_Config_Input(65) = 0
        InitValue_Config_Input(66) = 0
        InitValue_Config_Input(67) = 0
        InitValue_Config_Input(68) = 0
        InitValue_Config_Input(69) = 0
        InitValue_Config_Input(70) = 0
        InitValue_Config_Input(71) = 0
        InitValue_Config_Input(72) = 0
        InitValue_Config_Input(73) = 0
        InitValue_Config_Input(74) = 0
        ' Record 5 starts at 15 × 5 = 75 with 44, and its offset 4, at 79, is 20. Offsets 1..3
        ' stay 0 here, as in records 0..3.
        InitValue_Config_Input(75) = 44
        InitValue_Config_Input(76) = 0
        InitValue_Config_Input(77) = 0
        InitValue_Config_Input(78) = 0
        InitValue_Config_Input(79) = 20
        InitValue_Config_Input(80) = 0
        InitValue_Config_Input(81) = 0
        InitValue_Config_Input(82) = 0
        InitValue_Config_Input(83) = 0
        InitValue_Config_Input(84) = 0
        InitValue_Config_Input(85) = 0
        InitValue_Config_Input(86) = 0
        InitValue_Config_Input(87) = 0
        InitValue_Config_Input(88) = 0
        InitValue_Config_Input(89) = 0
        InitValue_Config_Input(90) = 0
        InitValue_Config_Input(91) = 0
        InitValue_Config_Input(92) = 3
        InitValue_Config_Input(93) = 4
        InitValue_Config_Input(94) = 20
        InitValue_Config_Input(95) = 0
        InitValue_Config_Input(96) = 0
        InitValue_Config_Input(97) = 0
        InitValue_Config_Input(98) = 0
        InitValue_Config_Input(99) = 0
        InitValue_Config_Input(100) = 0
        InitValue_Config_Input(101) = 0
        InitValue_Config_Input(102) = 0
        InitValue_Config_Input(103) = 0
        InitValue_Config_Input(104) = 0
        InitValue_Config_Input(105) = 0
        InitValue_Config_Input(106) = 0
        InitValue_Config_Input(107) = 3
        InitValue_Config_Input(108) = 4
        InitValue_Config_Input(109) = 20
        InitValue_Config_Input(110) = 0
        InitValue_Config_Input(111) = 0
        InitValue_Config_Input(112) = 0
        InitValue_Config_Input(113) = 0
        InitValue_Config_Input(114) = 0
        InitValue_Config_Input(115) = 0
        InitValue_Config_Input(116) = 0
        InitValue_Config_Input(117) = 0
        InitValue_Config_Input(118) = 0
        InitValue_Config_Input(119) = 0
        InitValue_Config_Input(120) = 0
        InitValue_Config_Input(121) = 0
        InitValue_Config_Input(122) = 3
        InitValue_Config_Input(123) = 4
        InitValue_Config_Input(124) = 20
        InitValue_Config_Input(125) = 0
        InitValue_Config_Input(126) = 0
        InitValue_Config_Input(127) = 0
        InitValue_Config_Input(128) = 0
        InitValue_Config_Input(129) = 0
        InitValue_Config_Input(130) = 0
        InitValue_Config_Input(131) = 0
        InitValue_Config_Input(132) = 0
        InitValue_Config_Input(133) = 0
        InitValue_Config_Input(134) = 0
        InitValue_Config_Input(135) = 0
        InitValue_Config_Input(136) = 0
        InitValue_Config_Input(137) = 3
        InitValue_Config_Input(138) = 4
        InitValue_Config_Input(139) = 20
        InitValue_Config_Input(140) = 0
        InitValue_Config_Input(141) = 0
        InitValue_Config_Input(142) = 0
        InitValue_Config_Input(143) = 0
        InitValue_Config_Input(144) = 0
        InitValue_Config_Input(145) = 0
        InitValue_Config_Input(146) = 0
        InitValue_Config_Input(147) = 0
        InitValue_Config_Input(148) = 0
        InitValue_Config_Input(149) = 0
        InitValue_Config_Input(150) = 0
        InitValue_Config_Input(151) = 0
        InitValue_Config_Input(152) = 3
        InitValue_Config_Input(153) = 4
        InitValue_Config_Input(154) = 20
        InitValue_Config_Input(155) = 0
        InitValue_Config_Input(156) = 0
        InitValue_Config_Input(157) = 0
        InitValue_Config_Input(158) = 0
        InitValue_Config_Input(159) = 0
        InitValue_Config_Input(160) = 0
        InitValue_Config_Input(161) = 0
        InitValue_Config_Input(162) = 0
        InitValue_Config_Input(163) = 0
        InitValue_Config_Input(164) = 0
        InitValue_Config_Input(165) = 0
        InitValue_Config_Input(166) = 0
        InitValue_Config_Input(167) = 3
        InitValue_Config_Input(168) = 4
        InitValue_Config_Input(169) = 20
        InitValue_Config_Input(170) = 0
        InitValue_Config_Input(171) = 0
        InitValue_Config_Input(172) = 0
        InitValue_Config_Input(173) = 0
        InitValue_Config_Input(174) = 0
        InitValue_Config_Input(175) = 0
        InitValue_Config_Input(176) = 0
        InitValue_Config_Input(177) = 0
        InitValue_Config_Input(178) = 0
        InitValue_Config_Input(179) = 0
        InitValue_Config_Input(180) = 0
        InitValue_Config_Input(181) = 0
        InitValue_Config_Input(182) = 3
        InitValue_Config_Input(183) = 4
        InitValue_Config_Input(184) = 20
        InitValue_Config_Input(185) = 0
        InitValue_Config_Input(186) = 0
        InitValue_Config_Input(187) = 0
        InitValue_Config_Input(188) = 0
        InitValue_Config_Input(189) = 0
        InitValue_Config_Input(190) = 0
        InitValue_Config_Input(191) = 0
        InitValue_Config_Input(192) = 0
        InitValue_Config_Input(193) = 0
        InitValue_Config_Input(194) = 0
        InitValue_Config_Input(195) = 0
        InitValue_Config_Input(196) = 0
        InitValue_Config_Input(197) = 3
        InitValue_Config_Input(198) = 4
        InitValue_Config_Input(199) = 20
        InitValue_Config_Input(200) = 0
        InitValue_Config_Input(201) = 0
        InitValue_Config_Input(202) = 0
        InitValue_Config_Input(203) = 0
        InitValue_Config_Input(204) = 0
        InitValue_Config_Input(205) = 0
        InitValue_Config_Input(206) = 0
        InitValue_Config_Input(207) = 0
        InitValue_Config_Input(208) = 0
        InitValue_Config_Input(209) = 0
        InitValue_Config_Input(210) = 0
        InitValue_Config_Input(211) = 0
        ' Record 14 starts at 15 × 14 = 210, so its offsets 2..4 fall on 212..214 and its last
        ' word is 224.
        InitValue_Config_Input(212) = 3
        InitValue_Config_Input(213) = 4
        InitValue_Config_Input(214) = 20
        InitValue_Config_Input(215) = 0
        InitValue_Config_Input(216) = 0
        InitValue_Config_Input(217) = 0
        InitValue_Config_Input(218) = 0
        InitValue_Config_Input(219) = 0
        InitValue_Config_Input(220) = 0
        InitValue_Config_Input(221) = 0
        InitValue_Config_Input(222) = 0
        InitValue_Config_Input(223) = 0
        InitValue_Config_Input(224) = 0

        'Output
        InitValue_Config_Output(0) = 0
        ' Non-zero defaults sit only at indices 1 to 20. The other words of the 186 are all 0.
        InitValue_Config_Output(1) = 44
        ' The odd indices 1..11 hold 44, 48, 38, 35, 30, 29, with zeros at the even indices
        ' between them. Output(17) and Output(19) repeat 30 and 29 from Output(9) and Output(11).
        ' Output(20) = 2 is the only non-zero word at an even index.
        InitValue_Config_Output(2) = 0
        InitValue_Config_Output(3) = 48
        InitValue_Config_Output(4) = 0
        InitValue_Config_Output(5) = 38
        InitValue_Config_Output(6) = 0
        InitValue_Config_Output(7) = 35
        InitValue_Config_Output(8) = 0
        InitValue_Config_Output(9) = 30
        InitValue_Config_Output(10) = 0
        InitValue_Config_Output(11) = 29
        InitValue_Config_Output(12) = 0
        InitValue_Config_Output(13) = 0
        InitValue_Config_Output(14) = 0
        InitValue_Config_Output(15) = 0
        InitValue_Config_Output(16) = 0
        InitValue_Config_Output(17) = 30
        InitValue_Config_Output(18) = 0
        InitValue_Config_Output(19) = 29
        InitValue_Config_Output(20) = 2
        InitValue_Config_Output(21) = 0
        ' Output(21..185) are 165 zeros written one by one. Index 185 is the last, matching the
        ' 186 passed to BigConfig_Output.
        InitValue_Config_Output(22) = 0
        InitValue_Config_Output(23) = 0
        InitValue_Config_Output(24) = 0
        InitValue_Config_Output(25) = 0
        InitValue_Config_Output(26) = 0
        InitValue_Config_Output(27) = 0
        InitValue_Config_Output(28) = 0
        InitValue_Config_Output(29) = 0
        InitValue_Config_Output(30) = 0
        InitValue_Config_Output(31) = 0
        InitValue_Config_Output(32) = 0
        InitValue_Config_Output(33) = 0
        InitValue_Config_Output(34) = 0
        InitValue_Config_Output(35) = 0
        InitValue_Config_Output(36) = 0
        InitValue_Config_Output(37) = 0
        InitValue_Config_Output(38) = 0
        InitValue_Config_Output(39) = 0
        InitValue_Config_Output(40) = 0
        InitValue_Config_Output(41) = 0
        InitValue_Config_Output(42) = 0
        InitValue_Config_Output(43) = 0
        InitValue_Config_Output(44) = 0
        InitValue_Config_Output(45) = 0
        InitValue_Config_Output(46) = 0
        InitValue_Config_Output(47) = 0
        InitValue_Config_Output(48) = 0
        InitValue_Config_Output(49) = 0
        InitValue_Config_Output(50) = 0
        InitValue_Config_Output(51) = 0
        InitValue_Config_Output(52) = 0
        InitValue_Config_Output(53) = 0
        InitValue_Config_Output(54) = 0
        InitValue_Config_Output(55) = 0
        InitValue_Config_Output(56) = 0
        InitValue_Config_Output(57) = 0
        InitValue_Config_Output(58) = 0
        InitValue_Config_Output(59) = 0
        InitValue_Config_Output(60) = 0
        InitValue_Config_Output(61) = 0
        InitValue_Config_Output(62) = 0
        InitValue_Config_Output(63) = 0
        InitValue_Config_Output(64) = 0
        InitValue_Config_Output(65) = 0
        InitValue_Config_Output(66) = 0
        InitValue_Config_Output(67) = 0
        InitValue_Config_Output(68) = 0
        InitValue_Config_Output(69) = 0
        InitValue_Config_Output(70) = 0
        InitValue_Config_Output(71) = 0
        InitValue_Config_Output(72) = 0
        InitValue_Config_Output(73) = 0
        InitValue_Config_Output(74) = 0
        InitValue_Config_Output(75) = 0
        InitValue_Config_Output(76) = 0
        InitValue_Config_Output(77) = 0
        InitValue_Config_Output(78) = 0
        InitValue_Config_Output(79) = 0
        InitValue_Config_Output(80) = 0
        InitValue_Config_Output(81) = 0
        InitValue_Config_Output(82) = 0
        InitValue_Config_Output(83) = 0
        InitValue_Config_Output(84) = 0
        InitValue_Config_Output(85) = 0
        InitValue_Config_Output(86) = 0
        InitValue_Config_Output(87) = 0
        InitValue_Config_Output(88) = 0
        InitValue_Config_Output(89) = 0
        InitValue_Config_Output(90) = 0
        InitValue_Config_Output(91) = 0
        InitValue_Config_Output(92) = 0
        InitValue_Config_Output(93) = 0
        InitValue_Config_Output(94) = 0
        InitValue_Config_Output(95) = 0
        InitValue_Config_Output(96) = 0
        InitValue_Config_Output(97) = 0
        InitValue_Config_Output(98) = 0
        InitValue_Config_Output(99) = 0
        InitValue_Config_Output(100) = 0
        InitValue_Config_Output(101) = 0
        InitValue_Config_Output(102) = 0
        InitValue_Config_Output(103) = 0
        InitValue_Config_Output(104) = 0
        InitValue_Config_Output(105) = 0
        InitValue_Config_Output(106) = 0
        InitValue_Config_Output(107) = 0
        InitValue_Config_Output(108) = 0
        InitValue_Config_Output(109) = 0
        InitValue_Config_Output(110) = 0
        InitValue_Config_Output(111) = 0
        InitValue_Config_Output(112) = 0
        InitValue_Config_Output(113) = 0
        InitValue_Config_Output(114) = 0
        InitValue_Config_Output(115) = 0
        InitValue_Config_Output(116) = 0
        InitValue_Config_Output(117) = 0
        InitValue_Config_Output(118) = 0
        InitValue_Config_Output(119) = 0
        InitValue_Config_Output(120) = 0
        InitValue_Config_Output(121) = 0
        InitValue_Config_Output(122) = 0
        InitValue_Config_Output(123) = 0
        InitValue_Config_Output(124) = 0
        InitValue_Config_Output(125) = 0
        InitValue_Config_Output(126) = 0
        InitValue_Config_Output(127) = 0
        InitValue_Config_Output(128) = 0
        InitValue_Config_Output(129) = 0
        InitValue_Config_Output(130) = 0
        InitValue_Config_Output(131) = 0
        InitValue_Config_Output(132) = 0
        InitValue_Config_Output(133) = 0
        InitValue_Config_Output(134) = 0
        InitValue_Config_Output(135) = 0
        InitValue_Config_Output(136) = 0
        InitValue_Config_Output(137) = 0
        InitValue_Config_Output(138) = 0
        InitValue_Config_Output(139) = 0
        InitValue_Config_Output(140) = 0
        InitValue_Config_Output(141) = 0
        InitValue_Config_Output(142) = 0
        InitValue_Config_Output(143) = 0
        InitValue_Config_Output(144) = 0
        InitValue_Config_Output(145) = 0
        InitValue_Config_Output(146) = 0
        InitValue_Config_Output(147) = 0
        InitValue_Config_Output(148) = 0
        InitValue_Config_Output(149) = 0
        InitValue_Config_Output(150) = 0
        InitValue_Config_Output(151) = 0
        InitValue_Config_Output(152) = 0
        InitValue_Config_Output(153) = 0
        InitValue_Config_Output(154) = 0
        InitValue_Config_Output(155) = 0
        InitValue_Config_Output(156) = 0
        InitValue_Config_Output(157) = 0
        InitValue_Config_Output(158) = 0
        InitValue_Config_Output(159) = 0
        InitValue_Config_Output(160) = 0
        InitValue_Config_Output(161) = 0
        InitValue_Config_Output(162) = 0
        InitValue_Config_Output(163) = 0
        InitValue_Config_Output(164) = 0
        InitValue_Config_Output(165) = 0
        InitValue_Config_Output(166) = 0
        InitValue_Config_Output(167) = 0
        InitValue_Config_Output(168) = 0
        InitValue_Config_Output(169) = 0
        InitValue_Config_Output(170) = 0
        InitValue_Config_Output(171) = 0
        InitValue_Config_Output(172) = 0
        InitValue_Config_Output(173) = 0
        InitValue_Config_Output(174) = 0
        InitValue_Config_Output(175) = 0
        InitValue_Config_Output(176) = 0
        InitValue_Config_Output(177) = 0
        InitValue_Config_Output(178) = 0
        InitValue_Config_Output(179) = 0
        InitValue_Config_Output(180) = 0
        InitValue_Config_Output(181) = 0
        InitValue_Config_Output(182) = 0
        InitValue_Config_Output(183) = 0
        InitValue_Config_Output(184) = 0
        InitValue_Config_Output(185) = 0

        'Content1
        InitValue_Config_Content1(0) = 0
        ' Content1, Content2 and Content3 get identical defaults. Words 3..10 repeat values from
        ' other blocks: 230 as in Mains(1) and Gen(2), 500 as in Mains(2), Gen(4) and Load(0..1),
        ' and 1500 as in Engine(2). The values 276 and 210 match Load(2) and Load(3). Nothing here
        ' keeps these copies in step.
        InitValue_Config_Content1(1) = 0
        InitValue_Config_Content1(2) = 0
        InitValue_Config_Content1(3) = 230
        InitValue_Config_Content1(4) = 230
        InitValue_Config_Content1(5) = 500
        InitValue_Config_Content1(6) = 500
        InitValue_Config_Content1(7) = 1500
        InitValue_Config_Content1(8) = 500
        InitValue_Config_Content1(9) = 276
        InitValue_Config_Content1(10) = 210
        InitValue_Config_Content1(11) = 0
        InitValue_Config_Content1(12) = 0

        'Content2
        InitValue_Config_Content2(0) = 0
        ' Content2 and Content3 receive the same thirteen literals as Content1, each array set
        ' separately, so changing one of these defaults means changing it in all three places.
        InitValue_Config_Content2(1) = 0
        InitValue_Config_Content2(2) = 0
        InitValue_Config_Content2(3) = 230
        InitValue_Config_Content2(4) = 230
        InitValue_Config_Content2(5) = 500
        InitValue_Config_Content2(6) = 500
        InitValue_Config_Content2(7) = 1500
        InitValue_Config_Content2(8) = 500
        InitValue_Config_Content2(9) = 276
        InitValue_Config_Content2(10) = 210
        InitValue_Config_Content2(11) = 0
        InitValue_Config_Content2(12) = 0

        'Content3
        InitValue_Config_Content3(0) = 0
        InitValue_Config_Content3(1) = 0
        InitValue_Config_Content3(2) = 0
        InitValue_Config_Content3(3) = 230
        InitValue_Config_Content3(4) = 230
        InitValue_Config_Content3(5) = 500
        InitValue_Config_Content3(6) = 500
        InitValue_Config_Content3(7) = 1500
        InitValue_Config_Content3(8) = 500
        InitValue_Config_Content3(9) = 276
        InitValue_Config_Content3(10) = 210
        InitValue_Config_Content3(11) = 0
        InitValue_Config_Content3(12) = 0

        'Sync
        InitValue_Config_Sync(0) = 30
        ' Sync(0..6) are 30, 3, 20, 10, 10, 10, 1, the only words before the nine-word run that
        ' repeats later in the block.
        InitValue_Config_Sync(1) = 3
        InitValue_Config_Sync(2) = 20
        InitValue_Config_Sync(3) = 10
        InitValue_Config_Sync(4) = 10
        InitValue_Config_Sync(5) = 10
        InitValue_Config_Sync(6) = 1
        ' Sync(7..15) are 0, 200, 0, 20, 20, 0, 20, 20, 0, and the same nine words recur at
        ' Sync(21..29); for example, Sync(8) = 200 and Sync(22) = 200. Between the two runs,
        ' 16..20 hold 20, 20, 20, 0, 2.
        InitValue_Config_Sync(7) = 0
        InitValue_Config_Sync(8) = 200
        InitValue_Config_Sync(9) = 0
        InitValue_Config_Sync(10) = 20
        InitValue_Config_Sync(11) = 20
        InitValue_Config_Sync(12) = 0
        InitValue_Config_Sync(13) = 20
        InitValue_Config_Sync(14) = 20
        InitValue_Config_Sync(15) = 0
        InitValue_Config_Sync(16) = 20
        InitValue_Config_Sync(17) = 20
        InitValue_Config_Sync(18) = 20
        InitValue_Config_Sync(19) = 0
        InitValue_Config_Sync(20) = 2
        InitValue_Config_Sync(21) = 0
        InitValue_Config_Sync(22) = 200
        InitValue_Config_Sync(23) = 0
        InitValue_Config_Sync(24) = 20
        InitValue_Config_Sync(25) = 20
        InitValue_Config_Sync(26) = 0
        InitValue_Config_Sync(27) = 20
        InitValue_Config_Sync(28) = 20
        InitValue_Config_Sync(29) = 0
        ' Sync(30..49) are five identical groups of 10, 10, 20, 120.
        InitValue_Config_Sync(30) = 10
        InitValue_Config_Sync(31) = 10
        InitValue_Config_Sync(32) = 20
        InitValue_Config_Sync(33) = 120
        InitValue_Config_Sync(34) = 10
        InitValue_Config_Sync(35) = 10
        InitValue_Config_Sync(36) = 20
        InitValue_Config_Sync(37) = 120
        InitValue_Config_Sync(38) = 10
        InitValue_Config_Sync(39) = 10
        InitValue_Config_Sync(40) = 20
        InitValue_Config_Sync(41) = 120
        InitValue_Config_Sync(42) = 10
        InitValue_Config_Sync(43) = 10
        InitValue_Config_Sync(44) = 20
        InitValue_Config_Sync(45) = 120
        InitValue_Config_Sync(46) = 10
        InitValue_Config_Sync(47) = 10
        InitValue_Config_Sync(48) = 20
        InitValue_Config_Sync(49) = 120
        ' Sync(50..60) are 1, 1, 10, 0, 1, 30, 30, 600, 1, 1, 0. Sync(57) = 600 is the largest
        ' value in Sync(0..72).
        InitValue_Config_Sync(50) = 1
        InitValue_Config_Sync(51) = 1
        InitValue_Config_Sync(52) = 10
        InitValue_Config_Sync(53) = 0
        InitValue_Config_Sync(54) = 1
        InitValue_Config_Sync(55) = 30
        InitValue_Config_Sync(56) = 30
        InitValue_Config_Sync(57) = 600
        InitValue_Config_Sync(58) = 1
        InitValue_Config_Sync(59) = 1
        InitValue_Config_Sync(60) = 0
        ' Sync(61..72) are 80, 50, 200, 400, 2, 1, 0, 300, 0, 80, 1, 1, with 80 set separately at
        ' both 61 and 70.
        InitValue_Config_Sync(61) = 80
        InitValue_Config_Sync(62) = 50
        InitValue_Config_Sync(63) = 200
        InitValue_Config_Sync(64) = 400
        InitValue_Config_Sync(65) = 2
        InitValue_Config_Sync(66) = 1
        InitValue_Config_Sync(67) = 0
        InitValue_Config_Sync(68) = 300
        InitValue_Config_Sync(69) = 0
        InitValue_Config_Sync(70) = 80
        InitValue_Config_Sync(71) = 1
        InitValue_Config_Sync(72) = 1

        InitValue_Config_Sync(73) = 0
        ' Sync(74..77) fall from 500 through 345 and 258 to 85, and are followed by 1, 100, 0, 1,
        ' 0, 90, 5 up to 84.
        InitValue_Config_Sync(74) = 500
        InitValue_Config_Sync(75) = 345
        InitValue_Config_Sync(76) = 258
        InitValue_Config_Sync(77) = 85
        InitValue_Config_Sync(78) = 1
        InitValue_Config_Sync(79) = 100
        InitValue_Config_Sync(80) = 0
        InitValue_Config_Sync(81) = 1
        InitValue_Config_Sync(82) = 0
        InitValue_Config_Sync(83) = 90
        InitValue_Config_Sync(84) = 5

        ' Sync(86..90), which are 1, 0, 50, 5, 3, recur at Sync(101..105). Sync(91..92) are 1000,
        ' 1000, the same pair as Sync(130..131) and Sync(148..149).
        InitValue_Config_Sync(85) = 100
        InitValue_Config_Sync(86) = 1
        InitValue_Config_Sync(87) = 0
        InitValue_Config_Sync(88) = 50
        InitValue_Config_Sync(89) = 5
        InitValue_Config_Sync(90) = 3
        InitValue_Config_Sync(91) = 1000
        InitValue_Config_Sync(92) = 1000
        InitValue_Config_Sync(93) = 0
        InitValue_Config_Sync(94) = 0
        InitValue_Config_Sync(95) = 10
        InitValue_Config_Sync(96) = 10
        InitValue_Config_Sync(97) = 0
        InitValue_Config_Sync(98) = 20
        InitValue_Config_Sync(99) = 5
        InitValue_Config_Sync(100) = 10

        InitValue_Config_Sync(101) = 1
        InitValue_Config_Sync(102) = 0
        InitValue_Config_Sync(103) = 50
        InitValue_Config_Sync(104) = 5
        InitValue_Config_Sync(105) = 3
        ' Sync(106..113) is two identical groups of 5, 5, 400, 200 at 106 and 110. Sync(114..119)
        ' is two identical groups of 0, 1010, 1000 at 114 and 117, and 120..121 are zero.
        InitValue_Config_Sync(106) = 5
        InitValue_Config_Sync(107) = 5
        InitValue_Config_Sync(108) = 400
        InitValue_Config_Sync(109) = 200
        InitValue_Config_Sync(110) = 5
        InitValue_Config_Sync(111) = 5
        InitValue_Config_Sync(112) = 400
        InitValue_Config_Sync(113) = 200
        InitValue_Config_Sync(114) = 0
        InitValue_Config_Sync(115) = 1010
        InitValue_Config_Sync(116) = 1000
        InitValue_Config_Sync(117) = 0
        InitValue_Config_Sync(118) = 1010
        InitValue_Config_Sync(119) = 1000
        InitValue_Config_Sync(120) = 0
        InitValue_Config_Sync(121) = 0

        ' Sync(122..133) and Sync(140..151) share one shape: eight rising values, 490 to 550 here
        ' and 210 to 255 there, followed by 1000, 1000, 1000, 500.
        InitValue_Config_Sync(122) = 490
        InitValue_Config_Sync(123) = 500
        InitValue_Config_Sync(124) = 505
        InitValue_Config_Sync(125) = 510
        InitValue_Config_Sync(126) = 520
        InitValue_Config_Sync(127) = 530
        InitValue_Config_Sync(128) = 540
        InitValue_Config_Sync(129) = 550
        InitValue_Config_Sync(130) = 1000
        InitValue_Config_Sync(131) = 1000
        InitValue_Config_Sync(132) = 1000
        InitValue_Config_Sync(133) = 500
        ' Sync(134..139) are six zeros between the two rising rows. The second row starts at 140 =
        ' 122 + 18, so any change to the first row's length leaves the second row's position
        ' unchanged.
        InitValue_Config_Sync(134) = 0
        InitValue_Config_Sync(135) = 0
        InitValue_Config_Sync(136) = 0
        InitValue_Config_Sync(137) = 0
        InitValue_Config_Sync(138) = 0
        InitValue_Config_Sync(139) = 0
        InitValue_Config_Sync(140) = 210
        InitValue_Config_Sync(141) = 220
        InitValue_Config_Sync(142) = 230
        InitValue_Config_Sync(143) = 235
        InitValue_Config_Sync(144) = 240
        InitValue_Config_Sync(145) = 245
        InitValue_Config_Sync(146) = 250
        InitValue_Config_Sync(147) = 255
        InitValue_Config_Sync(148) = 1000
        InitValue_Config_Sync(149) = 1000
        InitValue_Config_Sync(150) = 1000
        InitValue_Config_Sync(151) = 500
        InitValue_Config_Sync(152) = 0

        InitValue_Config_Sync(153) = 0
        InitValue_Config_Sync(154) = 0
        InitValue_Config_Sync(155) = 0
        InitValue_Config_Sync(156) = 7
        InitValue_Config_Sync(157) = 1
        InitValue_Config_Sync(158) = 60

        InitValue_Config_Sync(159) = 120
        InitValue_Config_Sync(160) = 0
        InitValue_Config_Sync(161) = 60

        ' Sync(162) = 200 is the last non-zero word. Sync(163..169) are zero, and 169 is the last
        ' index, matching the 170 passed to BigConfig_Sync.
        InitValue_Config_Sync(162) = 200
        InitValue_Config_Sync(163) = 0
        InitValue_Config_Sync(164) = 0
        InitValue_Config_Sync(165) = 0
        InitValue_Config_Sync(166) = 0
        InitValue_Config_Sync(167) = 0
        InitValue_Config_Sync(168) = 0
        InitValue_Config_Sync(169) = 0

        'EXPInput
        InitValue_Config_EXPInput(0) = 0
        ' Every expansion block opens with the same two words, 0 then 1, and its channel records
        ' start at index 2.
        InitValue_Config_EXPInput(1) = 1
        ' There are 16 channel records of 15 words. Channel i spans 2 + 15i to 16 + 15i, so
        ' channel 15 ends at 241, the array's last index. Offsets 2..4 take 3, 4, 20, the same as
        ' the later records of the Input block.
        For i = 0 To 15
            ' For i = 1 the writes run from 17 to 31, with 3, 4, 20 at 19, 20 and 21. The fifteen
            ' statements per pass cover offsets 2 to 16, so consecutive records leave no index
            ' between them unassigned.
            InitValue_Config_EXPInput(2 + i * 15) = 0
            InitValue_Config_EXPInput(3 + i * 15) = 0
            InitValue_Config_EXPInput(4 + i * 15) = 3
            InitValue_Config_EXPInput(5 + i * 15) = 4
            InitValue_Config_EXPInput(6 + i * 15) = 20
            InitValue_Config_EXPInput(7 + i * 15) = 0
            InitValue_Config_EXPInput(8 + i * 15) = 0
            InitValue_Config_EXPInput(9 + i * 15) = 0
            InitValue_Config_EXPInput(10 + i * 15) = 0
            InitValue_Config_EXPInput(11 + i * 15) = 0
            InitValue_Config_EXPInput(12 + i * 15) = 0
            InitValue_Config_EXPInput(13 + i * 15) = 0
            InitValue_Config_EXPInput(14 + i * 15) = 0
            InitValue_Config_EXPInput(15 + i * 15) = 0
            InitValue_Config_EXPInput(16 + i * 15) = 0
        Next

        'EXPOutput
        InitValue_Config_EXPOutput(0) = 0
        InitValue_Config_EXPOutput(1) = 1
        ' There are 16 channels of two words each at 2 + 2i. Channel 15 fills 32 and 33, the last
        ' index.
        For i = 0 To 15
            ' This loop writes only zeros, so after it the whole block is zero except word 1 = 1.
            ' For i = 7 it writes indices 16 and 17.
            InitValue_Config_EXPOutput(2 + i * 2) = 0
            InitValue_Config_EXPOutput(3 + i * 2) = 0
        Next

        'EXPAIN23_1
        InitValue_Config_EXPAIN23_1(0) = 0
        InitValue_Config_EXPAIN23_1(1) = 1
        ' Word 2 is 0, so EXPAIN23_1 opens 0, 1, 0 before the values that repeat Engine. The
        ' EXPAIN24 blocks put 65535 at this position instead.
        InitValue_Config_EXPAIN23_1(2) = 0
        InitValue_Config_EXPAIN23_1(3) = 118
        InitValue_Config_EXPAIN23_1(4) = 1500
        InitValue_Config_EXPAIN23_1(5) = 1
        InitValue_Config_EXPAIN23_1(6) = 1140
        InitValue_Config_EXPAIN23_1(7) = 1120
        InitValue_Config_EXPAIN23_1(8) = 2
        InitValue_Config_EXPAIN23_1(9) = 7
        InitValue_Config_EXPAIN23_1(10) = 1
        InitValue_Config_EXPAIN23_1(11) = 1100
        InitValue_Config_EXPAIN23_1(12) = 1080
        InitValue_Config_EXPAIN23_1(13) = 5
        InitValue_Config_EXPAIN23_1(14) = 1
        InitValue_Config_EXPAIN23_1(15) = 1
        InitValue_Config_EXPAIN23_1(16) = 800
        InitValue_Config_EXPAIN23_1(17) = 820
        InitValue_Config_EXPAIN23_1(18) = 3
        InitValue_Config_EXPAIN23_1(19) = 7
        InitValue_Config_EXPAIN23_1(20) = 1
        InitValue_Config_EXPAIN23_1(21) = 860
        InitValue_Config_EXPAIN23_1(22) = 900
        InitValue_Config_EXPAIN23_1(23) = 5
        InitValue_Config_EXPAIN23_1(24) = 1
        ' Index 26 is assigned before 25. The targets differ, so the order has no effect: 25 ends
        ' as 5 and 26 as 7. MIO14_1(223..224) are written in the same order.
        InitValue_Config_EXPAIN23_1(26) = 7
        InitValue_Config_EXPAIN23_1(25) = 5
        ' EXPAIN23_1(27) = 1023 lies between the engine-style values and the ten-word group at 28.
        ' Among the blocks set here, only EXPAIN23_2(27) uses this value too.
        InitValue_Config_EXPAIN23_1(27) = 1023
        ' Indices 28..37 are the ten words 0, 600, 550, 5, 1, 0, 100, 50, 5, 1. The same ten words
        ' appear at 8600(0..9) and twice at EXPAIN24_2(498..517).
        InitValue_Config_EXPAIN23_1(28) = 0
        InitValue_Config_EXPAIN23_1(29) = 600
        InitValue_Config_EXPAIN23_1(30) = 550
        InitValue_Config_EXPAIN23_1(31) = 5
        InitValue_Config_EXPAIN23_1(32) = 1
        InitValue_Config_EXPAIN23_1(33) = 0
        InitValue_Config_EXPAIN23_1(34) = 100
        InitValue_Config_EXPAIN23_1(35) = 50
        InitValue_Config_EXPAIN23_1(36) = 5
        InitValue_Config_EXPAIN23_1(37) = 1
        ' There are 13 channel records of 49 words starting at 38. Channel i spans 38 + 49i to 86
        ' + 49i, so the last one (i = 12) ends at 674, and 675..684 are set after the loop. Within
        ' a record, offsets 4..7 are 100, 90, 5, 7; offsets 8..12 are 0, 90, 80, 5, 1; offsets
        ' 13..17 are 0, 10, 20, 5, 7; offsets 18..22 are 0, 20, 30, 5, 1. Offsets 24..39 hold the
        ' sequence from Sensor(24..39). Every other offset is 0.
        For i = 0 To 12
            ' Each pass writes offsets 0..48 of one record, so for i = 1 the record starts at 87,
            ' takes 100 at 91, and begins the shared sequence at 111. Records touch end to end
            ' with no gap.
            InitValue_Config_EXPAIN23_1(38 + 49 * i) = 0
            InitValue_Config_EXPAIN23_1(39 + 49 * i) = 0
            InitValue_Config_EXPAIN23_1(40 + 49 * i) = 0
            InitValue_Config_EXPAIN23_1(41 + 49 * i) = 0

            InitValue_Config_EXPAIN23_1(42 + 49 * i) = 100
            InitValue_Config_EXPAIN23_1(43 + 49 * i) = 90
            InitValue_Config_EXPAIN23_1(44 + 49 * i) = 5
            InitValue_Config_EXPAIN23_1(45 + 49 * i) = 7

            InitValue_Config_EXPAIN23_1(46 + 49 * i) = 0
            InitValue_Config_EXPAIN23_1(47 + 49 * i) = 90
            InitValue_Config_EXPAIN23_1(48 + 49 * i) = 80
            InitValue_Config_EXPAIN23_1(49 + 49 * i) = 5
            InitValue_Config_EXPAIN23_1(50 + 49 * i) = 1

            InitValue_Config_EXPAIN23_1(51 + 49 * i) = 0
            InitValue_Config_EXPAIN23_1(52 + 49 * i) = 10
            InitValue_Config_EXPAIN23_1(53 + 49 * i) = 20
            InitValue_Config_EXPAIN23_1(54 + 49 * i) = 5
            InitValue_Config_EXPAIN23_1(55 + 49 * i) = 7

            InitValue_Config_EXPAIN23_1(56 + 49 * i) = 0
            InitValue_Config_EXPAIN23_1(57 + 49 * i) = 20
            InitValue_Config_EXPAIN23_1(58 + 49 * i) = 30
            InitValue_Config_EXPAIN23_1(59 + 49 * i) = 5
            InitValue_Config_EXPAIN23_1(60 + 49 * i) = 1

            InitValue_Config_EXPAIN23_1(61 + 49 * i) = 0
            ' Offset 24 of a record is 62 − 38. Writing 21 at 62 + 49i gives EXPAIN23_1(62) = 21
            ' for i = 0 and EXPAIN23_1(601) = 21 for i = 11.
            InitValue_Config_EXPAIN23_1(62 + 49 * i) = 21
            InitValue_Config_EXPAIN23_1(63 + 49 * i) = 28
            InitValue_Config_EXPAIN23_1(64 + 49 * i) = 39
            InitValue_Config_EXPAIN23_1(65 + 49 * i) = 56
            InitValue_Config_EXPAIN23_1(66 + 49 * i) = 116
            InitValue_Config_EXPAIN23_1(67 + 49 * i) = 258
            InitValue_Config_EXPAIN23_1(68 + 49 * i) = 300
            InitValue_Config_EXPAIN23_1(69 + 49 * i) = 140

            InitValue_Config_EXPAIN23_1(70 + 49 * i) = 110
            InitValue_Config_EXPAIN23_1(71 + 49 * i) = 100
            InitValue_Config_EXPAIN23_1(72 + 49 * i) = 90
            InitValue_Config_EXPAIN23_1(73 + 49 * i) = 80
            InitValue_Config_EXPAIN23_1(74 + 49 * i) = 60

            InitValue_Config_EXPAIN23_1(75 + 49 * i) = 40
            InitValue_Config_EXPAIN23_1(76 + 49 * i) = 20
            InitValue_Config_EXPAIN23_1(77 + 49 * i) = 0
            InitValue_Config_EXPAIN23_1(78 + 49 * i) = 0
            InitValue_Config_EXPAIN23_1(79 + 49 * i) = 0

            InitValue_Config_EXPAIN23_1(80 + 49 * i) = 0
            InitValue_Config_EXPAIN23_1(81 + 49 * i) = 0
            InitValue_Config_EXPAIN23_1(82 + 49 * i) = 0
            InitValue_Config_EXPAIN23_1(83 + 49 * i) = 0
            InitValue_Config_EXPAIN23_1(84 + 49 * i) = 0

            InitValue_Config_EXPAIN23_1(85 + 49 * i) = 0
            InitValue_Config_EXPAIN23_1(86 + 49 * i) = 0
        Next

        ' This is the tail after the records: 38 + 49 × 13 = 675, up to the last index 684.
        InitValue_Config_EXPAIN23_1(675) = 0
        InitValue_Config_EXPAIN23_1(676) = 0
        InitValue_Config_EXPAIN23_1(677) = 0
        InitValue_Config_EXPAIN23_1(678) = 0
        InitValue_Config_EXPAIN23_1(679) = 0

        InitValue_Config_EXPAIN23_1(680) = 0
        InitValue_Config_EXPAIN23_1(681) = 0

        InitValue_Config_EXPAIN23_1(682) = 0
        InitValue_Config_EXPAIN23_1(683) = 0
        InitValue_Config_EXPAIN23_1(684) = 0

        'EXPAIN23_2
        InitValue_Config_EXPAIN23_2(0) = 0
        InitValue_Config_EXPAIN23_2(1) = 1
        ' EXPAIN23_2(0..37) equal EXPAIN23_1(0..37) literal for literal, including 1023 at 27 and
        ' the reversed order of 25 and 26.
        InitValue_Config_EXPAIN23_2(2) = 0
        InitValue_Config_EXPAIN23_2(3) = 118
        InitValue_Config_EXPAIN23_2(4) = 1500
        InitValue_Config_EXPAIN23_2(5) = 1
        InitValue_Config_EXPAIN23_2(6) = 1140
        InitValue_Config_EXPAIN23_2(7) = 1120
        InitValue_Config_EXPAIN23_2(8) = 2
        InitValue_Config_EXPAIN23_2(9) = 7
        InitValue_Config_EXPAIN23_2(10) = 1
        InitValue_Config_EXPAIN23_2(11) = 1100
        InitValue_Config_EXPAIN23_2(12) = 1080
        InitValue_Config_EXPAIN23_2(13) = 5
        InitValue_Config_EXPAIN23_2(14) = 1
        InitValue_Config_EXPAIN23_2(15) = 1
        InitValue_Config_EXPAIN23_2(16) = 800
        InitValue_Config_EXPAIN23_2(17) = 820
        InitValue_Config_EXPAIN23_2(18) = 3
        InitValue_Config_EXPAIN23_2(19) = 7
        InitValue_Config_EXPAIN23_2(20) = 1
        InitValue_Config_EXPAIN23_2(21) = 860
        InitValue_Config_EXPAIN23_2(22) = 900
        InitValue_Config_EXPAIN23_2(23) = 5
        InitValue_Config_EXPAIN23_2(24) = 1
        InitValue_Config_EXPAIN23_2(26) = 7
        InitValue_Config_EXPAIN23_2(25) = 5
        InitValue_Config_EXPAIN23_2(27) = 1023
        InitValue_Config_EXPAIN23_2(28) = 0
        InitValue_Config_EXPAIN23_2(29) = 600
        InitValue_Config_EXPAIN23_2(30) = 550
        InitValue_Config_EXPAIN23_2(31) = 5
        InitValue_Config_EXPAIN23_2(32) = 1
        InitValue_Config_EXPAIN23_2(33) = 0
        InitValue_Config_EXPAIN23_2(34) = 100
        InitValue_Config_EXPAIN23_2(35) = 50
        InitValue_Config_EXPAIN23_2(36) = 5
        InitValue_Config_EXPAIN23_2(37) = 1
        ' EXPAIN23_2 gets the same defaults as EXPAIN23_1, written out again here rather than
        ' copied the way MIO14_2 is.
        For i = 0 To 12
            InitValue_Config_EXPAIN23_2(38 + 49 * i) = 0
            InitValue_Config_EXPAIN23_2(39 + 49 * i) = 0
            InitValue_Config_EXPAIN23_2(40 + 49 * i) = 0
            InitValue_Config_EXPAIN23_2(41 + 49 * i) = 0

            InitValue_Config_EXPAIN23_2(42 + 49 * i) = 100
            InitValue_Config_EXPAIN23_2(43 + 49 * i) = 90
            InitValue_Config_EXPAIN23_2(44 + 49 * i) = 5
            InitValue_Config_EXPAIN23_2(45 + 49 * i) = 7

            InitValue_Config_EXPAIN23_2(46 + 49 * i) = 0
            InitValue_Config_EXPAIN23_2(47 + 49 * i) = 90
            InitValue_Config_EXPAIN23_2(48 + 49 * i) = 80
            InitValue_Config_EXPAIN23_2(49 + 49 * i) = 5
            InitValue_Config_EXPAIN23_2(50 + 49 * i) = 1

            InitValue_Config_EXPAIN23_2(51 + 49 * i) = 0
            InitValue_Config_EXPAIN23_2(52 + 49 * i) = 10
            InitValue_Config_EXPAIN23_2(53 + 49 * i) = 20
            InitValue_Config_EXPAIN23_2(54 + 49 * i) = 5
            InitValue_Config_EXPAIN23_2(55 + 49 * i) = 7

            InitValue_Config_EXPAIN23_2(56 + 49 * i) = 0
            InitValue_Config_EXPAIN23_2(57 + 49 * i) = 20
            InitValue_Config_EXPAIN23_2(58 + 49 * i) = 30
            InitValue_Config_EXPAIN23_2(59 + 49 * i) = 5
            InitValue_Config_EXPAIN23_2(60 + 49 * i) = 1

            InitValue_Config_EXPAIN23_2(61 + 49 * i) = 0
            InitValue_Config_EXPAIN23_2(62 + 49 * i) = 21
            InitValue_Config_EXPAIN23_2(63 + 49 * i) = 28
            InitValue_Config_EXPAIN23_2(64 + 49 * i) = 39
            InitValue_Config_EXPAIN23_2(65 + 49 * i) = 56
            InitValue_Config_EXPAIN23_2(66 + 49 * i) = 116
            InitValue_Config_EXPAIN23_2(67 + 49 * i) = 258
            InitValue_Config_EXPAIN23_2(68 + 49 * i) = 300
            InitValue_Config_EXPAIN23_2(69 + 49 * i) = 140

            InitValue_Config_EXPAIN23_2(70 + 49 * i) = 110
            InitValue_Config_EXPAIN23_2(71 + 49 * i) = 100
            InitValue_Config_EXPAIN23_2(72 + 49 * i) = 90
            InitValue_Config_EXPAIN23_2(73 + 49 * i) = 80
            InitValue_Config_EXPAIN23_2(74 + 49 * i) = 60

            InitValue_Config_EXPAIN23_2(75 + 49 * i) = 40
            InitValue_Config_EXPAIN23_2(76 + 49 * i) = 20
            InitValue_Config_EXPAIN23_2(77 + 49 * i) = 0
            InitValue_Config_EXPAIN23_2(78 + 49 * i) = 0
            InitValue_Config_EXPAIN23_2(79 + 49 * i) = 0

            InitValue_Config_EXPAIN23_2(80 + 49 * i) = 0
            InitValue_Config_EXPAIN23_2(81 + 49 * i) = 0
            InitValue_Config_EXPAIN23_2(82 + 49 * i) = 0
            InitValue_Config_EXPAIN23_2(83 + 49 * i) = 0
            InitValue_Config_EXPAIN23_2(84 + 49 * i) = 0

            InitValue_Config_EXPAIN23_2(85 + 49 * i) = 0
            InitValue_Config_EXPAIN23_2(86 + 49 * i) = 0
        Next

        ' The tail 675..684 is ten zeros, as in EXPAIN23_1. It starts at 38 + 49 × 13 and ends on
        ' the last index.
        InitValue_Config_EXPAIN23_2(675) = 0
        InitValue_Config_EXPAIN23_2(676) = 0
        InitValue_Config_EXPAIN23_2(677) = 0
        InitValue_Config_EXPAIN23_2(678) = 0
        InitValue_Config_EXPAIN23_2(679) = 0

        InitValue_Config_EXPAIN23_2(680) = 0
        InitValue_Config_EXPAIN23_2(681) = 0

        InitValue_Config_EXPAIN23_2(682) = 0
        InitValue_Config_EXPAIN23_2(683) = 0
        InitValue_Config_EXPAIN23_2(684) = 0

        'EXPAIN24_1
        InitValue_Config_EXPAIN24_1(0) = 0
        InitValue_Config_EXPAIN24_1(1) = 1
        ' Word 2 is 65535, written as a decimal literal, where Engine(70..74) use &HFFFFUS. Both
        ' forms store the largest UShort value.
        InitValue_Config_EXPAIN24_1(2) = 65535
        ' EXPAIN24_1(3..7) are 0, 600, 550, 5, 1, the first five of the ten words at
        ' EXPAIN23_1(28..37). The second five (0, 100, 50, 5, 1) have no place in this block.
        InitValue_Config_EXPAIN24_1(3) = 0
        InitValue_Config_EXPAIN24_1(4) = 600
        InitValue_Config_EXPAIN24_1(5) = 550
        InitValue_Config_EXPAIN24_1(6) = 5
        InitValue_Config_EXPAIN24_1(7) = 1
        ' There are 10 records of 49 words starting at index 8, with the same layout as the
        ' EXPAIN23 records. The last record spans 449..497 and ends on the array's last index.
        For i = 0 To 9
            ' For i = 0 the record spans 8..56: 100 lands at 12 and the shared sequence runs
            ' 32..47, since 8 + 24 = 32. Each later record is shifted by 49.
            InitValue_Config_EXPAIN24_1(8 + 49 * i) = 0
            InitValue_Config_EXPAIN24_1(9 + 49 * i) = 0
            InitValue_Config_EXPAIN24_1(10 + 49 * i) = 0
            InitValue_Config_EXPAIN24_1(11 + 49 * i) = 0

            InitValue_Config_EXPAIN24_1(12 + 49 * i) = 100
            InitValue_Config_EXPAIN24_1(13 + 49 * i) = 90
            InitValue_Config_EXPAIN24_1(14 + 49 * i) = 5
            InitValue_Config_EXPAIN24_1(15 + 49 * i) = 7

            InitValue_Config_EXPAIN24_1(16 + 49 * i) = 0
            InitValue_Config_EXPAIN24_1(17 + 49 * i) = 90
            InitValue_Config_EXPAIN24_1(18 + 49 * i) = 80
            InitValue_Config_EXPAIN24_1(19 + 49 * i) = 5
            InitValue_Config_EXPAIN24_1(20 + 49 * i) = 1

            InitValue_Config_EXPAIN24_1(21 + 49 * i) = 0
            InitValue_Config_EXPAIN24_1(22 + 49 * i) = 10
            InitValue_Config_EXPAIN24_1(23 + 49 * i) = 20
            InitValue_Config_EXPAIN24_1(24 + 49 * i) = 5
            InitValue_Config_EXPAIN24_1(25 + 49 * i) = 7

            InitValue_Config_EXPAIN24_1(26 + 49 * i) = 0
            InitValue_Config_EXPAIN24_1(27 + 49 * i) = 20
            InitValue_Config_EXPAIN24_1(28 + 49 * i) = 30
            InitValue_Config_EXPAIN24_1(29 + 49 * i) = 5
            InitValue_Config_EXPAIN24_1(30 + 49 * i) = 1

            InitValue_Config_EXPAIN24_1(31 + 49 * i) = 0
            InitValue_Config_EXPAIN24_1(32 + 49 * i) = 21
            InitValue_Config_EXPAIN24_1(33 + 49 * i) = 28
            InitValue_Config_EXPAIN24_1(34 + 49 * i) = 39
            InitValue_Config_EXPAIN24_1(35 + 49 * i) = 56
            InitValue_Config_EXPAIN24_1(36 + 49 * i) = 116
            InitValue_Config_EXPAIN24_1(37 + 49 * i) = 258
            InitValue_Config_EXPAIN24_1(38 + 49 * i) = 300
            InitValue_Config_EXPAIN24_1(39 + 49 * i) = 140

            InitValue_Config_EXPAIN24_1(40 + 49 * i) = 110
            InitValue_Config_EXPAIN24_1(41 + 49 * i) = 100
            InitValue_Config_EXPAIN24_1(42 + 49 * i) = 90
            InitValue_Config_EXPAIN24_1(43 + 49 * i) = 80
            InitValue_Config_EXPAIN24_1(44 + 49 * i) = 60

            InitValue_Config_EXPAIN24_1(45 + 49 * i) = 40
            InitValue_Config_EXPAIN24_1(46 + 49 * i) = 20
            InitValue_Config_EXPAIN24_1(47 + 49 * i) = 0
            InitValue_Config_EXPAIN24_1(48 + 49 * i) = 0
            InitValue_Config_EXPAIN24_1(49 + 49 * i) = 0

            InitValue_Config_EXPAIN24_1(50 + 49 * i) = 0
            InitValue_Config_EXPAIN24_1(51 + 49 * i) = 0
            InitValue_Config_EXPAIN24_1(52 + 49 * i) = 0
            InitValue_Config_EXPAIN24_1(53 + 49 * i) = 0
            InitValue_Config_EXPAIN24_1(54 + 49 * i) = 0

            InitValue_Config_EXPAIN24_1(55 + 49 * i) = 0
            InitValue_Config_EXPAIN24_1(56 + 49 * i) = 0
        Next

        'EXPAIN24_2
        InitValue_Config_EXPAIN24_2(0) = 0
        InitValue_Config_EXPAIN24_2(1) = 1
        InitValue_Config_EXPAIN24_2(2) = 65535
        InitValue_Config_EXPAIN24_2(3) = 0
        InitValue_Config_EXPAIN24_2(4) = 600
        InitValue_Config_EXPAIN24_2(5) = 550
        InitValue_Config_EXPAIN24_2(6) = 5
        InitValue_Config_EXPAIN24_2(7) = 1
        ' These are the same 10 records as EXPAIN24_1, covering 8..497. This block is 20 words
        ' longer, and those words are filled after the loop.
        For i = 0 To 9
            ' This loop is the same as EXPAIN24_1's, so words 0..497 of both blocks get equal
            ' defaults.
            InitValue_Config_EXPAIN24_2(8 + 49 * i) = 0
            InitValue_Config_EXPAIN24_2(9 + 49 * i) = 0
            InitValue_Config_EXPAIN24_2(10 + 49 * i) = 0
            InitValue_Config_EXPAIN24_2(11 + 49 * i) = 0

            InitValue_Config_EXPAIN24_2(12 + 49 * i) = 100
            InitValue_Config_EXPAIN24_2(13 + 49 * i) = 90
            InitValue_Config_EXPAIN24_2(14 + 49 * i) = 5
            InitValue_Config_EXPAIN24_2(15 + 49 * i) = 7

            InitValue_Config_EXPAIN24_2(16 + 49 * i) = 0
            InitValue_Config_EXPAIN24_2(17 + 49 * i) = 90
            InitValue_Config_EXPAIN24_2(18 + 49 * i) = 80
            InitValue_Config_EXPAIN24_2(19 + 49 * i) = 5
            InitValue_Config_EXPAIN24_2(20 + 49 * i) = 1

            InitValue_Config_EXPAIN24_2(21 + 49 * i) = 0
            InitValue_Config_EXPAIN24_2(22 + 49 * i) = 10
            InitValue_Config_EXPAIN24_2(23 + 49 * i) = 20
            InitValue_Config_EXPAIN24_2(24 + 49 * i) = 5
            InitValue_Config_EXPAIN24_2(25 + 49 * i) = 7

            InitValue_Config_EXPAIN24_2(26 + 49 * i) = 0
            InitValue_Config_EXPAIN24_2(27 + 49 * i) = 20
            InitValue_Config_EXPAIN24_2(28 + 49 * i) = 30
            InitValue_Config_EXPAIN24_2(29 + 49 * i) = 5
            InitValue_Config_EXPAIN24_2(30 + 49 * i) = 1

            InitValue_Config_EXPAIN24_2(31 + 49 * i) = 0
            InitValue_Config_EXPAIN24_2(32 + 49 * i) = 21
            InitValue_Config_EXPAIN24_2(33 + 49 * i) = 28
            InitValue_Config_EXPAIN24_2(34 + 49 * i) = 39
            InitValue_Config_EXPAIN24_2(35 + 49 * i) = 56
            InitValue_Config_EXPAIN24_2(36 + 49 * i) = 116
            InitValue_Config_EXPAIN24_2(37 + 49 * i) = 258
            InitValue_Config_EXPAIN24_2(38 + 49 * i) = 300
            InitValue_Config_EXPAIN24_2(39 + 49 * i) = 140

            InitValue_Config_EXPAIN24_2(40 + 49 * i) = 110
            InitValue_Config_EXPAIN24_2(41 + 49 * i) = 100
            InitValue_Config_EXPAIN24_2(42 + 49 * i) = 90
            InitValue_Config_EXPAIN24_2(43 + 49 * i) = 80
            InitValue_Config_EXPAIN24_2(44 + 49 * i) = 60

            InitValue_Config_EXPAIN24_2(45 + 49 * i) = 40
            InitValue_Config_EXPAIN24_2(46 + 49 * i) = 20
            InitValue_Config_EXPAIN24_2(47 + 49 * i) = 0
            InitValue_Config_EXPAIN24_2(48 + 49 * i) = 0
            InitValue_Config_EXPAIN24_2(49 + 49 * i) = 0

            InitValue_Config_EXPAIN24_2(50 + 49 * i) = 0
            InitValue_Config_EXPAIN24_2(51 + 49 * i) = 0
            InitValue_Config_EXPAIN24_2(52 + 49 * i) = 0
            InitValue_Config_EXPAIN24_2(53 + 49 * i) = 0
            InitValue_Config_EXPAIN24_2(54 + 49 * i) = 0

            InitValue_Config_EXPAIN24_2(55 + 49 * i) = 0
            InitValue_Config_EXPAIN24_2(56 + 49 * i) = 0
        Next

        ' Indices 498..517 are two copies of the ten words 0, 600, 550, 5, 1, 0, 100, 50, 5, 1.
        InitValue_Config_EXPAIN24_2(498) = 0
        ' 498 = 8 + 49 × 10, the first word after the tenth record, so this tail cannot overlap
        ' the loop's writes.
        InitValue_Config_EXPAIN24_2(499) = 600
        InitValue_Config_EXPAIN24_2(500) = 550
        InitValue_Config_EXPAIN24_2(501) = 5
        InitValue_Config_EXPAIN24_2(502) = 1

        InitValue_Config_EXPAIN24_2(503) = 0
        InitValue_Config_EXPAIN24_2(504) = 100
        InitValue_Config_EXPAIN24_2(505) = 50
        InitValue_Config_EXPAIN24_2(506) = 5
        InitValue_Config_EXPAIN24_2(507) = 1

        InitValue_Config_EXPAIN24_2(508) = 0
        InitValue_Config_EXPAIN24_2(509) = 600
        InitValue_Config_EXPAIN24_2(510) = 550
        InitValue_Config_EXPAIN24_2(511) = 5
        InitValue_Config_EXPAIN24_2(512) = 1

        InitValue_Config_EXPAIN24_2(513) = 0
        InitValue_Config_EXPAIN24_2(514) = 100
        InitValue_Config_EXPAIN24_2(515) = 50
        InitValue_Config_EXPAIN24_2(516) = 5
        InitValue_Config_EXPAIN24_2(517) = 1

        'EXPAIN8
        InitValue_Config_EXPAIN8(0) = 0
        InitValue_Config_EXPAIN8(1) = 1
        ' There are 8 records of 49 words starting at index 2. Since 2 + 49 × 8 = 394, one past
        ' the last index 393, the records fill the rest of the block.
        For i = 0 To 7
            ' For i = 7 the record spans 2 + 343 = 345 to 50 + 343 = 393, the last index. Offset
            ' 24 of each record falls at 26 + 49i.
            InitValue_Config_EXPAIN8(2 + 49 * i) = 0
            InitValue_Config_EXPAIN8(3 + 49 * i) = 0
            InitValue_Config_EXPAIN8(4 + 49 * i) = 0
            InitValue_Config_EXPAIN8(5 + 49 * i) = 0

            InitValue_Config_EXPAIN8(6 + 49 * i) = 100
            InitValue_Config_EXPAIN8(7 + 49 * i) = 90
            InitValue_Config_EXPAIN8(8 + 49 * i) = 5
            InitValue_Config_EXPAIN8(9 + 49 * i) = 7

            InitValue_Config_EXPAIN8(10 + 49 * i) = 0
            InitValue_Config_EXPAIN8(11 + 49 * i) = 90
            InitValue_Config_EXPAIN8(12 + 49 * i) = 80
            InitValue_Config_EXPAIN8(13 + 49 * i) = 5
            InitValue_Config_EXPAIN8(14 + 49 * i) = 1

            InitValue_Config_EXPAIN8(15 + 49 * i) = 0
            InitValue_Config_EXPAIN8(16 + 49 * i) = 10
            InitValue_Config_EXPAIN8(17 + 49 * i) = 20
            InitValue_Config_EXPAIN8(18 + 49 * i) = 5
            InitValue_Config_EXPAIN8(19 + 49 * i) = 7

            InitValue_Config_EXPAIN8(20 + 49 * i) = 0
            InitValue_Config_EXPAIN8(21 + 49 * i) = 20
            InitValue_Config_EXPAIN8(22 + 49 * i) = 30
            InitValue_Config_EXPAIN8(23 + 49 * i) = 5
            InitValue_Config_EXPAIN8(24 + 49 * i) = 1

            InitValue_Config_EXPAIN8(25 + 49 * i) = 0
            InitValue_Config_EXPAIN8(26 + 49 * i) = 21
            InitValue_Config_EXPAIN8(27 + 49 * i) = 28
            InitValue_Config_EXPAIN8(28 + 49 * i) = 39
            InitValue_Config_EXPAIN8(29 + 49 * i) = 56
            InitValue_Config_EXPAIN8(30 + 49 * i) = 116
            InitValue_Config_EXPAIN8(31 + 49 * i) = 258
            InitValue_Config_EXPAIN8(32 + 49 * i) = 300
            InitValue_Config_EXPAIN8(33 + 49 * i) = 140

            InitValue_Config_EXPAIN8(34 + 49 * i) = 110
            InitValue_Config_EXPAIN8(35 + 49 * i) = 100
            InitValue_Config_EXPAIN8(36 + 49 * i) = 90
            InitValue_Config_EXPAIN8(37 + 49 * i) = 80
            InitValue_Config_EXPAIN8(38 + 49 * i) = 60

            InitValue_Config_EXPAIN8(39 + 49 * i) = 40
            InitValue_Config_EXPAIN8(40 + 49 * i) = 20
            InitValue_Config_EXPAIN8(41 + 49 * i) = 0
            InitValue_Config_EXPAIN8(42 + 49 * i) = 0
            InitValue_Config_EXPAIN8(43 + 49 * i) = 0

            InitValue_Config_EXPAIN8(44 + 49 * i) = 0
            InitValue_Config_EXPAIN8(45 + 49 * i) = 0
            InitValue_Config_EXPAIN8(46 + 49 * i) = 0
            InitValue_Config_EXPAIN8(47 + 49 * i) = 0
            InitValue_Config_EXPAIN8(48 + 49 * i) = 0

            InitValue_Config_EXPAIN8(49 + 49 * i) = 0
            InitValue_Config_EXPAIN8(50 + 49 * i) = 0
        Next

        '初始化坐标
        For i = 0 To 599
            ' Each default equals its own index: DefXY(0) = 0 through DefXY(599) = 599. The loop
            ' end, the array bound of 599 and the BigConfig length of 600 must change together.
            ' CUShort is exact over this range.
            InitValue_Config_DefXY(i) = CUShort(i)
        Next

        'MIO14_1
        InitValue_Config_MIO14_1(0) = 0
        InitValue_Config_MIO14_1(1) = 1
        ' MIO14 layout: words 0..1 are the common lead and 2..99 hold two 49-word analog records.
        ' Words 100..189 hold six 15-word input records and 190..200 are zero. Words 201..224 hold
        ' the engine-style values and 225..234 are zero.
        For i = 0 To 1
            ' For i = 1 the record spans 51 to 99, ending just before the input records at 100.
            ' Its shared sequence starts at 26 + 49 = 75.
            InitValue_Config_MIO14_1(2 + 49 * i) = 0
            InitValue_Config_MIO14_1(3 + 49 * i) = 0
            InitValue_Config_MIO14_1(4 + 49 * i) = 0
            InitValue_Config_MIO14_1(5 + 49 * i) = 0

            InitValue_Config_MIO14_1(6 + 49 * i) = 100
            InitValue_Config_MIO14_1(7 + 49 * i) = 90
            InitValue_Config_MIO14_1(8 + 49 * i) = 5
            InitValue_Config_MIO14_1(9 + 49 * i) = 7

            InitValue_Config_MIO14_1(10 + 49 * i) = 0
            InitValue_Config_MIO14_1(11 + 49 * i) = 90
            InitValue_Config_MIO14_1(12 + 49 * i) = 80
            InitValue_Config_MIO14_1(13 + 49 * i) = 5
            InitValue_Config_MIO14_1(14 + 49 * i) = 1

            InitValue_Config_MIO14_1(15 + 49 * i) = 0
            InitValue_Config_MIO14_1(16 + 49 * i) = 10
            InitValue_Config_MIO14_1(17 + 49 * i) = 20
            InitValue_Config_MIO14_1(18 + 49 * i) = 5
            InitValue_Config_MIO14_1(19 + 49 * i) = 7

            InitValue_Config_MIO14_1(20 + 49 * i) = 0
            InitValue_Config_MIO14_1(21 + 49 * i) = 20
            InitValue_Config_MIO14_1(22 + 49 * i) = 30
            InitValue_Config_MIO14_1(23 + 49 * i) = 5
            InitValue_Config_MIO14_1(24 + 49 * i) = 1

            InitValue_Config_MIO14_1(25 + 49 * i) = 0
            InitValue_Config_MIO14_1(26 + 49 * i) = 21
            InitValue_Config_MIO14_1(27 + 49 * i) = 28
            InitValue_Config_MIO14_1(28 + 49 * i) = 39
            InitValue_Config_MIO14_1(29 + 49 * i) = 56
            InitValue_Config_MIO14_1(30 + 49 * i) = 116
            InitValue_Config_MIO14_1(31 + 49 * i) = 258
            InitValue_Config_MIO14_1(32 + 49 * i) = 300
            InitValue_Config_MIO14_1(33 + 49 * i) = 140

            InitValue_Config_MIO14_1(34 + 49 * i) = 110
            InitValue_Config_MIO14_1(35 + 49 * i) = 100
            InitValue_Config_MIO14_1(36 + 49 * i) = 90
            InitValue_Config_MIO14_1(37 + 49 * i) = 80
            InitValue_Config_MIO14_1(38 + 49 * i) = 60

            InitValue_Config_MIO14_1(39 + 49 * i) = 40
            InitValue_Config_MIO14_1(40 + 49 * i) = 20
            InitValue_Config_MIO14_1(41 + 49 * i) = 0
            InitValue_Config_MIO14_1(42 + 49 * i) = 0
            InitValue_Config_MIO14_1(43 + 49 * i) = 0

            InitValue_Config_MIO14_1(44 + 49 * i) = 0
            InitValue_Config_MIO14_1(45 + 49 * i) = 0
            InitValue_Config_MIO14_1(46 + 49 * i) = 0
            InitValue_Config_MIO14_1(47 + 49 * i) = 0
            InitValue_Config_MIO14_1(48 + 49 * i) = 0

            InitValue_Config_MIO14_1(49 + 49 * i) = 0
            InitValue_Config_MIO14_1(50 + 49 * i) = 0
        Next

        ' Input record i spans 100 + 15i to 114 + 15i, so the last one ends at 189, just before
        ' the zeros from 190. Offsets 2..4 take 3, 4, 20, as in the Input block.
        For i = 0 To 5
            ' For i = 5 the writes cover 175..189, with 3, 4, 20 at 177..179.
            InitValue_Config_MIO14_1(100 + 15 * i) = 0
            InitValue_Config_MIO14_1(101 + 15 * i) = 0
            InitValue_Config_MIO14_1(102 + 15 * i) = 3
            InitValue_Config_MIO14_1(103 + 15 * i) = 4
            InitValue_Config_MIO14_1(104 + 15 * i) = 20

            InitValue_Config_MIO14_1(105 + 15 * i) = 0
            InitValue_Config_MIO14_1(106 + 15 * i) = 0
            InitValue_Config_MIO14_1(107 + 15 * i) = 0
            InitValue_Config_MIO14_1(108 + 15 * i) = 0
            InitValue_Config_MIO14_1(109 + 15 * i) = 0

            InitValue_Config_MIO14_1(110 + 15 * i) = 0
            InitValue_Config_MIO14_1(111 + 15 * i) = 0
            InitValue_Config_MIO14_1(112 + 15 * i) = 0
            InitValue_Config_MIO14_1(113 + 15 * i) = 0
            InitValue_Config_MIO14_1(114 + 15 * i) = 0
        Next

        ' MIO14_1(190..200) are eleven zeros between the last input record and the engine-style
        ' values at 201.
        InitValue_Config_MIO14_1(190) = 0
        InitValue_Config_MIO14_1(191) = 0
        InitValue_Config_MIO14_1(192) = 0
        InitValue_Config_MIO14_1(193) = 0
        InitValue_Config_MIO14_1(194) = 0

        InitValue_Config_MIO14_1(195) = 0
        InitValue_Config_MIO14_1(196) = 0
        InitValue_Config_MIO14_1(197) = 0
        InitValue_Config_MIO14_1(198) = 0
        InitValue_Config_MIO14_1(199) = 0

        InitValue_Config_MIO14_1(200) = 0

        ' MIO14_1(201..224) match EXPAIN23_1(3..26) value for value; each index here is the
        ' EXPAIN23 index plus 198.
        InitValue_Config_MIO14_1(201) = 118
        InitValue_Config_MIO14_1(202) = 1500
        InitValue_Config_MIO14_1(203) = 1
        InitValue_Config_MIO14_1(204) = 1140
        InitValue_Config_MIO14_1(205) = 1120
        InitValue_Config_MIO14_1(206) = 2
        InitValue_Config_MIO14_1(207) = 7
        InitValue_Config_MIO14_1(208) = 1
        InitValue_Config_MIO14_1(209) = 1100
        InitValue_Config_MIO14_1(210) = 1080
        InitValue_Config_MIO14_1(211) = 5
        InitValue_Config_MIO14_1(212) = 1
        InitValue_Config_MIO14_1(213) = 1
        InitValue_Config_MIO14_1(214) = 800
        InitValue_Config_MIO14_1(215) = 820
        InitValue_Config_MIO14_1(216) = 3
        InitValue_Config_MIO14_1(217) = 7
        InitValue_Config_MIO14_1(218) = 1
        InitValue_Config_MIO14_1(219) = 860
        InitValue_Config_MIO14_1(220) = 900
        InitValue_Config_MIO14_1(221) = 5
        InitValue_Config_MIO14_1(222) = 1
        ' Index 224 is written before 223, as in EXPAIN23. The indices differ, so the result is
        ' still 5 at 223 and 7 at 224.
        InitValue_Config_MIO14_1(224) = 7
        InitValue_Config_MIO14_1(223) = 5
        ' MIO14_1(225..234) are ten zeros ending on the last index. They are written before the
        ' CopyTo below, so MIO14_2 gets them too.
        InitValue_Config_MIO14_1(225) = 0
        InitValue_Config_MIO14_1(226) = 0
        InitValue_Config_MIO14_1(227) = 0
        InitValue_Config_MIO14_1(228) = 0
        InitValue_Config_MIO14_1(229) = 0
        InitValue_Config_MIO14_1(230) = 0
        InitValue_Config_MIO14_1(231) = 0
        InitValue_Config_MIO14_1(232) = 0
        InitValue_Config_MIO14_1(233) = 0
        InitValue_Config_MIO14_1(234) = 0

        ' CopyTo copies every element, so MIO14_2 starts with the same defaults and later writes
        ' to one array do not change the other. It must stay after the last MIO14_1 write. CopyTo
        ' throws if MIO14_2 has fewer than 235 elements.
        InitValue_Config_MIO14_1.CopyTo(InitValue_Config_MIO14_2, 0)

        '8600
        InitValue_Config_8600(0) = 0
        ' Only indices 0..55 are set, and 56..100 are never written in this method. On a new array
        ' those words are zero, but the BigConfig still covers all 101 words. Words 20..43 repeat
        ' Sensor(4..17) and Sensor(70..79).
        InitValue_Config_8600(1) = 600
        InitValue_Config_8600(2) = 550
        InitValue_Config_8600(3) = 5
        InitValue_Config_8600(4) = 1

        InitValue_Config_8600(5) = 0
        InitValue_Config_8600(6) = 100
        InitValue_Config_8600(7) = 50
        InitValue_Config_8600(8) = 5
        InitValue_Config_8600(9) = 1

        InitValue_Config_8600(10) = 0
        ' 8600(10..14) are 0, 60, 50, 5, 1. This is the same five-word shape as the two groups
        ' before it, with 60 where those have 600 and 100.
        InitValue_Config_8600(11) = 60
        InitValue_Config_8600(12) = 50
        InitValue_Config_8600(13) = 5
        InitValue_Config_8600(14) = 1

        ' 8600(15..19) are 10, 0, 0, 0, 1, and 8600(19) = 1 begins the run that matches
        ' Sensor(3..17).
        InitValue_Config_8600(15) = 10
        InitValue_Config_8600(16) = 0
        InitValue_Config_8600(17) = 0
        InitValue_Config_8600(18) = 0
        InitValue_Config_8600(19) = 1

        InitValue_Config_8600(20) = 98
        InitValue_Config_8600(21) = 96
        InitValue_Config_8600(22) = 3
        InitValue_Config_8600(23) = 7
        InitValue_Config_8600(24) = 1
        InitValue_Config_8600(25) = 95
        InitValue_Config_8600(26) = 93
        InitValue_Config_8600(27) = 5
        InitValue_Config_8600(28) = 1

        InitValue_Config_8600(29) = 0
        InitValue_Config_8600(30) = 70
        InitValue_Config_8600(31) = 75
        InitValue_Config_8600(32) = 5
        InitValue_Config_8600(33) = 1

        InitValue_Config_8600(34) = 1
        InitValue_Config_8600(35) = 103
        InitValue_Config_8600(36) = 117
        InitValue_Config_8600(37) = 2
        InitValue_Config_8600(38) = 7

        InitValue_Config_8600(39) = 1
        InitValue_Config_8600(40) = 124
        InitValue_Config_8600(41) = 138
        InitValue_Config_8600(42) = 5
        InitValue_Config_8600(43) = 1

        ' 8600(44..55) close the written range: 0, 3, then 1, 100, 80, 5 and 1, 100, 150, 5, then
        ' 0 and 40 at 55. Index 55 is the last one this method assigns in the block.
        InitValue_Config_8600(44) = 0
        InitValue_Config_8600(45) = 3
        InitValue_Config_8600(46) = 1
        InitValue_Config_8600(47) = 100
        InitValue_Config_8600(48) = 80
        InitValue_Config_8600(49) = 5
        InitValue_Config_8600(50) = 1
        InitValue_Config_8600(51) = 100
        InitValue_Config_8600(52) = 150
        InitValue_Config_8600(53) = 5
        InitValue_Config_8600(54) = 0
        InitValue_Config_8600(55) = 40


        '创建大配置
        BigConfig_Mains = New BigConfig(Initvalue_9500N.InitValue_Config_Mains, Addr_Config_Mains, 45, "Config_Mains")
        ' Each BigConfig_* assignment stores a new object in its field, and a holder of the
        ' previous object keeps that old one. The constructor gets the array, a start address, a
        ' word count equal to the bound plus one, and a name equal to the field name minus
        ' "BigConfig_".
        BigConfig_Timer = New BigConfig(Initvalue_9500N.InitValue_Config_Timer, Addr_Config_Timer, 24, "Config_Timer")
        BigConfig_Engine = New BigConfig(Initvalue_9500N.InitValue_Config_Engine, Addr_Config_Engine, 82, "Config_Engine")
        BigConfig_Gen = New BigConfig(Initvalue_9500N.InitValue_Config_Gen, Addr_Config_Gen, 72, "Config_Gen")
        BigConfig_Load = New BigConfig(Initvalue_9500N.InitValue_Config_Load, Addr_Config_Load, 74, "Config_Load")
        BigConfig_Switch = New BigConfig(Initvalue_9500N.InitValue_Config_Switch, Addr_Config_Switch, 9, "Config_Switch")
        BigConfig_Module = New BigConfig(Initvalue_9500N.InitValue_Config_Module, Addr_Config_Module, 85, "Config_Module")
        BigConfig_Start = New BigConfig(Initvalue_9500N.InitValue_Config_Start, Addr_Config_Start, 82, "Config_Start")
        ' Sensor gets 257 words, the largest of the fifteen blocks whose addresses come from
        ' Addr_Config_* names.
        BigConfig_Sensor = New BigConfig(Initvalue_9500N.InitValue_Config_Sensor, Addr_Config_Sensor, 257, "Config_Sensor")
        BigConfig_Input = New BigConfig(Initvalue_9500N.InitValue_Config_Input, Addr_Config_Input, 225, "Config_Input")
        BigConfig_Output = New BigConfig(Initvalue_9500N.InitValue_Config_Output, Addr_Config_Output, 186, "Config_Output")
        BigConfig_Content1 = New BigConfig(Initvalue_9500N.InitValue_Config_Content1, Addr_Config_Content1, 13, "Config_Content1")
        BigConfig_Content2 = New BigConfig(Initvalue_9500N.InitValue_Config_Content2, Addr_Config_Content2, 13, "Config_Content2")
        BigConfig_Content3 = New BigConfig(Initvalue_9500N.InitValue_Config_Content3, Addr_Config_Content3, 13, "Config_Content3")
        ' Sync is the last of the fifteen blocks placed by Addr_Config_* names. The blocks after
        ' it use UInteger literal addresses marked with UI, except 4700.
        BigConfig_Sync = New BigConfig(Initvalue_9500N.InitValue_Config_Sync, Addr_Config_Sync, 170, "Config_Sync")

        'EXP
        BigConfig_EXPInput = New BigConfig(Initvalue_9500N.InitValue_Config_EXPInput, 5000UI, 242, "Config_EXPInput")
        ' 6000 + 34 = 6034, below DefXY at 6400.
        BigConfig_EXPOutput = New BigConfig(Initvalue_9500N.InitValue_Config_EXPOutput, 6000UI, 34, "Config_EXPOutput")
        ' 5300 + 685 = 5985, so EXPAIN23_1 ends before EXPOutput at 6000.
        BigConfig_EXPAIN23_1 = New BigConfig(Initvalue_9500N.InitValue_Config_EXPAIN23_1, 5300UI, 685, "Config_EXPAIN23_1")
        ' EXPAIN23_2 covers 9300 to 9984 (9300 + 685 = 9985). Of the other literal starts,
        ' EXPInput covers 5000..5241 and ends before 5300, and MIO14_1 and MIO14_2 cover
        ' 16500..16969 in one unbroken run. When SetInitvalue returns normally, all 27 BigConfig_*
        ' fields here hold new objects.
        BigConfig_EXPAIN23_2 = New BigConfig(Initvalue_9500N.InitValue_Config_EXPAIN23_2, 9300UI, 685, "Config_EXPAIN23_2")
        ' DefXY runs from 6400 to 6999 (6400 + 600 = 7000), so it ends exactly where EXPAIN24_1
        ' begins. EXPAIN24_1 ends at 7497.
        BigConfig_EXPAIN24_1 = New BigConfig(Initvalue_9500N.InitValue_Config_EXPAIN24_1, 7000UI, 498, "Config_EXPAIN24_1")
        ' 7498 = 7000 + 498, so EXPAIN24_2 starts on the word right after EXPAIN24_1. Any change
        ' to EXPAIN24_1's length shifts where it ends relative to this start.
        BigConfig_EXPAIN24_2 = New BigConfig(Initvalue_9500N.InitValue_Config_EXPAIN24_2, 7498UI, 518, "Config_EXPAIN24_2")
        ' 8100 + 394 = 8494, below the 8600 block. The 8600 block then runs to 8700, below
        ' EXPAIN23_2 at 9300.
        BigConfig_EXPAIN8 = New BigConfig(Initvalue_9500N.InitValue_Config_EXPAIN8, 8100UI, 394, "Config_EXPAIN8")

        '默认坐标
        BigConfig_DefXY = New BigConfig(Initvalue_9500N.InitValue_Config_DefXY, 6400UI, 600, "Config_DefXY")

        '4700
        BigConfig_4700 = New BigConfig(Initvalue_9500N.InitValue_Config_4700, Addr_Config_4700, 29, "Config_4700")

        'MIO14
        BigConfig_MIO14_1 = New BigConfig(Initvalue_9500N.InitValue_Config_MIO14_1, 16500UI, 235, "Config_MIO14_1")
        ' 16735 = 16500 + 235, so MIO14_2 starts right after MIO14_1. The two blocks only fit end
        ' to end while both stay 235 words long.
        BigConfig_MIO14_2 = New BigConfig(Initvalue_9500N.InitValue_Config_MIO14_2, 16735UI, 235, "Config_MIO14_2")

        '8600
        BigConfig_8600 = New BigConfig(Initvalue_9500N.InitValue_Config_8600, 8600UI, 101, "Config_8600")
    End Sub

End Module
