''' <summary>
''' Module-level curve tables shared across the program. They stay Nothing until Initial_CurvePoint
''' runs, so indexing them before that throws.
''' </summary>
Module Mod_SersorPoint

    Public Edit_TemIn_Curve(,) As String
    Public Edit_OilIn_Curve(,) As String
    Public Edit_FuelIn_Curve(,) As String

    ''' <summary>
    ''' Fills all three tables. ReDim without Preserve replaces each array, so calling this again
    ''' discards anything written into them since the last call.
    ''' </summary>
    Public Sub Initial_CurvePoint()


        'С┐┼┬»ин IR (8)
        'АнрыЁ го┴юп╟╠

        ReDim Edit_TemIn_Curve(1, 14)

        ' The first index picks one of two rows and the second picks one of 15 entries (0 to 14).
        ' Each entry is one string of eight numbers, each right-aligned in a five-character field,
        ' 40 characters in all. A five-digit number would fill its field and leave no space before
        ' it.
        Edit_TemIn_Curve(0, 0) = "    0  210  280  390  560 1160 2580 3000"
        Edit_TemIn_Curve(0, 1) = "    0  210  280  390  560 1160 2580 3000"
        Edit_TemIn_Curve(0, 2) = "    0  320  640  960 1280 1920 2560 4800"
        Edit_TemIn_Curve(0, 3) = "  190  320  560  770 1060 2170 3270 5080"
        Edit_TemIn_Curve(0, 4) = "    0  170  280  360  640 1280 2880 7320"
        ' Values need not be distinct. This entry and the next repeat their last number three
        ' times (4800, 9520), and row 1 is flat over the same positions (35 35 35).
        Edit_TemIn_Curve(0, 5) = "    0  470  770 1330 2460 4800 4800 4800"
        Edit_TemIn_Curve(0, 6) = "   55  760 1060 1970 4260 9520 9520 9520"
        Edit_TemIn_Curve(0, 7) = "  130  180  230  320  410  610 1020 2200"
        Edit_TemIn_Curve(0, 8) = "    0  210  280  390  560 1160 2580 3000"
        ' Entries 9 to 14 of row 0 are entry 8 divided by ten (210 becomes 21, 3000 becomes 300).
        ' Their row-1 strings match entry 8's.
        Edit_TemIn_Curve(0, 9) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 10) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 11) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 12) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 13) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 14) = "    0   21   28   39   56  116  258  300"

        ' Row 1 falls from high to low here while row 0 rises. Oil entry 6 and fuel entry 9 also
        ' fall in row 1, so code reading these strings cannot assume one direction.
        Edit_TemIn_Curve(1, 0) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 1) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 2) = "  163  110   85   73   64   53   44   35"
        Edit_TemIn_Curve(1, 3) = "  140  120  100   90   80   60   50   40"
        Edit_TemIn_Curve(1, 4) = "  180  130  110  100   80   60   40   20"
        Edit_TemIn_Curve(1, 5) = "  140  120  100   80   60   35   35   35"
        Edit_TemIn_Curve(1, 6) = "  140  120  100   80   60   40   40   40"
        Edit_TemIn_Curve(1, 7) = "  120  110  100   90   80   70   60   40"
        Edit_TemIn_Curve(1, 8) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 9) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 10) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 11) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 12) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 13) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 14) = "  140  110  100   90   80   60   40   20"


        'ш╥и╥и╙у╚ш юэ (11-18)
        'АнрыЁ Їё·¤р ёфтшур╥хы  ш Оут²

        ReDim Edit_OilIn_Curve(1, 14)

        Edit_OilIn_Curve(0, 0) = "  250  350  590  980 1340 1620 1920 2000"
        Edit_OilIn_Curve(0, 1) = "  250  350  590  980 1340 1620 1920 2000"
        Edit_OilIn_Curve(0, 2) = "    0  160  320  480  640  960 1280 1760"
        Edit_OilIn_Curve(0, 3) = "  250  350  590  980 1340 1620 1920 2000"
        Edit_OilIn_Curve(0, 4) = "  150  240  480  880 1190 1490 1770 2000"
        Edit_OilIn_Curve(0, 5) = "    0  100  490  880 1190 1490 1780 2400"
        Edit_OilIn_Curve(0, 6) = "    0  380  620 1010 1270 1600 2060 2070"
        Edit_OilIn_Curve(0, 7) = "  120  580  930 1240 1520 1840 2500 2510"
        Edit_OilIn_Curve(0, 8) = "  150  300  500  860 1000 1320 1680 2000"
        Edit_OilIn_Curve(0, 9) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 10) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 11) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 12) = "   15   30   50   86  100  132  168  200"
        ' This entry repeats entry 2 of row 0, but its row-1 string differs from entry 2's.
        Edit_OilIn_Curve(0, 13) = "    0  160  320  480  640  960 1280 1760"
        Edit_OilIn_Curve(0, 14) = "   15   30   50   86  100  132  168  200"

        Edit_OilIn_Curve(1, 0) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 1) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 2) = "    0    0  179  241  338  503  703 1034"
        Edit_OilIn_Curve(1, 3) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 4) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 5) = "    0    0  200  400  600  800 1000 1000"
        ' This row-1 string falls from 1034 to 0, while the other row-1 strings in this table
        ' rise.
        Edit_OilIn_Curve(1, 6) = " 1034 1034  758  483  345  207   69    0"
        Edit_OilIn_Curve(1, 7) = "    0  200  400  600  800 1000 1000 1000"
        Edit_OilIn_Curve(1, 8) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 9) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 10) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 11) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 12) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 13) = "    0    0   83  138  186  262  359  517"
        Edit_OilIn_Curve(1, 14) = "    0  100  200  400  500  700 1000 1000"
        'горюч. насос Pm (29-30)

        ReDim Edit_FuelIn_Curve(1, 11)

        ' The fuel table has only 12 entries per row (0 to 11), so a loop written for the 15-entry
        ' tables would run past its end.
        Edit_FuelIn_Curve(0, 0) = "    0  200  400  800 1000 1200 1600 2000"
        Edit_FuelIn_Curve(0, 1) = "    0  200  400  800 1000 1200 1600 2000"
        Edit_FuelIn_Curve(0, 2) = "    0  200  400  800 1000 1200 1600 2000"
        Edit_FuelIn_Curve(0, 3) = "    0  200  400  800 1000 1200 1600 2000"
        Edit_FuelIn_Curve(0, 4) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 5) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 6) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 7) = "    0   20   40   80  100  120  160  200"
        ' From entry 8 on, row 0 reaches its top value at the fifth number and repeats it for the
        ' last three (1300 four times).
        Edit_FuelIn_Curve(0, 8) = "  100  400  700 1000 1300 1300 1300 1300"
        Edit_FuelIn_Curve(0, 9) = "  180  250  410  560  720  720  720  720"
        Edit_FuelIn_Curve(0, 10) = "   40  310  670 1100 1720 1720 1720 1720"
        Edit_FuelIn_Curve(0, 11) = "  130  480  870 1250 1650 1650 1650 1650"

        Edit_FuelIn_Curve(1, 0) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 1) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 2) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 3) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 4) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 5) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 6) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 7) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 8) = "    0   25   50   75  100  100  100  100"
        Edit_FuelIn_Curve(1, 9) = "  100   75   50   25    0    0    0    0"
        Edit_FuelIn_Curve(1, 10) = "    0   25   50   75  100  100  100  100"
        Edit_FuelIn_Curve(1, 11) = "    0   25   50   75  100  100  100  100"


    End Sub



 
End Module
