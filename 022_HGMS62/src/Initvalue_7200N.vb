Imports NorleNix

''' <summary>
''' Factory default tables for this controller family, one UShort array per configuration block.
''' SetInitvalue overwrites every element of every table on each call, so calling it again restores
''' the defaults. Any edit made to these arrays elsewhere is lost at that point.
''' </summary>
Module Initvalue_7200N
    ''' <summary>
    ''' A VB array bound is the last index, not the length. InitValue_Config_1000(27) holds 28
    ''' words, indices 0 to 27, and the BigConfig call for each table passes that element count.
    ''' Every default must fit UShort (0 to 65535); a negative or larger literal will not compile.
    ''' </summary>
    Public InitValue_Config_1000(27) As UShort
    ''' <summary>
    ''' Bound 18 gives 19 words, matching the count of 19 passed to its BigConfig call. Every
    ''' default assigned to it is one of 0, 1, 8, 10, 20 or 40.
    ''' </summary>
    Public InitValue_Config_1100(18) As UShort
    ''' <summary>
    ''' Bound 50 gives 51 words. Its largest default is 1500 at index 2, well inside the UShort
    ''' range.
    ''' </summary>
    Public InitValue_Config_1200(50) As UShort
    ''' <summary>
    ''' Bound 38 gives 39 words. The table mixes three-word and four-word groups, so a word's index
    ''' depends on the length of every group before it.
    ''' </summary>
    Public InitValue_Config_1300(38) As UShort
    ''' <summary>
    ''' Bound 18 gives 19 words. Its first three defaults repeat numbers used in the 4000-range
    ''' tables, but each is its own literal, and nothing in the code ties them together.
    ''' </summary>
    Public InitValue_Config_1400(18) As UShort
    ''' <summary>
    ''' Seven words, indices 0 to 6. Indices 1 and 3 both default to 50, as two separate literals.
    ''' </summary>
    Public InitValue_Config_1500(6) As UShort
    ''' <summary>
    ''' Thirteen words. Non-zero defaults sit only at indices 1, 3, 6, 8, 10 and 12.
    ''' </summary>
    Public InitValue_Config_1600(12) As UShort
    ''' <summary>
    ''' Twenty-one words, all defaulting to 0. Its BigConfig call is the only one that passes a
    ''' literal address instead of an Addr_Config_ variable.
    ''' </summary>
    Public InitValue_Config_1700(20) As UShort
    ''' <summary>
    ''' Bound 97 gives 98 words. Most are 0; non-zero words sit at 3, 7, 9, 13 and 17, and from 84
    ''' to 96.
    ''' </summary>
    Public InitValue_Config_1900(97) As UShort
    ''' <summary>
    ''' Bound 228 gives 229 words, the largest table. Its layout is purely positional, so inserting
    ''' or removing a word moves every later section and changes the count passed to BigConfig.
    ''' </summary>
    Public InitValue_Config_2000(228) As UShort
    ''' <summary>
    ''' Bound 134 gives 135 words. The fifteen-word record layout holds only while the length stays
    ''' a multiple of fifteen: 135 / 15 = 9 records.
    ''' </summary>
    Public InitValue_Config_2500(134) As UShort
    ''' <summary>
    ''' Bound 85 gives 86 words. Only the first 21 words, indices 0 to 20, carry any non-zero
    ''' default.
    ''' </summary>
    Public InitValue_Config_3000(85) As UShort
    ''' <summary>
    ''' Bound 9 gives ten words. 4100 and 4200 below use the same bound, so their identical ten-word
    ''' default lists fit one to one.
    ''' </summary>
    Public InitValue_Config_4000(9) As UShort
    Public InitValue_Config_4100(9) As UShort
    Public InitValue_Config_4200(9) As UShort
    ''' <summary>
    ''' Four words. Indices 2 and 3 both default to 720, and that number appears nowhere else in
    ''' these tables.
    ''' </summary>
    Public InitValue_Config_4500(3) As UShort
    ''' <summary>
    ''' ContrConfigName must be set before this runs, because it selects two words of
    ''' InitValue_Config_2500. All tables are filled first, then the BigConfig objects are built
    ''' from them, then the main window text is refreshed. Keep that order so the blocks and the
    ''' text see the finished tables.
    ''' </summary>
    Public Sub SetInitvalue()
        ' Every index from 0 to the declared bound is assigned explicitly. Adding a word means
        ' raising the bound in the declaration and the count in the BigConfig call together. For
        ' example, a 29th word here needs InitValue_Config_1000(28) and a count of 29.
        InitValue_Config_1000(0) = 0
        ' The values 230 and 500 at indices 1 and 2 also appear in Config_1300 at indices 2 and 4,
        ' and in Config_4000, 4100 and 4200 at indices 3 to 6. Each is its own literal, so
        ' changing a default here leaves those copies as they are.
        InitValue_Config_1000(1) = 230
        InitValue_Config_1000(2) = 500
        InitValue_Config_1000(3) = 10
        InitValue_Config_1000(4) = 5
        InitValue_Config_1000(5) = 0
        ' Indices 5 to 8 read 0, 100, 100, 1. Config_1300 has the same four words at its indices 6
        ' to 9.
        InitValue_Config_1000(6) = 100
        InitValue_Config_1000(7) = 100
        InitValue_Config_1000(8) = 1
        ' Indices 9 to 24 form four groups of four words with 5 in the third slot of each:
        ' 120/116/5/1, 80/84/5/1, 114/110/5/0, 90/94/5/0. Inserting a word shifts every later
        ' group.
        InitValue_Config_1000(9) = 120
        ' Within each group, the first two words differ by 4 in one direction or the other. In the
        ' first group 120 - 116 = 4 with the larger word first; in the second, 84 - 80 = 4 with
        ' the larger word second.
        InitValue_Config_1000(10) = 116
        InitValue_Config_1000(11) = 5
        ' As assigned here, the fourth words of the groups, at indices 12, 16, 20 and 24, are 1,
        ' 0, 0 and 1.
        InitValue_Config_1000(12) = 1
        InitValue_Config_1000(13) = 80
        InitValue_Config_1000(14) = 84
        InitValue_Config_1000(15) = 5
        InitValue_Config_1000(16) = 0
        InitValue_Config_1000(17) = 114
        InitValue_Config_1000(18) = 110
        InitValue_Config_1000(19) = 5
        InitValue_Config_1000(20) = 0
        InitValue_Config_1000(21) = 90
        InitValue_Config_1000(22) = 94
        InitValue_Config_1000(23) = 5
        InitValue_Config_1000(24) = 1
        ' Indices 25 to 27 close the table with three 1 words. Config_1100, 1200, 1300, 1500 and
        ' 1600 also end with a 1.
        InitValue_Config_1000(25) = 1
        InitValue_Config_1000(26) = 1
        InitValue_Config_1000(27) = 1

        ' Config_1100 opens with two 1 words, then 0 and 8 at indices 2 and 3, before a pattern of
        ' paired tens begins.
        InitValue_Config_1100(0) = 1
        InitValue_Config_1100(1) = 1
        InitValue_Config_1100(2) = 0
        InitValue_Config_1100(3) = 8
        ' Pairs of 10 sit at indices 4 and 5, 7 and 8, and 13 and 14. The first two pairs are each
        ' followed by a 0, at 6 and 9, and the third pair by two zeros, at 15 and 16.
        InitValue_Config_1100(4) = 10
        InitValue_Config_1100(5) = 10
        InitValue_Config_1100(6) = 0
        InitValue_Config_1100(7) = 10
        InitValue_Config_1100(8) = 10
        InitValue_Config_1100(9) = 0
        ' Indices 10 and 17 hold the only other values, 20 and 40. These are independent literals,
        ' and neither is computed from the other.
        InitValue_Config_1100(10) = 20
        InitValue_Config_1100(11) = 0
        InitValue_Config_1100(12) = 0
        InitValue_Config_1100(13) = 10
        InitValue_Config_1100(14) = 10
        InitValue_Config_1100(15) = 0
        InitValue_Config_1100(16) = 0
        InitValue_Config_1100(17) = 40
        InitValue_Config_1100(18) = 1

        InitValue_Config_1200(0) = 0
        ' Indices 1 and 2 hold 1180 and 1500, the largest words in this table. 1500 also appears
        ' at index 7 of Config_4000, 4100 and 4200.
        InitValue_Config_1200(1) = 1180
        InitValue_Config_1200(2) = 1500
        InitValue_Config_1200(3) = 90
        InitValue_Config_1200(4) = 5
        InitValue_Config_1200(5) = 0
        ' Indices 6 to 12 read 1, 114, 2, 1, 80, 3, 1. The pairs 114, 2 and 80, 3 also appear in
        ' Config_1300, at indices 16 and 17 and at 13 and 14 and 19 and 20.
        InitValue_Config_1200(6) = 1
        InitValue_Config_1200(7) = 114
        InitValue_Config_1200(8) = 2
        InitValue_Config_1200(9) = 1
        InitValue_Config_1200(10) = 80
        InitValue_Config_1200(11) = 3
        InitValue_Config_1200(12) = 1
        ' Indices 13 to 16 (110, 108, 5, 1) match Config_1300 indices 22 to 25. Indices 17 to 19
        ' (86, 90, 5) differ from the 84, 86, 5 that follows those words there.
        InitValue_Config_1200(13) = 110
        InitValue_Config_1200(14) = 108
        InitValue_Config_1200(15) = 5
        InitValue_Config_1200(16) = 1
        InitValue_Config_1200(17) = 86
        InitValue_Config_1200(18) = 90
        InitValue_Config_1200(19) = 5
        ' Indices 20 to 27 form two four-word groups, 240, 1, 120, 115 and 60, 1, 85, 90. Indices
        ' 28 and 29 repeat the 60, 1 opening without the last two words.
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
        InitValue_Config_1200(32) = 10
        InitValue_Config_1200(33) = 3
        InitValue_Config_1200(34) = 2
        ' Indices 35 and 36 are both 24, and indices 37 and 38 (200, 180) step down by 20.
        InitValue_Config_1200(35) = 24
        InitValue_Config_1200(36) = 24
        InitValue_Config_1200(37) = 200
        InitValue_Config_1200(38) = 180
        InitValue_Config_1200(39) = 0
        InitValue_Config_1200(40) = 100
        ' Indices 41 to 44 hold 240, 60, 480 and 750 as independent literals. Changing the 240
        ' here leaves the 240 at index 20 unchanged.
        InitValue_Config_1200(41) = 240
        InitValue_Config_1200(42) = 60
        InitValue_Config_1200(43) = 480
        InitValue_Config_1200(44) = 750
        InitValue_Config_1200(45) = 0
        InitValue_Config_1200(46) = 3
        InitValue_Config_1200(47) = 0
        ' The last three words, indices 48 to 50, are all 1. With bound 50 the BigConfig count for
        ' this table is 51.
        InitValue_Config_1200(48) = 1
        InitValue_Config_1200(49) = 1
        InitValue_Config_1200(50) = 1

        ' Config_1300 opens 0, 4, then 230, 85, 500, 85 at indices 2 to 5. These are the same 230
        ' and 500 as Config_1000 indices 1 and 2, but here each is followed by 85 instead of the
        ' two sitting side by side.
        InitValue_Config_1300(0) = 0
        InitValue_Config_1300(1) = 4
        InitValue_Config_1300(2) = 230
        InitValue_Config_1300(3) = 85
        InitValue_Config_1300(4) = 500
        InitValue_Config_1300(5) = 85
        InitValue_Config_1300(6) = 0
        ' Indices 7 to 9 (100, 100, 1) repeat the words Config_1000 holds at indices 6 to 8.
        InitValue_Config_1300(7) = 100
        InitValue_Config_1300(8) = 100
        InitValue_Config_1300(9) = 1
        ' From index 10 the words come in threes: a value, then 2 or 3, then 1. The triples are
        ' 120, 3, 1 at 10 to 12, then 80, 3, 1, then 114, 2, 1, then 80, 3, 1 ending at index 21.
        InitValue_Config_1300(10) = 120
        InitValue_Config_1300(11) = 3
        InitValue_Config_1300(12) = 1

        ' Indices 22 to 29 (110, 108, 5, 1, 84, 86, 5, 1) are repeated unchanged at 30 to 37.
        ' Change both runs together if they are meant to stay equal.
        InitValue_Config_1300(13) = 80
        InitValue_Config_1300(14) = 3
        InitValue_Config_1300(15) = 1
        InitValue_Config_1300(16) = 114
        InitValue_Config_1300(17) = 2
        InitValue_Config_1300(18) = 1

        InitValue_Config_1300(19) = 80
        InitValue_Config_1300(20) = 3
        InitValue_Config_1300(21) = 1
        ' After four triples the shape changes to four-word groups ending 5, 1, so the first such
        ' group starts at 10 + 4 × 3 = 22.
        InitValue_Config_1300(22) = 110
        InitValue_Config_1300(23) = 108
        InitValue_Config_1300(24) = 5
        InitValue_Config_1300(25) = 1
        InitValue_Config_1300(26) = 84
        InitValue_Config_1300(27) = 86
        InitValue_Config_1300(28) = 5
        InitValue_Config_1300(29) = 1
        InitValue_Config_1300(30) = 110
        InitValue_Config_1300(31) = 108
        InitValue_Config_1300(32) = 5
        InitValue_Config_1300(33) = 1
        InitValue_Config_1300(34) = 84
        InitValue_Config_1300(35) = 86
        InitValue_Config_1300(36) = 5
        InitValue_Config_1300(37) = 1
        ' Index 38 is a single closing 1 after the two copies of the four-word groups. It brings
        ' the word count to 39.
        InitValue_Config_1300(38) = 1

        ' The first three words (500, 500, 276) equal InitValue_Config_4000(8), (8) and (9) below,
        ' and 276 also closes 4100 and 4200.
        InitValue_Config_1400(0) = 500
        InitValue_Config_1400(1) = 500
        InitValue_Config_1400(2) = 276
        InitValue_Config_1400(3) = 1
        ' Indices 3 to 5 hold 1, 120 and 2, and index 6 is 0 before the 10, 36 pair at 7 and 8.
        InitValue_Config_1400(4) = 120
        InitValue_Config_1400(5) = 2
        InitValue_Config_1400(6) = 0
        InitValue_Config_1400(7) = 10
        InitValue_Config_1400(8) = 36
        InitValue_Config_1400(9) = 0
        ' Index 10 repeats the 10 from index 7, this time followed by 5, 5 at 11 and 12 and two
        ' zeros at 13 and 14.
        InitValue_Config_1400(10) = 10
        InitValue_Config_1400(11) = 5
        InitValue_Config_1400(12) = 5
        InitValue_Config_1400(13) = 0
        InitValue_Config_1400(14) = 0
        ' Indices 15 to 18 (110, 105, 5, 0) follow the same shape as the groups in Config_1000
        ' indices 9 to 24: a larger word, a smaller word, 5, then 0 or 1.
        InitValue_Config_1400(15) = 110
        InitValue_Config_1400(16) = 105
        InitValue_Config_1400(17) = 5
        InitValue_Config_1400(18) = 0

        ' Config_1500 starts with 5, then 50, 30, 50 at indices 1 to 3. If the two 50 words are
        ' meant to stay equal, they have to be edited together.
        InitValue_Config_1500(0) = 5
        InitValue_Config_1500(1) = 50
        InitValue_Config_1500(2) = 30
        InitValue_Config_1500(3) = 50
        InitValue_Config_1500(4) = 0
        InitValue_Config_1500(5) = 0
        InitValue_Config_1500(6) = 1

        InitValue_Config_1600(0) = 0
        InitValue_Config_1600(1) = 1
        InitValue_Config_1600(2) = 0
        ' Index 3 holds 318 and index 10 holds 300, the only words above 10 in this table.
        InitValue_Config_1600(3) = 318
        InitValue_Config_1600(4) = 0
        InitValue_Config_1600(5) = 0
        InitValue_Config_1600(6) = 1
        InitValue_Config_1600(7) = 0
        InitValue_Config_1600(8) = 10
        InitValue_Config_1600(9) = 0
        InitValue_Config_1600(10) = 300
        InitValue_Config_1600(11) = 0
        InitValue_Config_1600(12) = 1

        ' Every word in Config_1700 is 0, which a freshly declared UShort array already holds. The
        ' 21 assignments only matter on a later call, where they clear any value written into the
        ' array since the previous call.
        InitValue_Config_1700(0) = 0
        InitValue_Config_1700(1) = 0
        InitValue_Config_1700(2) = 0
        InitValue_Config_1700(3) = 0
        InitValue_Config_1700(4) = 0
        InitValue_Config_1700(5) = 0
        InitValue_Config_1700(6) = 0
        InitValue_Config_1700(7) = 0
        InitValue_Config_1700(8) = 0
        InitValue_Config_1700(9) = 0
        InitValue_Config_1700(10) = 0
        InitValue_Config_1700(11) = 0
        InitValue_Config_1700(12) = 0
        InitValue_Config_1700(13) = 0
        InitValue_Config_1700(14) = 0
        InitValue_Config_1700(15) = 0
        InitValue_Config_1700(16) = 0
        InitValue_Config_1700(17) = 0
        InitValue_Config_1700(18) = 0
        InitValue_Config_1700(19) = 0
        InitValue_Config_1700(20) = 0


        ' Only the first four words carry names here. The rest of this block is plain positional
        ' data.
        InitValue_Config_1900(0) = 0   ' Auto Synchro Closing Mode
        InitValue_Config_1900(1) = 0   ' Auto Synchro Remarks
        InitValue_Config_1900(2) = 0   ' Auto Synchro Lock
        InitValue_Config_1900(3) = 1   ' Synchro Start Time
        ' Indices 4 to 17 are mostly 0, with 30 at 7, 9 and 17 and 1 at 13.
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
        ' From index 18 to 83 every word is 0: 83 - 18 + 1 = 66 words. As with Config_1700, these
        ' assignments change something only if the array was written to after an earlier call.
        InitValue_Config_1900(18) = 0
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
        ' Indices 84 to 93 are a run of ten equal words, the same run length used between entries
        ' in InitValue_Config_2000 and InitValue_Config_2500. The three words after it (17, 8, 12)
        ' are separate values.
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
        InitValue_Config_1900(94) = 17
        InitValue_Config_1900(95) = 8
        InitValue_Config_1900(96) = 12
        ' Index 97 is the final word, 0, which brings the count passed to BigConfig to 98.
        InitValue_Config_1900(97) = 0


        ' This table has repeating sections. The fifteen-word sequence 21, 28, 39, 56, 116, 258,
        ' 300, 140, 110, 100, 90, 80, 60, 40, 20 appears three times, at 18 to 32, 160 to 174 and
        ' 204 to 218. Each copy is followed by a run of ten 8224 words. Edits to one copy do not
        ' reach the others.
        InitValue_Config_2000(0) = 1
        ' Index 0 holds 1 and index 1 holds 8. Index 51 holds 2 and is likewise followed by 8, and
        ' the 98, 3 at indices 4 and 5 has a counterpart 103, 3 at 58 and 59.
        InitValue_Config_2000(1) = 8
        InitValue_Config_2000(2) = 0
        InitValue_Config_2000(3) = 1
        InitValue_Config_2000(4) = 98
        InitValue_Config_2000(5) = 3
        InitValue_Config_2000(6) = 0
        InitValue_Config_2000(7) = 0
        InitValue_Config_2000(8) = 0
        InitValue_Config_2000(9) = 1
        ' Indices 10 to 13 (95, 93, 5, 0) and 14 to 17 (70, 75, 5, 0) share the two-words-then-5
        ' shape seen in other tables. In the first group the larger word comes first; in the
        ' second it comes second.
        InitValue_Config_2000(10) = 95
        InitValue_Config_2000(11) = 93
        InitValue_Config_2000(12) = 5
        InitValue_Config_2000(13) = 0
        InitValue_Config_2000(14) = 70
        InitValue_Config_2000(15) = 75
        InitValue_Config_2000(16) = 5
        InitValue_Config_2000(17) = 0
        ' The fifteen-word sequence climbs to 300 at index 24 = 18 + 6, its seventh word, then
        ' falls to 20 at index 32 = 18 + 14.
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
        ' Runs of ten 8224 words sit at 33 to 42, 84 to 93, 128 to 137, 175 to 184 and 219 to 228.
        ' The last run ends at the final index, 228, which is why the count passed for this block
        ' is 229.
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
        InitValue_Config_2000(43) = 0
        ' Indices 43 to 50 form two four-word groups, 0, 50, 55, 60 and 0, 80, 75, 60. Each group
        ' starts with 0 and ends with 60.
        InitValue_Config_2000(44) = 50
        InitValue_Config_2000(45) = 55
        InitValue_Config_2000(46) = 60
        InitValue_Config_2000(47) = 0
        InitValue_Config_2000(48) = 80
        InitValue_Config_2000(49) = 75
        InitValue_Config_2000(50) = 60
        InitValue_Config_2000(51) = 2
        InitValue_Config_2000(52) = 8
        InitValue_Config_2000(53) = 0
        InitValue_Config_2000(54) = 0
        InitValue_Config_2000(55) = 0
        InitValue_Config_2000(56) = 0
        InitValue_Config_2000(57) = 1
        InitValue_Config_2000(58) = 103
        InitValue_Config_2000(59) = 3
        InitValue_Config_2000(60) = 0
        InitValue_Config_2000(61) = 0
        InitValue_Config_2000(62) = 0
        InitValue_Config_2000(63) = 0
        ' Index 64 is 1, followed by 124, 138, 5 at 65 to 67. Unlike the groups at 10 and 14, no
        ' trailing 0 comes before the rising run at 68.
        InitValue_Config_2000(64) = 1
        InitValue_Config_2000(65) = 124
        InitValue_Config_2000(66) = 138
        InitValue_Config_2000(67) = 5
        ' Indices 68 to 75 rise from 15 to 200, and 76 to 83 rise from 0 to 1000 with the last two
        ' both 1000. The eight-word runs at 113 to 120 and 120 to 127 below follow the same
        ' non-decreasing pattern.
        InitValue_Config_2000(68) = 15
        InitValue_Config_2000(69) = 30
        InitValue_Config_2000(70) = 50
        InitValue_Config_2000(71) = 86
        InitValue_Config_2000(72) = 100
        InitValue_Config_2000(73) = 132
        InitValue_Config_2000(74) = 168
        InitValue_Config_2000(75) = 200
        InitValue_Config_2000(76) = 0
        InitValue_Config_2000(77) = 100
        InitValue_Config_2000(78) = 200
        InitValue_Config_2000(79) = 400
        InitValue_Config_2000(80) = 500
        InitValue_Config_2000(81) = 700
        InitValue_Config_2000(82) = 1000
        InitValue_Config_2000(83) = 1000
        InitValue_Config_2000(84) = 8224
        InitValue_Config_2000(85) = 8224
        InitValue_Config_2000(86) = 8224
        InitValue_Config_2000(87) = 8224
        InitValue_Config_2000(88) = 8224
        InitValue_Config_2000(89) = 8224
        InitValue_Config_2000(90) = 8224
        InitValue_Config_2000(91) = 8224
        InitValue_Config_2000(92) = 8224
        InitValue_Config_2000(93) = 8224
        ' A section starts here with 0, 3, 4, then five zeros. It continues with 8, 5 at indices
        ' 102 and 103, four zeros, then 1, 10, 15, 5, 0 at 108 to 112.
        InitValue_Config_2000(94) = 0
        InitValue_Config_2000(95) = 3
        InitValue_Config_2000(96) = 4
        InitValue_Config_2000(97) = 0
        InitValue_Config_2000(98) = 0
        InitValue_Config_2000(99) = 0
        InitValue_Config_2000(100) = 0
        InitValue_Config_2000(101) = 0
        InitValue_Config_2000(102) = 8
        InitValue_Config_2000(103) = 5
        InitValue_Config_2000(104) = 0
        InitValue_Config_2000(105) = 0
        InitValue_Config_2000(106) = 0
        InitValue_Config_2000(107) = 0
        InitValue_Config_2000(108) = 1
        InitValue_Config_2000(109) = 10
        InitValue_Config_2000(110) = 15
        InitValue_Config_2000(111) = 5
        InitValue_Config_2000(112) = 0
        InitValue_Config_2000(113) = 20
        InitValue_Config_2000(114) = 40
        InitValue_Config_2000(115) = 80
        InitValue_Config_2000(116) = 100
        InitValue_Config_2000(117) = 120
        InitValue_Config_2000(118) = 160
        InitValue_Config_2000(119) = 200
        ' Index 120 drops to 0 after the 200 at index 119. This is where one climbing run ends and
        ' the next begins.
        InitValue_Config_2000(120) = 0
        InitValue_Config_2000(121) = 10
        InitValue_Config_2000(122) = 20
        InitValue_Config_2000(123) = 40
        InitValue_Config_2000(124) = 50
        InitValue_Config_2000(125) = 60
        InitValue_Config_2000(126) = 80
        InitValue_Config_2000(127) = 100
        InitValue_Config_2000(128) = 8224
        InitValue_Config_2000(129) = 8224
        InitValue_Config_2000(130) = 8224
        InitValue_Config_2000(131) = 8224
        InitValue_Config_2000(132) = 8224
        InitValue_Config_2000(133) = 8224
        InitValue_Config_2000(134) = 8224
        InitValue_Config_2000(135) = 8224
        InitValue_Config_2000(136) = 8224
        InitValue_Config_2000(137) = 8224
        ' Indices 138 to 145 (0, 10, 80, 60, then four zeros) are eight words, where the later
        ' matching section opens with only five. That is why the shared fourteen-word runs begin
        ' at 138 + 8 = 146 and at 185 + 5 = 190.
        InitValue_Config_2000(138) = 0
        InitValue_Config_2000(139) = 10
        InitValue_Config_2000(140) = 80
        InitValue_Config_2000(141) = 60
        InitValue_Config_2000(142) = 0
        InitValue_Config_2000(143) = 0
        InitValue_Config_2000(144) = 0
        InitValue_Config_2000(145) = 0
        ' Indices 146 to 159 (100, 5, 0, 10, 5, 0, 90, 80, 5, 0, 20, 30, 5, 0) match 190 to 203
        ' word for word, just as 160 to 174 matches 204 to 218.
        InitValue_Config_2000(146) = 100
        InitValue_Config_2000(147) = 5
        InitValue_Config_2000(148) = 0
        InitValue_Config_2000(149) = 10
        InitValue_Config_2000(150) = 5
        InitValue_Config_2000(151) = 0
        InitValue_Config_2000(152) = 90
        InitValue_Config_2000(153) = 80
        InitValue_Config_2000(154) = 5
        InitValue_Config_2000(155) = 0
        InitValue_Config_2000(156) = 20
        InitValue_Config_2000(157) = 30
        InitValue_Config_2000(158) = 5
        InitValue_Config_2000(159) = 0
        ' Second copy of the fifteen-word sequence that also starts at index 18.
        InitValue_Config_2000(160) = 21
        InitValue_Config_2000(161) = 28
        InitValue_Config_2000(162) = 39
        InitValue_Config_2000(163) = 56
        InitValue_Config_2000(164) = 116
        InitValue_Config_2000(165) = 258
        InitValue_Config_2000(166) = 300
        InitValue_Config_2000(167) = 140
        InitValue_Config_2000(168) = 110
        InitValue_Config_2000(169) = 100
        InitValue_Config_2000(170) = 90
        InitValue_Config_2000(171) = 80
        InitValue_Config_2000(172) = 60
        InitValue_Config_2000(173) = 40
        InitValue_Config_2000(174) = 20
        InitValue_Config_2000(175) = 8224
        InitValue_Config_2000(176) = 8224
        InitValue_Config_2000(177) = 8224
        InitValue_Config_2000(178) = 8224
        InitValue_Config_2000(179) = 8224
        InitValue_Config_2000(180) = 8224
        InitValue_Config_2000(181) = 8224
        InitValue_Config_2000(182) = 8224
        InitValue_Config_2000(183) = 8224
        InitValue_Config_2000(184) = 8224
        ' Indices 185 to 189 are five zeros. They take the place of the eight words at 138 to 145
        ' that open the earlier matching section.
        InitValue_Config_2000(185) = 0
        InitValue_Config_2000(186) = 0
        InitValue_Config_2000(187) = 0
        InitValue_Config_2000(188) = 0
        InitValue_Config_2000(189) = 0
        InitValue_Config_2000(190) = 100
        InitValue_Config_2000(191) = 5
        InitValue_Config_2000(192) = 0
        InitValue_Config_2000(193) = 10
        InitValue_Config_2000(194) = 5
        InitValue_Config_2000(195) = 0
        InitValue_Config_2000(196) = 90
        InitValue_Config_2000(197) = 80
        InitValue_Config_2000(198) = 5
        InitValue_Config_2000(199) = 0
        InitValue_Config_2000(200) = 20
        InitValue_Config_2000(201) = 30
        InitValue_Config_2000(202) = 5
        InitValue_Config_2000(203) = 0
        ' Third copy of the same fifteen-word sequence.
        InitValue_Config_2000(204) = 21
        InitValue_Config_2000(205) = 28
        InitValue_Config_2000(206) = 39
        InitValue_Config_2000(207) = 56
        InitValue_Config_2000(208) = 116
        InitValue_Config_2000(209) = 258
        InitValue_Config_2000(210) = 300
        InitValue_Config_2000(211) = 140
        InitValue_Config_2000(212) = 110
        InitValue_Config_2000(213) = 100
        InitValue_Config_2000(214) = 90
        InitValue_Config_2000(215) = 80
        InitValue_Config_2000(216) = 60
        InitValue_Config_2000(217) = 40
        InitValue_Config_2000(218) = 20
        ' The third copy ends with 20 at index 218, and this final run of ten fills 219 to 228.
        InitValue_Config_2000(219) = 8224
        InitValue_Config_2000(220) = 8224
        InitValue_Config_2000(221) = 8224
        InitValue_Config_2000(222) = 8224
        InitValue_Config_2000(223) = 8224
        InitValue_Config_2000(224) = 8224
        InitValue_Config_2000(225) = 8224
        InitValue_Config_2000(226) = 8224
        InitValue_Config_2000(227) = 8224
        InitValue_Config_2000(228) = 8224

        ' The table is nine records of fifteen words each. Every record has five value words
        ' followed by ten 8224 words: 9 × 15 = 135 words, indices 0 to 134, matching the count of
        ' 135 passed to BigConfig. The records start at 0, 15, 30, 45, 60, 75, 90, 105 and 120. A
        ' record's first word is at 15 × n, and its fifth word (20 in every record) is at 15 × n +
        ' 4.
        InitValue_Config_2500(0) = 28
        ' The first words of the first three records are 28, 26 and 27, the same for every model.
        ' Records four and five take theirs from the model checks below, and records six to nine
        ' use 0.
        InitValue_Config_2500(1) = 0
        InitValue_Config_2500(2) = 0
        ' The third word of each of the first three records, at indices 2, 17 and 32, is 0. Every
        ' later record has 2 there, for example index 47 = 15 × 3 + 2.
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
        InitValue_Config_2500(15) = 26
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
        InitValue_Config_2500(30) = 27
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

        ' The fourth record's first word (index 45 = 15 × 3) defaults to 13 only when
        ' ContrConfigName equals "HGM7220S" exactly. Every other name, including an empty one,
        ' gets 0.
        If ContrConfigName = "HGM7220S" Then
            InitValue_Config_2500(45) = 13
        Else
            ' The Else assignment is needed because the array keeps its contents between calls.
            ' After a call with the matching name leaves 13 here, a later call with another name
            ' must write 0 back.
            InitValue_Config_2500(45) = 0

        End If
        ' After the model check, record four continues 0, 2, 0, 20 at indices 46 to 49, the same
        ' four words that records five to nine carry after their first word.
        InitValue_Config_2500(46) = 0
        InitValue_Config_2500(47) = 2
        InitValue_Config_2500(48) = 0
        InitValue_Config_2500(49) = 20
        InitValue_Config_2500(50) = 8224
        InitValue_Config_2500(51) = 8224
        InitValue_Config_2500(52) = 8224
        InitValue_Config_2500(53) = 8224
        InitValue_Config_2500(54) = 8224
        InitValue_Config_2500(55) = 8224
        InitValue_Config_2500(56) = 8224
        InitValue_Config_2500(57) = 8224
        InitValue_Config_2500(58) = 8224
        InitValue_Config_2500(59) = 8224
        ' Same rule for the fifth record's first word (index 60 = 15 × 4): 15 for "HGM7220S", 0
        ' otherwise. These two indices are the only model-dependent defaults in this routine, so a
        ' further variant needs its own branch at both places.
        If ContrConfigName = "HGM7220S" Then
            InitValue_Config_2500(60) = 15
        Else
            ' As at index 45, this branch writes 0 on every call, so a 15 left by an earlier call
            ' does not survive a change of ContrConfigName.
            InitValue_Config_2500(60) = 0
        End If
        InitValue_Config_2500(61) = 0
        InitValue_Config_2500(62) = 2
        InitValue_Config_2500(63) = 0
        InitValue_Config_2500(64) = 20
        InitValue_Config_2500(65) = 8224
        InitValue_Config_2500(66) = 8224
        InitValue_Config_2500(67) = 8224
        InitValue_Config_2500(68) = 8224
        InitValue_Config_2500(69) = 8224
        InitValue_Config_2500(70) = 8224
        InitValue_Config_2500(71) = 8224
        InitValue_Config_2500(72) = 8224
        InitValue_Config_2500(73) = 8224
        InitValue_Config_2500(74) = 8224
        ' Records six to nine (first words at 75, 90, 105, 120) share identical defaults for every
        ' model: 0, 0, 2, 0, 20, then the ten-word run.
        InitValue_Config_2500(75) = 0
        InitValue_Config_2500(76) = 0
        InitValue_Config_2500(77) = 2
        InitValue_Config_2500(78) = 0
        InitValue_Config_2500(79) = 20
        InitValue_Config_2500(80) = 8224
        InitValue_Config_2500(81) = 8224
        InitValue_Config_2500(82) = 8224
        InitValue_Config_2500(83) = 8224
        InitValue_Config_2500(84) = 8224
        InitValue_Config_2500(85) = 8224
        InitValue_Config_2500(86) = 8224
        InitValue_Config_2500(87) = 8224
        InitValue_Config_2500(88) = 8224
        InitValue_Config_2500(89) = 8224
        InitValue_Config_2500(90) = 0
        InitValue_Config_2500(91) = 0
        InitValue_Config_2500(92) = 2
        InitValue_Config_2500(93) = 0
        InitValue_Config_2500(94) = 20
        InitValue_Config_2500(95) = 8224
        InitValue_Config_2500(96) = 8224
        InitValue_Config_2500(97) = 8224
        InitValue_Config_2500(98) = 8224
        InitValue_Config_2500(99) = 8224
        InitValue_Config_2500(100) = 8224
        InitValue_Config_2500(101) = 8224
        InitValue_Config_2500(102) = 8224
        InitValue_Config_2500(103) = 8224
        InitValue_Config_2500(104) = 8224
        InitValue_Config_2500(105) = 0
        InitValue_Config_2500(106) = 0
        InitValue_Config_2500(107) = 2
        InitValue_Config_2500(108) = 0
        InitValue_Config_2500(109) = 20
        InitValue_Config_2500(110) = 8224
        InitValue_Config_2500(111) = 8224
        InitValue_Config_2500(112) = 8224
        InitValue_Config_2500(113) = 8224
        InitValue_Config_2500(114) = 8224
        InitValue_Config_2500(115) = 8224
        InitValue_Config_2500(116) = 8224
        InitValue_Config_2500(117) = 8224
        InitValue_Config_2500(118) = 8224
        InitValue_Config_2500(119) = 8224
        ' Index 120 = 15 × 8 starts the ninth and last record. Its ten-word run ends at 134 = 15 ×
        ' 9 - 1, the declared bound.
        InitValue_Config_2500(120) = 0
        InitValue_Config_2500(121) = 0
        InitValue_Config_2500(122) = 2
        InitValue_Config_2500(123) = 0
        InitValue_Config_2500(124) = 20
        InitValue_Config_2500(125) = 8224
        InitValue_Config_2500(126) = 8224
        InitValue_Config_2500(127) = 8224
        InitValue_Config_2500(128) = 8224
        InitValue_Config_2500(129) = 8224
        InitValue_Config_2500(130) = 8224
        InitValue_Config_2500(131) = 8224
        InitValue_Config_2500(132) = 8224
        InitValue_Config_2500(133) = 8224
        InitValue_Config_2500(134) = 8224

        ' Only indices 1, 3, 5, 7, 9, 11 and 20 are non-zero; everything from 21 to 85 defaults to
        ' 0.
        InitValue_Config_3000(0) = 0
        ' Odd indices 1 to 11 hold 1, 35, 29, 31, 34 and 33, and the even indices between them
        ' stay 0. Inserting a word here would shift every later non-zero word onto an even index.
        InitValue_Config_3000(1) = 1
        InitValue_Config_3000(2) = 0
        InitValue_Config_3000(3) = 35
        InitValue_Config_3000(4) = 0
        InitValue_Config_3000(5) = 29
        InitValue_Config_3000(6) = 0
        InitValue_Config_3000(7) = 31
        InitValue_Config_3000(8) = 0
        InitValue_Config_3000(9) = 34
        InitValue_Config_3000(10) = 0
        InitValue_Config_3000(11) = 33
        InitValue_Config_3000(12) = 0
        InitValue_Config_3000(13) = 0
        InitValue_Config_3000(14) = 0
        InitValue_Config_3000(15) = 0
        InitValue_Config_3000(16) = 0
        InitValue_Config_3000(17) = 0
        InitValue_Config_3000(18) = 0
        InitValue_Config_3000(19) = 0
        ' Index 20 holds 2 and is separated from index 11 by eight zero words, at indices 12 to
        ' 19.
        InitValue_Config_3000(20) = 2
        ' Indices 21 to 85 hold 85 - 21 + 1 = 65 zeros. They change anything only on a repeated
        ' call, where they overwrite values written since the last one.
        InitValue_Config_3000(21) = 0
        InitValue_Config_3000(22) = 0
        InitValue_Config_3000(23) = 0
        InitValue_Config_3000(24) = 0
        InitValue_Config_3000(25) = 0
        InitValue_Config_3000(26) = 0
        InitValue_Config_3000(27) = 0
        InitValue_Config_3000(28) = 0
        InitValue_Config_3000(29) = 0
        InitValue_Config_3000(30) = 0
        InitValue_Config_3000(31) = 0
        InitValue_Config_3000(32) = 0
        InitValue_Config_3000(33) = 0
        InitValue_Config_3000(34) = 0
        InitValue_Config_3000(35) = 0
        InitValue_Config_3000(36) = 0
        InitValue_Config_3000(37) = 0
        InitValue_Config_3000(38) = 0
        InitValue_Config_3000(39) = 0
        InitValue_Config_3000(40) = 0
        InitValue_Config_3000(41) = 0
        InitValue_Config_3000(42) = 0
        InitValue_Config_3000(43) = 0
        InitValue_Config_3000(44) = 0
        InitValue_Config_3000(45) = 0
        InitValue_Config_3000(46) = 0
        InitValue_Config_3000(47) = 0
        InitValue_Config_3000(48) = 0
        InitValue_Config_3000(49) = 0
        InitValue_Config_3000(50) = 0
        InitValue_Config_3000(51) = 0
        InitValue_Config_3000(52) = 0
        InitValue_Config_3000(53) = 0
        InitValue_Config_3000(54) = 0
        InitValue_Config_3000(55) = 0
        InitValue_Config_3000(56) = 0
        InitValue_Config_3000(57) = 0
        InitValue_Config_3000(58) = 0
        InitValue_Config_3000(59) = 0
        InitValue_Config_3000(60) = 0
        InitValue_Config_3000(61) = 0
        InitValue_Config_3000(62) = 0
        InitValue_Config_3000(63) = 0
        InitValue_Config_3000(64) = 0
        InitValue_Config_3000(65) = 0
        InitValue_Config_3000(66) = 0
        InitValue_Config_3000(67) = 0
        InitValue_Config_3000(68) = 0
        InitValue_Config_3000(69) = 0
        InitValue_Config_3000(70) = 0
        InitValue_Config_3000(71) = 0
        InitValue_Config_3000(72) = 0
        InitValue_Config_3000(73) = 0
        InitValue_Config_3000(74) = 0
        InitValue_Config_3000(75) = 0
        InitValue_Config_3000(76) = 0
        InitValue_Config_3000(77) = 0
        InitValue_Config_3000(78) = 0
        InitValue_Config_3000(79) = 0
        InitValue_Config_3000(80) = 0
        InitValue_Config_3000(81) = 0
        InitValue_Config_3000(82) = 0
        InitValue_Config_3000(83) = 0
        InitValue_Config_3000(84) = 0
        InitValue_Config_3000(85) = 0

        ' InitValue_Config_4000, 4100 and 4200 hold the same ten defaults word for word; a change
        ' meant for all three has to be made three times.
        InitValue_Config_4000(0) = 0
        InitValue_Config_4000(1) = 0
        InitValue_Config_4000(2) = 0
        ' Indices 3 and 4 both hold 230, indices 5 and 6 both hold 500, and index 7 holds 1500,
        ' after three leading zeros.
        InitValue_Config_4000(3) = 230
        InitValue_Config_4000(4) = 230
        InitValue_Config_4000(5) = 500
        InitValue_Config_4000(6) = 500
        InitValue_Config_4000(7) = 1500
        InitValue_Config_4000(8) = 500
        InitValue_Config_4000(9) = 276

        ' Config_4100 is filled from its own literals rather than from Config_4000, so it stays a
        ' separate array with its own contents when BigConfig_4100 is built below.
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

        ' Config_4500 is the shortest table: two zeros, then 720 twice, four words in all.
        InitValue_Config_4500(0) = 0
        InitValue_Config_4500(1) = 0
        InitValue_Config_4500(2) = 720
        InitValue_Config_4500(3) = 720

        ' Each count equals the array's upper bound plus one, so all words of every table are
        ' handed over: 27 + 1 = 28 for Config_1000, 228 + 1 = 229 for Config_2000. A count that
        ' disagrees with the declaration leaves words out of the block or asks for more than the
        ' array holds. The blocks are rebuilt from scratch here, replacing whatever objects these
        ' names referred to before.
        BigConfig_1000 = New BigConfig(InitValue_Config_1000, Addr_Config_1000, 28, "Config_1000")
        ' Each call passes its arguments in the same order: the filled array, the block's address
        ' value, its word count, and a label that repeats the table's suffix. For example,
        ' "Config_1100" goes with InitValue_Config_1100.
        BigConfig_1100 = New BigConfig(InitValue_Config_1100, Addr_Config_1100, 19, "Config_1100")
        BigConfig_1200 = New BigConfig(InitValue_Config_1200, Addr_Config_1200, 51, "Config_1200")
        BigConfig_1300 = New BigConfig(InitValue_Config_1300, Addr_Config_1300, 39, "Config_1300")
        BigConfig_1400 = New BigConfig(InitValue_Config_1400, Addr_Config_1400, 19, "Config_1400")
        BigConfig_1500 = New BigConfig(InitValue_Config_1500, Addr_Config_1500, 7, "Config_1500")
        BigConfig_1600 = New BigConfig(InitValue_Config_1600, Addr_Config_1600, 13, "Config_1600")
        ' Unlike the other fifteen calls, this one passes the literal 1700UI as its address
        ' argument instead of an Addr_Config_ variable, so changing this block's address means
        ' editing the literal here.
        BigConfig_1700 = New BigConfig(InitValue_Config_1700, 1700UI, 21, "Config_1700")
        BigConfig_1900 = New BigConfig(InitValue_Config_1900, Addr_Config_1900, 98, "Config_1900")
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, Addr_Config_2000, 229, "Config_2000")
        ' 135 = 9 × 15, the record count times the record length, which is also 134 + 1.
        BigConfig_2500 = New BigConfig(InitValue_Config_2500, Addr_Config_2500, 135, "Config_2500")
        ' 86 = 85 + 1, so the long run of zeros at the end of Config_3000 is included in the
        ' block.
        BigConfig_3000 = New BigConfig(InitValue_Config_3000, Addr_Config_3000, 86, "Config_3000")
        BigConfig_4000 = New BigConfig(InitValue_Config_4000, Addr_Config_4000, 10, "Config_4000")
        BigConfig_4100 = New BigConfig(InitValue_Config_4100, Addr_Config_4100, 10, "Config_4100")
        BigConfig_4200 = New BigConfig(InitValue_Config_4200, Addr_Config_4200, 10, "Config_4200")
        ' Four words for Config_4500, the smallest count of the sixteen calls. It is the last
        ' block built before the main window text is refreshed.
        BigConfig_4500 = New BigConfig(InitValue_Config_4500, Addr_Config_4500, 4, "Config_4500")

        ' Called only after all sixteen blocks have been rebuilt. The text is refreshed last so it
        ' is not produced while some blocks still hold earlier contents.
        HGM7200NMain_F.Config_to_String()

    End Sub

End Module
