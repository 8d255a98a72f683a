' Edits an eight-point input curve for one of eight flexible sensor slots, shown both as a
' draggable TeeChart line and as sixteen NumericUpDown boxes. On load, Initial_Caure fills
' ParaSet.DisCurve.Points from preset string tables or from values stored in Define.IndataConfig.
' Refurbish_display then copies those points into chart series 0 and into the boxes. Mouse drags
' and box edits keep the chart and the boxes in step, clamp values and keep X in ascending order,
' and Button3 cycles the displayed unit. Button1 writes the eight points back to IndataConfig at
' the offsets chosen by SetXY, converting to kPa or °C, and moves the combo box to the entry that
' reads those stored values.
Imports TeeChart
Imports TeeChart.Styles
Imports AxTeeChart
Imports System.Windows

''' <summary>
''' The working curve is held in ParaSet.DisCurve.Points while loading and in chart series 0 while
''' editing. Button1 saves from the series, not from the boxes.
''' </summary>
Public Class Frm_curve8

    ''' <summary>
    ''' Preset curve tables, each 2 by 16. Row 0 holds X strings and row 1 holds Y strings, with one
    ''' column per combo box index. Each string is eight right-aligned fields of five characters.
    ''' </summary>
    Public Edit_OilIn_Curve(,) As String
    Public Edit_TemIn_Curve(,) As String
    Public Edit_FuelIn_Curve(,) As String
    ''' <summary>
    ''' Index of the chart point being dragged, or -1 when no drag is in progress. Mouse down sets
    ''' it and mouse up clears it.
    ''' </summary>
    Private CurrentPoint As Short
    ''' <summary>
    ''' Last axis extremes seen by the NumericUpDown handlers, kept so an axis is rescaled only when
    ''' an extreme changes.
    ''' </summary>
    Private MaxX As Integer
    Private MinX As Integer
    Private MaxY As Integer
    Private MinY As Integer
    ''' <summary>
    ''' Input boxes per point: XNums(i) and YNums(i) both edit point i of series 0.
    ''' </summary>
    Private XNums() As NumericUpDown
    Private YNums() As NumericUpDown
    ''' <summary>
    ''' Stays False until the form has filled the boxes, so the ValueChanged handlers ignore those
    ''' first writes.
    ''' </summary>
    Private IsLoad As Boolean = False


    Private Sub Frm_curve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Element i must be the box for point i, because the handlers work out the index from the
        ' control name and then index these arrays.
        XNums = New NumericUpDown() {NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, NumericUpDown5, NumericUpDown6, NumericUpDown7, NumericUpDown8}

        YNums = New NumericUpDown() {NumericUpDown9, NumericUpDown10, NumericUpDown11, NumericUpDown12, NumericUpDown13, NumericUpDown14, NumericUpDown15, NumericUpDown16}

        ' Temperature curves (type 0) allow Y down to -50, the same floor used by the drag handler
        ' and GetValue_Y. Other types stop at 0.
        If Define.Curve_Type = 0 Then
            For Each nud As NumericUpDown In YNums
                nud.Minimum = -50
            Next
        Else
            For Each nud As NumericUpDown In YNums
                nud.Minimum = 0
            Next
        End If


        ' Button4 is hidden, so its fixed default curve is not offered on this form.
        Button4.Visible = False
        ' Define.InitValue(1) selects the caption language: 0 and 2 give two Chinese character
        ' sets and 1 gives English. Any other value leaves the designer text.
        If Define.InitValue(1) = 0 Then
            Button3.Text = "单位"
            Button1.Text = "确定"
            Button2.Text = "取消"
            Button4.Text = "默认值"

        ElseIf Define.InitValue(1) = 2 Then
            Button3.Text = "單位"
            Button1.Text = "確定"
            Button2.Text = "取消"
            Button4.Text = "默認值"
            
        ElseIf Define.InitValue(1) = 1 Then
            Button3.Text = "Unit"
            Button1.Text = "Ok"
            Button2.Text = "Cancel"
            Button4.Text = "Default"
        End If


        ' Initial_Caure must run first because it fills ParaSet.DisCurve.Points, which
        ' Refurbish_display reads. IsLoad is set only after both, so their writes to the boxes do
        ' not echo back into the chart.
        Initial_Caure()
        CurrentPoint = -1
        Call Refurbish_display()

        IsLoad = True

    End Sub

    ''' <summary>
    ''' Clears series 0 and rebuilds it from ParaSet.DisCurve.Points, copies each point into its
    ''' pair of boxes, and sizes both axes around the data.
    ''' </summary>
    Private Sub Refurbish_display()
        AxTChart1.ClipPoints = True
        ' These locals hide the fields of the same names and start at 0, so the ranges found below
        ' always include 0. Example: temperature X values 0 to 300 give a bottom axis of 0*0.9-5 =
        ' -5 to 300*1.1 = 330.
        Dim MaxX As Short
        Dim MaxY As Short
        Dim MinX As Short
        Dim MinY As Short
        AxTChart1.Series(0).Clear()
        Me.Text = Define.Curve_Caption
        ' With language 2 the selected combo item is shown in Label2; otherwise it becomes the
        ' chart header text.
        If Define.InitValue(1) = 2 Then
            Label2.Visible = True
            Label2.Text = Define.Curve_CommBox.SelectedItem.ToString
        Else
            Label2.Visible = False
            AxTChart1.Header.Text.ControlDefault(0) = Define.Curve_CommBox.SelectedItem
        End If
        For i As Byte = 0 To 7
            ' Points are added in order, so series index i matches box index i and table field i.
            AxTChart1.Series(0).AddXY(CDbl(ParaSet.DisCurve.Points(i).X), CDbl(ParaSet.DisCurve.Points(i).Y), "", 255)

            If MaxX < ParaSet.DisCurve.Points(i).X Then
                MaxX = ParaSet.DisCurve.Points(i).X

            End If
            If MinX > ParaSet.DisCurve.Points(i).X Then
                MinX = ParaSet.DisCurve.Points(i).X
            End If
            If MaxY < ParaSet.DisCurve.Points(i).Y Then
                MaxY = ParaSet.DisCurve.Points(i).Y
            End If
            If MinY > ParaSet.DisCurve.Points(i).Y Then
                MinY = ParaSet.DisCurve.Points(i).Y
            End If
            ' During load IsLoad is still False, so these writes do not reach the chart again.
            ' When Button4 calls this after load, the ValueChanged handlers do run.
            XNums(i).Value = ParaSet.DisCurve.Points(i).X

            YNums(i).Value = ParaSet.DisCurve.Points(i).Y

        Next
        AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.9 - 5, MaxX * 1.1)

        ' The left axis gets 20% headroom here, while the Y box handler uses 10%. Example: Y
        ' values 20 to 140 give an axis of -5 to 168.
        AxTChart1.Axis.Left.SetMinMax(MinY * 0.9 - 5, MaxY * 1.2)
        AxTChart1.Series(0).Cursor = 2020
    End Sub

    Private Sub AxTChart1_OnMouseDown(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseDownEvent) Handles AxTChart1.OnMouseDown
        ' Clicked returns the index of the series point under the cursor, or -1 when no point is
        ' hit.
        CurrentPoint = AxTChart1.Series(0).Clicked(e.x, e.y)

        ' Zoom is enabled only for clicks on empty chart area, so dragging a point moves it
        ' instead of drawing a zoom rectangle.
        If CurrentPoint < 0 Then
            AxTChart1.Zoom.Enable = True

        Else
            AxTChart1.Zoom.Enable = False
        End If
    End Sub

    ''' <summary>
    ''' While a point is held, converts the cursor position to chart values, clamps them, writes
    ''' them into the point and mirrors the result into that point's boxes.
    ''' </summary>
    Private Sub AxTChart1_OnMouseMove(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseMoveEvent) Handles AxTChart1.OnMouseMove
        Dim Chart1Serie1 As TeeChart.ISeries = AxTChart1.Series(0)
        If CurrentPoint > -1 Then

            ' A drag above the visible top, up to 30000, pins Y to the axis maximum. A drag past
            ' 30000 pins Y to 30000. A drag below the floor pins Y to 0, or to -50 for
            ' temperature. Example: with the left axis at -5 to 168, a drag to 200 stores 168.
            If Chart1Serie1.YScreenToValue(e.y) > AxTChart1.Axis.Left.Maximum And Chart1Serie1.YScreenToValue(e.y) <= 30000 Then
                Chart1Serie1.PointValue(CurrentPoint) = AxTChart1.Axis.Left.Maximum
            ElseIf Chart1Serie1.YScreenToValue(e.y) > 30000 Then
                Chart1Serie1.PointValue(CurrentPoint) = 30000
            ElseIf Chart1Serie1.YScreenToValue(e.y) < 0 And Define.Curve_Type <> 0 Then
                Chart1Serie1.PointValue(CurrentPoint) = 0
            ElseIf Chart1Serie1.YScreenToValue(e.y) < -50 And Define.Curve_Type = 0 Then
                Chart1Serie1.PointValue(CurrentPoint) = -50
            Else
                Chart1Serie1.PointValue(CurrentPoint) = Chart1Serie1.YScreenToValue(e.y)


            End If
            ' X is rounded to a whole number by Format "0" before each test. It is then clamped to
            ' the bottom axis maximum, to 30000, to the axis minimum, and to a floor of 0.
            If Format(Chart1Serie1.XScreenToValue(e.x), "0") > AxTChart1.Axis.Bottom.Maximum And Format(Chart1Serie1.XScreenToValue(e.x), "0") <= 30000 Then
                Chart1Serie1.ValueLists.Items(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Maximum
            ElseIf Format(Chart1Serie1.XScreenToValue(e.x), "0") > 30000 Then
                Chart1Serie1.ValueLists.Items(0).Value(CurrentPoint) = 30000
            ElseIf Format(Chart1Serie1.XScreenToValue(e.x), "0") < AxTChart1.Axis.Bottom.Minimum And Format(Chart1Serie1.XScreenToValue(e.x), "0") > 0 Then
                Chart1Serie1.ValueLists.Items(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Minimum
            ElseIf Format(Chart1Serie1.XScreenToValue(e.x), "0") < 0 Then
                Chart1Serie1.ValueLists.Items(0).Value(CurrentPoint) = 0
            Else
                Chart1Serie1.ValueLists.Items(0).Value(CurrentPoint) = Format(Chart1Serie1.XScreenToValue(e.x), "0")

            End If
            ' Keeps X non-decreasing along the curve: a point cannot pass its left neighbour, if
            ' it has one, or its right neighbour, unless it is point 7. Example: with neighbours
            ' at 28 and 56 and the cursor at 70, the point stays at 56.
            If CurrentPoint > 0 AndAlso Chart1Serie1.ValueLists.Items(0).Value(CurrentPoint - 1) > Format(Chart1Serie1.XScreenToValue(e.x), "0") Then
                Chart1Serie1.ValueLists.Items(0).Value(CurrentPoint) = Chart1Serie1.ValueLists.Items(0).Value(CurrentPoint - 1)
            ElseIf CurrentPoint < 7 AndAlso Chart1Serie1.ValueLists.Items(0).Value(CurrentPoint + 1) < Format(Chart1Serie1.XScreenToValue(e.x), "0") Then
                Chart1Serie1.ValueLists.Items(0).Value(CurrentPoint) = Chart1Serie1.ValueLists.Items(0).Value(CurrentPoint + 1)

            End If

            AxTChart1.Repaint()

            ' Setting the boxes raises their ValueChanged handlers, which apply the same neighbour
            ' ordering and may rescale the axes.
            XNums(CurrentPoint).Value = Chart1Serie1.ValueLists.Items(0).Value(CurrentPoint)
            YNums(CurrentPoint).Value = Chart1Serie1.PointValue(CurrentPoint)
        End If
        Chart1Serie1 = Nothing
    End Sub

    Private Sub AxTChart1_OnMouseUp(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseUpEvent) Handles AxTChart1.OnMouseUp
        ' Ends the drag; later mouse moves leave the points alone until the next mouse down on a
        ' point.
        CurrentPoint = -1
        AxTChart1.Repaint()

    End Sub


    ''' <summary>
    ''' Builds the preset tables, then fills ParaSet.DisCurve.Points with eight points for the
    ''' current Curve_Type and combo index. Type 1 is shown in kPa, type 0 in °C and type 2 in
    ''' percent. It also sets the unit annotation, Button3 visibility and Label1.
    ''' </summary>
    Private Sub Initial_Caure()
        Dim bl2530 As Boolean
        Dim StrTemX As Integer = 0
        Dim StrTemY As Integer = 0
        ' Column n is used when the combo index is n, so the index must be 0 to 15. Each ReDim
        ' replaces the whole table.
        ReDim Edit_TemIn_Curve(1, 15)
        Edit_TemIn_Curve(0, 0) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 1) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 2) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 3) = "    0   32   64   96  128  192  256  480"
        Edit_TemIn_Curve(0, 4) = "    0   47   77  133  246  480  480  480"

        Edit_TemIn_Curve(0, 5) = "   13   18   23   32   41   61  102  220" 'VDO 40-120-C
        Edit_TemIn_Curve(0, 6) = "   55   76  106  197  426  952  952  952" '图片中的5号传感器也是这个
        Edit_TemIn_Curve(0, 7) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 8) = "    0   17   28   36   64  128  288  732"
        Edit_TemIn_Curve(0, 9) = "   19   32   56   77  106  217  327  508"
        Edit_TemIn_Curve(0, 10) = "  100  108  116  124  132  140  148  156" '90
        Edit_TemIn_Curve(0, 11) = "   73  121  224  438  925 1200 1400 1600" 'RTD 92
        Edit_TemIn_Curve(0, 12) = "   20   35   47   62   88  116  280  400" 'YSI 2.252k
        Edit_TemIn_Curve(0, 13) = "   0   21   28   39   56  116  258  300" 'commbox80
        Edit_TemIn_Curve(0, 14) = "   0   21   28   39   56  116  258  300" 'commbox80
        Edit_TemIn_Curve(0, 15) = "   0   21   28   39   56  116  258  300" 'commbox80 
        Edit_TemIn_Curve(1, 0) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 1) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 2) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 3) = "  163  110   85   73   64   53   44   35" 'singal
        Edit_TemIn_Curve(1, 4) = "  140  120  100   80   60   35   35   35" '34020
        Edit_TemIn_Curve(1, 5) = "  120  110  100   90   80   70   60   40" 'bottom 30-120-C 
        Edit_TemIn_Curve(1, 6) = "  140  120  100   80   60   40   40   40"
        Edit_TemIn_Curve(1, 7) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 8) = "  180  130  110  100   80   60   40   20"
        Edit_TemIn_Curve(1, 9) = "  140  120  100   90   80   60   50   40"
        Edit_TemIn_Curve(1, 10) = "    0   20   40   60   80  100  120  140" '90-50-F
        Edit_TemIn_Curve(1, 11) = "  120  100   80   60   40   30   20   20" 'RTD 92
        Edit_TemIn_Curve(1, 12) = "  120  100   90   80   70   60   40   20"
        Edit_TemIn_Curve(1, 13) = " 140  110  100   90   80   60   40   20" 'Commbox80
        Edit_TemIn_Curve(1, 14) = " 140  110  100   90   80   60   40   20" 'Commbox80
        Edit_TemIn_Curve(1, 15) = " 140  110  100   90   80   60   40   20" 'Commbox80 

        ' Same layout as the temperature table. Label1 shows 0.1V for columns 14 and 15 and mA for
        ' column 2.
        ReDim Edit_OilIn_Curve(1, 15)
        Edit_OilIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 1) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 2) = "    4    6    8   10   14   16   18   20"
        Edit_OilIn_Curve(0, 3) = "    0   16   32   48   64   96  128  176" 'singal
        Edit_OilIn_Curve(0, 4) = "    0   10   49   88  119  149  178  240" '34020
        Edit_OilIn_Curve(0, 5) = "   12   58   93  124  152  184  250  251"
        Edit_OilIn_Curve(0, 6) = "    0   38   62  101  127  160  206  207"
        Edit_OilIn_Curve(0, 7) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 8) = "   15   24   48   88  119  149  177  200"
        Edit_OilIn_Curve(0, 9) = "   25   35   59   98  134  162  192  200"
        Edit_OilIn_Curve(0, 10) = "    0   16   32   48   64   96  128  176"
        Edit_OilIn_Curve(0, 11) = "   48   64   96  128  176  192  208  224"
        Edit_OilIn_Curve(0, 12) = "   32   64   96  128  176  192  208  224"
        Edit_OilIn_Curve(0, 13) = "    0   27   74  118  164  215  240  260"
        Edit_OilIn_Curve(0, 14) = "   0    5   45   55   60   65   70   75"
        Edit_OilIn_Curve(0, 15) = "   0    5   45   55   60   65   70   75"

        Edit_OilIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 2) = "    0  125  250  375  625  750  875 1000"
        Edit_OilIn_Curve(1, 3) = "    0    0  179  241  338  503  703 1034"
        Edit_OilIn_Curve(1, 4) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 5) = "    0  200  400  600  800 1000 1000    0"
        Edit_OilIn_Curve(1, 6) = " 1034 1034  758  483  345  207   69    0"
        Edit_OilIn_Curve(1, 7) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 8) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 9) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 10) = "    0    0   83  138  186  262  359  517"
        Edit_OilIn_Curve(1, 11) = "  517  414  297  207  117   97   76    0"
        Edit_OilIn_Curve(1, 12) = "  703  538  372  241  124   97   55    0"
        Edit_OilIn_Curve(1, 13) = " 1034 1034  689  517  310  103    0    0"
        Edit_OilIn_Curve(1, 14) = "    0    0 1000 1250 1250 1250 1250 1250"
        Edit_OilIn_Curve(1, 15) = "    0    0 1000 1250 1250 1250 1250 1250"

        ' Same layout; every column other than 1 holds the same curve.
        ReDim Edit_FuelIn_Curve(1, 15)
        Edit_FuelIn_Curve(0, 0) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 1) = "    4    6    8   10   14   16   18   20"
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

        Edit_FuelIn_Curve(1, 0) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 1) = "    0  125  250  375  625  750  875 1000"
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

        Dim singCurve As Byte = Define.Curve_CommBox.SelectedIndex
        ' Temperature entry 1, fuel entry 1 and pressure entries 1 and 14 read the stored points
        ' from IndataConfig instead of the preset tables.
        If (Define.Curve_Type = 0 And Define.Curve_CommBox.SelectedIndex = 1) Or (Define.Curve_Type = 2 And Define.Curve_CommBox.SelectedIndex = 1) Or (Define.Curve_Type = 1 And (Define.Curve_CommBox.SelectedIndex = 1 Or Define.Curve_CommBox.SelectedIndex = 14)) Then
            bl2530 = True
        Else
            bl2530 = False
        End If
        ' Resizes the shared point array to eight entries, 0 to 7, before it is filled.
        ReDim ParaSet.DisCurve.Points(7)
        If Define.Curve_Type = 1 Then
            Button3.Visible = True
            If bl2530 = False Then
                For i As Byte = 0 To 7
                    ' Field i of a table string is characters i*5+1 to i*5+5, which Val parses.
                    ' Example: for "    0   21   28 ..." and i = 1, Mid gives "   21", so X = 21.
                    ParaSet.DisCurve.Points(i).X = Val(Mid(Edit_OilIn_Curve(0, singCurve), ((i) * 5) + 1, 5))
                    ParaSet.DisCurve.Points(i).Y = Val(Mid(Edit_OilIn_Curve(1, singCurve), ((i) * 5) + 1, 5))
                Next
            Else
                ' SetXY supplies the start offsets of this sensor's eight stored X values and
                ' eight stored Y values in IndataConfig.
                Call SetXY(StrTemX, StrTemY)
                For i As Byte = 0 To 7
                    ParaSet.DisCurve.Points(i).X = Define.IndataConfig(StrTemX + i)
                    ParaSet.DisCurve.Points(i).Y = Define.IndataConfig(StrTemY + i)
                Next
            End If
            ' The annotation text is the current display unit. Button1 and Button3 branch on it,
            ' so it must be one of the strings they test.
            AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa"
        ElseIf Define.Curve_Type = 0 Then
            Button3.Visible = True
            If bl2530 = False Then
                For i As Byte = 0 To 7
                    ParaSet.DisCurve.Points(i).X = Val(Mid(Edit_TemIn_Curve(0, singCurve), ((i) * 5) + 1, 5))
                    ParaSet.DisCurve.Points(i).Y = Val(Mid(Edit_TemIn_Curve(1, singCurve), ((i) * 5) + 1, 5))
                Next
            Else
                Call SetXY(StrTemX, StrTemY)
                For i As Byte = 0 To 7
                    ParaSet.DisCurve.Points(i).X = Define.IndataConfig(StrTemX + i)
                    ' Temperature Y is passed through Cint16 here, while Button1 stores it through
                    ' CUInt16(CShort(...)).
                    ParaSet.DisCurve.Points(i).Y = Cint16(Define.IndataConfig(StrTemY + i))
                Next
            End If
            AxTChart1.Tools.Items(1).asAnnotation.Text = "°C"
        ElseIf Define.Curve_Type = 2 Then
            If bl2530 = False Then
                For i As Byte = 0 To 7
                    ParaSet.DisCurve.Points(i).X = Val(Mid(Edit_FuelIn_Curve(0, singCurve), ((i) * 5) + 1, 5))
                    ParaSet.DisCurve.Points(i).Y = Val(Mid(Edit_FuelIn_Curve(1, singCurve), ((i) * 5) + 1, 5))
                Next
            Else
                Call SetXY(StrTemX, StrTemY)
                For i As Byte = 0 To 7
                    ParaSet.DisCurve.Points(i).X = Define.IndataConfig(StrTemX + i)
                    ParaSet.DisCurve.Points(i).Y = Define.IndataConfig(StrTemY + i)
                Next
            End If
            AxTChart1.Tools.Items(1).asAnnotation.Text = "％"
        End If
        ' Label1 shows the input-side unit: mA for pressure index 2, 0.1V for pressure indexes 14
        ' and 15, and Ω otherwise.
        Label1.BackColor = Color.FromArgb(129, 255, 255)
        If Define.Curve_Type = 1 And Define.Curve_CommBox.SelectedIndex = 2 Then
            Label1.Text = "mA"
        ElseIf Define.Curve_Type = 1 And (Define.Curve_CommBox.SelectedIndex = 14 Or Define.Curve_CommBox.SelectedIndex = 15) Then
            Label1.Text = "0.1V"
        Else
            Label1.Text = "Ω"
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the chart series into IndataConfig at the SetXY offsets, converting Y back to kPa or
    ''' °C, then closes the form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Byte
        Dim StrTemX As Integer
        Dim StrTemY As Integer
        SetXY(StrTemX, StrTemY)
        If Define.Curve_Type = 1 Then
            If AxTChart1.Tools.Items(1).asAnnotation.Text = "psi" Then
                For i = 0 To 7
                    ' X is stored unchanged and negative pressure is stored as 0. Example: 29 psi
                    ' is stored as 29 * 100 / 14.5 = 200 kPa.
                    Define.IndataConfig(StrTemX + i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        Define.IndataConfig(StrTemY + i) = 0
                    Else
                        Define.IndataConfig(StrTemY + i) = AxTChart1.Series(0).PointValue(i) * 100 / 14.5
                    End If
                Next i
            ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa" Then
                For i = 0 To 7
                    Define.IndataConfig(StrTemX + i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        Define.IndataConfig(StrTemY + i) = 0
                    Else
                        Define.IndataConfig(StrTemY + i) = AxTChart1.Series(0).PointValue(i)
                    End If
                Next i
            ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "bar" Then
                For i = 0 To 7
                    Define.IndataConfig(StrTemX + i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        Define.IndataConfig(StrTemY + i) = 0
                    Else
                        ' Bar is stored as kPa, so 2 bar becomes 200.
                        Define.IndataConfig(StrTemY + i) = AxTChart1.Series(0).PointValue(i) * 100
                    End If
                Next i
            End If
        ElseIf Define.Curve_Type = 0 Then
            For i = 0 To 7
                Define.IndataConfig(StrTemX + i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                If AxTChart1.Tools.Items(1).asAnnotation.Text = "°F" Then
                    ' °F is converted back to °C before storing. Example: 212 °F gives (212 - 32)
                    ' / 1.8 = 100.
                    Define.IndataConfig(StrTemY + i) = CUInt16(CShort((AxTChart1.Series(0).YValues.Value(i) - 32) / 1.8))
                Else
                    Define.IndataConfig(StrTemY + i) = CUInt16(CShort(AxTChart1.Series(0).YValues.Value(i)))
                End If
            Next i
        ElseIf Define.Curve_Type = 2 Then

            For i = 0 To 7
                Define.IndataConfig(StrTemX + i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                If AxTChart1.Series(0).PointValue(i) < 0 Then
                    Define.IndataConfig(StrTemY + i) = 0
                Else
                    Define.IndataConfig(StrTemY + i) = AxTChart1.Series(0).PointValue(i)
                End If
            Next i
        End If
        ' Moving to entry 14 or 1 makes the next Initial_Caure for this type read the values just
        ' stored instead of a preset. Pressure entries 14 and 15 go to 14, and everything else
        ' goes to 1.
        If Define.Curve_Type = 1 And (Define.Curve_CommBox.SelectedIndex = 14 Or Define.Curve_CommBox.SelectedIndex = 15) Then
            Define.Curve_CommBox.SelectedIndex = 14
        Else
            Define.Curve_CommBox.SelectedIndex = 1
        End If
        Me.Close()

    End Sub

    ''' <summary>
    ''' Cycles the display unit, kPa to bar to psi to kPa for pressure and °C to °F and back for
    ''' temperature. Each Y value is converted through GetValue_Y and the left axis is rescaled; X
    ''' values keep their numbers.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim i As Integer
        If AxTChart1.Tools.Items(1).asAnnotation.Text = "psi" Then
            AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = GetValue_Y(AxTChart1.Series(0).PointValue(i) / 14.5 * 100)
            Next i
            ' The axis bounds are converted by removing the -5 margin from the minimum,
            ' converting, and adding the margin back. Example: a psi axis of -5 to 100 becomes -5
            ' to about 689.7 kPa.
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 14.5 * 100 - 5, AxTChart1.Axis.Left.Maximum / 14.5 * 100) '换专制的后要重设置机械的值
            AxTChart1.Series(0).ValueFormat = "0"
        ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa" Then
            AxTChart1.Tools.Items(1).asAnnotation.Text = "bar"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = GetValue_Y(AxTChart1.Series(0).PointValue(i) / 100)
            Next i
            ' The bar axis uses a -1 margin instead of -5. Example: a kPa axis of -5 to 168
            ' becomes -1 to 1.68 bar.
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 100 - 1, AxTChart1.Axis.Left.Maximum / 100) '换专制的后要重设置机械的值
            AxTChart1.Series(0).ValueFormat = "##0.##"
        ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "bar" Then
            AxTChart1.Tools.Items(1).asAnnotation.Text = "psi"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = GetValue_Y(AxTChart1.Series(0).PointValue(i) * 14.5)
            Next i
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 14.5 - 5, AxTChart1.Axis.Left.Maximum * 14.5) '换专制的后要重设置机械的值
            AxTChart1.Series(0).ValueFormat = "0"
        ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "°C" Then
            AxTChart1.Tools.Items(1).asAnnotation.Text = "°F"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = GetValue_Y(AxTChart1.Series(0).PointValue(i) * 1.8 + 32)
            Next i
            ' Example: a °C axis minimum of -5 becomes (-5 + 1) * 1.8 + 32 - 5 = 19.8 °F.
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 1.8 + 32 - 5, AxTChart1.Axis.Left.Maximum * 1.8 + 32) '换专制的后要重设置机械的值
            AxTChart1.Series(0).ValueFormat = "##0.##"
        ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "°F" Then
            AxTChart1.Tools.Items(1).asAnnotation.Text = "°C"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = GetValue_Y((AxTChart1.Series(0).PointValue(i) - 32) / 1.8)
            Next i
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1 - 32) / 1.8 - 5, (AxTChart1.Axis.Left.Maximum - 32) / 1.8) '换专制的后要重设置机械的值
            AxTChart1.Series(0).ValueFormat = "##0.##"
        End If
        ' Pushing the converted values into the boxes runs their ValueChanged handlers, which may
        ' rescale the axes again with their own margins.
        For i = 0 To 7
            XNums(i).Value = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
            YNums(i).Value = AxTChart1.Series(0).PointValue(i)
        Next
    End Sub
    ''' <summary>
    ''' Clamps a converted Y value to -50..30000, the same limits the drag handler uses. Values in
    ''' range pass through unchanged.
    ''' </summary>
    Private Function GetValue_Y(ByVal tempDou As Double) As Double
        If tempDou < -50 Then
            tempDou = -50
        End If
        If tempDou > 30000 Then
            tempDou = 30000
        End If
        Return tempDou
    End Function

    ''' <summary>
    ''' Loads a fixed eight-point curve into ParaSet.DisCurve.Points and redraws. The curve reaches
    ''' IndataConfig only if Button1 is pressed afterwards.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ParaSet.DisCurve.Points(0).X = 0
        ParaSet.DisCurve.Points(1).X = 3
        ParaSet.DisCurve.Points(2).X = 6
        ParaSet.DisCurve.Points(3).X = 9
        ParaSet.DisCurve.Points(4).X = 12
        ParaSet.DisCurve.Points(5).X = 15
        ParaSet.DisCurve.Points(6).X = 18
        ParaSet.DisCurve.Points(7).X = 20
        ParaSet.DisCurve.Points(0).Y = 30
        ParaSet.DisCurve.Points(1).Y = 60
        ParaSet.DisCurve.Points(2).Y = 90
        ParaSet.DisCurve.Points(3).Y = 120
        ParaSet.DisCurve.Points(4).Y = 150
        ParaSet.DisCurve.Points(5).Y = 180
        ParaSet.DisCurve.Points(6).Y = 190
        ParaSet.DisCurve.Points(7).Y = 200
        Call Refurbish_display()
    End Sub

    ''' <summary>
    ''' The point index comes from the last character of the control name: NumericUpDown3 gives 3 -
    ''' 1 = 2. This holds only for the single-digit names 1 to 8.
    ''' </summary>
    Private Sub NumericUpDown8_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown8.ValueChanged
        If IsLoad = False Then
            Exit Sub
        End If
        Dim CurrentPoint As Byte
        Dim MaxX As Integer
        Dim MinX As Integer
        CurrentPoint = Microsoft.VisualBasic.Right(CType(sender, NumericUpDown).Name, 1) - 1
        ' Keeps X between its neighbours, and each end point has one neighbour. Writing Value here
        ' raises this event again, but the second pass finds the value already in range.
        If CurrentPoint > 0 And CurrentPoint < 7 Then
            If XNums(CurrentPoint).Value < XNums(CurrentPoint - 1).Value Then
                XNums(CurrentPoint).Value = XNums(CurrentPoint - 1).Value
            End If
            If XNums(CurrentPoint).Value > XNums(CurrentPoint + 1).Value Then
                XNums(CurrentPoint).Value = XNums(CurrentPoint + 1).Value
            End If
        End If
        If CurrentPoint = 0 Then
            If XNums(CurrentPoint).Value > XNums(CurrentPoint + 1).Value Then
                XNums(CurrentPoint).Value = XNums(CurrentPoint + 1).Value
            End If
        End If
        If CurrentPoint = 7 Then
            If XNums(CurrentPoint).Value < XNums(CurrentPoint - 1).Value Then
                XNums(CurrentPoint).Value = XNums(CurrentPoint - 1).Value
            End If

        End If
        Dim Chart1Serie1 As TeeChart.ISeries = AxTChart1.Series(0)
        ' Only X is pushed to the chart here; Y edits have their own handler.
        Chart1Serie1.ValueLists.Items(0).Value(CurrentPoint) = XNums(CurrentPoint).Value
        Chart1Serie1 = Nothing
        ' The locals start at 0, so the range found always includes 0, as in Refurbish_display.
        For i As Byte = 0 To 7
            If MaxX < XNums(i).Value Then
                MaxX = XNums(i).Value

            End If
            If MinX > XNums(i).Value Then
                MinX = XNums(i).Value
            End If
        Next
        ' Rescales the bottom axis only when an extreme changed, using the same 0.9, -5 and 1.1
        ' factors as Refurbish_display.
        If Me.MaxX <> MaxX Or Me.MinX <> MinX Then
            Me.MaxX = MaxX
            Me.MinX = MinX
            AxTChart1.Axis.Bottom.SetMinMax(Me.MinX * 0.9 - 5, Me.MaxX * 1.1)
        End If
        AxTChart1.Repaint()
    End Sub

    Private Sub NumericUpDown16_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown9.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown11.ValueChanged, NumericUpDown12.ValueChanged, NumericUpDown13.ValueChanged, NumericUpDown14.ValueChanged, NumericUpDown15.ValueChanged, NumericUpDown16.ValueChanged
        If IsLoad = False Then
            Exit Sub
        End If
        Dim CurrentPoint As Byte
        Dim nud As NumericUpDown = CType(sender, NumericUpDown)
        ' "NumericUpDown" is 13 characters long, so Mid from character 14 yields the number.
        ' Example: NumericUpDown12 gives 12 - 9 = 3.
        CurrentPoint = Mid(nud.Name, 14, Len(nud.Name) - 13) - 9


        ' Y has no ordering rule; the box's Minimum is its only floor.
        AxTChart1.Series(0).PointValue(CurrentPoint) = YNums(CurrentPoint).Value

        Dim MaxY As Integer

        Dim MinY As Integer
        For i As Byte = 0 To 7
            If MaxY < YNums(i).Value Then
                MaxY = YNums(i).Value

            End If
            If MinY > YNums(i).Value Then
                MinY = YNums(i).Value
            End If
        Next
        If Me.MaxY <> MaxY Or Me.MinY <> MinY Then
            Me.MaxY = MaxY
            Me.MinY = MinY
            ' The top margin here is 10%, against 20% in Refurbish_display. Example: a Y maximum
            ' of 140 gives an axis top of 154.
            AxTChart1.Axis.Left.SetMinMax(Me.MinY * 0.9 - 5, Me.MaxY * 1.1)
        End If
        AxTChart1.Repaint()
    End Sub

    ''' <summary>
    ''' Pressing Enter in an X box moves focus to the Y box of the same point and selects its text.
    ''' </summary>
    Private Sub NumericUpDown8_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown1.KeyUp, NumericUpDown2.KeyUp, NumericUpDown3.KeyUp, NumericUpDown4.KeyUp, NumericUpDown5.KeyUp, NumericUpDown6.KeyUp, NumericUpDown7.KeyUp, NumericUpDown8.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim num As Byte = Microsoft.VisualBasic.Right(CType(sender, NumericUpDown).Name, 1) - 1
            YNums(num).Focus()
            YNums(num).Select(0, Len(YNums(num).Value))
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in a Y box moves to the next point's X box; for the last point, index 7,
    ''' focus stays where it is.
    ''' </summary>
    Private Sub NumericUpDown16_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown9.KeyUp, NumericUpDown10.KeyUp, NumericUpDown11.KeyUp, NumericUpDown12.KeyUp, NumericUpDown13.KeyUp, NumericUpDown14.KeyUp, NumericUpDown15.KeyUp, NumericUpDown16.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim nud As NumericUpDown = CType(sender, NumericUpDown)
            Dim num As Byte = Mid(nud.Name, 14, Len(nud.Name) - 13) - 9
            If num < 7 Then
                XNums(num + 1).Focus()
                XNums(num + 1).Select(0, Len(XNums(num + 1).Value))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the IndataConfig start offsets of the X and Y blocks for the sensor in
    ''' Define.FlexSensor8. The Y block starts 8 entries after the X block, and each sensor's block
    ''' starts 35 entries after the previous one. For any other value the ByRef arguments keep what
    ''' the caller passed.
    ''' </summary>
    Private Sub SetXY(ByRef StrTempX As Integer, ByRef StrTempY As Integer)
        Select Case Define.FlexSensor8
            Case Define.FlexibleSensor_Num8.扩展AIN8模块可编程传感器1
                StrTempX = 2582
                StrTempY = 2590
            Case Define.FlexibleSensor_Num8.扩展AIN8模块可编程传感器2
                StrTempX = 2617
                StrTempY = 2625
            Case Define.FlexibleSensor_Num8.扩展AIN8模块可编程传感器3
                StrTempX = 2652
                StrTempY = 2660
            Case Define.FlexibleSensor_Num8.扩展AIN8模块可编程传感器4
                StrTempX = 2687
                StrTempY = 2695
            Case Define.FlexibleSensor_Num8.扩展AIN8模块可编程传感器5
                StrTempX = 2722
                StrTempY = 2730
            Case Define.FlexibleSensor_Num8.扩展AIN8模块可编程传感器6
                StrTempX = 2757
                StrTempY = 2765
            Case Define.FlexibleSensor_Num8.扩展AIN8模块可编程传感器7
                StrTempX = 2792
                StrTempY = 2800
            Case Define.FlexibleSensor_Num8.扩展AIN8模块可编程传感器8
                StrTempX = 2827
                StrTempY = 2835

        End Select

    End Sub
End Class
