''' <summary>
''' Holds three module-wide tables of default curve text and fills them in one call. Each table is a
''' String array of two rows by sixteen columns, and every cell is a line of eight integers written
''' as right-aligned fields five characters wide. Initial_CurvePoint must run before any reader
''' indexes the tables, because they stay Nothing until its ReDim statements size them. Calling it
''' again rebuilds all three tables from the literals below and replaces whatever had been stored in
''' them.
''' </summary>
Module Mod_SersorPoint
    ''' <summary>
    ''' Initial_CurvePoint sizes this array to (0 To 1, 0 To 15). Cells (0, k) and (1, k) hold the
    ''' two eight-value rows of column k.
    ''' </summary>
    Public Edit_OilIn_Curve(,) As String
    ''' <summary>
    ''' Has the same shape and string layout as Edit_OilIn_Curve. Nothing is stored here until
    ''' Initial_CurvePoint runs.
    ''' </summary>
    Public Edit_TemIn_Curve(,) As String
    ''' <summary>
    ''' Has the same shape and layout as the two arrays above, and is the last one filled.
    ''' </summary>
    Public Edit_FuelIn_Curve(,) As String

    ''' <summary>
    ''' Fills the tables in a fixed order: Edit_TemIn_Curve, then Edit_OilIn_Curve, then
    ''' Edit_FuelIn_Curve. Each table is sized first, then row 0 and row 1 are filled, so all 32
    ''' cells of each table get a string.
    ''' </summary>
    Sub Initial_CurvePoint()
        ' ReDim without Preserve creates a fresh array, so earlier contents are dropped. Upper
        ' bounds are inclusive in Visual Basic, which gives 2 rows by 16 columns.
        ReDim Edit_TemIn_Curve(1, 15)
        ' Each literal is 40 characters long: eight fields of width five, such as "    0" and then
        ' "   21". A reader can split it on spaces or cut it every five characters. Columns 0 to
        ' 3, 8 and 13 to 15 reuse this same line.
        Edit_TemIn_Curve(0, 0) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 1) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 2) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 3) = "    0   21   28   39   56  116  258  300"
        ' Columns 4 to 12 carry their own values. In several of them the last fields repeat one
        ' number, as in column 5, where 480 appears three times.
        Edit_TemIn_Curve(0, 4) = "    0   32   64   96  128  192  256  480"
        Edit_TemIn_Curve(0, 5) = "    0   47   77  133  246  480  480  480"
        Edit_TemIn_Curve(0, 6) = "   13   18   23   32   41   61  102  220"
        Edit_TemIn_Curve(0, 7) = "   55   76  106  197  426  952  952  952"
        Edit_TemIn_Curve(0, 8) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 9) = "    0   17   28   36   64  128  288  732"
        Edit_TemIn_Curve(0, 10) = "   19   32   56   77  106  217  327  508"
        ' Column 11 is evenly spaced: it starts at 100 and each field adds 8, reaching 100 + 7 × 8
        ' = 156 in the eighth field.
        Edit_TemIn_Curve(0, 11) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 12) = "   73  121  224  438  925  925  925  925"
        Edit_TemIn_Curve(0, 13) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 14) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 15) = "    0   21   28   39   56  116  258  300"

        ' Row 1 holds the second set of eight values for each column, matched field by field with
        ' row 0. For column 0, the first field here is 140 against 0 in row 0.
        Edit_TemIn_Curve(1, 0) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 1) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 2) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 3) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 4) = "  163  110   85   73   64   53   44   35"
        Edit_TemIn_Curve(1, 5) = "  140  120  100   80   60   35   35   35"
        Edit_TemIn_Curve(1, 6) = "  120  110  100   90   80   70   60   40"
        Edit_TemIn_Curve(1, 7) = "  140  120  100   80   60   40   40   40"
        Edit_TemIn_Curve(1, 8) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 9) = "  180  130  110  100   80   60   40   20"
        Edit_TemIn_Curve(1, 10) = "  140  120  100   90   80   60   50   40"
        ' Unlike most columns of this row, column 11 rises, going from 0 in steps of 20 to 140.
        Edit_TemIn_Curve(1, 11) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 12) = "  120  100   80   60   40   40   40   40"
        Edit_TemIn_Curve(1, 13) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 14) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 15) = "  140  110  100   90   80   60   40   20"

        ' Uses the same sizing as the table above. This ReDim leaves Edit_TemIn_Curve untouched.
        ReDim Edit_OilIn_Curve(1, 15)
        ' This default line is shared by columns 0 to 3, 8 and 15 of row 0.
        Edit_OilIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 1) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 2) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 3) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 4) = "    0   16   32   48   64   96  128  176"
        Edit_OilIn_Curve(0, 5) = "    0   10   49   88  119  149  178  240"
        Edit_OilIn_Curve(0, 6) = "    0   16   32   48   64   96  128  176"
        Edit_OilIn_Curve(0, 7) = "    0   38   62  101  127  160  206  207"
        Edit_OilIn_Curve(0, 8) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 9) = "   15   24   48   88  119  149  177  200"
        Edit_OilIn_Curve(0, 10) = "   25   35   59   98  134  162  192  200"
        Edit_OilIn_Curve(0, 11) = "   12   58   93  124  152  184  250  251"
        Edit_OilIn_Curve(0, 12) = "   27   74  118  164  215  240  240  240"
        Edit_OilIn_Curve(0, 13) = "   40   80  120  160  180  200  200  200"
        Edit_OilIn_Curve(0, 14) = "    0    5   45   47   48   49   50   60"
        Edit_OilIn_Curve(0, 15) = "   15   30   50   86  100  132  168  200"

        ' Some values in this row need four digits, such as " 1000", which still fits the
        ' five-character field with one leading space.
        Edit_OilIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 3) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 4) = "    0    0  179  241  338  503  703 1034"
        Edit_OilIn_Curve(1, 5) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 6) = "    0    0   83  138  186  262  359  517"
        ' Columns 7 and 12 of row 1 fall from left to right instead of rising; here the values go
        ' from 1034 down to 0.
        Edit_OilIn_Curve(1, 7) = " 1034 1034  758  483  345  207   69    0"
        Edit_OilIn_Curve(1, 8) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 9) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 10) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 11) = "    0  200  400  600  800 1000 1000    0"
        Edit_OilIn_Curve(1, 12) = " 1035 1035  690  517  310  104    0    0"
        Edit_OilIn_Curve(1, 13) = "    0  250  500  750  875 1000 1000 1000"
        Edit_OilIn_Curve(1, 14) = "    0    0 1000 1000 1000 1000 1000 1000"
        Edit_OilIn_Curve(1, 15) = "    0  100  200  400  500  700 1000 1000"

        ' Every column of this third table except column 6 shares one default line per row.
        ReDim Edit_FuelIn_Curve(1, 15)
        Edit_FuelIn_Curve(0, 0) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 1) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 2) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 3) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 4) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 5) = "    0   20   40   80  100  120  160  200"
        ' Column 6 is the only column here with its own values. Its row 0 levels off at 146 from
        ' the fourth field on.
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
        ' Row 1 of column 6 falls from 100 in steps of 25, reaches 0 by the fifth field, and stays
        ' at 0.
        Edit_FuelIn_Curve(1, 6) = "  100   75   50   25    0    0    0    0"
        Edit_FuelIn_Curve(1, 7) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 8) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 9) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 10) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 11) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 12) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 13) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 14) = "    0   10   20   40   50   60   80  100"
        ' This is the last cell filled; after this line every cell of all three tables holds a
        ' string.
        Edit_FuelIn_Curve(1, 15) = "    0   10   20   40   50   60   80  100"
    End Sub
End Module
