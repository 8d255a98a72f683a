''' <summary>
''' Builds three default curve tables, labelled temperature and pressure by the initializer's own
''' headings, as module-level string arrays of 2 rows by 16 columns that Initial_CurvePoint
''' allocates and fills. Each column index 0–15 selects one curve. Row 0 and row 1 of that column
''' are each a string of eight space-padded integers, so the two rows give eight values that line up
''' position by position. The arrays stay Nothing until Initial_CurvePoint runs. Because it uses
''' ReDim without Preserve, calling it again drops any edits other code made and restores these
''' defaults.
''' </summary>
Module Mod_SersorPoint
    ''' <summary>
    ''' Pressure table per the initializer's heading, indexed as (row 0 or 1, curve 0–15).
    ''' </summary>
    Public Edit_OilIn_Curve(,) As String
    ''' <summary>
    ''' Temperature table with the same (row, curve) layout as the pressure table.
    ''' </summary>
    Public Edit_TemIn_Curve(,) As String
    ''' <summary>
    ''' Same layout; every one of its 16 columns is filled with the same pair of strings.
    ''' </summary>
    Public Edit_FuelIn_Curve(,) As String

    ''' <summary>
    ''' Must run before any code reads the three tables, since until then each is Nothing and
    ''' indexing it throws a NullReferenceException. Each string is 40 characters: eight integers,
    ''' each right-aligned in a five-character field, e.g. "    0" followed by "   21". A value of
    ''' up to four digits keeps at least one leading space, so the fields stay separated by
    ''' whitespace.
    ''' </summary>
    Public Sub Initial_CurvePoint()
        '--------分配温度曲线数组大小--------
        ReDim Edit_TemIn_Curve(1, 15)
        '--------初始化温度曲线-------
        Edit_TemIn_Curve(0, 0) = "    0   21   28   39   56  116  258  300"
        ' Columns 0–3, 7 and 13–15 share one default row-0 string; only columns 4–6 and 8–12
        ' differ.
        Edit_TemIn_Curve(0, 1) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 2) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 3) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 4) = "    0   32   64   96  128  192  256  480"
        ' Once this row reaches 480 it repeats, so the last three positions hold the same value;
        ' columns 6 and 11 repeat 952 and 925 the same way.
        Edit_TemIn_Curve(0, 5) = "    0   47   77  133  246  480  480  480"
        Edit_TemIn_Curve(0, 6) = "   55   76  106  197  426  952  952  952"
        Edit_TemIn_Curve(0, 7) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 8) = "    0   17   28   36   64  128  288  732"
        Edit_TemIn_Curve(0, 9) = "   19   32   56   77  106  217  327  508"
        ' Column 10 rises in even steps of 8, from 100 to 156.
        Edit_TemIn_Curve(0, 10) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 11) = "   73  121  224  438  925  925  925  925"
        Edit_TemIn_Curve(0, 12) = "   20   35   47   62   88  116  280  400"
        Edit_TemIn_Curve(0, 13) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 14) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 15) = "    0   21   28   39   56  116  258  300"

        ' Row 1 holds the eight values that match row 0 position by position. In most columns they
        ' fall from left to right, e.g. column 0 pairs 0 with 140 and 300 with 20.
        Edit_TemIn_Curve(1, 0) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 1) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 2) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 3) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 4) = "  163  110   85   73   64   53   44   35"
        Edit_TemIn_Curve(1, 5) = "  140  120  100   80   60   35   35   35"
        Edit_TemIn_Curve(1, 6) = "  140  120  100   80   60   40   40   40"
        Edit_TemIn_Curve(1, 7) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 8) = "  180  130  110  100   80   60   40   20"
        Edit_TemIn_Curve(1, 9) = "  140  120  100   90   80   60   50   40"
        ' Column 10 is the exception: its row 1 rises from 0 to 140 in steps of 20, alongside its
        ' evenly rising row 0.
        Edit_TemIn_Curve(1, 10) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 11) = "  120  100   80   60   40   40   40   40"
        Edit_TemIn_Curve(1, 12) = "  120  100   90   80   70   60   40   20"
        Edit_TemIn_Curve(1, 13) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 14) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 15) = "  140  110  100   90   80   60   40   20"
        '--------分配压力曲线数组大小--------
        ReDim Edit_OilIn_Curve(1, 15)
        '--------初始化压力曲线-------
        Edit_OilIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        ' Columns 0–3, 7 and 15 share the same row-0 default.
        Edit_OilIn_Curve(0, 1) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 2) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 3) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 4) = "    0   16   32   48   64   96  128  176"
        Edit_OilIn_Curve(0, 5) = "    0   10   49   88  119  149  178  240"
        Edit_OilIn_Curve(0, 6) = "    0   38   62  101  127  160  206  207"
        Edit_OilIn_Curve(0, 7) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 8) = "   15   24   48   88  119  149  177  200"
        Edit_OilIn_Curve(0, 9) = "   25   35   59   98  134  162  192  200"
        Edit_OilIn_Curve(0, 10) = "    0   16   32   48   64   96  128  176"
        Edit_OilIn_Curve(0, 11) = "   48   64   96  128  176  192  208  224"
        Edit_OilIn_Curve(0, 12) = "   32   64   96  128  176  192  208  224"
        Edit_OilIn_Curve(0, 13) = "    0   27   74  118  164  215  240  260"
        Edit_OilIn_Curve(0, 14) = "    0   40   65  133  164  200  230  260"
        Edit_OilIn_Curve(0, 15) = "   15   30   50   86  100  132  168  200"

        ' Column 0's row 1 climbs from 0 and ends on 1000 twice, so its last two positions give
        ' the same value.
        Edit_OilIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 3) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 4) = "    0    0  179  241  338  503  703 1034"
        Edit_OilIn_Curve(1, 5) = "    0    0  200  400  600  800 1000 1000"
        ' Row 1 of columns 6 and 11–14 runs downward, here from 1034 to 0, while their row 0
        ' rises, so these curves run opposite to columns such as 0.
        Edit_OilIn_Curve(1, 6) = " 1034 1034  758  483  345  207   69    0"
        Edit_OilIn_Curve(1, 7) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 8) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 9) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 10) = "    0    0   83  138  186  262  359  517"
        Edit_OilIn_Curve(1, 11) = "  517  414  297  207  117   97   76    0"
        Edit_OilIn_Curve(1, 12) = "  703  538  372  241  124   97   55    0"
        Edit_OilIn_Curve(1, 13) = " 1035 1035  690  517  310  104    0    0"
        Edit_OilIn_Curve(1, 14) = " 1000 1000  800  600  400  200    0    0"
        Edit_OilIn_Curve(1, 15) = "    0  100  200  400  500  700 1000 1000"

        ' This block does not depend on the other two tables, so the order of the three blocks
        ' does not change their contents.
        ReDim Edit_FuelIn_Curve(1, 15)
        Edit_FuelIn_Curve(0, 0) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 1) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 2) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 3) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 4) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 5) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 6) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 7) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 8) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 9) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 10) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 11) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 12) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 13) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 14) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 15) = "    0   20   40   80  100  120  160  200"

        ' Row 1 is exactly half of row 0 at every position, e.g. 200 pairs with 100, and all 16
        ' columns repeat the same pair.
        Edit_FuelIn_Curve(1, 0) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 1) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 2) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 3) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 4) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 5) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 6) = "    0   10   20   40   50   60   80  100"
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
