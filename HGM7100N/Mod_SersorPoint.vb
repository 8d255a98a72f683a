''' <summary>
''' Holds three shared tables of curve points and fills them with built-in defaults.
''' Initial_CurvePoint allocates each table as a 2-by-16 string array and writes all 96 entries. The
''' first index is row 0 or 1, and the second is a curve number from 0 to 15. Each entry is a
''' 40-character string of eight integers, each right-aligned in a five-character field. The tables
''' stay Nothing until that method runs, so it must be called before any code indexes them. Every
''' later call swaps in fresh arrays that hold the defaults again.
''' </summary>
Module Mod_SersorPoint
    ''' <summary>
    ''' Public fields of a Module act as project-wide globals, so any code can read or overwrite
    ''' single entries. It stays Nothing until Initial_CurvePoint assigns it.
    ''' </summary>
    Public Edit_OilIn_Curve As String(,)
    ''' <summary>
    ''' Same shape and lifetime as Edit_OilIn_Curve: once initialised it is a 2-by-16 array, with
    ''' row 0 and row 1 of each curve stored as separate strings.
    ''' </summary>
    Public Edit_TemIn_Curve As String(,)
    ''' <summary>
    ''' Same shape and lifetime as the two tables above. In the defaults, only curve 5 differs from
    ''' the other fifteen.
    ''' </summary>
    Public Edit_FuelIn_Curve As String(,)

    ''' <summary>
    ''' Fills the three tables in a fixed order: Edit_TemIn_Curve, then Edit_OilIn_Curve, then
    ''' Edit_FuelIn_Curve. Each table is allocated just before its entries are written, so no entry
    ''' is left Nothing once the method returns. Because every call assigns new arrays, values
    ''' edited in the old arrays are discarded rather than merged.
    ''' </summary>
    Public Sub Initial_CurvePoint()
        ' New String(1, 15) gives upper bounds of 1 and 15, which makes 2 rows by 16 curves, or 32
        ' strings per table.
        Edit_TemIn_Curve = New String(1, 15) {}
        ' Every value takes five characters, so the string starts with 0 and then 21. Splitting on
        ' spaces or cutting five-character slices both yield the same eight numbers: 0, 21, 28,
        ' 39, 56, 116, 258, 300.
        Edit_TemIn_Curve(0, 0) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 1) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 2) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 3) = "    0   32   64   96  128  192  256  480"
        ' Where a list has fewer distinct points, its last value is repeated to fill all eight
        ' slots, as with 480 here and with 952 and 925 below.
        Edit_TemIn_Curve(0, 4) = "    0   47   77  133  246  480  480  480"
        Edit_TemIn_Curve(0, 5) = "   13   18   23   32   41   61  102  220"
        Edit_TemIn_Curve(0, 6) = "   55   76  106  197  426  952  952  952"
        Edit_TemIn_Curve(0, 7) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 8) = "    0   17   28   36   64  128  288  732"
        Edit_TemIn_Curve(0, 9) = "   19   32   56   77  106  217  327  508"
        Edit_TemIn_Curve(0, 10) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 11) = "   73  121  224  438  925  925  925  925"
        Edit_TemIn_Curve(0, 12) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 13) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 14) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 15) = "    0   21   28   39   56  116  258  300"

        ' Row 1 holds the second list for each curve, read position by position against row 0. For
        ' curve 5, the first numbers 13 and 120 sit together, then 18 and 110, and so on up to 220
        ' and 40.
        Edit_TemIn_Curve(1, 0) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 1) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 2) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 3) = "  163  110   85   73   64   53   44   35"
        Edit_TemIn_Curve(1, 4) = "  140  120  100   80   60   35   35   35"
        Edit_TemIn_Curve(1, 5) = "  120  110  100   90   80   70   60   40"
        Edit_TemIn_Curve(1, 6) = "  140  120  100   80   60   40   40   40"
        Edit_TemIn_Curve(1, 7) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 8) = "  180  130  110  100   80   60   40   20"
        Edit_TemIn_Curve(1, 9) = "  140  120  100   90   80   60   50   40"
        Edit_TemIn_Curve(1, 10) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 11) = "  120  100   80   60   40   40   40   40"
        Edit_TemIn_Curve(1, 12) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 13) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 14) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 15) = "  140  110  100   90   80   60   40   20"

        ' Allocated the same way as the first table, and both rows of every curve are written
        ' before the fuel table starts.
        Edit_OilIn_Curve = New String(1, 15) {}
        Edit_OilIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 1) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 2) = "    4    8   12   16   18   20   20   20"
        Edit_OilIn_Curve(0, 3) = "    0   16   32   48   64   96  128  176"
        Edit_OilIn_Curve(0, 4) = "    0   10   49   88  119  149  178  240"
        Edit_OilIn_Curve(0, 5) = "    0   16   32   48   64   96  128  176"
        Edit_OilIn_Curve(0, 6) = "    0   38   62  101  127  160  206  207"
        Edit_OilIn_Curve(0, 7) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 8) = "   15   24   48   88  119  149  177  200"
        Edit_OilIn_Curve(0, 9) = "   25   35   59   98  134  162  192  200"
        Edit_OilIn_Curve(0, 10) = "   12   58   93  124  152  184  250  251"
        Edit_OilIn_Curve(0, 11) = "   27   74  118  164  215  240  240  240"
        Edit_OilIn_Curve(0, 12) = "   40   80  120  160  180  200  200  200"
        Edit_OilIn_Curve(0, 13) = "    0    5   45   47   48   49   50   60"
        Edit_OilIn_Curve(0, 14) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 15) = "   15   30   50   86  100  132  168  200"

        Edit_OilIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 2) = "    0  250  500  750  875 1000 1000 1000"
        Edit_OilIn_Curve(1, 3) = "    0    0  179  241  338  503  703 1034"
        Edit_OilIn_Curve(1, 4) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 5) = "    0    0   83  138  186  262  359  517"
        ' This row falls from 1034 to 0 while row 0 of the same curve rises, so a row is not
        ' always in ascending order.
        Edit_OilIn_Curve(1, 6) = " 1034 1034  758  483  345  207   69    0"
        Edit_OilIn_Curve(1, 7) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 8) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 9) = "    0    0  200  400  600  800 1000 1000"
        ' The final 0 after two 1000 values is stored exactly as written; nothing in this method
        ' checks the order or range of the numbers.
        Edit_OilIn_Curve(1, 10) = "    0  200  400  600  800 1000 1000    0"
        Edit_OilIn_Curve(1, 11) = " 1035 1035  690  517  310  104    0    0"
        Edit_OilIn_Curve(1, 12) = "    0  250  500  750  875 1000 1000 1000"
        Edit_OilIn_Curve(1, 13) = "    0    0 1000 1000 1000 1000 1000 1000"
        Edit_OilIn_Curve(1, 14) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 15) = "    0  100  200  400  500  700 1000 1000"

        ' Curves 0 to 4 and 6 to 15 get identical strings in both rows, so curve 5 is the only
        ' fuel default that stands apart.
        Edit_FuelIn_Curve = New String(1, 15) {}
        Edit_FuelIn_Curve(0, 0) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 1) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 2) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 3) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 4) = "    0   20   40   80  100  120  160  200"
        ' Row 0 stops growing at 146 from the fourth position on, and row 1 of this curve reaches
        ' 0 at the fifth position. As a result, the last four positions all hold the same pair,
        ' 146 and 0.
        Edit_FuelIn_Curve(0, 5) = "   34   70  105  146  146  146  146  146"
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

        ' For every curve except 5, row 1 holds exactly half of row 0 at each position; for
        ' example, the last slot pairs 200 with 100.
        Edit_FuelIn_Curve(1, 0) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 1) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 2) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 3) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 4) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 5) = "  100   75   50   25    0    0    0    0"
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
