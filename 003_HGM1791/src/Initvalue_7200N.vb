''' <summary>
''' Holds the factory defaults for every parameter block. Each array is indexed from zero and holds
''' one UInt16 word per register of its block, so (0 To 13) means 14 words.
''' </summary>
Module Initvalue_7200N
    ''' <summary>
    ''' Each upper bound here is one less than the word count passed for the same block to BigConfig
    ''' at the end of SetInitvalue. For example, (0 To 13) pairs with 14. Resize both together, or
    ''' the object is handed a length that does not match its array.
    ''' </summary>
    Public InitValue_Config_1100(0 To 13) As UInt16
    ''' <summary>
    ''' Thirty-nine words, passed to BigConfig_1200 with count 39. Words 6 to 15 of this block equal
    ''' InitValue_Config_1300(15) to (24), an offset of nine, yet each array is filled on its own
    ''' lines, so the two stay equal only if both are edited.
    ''' </summary>
    Public InitValue_Config_1200(0 To 38) As UInt16
    ''' <summary>
    ''' Same length as block 1200, 39 words with count 39. Its defaults contain a repeated
    ''' eight-word run, described where words 29 onward are written.
    ''' </summary>
    Public InitValue_Config_1300(0 To 38) As UInt16

    ''' <summary>
    ''' Nineteen words, count 19. Word 2 is the one default in any block that depends on live data,
    ''' so its content after a call can differ from one call to the next.
    ''' </summary>
    Public InitValue_Config_1400(0 To 18) As UInt16
    ''' <summary>
    ''' Six words, count 6. Block 3000 has the same size.
    ''' </summary>
    Public InitValue_Config_1500(0 To 5) As UInt16
    ''' <summary>
    ''' Sixteen words, count 16. Thirteen of them default to zero.
    ''' </summary>
    Public InitValue_Config_1600(0 To 15) As UInt16
    ''' <summary>
    ''' 136 words, indices 0 to 135. This is the only block whose BigConfig gets a literal address
    ''' rather than a Mod_Enum_7200N member.
    ''' </summary>
    Public InitValue_Config_GSM_1700(0 To 135) As UInt16
    ''' <summary>
    ''' Ninety-four words, count 94. The last ten, indices 84 to 93, are the run of 8224.
    ''' </summary>
    Public InitValue_Config_1900(0 To 93) As UInt16
    ''' <summary>
    ''' 215 words, made of five groups of 43. The layout note inside the 2000 region gives the group
    ''' boundaries.
    ''' </summary>
    Public InitValue_Config_2000(0 To 214) As UInt16
    ''' <summary>
    ''' Forty-five words, count 45, laid out as three equal groups of 15.
    ''' </summary>
    Public InitValue_Config_2500(0 To 44) As UInt16
    ''' <summary>
    ''' Six words, count 6, with zero defaults at the even indices and nonzero defaults at the odd
    ''' ones.
    ''' </summary>
    Public InitValue_Config_3000(0 To 5) As UInt16
    ''' <summary>
    ''' Blocks 4000, 4100 and 4200 are declared alike, ten words each with count 10, and all three
    ''' receive the same defaults.
    ''' </summary>
    Public InitValue_Config_4000(0 To 9) As UInt16
    Public InitValue_Config_4100(0 To 9) As UInt16
    Public InitValue_Config_4200(0 To 9) As UInt16
    ''' <summary>
    ''' Four words, count 4.
    ''' </summary>
    Public InitValue_Config_4500(0 To 3) As UInt16
    ''' <summary>
    ''' Twenty-six words, indices 0 to 25, count 26. SetInitvalue writes indices 0 to 23, so 24 and
    ''' 25 carry whatever the array held before, which is zero on a first call.
    ''' </summary>
    Public InitValue_Config_4600(0 To 25) As UInt16
    ''' <summary>
    ''' Sixty-nine words, indices 0 to 68, count 69. Index 67 receives no assignment in
    ''' SetInitvalue, so it keeps its earlier content, which is zero on a first call.
    ''' </summary>
    Public InitValue_Config_4700(0 To 68) As UInt16
    ''' <summary>
    ''' Writes every default word, then builds a new BigConfig for each block from its array, then
    ''' refreshes the main window text. The arrays live at module level, so a second call overwrites
    ''' the same storage and replaces every BigConfig reference. A word not assigned in a call keeps
    ''' whatever it already held, which is zero before the first call.
    ''' </summary>
    Public Sub SetInitvalue()
#Region "1100"
        'Config_1100
        InitValue_Config_1100(0) = 1
        ' Eight of the fourteen words are nonzero: 0, 1, 3, 4, 5, 7, 8 and 10. Words 4 and 5, and
        ' words 7 and 8, are equal pairs of 10, and each pair is followed by a zero, at 6 and at
        ' 9.
        InitValue_Config_1100(1) = 1
        ' The zeros are written out rather than left to the array's initial state. Because the
        ' arrays persist between calls, these writes are what reset a word that something else
        ' changed after an earlier call.
        InitValue_Config_1100(2) = 0
        InitValue_Config_1100(3) = 8
        InitValue_Config_1100(4) = 10
        InitValue_Config_1100(5) = 10
        InitValue_Config_1100(6) = 0
        InitValue_Config_1100(7) = 10
        InitValue_Config_1100(8) = 10
        InitValue_Config_1100(9) = 0
        InitValue_Config_1100(10) = 20
        InitValue_Config_1100(11) = 0
        InitValue_Config_1100(12) = 0
        InitValue_Config_1100(13) = 0
#End Region
#Region "1200"
        'Config_1200
        InitValue_Config_1200(0) = 0
        ' Words 1 and 2, at 1180 and 1500, are the largest defaults in this block. Every other
        ' word here stays at or below 240.
        InitValue_Config_1200(1) = 1180
        InitValue_Config_1200(2) = 1500
        InitValue_Config_1200(3) = 90
        InitValue_Config_1200(4) = 5
        InitValue_Config_1200(5) = 0
        InitValue_Config_1200(6) = 1
        InitValue_Config_1200(7) = 114
        InitValue_Config_1200(8) = 2
        InitValue_Config_1200(9) = 1
        InitValue_Config_1200(10) = 80
        InitValue_Config_1200(11) = 3
        InitValue_Config_1200(12) = 1
        ' Words 12 to 15 hold 1, 110, 108, 5. The same four values sit at
        ' InitValue_Config_1300(21) to (24) and again at (29) to (32).
        InitValue_Config_1200(13) = 110
        InitValue_Config_1200(14) = 108
        InitValue_Config_1200(15) = 5
        InitValue_Config_1200(16) = 1
        InitValue_Config_1200(17) = 86
        InitValue_Config_1200(18) = 90
        InitValue_Config_1200(19) = 5
        InitValue_Config_1200(20) = 240
        InitValue_Config_1200(21) = 1
        InitValue_Config_1200(22) = 120
        InitValue_Config_1200(23) = 115
        InitValue_Config_1200(24) = 60
        InitValue_Config_1200(25) = 1
        InitValue_Config_1200(26) = 85
        InitValue_Config_1200(27) = 90
        InitValue_Config_1200(28) = 60

        InitValue_Config_1200(29) = 1
        InitValue_Config_1200(30) = 80
        InitValue_Config_1200(31) = 100
        ' Words 32 to 34 are 10, 3, 2. Words 35 and 36 are both 24, and the block closes with 200
        ' then 180 at words 37 and 38.
        InitValue_Config_1200(32) = 10
        InitValue_Config_1200(33) = 3
        InitValue_Config_1200(34) = 2
        InitValue_Config_1200(35) = 24
        InitValue_Config_1200(36) = 24
        InitValue_Config_1200(37) = 200
        InitValue_Config_1200(38) = 180
#End Region
#Region "1300"
        'Config_1300
        InitValue_Config_1300(0) = 0
        ' Words 3 and 5 of this block are both 85. Word 4, between them, is 500.
        InitValue_Config_1300(1) = 4
        InitValue_Config_1300(2) = 230
        InitValue_Config_1300(3) = 85
        InitValue_Config_1300(4) = 500
        InitValue_Config_1300(5) = 85
        InitValue_Config_1300(6) = 0
        InitValue_Config_1300(7) = 100
        InitValue_Config_1300(8) = 100
        ' Words 9 to 20 form four runs of three words, each beginning with 1: (1, 120, 3), (1, 80,
        ' 3), (1, 114, 2), (1, 80, 3). The last two runs equal InitValue_Config_1200(6) to (11).
        InitValue_Config_1300(9) = 1
        InitValue_Config_1300(10) = 120
        InitValue_Config_1300(11) = 3
        InitValue_Config_1300(12) = 1
        InitValue_Config_1300(13) = 80
        InitValue_Config_1300(14) = 3
        InitValue_Config_1300(15) = 1
        InitValue_Config_1300(16) = 114
        InitValue_Config_1300(17) = 2
        InitValue_Config_1300(18) = 1
        InitValue_Config_1300(19) = 80
        InitValue_Config_1300(20) = 3
        InitValue_Config_1300(21) = 1
        ' Words 22 to 28 and words 29 to 35 hold the same seven values. Each word is set on its
        ' own line, so a change meant for both runs has to be made in both places.
        InitValue_Config_1300(22) = 110
        InitValue_Config_1300(23) = 108
        InitValue_Config_1300(24) = 5
        InitValue_Config_1300(25) = 1
        InitValue_Config_1300(26) = 84
        InitValue_Config_1300(27) = 86
        InitValue_Config_1300(28) = 5
        ' Word 29 starts a run that matches words 21 to 28 in order. Words 29 to 36 are 1, 110,
        ' 108, 5, 1, 84, 86, 5, so word i here equals word i − 8; for example word 34, 84, equals
        ' word 26.
        InitValue_Config_1300(29) = 1
        InitValue_Config_1300(30) = 110
        InitValue_Config_1300(31) = 108
        InitValue_Config_1300(32) = 5
        InitValue_Config_1300(33) = 1
        InitValue_Config_1300(34) = 84
        InitValue_Config_1300(35) = 86
        InitValue_Config_1300(36) = 5
        ' Words 37 and 38 are both 1 and close the block. Word 38 is the array's upper bound,
        ' which matches the count 39 passed to BigConfig_1300.
        InitValue_Config_1300(37) = 1
        InitValue_Config_1300(38) = 1

#End Region
#Region "1400"
        'Config_1400
        InitValue_Config_1400(0) = 500
        ' Words 0 and 1 are both 500. They are written on every call, before the conditional write
        ' of word 2.
        InitValue_Config_1400(1) = 500
        ' Word 2 of block 1400 is written only when RealTimeData(106) is 0 or at least 15. For
        ' values from 1 to 14 the assignment is skipped and the word keeps its earlier value.
        ' RealTimeData(106) is read on every call, so it has to be readable at that index before
        ' SetInitvalue runs.
        If (RealTimeData(106) >= 15) Or (RealTimeData(106) = 0) Then
            ' As a worked case: with RealTimeData(106) = 7, neither test holds, so on a first call
            ' word 2 stays 0 and BigConfig_1400 is built with that 0. With 20, or with 0, the word
            ' is 2760.
            InitValue_Config_1400(2) = 2760
        End If
        InitValue_Config_1400(3) = 1
        InitValue_Config_1400(4) = 120
        InitValue_Config_1400(5) = 1
        InitValue_Config_1400(6) = 0
        InitValue_Config_1400(7) = 10
        InitValue_Config_1400(8) = 36
        InitValue_Config_1400(9) = 0
        InitValue_Config_1400(10) = 10
        InitValue_Config_1400(11) = 5
        InitValue_Config_1400(12) = 5
        InitValue_Config_1400(13) = 0
        InitValue_Config_1400(14) = 0
        ' Words 15 to 17 are 110, 105, 5. Blocks 1200 and 1300 use 110, 108, 5 in the same
        ' position pattern, so these three words are not a copy of those runs.
        InitValue_Config_1400(15) = 110
        InitValue_Config_1400(16) = 105
        InitValue_Config_1400(17) = 5
        InitValue_Config_1400(18) = 0
#End Region
#Region "1500"
        'Config_1500
        InitValue_Config_1500(0) = 5
        ' Words 1 and 3 are both 50, with 30 between them. Words 4 and 5 are 0.
        InitValue_Config_1500(1) = 50
        InitValue_Config_1500(2) = 30
        InitValue_Config_1500(3) = 50
        InitValue_Config_1500(4) = 0
        InitValue_Config_1500(5) = 0
#End Region
#Region "1600"
        'Config_1600
        InitValue_Config_1600(0) = 0

        ' Words 1, 3 and 10 are the only nonzero ones, at 1, 318 and 750. Every other word is
        ' written as 0, so a repeated call clears anything left from earlier.
        InitValue_Config_1600(1) = 1
        InitValue_Config_1600(2) = 0
        InitValue_Config_1600(3) = 318
        InitValue_Config_1600(4) = 0
        InitValue_Config_1600(5) = 0
        InitValue_Config_1600(6) = 0
        InitValue_Config_1600(7) = 0
        InitValue_Config_1600(8) = 0
        InitValue_Config_1600(9) = 0
        InitValue_Config_1600(10) = 750
        InitValue_Config_1600(11) = 0
        InitValue_Config_1600(12) = 0
        InitValue_Config_1600(13) = 0
        InitValue_Config_1600(14) = 0
        InitValue_Config_1600(15) = 0
#End Region
#Region "1700"
        'Config_GSM
        InitValue_Config_GSM_1700(0) = 0
        ' Words 0 and 1 are zero and come before the five eleven-word groups, which is why the
        ' first group starts at index 2 rather than 0.
        InitValue_Config_GSM_1700(1) = 0
        ' Words 2 to 56 form five groups of eleven: ten words of 8224 followed by a 0. Group n,
        ' counting from 0, starts at 2 + 11n, so the third group starts at 24 and its trailing 0
        ' sits at 34. The trailing zeros are at 12, 23, 34, 45 and 56.
        InitValue_Config_GSM_1700(2) = 8224
        InitValue_Config_GSM_1700(3) = 8224
        InitValue_Config_GSM_1700(4) = 8224
        InitValue_Config_GSM_1700(5) = 8224
        InitValue_Config_GSM_1700(6) = 8224
        InitValue_Config_GSM_1700(7) = 8224
        InitValue_Config_GSM_1700(8) = 8224
        InitValue_Config_GSM_1700(9) = 8224
        InitValue_Config_GSM_1700(10) = 8224
        InitValue_Config_GSM_1700(11) = 8224
        InitValue_Config_GSM_1700(12) = 0
        InitValue_Config_GSM_1700(13) = 8224
        InitValue_Config_GSM_1700(14) = 8224
        InitValue_Config_GSM_1700(15) = 8224
        InitValue_Config_GSM_1700(16) = 8224
        InitValue_Config_GSM_1700(17) = 8224
        InitValue_Config_GSM_1700(18) = 8224
        InitValue_Config_GSM_1700(19) = 8224
        InitValue_Config_GSM_1700(20) = 8224
        InitValue_Config_GSM_1700(21) = 8224
        InitValue_Config_GSM_1700(22) = 8224
        InitValue_Config_GSM_1700(23) = 0
        InitValue_Config_GSM_1700(24) = 8224
        InitValue_Config_GSM_1700(25) = 8224
        InitValue_Config_GSM_1700(26) = 8224
        InitValue_Config_GSM_1700(27) = 8224
        InitValue_Config_GSM_1700(28) = 8224
        InitValue_Config_GSM_1700(29) = 8224
        InitValue_Config_GSM_1700(30) = 8224
        InitValue_Config_GSM_1700(31) = 8224
        InitValue_Config_GSM_1700(32) = 8224
        InitValue_Config_GSM_1700(33) = 8224
        InitValue_Config_GSM_1700(34) = 0
        InitValue_Config_GSM_1700(35) = 8224
        InitValue_Config_GSM_1700(36) = 8224
        InitValue_Config_GSM_1700(37) = 8224
        InitValue_Config_GSM_1700(38) = 8224
        InitValue_Config_GSM_1700(39) = 8224
        InitValue_Config_GSM_1700(40) = 8224
        InitValue_Config_GSM_1700(41) = 8224
        InitValue_Config_GSM_1700(42) = 8224
        InitValue_Config_GSM_1700(43) = 8224
        InitValue_Config_GSM_1700(44) = 8224
        InitValue_Config_GSM_1700(45) = 0
        InitValue_Config_GSM_1700(46) = 8224
        InitValue_Config_GSM_1700(47) = 8224
        InitValue_Config_GSM_1700(48) = 8224
        InitValue_Config_GSM_1700(49) = 8224
        InitValue_Config_GSM_1700(50) = 8224
        InitValue_Config_GSM_1700(51) = 8224
        InitValue_Config_GSM_1700(52) = 8224
        InitValue_Config_GSM_1700(53) = 8224
        InitValue_Config_GSM_1700(54) = 8224
        InitValue_Config_GSM_1700(55) = 8224
        InitValue_Config_GSM_1700(56) = 0

        ' Words 57 to 128 are all zero except 107 and 128, which are 1.
        InitValue_Config_GSM_1700(57) = 0
        InitValue_Config_GSM_1700(58) = 0
        InitValue_Config_GSM_1700(59) = 0
        InitValue_Config_GSM_1700(60) = 0
        InitValue_Config_GSM_1700(61) = 0
        InitValue_Config_GSM_1700(62) = 0
        InitValue_Config_GSM_1700(63) = 0
        InitValue_Config_GSM_1700(64) = 0
        InitValue_Config_GSM_1700(65) = 0
        InitValue_Config_GSM_1700(66) = 0
        InitValue_Config_GSM_1700(67) = 0
        InitValue_Config_GSM_1700(68) = 0
        InitValue_Config_GSM_1700(69) = 0
        InitValue_Config_GSM_1700(70) = 0
        InitValue_Config_GSM_1700(71) = 0
        InitValue_Config_GSM_1700(72) = 0
        InitValue_Config_GSM_1700(73) = 0
        InitValue_Config_GSM_1700(74) = 0
        InitValue_Config_GSM_1700(75) = 0
        InitValue_Config_GSM_1700(76) = 0
        InitValue_Config_GSM_1700(77) = 0
        InitValue_Config_GSM_1700(78) = 0
        InitValue_Config_GSM_1700(79) = 0
        InitValue_Config_GSM_1700(80) = 0
        InitValue_Config_GSM_1700(81) = 0
        InitValue_Config_GSM_1700(82) = 0
        InitValue_Config_GSM_1700(83) = 0
        InitValue_Config_GSM_1700(84) = 0
        InitValue_Config_GSM_1700(85) = 0
        InitValue_Config_GSM_1700(86) = 0
        InitValue_Config_GSM_1700(87) = 0
        InitValue_Config_GSM_1700(88) = 0
        InitValue_Config_GSM_1700(89) = 0
        InitValue_Config_GSM_1700(90) = 0
        InitValue_Config_GSM_1700(91) = 0
        InitValue_Config_GSM_1700(92) = 0
        InitValue_Config_GSM_1700(93) = 0
        InitValue_Config_GSM_1700(94) = 0
        InitValue_Config_GSM_1700(95) = 0
        InitValue_Config_GSM_1700(96) = 0
        InitValue_Config_GSM_1700(97) = 0
        InitValue_Config_GSM_1700(98) = 0
        InitValue_Config_GSM_1700(99) = 0
        InitValue_Config_GSM_1700(100) = 0
        InitValue_Config_GSM_1700(101) = 0
        InitValue_Config_GSM_1700(102) = 0
        InitValue_Config_GSM_1700(103) = 0
        InitValue_Config_GSM_1700(104) = 0
        InitValue_Config_GSM_1700(105) = 0
        InitValue_Config_GSM_1700(106) = 0
        ' Word 107 is the first of two nonzero words in the 57 to 128 run. Counted from 57 it is
        ' offset 50, and word 128 is offset 71, the last word of that run.
        InitValue_Config_GSM_1700(107) = 1
        InitValue_Config_GSM_1700(108) = 0
        InitValue_Config_GSM_1700(109) = 0
        InitValue_Config_GSM_1700(110) = 0
        InitValue_Config_GSM_1700(111) = 0
        InitValue_Config_GSM_1700(112) = 0
        InitValue_Config_GSM_1700(113) = 0
        InitValue_Config_GSM_1700(114) = 0
        InitValue_Config_GSM_1700(115) = 0
        InitValue_Config_GSM_1700(116) = 0
        InitValue_Config_GSM_1700(117) = 0
        InitValue_Config_GSM_1700(118) = 0
        InitValue_Config_GSM_1700(119) = 0
        InitValue_Config_GSM_1700(120) = 0
        InitValue_Config_GSM_1700(121) = 0
        InitValue_Config_GSM_1700(122) = 0
        InitValue_Config_GSM_1700(123) = 0
        InitValue_Config_GSM_1700(124) = 0
        InitValue_Config_GSM_1700(125) = 0
        InitValue_Config_GSM_1700(126) = 0
        InitValue_Config_GSM_1700(127) = 0
        InitValue_Config_GSM_1700(128) = 1

        ' Words 129 to 134 hold the same six values as InitValue_Config_4700(59) to (64). The two
        ' arrays are filled separately, so editing one run does not change the other.
        InitValue_Config_GSM_1700(129) = 18256
        InitValue_Config_GSM_1700(130) = 1729
        InitValue_Config_GSM_1700(131) = 8064
        InitValue_Config_GSM_1700(132) = 526
        InitValue_Config_GSM_1700(133) = 1000
        InitValue_Config_GSM_1700(134) = 0
        ' Word 135, the upper bound of the 136-word array, is 1. In block 4700 the word right
        ' after the shared six-word run, index 65, is 10, so the two blocks differ from that point
        ' on.
        InitValue_Config_GSM_1700(135) = 1

#End Region
#Region "1900"
        'Config_1900
        InitValue_Config_1900(0) = 0
        ' Words 0 to 17 hold the only nonzero settings before the trailing run: 1 at words 3 and
        ' 13, and 30 at words 7, 9 and 17.
        InitValue_Config_1900(1) = 0
        InitValue_Config_1900(2) = 0
        InitValue_Config_1900(3) = 1
        InitValue_Config_1900(4) = 0
        InitValue_Config_1900(5) = 0
        InitValue_Config_1900(6) = 0
        InitValue_Config_1900(7) = 30
        InitValue_Config_1900(8) = 0
        InitValue_Config_1900(9) = 30
        InitValue_Config_1900(10) = 0
        InitValue_Config_1900(11) = 0
        InitValue_Config_1900(12) = 0
        InitValue_Config_1900(13) = 1
        InitValue_Config_1900(14) = 0
        InitValue_Config_1900(15) = 0
        InitValue_Config_1900(16) = 0
        InitValue_Config_1900(17) = 30
        InitValue_Config_1900(18) = 0
        ' Words 18 to 83, sixty-six words, are all zero. Each one is written explicitly, so a
        ' repeated call clears them.
        InitValue_Config_1900(19) = 0
        InitValue_Config_1900(20) = 0
        InitValue_Config_1900(21) = 0
        InitValue_Config_1900(22) = 0
        InitValue_Config_1900(23) = 0
        InitValue_Config_1900(24) = 0
        InitValue_Config_1900(25) = 0
        InitValue_Config_1900(26) = 0
        InitValue_Config_1900(27) = 0
        InitValue_Config_1900(28) = 0
        InitValue_Config_1900(29) = 0
        InitValue_Config_1900(30) = 0
        InitValue_Config_1900(31) = 0
        InitValue_Config_1900(32) = 0
        InitValue_Config_1900(33) = 0
        InitValue_Config_1900(34) = 0
        InitValue_Config_1900(35) = 0
        InitValue_Config_1900(36) = 0
        InitValue_Config_1900(37) = 0
        InitValue_Config_1900(38) = 0
        InitValue_Config_1900(39) = 0
        InitValue_Config_1900(40) = 0
        InitValue_Config_1900(41) = 0
        InitValue_Config_1900(42) = 0
        InitValue_Config_1900(43) = 0
        InitValue_Config_1900(44) = 0
        InitValue_Config_1900(45) = 0
        InitValue_Config_1900(46) = 0
        InitValue_Config_1900(47) = 0
        InitValue_Config_1900(48) = 0
        InitValue_Config_1900(49) = 0
        InitValue_Config_1900(50) = 0
        InitValue_Config_1900(51) = 0
        InitValue_Config_1900(52) = 0
        InitValue_Config_1900(53) = 0
        InitValue_Config_1900(54) = 0
        InitValue_Config_1900(55) = 0
        InitValue_Config_1900(56) = 0
        InitValue_Config_1900(57) = 0
        InitValue_Config_1900(58) = 0
        InitValue_Config_1900(59) = 0
        InitValue_Config_1900(60) = 0
        InitValue_Config_1900(61) = 0
        InitValue_Config_1900(62) = 0
        InitValue_Config_1900(63) = 0
        InitValue_Config_1900(64) = 0
        InitValue_Config_1900(65) = 0
        InitValue_Config_1900(66) = 0
        InitValue_Config_1900(67) = 0
        InitValue_Config_1900(68) = 0
        InitValue_Config_1900(69) = 0
        InitValue_Config_1900(70) = 0
        InitValue_Config_1900(71) = 0
        InitValue_Config_1900(72) = 0
        InitValue_Config_1900(73) = 0
        InitValue_Config_1900(74) = 0
        InitValue_Config_1900(75) = 0
        InitValue_Config_1900(76) = 0
        InitValue_Config_1900(77) = 0
        InitValue_Config_1900(78) = 0
        InitValue_Config_1900(79) = 0
        InitValue_Config_1900(80) = 0
        InitValue_Config_1900(81) = 0
        InitValue_Config_1900(82) = 0
        InitValue_Config_1900(83) = 0
        ' Words 84 to 93 are ten words of 8224. Runs of ten words with this value also appear in
        ' the 1700, 2000 and 2500 blocks.
        InitValue_Config_1900(84) = 8224
        InitValue_Config_1900(85) = 8224
        InitValue_Config_1900(86) = 8224
        InitValue_Config_1900(87) = 8224
        InitValue_Config_1900(88) = 8224
        InitValue_Config_1900(89) = 8224
        InitValue_Config_1900(90) = 8224
        InitValue_Config_1900(91) = 8224
        InitValue_Config_1900(92) = 8224
        InitValue_Config_1900(93) = 8224
#End Region
#Region "2000"
        'Config_2000
        InitValue_Config_2000(0) = 1
        ' This block is five groups of 43 words, starting at 0, 43, 86, 129 and 172, which gives 5
        ' × 43 = 215. The fourth group repeats the first word for word, and the fifth repeats the
        ' second. The third group has no copy. Every group ends in ten words of 8224.
        InitValue_Config_2000(1) = 7
        ' The first word of each group is 1, 2 and 3 for the first three groups. Because the
        ' fourth and fifth groups are copies, they start with 1 and 2 again rather than 4 and 5.
        InitValue_Config_2000(2) = 0
        InitValue_Config_2000(3) = 1
        InitValue_Config_2000(4) = 98
        InitValue_Config_2000(5) = 3
        InitValue_Config_2000(6) = 0
        InitValue_Config_2000(7) = 0
        InitValue_Config_2000(8) = 0
        InitValue_Config_2000(9) = 1
        InitValue_Config_2000(10) = 95
        InitValue_Config_2000(11) = 93
        InitValue_Config_2000(12) = 5
        InitValue_Config_2000(13) = 0

        InitValue_Config_2000(14) = 70
        InitValue_Config_2000(15) = 75
        InitValue_Config_2000(16) = 5
        InitValue_Config_2000(17) = 0
        ' Words 18 to 24 rise from 21 to 300 and words 25 to 32 fall from 140 to 20. These fifteen
        ' words end just before the run of 8224 that closes the group at 33.
        InitValue_Config_2000(18) = 21
        InitValue_Config_2000(19) = 28
        InitValue_Config_2000(20) = 39
        InitValue_Config_2000(21) = 56
        InitValue_Config_2000(22) = 116
        InitValue_Config_2000(23) = 258
        InitValue_Config_2000(24) = 300
        InitValue_Config_2000(25) = 140
        InitValue_Config_2000(26) = 110
        InitValue_Config_2000(27) = 100
        InitValue_Config_2000(28) = 90
        InitValue_Config_2000(29) = 80
        InitValue_Config_2000(30) = 60
        InitValue_Config_2000(31) = 40
        InitValue_Config_2000(32) = 20
        InitValue_Config_2000(33) = 8224
        InitValue_Config_2000(34) = 8224
        InitValue_Config_2000(35) = 8224
        InitValue_Config_2000(36) = 8224
        InitValue_Config_2000(37) = 8224
        InitValue_Config_2000(38) = 8224
        InitValue_Config_2000(39) = 8224
        InitValue_Config_2000(40) = 8224
        InitValue_Config_2000(41) = 8224
        InitValue_Config_2000(42) = 8224
        ' Second group, indices 43 to 85. The fifth group at 172 to 214 carries the same values.
        InitValue_Config_2000(43) = 2
        InitValue_Config_2000(44) = 7
        InitValue_Config_2000(45) = 0
        InitValue_Config_2000(46) = 0
        InitValue_Config_2000(47) = 0
        InitValue_Config_2000(48) = 0
        InitValue_Config_2000(49) = 1
        InitValue_Config_2000(50) = 103
        InitValue_Config_2000(51) = 3
        InitValue_Config_2000(52) = 0
        InitValue_Config_2000(53) = 0
        InitValue_Config_2000(54) = 0
        InitValue_Config_2000(55) = 0
        InitValue_Config_2000(56) = 1
        InitValue_Config_2000(57) = 124
        InitValue_Config_2000(58) = 138
        InitValue_Config_2000(59) = 5
        ' Words 60 to 67 rise from 15 to 200, and words 68 to 75 rise from 0 to 1000. Each run is
        ' eight words long, and words 74 and 75 are both 1000.
        InitValue_Config_2000(60) = 15
        InitValue_Config_2000(61) = 30
        InitValue_Config_2000(62) = 50
        InitValue_Config_2000(63) = 86
        InitValue_Config_2000(64) = 100
        InitValue_Config_2000(65) = 132
        InitValue_Config_2000(66) = 168
        InitValue_Config_2000(67) = 200
        InitValue_Config_2000(68) = 0
        InitValue_Config_2000(69) = 100
        InitValue_Config_2000(70) = 200
        InitValue_Config_2000(71) = 400
        InitValue_Config_2000(72) = 500
        InitValue_Config_2000(73) = 700
        InitValue_Config_2000(74) = 1000
        InitValue_Config_2000(75) = 1000
        InitValue_Config_2000(76) = 8224
        InitValue_Config_2000(77) = 8224
        InitValue_Config_2000(78) = 8224
        InitValue_Config_2000(79) = 8224
        InitValue_Config_2000(80) = 8224
        InitValue_Config_2000(81) = 8224
        InitValue_Config_2000(82) = 8224
        InitValue_Config_2000(83) = 8224
        InitValue_Config_2000(84) = 8224
        InitValue_Config_2000(85) = 8224
        ' Third group, indices 86 to 128. Its values appear nowhere else in the block.
        InitValue_Config_2000(86) = 3
        InitValue_Config_2000(87) = 4
        InitValue_Config_2000(88) = 0
        InitValue_Config_2000(89) = 0
        InitValue_Config_2000(90) = 0
        InitValue_Config_2000(91) = 0
        InitValue_Config_2000(92) = 0
        InitValue_Config_2000(93) = 8
        InitValue_Config_2000(94) = 5
        InitValue_Config_2000(95) = 0
        InitValue_Config_2000(96) = 0
        InitValue_Config_2000(97) = 0
        InitValue_Config_2000(98) = 0
        InitValue_Config_2000(99) = 1
        InitValue_Config_2000(100) = 10
        InitValue_Config_2000(101) = 15
        InitValue_Config_2000(102) = 5
        InitValue_Config_2000(103) = 0
        ' Words 104 to 110 rise from 20 to 200, seven words. Words 111 to 118 rise from 0 to 100,
        ' eight words, so this group's runs are one word shorter at the start than the second
        ' group's.
        InitValue_Config_2000(104) = 20
        InitValue_Config_2000(105) = 40
        InitValue_Config_2000(106) = 80
        InitValue_Config_2000(107) = 100
        InitValue_Config_2000(108) = 120
        InitValue_Config_2000(109) = 160
        InitValue_Config_2000(110) = 200
        InitValue_Config_2000(111) = 0
        InitValue_Config_2000(112) = 10
        InitValue_Config_2000(113) = 20
        InitValue_Config_2000(114) = 40
        InitValue_Config_2000(115) = 50
        InitValue_Config_2000(116) = 60
        InitValue_Config_2000(117) = 80
        InitValue_Config_2000(118) = 100
        InitValue_Config_2000(119) = 8224
        InitValue_Config_2000(120) = 8224
        InitValue_Config_2000(121) = 8224
        InitValue_Config_2000(122) = 8224
        InitValue_Config_2000(123) = 8224
        InitValue_Config_2000(124) = 8224
        InitValue_Config_2000(125) = 8224
        InitValue_Config_2000(126) = 8224
        InitValue_Config_2000(127) = 8224
        InitValue_Config_2000(128) = 8224
        ' Fourth group, indices 129 to 171, a copy of indices 0 to 42. It starts at 129 = 3 × 43,
        ' so index i here matches index i − 129 in the first group.
        InitValue_Config_2000(129) = 1
        InitValue_Config_2000(130) = 7
        InitValue_Config_2000(131) = 0
        InitValue_Config_2000(132) = 1
        InitValue_Config_2000(133) = 98
        InitValue_Config_2000(134) = 3
        InitValue_Config_2000(135) = 0
        InitValue_Config_2000(136) = 0
        InitValue_Config_2000(137) = 0
        InitValue_Config_2000(138) = 1
        InitValue_Config_2000(139) = 95
        InitValue_Config_2000(140) = 93
        InitValue_Config_2000(141) = 5
        InitValue_Config_2000(142) = 0

        InitValue_Config_2000(143) = 70
        InitValue_Config_2000(144) = 75
        InitValue_Config_2000(145) = 5
        InitValue_Config_2000(146) = 0
        InitValue_Config_2000(147) = 21
        InitValue_Config_2000(148) = 28
        InitValue_Config_2000(149) = 39
        InitValue_Config_2000(150) = 56
        InitValue_Config_2000(151) = 116
        InitValue_Config_2000(152) = 258
        ' A change in the first group needs the same change here at i + 129. For example, word 24
        ' = 300 appears again as word 153 = 300.
        InitValue_Config_2000(153) = 300
        InitValue_Config_2000(154) = 140
        InitValue_Config_2000(155) = 110
        InitValue_Config_2000(156) = 100
        InitValue_Config_2000(157) = 90
        InitValue_Config_2000(158) = 80
        InitValue_Config_2000(159) = 60
        InitValue_Config_2000(160) = 40
        InitValue_Config_2000(161) = 20
        InitValue_Config_2000(162) = 8224
        InitValue_Config_2000(163) = 8224
        InitValue_Config_2000(164) = 8224
        InitValue_Config_2000(165) = 8224
        InitValue_Config_2000(166) = 8224
        InitValue_Config_2000(167) = 8224
        InitValue_Config_2000(168) = 8224
        InitValue_Config_2000(169) = 8224
        InitValue_Config_2000(170) = 8224
        InitValue_Config_2000(171) = 8224
        ' Fifth group, indices 172 to 214, a copy of indices 43 to 85. It starts at 172 = 4 × 43,
        ' so index i here matches index i − 129 in the second group.
        InitValue_Config_2000(172) = 2
        InitValue_Config_2000(173) = 7
        InitValue_Config_2000(174) = 0
        InitValue_Config_2000(175) = 0
        InitValue_Config_2000(176) = 0
        InitValue_Config_2000(177) = 0
        InitValue_Config_2000(178) = 1
        InitValue_Config_2000(179) = 103
        InitValue_Config_2000(180) = 3
        InitValue_Config_2000(181) = 0
        InitValue_Config_2000(182) = 0
        InitValue_Config_2000(183) = 0
        InitValue_Config_2000(184) = 0
        InitValue_Config_2000(185) = 1
        InitValue_Config_2000(186) = 124
        InitValue_Config_2000(187) = 138
        InitValue_Config_2000(188) = 5
        InitValue_Config_2000(189) = 15
        InitValue_Config_2000(190) = 30
        InitValue_Config_2000(191) = 50
        InitValue_Config_2000(192) = 86
        InitValue_Config_2000(193) = 100
        InitValue_Config_2000(194) = 132
        InitValue_Config_2000(195) = 168
        InitValue_Config_2000(196) = 200
        ' Word 197 = 0 is the copy of word 68 = 0 in the second group (197 − 129 = 68). It is the
        ' start of the run that climbs to 1000 at words 203 and 204.
        InitValue_Config_2000(197) = 0
        InitValue_Config_2000(198) = 100
        InitValue_Config_2000(199) = 200
        InitValue_Config_2000(200) = 400
        InitValue_Config_2000(201) = 500
        InitValue_Config_2000(202) = 700
        InitValue_Config_2000(203) = 1000
        InitValue_Config_2000(204) = 1000
        InitValue_Config_2000(205) = 8224
        InitValue_Config_2000(206) = 8224
        InitValue_Config_2000(207) = 8224
        InitValue_Config_2000(208) = 8224
        InitValue_Config_2000(209) = 8224
        InitValue_Config_2000(210) = 8224
        InitValue_Config_2000(211) = 8224
        InitValue_Config_2000(212) = 8224
        InitValue_Config_2000(213) = 8224
        InitValue_Config_2000(214) = 8224
#End Region
#Region "2500"
        'Config-2500
        InitValue_Config_2500(0) = 0
        ' This block is three identical groups of 15 words, starting at 0, 15 and 30, which gives
        ' 45 = 3 × 15. Each group is four zeros, then 20, then ten words of 8224.
        InitValue_Config_2500(1) = 0
        InitValue_Config_2500(2) = 0
        InitValue_Config_2500(3) = 0
        InitValue_Config_2500(4) = 20
        InitValue_Config_2500(5) = 8224
        InitValue_Config_2500(6) = 8224
        InitValue_Config_2500(7) = 8224
        InitValue_Config_2500(8) = 8224
        InitValue_Config_2500(9) = 8224
        InitValue_Config_2500(10) = 8224
        InitValue_Config_2500(11) = 8224
        InitValue_Config_2500(12) = 8224
        InitValue_Config_2500(13) = 8224
        InitValue_Config_2500(14) = 8224

        ' The second group starts at 15, so its 20 sits at 15 + 4 = 19, and its ten words of 8224
        ' fill 20 to 29.
        InitValue_Config_2500(15) = 0
        InitValue_Config_2500(16) = 0
        InitValue_Config_2500(17) = 0
        InitValue_Config_2500(18) = 0
        InitValue_Config_2500(19) = 20
        InitValue_Config_2500(20) = 8224
        InitValue_Config_2500(21) = 8224
        InitValue_Config_2500(22) = 8224
        InitValue_Config_2500(23) = 8224
        InitValue_Config_2500(24) = 8224
        InitValue_Config_2500(25) = 8224
        InitValue_Config_2500(26) = 8224
        InitValue_Config_2500(27) = 8224
        InitValue_Config_2500(28) = 8224
        InitValue_Config_2500(29) = 8224

        ' The third group starts at 30, so its 20 sits at 34. Its run of 8224 ends at 44, the
        ' array's upper bound, which matches the count 45.
        InitValue_Config_2500(30) = 0
        InitValue_Config_2500(31) = 0
        InitValue_Config_2500(32) = 0
        InitValue_Config_2500(33) = 0
        InitValue_Config_2500(34) = 20
        InitValue_Config_2500(35) = 8224
        InitValue_Config_2500(36) = 8224
        InitValue_Config_2500(37) = 8224
        InitValue_Config_2500(38) = 8224
        InitValue_Config_2500(39) = 8224
        InitValue_Config_2500(40) = 8224
        InitValue_Config_2500(41) = 8224
        InitValue_Config_2500(42) = 8224
        InitValue_Config_2500(43) = 8224
        InitValue_Config_2500(44) = 8224

#End Region
#Region "3000"
        'Config_3000
        InitValue_Config_3000(0) = 0
        ' The odd words 1, 3 and 5 hold 3, 2 and 1, counting down, and each even word is 0.
        InitValue_Config_3000(1) = 3
        InitValue_Config_3000(2) = 0
        InitValue_Config_3000(3) = 2
        InitValue_Config_3000(4) = 0
        InitValue_Config_3000(5) = 1
#End Region
#Region "4000"
        'Config_4000
        InitValue_Config_4000(0) = 0
        ' Blocks 4000, 4100 and 4200 get the same ten default words. Each is filled on its own
        ' lines, so they stay equal only if all three are edited together.
        InitValue_Config_4000(1) = 0
        InitValue_Config_4000(2) = 0
        ' Words 3 and 4 are both 230, words 5, 6 and 8 are 500, word 7 is 1500 and word 9 is 276.
        ' Blocks 4100 and 4200 hold the same values at the same indices.
        InitValue_Config_4000(3) = 230
        InitValue_Config_4000(4) = 230
        InitValue_Config_4000(5) = 500
        InitValue_Config_4000(6) = 500
        InitValue_Config_4000(7) = 1500
        InitValue_Config_4000(8) = 500
        InitValue_Config_4000(9) = 276
#End Region
#Region "4100"
        'Config_4100
        InitValue_Config_4100(0) = 0
        InitValue_Config_4100(1) = 0
        InitValue_Config_4100(2) = 0
        InitValue_Config_4100(3) = 230
        InitValue_Config_4100(4) = 230
        InitValue_Config_4100(5) = 500
        InitValue_Config_4100(6) = 500
        InitValue_Config_4100(7) = 1500
        InitValue_Config_4100(8) = 500
        InitValue_Config_4100(9) = 276
#End Region
#Region "4200"
        'Config_4200
        InitValue_Config_4200(0) = 0
        InitValue_Config_4200(1) = 0
        InitValue_Config_4200(2) = 0
        InitValue_Config_4200(3) = 230
        InitValue_Config_4200(4) = 230
        InitValue_Config_4200(5) = 500
        InitValue_Config_4200(6) = 500
        InitValue_Config_4200(7) = 1500
        InitValue_Config_4200(8) = 500
        InitValue_Config_4200(9) = 276

#End Region
#Region "4500"
        'Config_4500
        InitValue_Config_4500(0) = 0
        InitValue_Config_4500(1) = 0
        ' Words 2 and 3 are both 720, after two zero words.
        InitValue_Config_4500(2) = 720
        InitValue_Config_4500(3) = 720

#End Region
#Region "4600"
        'Config_4600
        InitValue_Config_4600(0) = 0
        InitValue_Config_4600(1) = 0
        ' Words 2 to 4 hold 192, 168, 0, and words 16 to 18 repeat those three values. Words 12 to
        ' 14 are 255 each.
        InitValue_Config_4600(2) = 192
        InitValue_Config_4600(3) = 168
        InitValue_Config_4600(4) = 0
        InitValue_Config_4600(5) = 100
        InitValue_Config_4600(6) = 0
        InitValue_Config_4600(7) = 8
        InitValue_Config_4600(8) = 220
        InitValue_Config_4600(9) = 196
        InitValue_Config_4600(10) = 177
        InitValue_Config_4600(11) = 188
        InitValue_Config_4600(12) = 255
        InitValue_Config_4600(13) = 255
        InitValue_Config_4600(14) = 255
        InitValue_Config_4600(15) = 0
        InitValue_Config_4600(16) = 192
        InitValue_Config_4600(17) = 168
        InitValue_Config_4600(18) = 0
        InitValue_Config_4600(19) = 2
        InitValue_Config_4600(20) = 211
        InitValue_Config_4600(21) = 138
        InitValue_Config_4600(22) = 24
        ' Word 23 is the last one this region writes. The array runs to 25 and BigConfig_4600 is
        ' given 26 words, so words 24 and 25 reach it with whatever they held before.
        InitValue_Config_4600(23) = 66

#End Region
#Region "4700"
        'Config_4700
        InitValue_Config_4700(0) = 0
        ' Words 0 to 19 are zero, and each is written explicitly so a repeated call clears them.
        InitValue_Config_4700(1) = 0
        InitValue_Config_4700(2) = 0
        InitValue_Config_4700(3) = 0
        InitValue_Config_4700(4) = 0
        InitValue_Config_4700(5) = 0
        InitValue_Config_4700(6) = 0
        InitValue_Config_4700(7) = 0
        InitValue_Config_4700(8) = 0
        InitValue_Config_4700(9) = 0
        InitValue_Config_4700(10) = 0
        InitValue_Config_4700(11) = 0
        InitValue_Config_4700(12) = 0
        InitValue_Config_4700(13) = 0
        InitValue_Config_4700(14) = 0
        InitValue_Config_4700(15) = 0
        InitValue_Config_4700(16) = 0
        InitValue_Config_4700(17) = 0
        InitValue_Config_4700(18) = 0
        InitValue_Config_4700(19) = 0
        ' Words 20 to 28 are nine nonzero words, followed by zeros at 29 to 39. They are written
        ' as plain decimal numbers and have to be kept exactly as they are, since nothing here
        ' derives them.
        InitValue_Config_4700(20) = 30583
        InitValue_Config_4700(21) = 11895
        InitValue_Config_4700(22) = 28525
        InitValue_Config_4700(23) = 26990
        InitValue_Config_4700(24) = 28532
        InitValue_Config_4700(25) = 31090
        InitValue_Config_4700(26) = 28277
        InitValue_Config_4700(27) = 25390
        InitValue_Config_4700(28) = 28015
        InitValue_Config_4700(29) = 0
        InitValue_Config_4700(30) = 0
        InitValue_Config_4700(31) = 0
        InitValue_Config_4700(32) = 0
        InitValue_Config_4700(33) = 0
        InitValue_Config_4700(34) = 0
        InitValue_Config_4700(35) = 0
        InitValue_Config_4700(36) = 0
        InitValue_Config_4700(37) = 0
        InitValue_Config_4700(38) = 0
        InitValue_Config_4700(39) = 0
        ' Words 40 to 48 are nonzero and word 49 is 0. Words 50 to 52 are nonzero, and words 53 to
        ' 57 are zero before word 58 is set to 91.
        InitValue_Config_4700(40) = 27987
        InitValue_Config_4700(41) = 29281
        InitValue_Config_4700(42) = 18292
        InitValue_Config_4700(43) = 28261
        InitValue_Config_4700(44) = 18464
        InitValue_Config_4700(45) = 19783
        InitValue_Config_4700(46) = 12599
        InitValue_Config_4700(47) = 12336
        InitValue_Config_4700(48) = 78
        InitValue_Config_4700(49) = 0
        InitValue_Config_4700(50) = 12849
        InitValue_Config_4700(51) = 13363
        InitValue_Config_4700(52) = 13877
        InitValue_Config_4700(53) = 0
        InitValue_Config_4700(54) = 0
        InitValue_Config_4700(55) = 0
        InitValue_Config_4700(56) = 0
        InitValue_Config_4700(57) = 0
        InitValue_Config_4700(58) = 91
        ' Words 59 to 64 hold the same six values as InitValue_Config_GSM_1700(129) to (134). They
        ' are set independently here.
        InitValue_Config_4700(59) = 18256
        InitValue_Config_4700(60) = 1729
        InitValue_Config_4700(61) = 8064
        InitValue_Config_4700(62) = 526
        InitValue_Config_4700(63) = 1000
        InitValue_Config_4700(64) = 0
        ' Words 65 and 66 are 10 and 5. They follow the six words shared with block 1700.
        InitValue_Config_4700(65) = 10
        InitValue_Config_4700(66) = 5
        ' No line writes index 67, so it keeps its earlier content, which is zero on a first call.
        ' Index 68, the upper bound, is written as 0.
        InitValue_Config_4700(68) = 0

#End Region
        ' The BigConfig objects are created only after every array above has been filled, so each
        ' one is built from its block's complete defaults. The arguments are the array, the
        ' block's start address, the word count and the block's name. The count equals the array's
        ' upper bound plus one.
        BigConfig_1100 = New BigConfig(InitValue_Config_1100, Mod_Enum_7200N.Addr_Config_1100, 14, "Config_1100")
        ' Count 39 is the upper bound 38 plus one. Block 1300 below uses the same count because
        ' its array has the same bounds.
        BigConfig_1200 = New BigConfig(InitValue_Config_1200, Mod_Enum_7200N.Addr_Config_1200, 39, "Config_1200")
        BigConfig_1300 = New BigConfig(InitValue_Config_1300, Mod_Enum_7200N.Addr_Config_1300, 39, "Config_1300")

        ' Built after the RealTimeData(106) test, so word 2 in this object reflects whichever
        ' branch ran. With a value from 1 to 14, it is whatever the array already held.
        BigConfig_1400 = New BigConfig(InitValue_Config_1400, Mod_Enum_7200N.Addr_Config_1400, 19, "Config_1400")
        BigConfig_1500 = New BigConfig(InitValue_Config_1500, Mod_Enum_7200N.Addr_Config_1500, 6, "Config_1500")
        BigConfig_1600 = New BigConfig(InitValue_Config_1600, Mod_Enum_7200N.Addr_Config_1600, 16, "Config_1600")
        ' The address is the UInteger literal 1700 rather than an enum member. Moving this block
        ' to another address means changing this literal directly.
        BigConfig_GSM_1700 = New BigConfig(InitValue_Config_GSM_1700, 1700UI, 136, "Config_GSM")
        ' 94 = 93 + 1, which covers the trailing run of 8224 at 84 to 93.
        BigConfig_1900 = New BigConfig(InitValue_Config_1900, Mod_Enum_7200N.Addr_Config_1900, 94, "Config_1900")
        ' 215 = 5 × 43, one count for all five groups. Adding or removing a word in one group
        ' shifts the start of every later group.
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, Mod_Enum_7200N.Addr_Config_2000, 215, "Config_2000")
        ' 45 = 3 × 15, matching the three equal groups.
        BigConfig_2500 = New BigConfig(InitValue_Config_2500, Mod_Enum_7200N.Addr_Config_2500, 45, "Config_2500")
        BigConfig_3000 = New BigConfig(InitValue_Config_3000, Mod_Enum_7200N.Addr_Config_3000, 6, "Config_3000")
        ' The three calls for blocks 4000, 4100 and 4200 pass the same count, 10, and arrays with
        ' the same contents. They differ only in address and name.
        BigConfig_4000 = New BigConfig(InitValue_Config_4000, Mod_Enum_7200N.Addr_Config_4000, 10, "Config_4000")
        BigConfig_4100 = New BigConfig(InitValue_Config_4100, Mod_Enum_7200N.Addr_Config_4100, 10, "Config_4100")
        BigConfig_4200 = New BigConfig(InitValue_Config_4200, Mod_Enum_7200N.Addr_Config_4200, 10, "Config_4200")
        BigConfig_4500 = New BigConfig(InitValue_Config_4500, Mod_Enum_7200N.Addr_Config_4500, 4, "Config_4500")
        ' Count 26 covers indices 0 to 25, including the two words that the 4600 region does not
        ' write.
        BigConfig_4600 = New BigConfig(InitValue_Config_4600, Mod_Enum_7200N.Addr_Config_4600, 26, "Config_4600")
        ' Count 69 covers indices 0 to 68, including index 67, which this call leaves untouched.
        BigConfig_4700 = New BigConfig(InitValue_Config_4700, Mod_Enum_7200N.Addr_Config_4700, 69, "Config_4700")
        ' Called last, after all seventeen BigConfig references have been replaced by the objects
        ' built above.
        HGM7200NMain_F.Config_to_String()
    End Sub
End Module
