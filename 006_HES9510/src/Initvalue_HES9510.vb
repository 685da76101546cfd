''' <summary>
''' Holds one public UShort array of defaults per settings block. SetInitvalue assigns every element
''' of all thirteen arrays and then builds the thirteen BigConfig objects from them.
''' </summary>
Module Initvalue_HES9510
    ''' <summary>
    ''' VB declares arrays by upper bound, so (44) gives 45 elements. Elements are UShort, so every
    ''' default must lie in 0 to 65535; a constant outside that range is a compile-time error, not a
    ''' silent wrap.
    ''' </summary>
    Public InitValue_Config_Mains(44) As UShort
    ''' <summary>
    ''' Timer is declared with upper bound 22, so it has 23 elements, and SetInitvalue passes 23
    ''' when it builds BigConfig_Timer. These arrays are public module fields, so any value written
    ''' into them before SetInitvalue runs is overwritten by that call.
    ''' </summary>
    Public InitValue_Config_Timer(22) As UShort
    ''' <summary>
    ''' Upper bound 71 gives 72 elements, indices 0 to 71, the count handed to BigConfig_PVSet. The
    ''' body writes a 20-word group at 10 and a near copy of it at 30, and both must fit inside this
    ''' bound.
    ''' </summary>
    Public InitValue_Config_PVSet(71) As UShort
    ''' <summary>
    ''' Upper bound 73 gives 74 elements. This array feeds BigConfig_PVLoad, not a field named after
    ''' Load, so searching for the field name alone does not lead here.
    ''' </summary>
    Public InitValue_Config_Load(73) As UShort
    ''' <summary>
    ''' Upper bound 7 gives the smallest block, 8 elements, which matches the count 8 passed for
    ''' BigConfig_Switch.
    ''' </summary>
    Public InitValue_Config_Switch(7) As UShort
    ''' <summary>
    ''' Upper bound 99 gives 100 elements; the last twenty of them, 80 to 99, are the four 5-word
    ''' groups written at the end of the Module section.
    ''' </summary>
    Public InitValue_Config_Module(99) As UShort
    ''' <summary>
    ''' Upper bound 306 gives 307 elements, the largest of the nine blocks built with Addr_ start
    ''' values. The five repeated copies and the two trailing runs must all fit below this bound.
    ''' </summary>
    Public InitValue_Config_Sensor(306) As UShort
    ''' <summary>
    ''' Upper bound 149 gives 150 elements, exactly ten groups of 15 words.
    ''' </summary>
    Public InitValue_Config_Input(149) As UShort
    ''' <summary>
    ''' Upper bound 185 gives 186 elements, even though the body sets only a handful of them to
    ''' nonzero values.
    ''' </summary>
    Public InitValue_Config_Output(185) As UShort
    ''' <summary>
    ''' Upper bound 250 gives 251 elements. This block is built with the literal start 4300UI, so
    ''' its size also decides whether it stays below the next literal start, 5000UI.
    ''' </summary>
    Public InitValue_Config_Energy(250) As UShort
    ''' <summary>
    ''' Upper bound 241 gives 242 elements: 2 leading words plus the 16 groups of 15 that the loop
    ''' fills.
    ''' </summary>
    Public InitValue_Config_EXPInput(241) As UShort
    ''' <summary>
    ''' Upper bound 33 gives 34 elements: 2 leading words plus 16 pairs.
    ''' </summary>
    Public InitValue_Config_EXPOutput(33) As UShort
    ''' <summary>
    ''' Upper bound 393 gives 394 elements, 2 leading words plus 8 blocks of 49, which makes this
    ''' the largest array in the module.
    ''' </summary>
    Public InitValue_Config_EXPAIN8(393) As UShort

    ''' <summary>
    ''' Every index of every array is assigned, zeros included. .NET starts UShort arrays at zero,
    ''' so the explicit zeros matter only on a repeat call, where they restore any element changed
    ''' since the last one. Each call also builds new BigConfig objects and replaces those held in
    ''' the BigConfig_ fields.
    ''' </summary>
    Public Sub SetInitvalue()
        ' SetInitvalue fills the arrays in the order they are declared and calls the BigConfig
        ' constructors only after the last loop, so each constructor receives an array whose every
        ' element was already written in this call. Moving a constructor call above its array's
        ' assignments would hand it whatever the array held before, such as the previous call's
        ' values, or zeros on the first call.
        InitValue_Config_Mains(0) = 0
        ' Mains opens with 0, 230, 500, 10, 5, 0, 100, 100, 1. PVSet holds 230, 500, the pair 100,
        ' 100 and the 1 at its indices 2, 4, 7, 8 and 9, with zeros in between. The two blocks
        ' share these values at different offsets, so an edit to one does not reach the other.
        InitValue_Config_Mains(1) = 230
        InitValue_Config_Mains(2) = 500
        ' Indices 3 and 4 hold 10 and 5. No element in this method is computed from another; every
        ' one is a literal, so changing a value here affects nothing else in the method.
        InitValue_Config_Mains(3) = 10
        InitValue_Config_Mains(4) = 5
        InitValue_Config_Mains(5) = 0
        InitValue_Config_Mains(6) = 100
        InitValue_Config_Mains(7) = 100
        ' This 1 opens the first of the four 4-word groups, which start at 8, 12, 16 and 20. Their
        ' first words are 1, 1, 0 and 0, so the two groups built on 1140 and 900 start with 0
        ' while still carrying their full pair of values.
        InitValue_Config_Mains(8) = 1
        ' Four groups use the same shape of enable value, two values and 5. Where the first value
        ' is the larger one the second is 40 lower (1200 to 1160, 1140 to 1100). Where it is the
        ' smaller one the second is 40 higher (800 to 840, 900 to 940).
        InitValue_Config_Mains(9) = 1200
        InitValue_Config_Mains(10) = 1160
        InitValue_Config_Mains(11) = 5
        ' Second group, 12 to 15. It starts with 1, and 800 lies below 840, so it is the rising
        ' counterpart of the falling 1200, 1160 group at 8.
        InitValue_Config_Mains(12) = 1
        InitValue_Config_Mains(13) = 800
        InitValue_Config_Mains(14) = 840
        InitValue_Config_Mains(15) = 5
        ' Third group, 16 to 19, starts with 0. Its values 1140 and 1100 are still written, so
        ' changing only index 16 leaves the pair in place.
        InitValue_Config_Mains(16) = 0
        InitValue_Config_Mains(17) = 1140
        InitValue_Config_Mains(18) = 1100
        InitValue_Config_Mains(19) = 5
        ' Fourth group, 20 to 23, also starts with 0 and pairs 900 with 940. Index 23 is its last
        ' word, and the next repeated shape in this block does not begin until the triples at 32.
        InitValue_Config_Mains(20) = 0
        InitValue_Config_Mains(21) = 900
        InitValue_Config_Mains(22) = 940
        InitValue_Config_Mains(23) = 5
        ' Indices 24 to 31 form an 8-word run, 1, 1, 0, 1, 20, 1, 1, 60, that follows neither the
        ' 4-word group shape before it nor the triple shape after it.
        InitValue_Config_Mains(24) = 1
        InitValue_Config_Mains(25) = 1
        InitValue_Config_Mains(26) = 0
        InitValue_Config_Mains(27) = 1
        InitValue_Config_Mains(28) = 20
        InitValue_Config_Mains(29) = 1
        InitValue_Config_Mains(30) = 1
        InitValue_Config_Mains(31) = 60

        ' Four triples of 1, 1, value at 32, 35, 38 and 41, holding 900, 1100, 990 and 1010. Index
        ' 44 is the last element of the 45-word block.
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
        ' This 1 follows the fourth triple and does not start a fifth one: a fifth triple would
        ' need indices 44 to 46, and two of those lie past the declared bound.
        InitValue_Config_Mains(44) = 1

        ' Timer indices 0 to 6 hold 5, 30 and 0, then four 10s at 3 to 6.
        InitValue_Config_Timer(0) = 5
        InitValue_Config_Timer(1) = 30
        InitValue_Config_Timer(2) = 0
        InitValue_Config_Timer(3) = 10
        InitValue_Config_Timer(4) = 10
        InitValue_Config_Timer(5) = 10
        InitValue_Config_Timer(6) = 10

        ' Indices 7 to 10 hold 30, 60, 10 and 20, the only run of four distinct nonzero values in
        ' this block.
        InitValue_Config_Timer(7) = 30
        InitValue_Config_Timer(8) = 60
        InitValue_Config_Timer(9) = 10
        InitValue_Config_Timer(10) = 20

        ' Eight zeros at 11 to 18 separate the run at 7 to 10 from the single 40 at 19.
        InitValue_Config_Timer(11) = 0
        InitValue_Config_Timer(12) = 0
        InitValue_Config_Timer(13) = 0
        InitValue_Config_Timer(14) = 0
        InitValue_Config_Timer(15) = 0
        InitValue_Config_Timer(16) = 0
        InitValue_Config_Timer(17) = 0
        InitValue_Config_Timer(18) = 0
        ' Index 19 holds 40 and is the only nonzero entry between 11 and 21.
        InitValue_Config_Timer(19) = 40
        InitValue_Config_Timer(20) = 0
        InitValue_Config_Timer(21) = 0

        ' Index 22 is the upper bound and holds 50, the last of the 23 words passed to
        ' BigConfig_Timer.
        InitValue_Config_Timer(22) = 50

        ' In each four-value run the second value moves 20 away from the first: 1200 to 1180 and
        ' 1100 to 1080 go down, while 800 to 820 and 840 to 860 go up. The same holds in the copy
        ' at 30.
        InitValue_Config_PVSet(0) = 0
        InitValue_Config_PVSet(1) = 0
        InitValue_Config_PVSet(2) = 230
        InitValue_Config_PVSet(3) = 0
        InitValue_Config_PVSet(4) = 500
        InitValue_Config_PVSet(5) = 0
        InitValue_Config_PVSet(6) = 0
        InitValue_Config_PVSet(7) = 100
        InitValue_Config_PVSet(8) = 100
        InitValue_Config_PVSet(9) = 1
        ' The 20 words from 10 to 29 split into four 5-word groups at 10, 15, 20 and 25. The first
        ' and third end in 3, 7, 1 and the second and fourth end in 5, 1, 1, so the tail
        ' alternates from group to group.
        InitValue_Config_PVSet(10) = 1200
        InitValue_Config_PVSet(11) = 1180
        InitValue_Config_PVSet(12) = 3
        InitValue_Config_PVSet(13) = 7
        InitValue_Config_PVSet(14) = 1
        InitValue_Config_PVSet(15) = 1100
        InitValue_Config_PVSet(16) = 1080
        InitValue_Config_PVSet(17) = 5
        InitValue_Config_PVSet(18) = 1
        InitValue_Config_PVSet(19) = 1
        ' Third group, 20 to 24. The pair 800, 820 is the smallest in 10 to 29 and the first in
        ' which the second value exceeds the first.
        InitValue_Config_PVSet(20) = 800
        InitValue_Config_PVSet(21) = 820
        InitValue_Config_PVSet(22) = 3
        InitValue_Config_PVSet(23) = 7
        InitValue_Config_PVSet(24) = 1
        InitValue_Config_PVSet(25) = 840
        InitValue_Config_PVSet(26) = 860
        InitValue_Config_PVSet(27) = 5
        InitValue_Config_PVSet(28) = 1
        ' Index 29 closes the first 20-word group, and index 30 starts the copy. Inserting a word
        ' anywhere in 10 to 29 would shift the copy and every index after it, up to 71.
        InitValue_Config_PVSet(29) = 1

        ' The second 20-word group (30 to 49) matches the first (10 to 29) except at offsets 0 to
        ' 2, where it holds 1140, 1120, 2 in place of 1200, 1180, 3.
        InitValue_Config_PVSet(30) = 1140
        InitValue_Config_PVSet(31) = 1120
        InitValue_Config_PVSet(32) = 2
        InitValue_Config_PVSet(33) = 7
        InitValue_Config_PVSet(34) = 1
        InitValue_Config_PVSet(35) = 1100
        InitValue_Config_PVSet(36) = 1080
        InitValue_Config_PVSet(37) = 5
        InitValue_Config_PVSet(38) = 1
        InitValue_Config_PVSet(39) = 1
        InitValue_Config_PVSet(40) = 800
        InitValue_Config_PVSet(41) = 820
        InitValue_Config_PVSet(42) = 3
        InitValue_Config_PVSet(43) = 7
        InitValue_Config_PVSet(44) = 1
        InitValue_Config_PVSet(45) = 840
        InitValue_Config_PVSet(46) = 860
        InitValue_Config_PVSet(47) = 5
        InitValue_Config_PVSet(48) = 1
        InitValue_Config_PVSet(49) = 1

        ' Indices 52 to 71 are four 5-word groups of x, 100, 50, 5, y. The first group (52) has 1
        ' at both ends and the other three have 0.
        InitValue_Config_PVSet(50) = 1
        InitValue_Config_PVSet(51) = 0
        InitValue_Config_PVSet(52) = 1
        InitValue_Config_PVSet(53) = 100
        InitValue_Config_PVSet(54) = 50
        InitValue_Config_PVSet(55) = 5

        ' The blank line above does not fall on a group boundary. Index 56 is the closing 1 of the
        ' group that began at 52, and the second group runs 57 to 61.
        InitValue_Config_PVSet(56) = 1
        InitValue_Config_PVSet(57) = 0
        InitValue_Config_PVSet(58) = 100
        InitValue_Config_PVSet(59) = 50
        InitValue_Config_PVSet(60) = 5
        InitValue_Config_PVSet(61) = 0

        ' Third group, 62 to 66. From here on the blank lines do line up with the group starts.
        InitValue_Config_PVSet(62) = 0
        InitValue_Config_PVSet(63) = 100
        InitValue_Config_PVSet(64) = 50
        InitValue_Config_PVSet(65) = 5
        InitValue_Config_PVSet(66) = 0

        InitValue_Config_PVSet(67) = 0
        InitValue_Config_PVSet(68) = 100
        InitValue_Config_PVSet(69) = 50
        InitValue_Config_PVSet(70) = 5
        ' Index 71 is the trailing 0 of the fourth group and the upper bound, so the 72 passed to
        ' BigConfig_PVSet covers it.
        InitValue_Config_PVSet(71) = 0

        ' Indices 45 to 54 repeat 5 to 14, and 55 to 63 repeat 15 to 23, each 40 positions later.
        ' Indices 25 to 33 have the same 200, 180 shape. Indices 65 to 73 have that shape with 70
        ' and 75 in place of 200 and 180.
        InitValue_Config_Load(0) = 500
        InitValue_Config_Load(1) = 500
        InitValue_Config_Load(2) = 276
        InitValue_Config_Load(3) = 210
        ' Index 4 holds 1. A lone 1 also stands just before the runs that start at 25, 35 and 65,
        ' at indices 24, 34 and 64.
        InitValue_Config_Load(4) = 1
        ' The 10 words from 5 to 14 are two 5-word parts, 1200, 1180, 3, 6, 1 and 1100, 1080, 5,
        ' 1, 1. Compared with PVSet indices 10 to 19, only the fourth word differs: 6 here against
        ' 7 there.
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

        ' Indices 15 to 19 hold 200, 180, 5, 1, 0, and 20 to 23 hold 200, 180, 5, 0. The second
        ' part is one word shorter and lacks the 1.
        InitValue_Config_Load(15) = 200
        InitValue_Config_Load(16) = 180
        InitValue_Config_Load(17) = 5
        InitValue_Config_Load(18) = 1
        InitValue_Config_Load(19) = 0

        InitValue_Config_Load(20) = 200
        InitValue_Config_Load(21) = 180
        InitValue_Config_Load(22) = 5
        InitValue_Config_Load(23) = 0

        ' After this lone 1, the nine words at 25 to 33 repeat 15 to 23 word for word.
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

        ' Indices 35 to 44 follow the shape of 5 to 14 with smaller values. In both halves the
        ' second value is 20 below the first (100 to 80, 50 to 30), and the fourth word is 7 here
        ' where the run at 5 has 6.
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
        InitValue_Config_Load(44) = 1

        ' This run repeats indices 5 to 14 exactly; an edit to one run that should hold for both
        ' must be made twice.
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

        InitValue_Config_Load(64) = 1
        ' The pair 70, 75 rises by 5, whereas every 200, 180 pair in this block falls by 20. The
        ' 5, 1, 0 and 5, 0 tails after it match those of the 200, 180 shape.
        InitValue_Config_Load(65) = 70
        InitValue_Config_Load(66) = 75
        InitValue_Config_Load(67) = 5
        InitValue_Config_Load(68) = 1
        InitValue_Config_Load(69) = 0

        InitValue_Config_Load(70) = 70
        InitValue_Config_Load(71) = 75
        InitValue_Config_Load(72) = 5
        ' Index 73 is the upper bound, and the count 74 passed to BigConfig_PVLoad includes it.
        InitValue_Config_Load(73) = 0

        ' Switch is the shortest block: 5, 50, 30, 50, then two zeros and two ones, eight words in
        ' all, matching the count 8 passed to its BigConfig.
        InitValue_Config_Switch(0) = 5
        InitValue_Config_Switch(1) = 50
        InitValue_Config_Switch(2) = 30
        InitValue_Config_Switch(3) = 50
        InitValue_Config_Switch(4) = 0
        InitValue_Config_Switch(5) = 0
        InitValue_Config_Switch(6) = 1
        InitValue_Config_Switch(7) = 1

        ' Module opens with 0, 1, 0 and then 318 at index 3, the only value in 0 to 12 above 8.
        InitValue_Config_Module(0) = 0
        InitValue_Config_Module(1) = 1
        InitValue_Config_Module(2) = 0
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
        ' Indices 21 to 23 hold the same value three times, and 25 to 28 equal 29 to 32 word for
        ' word. These equalities exist only through the literals, so editing one copy leaves the
        ' other unchanged.
        InitValue_Config_Module(13) = 220
        InitValue_Config_Module(14) = 153
        InitValue_Config_Module(15) = 192
        InitValue_Config_Module(16) = 150
        InitValue_Config_Module(17) = 192
        InitValue_Config_Module(18) = 168
        InitValue_Config_Module(19) = 0
        InitValue_Config_Module(20) = 144
        InitValue_Config_Module(21) = 255
        InitValue_Config_Module(22) = 255
        InitValue_Config_Module(23) = 255
        InitValue_Config_Module(24) = 0
        InitValue_Config_Module(25) = 192
        InitValue_Config_Module(26) = 168
        InitValue_Config_Module(27) = 0
        InitValue_Config_Module(28) = 1
        InitValue_Config_Module(29) = 192
        InitValue_Config_Module(30) = 168
        InitValue_Config_Module(31) = 0
        InitValue_Config_Module(32) = 1
        ' Indices 33 to 59 are 27 consecutive zeros, the longest zero run in this block, ending
        ' just before the 300 at 60.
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
        InitValue_Config_Module(60) = 300
        InitValue_Config_Module(61) = 0
        InitValue_Config_Module(62) = 0
        ' Indices 63 to 66 and 67 to 70 are two 4-word runs that both end in 4, 0, 2, with first
        ' words 3 and 10. Indices 71 and 72 hold 0 and 1.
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

        ' Indices 73 to 76 are zeros, 77 and 78 hold 1, and 79 holds 240, the word just before the
        ' groups at 80.
        InitValue_Config_Module(73) = 0
        InitValue_Config_Module(74) = 0
        InitValue_Config_Module(75) = 0
        InitValue_Config_Module(76) = 0
        InitValue_Config_Module(77) = 1
        InitValue_Config_Module(78) = 1
        InitValue_Config_Module(79) = 240
        ' Indices 80 to 99 are four 5-word groups of a, v1, v2, 60, a. The two groups using 1200
        ' and 1150 and the two using 850 and 900 differ only in a, which is 1 in the first of each
        ' pair and 0 in the second.
        InitValue_Config_Module(80) = 1
        InitValue_Config_Module(81) = 1200
        InitValue_Config_Module(82) = 1150
        InitValue_Config_Module(83) = 60
        InitValue_Config_Module(84) = 1

        InitValue_Config_Module(85) = 0
        InitValue_Config_Module(86) = 1200
        InitValue_Config_Module(87) = 1150
        InitValue_Config_Module(88) = 60
        InitValue_Config_Module(89) = 0

        InitValue_Config_Module(90) = 1
        InitValue_Config_Module(91) = 850
        InitValue_Config_Module(92) = 900
        InitValue_Config_Module(93) = 60
        InitValue_Config_Module(94) = 1

        InitValue_Config_Module(95) = 0
        InitValue_Config_Module(96) = 850
        InitValue_Config_Module(97) = 900
        InitValue_Config_Module(98) = 60
        ' Index 99 is the closing word of the fourth group and the upper bound, the last of the
        ' 100 words passed to BigConfig_Module.
        InitValue_Config_Module(99) = 0

        ' The Sensor block holds five copies of the 36-value sequence (two runs of ten plus a
        ' 16-value table), starting at 4, 61, 110, 163 and 212. The gaps between copies are 57,
        ' 49, 53 and 49, so there is no fixed stride and each copy has to be found by its index.
        ' The words between copies differ from copy to copy.
        InitValue_Config_Sensor(0) = 0
        ' Indices 0 to 3 are four zeros ahead of the first copy, which is why that copy starts at
        ' 4 rather than 0.
        InitValue_Config_Sensor(1) = 0
        InitValue_Config_Sensor(2) = 0
        InitValue_Config_Sensor(3) = 0
        ' First copy, 4 to 39. Its run of ten is 100, 90, 5, 7, 0 then 90, 80, 5, 1, 0: two 5-word
        ' halves whose second value is 10 below the first.
        InitValue_Config_Sensor(4) = 100
        InitValue_Config_Sensor(5) = 90
        InitValue_Config_Sensor(6) = 5
        InitValue_Config_Sensor(7) = 7
        InitValue_Config_Sensor(8) = 0
        InitValue_Config_Sensor(9) = 90
        InitValue_Config_Sensor(10) = 80
        InitValue_Config_Sensor(11) = 5
        InitValue_Config_Sensor(12) = 1
        InitValue_Config_Sensor(13) = 0

        ' The second run of ten, 14 to 23, is 10, 20, 5, 7, 0 then 20, 30, 5, 1, 0, with the
        ' second value 10 above the first. Both runs end their halves in 5, 7, 0 and 5, 1, 0.
        InitValue_Config_Sensor(14) = 10
        InitValue_Config_Sensor(15) = 20
        InitValue_Config_Sensor(16) = 5
        InitValue_Config_Sensor(17) = 7
        InitValue_Config_Sensor(18) = 0
        InitValue_Config_Sensor(19) = 20
        InitValue_Config_Sensor(20) = 30
        InitValue_Config_Sensor(21) = 5
        InitValue_Config_Sensor(22) = 1
        InitValue_Config_Sensor(23) = 0

        ' The 16-value table of the first copy fills 24 to 39 and ends at 0. The same table
        ' appears at 81, 130, 183 and 232 and in every EXPAIN8 block.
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

        ' Indices 40 to 60 lie between the first and second copies. Their only nonzero words are
        ' 50 at index 50, and 55, 60, 80, 75, 60 at 51, 52, 54, 55 and 56.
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
        InitValue_Config_Sensor(50) = 50

        InitValue_Config_Sensor(51) = 55
        InitValue_Config_Sensor(52) = 60
        InitValue_Config_Sensor(53) = 0
        InitValue_Config_Sensor(54) = 80
        InitValue_Config_Sensor(55) = 75
        InitValue_Config_Sensor(56) = 60
        InitValue_Config_Sensor(57) = 0
        InitValue_Config_Sensor(58) = 0
        InitValue_Config_Sensor(59) = 0
        InitValue_Config_Sensor(60) = 0

        ' Second copy, 61 to 96. Offset 20 of this copy, index 81, starts its table.
        InitValue_Config_Sensor(61) = 100
        InitValue_Config_Sensor(62) = 90
        InitValue_Config_Sensor(63) = 5
        InitValue_Config_Sensor(64) = 7
        InitValue_Config_Sensor(65) = 0
        InitValue_Config_Sensor(66) = 90
        InitValue_Config_Sensor(67) = 80
        InitValue_Config_Sensor(68) = 5
        InitValue_Config_Sensor(69) = 1
        InitValue_Config_Sensor(70) = 0

        InitValue_Config_Sensor(71) = 10
        InitValue_Config_Sensor(72) = 20
        InitValue_Config_Sensor(73) = 5
        InitValue_Config_Sensor(74) = 7
        InitValue_Config_Sensor(75) = 0
        InitValue_Config_Sensor(76) = 20
        InitValue_Config_Sensor(77) = 30
        InitValue_Config_Sensor(78) = 5
        InitValue_Config_Sensor(79) = 1
        InitValue_Config_Sensor(80) = 0

        InitValue_Config_Sensor(81) = 21
        InitValue_Config_Sensor(82) = 28
        InitValue_Config_Sensor(83) = 39
        InitValue_Config_Sensor(84) = 56
        InitValue_Config_Sensor(85) = 116
        InitValue_Config_Sensor(86) = 258
        InitValue_Config_Sensor(87) = 300
        InitValue_Config_Sensor(88) = 140
        InitValue_Config_Sensor(89) = 110
        InitValue_Config_Sensor(90) = 100
        InitValue_Config_Sensor(91) = 90
        InitValue_Config_Sensor(92) = 80
        InitValue_Config_Sensor(93) = 60
        InitValue_Config_Sensor(94) = 40
        InitValue_Config_Sensor(95) = 20
        InitValue_Config_Sensor(96) = 0

        ' Indices 97 to 109 are 13 zeros. Unlike the gaps after the first and third copies, this
        ' one holds no nonzero word.
        InitValue_Config_Sensor(97) = 0
        InitValue_Config_Sensor(98) = 0
        InitValue_Config_Sensor(99) = 0
        InitValue_Config_Sensor(100) = 0
        InitValue_Config_Sensor(101) = 0
        InitValue_Config_Sensor(102) = 0
        InitValue_Config_Sensor(103) = 0
        InitValue_Config_Sensor(104) = 0
        InitValue_Config_Sensor(105) = 0
        InitValue_Config_Sensor(106) = 0
        InitValue_Config_Sensor(107) = 0
        InitValue_Config_Sensor(108) = 0
        InitValue_Config_Sensor(109) = 0

        ' Third copy, 110 to 145, only 49 words after the second, the same spacing as between the
        ' fourth and fifth copies.
        InitValue_Config_Sensor(110) = 100
        InitValue_Config_Sensor(111) = 90
        InitValue_Config_Sensor(112) = 5
        InitValue_Config_Sensor(113) = 7
        InitValue_Config_Sensor(114) = 0
        InitValue_Config_Sensor(115) = 90
        InitValue_Config_Sensor(116) = 80
        InitValue_Config_Sensor(117) = 5
        InitValue_Config_Sensor(118) = 1
        InitValue_Config_Sensor(119) = 0

        InitValue_Config_Sensor(120) = 10
        InitValue_Config_Sensor(121) = 20
        InitValue_Config_Sensor(122) = 5
        InitValue_Config_Sensor(123) = 7
        InitValue_Config_Sensor(124) = 0
        InitValue_Config_Sensor(125) = 20
        InitValue_Config_Sensor(126) = 30
        InitValue_Config_Sensor(127) = 5
        InitValue_Config_Sensor(128) = 1
        InitValue_Config_Sensor(129) = 0

        InitValue_Config_Sensor(130) = 21
        InitValue_Config_Sensor(131) = 28
        InitValue_Config_Sensor(132) = 39
        InitValue_Config_Sensor(133) = 56
        InitValue_Config_Sensor(134) = 116
        InitValue_Config_Sensor(135) = 258
        InitValue_Config_Sensor(136) = 300
        InitValue_Config_Sensor(137) = 140
        InitValue_Config_Sensor(138) = 110
        InitValue_Config_Sensor(139) = 100
        InitValue_Config_Sensor(140) = 90
        InitValue_Config_Sensor(141) = 80
        InitValue_Config_Sensor(142) = 60
        InitValue_Config_Sensor(143) = 40
        InitValue_Config_Sensor(144) = 20
        InitValue_Config_Sensor(145) = 0

        ' Indices 146 to 162 lie between the third and fourth copies. Only 156, 157 and 158 are
        ' nonzero, holding 10, 80 and 60.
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
        InitValue_Config_Sensor(159) = 0
        InitValue_Config_Sensor(160) = 0
        InitValue_Config_Sensor(161) = 0
        InitValue_Config_Sensor(162) = 0

        ' Fourth copy, 163 to 198, 53 words after the third.
        InitValue_Config_Sensor(163) = 100
        InitValue_Config_Sensor(164) = 90
        InitValue_Config_Sensor(165) = 5
        InitValue_Config_Sensor(166) = 7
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

        ' Indices 199 to 211 are 13 zeros, the same length and content as the gap from 97 to 109.
        InitValue_Config_Sensor(199) = 0
        InitValue_Config_Sensor(200) = 0
        InitValue_Config_Sensor(201) = 0
        InitValue_Config_Sensor(202) = 0
        InitValue_Config_Sensor(203) = 0
        InitValue_Config_Sensor(204) = 0
        InitValue_Config_Sensor(205) = 0
        InitValue_Config_Sensor(206) = 0
        InitValue_Config_Sensor(207) = 0
        InitValue_Config_Sensor(208) = 0
        InitValue_Config_Sensor(209) = 0

        InitValue_Config_Sensor(210) = 0
        InitValue_Config_Sensor(211) = 0
        ' The fifth copy starts at this 100 even though the blank line falls after it. Its first
        ' run of ten is 212 to 221.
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

        ' Indices 248 to 259 are 12 zeros between the end of the fifth copy at 247 and the runs
        ' that start at 260.
        InitValue_Config_Sensor(248) = 0
        InitValue_Config_Sensor(249) = 0
        InitValue_Config_Sensor(250) = 0
        InitValue_Config_Sensor(251) = 0
        InitValue_Config_Sensor(252) = 0
        InitValue_Config_Sensor(253) = 0
        InitValue_Config_Sensor(254) = 0
        InitValue_Config_Sensor(255) = 0
        InitValue_Config_Sensor(256) = 0
        InitValue_Config_Sensor(257) = 0
        InitValue_Config_Sensor(258) = 0
        InitValue_Config_Sensor(259) = 0

        ' Indices 260 to 284 and 285 to 306 follow one shape 25 words apart. First come seven 100,
        ' 0 pairs (14 words), then a single 0, then seven 100s. The first copy has three more
        ' zeros at 282 to 284; the second ends at 306, the upper bound.
        InitValue_Config_Sensor(260) = 100
        InitValue_Config_Sensor(261) = 0
        InitValue_Config_Sensor(262) = 100
        InitValue_Config_Sensor(263) = 0
        InitValue_Config_Sensor(264) = 100
        InitValue_Config_Sensor(265) = 0
        InitValue_Config_Sensor(266) = 100
        InitValue_Config_Sensor(267) = 0

        ' The blank line above splits the seven pairs: pairs 1 to 4 sit at 260 to 267 and pairs 5
        ' to 7 at 268 to 273.
        InitValue_Config_Sensor(268) = 100
        InitValue_Config_Sensor(269) = 0
        InitValue_Config_Sensor(270) = 100
        InitValue_Config_Sensor(271) = 0
        InitValue_Config_Sensor(272) = 100
        InitValue_Config_Sensor(273) = 0

        ' Index 274 is the single 0 between the pairs and the 100s. Index 273 just before it is
        ' also 0, so two zeros sit side by side here.
        InitValue_Config_Sensor(274) = 0
        InitValue_Config_Sensor(275) = 100
        InitValue_Config_Sensor(276) = 100
        InitValue_Config_Sensor(277) = 100
        InitValue_Config_Sensor(278) = 100
        InitValue_Config_Sensor(279) = 100
        InitValue_Config_Sensor(280) = 100
        InitValue_Config_Sensor(281) = 100
        InitValue_Config_Sensor(282) = 0
        InitValue_Config_Sensor(283) = 0
        InitValue_Config_Sensor(284) = 0

        ' The second run starts here, at 285 = 260 + 25. Its pair section, 285 to 298, has the
        ' same 100 and 0 positions as 260 to 273, shifted by 25.
        InitValue_Config_Sensor(285) = 100
        InitValue_Config_Sensor(286) = 0
        InitValue_Config_Sensor(287) = 100
        InitValue_Config_Sensor(288) = 0
        InitValue_Config_Sensor(289) = 100
        InitValue_Config_Sensor(290) = 0
        InitValue_Config_Sensor(291) = 100
        InitValue_Config_Sensor(292) = 0
        InitValue_Config_Sensor(293) = 100

        ' The blank line above falls inside a pair: 293 holds the 100 and 294 the 0 of this run's
        ' fifth pair.
        InitValue_Config_Sensor(294) = 0
        InitValue_Config_Sensor(295) = 100
        InitValue_Config_Sensor(296) = 0
        InitValue_Config_Sensor(297) = 100
        InitValue_Config_Sensor(298) = 0

        ' Index 299 is this run's single 0, matching 274 in the first run, and 300 to 306 are its
        ' seven 100s.
        InitValue_Config_Sensor(299) = 0
        InitValue_Config_Sensor(300) = 100
        InitValue_Config_Sensor(301) = 100
        InitValue_Config_Sensor(302) = 100
        InitValue_Config_Sensor(303) = 100
        InitValue_Config_Sensor(304) = 100
        InitValue_Config_Sensor(305) = 100
        ' Index 306 is the upper bound, the last of the 307 words passed to BigConfig_Sensor.
        InitValue_Config_Sensor(306) = 100

        ' The Input block is 10 groups of 15 words, and 10 * 15 = 150 matches its length. Offset 4
        ' of every group holds 20, at indices 4, 19, 34 and so on up to 139. Groups 4 and 6 to 9
        ' put 3 and 4 at offsets 2 and 3, as each EXPInput group does. The first words of groups
        ' 0, 3 and 5 hold 28, 13 and 44.
        InitValue_Config_Input(0) = 28
        ' Group 0 spans 0 to 14. Only index 0 (28) and index 4 (20) are nonzero, and offsets 2 and
        ' 3 stay 0.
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
        InitValue_Config_Input(15) = 0
        InitValue_Config_Input(16) = 0
        InitValue_Config_Input(17) = 0
        InitValue_Config_Input(18) = 0

        ' The blank line above is not a group boundary: group 1 spans 15 to 29, and 19 is its
        ' offset 4. Any word is at index 15 * group + offset, so group 7 offset 4 is 105 + 4 =
        ' 109.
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
        InitValue_Config_Input(30) = 0
        InitValue_Config_Input(31) = 0
        InitValue_Config_Input(32) = 0
        InitValue_Config_Input(33) = 0

        ' Index 34 is offset 4 of group 2, which spans 30 to 44. Index 44, written on its own
        ' below, is that group's last word.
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

        ' Group 3 spans 45 to 59. Like groups 0 to 2 and 5, it keeps offsets 2 and 3 at 0.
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
        InitValue_Config_Input(60) = 0
        InitValue_Config_Input(61) = 0

        ' Group 4 began at 60 on the lines above, and 62, 63 and 64 are its offsets 2, 3 and 4.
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

        ' Group 5 spans 75 to 89. Its offsets 2 and 3 (77 and 78) are 0, while its neighbours,
        ' groups 4 and 6, hold 3 and 4 there.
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

        ' Group 6 begins at 90 above this blank line. Index 91 is its offset 1, and 92 to 94 hold
        ' its 3, 4, 20.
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
        ' Group 7 starts at 105 with 0, and 107 to 109 carry its 3, 4, 20.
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

        ' Group 8 spans 120 to 134, and the blank line above falls two words into it, just before
        ' its offset 2.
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

        ' Group 9 spans 135 to 149 and is the last group. Indices 137 to 139 hold its 3, 4, 20.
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
        ' Index 149 is offset 14 of group 9 and the upper bound, so 10 * 15 = 150 words reach
        ' BigConfig_Input.
        InitValue_Config_Input(149) = 0

        ' Only indices 1, 17, 19 and 20 are nonzero here. The rest are still written as zero so
        ' that another call to SetInitvalue puts back any value changed since the last call.
        InitValue_Config_Output(0) = 0
        InitValue_Config_Output(1) = 48
        InitValue_Config_Output(2) = 0
        InitValue_Config_Output(3) = 0
        InitValue_Config_Output(4) = 0
        InitValue_Config_Output(5) = 0
        InitValue_Config_Output(6) = 0
        InitValue_Config_Output(7) = 0
        InitValue_Config_Output(8) = 0
        InitValue_Config_Output(9) = 0
        InitValue_Config_Output(10) = 0
        InitValue_Config_Output(11) = 0
        InitValue_Config_Output(12) = 0
        InitValue_Config_Output(13) = 0
        InitValue_Config_Output(14) = 0
        InitValue_Config_Output(15) = 0
        InitValue_Config_Output(16) = 0
        ' Index 17 holds 30. The next nonzero word, 29 at 19, follows after a single 0.
        InitValue_Config_Output(17) = 30

        InitValue_Config_Output(18) = 0
        InitValue_Config_Output(19) = 29
        ' Index 20 holds 2, the last nonzero word. Indices 21 to 185, 165 words in all, are zero.
        InitValue_Config_Output(20) = 2
        InitValue_Config_Output(21) = 0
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
        ' Index 185 is the upper bound, and the count 186 includes every zero word down to here.
        InitValue_Config_Output(185) = 0

        ' Indices 0 to 3 hold 0, 1, 2 and 3 in order, and indices 4 to 17 are fourteen copies of
        ' 500.
        InitValue_Config_Energy(0) = 0
        InitValue_Config_Energy(1) = 1
        InitValue_Config_Energy(2) = 2
        InitValue_Config_Energy(3) = 3
        InitValue_Config_Energy(4) = 500

        InitValue_Config_Energy(5) = 500
        InitValue_Config_Energy(6) = 500
        InitValue_Config_Energy(7) = 500
        InitValue_Config_Energy(8) = 500
        InitValue_Config_Energy(9) = 500
        InitValue_Config_Energy(10) = 500
        InitValue_Config_Energy(11) = 500
        InitValue_Config_Energy(12) = 500
        InitValue_Config_Energy(13) = 500
        InitValue_Config_Energy(14) = 500
        InitValue_Config_Energy(15) = 500
        InitValue_Config_Energy(16) = 500
        InitValue_Config_Energy(17) = 500
        ' Index 18 is 0 and ends the run of 500s at 17. Only one more 500 appears in this block,
        ' at 115.
        InitValue_Config_Energy(18) = 0

        ' Indices 19 to 36 hold small values, none above 6, with 3, 4, 5 and 6 at 27, 29, 32 and
        ' 35. Indices 37 to 41 are zeros before the first 30 at 42.
        InitValue_Config_Energy(19) = 5
        InitValue_Config_Energy(20) = 1
        InitValue_Config_Energy(21) = 1
        InitValue_Config_Energy(22) = 1
        InitValue_Config_Energy(23) = 1
        InitValue_Config_Energy(24) = 2
        InitValue_Config_Energy(25) = 2
        InitValue_Config_Energy(26) = 2
        InitValue_Config_Energy(27) = 3
        InitValue_Config_Energy(28) = 2
        InitValue_Config_Energy(29) = 4
        InitValue_Config_Energy(30) = 2
        InitValue_Config_Energy(31) = 0
        InitValue_Config_Energy(32) = 5
        InitValue_Config_Energy(33) = 1
        InitValue_Config_Energy(34) = 0
        InitValue_Config_Energy(35) = 6
        InitValue_Config_Energy(36) = 1
        InitValue_Config_Energy(37) = 0
        InitValue_Config_Energy(38) = 0
        InitValue_Config_Energy(39) = 0
        InitValue_Config_Energy(40) = 0
        InitValue_Config_Energy(41) = 0
        ' The value 30 sits at every fifth index in three runs: 42 to 62, 68 to 88 and 94 to 114.
        ' Each run starts 26 after the previous one, and every other word in this range is zero.
        InitValue_Config_Energy(42) = 30
        InitValue_Config_Energy(43) = 0
        InitValue_Config_Energy(44) = 0
        InitValue_Config_Energy(45) = 0
        InitValue_Config_Energy(46) = 0

        InitValue_Config_Energy(47) = 30
        InitValue_Config_Energy(48) = 0
        InitValue_Config_Energy(49) = 0
        InitValue_Config_Energy(50) = 0
        InitValue_Config_Energy(51) = 0
        InitValue_Config_Energy(52) = 30
        InitValue_Config_Energy(53) = 0
        InitValue_Config_Energy(54) = 0
        InitValue_Config_Energy(55) = 0
        InitValue_Config_Energy(56) = 0
        InitValue_Config_Energy(57) = 30
        InitValue_Config_Energy(58) = 0
        InitValue_Config_Energy(59) = 0
        InitValue_Config_Energy(60) = 0
        InitValue_Config_Energy(61) = 0
        InitValue_Config_Energy(62) = 30
        InitValue_Config_Energy(63) = 0
        InitValue_Config_Energy(64) = 0
        InitValue_Config_Energy(65) = 0
        InitValue_Config_Energy(66) = 0
        ' Index 67 is the extra zero that breaks the every-fifth pattern: 62 + 5 would be 67, but
        ' the next 30 sits at 68. Index 93 likewise sits between 88 and 94.
        InitValue_Config_Energy(67) = 0
        InitValue_Config_Energy(68) = 30
        InitValue_Config_Energy(69) = 0
        InitValue_Config_Energy(70) = 0
        InitValue_Config_Energy(71) = 0
        InitValue_Config_Energy(72) = 0
        InitValue_Config_Energy(73) = 30
        InitValue_Config_Energy(74) = 0
        InitValue_Config_Energy(75) = 0
        InitValue_Config_Energy(76) = 0
        InitValue_Config_Energy(77) = 0
        InitValue_Config_Energy(78) = 30
        InitValue_Config_Energy(79) = 0
        InitValue_Config_Energy(80) = 0
        InitValue_Config_Energy(81) = 0
        InitValue_Config_Energy(82) = 0
        InitValue_Config_Energy(83) = 30
        InitValue_Config_Energy(84) = 0
        InitValue_Config_Energy(85) = 0
        InitValue_Config_Energy(86) = 0
        InitValue_Config_Energy(87) = 0
        InitValue_Config_Energy(88) = 30
        InitValue_Config_Energy(89) = 0
        InitValue_Config_Energy(90) = 0
        InitValue_Config_Energy(91) = 0
        InitValue_Config_Energy(92) = 0
        InitValue_Config_Energy(93) = 0
        InitValue_Config_Energy(94) = 30
        InitValue_Config_Energy(95) = 0
        InitValue_Config_Energy(96) = 0
        InitValue_Config_Energy(97) = 0
        InitValue_Config_Energy(98) = 0
        InitValue_Config_Energy(99) = 30
        InitValue_Config_Energy(100) = 0
        InitValue_Config_Energy(101) = 0
        InitValue_Config_Energy(102) = 0
        InitValue_Config_Energy(103) = 0
        InitValue_Config_Energy(104) = 30
        InitValue_Config_Energy(105) = 0
        InitValue_Config_Energy(106) = 0
        InitValue_Config_Energy(107) = 0
        InitValue_Config_Energy(108) = 0
        InitValue_Config_Energy(109) = 30
        InitValue_Config_Energy(110) = 0
        InitValue_Config_Energy(111) = 0
        InitValue_Config_Energy(112) = 0
        InitValue_Config_Energy(113) = 0
        InitValue_Config_Energy(114) = 30

        ' Index 115 follows the last 30 at 114 and holds 500. Indices 116 to 118 are zeros, and
        ' 119 and 120 hold 600 twice.
        InitValue_Config_Energy(115) = 500
        InitValue_Config_Energy(116) = 0
        InitValue_Config_Energy(117) = 0
        InitValue_Config_Energy(118) = 0
        InitValue_Config_Energy(119) = 600
        InitValue_Config_Energy(120) = 600
        ' Indices 121 to 127 hold 80, 10, 30, 100, 0, 30, 100, so the pair 30, 100 appears at both
        ' 123 and 126. Six more 100s follow at 128 to 133.
        InitValue_Config_Energy(121) = 80
        InitValue_Config_Energy(122) = 10
        InitValue_Config_Energy(123) = 30
        InitValue_Config_Energy(124) = 100
        InitValue_Config_Energy(125) = 0
        InitValue_Config_Energy(126) = 30
        InitValue_Config_Energy(127) = 100

        InitValue_Config_Energy(128) = 100
        InitValue_Config_Energy(129) = 100
        InitValue_Config_Energy(130) = 100
        InitValue_Config_Energy(131) = 100
        InitValue_Config_Energy(132) = 100
        InitValue_Config_Energy(133) = 100
        InitValue_Config_Energy(134) = 0

        ' From index 140 a 16-word pattern repeats three times, at 140, 156 and 172. Each copy is
        ' 0, 10, 40 and five 60s, then 0, 0, 80 and five 100s. The last copy ends at 187.
        InitValue_Config_Energy(135) = 0
        InitValue_Config_Energy(136) = 0
        InitValue_Config_Energy(137) = 0
        InitValue_Config_Energy(138) = 0
        InitValue_Config_Energy(139) = 0
        InitValue_Config_Energy(140) = 0
        InitValue_Config_Energy(141) = 10

        InitValue_Config_Energy(142) = 40
        InitValue_Config_Energy(143) = 60
        InitValue_Config_Energy(144) = 60
        InitValue_Config_Energy(145) = 60
        InitValue_Config_Energy(146) = 60
        InitValue_Config_Energy(147) = 60

        ' The second half of each copy, here 148 to 155, opens with 0, 0, 80 where the first half
        ' opens with 0, 10, 40. Both halves end in five equal words.
        InitValue_Config_Energy(148) = 0
        InitValue_Config_Energy(149) = 0
        InitValue_Config_Energy(150) = 80
        InitValue_Config_Energy(151) = 100
        InitValue_Config_Energy(152) = 100
        InitValue_Config_Energy(153) = 100
        InitValue_Config_Energy(154) = 100
        InitValue_Config_Energy(155) = 100

        ' The second copy, 156 to 171, starts at 140 + 16.
        InitValue_Config_Energy(156) = 0
        InitValue_Config_Energy(157) = 10
        InitValue_Config_Energy(158) = 40
        InitValue_Config_Energy(159) = 60
        InitValue_Config_Energy(160) = 60
        InitValue_Config_Energy(161) = 60
        InitValue_Config_Energy(162) = 60
        InitValue_Config_Energy(163) = 60

        InitValue_Config_Energy(164) = 0
        InitValue_Config_Energy(165) = 0
        InitValue_Config_Energy(166) = 80
        InitValue_Config_Energy(167) = 100
        InitValue_Config_Energy(168) = 100
        InitValue_Config_Energy(169) = 100
        InitValue_Config_Energy(170) = 100
        InitValue_Config_Energy(171) = 100

        ' The third copy, 172 to 187, starts at 140 + 32. An edit to one copy reaches the others
        ' only if it is made to each by hand.
        InitValue_Config_Energy(172) = 0
        InitValue_Config_Energy(173) = 10
        InitValue_Config_Energy(174) = 40
        InitValue_Config_Energy(175) = 60
        InitValue_Config_Energy(176) = 60
        InitValue_Config_Energy(177) = 60
        InitValue_Config_Energy(178) = 60
        InitValue_Config_Energy(179) = 60

        InitValue_Config_Energy(180) = 0
        InitValue_Config_Energy(181) = 0
        InitValue_Config_Energy(182) = 80
        InitValue_Config_Energy(183) = 100
        InitValue_Config_Energy(184) = 100
        InitValue_Config_Energy(185) = 100
        InitValue_Config_Energy(186) = 100
        InitValue_Config_Energy(187) = 100

        ' From index 189 a pattern of 100, 1500, five 2000s, 0, 0, 100 and then zeros repeats at
        ' 189, 205 and 221, each 16 apart. The third copy has only five trailing zeros, ending at
        ' 235, because index 236 starts the next group.
        InitValue_Config_Energy(188) = 0
        InitValue_Config_Energy(189) = 100
        InitValue_Config_Energy(190) = 1500
        InitValue_Config_Energy(191) = 2000
        InitValue_Config_Energy(192) = 2000
        InitValue_Config_Energy(193) = 2000
        InitValue_Config_Energy(194) = 2000
        InitValue_Config_Energy(195) = 2000
        InitValue_Config_Energy(196) = 0
        InitValue_Config_Energy(197) = 0
        InitValue_Config_Energy(198) = 100
        InitValue_Config_Energy(199) = 0
        InitValue_Config_Energy(200) = 0
        InitValue_Config_Energy(201) = 0
        InitValue_Config_Energy(202) = 0
        InitValue_Config_Energy(203) = 0
        InitValue_Config_Energy(204) = 0

        ' The second copy starts at 205 = 189 + 16. In each copy, 100 sits at offsets 0 and 9,
        ' 1500 at offset 1, and 2000 at offsets 2 to 6.
        InitValue_Config_Energy(205) = 100
        InitValue_Config_Energy(206) = 1500
        InitValue_Config_Energy(207) = 2000
        InitValue_Config_Energy(208) = 2000
        InitValue_Config_Energy(209) = 2000
        InitValue_Config_Energy(210) = 2000
        InitValue_Config_Energy(211) = 2000
        InitValue_Config_Energy(212) = 0
        InitValue_Config_Energy(213) = 0
        InitValue_Config_Energy(214) = 100
        InitValue_Config_Energy(215) = 0
        InitValue_Config_Energy(216) = 0
        InitValue_Config_Energy(217) = 0
        InitValue_Config_Energy(218) = 0
        InitValue_Config_Energy(219) = 0
        InitValue_Config_Energy(220) = 0

        ' The third copy starts at 221 = 189 + 32.
        InitValue_Config_Energy(221) = 100
        InitValue_Config_Energy(222) = 1500
        InitValue_Config_Energy(223) = 2000
        InitValue_Config_Energy(224) = 2000
        InitValue_Config_Energy(225) = 2000
        InitValue_Config_Energy(226) = 2000
        InitValue_Config_Energy(227) = 2000
        InitValue_Config_Energy(228) = 0
        InitValue_Config_Energy(229) = 0
        InitValue_Config_Energy(230) = 100
        InitValue_Config_Energy(231) = 0
        InitValue_Config_Energy(232) = 0
        InitValue_Config_Energy(233) = 0
        InitValue_Config_Energy(234) = 0
        InitValue_Config_Energy(235) = 0

        ' Two identical triples of 200, 150, 150, at 236 and 239.
        InitValue_Config_Energy(236) = 200
        InitValue_Config_Energy(237) = 150
        InitValue_Config_Energy(238) = 150
        InitValue_Config_Energy(239) = 200
        InitValue_Config_Energy(240) = 150
        InitValue_Config_Energy(241) = 150

        ' Indices 242 to 246 take only 0 or 1.
        InitValue_Config_Energy(242) = 1
        InitValue_Config_Energy(243) = 1
        InitValue_Config_Energy(244) = 1
        InitValue_Config_Energy(245) = 0
        InitValue_Config_Energy(246) = 1

        ' Indices 247 to 250 hold 100, 60, 100, 100. Index 250 is the upper bound and the last of
        ' the 251 words passed to BigConfig_Energy.
        InitValue_Config_Energy(247) = 100
        InitValue_Config_Energy(248) = 60
        InitValue_Config_Energy(249) = 100
        InitValue_Config_Energy(250) = 100

        ' Index 0 holds 0 and index 1 holds 1. These two leading words are written outside the
        ' loop so that the loop's groups can start at 2.
        InitValue_Config_EXPInput(0) = 0
        InitValue_Config_EXPInput(1) = 1
        ' EXPInput holds two leading words and then 16 groups of 15 words each. Group j starts at
        ' index 2 + j * 15, so j = 15 ends at 2 + 225 + 14 = 241, the array's upper bound. If the
        ' stride, the group count or the number of assignments in the body changes, 2 + 16 * 15 =
        ' 242 must still equal the array length and the count passed to BigConfig.
        For j As Integer = 0 To 15
            ' Per group, offsets 2, 3 and 4 hold 3, 4 and 20 and the rest are zero. This is the
            ' same layout as the Input groups at 60, 90, 105, 120 and 135.
            InitValue_Config_EXPInput(2 + j * 15) = 0
            InitValue_Config_EXPInput(3 + j * 15) = 0
            ' Offset 2 of the group appears as 4 + j * 15 in the code because the 2 leading words
            ' are added to every group offset: group offset k is written at index 2 + k + j * 15.
            InitValue_Config_EXPInput(4 + j * 15) = 3
            InitValue_Config_EXPInput(5 + j * 15) = 4
            InitValue_Config_EXPInput(6 + j * 15) = 20
            InitValue_Config_EXPInput(7 + j * 15) = 0
            InitValue_Config_EXPInput(8 + j * 15) = 0
            InitValue_Config_EXPInput(9 + j * 15) = 0
            InitValue_Config_EXPInput(10 + j * 15) = 0
            InitValue_Config_EXPInput(11 + j * 15) = 0
            InitValue_Config_EXPInput(12 + j * 15) = 0
            InitValue_Config_EXPInput(13 + j * 15) = 0
            InitValue_Config_EXPInput(14 + j * 15) = 0
            InitValue_Config_EXPInput(15 + j * 15) = 0
            ' The last write of a pass, 16 + j * 15, is exactly one below the next pass's first
            ' write, 2 + (j + 1) * 15, so the groups neither overlap nor leave gaps.
            InitValue_Config_EXPInput(16 + j * 15) = 0
        Next

        InitValue_Config_EXPOutput(0) = 0
        InitValue_Config_EXPOutput(1) = 1
        ' EXPOutput holds two leading words and then 16 pairs, so 2 + 16 * 2 = 34 words. For j =
        ' 15 the loop writes indices 32 and 33, the last two elements.
        For j As Integer = 0 To 15
            ' Both words of every pair are zero, so the loop's effect is to reset words 2 to 33.
            ' For example, j = 4 writes indices 10 and 11.
            InitValue_Config_EXPOutput(2 + j * 2) = 0
            InitValue_Config_EXPOutput(3 + j * 2) = 0
        Next

        ' All three expansion blocks open with the same two words, 0 then 1, before their repeated
        ' groups. The 2 + j * stride offsets in the loops assume exactly these two leading words.
        InitValue_Config_EXPAIN8(0) = 0
        InitValue_Config_EXPAIN8(1) = 1
        ' EXPAIN8 holds two leading words and then 8 channel blocks of 49 words. The body writes
        ' offsets 2 to 50, which is exactly 49 values per block. For j = 7 the last write is 50 +
        ' 343 = 393, the upper bound, so any extra offset would go past the end and throw
        ' IndexOutOfRangeException.
        For j As Integer = 0 To 7

            ' Offsets 2 to 5 of each channel are zero, and offsets 6 to 41 repeat the 36-value
            ' sequence that the Sensor block uses at index 4. That sequence is two runs of ten
            ' (100, 90, 5, 7, 0, 90, 80, 5, 1, 0 and 10, 20, 5, 7, 0, 20, 30, 5, 1, 0) followed by
            ' a 16-value table. A change to one copy has to be made to every copy that should stay
            ' in step.
            InitValue_Config_EXPAIN8(2 + j * 49) = 0
            InitValue_Config_EXPAIN8(3 + j * 49) = 0
            InitValue_Config_EXPAIN8(4 + j * 49) = 0
            InitValue_Config_EXPAIN8(5 + j * 49) = 0
            ' Offset 6 + j * 49 is the first word of the run of ten, as index 4 is in the first
            ' Sensor copy. The four zeros at offsets 2 to 5 correspond to the Sensor's indices 0
            ' to 3.
            InitValue_Config_EXPAIN8(6 + j * 49) = 100
            InitValue_Config_EXPAIN8(7 + j * 49) = 90
            InitValue_Config_EXPAIN8(8 + j * 49) = 5
            InitValue_Config_EXPAIN8(9 + j * 49) = 7
            InitValue_Config_EXPAIN8(10 + j * 49) = 0
            InitValue_Config_EXPAIN8(11 + j * 49) = 90
            InitValue_Config_EXPAIN8(12 + j * 49) = 80
            InitValue_Config_EXPAIN8(13 + j * 49) = 5
            InitValue_Config_EXPAIN8(14 + j * 49) = 1
            InitValue_Config_EXPAIN8(15 + j * 49) = 0

            ' The second run of ten sits at offsets 16 to 25, ten words after the first, as in
            ' each Sensor copy.
            InitValue_Config_EXPAIN8(16 + j * 49) = 10
            InitValue_Config_EXPAIN8(17 + j * 49) = 20
            InitValue_Config_EXPAIN8(18 + j * 49) = 5
            InitValue_Config_EXPAIN8(19 + j * 49) = 7
            InitValue_Config_EXPAIN8(20 + j * 49) = 0
            InitValue_Config_EXPAIN8(21 + j * 49) = 20
            InitValue_Config_EXPAIN8(22 + j * 49) = 30
            InitValue_Config_EXPAIN8(23 + j * 49) = 5
            InitValue_Config_EXPAIN8(24 + j * 49) = 1
            InitValue_Config_EXPAIN8(25 + j * 49) = 0

            ' The 16-value table is not monotonic (it rises to 300 and then falls to 0). Keep the
            ' values in this order; they are not meant to be sorted.
            InitValue_Config_EXPAIN8(26 + j * 49) = 21
            InitValue_Config_EXPAIN8(27 + j * 49) = 28
            InitValue_Config_EXPAIN8(28 + j * 49) = 39
            InitValue_Config_EXPAIN8(29 + j * 49) = 56
            InitValue_Config_EXPAIN8(30 + j * 49) = 116
            InitValue_Config_EXPAIN8(31 + j * 49) = 258
            InitValue_Config_EXPAIN8(32 + j * 49) = 300
            InitValue_Config_EXPAIN8(33 + j * 49) = 140
            InitValue_Config_EXPAIN8(34 + j * 49) = 110
            InitValue_Config_EXPAIN8(35 + j * 49) = 100
            InitValue_Config_EXPAIN8(36 + j * 49) = 90
            InitValue_Config_EXPAIN8(37 + j * 49) = 80
            InitValue_Config_EXPAIN8(38 + j * 49) = 60
            InitValue_Config_EXPAIN8(39 + j * 49) = 40
            InitValue_Config_EXPAIN8(40 + j * 49) = 20
            InitValue_Config_EXPAIN8(41 + j * 49) = 0

            ' Offsets 42 to 50 are nine zeros that close the block. Offset 50 + j * 49 is one
            ' below the next block's start, 2 + (j + 1) * 49 = 51 + j * 49.
            InitValue_Config_EXPAIN8(42 + j * 49) = 0
            InitValue_Config_EXPAIN8(43 + j * 49) = 0
            InitValue_Config_EXPAIN8(44 + j * 49) = 0
            InitValue_Config_EXPAIN8(45 + j * 49) = 0
            InitValue_Config_EXPAIN8(46 + j * 49) = 0
            InitValue_Config_EXPAIN8(47 + j * 49) = 0
            InitValue_Config_EXPAIN8(48 + j * 49) = 0
            InitValue_Config_EXPAIN8(49 + j * 49) = 0
            InitValue_Config_EXPAIN8(50 + j * 49) = 0

        Next

        ' Each count equals the declared upper bound plus one, because a VB array declared as
        ' X(44) has 45 elements, 0 to 44. A block that grows or shrinks needs its declaration, its
        ' assignments and this count changed together. BigConfig_Bus is built from the Mains array
        ' under the name "Config_Mains", and BigConfig_PVLoad from the Load array under
        ' "Config_Load". Trace a block by its array and name string, not by the field name.
        BigConfig_Bus = New BigConfig(InitValue_Config_Mains, Addr_Config_Bus, 45, "Config_Mains")
        ' Here the field, array, address constant and name string all carry Timer, unlike the Bus
        ' and PVLoad lines. The count 23 is the Timer bound 22 plus one.
        BigConfig_Timer = New BigConfig(InitValue_Config_Timer, Addr_Config_Timer, 23, "Config_Timer")
        ' PVSet is passed with 72, its bound 71 plus one. The near copy at 30 to 49 is part of
        ' this same object, not a separate block.
        BigConfig_PVSet = New BigConfig(InitValue_Config_PVSet, Addr_Config_PVSet, 72, "Config_PVSet")
        ' The count 74 covers Load indices 0 to 73. The address constant, Addr_Config_PVLoad,
        ' follows the field name, while the array and the name string follow Load.
        BigConfig_PVLoad = New BigConfig(InitValue_Config_Load, Addr_Config_PVLoad, 74, "Config_Load")
        ' The count 8 covers all Switch words, 0 to 7.
        BigConfig_Switch = New BigConfig(InitValue_Config_Switch, Addr_Config_Switch, 8, "Config_Switch")
        ' The count 100 covers Module indices 0 to 99, including the four groups at 80 to 99.
        BigConfig_Module = New BigConfig(InitValue_Config_Module, Addr_Config_Module, 100, "Config_Module")
        ' The count 307 covers Sensor indices 0 to 306, including the two 25-word-spaced runs at
        ' the end.
        BigConfig_Sensor = New BigConfig(InitValue_Config_Sensor, Addr_Config_Sensor, 307, "Config_Sensor")
        ' The count 150 is ten groups of 15, covering indices 0 to 149.
        BigConfig_Input = New BigConfig(InitValue_Config_Input, Addr_Config_Input, 150, "Config_Input")
        ' The count 186 passes every Output word, zeros included, covering indices 0 to 185.
        BigConfig_Output = New BigConfig(InitValue_Config_Output, Addr_Config_Output, 186, "Config_Output")

        ' These four blocks take literal start addresses (UInteger, UI suffix) instead of Addr_
        ' values. If each entry takes one address, the blocks stay apart: 4300 + 251 = 4551 <
        ' 5000, 5000 + 242 = 5242 < 6000, and 6000 + 34 = 6034 < 8100. Resizing a block means
        ' checking it against the next start.
        BigConfig_Energy = New BigConfig(InitValue_Config_Energy, 4300UI, 251, "Config_Energy")
        ' The count 242 is 2 + 16 * 15, the size the EXPInput loop fills.
        BigConfig_EXPInput = New BigConfig(InitValue_Config_EXPInput, 5000UI, 242, "Config_EXPInput")
        ' The count 34 is 2 + 16 * 2, the size the EXPOutput loop fills.
        BigConfig_EXPOutput = New BigConfig(InitValue_Config_EXPOutput, 6000UI, 34, "Config_EXPOutput")
        ' The count 394 is 2 + 8 * 49, the size the EXPAIN8 loop fills.
        BigConfig_EXPAIN8 = New BigConfig(InitValue_Config_EXPAIN8, 8100UI, 394, "Config_EXPAIN8")

    End Sub

End Module
