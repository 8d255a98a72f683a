' Builds tables of preset sensor curves for water temperature, oil pressure and level. Each table
' is a 2-by-N string array in which the column selects a preset, row 0 holds its eight X points
' and row 1 the matching eight Y points. The layout mirrors the Config_1106 blocks, and column 6
' of each table equals the defaults in InitValue_Config_1106. Initial_CurvePoint must run before
' any table is read, because the arrays are Nothing until then.
Option Strict Off
Option Explicit On

Module Mod_SersorPoint_1790N
	''' <summary>
	''' All three arrays are indexed (row, preset), with X points in row 0 and Y points in row 1;
	''' their sizes are set by ReDim in Initial_CurvePoint.
	''' </summary>
	Public Edit_OilIn_Curve(,) As String
	Public Edit_TemIn_Curve(,) As String
	Public Edit_FuelIn_Curve(,) As String
	''' <summary>
	''' ReDim discards whatever the arrays held, so each call rebuilds all three tables from these
	''' literals.
	''' </summary>
	Public Sub Initial_CurvePoint()
		'************************************************************************************************************
		'水温
		ReDim Edit_TemIn_Curve(1, 11)
		' Each string packs eight numbers, each right-aligned in a five-character field, so a
		' four-digit value such as 1034 keeps the columns aligned. Here preset 0 pairs X 0 with Y
		' 140.
		Edit_TemIn_Curve(0, 0) = "    0   21   28   39   56  116  258  300" '乌克兰标准
		Edit_TemIn_Curve(0, 1) = "    0   21   28   39   56  116  258  300" '乌克兰标准
		Edit_TemIn_Curve(0, 2) = "    0   21   28   39   56  116  258  300" '乌克兰标准
		Edit_TemIn_Curve(0, 3) = "    0   21   28   39   56  116  258  300" '乌克兰标准
		Edit_TemIn_Curve(0, 4) = "    0   32   64   96  128  192  256  480" '韩国2
		Edit_TemIn_Curve(0, 5) = "   19   32   56   77  106  217  327  508" '瑞士标准
		' Preset 6 equals InitValue_Config_1106 indices 0–7, and its Y row (180 down to 20) equals
		' indices 8–15.
		Edit_TemIn_Curve(0, 6) = "    0   17   28   36   64  128  288  732" '康明斯
		' From the sixth point on, the X value repeats at 480 and the Y row repeats 35, so the
		' curve is flat past that point.
		Edit_TemIn_Curve(0, 7) = "    0   47   77  133  246  480  480  480" '康奈尔
		Edit_TemIn_Curve(0, 8) = "   55   76  106  197  426  952  952  952" '康奈尔
		Edit_TemIn_Curve(0, 9) = "   13   18   23   32   41   61  102  220" '利勃海尔
		Edit_TemIn_Curve(0, 10) = "    0   21   28   39   56  116  258  300" '乌克兰标准
		Edit_TemIn_Curve(0, 11) = "    0   21   28   39   56  116  258  300" '乌克兰标准
		Edit_TemIn_Curve(1, 0) = "  140  110  100   90   80   60   40   20"
		Edit_TemIn_Curve(1, 1) = "  140  110  100   90   80   60   40   20"
		Edit_TemIn_Curve(1, 2) = "  140  110  100   90   80   60   40   20"
		Edit_TemIn_Curve(1, 3) = "  140  110  100   90   80   60   40   20"
		Edit_TemIn_Curve(1, 4) = "  163  110   85   73   64   53   44   35"
		Edit_TemIn_Curve(1, 5) = "  140  120  100   90   80   60   50   40"
		Edit_TemIn_Curve(1, 6) = "  180  130  110  100   80   60   40   20"
		Edit_TemIn_Curve(1, 7) = "  140  120  100   80   60   35   35   35"
		Edit_TemIn_Curve(1, 8) = "  140  120  100   80   60   40   40   40"
		Edit_TemIn_Curve(1, 9) = "  120  110  100   90   80   70   60   40"
		Edit_TemIn_Curve(1, 10) = "  140  110  100   90   80   60   40   20"
		Edit_TemIn_Curve(1, 11) = "  140  110  100   90   80   60   40   20"
		'************************************************************************************************************
		'机油
		ReDim Edit_OilIn_Curve(1, 11)
		Edit_OilIn_Curve(0, 0) = "   25   35   59   98  134  162  192  200"
		Edit_OilIn_Curve(0, 1) = "   25   35   59   98  134  162  192  200"
		Edit_OilIn_Curve(0, 2) = "   25   35   59   98  134  162  192  200"
		Edit_OilIn_Curve(0, 3) = "   25   35   59   98  134  162  192  200"
		Edit_OilIn_Curve(0, 4) = "    0   16   32   48   64   96  128  176"
		Edit_OilIn_Curve(0, 5) = "   25   35   59   98  134  162  192  200"
		' Preset 6 equals InitValue_Config_1106 indices 16–23, and its Y row equals indices 24–31.
		Edit_OilIn_Curve(0, 6) = "   15   24   48   88  119  149  177  200"
		Edit_OilIn_Curve(0, 7) = "    0   10   49   88  119  149  178  240"
		Edit_OilIn_Curve(0, 8) = "    0   38   62  101  127  160  206  207"
		Edit_OilIn_Curve(0, 9) = "   12   58   93  124  152  184  250  251"
		Edit_OilIn_Curve(0, 10) = "   15   30   50   86  100  132  168  200"
		Edit_OilIn_Curve(0, 11) = "   15   30   50   86  100  132  168  200"
		Edit_OilIn_Curve(1, 0) = "    0    0  200  400  600  800 1000 1000"
		Edit_OilIn_Curve(1, 1) = "    0    0  200  400  600  800 1000 1000"
		Edit_OilIn_Curve(1, 2) = "    0    0  200  400  600  800 1000 1000"
		Edit_OilIn_Curve(1, 3) = "    0    0  200  400  600  800 1000 1000"
		Edit_OilIn_Curve(1, 4) = "    0    0  179  241  338  503  703 1034"
		Edit_OilIn_Curve(1, 5) = "    0    0  200  400  600  800 1000 1000"
		Edit_OilIn_Curve(1, 6) = "    0    0  200  400  600  800 1000 1000"
		Edit_OilIn_Curve(1, 7) = "    0    0  200  400  600  800 1000 1000"
		' Unlike the other presets, this Y row falls from 1034 to 0 as X rises.
		Edit_OilIn_Curve(1, 8) = " 1034 1034  758  483  345  207   69    0"
		Edit_OilIn_Curve(1, 9) = "    0  200  400  600  800 1000 1000 1000"
		Edit_OilIn_Curve(1, 10) = "    0  100  200  400  500  700 1000 1000"
		Edit_OilIn_Curve(1, 11) = "    0  100  200  400  500  700 1000 1000"
		'液位
		ReDim Edit_FuelIn_Curve(1, 7)
		Edit_FuelIn_Curve(0, 0) = "    0   20   40   80  100  120  160  200"
		Edit_FuelIn_Curve(0, 1) = "    0   20   40   80  100  120  160  200"
		Edit_FuelIn_Curve(0, 2) = "    0   20   40   80  100  120  160  200"
		Edit_FuelIn_Curve(0, 3) = "    0   20   40   80  100  120  160  200"
		Edit_FuelIn_Curve(0, 4) = "    0   20   40   80  100  120  160  200"
		Edit_FuelIn_Curve(0, 5) = "    0   20   40   80  100  120  160  200"
		Edit_FuelIn_Curve(0, 6) = "    0   20   40   80  100  120  160  200"
		Edit_FuelIn_Curve(0, 7) = "    0   20   40   80  100  120  160  200"
		Edit_FuelIn_Curve(1, 0) = "    0   10   20   40   50   60   80  100"
		Edit_FuelIn_Curve(1, 1) = "    0   10   20   40   50   60   80  100"
		Edit_FuelIn_Curve(1, 2) = "    0   10   20   40   50   60   80  100"
		Edit_FuelIn_Curve(1, 3) = "    0   10   20   40   50   60   80  100"
		Edit_FuelIn_Curve(1, 4) = "    0   10   20   40   50   60   80  100"
		Edit_FuelIn_Curve(1, 5) = "    0   10   20   40   50   60   80  100"
		Edit_FuelIn_Curve(1, 6) = "    0   10   20   40   50   60   80  100"
		Edit_FuelIn_Curve(1, 7) = "    0   10   20   40   50   60   80  100"
	End Sub
End Module
