''' <summary>
''' Lets the user view and edit an eight-point sensor curve, both by dragging points on a TeeChart
''' and by typing into two rows of eight NumericUpDown boxes. On load, Initial_Caure fills
''' ParaSet.DisCurve.Points, either from built-in text tables or from Define.IndataConfig, depending
''' on Define.Curve_CommBox and Define.Curve_Type. Refurbish_display then copies those points into
''' the chart and the boxes. The mouse handlers and the ValueChanged handlers keep chart and boxes
''' in step. The IsLoad flag stops box changes from being written back while the form fills them
''' itself. Button3 converts the shown values between units, and Button1 converts them back to the
''' stored unit, writes them into Define.IndataConfig and closes the form.
''' </summary>
Public Class Frm_curve
    
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Default curve tables filled by Initial_Caure, sized (1, 15). Row 0 holds the X values and
    ''' row 1 the Y values. Each column is one Curve_CommBox index, stored as text with eight
    ''' numbers in fixed five-character fields.
    ''' </summary>
    Public Edit_OilIn_Curve(,) As String
    Public Edit_TemIn_Curve(,) As String
    Public Edit_FuelIn_Curve(,) As String

    ''' <summary>
    ''' Index of the chart point being dragged, or -1 when no drag is in progress. OnMouseMove only
    ''' moves a point while this is 0 or more.
    ''' </summary>
    Dim CurrentPoint As Short
    ''' <summary>
    ''' Last X and Y extremes used to scale the axes from the box handlers. The axes are rescaled
    ''' only when a new extreme differs from these. They start at 0.
    ''' </summary>
    Dim MaxX, MinX, MaxY, MinY As Integer
    ''' <summary>
    ''' XNums(i) and YNums(i) hold the X and Y of chart point i. The handlers depend on that index
    ''' match and on the NumericUpDownN control names.
    ''' </summary>
    Dim XNums(), YNums() As NumericUpDown
    ''' <summary>
    ''' While False, both ValueChanged handlers return at once, so values the form writes into the
    ''' boxes are not pushed back into the chart.
    ''' </summary>
    Dim IsLoad As Boolean = False

    ''' <summary>
    ''' Runs on every way the form closes (OK, Cancel or the window's close box) and re-enables
    ''' FrmMain.
    ''' </summary>
    Private Sub Frm_curve_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FrmMain.Enabled = True
    End Sub

    ''' <summary>
    ''' Load order matters: the box arrays must exist before Initial_Caure and Refurbish_display use
    ''' them. IsLoad is set only at the end, so filling the boxes fires no write-back.
    ''' </summary>
    Private Sub Frm_curve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The array order ties box i to point i. NumericUpDown1 to 8 hold X and 9 to 16 hold Y.
        XNums = New NumericUpDown() {NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, NumericUpDown5, NumericUpDown6, NumericUpDown7, NumericUpDown8}
        YNums = New NumericUpDown() {NumericUpDown9, NumericUpDown10, NumericUpDown11, NumericUpDown12, NumericUpDown13, NumericUpDown14, NumericUpDown15, NumericUpDown16}

        ' Curve type 0 allows Y down to -50, and every other type allows Y down to 0. OnMouseMove
        ' uses the same floors.
        If Define.Curve_Type = 0 Then
            For Each myNumericUpDown As NumericUpDown In YNums
                myNumericUpDown.Minimum = -50
            Next

        Else
            For Each myNumericUpDown As NumericUpDown In YNums
                myNumericUpDown.Minimum = 0
            Next
        End If

        ' The default-value button is shown only for Curve_CommBox index 2.
        Select Case Define.Curve_CommBox.SelectedIndex
            Case 2
                Button4.Visible = True
            Case Else
                Button4.Visible = False
        End Select
        ' Define.InitValue(1) selects the caption language: 0 and 2 give the two Chinese sets and
        ' 1 gives English. Any other value keeps the designer captions.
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
        ' Fills ParaSet.DisCurve.Points and sets the unit annotation before Refurbish_display
        ' reads them.
        Initial_Caure()

        ' Starts with no point selected, so mouse moves do nothing until a point is clicked.
        CurrentPoint = -1
        Refurbish_display()
        IsLoad = True
    End Sub

    ''' <summary>
    ''' Rebuilds series 0 from the eight points in ParaSet.DisCurve.Points, copies them into the
    ''' boxes and scales both axes around them. It assumes Points has eight entries and that each
    ''' value fits the box Minimum and Maximum; a value outside that range throws.
    ''' </summary>
    Private Sub Refurbish_display()
        ' The caption goes to Label2 when Define.InitValue(1) is 2, and to the chart header
        ' otherwise.
        AxTChart1.ClipPoints = True
        AxTChart1.Series(0).Clear()
        Me.Text = Define.Curve_Caption
        If Define.InitValue(1) = 2 Then
            Label2.Visible = True
            Label2.Text = Define.Curve_CommBox.SelectedItem.ToString
        Else
            Label2.Visible = False
            AxTChart1.Header.Text.ControlDefault(0) = Define.Curve_CommBox.SelectedItem
        End If

        ' Xmin and Ymin start at 0 and only move down, so the minimum used for the axes is never
        ' above 0. Xmax and Ymax likewise are never below 0.
        Dim i As Byte
        Dim Xmax, Xmin, Ymax, Ymin As Short

        For i = 0 To 7
            AxTChart1.Series(0).AddXY(ParaSet.DisCurve.Points(i).X, ParaSet.DisCurve.Points(i).Y, "")
            If Xmax < ParaSet.DisCurve.Points(i).X Then Xmax = ParaSet.DisCurve.Points(i).X
            If Xmin > ParaSet.DisCurve.Points(i).X Then Xmin = ParaSet.DisCurve.Points(i).X
            If Ymax < ParaSet.DisCurve.Points(i).Y Then Ymax = ParaSet.DisCurve.Points(i).Y
            If Ymin > ParaSet.DisCurve.Points(i).Y Then Ymin = ParaSet.DisCurve.Points(i).Y

            ' With IsLoad False (at load and from Button4), these assignments do not trigger
            ' write-back to the chart.
            XNums(i).Value = ParaSet.DisCurve.Points(i).X
            YNums(i).Value = ParaSet.DisCurve.Points(i).Y
        Next

        ' Adds margins around the data. For X from 0 to 300, the bottom axis runs from 0*0.9-5 =
        ' -5 to 300*1.1 = 330.
        AxTChart1.Axis.Bottom.SetMinMax((Xmin * 0.9) - 5, Xmax * 1.1)
        ' The left axis gets 20% headroom, while the box handlers later rescale with 10%. For Y
        ' from 20 to 140, Ymin stays 0, giving -5 to 168.
        AxTChart1.Axis.Left.SetMinMax((Ymin * 0.9) - 5, Ymax * 1.2)
        AxTChart1.Series(0).Cursor = 2020
    End Sub

    ''' <summary>
    ''' Starts a drag when the press lands on a point. Otherwise chart zooming stays active, so an
    ''' empty-area drag zooms rather than moving a point.
    ''' </summary>
    Private Sub AxTChart1_OnMouseDown(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseDownEvent) Handles AxTChart1.OnMouseDown
        ' Clicked returns the index of the point under the cursor, or -1 when none is hit.
        CurrentPoint = AxTChart1.Series(0).Clicked(e.x, e.y)
        If CurrentPoint < 0 Then
            AxTChart1.Zoom.Enable = True
        Else
            AxTChart1.Zoom.Enable = False
        End If
    End Sub

    ''' <summary>
    ''' While a point is being dragged, moves it to the cursor. Y is clamped to the axis maximum and
    ''' to the floor of the curve type. X is rounded, clamped to the bottom axis and kept between
    ''' its neighbours, so the X values stay in order.
    ''' </summary>
    Private Sub AxTChart1_OnMouseMove(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseMoveEvent) Handles AxTChart1.OnMouseMove
        Dim Series As TeeChart.ISeries
        Series = AxTChart1.Series(0)
        If CurrentPoint > -1 Then
            ' Y above the visible maximum is pinned to the maximum, so a point cannot be dragged
            ' off the top.
            If Series.YScreenToValue(e.y) > AxTChart1.Axis.Left.Maximum Then
                Series.PointValue(CurrentPoint) = AxTChart1.Axis.Left.Maximum
            ElseIf Series.YScreenToValue(e.y) < 0 And Define.Curve_Type <> 0 Then
                Series.PointValue(CurrentPoint) = 0
            ElseIf Series.YScreenToValue(e.y) < -50 And Define.Curve_Type = 0 Then
                Series.PointValue(CurrentPoint) = -50
            Else
                Series.PointValue(CurrentPoint) = Series.YScreenToValue(e.y)
            End If
            ' Format rounds the cursor X to a whole number as text, and that text is compared with
            ' the axis limits as a number.
            If Format(Series.XScreenToValue(e.x), "0") > AxTChart1.Axis.Bottom.Maximum Then
                Series.ValueLists(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Maximum
            ElseIf Format(Series.XScreenToValue(e.x), "0") < AxTChart1.Axis.Bottom.Minimum And Format(Series.XScreenToValue(e.x), "0") > 0 Then
                Series.ValueLists(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Minimum
            ElseIf Format(Series.XScreenToValue(e.x), "0") < 0 Then
                Series.ValueLists(0).Value(CurrentPoint) = 0
            Else
                Series.ValueLists(0).Value(CurrentPoint) = Format(Series.XScreenToValue(e.x), "0")
            End If
            ' Ordering check against the neighbours, using the cursor X. Dragging point 3 left of
            ' point 2 copies point 2's X, so two points can share an X but never swap order.
            If CurrentPoint > 0 AndAlso Series.ValueLists(0).Value(CurrentPoint - 1) > Format(Series.XScreenToValue(e.x), "0") Then
                Series.ValueLists(0).Value(CurrentPoint) = Series.ValueLists(0).Value(CurrentPoint - 1)
            ElseIf CurrentPoint < 7 AndAlso Series.ValueLists(0).Value(CurrentPoint + 1) < Format(Series.XScreenToValue(e.x), "0") Then
                Series.ValueLists(0).Value(CurrentPoint) = Series.ValueLists(0).Value(CurrentPoint + 1)
            End If

            ' Repaint shows the moved point before the boxes are updated.
            AxTChart1.Repaint()
            ' IsLoad is True here, so these assignments fire the box handlers. They write the same
            ' values back, re-clamp X against neighbouring boxes and may rescale the axes.
            XNums(CurrentPoint).Value = Series.ValueLists(0).Value(CurrentPoint)
            YNums(CurrentPoint).Value = Series.PointValue(CurrentPoint)
        End If
        Series = Nothing
    End Sub

    ''' <summary>
    ''' Ends any drag, so later mouse moves leave the points alone.
    ''' </summary>
    Private Sub AxTChart1_OnMouseUp(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseUpEvent) Handles AxTChart1.OnMouseUp
        CurrentPoint = -1
        AxTChart1.Repaint()
    End Sub

    ''' <summary>
    ''' Fills the three default tables and then loads ParaSet.DisCurve.Points for the current
    ''' Curve_Type. For Curve_CommBox index 1 or 2, points come from Define.IndataConfig; for other
    ''' indexes they come from the table column of that index. It also sets the unit annotation, the
    ''' Button3 visibility and the Label1 unit.
    ''' </summary>
    Private Sub Initial_Caure()
        '温度 
        ReDim Edit_TemIn_Curve(1, 15)
        ' Point k is read with Mid(text, k*5+1, 5) and Val. Val drops blanks, so each
        ' five-character slice must hold the digits of only one number. Rows that start with fewer
        ' leading blanks still parse, because each number stays inside its own slice.
        Edit_TemIn_Curve(0, 0) = "    0   21   28   39   56  116  258  300" '8个输入数 
        Edit_TemIn_Curve(0, 1) = "    0   21   28   39   56  116  258  300" '8个输入数 
        Edit_TemIn_Curve(0, 2) = "    0   21   28   39   56  116  258  300" '8个输入数 
        Edit_TemIn_Curve(0, 3) = "    0   32   64   96  128  192  256  480" '8个输入数 
        Edit_TemIn_Curve(0, 4) = "    0   47   77  133  246  480  480  480" '8个输入数 
        Edit_TemIn_Curve(0, 5) = "   13   18   23   32   41   61  102  220" '8个输入数 
        Edit_TemIn_Curve(0, 6) = "   55   76  106  197  426  952  952  952" '8个输入数 
        Edit_TemIn_Curve(0, 7) = "    0   21   28   39   56  116  258  300" '8个输入数 
        Edit_TemIn_Curve(0, 8) = "    0   17   28   36   64  128  288  732" '8个输入数 
        Edit_TemIn_Curve(0, 9) = "   19   32   56   77  106  217  327  508" '8个输入数 
        Edit_TemIn_Curve(0, 10) = "  100  108  116  124  132  140  148  156" '8个输入数 
        Edit_TemIn_Curve(0, 11) = "   73  121  224  438  925 1200 1400 1600" '8个输入数 
        Edit_TemIn_Curve(0, 12) = "   20   35   47   62   88  116  280  400" '8个输入数 
        Edit_TemIn_Curve(0, 13) = "   0   21   28   39   56  116  258  300" '8个输入数 
        Edit_TemIn_Curve(0, 14) = "   0   21   28   39   56  116  258  300" '8个输入数 
        Edit_TemIn_Curve(0, 15) = "   0   21   28   39   56  116  258  300" '8个输入数 

        ' Y row for the same column. For column 3, point 2 is X 64 with Y 85.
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
        Edit_TemIn_Curve(1, 11) = "  120  100   80   60   40   30   20   20"
        Edit_TemIn_Curve(1, 12) = "  120  100   90   80   70   60   40   20"
        Edit_TemIn_Curve(1, 13) = " 140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 14) = " 140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 15) = " 140  110  100   90   80   60   40   20"

        '压力 
        ReDim Edit_OilIn_Curve(1, 15)
        ' Pressure defaults, read when Curve_Type is 1 and the index is neither 1 nor 2.
        Edit_OilIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200" '8个输入数
        Edit_OilIn_Curve(0, 1) = "   15   30   50   86  100  132  168  200" '8个输入数
        Edit_OilIn_Curve(0, 2) = "   15   30   50   86  100  132  168  200" '8个输入数
        Edit_OilIn_Curve(0, 3) = "    0   16   32   48   64   96  128  176" '8个输入数
        Edit_OilIn_Curve(0, 4) = "    0   10   49   88  119  149  178  240" '8个输入数
        Edit_OilIn_Curve(0, 5) = "   12   58   93  124  152  184  250  251" '8个输入数
        Edit_OilIn_Curve(0, 6) = "    0   38   62  101  127  160  206  207" '8个输入数
        Edit_OilIn_Curve(0, 7) = "   15   30   50   86  100  132  168  200" '8个输入数
        Edit_OilIn_Curve(0, 8) = "   15   24   48   88  119  149  177  200" '8个输入数
        Edit_OilIn_Curve(0, 9) = "   25   35   59   98  134  162  192  200" '8个输入数
        Edit_OilIn_Curve(0, 10) = "    0   16   32   48   64   96  128  176" '8个输入数
        Edit_OilIn_Curve(0, 11) = "   48   64   96  128  176  192  208  224" '8个输入数
        Edit_OilIn_Curve(0, 12) = "   32   64   96  128  176  192  208  224" '8个输入数
        Edit_OilIn_Curve(0, 13) = "    0   27   74  118  164  215  240  260" '8个输入数
        Edit_OilIn_Curve(0, 14) = "    0   40   65  133  164  200  230  260" '8个输入数
        Edit_OilIn_Curve(0, 15) = "  15   30   50   86  100  132  168  200"     '8个输入数    

        ' Some Y rows fall as X rises, and some repeat the top value. Nothing here requires Y to
        ' be ordered.
        Edit_OilIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 3) = "    0    0  179  241  338  503  703 1034"
        Edit_OilIn_Curve(1, 4) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 5) = "    0  200  400  600  800 1000 1000 1000"
        Edit_OilIn_Curve(1, 6) = " 1034 1034  758  483  345  207   69    0"
        Edit_OilIn_Curve(1, 7) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 8) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 9) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 10) = "    0    0   83  138  186  262  359  517"
        Edit_OilIn_Curve(1, 11) = "  517  414  297  207  117   97   76    0"
        Edit_OilIn_Curve(1, 12) = "  703  538  372  241  124   97   55    0"
        Edit_OilIn_Curve(1, 13) = " 1034 1034  689  517  310  103    0    0"
        Edit_OilIn_Curve(1, 14) = " 1000 1000  800  600  400  200    0    0"
        Edit_OilIn_Curve(1, 15) = "    0  100  200  400  500  700 1000 1000"

        '燃油 
        ReDim Edit_FuelIn_Curve(1, 15)
        ' Level defaults for Curve_Type 2: the same curve in all 16 columns.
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

        ' The selected index doubles as the table column, so the combo must have no more than 16
        ' entries or the table read fails.
        Dim i As Byte = Define.Curve_CommBox.SelectedIndex
        Dim Is7200 As Boolean
        ' Indexes 1 and 2 take the stored configuration in Define.IndataConfig instead of the text
        ' tables.
        If Define.Curve_CommBox.SelectedIndex = 1 Or Define.Curve_CommBox.SelectedIndex = 2 Then
            Is7200 = True
        Else
            Is7200 = False
        End If

        ' Resizes the shared point array to eight entries (0 to 7) before any branch fills it. If
        ' Curve_Type is not 0 to 4, the points stay at their defaults.
        ReDim ParaSet.DisCurve.Points(7)
        Dim CurveCount As Byte
        Dim x_str, y_str As String

        Dim Sensor_X, Sensor_Y As HGM7200_Config_Sensor


        '压力
        If Define.Curve_Type = 1 Then
            ' Unit toggling is made visible for pressure and temperature types. Type 2 leaves
            ' Button3 as it was.
            Button3.Visible = True
            If Not Is7200 Then
                For CurveCount = 0 To 7
                    ' Example for column 0: point 3 is Mid(row, 16, 5) = "   86" for X and "  400"
                    ' for Y.
                    ParaSet.DisCurve.Points(CurveCount).X = Val(Mid(Edit_OilIn_Curve(0, i), CurveCount * 5 + 1, 5))
                    ParaSet.DisCurve.Points(CurveCount).Y = Val(Mid(Edit_OilIn_Curve(1, i), CurveCount * 5 + 1, 5))
                Next
            Else

                ' The caption picks which sensor's enum names are used. A caption containing "1"
                ' wins over "2", and any other caption uses the default sensor for this curve
                ' type. Button1 repeats the same choice, so reading and saving hit the same slots.
                If Define.Curve_Caption.Contains("1") Then
                    x_str = "传感器4第1个点X电阻" : y_str = "传感器4第1个点Y值"
                ElseIf Define.Curve_Caption.Contains("2") Then
                    x_str = "传感器5第1个点X电阻" : y_str = "传感器5第1个点Y值"
                Else
                    x_str = "传感器2第1个点X电阻" : y_str = "传感器2第1个点Y值"
                End If

                ' Enum.Parse looks up the member by its exact name and throws if no member has
                ' that name. The value of that member is the offset of point 0.
                Sensor_X = [Enum].Parse(GetType(HGM7200_Config_Sensor), x_str)
                Sensor_Y = [Enum].Parse(GetType(HGM7200_Config_Sensor), y_str)

                
                For CurveCount = 0 To 7
                    ' Point k of the X curve sits at IndataConfig(277 + Sensor_X + k), and its Y
                    ' at 277 + Sensor_Y + k. This is the same layout Button1 writes.
                    ParaSet.DisCurve.Points(CurveCount).X = Define.IndataConfig(277 + Sensor_X + CurveCount)
                    ParaSet.DisCurve.Points(CurveCount).Y = Define.IndataConfig(277 + Sensor_Y + CurveCount)
                Next
            End If
            AxTChart1.Tools.Item(1).asAnnotation.Text = "kPa"
        ElseIf Define.Curve_Type = 0 Then
            Button3.Visible = True

            If Not Is7200 Then
                For CurveCount = 0 To 7
                    ParaSet.DisCurve.Points(CurveCount).X = Val(Mid(Edit_TemIn_Curve(0, i), CurveCount * 5 + 1, 5))
                    ParaSet.DisCurve.Points(CurveCount).Y = Val(Mid(Edit_TemIn_Curve(1, i), CurveCount * 5 + 1, 5))
                Next
            Else
                If Define.Curve_Caption.Contains("1") Then
                    x_str = "传感器4第1个点X电阻" : y_str = "传感器4第1个点Y值"
                ElseIf Define.Curve_Caption.Contains("2") Then
                    x_str = "传感器5第1个点X电阻" : y_str = "传感器5第1个点Y值"
                Else
                    x_str = "传感器1第1个点X电阻" : y_str = "传感器1第1个点Y值"
                End If

                Sensor_X = [Enum].Parse(GetType(HGM7200_Config_Sensor), x_str)
                Sensor_Y = [Enum].Parse(GetType(HGM7200_Config_Sensor), y_str)
                
                For CurveCount = 0 To 7
                    ParaSet.DisCurve.Points(CurveCount).X = Define.IndataConfig(277 + Sensor_X + CurveCount)
                    ' Temperature Y values pass through Common.Cint16 when read, and Button1
                    ' stores them through Common.Cuint16. The pressure and level branches use the
                    ' raw value.
                    ParaSet.DisCurve.Points(CurveCount).Y = Common.Cint16(Define.IndataConfig(277 + Sensor_Y + CurveCount))
                Next
            End If
            AxTChart1.Tools.Item(1).asAnnotation.Text = "°C"
        ElseIf Define.Curve_Type = 2 Then

            If Not Is7200 Then
                For CurveCount = 0 To 7
                    ParaSet.DisCurve.Points(CurveCount).X = Val(Mid(Edit_FuelIn_Curve(0, i), CurveCount * 5 + 1, 5))
                    ParaSet.DisCurve.Points(CurveCount).Y = Val(Mid(Edit_FuelIn_Curve(1, i), CurveCount * 5 + 1, 5))
                Next
            Else
                If Define.Curve_Caption.Contains("1") Then
                    x_str = "传感器4第1个点X电阻" : y_str = "传感器4第1个点Y值"
                ElseIf Define.Curve_Caption.Contains("2") Then
                    x_str = "传感器5第1个点X电阻" : y_str = "传感器5第1个点Y值"
                Else
                    x_str = "传感器3第1个点X电阻" : y_str = "传感器3第1个点Y值"
                End If

                Sensor_X = [Enum].Parse(GetType(HGM7200_Config_Sensor), x_str)
                Sensor_Y = [Enum].Parse(GetType(HGM7200_Config_Sensor), y_str)

                For CurveCount = 0 To 7
                    ParaSet.DisCurve.Points(CurveCount).X = Define.IndataConfig(277 + Sensor_X + CurveCount)
                    ParaSet.DisCurve.Points(CurveCount).Y = Define.IndataConfig(277 + Sensor_Y + CurveCount)
                Next
            End If
            AxTChart1.Tools.Item(1).asAnnotation.Text = "％"
        ElseIf Define.Curve_Type = 3 Then
            Button3.Visible = True
            If Not Is7200 Then
                For CurveCount = 0 To 7
                    ParaSet.DisCurve.Points(CurveCount).X = Val(Mid(Edit_TemIn_Curve(0, i), CurveCount * 5 + 1, 5))
                    ParaSet.DisCurve.Points(CurveCount).Y = Val(Mid(Edit_TemIn_Curve(1, i), CurveCount * 5 + 1, 5))
                Next
            Else

                ' Types 3 and 4 use Config_Sensor_HGM9120 names with base 1068, not the HGM7200
                ' enum with base 277. The parsed value is then stored in the HGM7200_Config_Sensor
                ' variables.
                x_str = "传感器6第1个点X电阻" : y_str = "传感器6第1个点Y值"

                Sensor_X = [Enum].Parse(GetType(Config_Sensor_HGM9120), x_str)
                Sensor_Y = [Enum].Parse(GetType(Config_Sensor_HGM9120), y_str)

                For CurveCount = 0 To 7
                    ' Same layout as above: point k is at 1068 + enum value + k.
                    ParaSet.DisCurve.Points(CurveCount).X = Define.IndataConfig(1068 + Sensor_X + CurveCount)
                    ParaSet.DisCurve.Points(CurveCount).Y = Common.Cint16(Define.IndataConfig(1068 + Sensor_Y + CurveCount))
                Next
            End If
            AxTChart1.Tools.Item(1).asAnnotation.Text = "°C"
        ElseIf Define.Curve_Type = 4 Then '汽缸温度
            Button3.Visible = True
            If Not Is7200 Then
                For CurveCount = 0 To 7
                    ParaSet.DisCurve.Points(CurveCount).X = Val(Mid(Edit_TemIn_Curve(0, i), CurveCount * 5 + 1, 5))
                    ParaSet.DisCurve.Points(CurveCount).Y = Val(Mid(Edit_TemIn_Curve(1, i), CurveCount * 5 + 1, 5))
                Next
            Else


                x_str = "传感器7第1个点X电阻" : y_str = "传感器7第1个点Y值"

                Sensor_X = [Enum].Parse(GetType(Config_Sensor_HGM9120), x_str)
                Sensor_Y = [Enum].Parse(GetType(Config_Sensor_HGM9120), y_str)

                For CurveCount = 0 To 7
                    ParaSet.DisCurve.Points(CurveCount).X = Define.IndataConfig(1068 + Sensor_X + CurveCount)
                    ParaSet.DisCurve.Points(CurveCount).Y = Common.Cint16(Define.IndataConfig(1068 + Sensor_Y + CurveCount))
                Next
            End If
            AxTChart1.Tools.Item(1).asAnnotation.Text = "°C"
        End If

        Label1.BackColor = Color.FromArgb(129, 255, 255)
        ' The X unit label shows mA for index 2 and Ω for every other index.
        If Define.Curve_CommBox.SelectedIndex = 2 Then
            Label1.Text = "mA"
        Else
            Label1.Text = "Ω"
        End If
        
    End Sub

    ''' <summary>
    ''' Closes without writing anything, so Define.IndataConfig keeps its earlier values.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the chart's eight points into Define.IndataConfig, converting Y back to the stored
    ''' unit. It uses the same sensor and base choice as Initial_Caure, then adjusts the combo index
    ''' and closes. This runs for every combo index, including those whose points came from the text
    ''' tables.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Byte
        Dim Sensor_X, Sensor_Y As HGM7200_Config_Sensor
        Dim x_str, y_str As String

        If Define.Curve_Type = 1 Then

            ' Y is saved in the stored unit. psi is scaled by 100/14.5: 29 psi becomes 200. bar is
            ' multiplied by 100: 2 bar becomes 200. kPa is saved as is. If the annotation is none
            ' of these three, nothing is written for pressure.
            If AxTChart1.Tools.Item(1).asAnnotation.Text = "psi" Then

                If Define.Curve_Caption.Contains("1") Then
                    x_str = "传感器4第1个点X电阻" : y_str = "传感器4第1个点Y值"
                ElseIf Define.Curve_Caption.Contains("2") Then
                    x_str = "传感器5第1个点X电阻" : y_str = "传感器5第1个点Y值"
                Else
                    x_str = "传感器2第1个点X电阻" : y_str = "传感器2第1个点Y值"
                End If

                Sensor_X = [Enum].Parse(GetType(HGM7200_Config_Sensor), x_str)
                Sensor_Y = [Enum].Parse(GetType(HGM7200_Config_Sensor), y_str)


                For i = 0 To 7
                    ' CUShort rounds X and throws on values outside 0 to 65535. The mouse and box
                    ' clamps keep X at 0 or above.
                    Define.IndataConfig(277 + Sensor_X + i) = CUShort(AxTChart1.Series(0).ValueLists(0).Value(i))
                    ' Negative Y is stored as 0 because CUShort would throw on a negative value.
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        Define.IndataConfig(277 + Sensor_Y + i) = 0
                    Else
                        Define.IndataConfig(277 + Sensor_Y + i) = CUShort(AxTChart1.Series(0).PointValue(i) * 100 / 14.5)
                    End If
                Next
            ElseIf AxTChart1.Tools.Item(1).asAnnotation.Text = "kPa" Then
               
                If Define.Curve_Caption.Contains("1") Then
                    x_str = "传感器4第1个点X电阻" : y_str = "传感器4第1个点Y值"
                ElseIf Define.Curve_Caption.Contains("2") Then
                    x_str = "传感器5第1个点X电阻" : y_str = "传感器5第1个点Y值"
                Else
                    x_str = "传感器2第1个点X电阻" : y_str = "传感器2第1个点Y值"
                End If
                Sensor_X = [Enum].Parse(GetType(HGM7200_Config_Sensor), x_str)
                Sensor_Y = [Enum].Parse(GetType(HGM7200_Config_Sensor), y_str)

                For i = 0 To 7
                    Define.IndataConfig(277 + Sensor_X + i) = CUShort(AxTChart1.Series(0).ValueLists(0).Value(i))
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        Define.IndataConfig(277 + Sensor_Y + i) = 0
                    Else
                        Define.IndataConfig(277 + Sensor_Y + i) = CUShort(AxTChart1.Series(0).PointValue(i))
                    End If
                Next
            ElseIf AxTChart1.Tools.Item(1).asAnnotation.Text = "bar" Then
                If Define.Curve_Caption.Contains("1") Then
                    x_str = "传感器4第1个点X电阻" : y_str = "传感器4第1个点Y值"
                ElseIf Define.Curve_Caption.Contains("2") Then
                    x_str = "传感器5第1个点X电阻" : y_str = "传感器5第1个点Y值"
                Else
                    x_str = "传感器2第1个点X电阻" : y_str = "传感器2第1个点Y值"
                End If
                Sensor_X = [Enum].Parse(GetType(HGM7200_Config_Sensor), x_str)
                Sensor_Y = [Enum].Parse(GetType(HGM7200_Config_Sensor), y_str)

                For i = 0 To 7
                    Define.IndataConfig(277 + Sensor_X + i) = CUShort(AxTChart1.Series(0).ValueLists(0).Value(i))
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        Define.IndataConfig(277 + Sensor_Y + i) = 0
                    Else
                        Define.IndataConfig(277 + Sensor_Y + i) = CUShort(AxTChart1.Series(0).PointValue(i) * 100)
                    End If
                Next
            End If
        ElseIf Define.Curve_Type = 0 Then
            ' For temperature, a negative Y is kept: it is converted to Short and then passed to
            ' Common.Cuint16, which reverses the Common.Cint16 used when reading.
            If Define.Curve_Caption.Contains("1") Then
                x_str = "传感器4第1个点X电阻" : y_str = "传感器4第1个点Y值"
            ElseIf Define.Curve_Caption.Contains("2") Then
                x_str = "传感器5第1个点X电阻" : y_str = "传感器5第1个点Y值"
            Else
                x_str = "传感器1第1个点X电阻" : y_str = "传感器1第1个点Y值"
            End If
            Sensor_X = [Enum].Parse(GetType(HGM7200_Config_Sensor), x_str)
            Sensor_Y = [Enum].Parse(GetType(HGM7200_Config_Sensor), y_str)

            For i = 0 To 7

                Define.IndataConfig(277 + Sensor_X + i) = CUShort(AxTChart1.Series(0).ValueLists(0).Value(i))
                If AxTChart1.Tools.Item(1).asAnnotation.Text = "°F" Then
                    ' A °F value is converted back to °C first. For example, 212 °F gives
                    ' (212-32)/1.8 = 100.
                    Define.IndataConfig(277 + Sensor_Y + i) = Common.Cuint16(CShort((AxTChart1.Series(0).YValues.Value(i) - 32) / 1.8))
                Else
                    Define.IndataConfig(277 + Sensor_Y + i) = Common.Cuint16((CShort(AxTChart1.Series(0).YValues.Value(i))))
                End If
            Next
        ElseIf Define.Curve_Type = 2 Then
            If Define.Curve_Caption.Contains("1") Then
                x_str = "传感器4第1个点X电阻" : y_str = "传感器4第1个点Y值"
            ElseIf Define.Curve_Caption.Contains("2") Then
                x_str = "传感器5第1个点X电阻" : y_str = "传感器5第1个点Y值"
            Else
                x_str = "传感器3第1个点X电阻" : y_str = "传感器3第1个点Y值"
            End If
            Sensor_X = [Enum].Parse(GetType(HGM7200_Config_Sensor), x_str)
            Sensor_Y = [Enum].Parse(GetType(HGM7200_Config_Sensor), y_str)

            For i = 0 To 7
                Define.IndataConfig(277 + Sensor_X + i) = CUShort(AxTChart1.Series(0).ValueLists(0).Value(i))
                ' Level values below 0 are stored as 0, for the same reason as pressure.
                If AxTChart1.Series(0).PointValue(i) < 0 Then
                    Define.IndataConfig(277 + Sensor_Y + i) = 0
                Else
                    Define.IndataConfig(277 + Sensor_Y + i) = CUShort(AxTChart1.Series(0).PointValue(i))
                End If
            Next
        ElseIf Define.Curve_Type = 3 Then
            ' Types 3 and 4 write through the HGM9120 names at base 1068, matching Initial_Caure.
            x_str = "传感器6第1个点X电阻" : y_str = "传感器6第1个点Y值"
            Sensor_X = [Enum].Parse(GetType(Config_Sensor_HGM9120), x_str)
            Sensor_Y = [Enum].Parse(GetType(Config_Sensor_HGM9120), y_str)
            For i = 0 To 7
                Define.IndataConfig(1068 + Sensor_X + i) = CUShort(AxTChart1.Series(0).ValueLists(0).Value(i))
                If AxTChart1.Tools.Item(1).asAnnotation.Text = "°F" Then
                    Define.IndataConfig(1068 + Sensor_Y + i) = Common.Cuint16(CShort((AxTChart1.Series(0).YValues.Value(i) - 32) / 1.8))
                Else
                    Define.IndataConfig(1068 + Sensor_Y + i) = Common.Cuint16((CShort(AxTChart1.Series(0).YValues.Value(i))))
                End If
            Next
        ElseIf Define.Curve_Type = 4 Then '汽缸温度
            x_str = "传感器7第1个点X电阻" : y_str = "传感器7第1个点Y值"
            Sensor_X = [Enum].Parse(GetType(Config_Sensor_HGM9120), x_str)
            Sensor_Y = [Enum].Parse(GetType(Config_Sensor_HGM9120), y_str)
            For i = 0 To 7
                Define.IndataConfig(1068 + Sensor_X + i) = CUShort(AxTChart1.Series(0).ValueLists(0).Value(i))
                If AxTChart1.Tools.Item(1).asAnnotation.Text = "°F" Then
                    Define.IndataConfig(1068 + Sensor_Y + i) = Common.Cuint16(CShort((AxTChart1.Series(0).YValues.Value(i) - 32) / 1.8))
                Else
                    Define.IndataConfig(1068 + Sensor_Y + i) = Common.Cuint16((CShort(AxTChart1.Series(0).YValues.Value(i))))
                End If
            Next
        End If

        ' After saving, index 2 stays selected and every other index is switched to 1.
        If Define.Curve_CommBox.SelectedIndex = 2 Then
            Define.Curve_CommBox.SelectedIndex = 2
        ElseIf Define.Curve_CommBox.SelectedIndex <> 2 Then
            Define.Curve_CommBox.SelectedIndex = 1
        End If
        ' Closing fires FormClosing, which re-enables FrmMain.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cycles the displayed unit. Pressure goes psi to kPa to bar and back to psi; temperature
    ''' toggles between °C and °F. Each step rescales every Y point and the left axis, then
    ''' refreshes the boxes. The annotation text is the only record of the current unit, and Button1
    ''' reads it.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim i As Integer
        If AxTChart1.Tools.Item(1).asAnnotation.Text = "psi" Then
            AxTChart1.Tools.Item(1).asAnnotation.Text = "kPa"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                ' psi to kPa is the inverse of the kPa to bar to psi steps. 29 psi becomes
                ' 29/14.5*100 = 200 kPa, then 2 bar, then 29 psi again.
                AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) / 14.5 * 100
            Next
            ' The +5 undoes the margin added when the axis was last set, the minimum is converted,
            ' and a margin is added again. This keeps the visible range matched to the new unit.
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 14.5 * 100 - 5, AxTChart1.Axis.Left.Maximum / 14.5 * 100)
            AxTChart1.Series(0).ValueFormat = "0"
        ElseIf AxTChart1.Tools.Item(1).asAnnotation.Text = "kPa" Then
            AxTChart1.Tools.Item(1).asAnnotation.Text = "bar"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) / 100
            Next
            ' bar uses a one-unit margin instead of five, and the next step (bar to psi) undoes
            ' that +1.
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 100 - 1, AxTChart1.Axis.Left.Maximum / 100)
            ' bar and °F values can be fractional, so the series labels show up to two decimals.
            AxTChart1.Series(0).ValueFormat = "##0.##"
        ElseIf AxTChart1.Tools.Item(1).asAnnotation.Text = "bar" Then
            AxTChart1.Tools.Item(1).asAnnotation.Text = "psi"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) * 14.5
            Next
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 14.5 - 5, AxTChart1.Axis.Left.Maximum * 14.5)
            AxTChart1.Series(0).ValueFormat = "0"

        ElseIf AxTChart1.Tools.Item(1).asAnnotation.Text = "°C" Then
            AxTChart1.Tools.Item(1).asAnnotation.Text = "°F"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                ' °C to °F: -50 °C becomes -50*1.8+32 = -58 °F.
                AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) * 1.8 + 32
            Next
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 1.8 + 32 - 5, AxTChart1.Axis.Left.Maximum * 1.8 + 32)
            AxTChart1.Series(0).ValueFormat = "##0.##"
            ' The floor is lowered to -58 before the boxes are refilled below, so a -50 °C point
            ' fits once it becomes -58 °F.
            For Each myNumericUpDown As NumericUpDown In YNums
                myNumericUpDown.Minimum = -58
            Next
        ElseIf AxTChart1.Tools.Item(1).asAnnotation.Text = "°F" Then
            AxTChart1.Tools.Item(1).asAnnotation.Text = "°C"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = (AxTChart1.Series(0).PointValue(i) - 32) / 1.8
            Next
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1 - 32) / 1.8 - 5, (AxTChart1.Axis.Left.Maximum - 32) / 1.8)
            AxTChart1.Series(0).ValueFormat = "0"
            ' The °C values go into the boxes before the minimum is raised to -50, so no box
            ' still holds a °F value below the new minimum.
            For i = 0 To 7
                YNums(i).Value = AxTChart1.Series(0).PointValue(i)
            Next
            For Each myNumericUpDown As NumericUpDown In YNums
                myNumericUpDown.Minimum = -50
            Next
        End If

        ' IsLoad is True here, so each assignment fires the box handlers. These write the same
        ' values into the series and may rescale the axes with the 10% headroom.
        For i = 0 To 7
            XNums(i).Value = AxTChart1.Series(0).ValueLists(0).Value(i)
            YNums(i).Value = AxTChart1.Series(0).PointValue(i)
        Next
    End Sub

    ''' <summary>
    ''' Replaces the current points with a fixed eight-point curve and resets the unit to the base
    ''' unit. For type 2 the unit label is left as it was.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Disables box write-back while Refurbish_display refills the boxes, and restores it
        ' afterwards.
        IsLoad = False
        ' The defaults are in base units, so the unit label goes back to the base unit.
        If Define.Curve_Type = 1 Then
            ' Pressure defaults are shown in kPa. All types other than 1 and 2 go back to °C and
            ' the -50 floor.
            AxTChart1.Tools.Item(1).asAnnotation.Text = "kPa"
        ElseIf Define.Curve_Type <> 2 Then
            AxTChart1.Tools.Item(1).asAnnotation.Text = "°C"
            For Each myNumericUpDown As NumericUpDown In YNums
                myNumericUpDown.Minimum = -50
            Next
        End If
        ' Whole-number labels match the base units.
        AxTChart1.Series(0).ValueFormat = "0"
        ' X rises from 40 to 500 so the points stay in order. With the axis rules in
        ' Refurbish_display, this gives a bottom axis of -5 to 550 and a left axis of -5 to 144.
        ParaSet.DisCurve.Points(0).X = 40
        ParaSet.DisCurve.Points(1).X = 200
        ParaSet.DisCurve.Points(2).X = 400
        ParaSet.DisCurve.Points(3).X = 420
        ParaSet.DisCurve.Points(4).X = 440
        ParaSet.DisCurve.Points(5).X = 460
        ParaSet.DisCurve.Points(6).X = 480
        ParaSet.DisCurve.Points(7).X = 500

        ParaSet.DisCurve.Points(0).Y = 35
        ParaSet.DisCurve.Points(1).Y = 120
        ParaSet.DisCurve.Points(2).Y = 120
        ParaSet.DisCurve.Points(3).Y = 120
        ParaSet.DisCurve.Points(4).Y = 120
        ParaSet.DisCurve.Points(5).Y = 120
        ParaSet.DisCurve.Points(6).Y = 120
        ParaSet.DisCurve.Points(7).Y = 120
        ' Only the chart and the boxes change here. Nothing reaches Define.IndataConfig until
        ' Button1 is pressed.
        Refurbish_display()
        IsLoad = True
    End Sub
    ''' <summary>
    ''' Shared handler for the eight X boxes. It keeps the edited X between its neighbours, copies
    ''' it into the chart and rescales the bottom axis when the extremes change.
    ''' </summary>
    Private Sub NumericUpDown8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown8.ValueChanged
        ' Skips the update during Load and Button4, when the form fills the boxes itself.
        If Not IsLoad Then Exit Sub
        ' The box index comes from the last character of the control name minus 1. NumericUpDown3
        ' gives 2, which works only while the X boxes are named 1 to 8.
        Dim Num As Byte = Strings.Right(CType(sender, NumericUpDown).Name, 1) - 1

        ' Inner points are clamped between both neighbours. With boxes 100, 150 and 200, setting
        ' the middle one to 250 turns it into 200. Assigning the clamped value fires this handler
        ' again with a value already in range.
        If Num > 0 And Num < 7 Then
            If XNums(Num).Value < XNums(Num - 1).Value Then
                XNums(Num).Value = XNums(Num - 1).Value
            End If
            If XNums(Num).Value > XNums(Num + 1).Value Then
                XNums(Num).Value = XNums(Num + 1).Value
            End If
        End If

        ' The first point has no lower neighbour and the last has no upper one, so each is clamped
        ' on one side only.
        If Num = 0 Then
            If XNums(Num).Value > XNums(Num + 1).Value Then
                XNums(Num).Value = XNums(Num + 1).Value
            End If
        End If
        If Num = 7 Then
            If XNums(Num).Value < XNums(Num - 1).Value Then
                XNums(Num).Value = XNums(Num - 1).Value
            End If
        End If

        ' Copies the clamped X into the chart before the extremes are scanned.
        With AxTChart1.Series(0)
            .ValueLists(0).Value(Num) = XNums(Num).Value
        End With

        ' XMinvalue starts at 0, so the minimum found is never above 0. This matches the scaling
        ' in Refurbish_display. Num is reused here as the loop counter.
        Dim XMAXValue, XMinvalue As Integer
        For Num = 0 To 7
            If XMAXValue < XNums(Num).Value Then XMAXValue = XNums(Num).Value
            If XMinvalue > XNums(Num).Value Then XMinvalue = XNums(Num).Value
        Next
        ' Comparing against the stored extremes skips SetMinMax when an edit leaves them
        ' unchanged, so the axis does not jump on every keystroke.
        If MaxX <> XMAXValue Or MinX <> XMinvalue Then
            MaxX = XMAXValue : MinX = XMinvalue
            AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.9 - 5, MaxX * 1.1)
        End If
        ' Repaints so the moved point shows even when the axis is unchanged.
        AxTChart1.Repaint()
    End Sub

    ''' <summary>
    ''' Shared handler for the eight Y boxes. It copies the edited Y into the chart and rescales the
    ''' left axis when the Y extremes change. Y values are not ordered, so no neighbour clamp is
    ''' applied.
    ''' </summary>
    Private Sub NumericUpDown16_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown9.ValueChanged, NumericUpDown16.ValueChanged, NumericUpDown15.ValueChanged, NumericUpDown14.ValueChanged, NumericUpDown13.ValueChanged, NumericUpDown12.ValueChanged, NumericUpDown11.ValueChanged, NumericUpDown10.ValueChanged
        If Not IsLoad Then Exit Sub
        Dim Num As Byte
        Dim YMAXValue, YMinvalue As Integer
        Dim EventNUM As NumericUpDown = sender
        ' The characters after "NumericUpDown" (13 characters) give the control number.
        ' NumericUpDown12 yields 12, and 12 - 9 = 3 is the point index.
        Num = Mid(EventNUM.Name, 14, Len(EventNUM.Name) - 13) - 9

        ' Writes straight into the chart. The value is already within the box Minimum set for the
        ' current type or unit.
        AxTChart1.Series(0).PointValue(Num) = CDbl(YNums(Num).Value)

        ' As with X, YMinvalue starts at 0, so the minimum found is never above 0.
        For Num = 0 To 7
            If YMAXValue < YNums(Num).Value Then YMAXValue = YNums(Num).Value
            If YMinvalue > YNums(Num).Value Then YMinvalue = YNums(Num).Value

        Next
        ' Uses 10% headroom, while Refurbish_display uses 20%, so the first Y edit that changes an
        ' extreme narrows the top margin.
        If MaxY <> YMAXValue Or MinY <> YMinvalue Then
            MaxY = YMAXValue : MinY = YMinvalue
            AxTChart1.Axis.Left.SetMinMax(MinY * 0.9 - 5, MaxY * 1.1)
        End If
        AxTChart1.Repaint()
    End Sub


    ''' <summary>
    ''' Pressing Enter in an X box moves focus to the Y box of the same point.
    ''' </summary>
    Private Sub NumericUpDown8_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown1.KeyUp, NumericUpDown2.KeyUp, NumericUpDown3.KeyUp, NumericUpDown4.KeyUp, NumericUpDown5.KeyUp, NumericUpDown6.KeyUp, NumericUpDown7.KeyUp, NumericUpDown8.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Index from the last character of the name, as in the X ValueChanged handler.
            Dim Num As Byte = Strings.Right(CType(sender, NumericUpDown).Name, 1) - 1
            YNums(Num).Focus()
            ' Focuses the Y box and selects from the start of its text, so typing replaces the
            ' selected digits.
            YNums(Num).Select(0, Len(YNums(Num).Value))
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in a Y box moves focus to the X box of the next point, so Enter steps through
    ''' X1, Y1, X2, Y2 and so on.
    ''' </summary>
    Private Sub NumericUpDown16_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown9.KeyUp, NumericUpDown16.KeyUp, NumericUpDown15.KeyUp, NumericUpDown14.KeyUp, NumericUpDown13.KeyUp, NumericUpDown12.KeyUp, NumericUpDown11.KeyUp, NumericUpDown10.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim Num As Byte
            Dim EventNUM As NumericUpDown = sender
            ' Index from the digits after "NumericUpDown": NumericUpDown9 gives 0 and
            ' NumericUpDown16 gives 7.
            Num = Mid(EventNUM.Name, 14, Len(EventNUM.Name) - 13) - 9
            ' The last Y box (index 7) has no next point, so Enter there leaves focus where it is.
            If Num < 7 Then
                XNums(Num + 1).Focus()
                XNums(Num + 1).Select(0, Len(XNums(Num + 1).Value))
            End If
        End If
    End Sub

End Class
