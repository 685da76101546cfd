''' <summary>
''' The three public arrays are shared module state, dimensioned (1, 15). The first index is 0 for
''' raw readings and 1 for converted values; the second index is the sensor type, 0 to 15.
''' </summary>
Module Mod_SersorPoint
    public Edit_OilIn_Curve(,)   As String
    public Edit_TemIn_Curve(,)   As String
    public Edit_FuelIn_Curve(,)  As String
    ''' <summary>
    ''' Each ReDim below builds a fresh array without Preserve, so calling this again throws away
    ''' any curve an operator has edited. Until it first runs, all three arrays are Nothing, and
    ''' indexing them throws a NullReferenceException.
    ''' </summary>
    public  Sub Initial_CurvePoint()
        ReDim Edit_TemIn_Curve(1, 15) '16种点位(0~15) 温度 0~140  温度	
        ' Each string holds eight points, each right-aligned in a five-character field, so every
        ' string is 40 characters long, e.g. "    0   21 ...  300". Keep that layout when editing
        ' a default.
        Edit_TemIn_Curve(0, 0) = "    0   21   28   39   56  116  258  300"  ' Pt100
        Edit_TemIn_Curve(0, 1) = "    0   21   28   39   56  116  258  300"  ' Pt100
        Edit_TemIn_Curve(0, 2) = "    0   21   28   39   56  116  258  300"  ' Pt100
        Edit_TemIn_Curve(0, 3) = "    0   21   28   39   56  116  258  300"  ' Pt100
        Edit_TemIn_Curve(0, 4) = "    0   32   64   96  128  192  256  480"  ' cu50
        Edit_TemIn_Curve(0, 5) = "    0   47   77  133  246  480  480  480"  ' cu50电压
        Edit_TemIn_Curve(0, 6) = "   13   18   23   32   41   61  102  220"  ' cu50电流
        ' A raw value repeated at the end pads the curve out to eight points. Here 952 appears
        ' three times, and row 1 of this column repeats 40 to match.
        Edit_TemIn_Curve(0, 7) = "   55   76  106  197  426  952  952  952"  ' cu50
        Edit_TemIn_Curve(0, 8) = "    0   21   28   39   56  116  258  300"  ' Pt100
        Edit_TemIn_Curve(0, 9) = "    0   17   28   36   64  128  288  732"  ' NI1000

        Edit_TemIn_Curve(0, 10) = "   19   32   56   77  106  217  327  508" '  电流

        Edit_TemIn_Curve(0, 11) = "  100  108  116  124  132  140  148  156" '  铂100 电流

        Edit_TemIn_Curve(0, 12) = "   73  121  224  438  925  925  925  925" '  KTY83  83-122
        Edit_TemIn_Curve(0, 13) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 14) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 15) = "    0   21   28   39   56  116  258  300"
        ' Row 1 holds the converted values, and point k here belongs with point k of row 0 in the
        ' same column. For these columns the temperature falls while the raw reading rises, e.g.
        ' raw 0 gives 140 and raw 300 gives 20.
        Edit_TemIn_Curve(1, 0) = "  140  110  100   90   80   60   40   20" '  温度
        Edit_TemIn_Curve(1, 1) = "  140  110  100   90   80   60   40   20" '  温度
        Edit_TemIn_Curve(1, 2) = "  140  110  100   90   80   60   40   20" '  温度
        Edit_TemIn_Curve(1, 3) = "  140  110  100   90   80   60   40   20" '  温度
        Edit_TemIn_Curve(1, 4) = "  163  110   85   73   64   53   44   35" '  温度133【0-1600】;
        Edit_TemIn_Curve(1, 5) = "  140  120  100   80   60   35   35   35" '  温度134【0-140】;
        Edit_TemIn_Curve(1, 6) = "  120  110  100   90   80   70   60   40" '  温度135【0-120】;
        Edit_TemIn_Curve(1, 7) = "  140  120  100   80   60   40   40   40" '  温度136【0-140】;
        Edit_TemIn_Curve(1, 8) = "  140  110  100   90   80   60   40   20" '  温度137【0-140】; pt100
        Edit_TemIn_Curve(1, 9) = "  180  130  110  100   80   60   40   20" '  温度138【0-180】;
        Edit_TemIn_Curve(1, 10) = "  140  120  100   90   80   60   50   40" '  温度139【0-120】;
        Edit_TemIn_Curve(1, 11) = "    0   20   40   60   80  100  120  140" '  温度140【0-120】;
        Edit_TemIn_Curve(1, 12) = "  120  100   80   60   40   40   40   40" '  温度141【0-120】;
        Edit_TemIn_Curve(1, 13) = "  140  110  100   90   80   60   40   20" '  温度140【0-120】;
        Edit_TemIn_Curve(1, 14) = "  140  110  100   90   80   60   40   20" '  温度141【0-120】;
        Edit_TemIn_Curve(1, 15) = "  140  110  100   90   80   60   40   20" '  温度141【0-120】;

        '机油压力
        ReDim Edit_OilIn_Curve(1, 15) '16种点位(0~15)
        ' The pressure table uses the same layout as the temperature table, with raw readings in
        ' row 0 and pressure in row 1.
        Edit_OilIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200" '  bc 电流【0-200】;
        Edit_OilIn_Curve(0, 1) = "   15   30   50   86  100  132  168  200" '  bd 电流【0-200】;
        Edit_OilIn_Curve(0, 2) = "   15   30   50   86  100  132  168  200" '  be 电流【0-200】;
        Edit_OilIn_Curve(0, 3) = "   15   30   50   86  100  132  168  200" '  bf 电流【0-200】;
        Edit_OilIn_Curve(0, 4) = "    0   16   32   48   64   96  128  176" '  bg 电流【0-200】;
        Edit_OilIn_Curve(0, 5) = "    0   10   49   88  119  149  178  240" '  bh 电压5V【0.5-4.5】;
        Edit_OilIn_Curve(0, 6) = "    0   16   32   48   64   96  128  176" '  bi 电流【0-200】;
        Edit_OilIn_Curve(0, 7) = "    0   38   62  101  127  160  206  207" '  bj 电压12V【0.7-10.3】;
        Edit_OilIn_Curve(0, 8) = "   15   30   50   86  100  132  168  200" '  bt 电流【0-200】;
        Edit_OilIn_Curve(0, 9) = "   15   24   48   88  119  149  177  200" '  bq电压5v【1-4】;
        Edit_OilIn_Curve(0, 10) = "   25   35   59   98  134  162  192  200" '  br 电压2v【0.1-0.97】;
        Edit_OilIn_Curve(0, 11) = "   12   58   93  124  152  184  250  251" '  bs 电压13v【1.2-13.4】;
        Edit_OilIn_Curve(0, 12) = "   27   74  118  164  215  240  240  240" '  bv 电压10v【0.27-2.4】;
        Edit_OilIn_Curve(0, 13) = "   40   80  120  160  180  200  200  200" '  bu 电压5v【0.4-2.0】;
        Edit_OilIn_Curve(0, 14) = "    0    5   45   47   48   49   50   60" '  电压1v【0-1.2v】;
        Edit_OilIn_Curve(0, 15) = "   15   30   50   86  100  132  168  200" '  电流【0-200】;
        Edit_OilIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000" '  bc 压力【0-1600】;
        Edit_OilIn_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000" '  bd 压力【0-7000】;
        Edit_OilIn_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000" '  be 压力【0-1000】;
        Edit_OilIn_Curve(1, 3) = "    0  100  200  400  500  700 1000 1000" '  bf 压力【0-10000】;
        Edit_OilIn_Curve(1, 4) = "    0    0  179  241  338  503  703 1000" '  bg 压力【0-1600】;
        Edit_OilIn_Curve(1, 5) = "    0    0  200  400  600  800 1000 1000" '  bh 压力33V【0-1000】;
        Edit_OilIn_Curve(1, 6) = "    0    0   83  138  186  262  359  517" '  bi 压力【0-700】;
        ' In this column pressure falls from 1000 to 0 as the raw reading rises, the opposite
        ' direction to most columns.
        Edit_OilIn_Curve(1, 7) = " 1000 1000  758  483  345  207   69    0" '  bj 压力12V【0-1000】;
        Edit_OilIn_Curve(1, 8) = "    0  100  200  400  500  700 1000 1000" '  bt 压力【0-17000】;
        Edit_OilIn_Curve(1, 9) = "    0    0  200  400  600  800 1000 1000" '  bq压力5V【0-1000】;
        Edit_OilIn_Curve(1, 10) = "    0    0  200  400  600  800 1000 1000" '  br 压力2V【0-1000】;
        Edit_OilIn_Curve(1, 11) = "    0  200  400  600  800 1000 1000    0" '  bs 压力13V【0-400】;
        Edit_OilIn_Curve(1, 12) = " 1000 1000  690  517  310  104    0    0" '  bv 压力10V【0-1000】;
        Edit_OilIn_Curve(1, 13) = "    0  250  500  750  875 1000 1000 1000"
        Edit_OilIn_Curve(1, 14) = "    0    0 1000 1000 1000 1000 1000 1000" '  电压1v【b0-1000】;
        Edit_OilIn_Curve(1, 15) = "    0  100  200  400  500  700 1000 1000" '  电流【0-200】;


        ' Fuel level uses the same layout. Every column except 6 maps raw 0 to 200 onto 0 to 100,
        ' which is half the raw value, e.g. raw 120 gives 60.
        ReDim Edit_FuelIn_Curve(1, 15)
        Edit_FuelIn_Curve(0, 0) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 1) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 2) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 3) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 4) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 5) = "    0   20   40   80  100  120  160  200"
        ' This column's raw readings stop rising at 146. Its level falls from 100 to 0, and points
        ' 5 to 8 are padding.
        Edit_FuelIn_Curve(0, 6) = "   34   70  105  146  146  146  146  146"
        Edit_FuelIn_Curve(0, 7) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 8) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 9) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 10) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 11) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 12) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 13) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 14) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 15) = "    0   20   40   80  100  120  160  200"

        Edit_FuelIn_Curve(1, 0) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 1) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 2) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 3) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 4) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 5) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 6) = "  100   75   50   25    0    0    0    0"
        Edit_FuelIn_Curve(1, 7) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 8) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 9) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 10) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 11) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 12) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 13) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 14) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 15) = "    0   10   20   40   50   60   80  100"

        
    End Sub


End Module
