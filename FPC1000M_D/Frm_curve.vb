' Lets the user view and edit an eight-point conversion curve for one sensor, both as TeeChart
' series 0 and as two rows of eight NumericUpDown boxes, and writes the result into the chosen
' BigConfig's ConfigList. On load, Initial_Caure fills the shared DisCurve.Points either from
' built-in default tables or from ConfigList. SetNumsPoint_Value then copies those points into the
' boxes, with a scale chosen by curve type, pressure unit and Curve_CommBox index. When
' ComboBox1's selection changes, XYNums is taken from its text and the first XYNums points are
' plotted, while dragging a point, editing a box, switching units or loading defaults keep series
' and boxes in step. Button1 converts the box values back to stored units and closes the form.
Imports System.Math
Imports NorleNix

Public Class Frm_curve

#Region "参数定义"
    ''' <summary>
    ''' Default-curve tables filled by Initial_Caure. Row 0 holds X strings and row 1 holds Y
    ''' strings, and the column is Curve_CommBox.SelectedIndex. Each string packs eight values in
    ''' 5-character fields.
    ''' </summary>
    Public Edit_OilIn_Curve(,) As String
    Public Edit_TemIn_Curve(,) As String
    Public Edit_FuelIn_Curve(,) As String

    Public Edit_MPaIn_Curve(,) As String
    Public Edit_FlowIn_Curve(,) As String
    Public Edit_FlowGeneral_Curve(,) As String
    Public Edit_Shake_Curve(,) As String
    ''' <summary>
    ''' Index of the series point being dragged, set from Series.Clicked on mouse down. -1 means no
    ''' drag, and the mouse-move handler only edits while it is above -1.
    ''' </summary>
    Private CurrentPoint As Short
    ''' <summary>
    ''' Copy of Curve_Sensor taken on load. Initial_Caure compares it with "1" to "10", and Button1
    ''' turns it into a number with Val; either way it chooses which sensor's ConfigList entries are
    ''' used.
    ''' </summary>
    Private frmTagStr As String

    ''' <summary>
    ''' Bounds of the plotted points, used to size the axes. Refurbish_display resets only MaxX and
    ''' MaxY to 0, so MinX and MinY start at 0 and only ever move down.
    ''' </summary>
    Private MaxX As Double
    Private MinX As Double
    Private MaxY As Double
    Private MinY As Double
    ''' <summary>
    ''' The eight X boxes and the eight Y boxes in point order: index i in each array is point i of
    ''' the series and of DisCurve.Points.
    ''' </summary>
    Private XNums() As NumericUpDown
    Private YNums() As NumericUpDown
    ''' <summary>
    ''' False while code is filling the boxes. Both ValueChanged handlers return at once while it is
    ''' False, so the filling is not pushed into the series point by point.
    ''' </summary>
    Private IsLoad As Boolean = False
    ''' <summary>
    ''' Number of points in use, taken from ComboBox1's text. Boxes from XYNums to 7 are hidden and
    ''' mirror the last used point.
    ''' </summary>
    Private XYNums As Byte
    ''' <summary>
    ''' The six per-sensor configuration blocks. mBigConfig is the one picked by SensorIndex, and it
    ''' is the block Initial_Caure reads and Button1 writes.
    ''' </summary>
    Private BigConfig_Sensor() As BigConfig
    Private mBigConfig As BigConfig
#End Region


    ''' <summary>
    ''' Clears the shared Curve_MPa flag on every close, whether by Button1, Button2 or the window
    ''' frame, so the flag holds only for this showing of the form.
    ''' </summary>
    Private Sub Frm_curve_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Curve_MPa = False
    End Sub

    ''' <summary>
    ''' Builds the box arrays, then sets Y minimums, chart title and number formats. Initial_Caure
    ''' must run before SetNumsPoint_Value, because the latter reads the DisCurve.Points the former
    ''' fills. IsLoad becomes True only after the boxes are filled and the count is set, so their
    ''' ValueChanged handlers skip that filling.
    ''' </summary>
    Private Sub Frm_curve_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        BigConfig_Sensor = {BigConfig_3500, BigConfig_3544, BigConfig_3588, BigConfig_3632, _
                            BigConfig_3676, BigConfig_3720}
        ' SensorIndex must be 0 to 5 to pick one of these six blocks; any other value throws
        ' IndexOutOfRangeException here.
        mBigConfig = BigConfig_Sensor(SensorIndex)
        XNums = {NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, NumericUpDown5, _
        NumericUpDown6, NumericUpDown7, NumericUpDown8}
        YNums = {NumericUpDown9, NumericUpDown10, NumericUpDown11, NumericUpDown12, NumericUpDown13, _
        NumericUpDown14, NumericUpDown15, NumericUpDown16}
        frmTagStr = Curve_Sensor
        ' Curve_Type 0 lets Y go down to -50, the same floor used when dragging and in GetValue_Y;
        ' every other type stops at 0.
        If Curve_Type = 0 Then
            For Each a As NumericUpDown In YNums
                a.Minimum = -50
            Next
        Else
            For Each a As NumericUpDown In YNums
                a.Minimum = 0
            Next
        End If

        '曲线标题
        If Curve_Type = CurveType.FLT Then
            ' Language 0 and 2 choose the two Chinese-text titles and any other value the English
            ' one, the same three-way split Linguister uses.
            If NorleNix.Common.Language = 0 Then
                AxTChart1.Header.Text.ControlDefault(0) = "流量转换曲线"
            ElseIf NorleNix.Common.Language = 2 Then
                AxTChart1.Header.Text.ControlDefault(0) = "流量轉換曲綫"
            Else
                AxTChart1.Header.Text.ControlDefault(0) = "Flow Curve"
            End If
        Else
            ' For other curve types the title is whatever item is selected in Curve_CommBox.
            AxTChart1.Header.Text.ControlDefault(0) = Curve_CommBox.SelectedItem
        End If

        Me.Text = Curve_Caption

        '曲线显示精度
        If Curve_Type = CurveType.MPa And Curve_CommBox.SelectedIndex <> 2 Then
            ' Formats follow the scaling in SetNumsPoint_Value. Index 2 shows X with one decimal
            ' and index 3 with two, and MPa values show Y with one decimal. The "0" formats show
            ' whole numbers for unscaled values.
            AxTChart1.Series(0).ValueFormat = "##0.0"
        ElseIf Curve_Type = CurveType.MPa And Curve_CommBox.SelectedIndex = 2 Then
            AxTChart1.Series(0).ValueFormat = "##0.0"
            AxTChart1.Axis.Bottom.Labels.ValueFormat = "##0.0"
        ElseIf Curve_Type = CurveType.Pressure Then
            If PressureUnit = Pressure_Unit.MPa And Curve_CommBox.SelectedIndex = 2 Then
                AxTChart1.Series(0).ValueFormat = "##0.0"
                AxTChart1.Axis.Bottom.Labels.ValueFormat = "##0.0"
            ElseIf PressureUnit = Pressure_Unit.MPa And Curve_CommBox.SelectedIndex <> 2 Then
                AxTChart1.Series(0).ValueFormat = "##0.0"
            ElseIf PressureUnit = Pressure_Unit.kPa And Curve_CommBox.SelectedIndex = 2 Then
                AxTChart1.Axis.Bottom.Labels.ValueFormat = "##0.0"
            Else
                ' Reached for Pressure in kPa or bar with any index but 2. This overwrites the X
                ' label format even for index 3, which SetNumsPoint_Value still shows with two
                ' decimals.
                AxTChart1.Series(0).ValueFormat = "0"
                AxTChart1.Axis.Bottom.Labels.ValueFormat = "0"
            End If
        ElseIf Curve_Type = CurveType.FLT Then
            If PressureUnit = Pressure_Unit.MPa Then
                AxTChart1.Axis.Bottom.Labels.ValueFormat = "##0.0"
            Else
                AxTChart1.Series(0).ValueFormat = "0"
                AxTChart1.Axis.Bottom.Labels.ValueFormat = "0"
            End If
        Else
            ' Temperature, Fuel, Flow and kPa curves scale only X, so only the bottom-axis format
            ' changes for index 2 and 3.
            If Curve_CommBox.SelectedIndex = 2 Then
                AxTChart1.Axis.Bottom.Labels.ValueFormat = "##0.0"
            ElseIf Curve_CommBox.SelectedIndex = 3 Then
                AxTChart1.Axis.Bottom.Labels.ValueFormat = "##0.00"
            Else
                AxTChart1.Series(0).ValueFormat = "0"
                AxTChart1.Axis.Bottom.Labels.ValueFormat = "0"
            End If
        End If
        ' Runs after the branches above so that it wins: with Curve_MPa set, Y always gets one
        ' decimal, and index 3 keeps two decimals on X.
        If Curve_MPa = True Then
            AxTChart1.Series(0).ValueFormat = "##0.0"
            If Curve_CommBox.SelectedIndex = 3 Then
                AxTChart1.Axis.Bottom.Labels.ValueFormat = "##0.00"
            End If
        End If
        ' Initial_Caure fills DisCurve.Points and the unit annotations; SetNumsPoint_Value then
        ' reads those points into the boxes while IsLoad is still False.
        Initial_Caure()
        SetNumsPoint_Value()
        ' Set after the filling so that no point counts as being dragged when the form first
        ' shows.
        CurrentPoint = -1
        ' The starting count is the number of points before the trailing run of identical points,
        ' as worked out by GetXYnums.
        ComboBox1.Text = GetXYnums()
        IsLoad = True
        ' With Curve_CommBox index 2 or 3 the curve is fixed at two points, and the count box is
        ' locked.
        If Curve_CommBox.SelectedIndex = 2 Or Curve_CommBox.SelectedIndex = 3 Then
            ComboBox1.Text = 2
            ComboBox1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Copies DisCurve.Points into the boxes, dividing by 10 or 100 where stored integers carry one
    ''' or two implied decimals. It sets DecimalPlaces, Increment and sometimes Maximum to match. X
    ''' is scaled by Curve_CommBox index (2 gives /10, 3 gives /100), except for FLT, where the
    ''' pressure unit decides. Y is scaled by MPa or Curve_MPa (/10), and Button1 multiplies by the
    ''' same factors when saving. Example: a stored X of 200 with index 2 shows 20.0, and saving
    ''' turns it back into 200.
    ''' </summary>
    Private Sub SetNumsPoint_Value()
        If Curve_Type = CurveType.MPa And Curve_CommBox.SelectedIndex = 2 Then
            For Each ni As NumericUpDown In YNums
                ni.DecimalPlaces = 1
                ' New Decimal(1, 0, 0, False, 1) is 1 with scale 1, which is 0.1; scale 2 further
                ' down gives 0.01.
                ni.Increment = New Decimal(1, 0, 0, False, 1)
                ' 6553.5 × 10 is 65535, the UInt16 maximum, so the largest such stored value still
                ' fits after dividing by 10; 655.35 below is the same limit for /100.
                ni.Maximum = 6553.5
            Next
            For Each ni As NumericUpDown In XNums
                ni.DecimalPlaces = 1
                ni.Increment = New Decimal(1, 0, 0, False, 1)
                ni.Maximum = 6553.5
            Next
            For i As Byte = 0 To 7
                ' Setting Value outside Minimum..Maximum throws ArgumentOutOfRangeException, so
                ' stored points must fit the ranges the boxes hold at this moment.
                XNums(i).Value = DisCurve.Points(i).X / 10
                YNums(i).Value = DisCurve.Points(i).Y / 10
            Next
        ElseIf Curve_Type = CurveType.MPa And Curve_CommBox.SelectedIndex = 3 Then
            For Each ni As NumericUpDown In XNums
                ni.DecimalPlaces = 2
                ni.Increment = New Decimal(1, 0, 0, False, 2)
                ni.Maximum = 655.35
            Next
            For Each ni As NumericUpDown In YNums
                ni.DecimalPlaces = 1
                ni.Increment = New Decimal(1, 0, 0, False, 1)
                ni.Maximum = 6553.5
            Next
            For i As Byte = 0 To 7
                ' Index 3 shows X in hundredths, e.g. a stored 250 becomes 2.50, while Y stays in
                ' tenths.
                XNums(i).Value = DisCurve.Points(i).X / 100
                YNums(i).Value = DisCurve.Points(i).Y / 10
            Next
        ElseIf Curve_Type = CurveType.MPa And Curve_CommBox.SelectedIndex <> 2 Then
            ' Reached for MPa with any index other than 2 or 3, since those were taken above: X is
            ' shown as stored and only Y is in tenths.
            For Each ni As NumericUpDown In YNums
                ni.DecimalPlaces = 1
                ni.Increment = New Decimal(1, 0, 0, False, 1)
            Next
            For i As Byte = 0 To 7
                XNums(i).Value = DisCurve.Points(i).X
                YNums(i).Value = DisCurve.Points(i).Y / 10
            Next
        ElseIf Curve_Type = CurveType.Pressure Then
            ' For Pressure curves, Y is in tenths only when the unit is MPa, and X is in tenths
            ' only for index 2.
            If PressureUnit = Pressure_Unit.MPa And Curve_CommBox.SelectedIndex = 2 Then
                For Each ni As NumericUpDown In YNums
                    ni.DecimalPlaces = 1
                    ni.Increment = New Decimal(1, 0, 0, False, 1)
                Next
                For Each ni As NumericUpDown In XNums
                    ni.DecimalPlaces = 1
                    ni.Increment = New Decimal(1, 0, 0, False, 1)
                Next
                For i As Byte = 0 To 7
                    XNums(i).Value = DisCurve.Points(i).X / 10
                    YNums(i).Value = DisCurve.Points(i).Y / 10
                Next
            ElseIf PressureUnit = Pressure_Unit.MPa And Curve_CommBox.SelectedIndex <> 2 Then
                For Each ni As NumericUpDown In YNums
                    ni.DecimalPlaces = 1
                    ni.Increment = New Decimal(1, 0, 0, False, 1)
                Next
                For i As Byte = 0 To 7
                    XNums(i).Value = DisCurve.Points(i).X
                    YNums(i).Value = DisCurve.Points(i).Y / 10
                Next
            ElseIf PressureUnit <> Pressure_Unit.MPa And Curve_CommBox.SelectedIndex = 2 Then
                For Each ni As NumericUpDown In XNums
                    ni.DecimalPlaces = 1
                    ni.Increment = New Decimal(1, 0, 0, False, 1)
                Next
                For i As Byte = 0 To 7
                    XNums(i).Value = DisCurve.Points(i).X / 10
                    YNums(i).Value = DisCurve.Points(i).Y
                Next
            Else
                For i As Byte = 0 To 7
                    XNums(i).Value = DisCurve.Points(i).X
                    YNums(i).Value = DisCurve.Points(i).Y
                Next
            End If
            ' Index 3 overrides the X setup of the Pressure branches above with two decimals and
            ' /100, e.g. 125 shows as 1.25.
            If Curve_CommBox.SelectedIndex = 3 Then
                For Each ni As NumericUpDown In XNums
                    ni.DecimalPlaces = 2
                    ni.Increment = New Decimal(1, 0, 0, False, 2)
                Next
                For i As Byte = 0 To 7
                    XNums(i).Value = DisCurve.Points(i).X / 100
                Next
            End If
        ElseIf Curve_Type = CurveType.FLT Then
            ' FLT scales X by the pressure unit rather than by Curve_CommBox index: MPa shows X in
            ' tenths, and Y is always shown as stored.
            If PressureUnit = Pressure_Unit.MPa Then
                For Each ni As NumericUpDown In XNums
                    ni.DecimalPlaces = 1
                    ni.Increment = New Decimal(1, 0, 0, False, 1)
                Next
                For i As Byte = 0 To 7
                    XNums(i).Value = DisCurve.Points(i).X / 10
                    YNums(i).Value = DisCurve.Points(i).Y
                Next
            Else
                For i As Byte = 0 To 7
                    XNums(i).Value = DisCurve.Points(i).X
                    YNums(i).Value = DisCurve.Points(i).Y
                Next
            End If
        Else
            ' Temperature, Fuel, Flow and kPa curves: X follows the index (2 gives /10, 3 gives
            ' /100) and Y is shown as stored.
            If Curve_CommBox.SelectedIndex = 2 Then
                For Each ni As NumericUpDown In XNums
                    ni.DecimalPlaces = 1
                    ni.Increment = New Decimal(1, 0, 0, False, 1)
                Next
                For i As Byte = 0 To 7
                    XNums(i).Value = DisCurve.Points(i).X / 10
                    YNums(i).Value = DisCurve.Points(i).Y
                Next
            ElseIf Curve_CommBox.SelectedIndex = 3 Then
                For Each ni As NumericUpDown In XNums
                    ni.DecimalPlaces = 2
                    ni.Increment = New Decimal(1, 0, 0, False, 2)
                Next
                For i As Byte = 0 To 7
                    XNums(i).Value = DisCurve.Points(i).X / 100
                    YNums(i).Value = DisCurve.Points(i).Y
                Next
            Else
                For i As Byte = 0 To 7
                    XNums(i).Value = DisCurve.Points(i).X
                    YNums(i).Value = DisCurve.Points(i).Y
                Next
            End If
        End If
        ' Runs last so that it overrides any Y setup above: with Curve_MPa set, Y is always shown
        ' in tenths, e.g. a stored 15 shows as 1.5.
        If Curve_MPa = True Then
            For Each ni As NumericUpDown In YNums
                ni.DecimalPlaces = 1
                ni.Increment = New Decimal(1, 0, 0, False, 1)
            Next
            For i As Byte = 0 To 7
                YNums(i).Value = DisCurve.Points(i).Y / 10
            Next
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds series 0 from the first XYNums boxes and sets the axis ranges with margins: bottom
    ''' from MinX×0.8−5 to MaxX×1.1, left from MinY×0.8−5 to MaxY×1.2. Example with X 0..200 and Y
    ''' 0..1000: bottom −5 to 220, left −5 to 1200. Because it reads the boxes and not DisCurve, the
    ''' chart shows values in whatever scale and unit the boxes hold.
    ''' </summary>
    Private Sub Refurbish_display()
        AxTChart1.ClipPoints = True
        AxTChart1.Series(0).Clear()
        MaxX = 0
        MaxY = 0
        For i As Byte = 0 To XYNums - 1
            ' The label is empty and 255 is passed as the point colour.
            AxTChart1.Series(0).AddXY(XNums(i).Value, YNums(i).Value, "", 255)
            If MaxX < XNums(i).Value Then MaxX = XNums(i).Value
            If MinX > XNums(i).Value Then MinX = XNums(i).Value
            If MaxY < YNums(i).Value Then MaxY = YNums(i).Value
            If MinY > YNums(i).Value Then MinY = YNums(i).Value
        Next
        AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.8 - 5, MaxX * 1.1)
        AxTChart1.Axis.Left.SetMinMax(MinY * 0.8 - 5, MaxY * 1.2)
        AxTChart1.Series(0).Cursor = 2020
    End Sub
#Region "曲线图的鼠标动作"
    Private Sub AxTChart1_OnMouseDown(ByVal sender As System.Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseDownEvent) Handles AxTChart1.OnMouseDown
        ' Clicked gives the index of the point under the mouse, or a negative value if there is
        ' none.
        CurrentPoint = AxTChart1.Series(0).Clicked(e.x, e.y)
        If CurrentPoint < 0 Then
            ' Zoom stays on for clicks on empty chart space and is turned off while a point is
            ' held, so the drag moves the point instead of drawing a zoom box.
            AxTChart1.Zoom.Enable = True
        Else
            AxTChart1.Zoom.Enable = False
        End If
    End Sub

    ''' <summary>
    ''' While a point is held, the mouse position is turned into chart values. Y is clamped to the
    ''' left axis and to the 0 or −50 floor, and X is clamped to the bottom axis, to 0 and between
    ''' the neighbouring points. The result is then copied into that point's boxes. The X tests
    ''' compare Format(..., "0"), the X value rounded to a whole-number string, which VB converts
    ''' back to a number for each comparison.
    ''' </summary>
    Private Sub AxTChart1_OnMouseMove(ByVal sender As System.Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseMoveEvent) Handles AxTChart1.OnMouseMove
        With AxTChart1.Series(0)
            If CurrentPoint > -1 Then
                ' Above the axis maximum, Y is pinned to the maximum.
                If .YScreenToValue(e.y) > AxTChart1.Axis.Left.Maximum Then
                    .PointValue(CurrentPoint) = AxTChart1.Axis.Left.Maximum
                ' Below the axis minimum but still positive, Y snaps to the minimum; negative
                ' values fall through to the next two tests.
                ElseIf .YScreenToValue(e.y) < AxTChart1.Axis.Left.Minimum And .YScreenToValue(e.y) > 0 Then
                    .PointValue(CurrentPoint) = AxTChart1.Axis.Left.Minimum
                ' Negative Y is floored at 0, except for Curve_Type 0, which only stops at −50
                ' like its box minimum; values between −50 and 0 then pass through unchanged.
                ElseIf .YScreenToValue(e.y) < 0 And Curve_Type <> 0 Then
                    .PointValue(CurrentPoint) = 0
                ElseIf .YScreenToValue(e.y) < -50 And Curve_Type = 0 Then
                    .PointValue(CurrentPoint) = -50
                Else
                    .PointValue(CurrentPoint) = .YScreenToValue(e.y)
                End If
                If Format(.XScreenToValue(e.x), "0") > AxTChart1.Axis.Bottom.Maximum Then
                    ' ValueLists.Items(0) is the series' X list, and PointValue is the Y value.
                    .ValueLists.Items(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Maximum
                ElseIf Format(.XScreenToValue(e.x), "0") < AxTChart1.Axis.Bottom.Minimum And Format(.XScreenToValue(e.x), "0") > _
                                                                                                0 Then
                    .ValueLists.Items(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Minimum
                ElseIf Format(.XScreenToValue(e.x), "0") < 0 Then
                    .ValueLists.Items(0).Value(CurrentPoint) = 0
                Else
                    ' Inside the allowed range, X keeps the unrounded mouse value even though the
                    ' tests used the rounded one.
                    .ValueLists.Items(0).Value(CurrentPoint) = .XScreenToValue(e.x)
                End If
                ' Keeps X in order. A point dragged left of its predecessor takes that neighbour's
                ' X, and otherwise one dragged right of its successor takes that X. This matches
                ' the ordering the X box handler enforces.
                If CurrentPoint > 0 AndAlso .ValueLists.Items(0).Value(CurrentPoint - 1) > Format(.XScreenToValue(e.x), "0") Then
                    .ValueLists.Items(0).Value(CurrentPoint) = .ValueLists.Items(0).Value(CurrentPoint - 1)
                ElseIf CurrentPoint < (XYNums - 1) AndAlso .ValueLists.Items(0).Value(CurrentPoint + 1) < Format(.XScreenToValue(e.x), "0") Then
                    .ValueLists.Items(0).Value(CurrentPoint) = .ValueLists.Items(0).Value(CurrentPoint + 1)
                End If
                AxTChart1.Repaint()
                ' Writing the boxes fires their ValueChanged handlers, which write the same values
                ' back into the series and may resize the axes.
                XNums(CurrentPoint).Value = .ValueLists.Items(0).Value(CurrentPoint)
                YNums(CurrentPoint).Value = .PointValue(CurrentPoint)

            End If
        End With
    End Sub
    ''' <summary>
    ''' Ends any drag, so later moves do nothing until another point is clicked.
    ''' </summary>
    Private Sub AxTChart1_OnMouseUp(ByVal sender As System.Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseUpEvent) Handles AxTChart1.OnMouseUp
        CurrentPoint = -1
        AxTChart1.Repaint()
    End Sub
#End Region
    ''' <summary>
    ''' Fills the default tables and then loads the eight DisCurve points for the current curve
    ''' type. With Curve_CommBox index 1, 2 or 3 the points come from mBigConfig.ConfigList; any
    ''' other index reads column SelectedIndex of the matching table, which has columns 0 to 15. It
    ''' also sets the Y unit annotation (Tools(1)) and the X unit annotation (Tools(2)), shows or
    ''' hides Button3, and may hide Button4.
    ''' </summary>
    Private Sub Initial_Caure()
        ReDim Edit_TemIn_Curve(1, 15)
        ' Each entry packs eight right-aligned values in 5-character fields, and Val(Mid(s, j*5+1,
        ' 5)) reads field j. For example, field 2 of "    0   21   28..." is "   28", which gives
        ' 28.
        Edit_TemIn_Curve(0, 0) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 1) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 2) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 3) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 4) = "    0   32   64   96  128  192  256  480"
        Edit_TemIn_Curve(0, 5) = "    0   47   77  133  246  480  480  480"
        Edit_TemIn_Curve(0, 6) = "   13   18   23   32   41   61  102  220"
        Edit_TemIn_Curve(0, 7) = "   55   76  106  197  426  952  952  952"
        Edit_TemIn_Curve(0, 8) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 9) = "    0   17   28   36   64  128  288  732"
        Edit_TemIn_Curve(0, 10) = "   19   32   56   77  106  217  327  508"
        Edit_TemIn_Curve(0, 11) = "   84   92  100  116  131  139  146  154"
        'Storing to define
        Edit_TemIn_Curve(0, 12) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 13) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 14) = "   0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 15) = "   0   21   28   39   56  116  258  300"

        ' Row 1 holds the Y value for each X in row 0 of the same column, point by point.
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
        Edit_TemIn_Curve(1, 11) = "  -40  -20    0   40   80  100  120  140"
        'Storing to define
        Edit_TemIn_Curve(1, 12) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 13) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 14) = " 140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 15) = " 140  110  100   90   80   60   40   20"
        ReDim Edit_OilIn_Curve(1, 15)
        Edit_OilIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 1) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 2) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 3) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 4) = "    0   16   32   48   64   96  128  176"
        Edit_OilIn_Curve(0, 5) = "    0   10   49   88  119  149  178  240"
        Edit_OilIn_Curve(0, 6) = "   12   58   93  124  152  184  250  251"
        Edit_OilIn_Curve(0, 7) = "    0   38   62  101  127  160  206  207"
        Edit_OilIn_Curve(0, 8) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 9) = "   15   24   48   88  119  149  177  200"
        Edit_OilIn_Curve(0, 10) = "   25   35   59   98  134  162  192  200"
        Edit_OilIn_Curve(0, 11) = "   15   30   50   86  100  132  168  200"
        'Storing to define
        Edit_OilIn_Curve(0, 12) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 13) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 14) = "  15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 15) = "  15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 3) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 4) = "    0    0  179  241  338  503  703 1034"
        Edit_OilIn_Curve(1, 5) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 6) = "    0  200  400  600  800 1000 1000 1000"
        Edit_OilIn_Curve(1, 7) = " 1034 1034  758  483  345  207   69    0"
        Edit_OilIn_Curve(1, 8) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 9) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 10) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 11) = "    0  100  200  400  500  700 1000 1000"
        'Storing to define
        Edit_OilIn_Curve(1, 12) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 13) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 14) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 15) = "    0  100  200  400  500  700 1000 1000"
        ReDim Edit_FuelIn_Curve(1, 15)
        Edit_FuelIn_Curve(0, 0) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 1) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 2) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 3) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 4) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 5) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 6) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 7) = "    4  126  126  126  126  126  126  126"
        Edit_FuelIn_Curve(0, 8) = "   10  180  180  180  180  180  180  180"
        Edit_FuelIn_Curve(0, 9) = "   33  240  240  240  240  240  240  240"
        Edit_FuelIn_Curve(0, 10) = "   18   25   41   56   72   72   72   72"
        Edit_FuelIn_Curve(0, 11) = "    0   20   40   80  100  120  160  200"
        'Storing to define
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
        Edit_FuelIn_Curve(1, 7) = "    0  100  100  100  100  100  100  100"
        Edit_FuelIn_Curve(1, 8) = "    0  100  100  100  100  100  100  100"
        Edit_FuelIn_Curve(1, 9) = "  100    0    0    0    0    0    0    0"
        Edit_FuelIn_Curve(1, 10) = "  100   75   50   25    0    0    0    0"
        Edit_FuelIn_Curve(1, 11) = "    0   10   20   40   50   60   80  100"
        'Storing to define
        Edit_FuelIn_Curve(1, 12) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 13) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 14) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 15) = "    0   10   20   40   50   60   80  100"
        ReDim Edit_MPaIn_Curve(1, 15)
        Edit_MPaIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 1) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 2) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 3) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 4) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 5) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 6) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 7) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 8) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 9) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 10) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 11) = "   15   30   50   86  100  132  168  200"
        'Storing to define
        Edit_MPaIn_Curve(0, 12) = "   15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 13) = "  15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 14) = "  15   30   50   86  100  132  168  200"
        Edit_MPaIn_Curve(0, 15) = "  15   30   50   86  100  132  168  200"

        Edit_MPaIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 3) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 4) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 5) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 6) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 7) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 8) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 9) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 10) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 11) = "    0  100  200  400  500  700 1000 1000"
        'Storing to define
        Edit_MPaIn_Curve(1, 12) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 13) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 14) = "    0  100  200  400  500  700 1000 1000"
        Edit_MPaIn_Curve(1, 15) = "    0  100  200  400  500  700 1000 1000"
        ' Only columns 0 and 1 exist. The FLT branch reads this table only when SelectedIndex is
        ' not 1, and then always reads column 0.
        ReDim Edit_FlowIn_Curve(1, 1)
        Edit_FlowIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Edit_FlowIn_Curve(0, 1) = "   15   30   50   86  100  132  168  200"
        'immediate flow
        Edit_FlowIn_Curve(1, 0) = "   15   30   50   86  100  132  168  200"
        Edit_FlowIn_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000"
        ReDim Edit_FlowGeneral_Curve(1, 15)
        Edit_FlowGeneral_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 1) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 2) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 3) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 4) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 5) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 6) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 7) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 8) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 9) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 10) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 11) = "   15   30   50   86  100  132  168  200"
        'Storing to define
        Edit_FlowGeneral_Curve(0, 12) = "   15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 13) = "  15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 14) = "  15   30   50   86  100  132  168  200"
        Edit_FlowGeneral_Curve(0, 15) = "  15   30   50   86  100  132  168  200"

        Edit_FlowGeneral_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 3) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 4) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 5) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 6) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 7) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 8) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 9) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 10) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 11) = "    0  100  200  400  500  700 1000 1000"
        'Storing to define
        Edit_FlowGeneral_Curve(1, 12) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 13) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 14) = "    0  100  200  400  500  700 1000 1000"
        Edit_FlowGeneral_Curve(1, 15) = "    0  100  200  400  500  700 1000 1000"
        ReDim Edit_Shake_Curve(1, 15)
        Edit_Shake_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Edit_Shake_Curve(0, 1) = "   15   30   50   86  100  132  168  200"
        Edit_Shake_Curve(0, 2) = "   15   30   50   86  100  132  168  200"
        Edit_Shake_Curve(0, 3) = "   15   30   50   86  100  132  168  200"
        Edit_Shake_Curve(0, 4) = "   15   30   50   86  100  132  168  200"
        Edit_Shake_Curve(0, 5) = "   15   30   50   86  100  132  168  200"
        Edit_Shake_Curve(0, 6) = "   15   30   50   86  100  132  168  200"
        Edit_Shake_Curve(0, 7) = "   15   30   50   86  100  132  168  200"
        Edit_Shake_Curve(0, 8) = "   15   30   50   86  100  132  168  200"
        Edit_Shake_Curve(0, 9) = "   15   30   50   86  100  132  168  200"
        Edit_Shake_Curve(0, 10) = "   15   30   50   86  100  132  168  200"
        Edit_Shake_Curve(0, 11) = "   15   30   50   86  100  132  168  200"
        'Storing to define
        Edit_Shake_Curve(0, 12) = "   15   30   50   86  100  132  168  200"
        Edit_Shake_Curve(0, 13) = "  15   30   50   86  100  132  168  200"
        Edit_Shake_Curve(0, 14) = "  15   30   50   86  100  132  168  200"
        Edit_Shake_Curve(0, 15) = "  15   30   50   86  100  132  168  200"

        Edit_Shake_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
        Edit_Shake_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000"
        Edit_Shake_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000"
        Edit_Shake_Curve(1, 3) = "    0  100  200  400  500  700 1000 1000"
        Edit_Shake_Curve(1, 4) = "    0  100  200  400  500  700 1000 1000"
        Edit_Shake_Curve(1, 5) = "    0  100  200  400  500  700 1000 1000"
        Edit_Shake_Curve(1, 6) = "    0  100  200  400  500  700 1000 1000"
        Edit_Shake_Curve(1, 7) = "    0  100  200  400  500  700 1000 1000"
        Edit_Shake_Curve(1, 8) = "    0  100  200  400  500  700 1000 1000"
        Edit_Shake_Curve(1, 9) = "    0  100  200  400  500  700 1000 1000"
        Edit_Shake_Curve(1, 10) = "    0  100  200  400  500  700 1000 1000"
        Edit_Shake_Curve(1, 11) = "    0  100  200  400  500  700 1000 1000"
        'Storing to define
        Edit_Shake_Curve(1, 12) = "    0  100  200  400  500  700 1000 1000"
        Edit_Shake_Curve(1, 13) = "    0  100  200  400  500  700 1000 1000"
        Edit_Shake_Curve(1, 14) = "    0  100  200  400  500  700 1000 1000"
        Edit_Shake_Curve(1, 15) = "    0  100  200  400  500  700 1000 1000"
        ' HaveSelect is the Curve_CommBox index, used as the table column when a default is
        ' loaded.
        Dim HaveSelect As Byte = Curve_CommBox.SelectedIndex
        Dim OldConfig As Boolean
        ' Indices 1, 2 and 3 load the saved curve from mBigConfig; every other index loads a
        ' built-in default.
        If Curve_CommBox.SelectedIndex = 1 Or Curve_CommBox.SelectedIndex = 2 Or Curve_CommBox.SelectedIndex = 3 Then
            OldConfig = True
        Else
            OldConfig = False
        End If

        '默认曲线值
        ReDim DisCurve.Points(7)
        ' DisCurve.Points was just resized to eight entries (0 to 7), dropping earlier points;
        ' every later loop over 0 to 7 relies on that size.
        If Curve_Type = CurveType.kPa Or Curve_Type = CurveType.Pressure Then
            Button3.Visible = True
            If OldConfig = False Then
                For j As Byte = 0 To 7
                    ' Pressure-style curves (kPa and Pressure) share the oil table for their
                    ' defaults.
                    DisCurve.Points(j).X = Val(Mid(Edit_OilIn_Curve(0, HaveSelect), j * 5 + 1, 5))
                    DisCurve.Points(j).Y = Val(Mid(Edit_OilIn_Curve(1, HaveSelect), j * 5 + 1, 5))
                Next
            Else
                ' Enum.Parse turns a member name into its Config_sensor value, which is used as an
                ' index into ConfigList. The eight X entries are read from TempX onward and the
                ' eight Y entries from TempY onward, so they must be consecutive. A name that is
                ' not in the enum throws ArgumentException.
                Dim Name1, Name2 As String
                Dim TempX As Mod_Enum_FPC1000M_D.Config_sensor
                Dim TempY As Mod_Enum_FPC1000M_D.Config_sensor
                ' kPa and Pressure always use these fixed sensor-1 names, whatever frmTagStr
                ' holds, and Button1 saves them to the same names.
                Name1 = "传感器1第1个点X电阻"
                Name2 = "传感器1第1个点Y值"
                TempX = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), Name1)
                TempY = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), Name2)
                For j As Byte = 0 To 7
                    DisCurve.Points(j).X = mBigConfig.ConfigList(TempX + j).IndataValue
                    DisCurve.Points(j).Y = mBigConfig.ConfigList(TempY + j).IndataValue
                Next
            End If
            ' The Y annotation text is what Button1 and Button3 test later to choose their
            ' conversion, so it must be one of the exact strings they compare with.
            If Curve_Type = CurveType.Pressure And PressureUnit = Pressure_Unit.MPa Then
                AxTChart1.Tools(1).AsAnnotation.Text = "MPa"
            ElseIf Curve_Type = CurveType.Pressure And PressureUnit = Pressure_Unit.bar Then
                AxTChart1.Tools(1).AsAnnotation.Text = "bar"
            Else
                AxTChart1.Tools(1).AsAnnotation.Text = "kPa"
            End If
            ' Curve_MPa overrides the unit chosen above, so these points are then saved through
            ' the MPa branch of Button1.
            If Curve_MPa = True Then
                AxTChart1.Tools(1).AsAnnotation.Text = "MPa"
            End If

        ElseIf Curve_Type = CurveType.Temperature Then
            Button3.Visible = True
            If OldConfig = False Then
                For j As Byte = 0 To 7
                    DisCurve.Points(j).X = Val(Mid(Edit_TemIn_Curve(0, HaveSelect), j * 5 + 1, 5))
                    DisCurve.Points(j).Y = Val(Mid(Edit_TemIn_Curve(1, HaveSelect), j * 5 + 1, 5))
                Next
            Else
                Dim Name1, Name2 As String
                Dim TempX As Mod_Enum_FPC1000M_D.Config_sensor
                Dim TempY As Mod_Enum_FPC1000M_D.Config_sensor
                ' frmTagStr "1" to "10" picks that sensor's entries, and anything else falls back
                ' to sensor 1, matching the numeric check Button1 uses for saving.
                If frmTagStr = "1" Then
                    Name1 = "传感器1第1个点X电阻"
                    Name2 = "传感器1第1个点Y值"
                ElseIf frmTagStr = "2" Then
                    Name1 = "传感器2第1个点X电阻"
                    Name2 = "传感器2第1个点Y值"
                ElseIf frmTagStr = "3" Then
                    Name1 = "传感器3第1个点X电阻"
                    Name2 = "传感器3第1个点Y值"
                ElseIf frmTagStr = "4" Then
                    Name1 = "传感器4第1个点X电阻"
                    Name2 = "传感器4第1个点Y值"
                ElseIf frmTagStr = "5" Then
                    Name1 = "传感器5第1个点X电阻"
                    Name2 = "传感器5第1个点Y值"
                ElseIf frmTagStr = "6" Then
                    Name1 = "传感器6第1个点X电阻"
                    Name2 = "传感器6第1个点Y值"
                ElseIf frmTagStr = "7" Then
                    Name1 = "传感器7第1个点X电阻"
                    Name2 = "传感器7第1个点Y值"
                ElseIf frmTagStr = "8" Then
                    Name1 = "传感器8第1个点X电阻"
                    Name2 = "传感器8第1个点Y值"
                ElseIf frmTagStr = "9" Then
                    Name1 = "传感器9第1个点X电阻"
                    Name2 = "传感器9第1个点Y值"
                ElseIf frmTagStr = "10" Then
                    Name1 = "传感器10第1个点X电阻"
                    Name2 = "传感器10第1个点Y值"
                Else
                    Name1 = "传感器1第1个点X电阻"
                    Name2 = "传感器1第1个点Y值"
                End If
                TempX = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), Name1)
                TempY = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), Name2)
                For j As Byte = 0 To 7
                    DisCurve.Points(j).X = mBigConfig.ConfigList(TempX + j).IndataValue
                    ' Only temperature Y values pass through SharedFun.Cint16 on loading; Button1
                    ' saves them through SharedFun.Cuint16.
                    DisCurve.Points(j).Y = SharedFun.Cint16(mBigConfig.ConfigList(TempY + j).IndataValue)
                Next
            End If
            AxTChart1.Tools(1).AsAnnotation.Text = "°C"
        ElseIf Curve_Type = CurveType.Fuel Then
            Button3.Visible = False
            If OldConfig = False Then
                For j As Byte = 0 To 7
                    DisCurve.Points(j).X = Val(Mid(Edit_FuelIn_Curve(0, HaveSelect), j * 5 + 1, 5))
                    DisCurve.Points(j).Y = Val(Mid(Edit_FuelIn_Curve(1, HaveSelect), j * 5 + 1, 5))
                Next
            Else
                Dim Name1, Name2 As String
                Dim TempX As Mod_Enum_FPC1000M_D.Config_sensor
                Dim TempY As Mod_Enum_FPC1000M_D.Config_sensor
                If frmTagStr = "1" Then
                    Name1 = "传感器1第1个点X电阻"
                    Name2 = "传感器1第1个点Y值"
                ElseIf frmTagStr = "2" Then
                    Name1 = "传感器2第1个点X电阻"
                    Name2 = "传感器2第1个点Y值"
                ElseIf frmTagStr = "3" Then
                    Name1 = "传感器3第1个点X电阻"
                    Name2 = "传感器3第1个点Y值"
                ElseIf frmTagStr = "4" Then
                    Name1 = "传感器4第1个点X电阻"
                    Name2 = "传感器4第1个点Y值"
                ElseIf frmTagStr = "5" Then
                    Name1 = "传感器5第1个点X电阻"
                    Name2 = "传感器5第1个点Y值"
                ElseIf frmTagStr = "6" Then
                    Name1 = "传感器6第1个点X电阻"
                    Name2 = "传感器6第1个点Y值"
                ElseIf frmTagStr = "7" Then
                    Name1 = "传感器7第1个点X电阻"
                    Name2 = "传感器7第1个点Y值"
                ElseIf frmTagStr = "8" Then
                    Name1 = "传感器8第1个点X电阻"
                    Name2 = "传感器8第1个点Y值"
                ElseIf frmTagStr = "9" Then
                    Name1 = "传感器9第1个点X电阻"
                    Name2 = "传感器9第1个点Y值"
                ElseIf frmTagStr = "10" Then
                    Name1 = "传感器10第1个点X电阻"
                    Name2 = "传感器10第1个点Y值"
                Else
                    Name1 = "传感器1第1个点X电阻"
                    Name2 = "传感器1第1个点Y值"
                End If
                TempX = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), Name1)
                TempY = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), Name2)
                For j As Byte = 0 To 7
                    DisCurve.Points(j).X = mBigConfig.ConfigList(TempX + j).IndataValue
                    DisCurve.Points(j).Y = mBigConfig.ConfigList(TempY + j).IndataValue
                Next
            End If
            AxTChart1.Tools(1).AsAnnotation.Text = "％"
        ElseIf Curve_Type = CurveType.MPa Then
            Button3.Visible = True
            If OldConfig = False Then
                For j As Byte = 0 To 7
                    DisCurve.Points(j).X = Val(Mid(Edit_MPaIn_Curve(0, HaveSelect), j * 5 + 1, 5))
                    DisCurve.Points(j).Y = Val(Mid(Edit_MPaIn_Curve(1, HaveSelect), j * 5 + 1, 5))
                Next
            Else
                Dim Name1, Name2 As String
                Dim TempX As Mod_Enum_FPC1000M_D.Config_sensor
                Dim TempY As Mod_Enum_FPC1000M_D.Config_sensor

                ' MPa curves, like kPa and Pressure, always use the sensor-1 names.
                Name1 = "传感器1第1个点X电阻"
                Name2 = "传感器1第1个点Y值"

                TempX = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), Name1)
                TempY = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), Name2)
                For j As Byte = 0 To 7
                    DisCurve.Points(j).X = mBigConfig.ConfigList(TempX + j).IndataValue
                    DisCurve.Points(j).Y = mBigConfig.ConfigList(TempY + j).IndataValue
                Next
            End If
            AxTChart1.Tools(1).AsAnnotation.Text = "MPa"
        ElseIf Curve_Type = CurveType.FLT Then
            Button3.Visible = False
            ' FLT reads its saved curve from the flow-curve entries, and only for index 1.
            If Curve_CommBox.SelectedIndex = 1 Then

                Dim Name1, Name2 As String
                Dim TempX As Mod_Enum_FPC1000M_D.Config_sensor
                Dim TempY As Mod_Enum_FPC1000M_D.Config_sensor
                Name1 = "流量转换曲线第1个点X电阻"
                Name2 = "流量转换曲线第1个点Y值"
                TempX = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), Name1)
                TempY = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), Name2)
                ' The flow-curve X and Y entries are also read as eight consecutive ConfigList
                ' items from the parsed positions.
                For j As Byte = 0 To 7
                    DisCurve.Points(j).X = mBigConfig.ConfigList(TempX + j).IndataValue
                    DisCurve.Points(j).Y = mBigConfig.ConfigList(TempY + j).IndataValue
                Next
            Else
                For j As Byte = 0 To 7
                    DisCurve.Points(j).X = Val(Mid(Edit_FlowIn_Curve(0, 0), j * 5 + 1, 5))
                    DisCurve.Points(j).Y = Val(Mid(Edit_FlowIn_Curve(1, 0), j * 5 + 1, 5))
                Next
            End If

            AxTChart1.Tools(1).AsAnnotation.Text = "m³/h"
        ElseIf Curve_Type = CurveType.Flow Then
            Button3.Visible = False
            If OldConfig = False Then
                For j As Byte = 0 To 7
                    DisCurve.Points(j).X = Val(Mid(Edit_FlowGeneral_Curve(0, HaveSelect), j * 5 + 1, 5))
                    DisCurve.Points(j).Y = Val(Mid(Edit_FlowGeneral_Curve(1, HaveSelect), j * 5 + 1, 5))
                Next
            Else
                Dim Name1, Name2 As String
                Dim TempX As Mod_Enum_FPC1000M_D.Config_sensor
                Dim TempY As Mod_Enum_FPC1000M_D.Config_sensor
                If frmTagStr = "1" Then
                    Name1 = "传感器1第1个点X电阻"
                    Name2 = "传感器1第1个点Y值"
                ElseIf frmTagStr = "2" Then
                    Name1 = "传感器2第1个点X电阻"
                    Name2 = "传感器2第1个点Y值"
                ElseIf frmTagStr = "3" Then
                    Name1 = "传感器3第1个点X电阻"
                    Name2 = "传感器3第1个点Y值"
                ElseIf frmTagStr = "4" Then
                    Name1 = "传感器4第1个点X电阻"
                    Name2 = "传感器4第1个点Y值"
                ElseIf frmTagStr = "5" Then
                    Name1 = "传感器5第1个点X电阻"
                    Name2 = "传感器5第1个点Y值"
                ElseIf frmTagStr = "6" Then
                    Name1 = "传感器6第1个点X电阻"
                    Name2 = "传感器6第1个点Y值"
                ElseIf frmTagStr = "7" Then
                    Name1 = "传感器7第1个点X电阻"
                    Name2 = "传感器7第1个点Y值"
                ElseIf frmTagStr = "8" Then
                    Name1 = "传感器8第1个点X电阻"
                    Name2 = "传感器8第1个点Y值"
                ElseIf frmTagStr = "9" Then
                    Name1 = "传感器9第1个点X电阻"
                    Name2 = "传感器9第1个点Y值"
                ElseIf frmTagStr = "10" Then
                    Name1 = "传感器10第1个点X电阻"
                    Name2 = "传感器10第1个点Y值"
                Else
                    Name1 = "传感器1第1个点X电阻"
                    Name2 = "传感器1第1个点Y值"
                End If
                TempX = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), Name1)
                TempY = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), Name2)
                For j As Byte = 0 To 7
                    DisCurve.Points(j).X = mBigConfig.ConfigList(TempX + j).IndataValue
                    DisCurve.Points(j).Y = mBigConfig.ConfigList(TempY + j).IndataValue
                Next
            End If

            AxTChart1.Tools(1).AsAnnotation.Text = "m³/h"
        End If
        If Curve_CommBox.SelectedIndex = 2 Then
            ' The X annotation is mA for index 2 and V for index 3, the two cases whose X values
            ' are scaled by 10 and 100. FLT without those shows the pressure unit, and the rest
            ' show Ω; in both of those cases Button4 is hidden.
            AxTChart1.Tools(2).AsAnnotation.Text = "mA"
        ElseIf Curve_CommBox.SelectedIndex = 3 Then
            AxTChart1.Tools(2).AsAnnotation.Text = "V"
        ElseIf Curve_Type = CurveType.FLT Then
            If PressureUnit = Pressure_Unit.MPa Then
                AxTChart1.Tools(2).AsAnnotation.Text = "MPa"
            ElseIf PressureUnit = Pressure_Unit.kPa Then
                AxTChart1.Tools(2).AsAnnotation.Text = "kPa"
            Else
                AxTChart1.Tools(2).AsAnnotation.Text = "bar"
            End If
            Button4.Visible = False
        Else
            AxTChart1.Tools(2).AsAnnotation.Text = "Ω"
            Button4.Visible = False
        End If
    End Sub

#Region "按键部分"
    ''' <summary>
    ''' Closes without writing to mBigConfig, though DisCurve.Points may already have been changed
    ''' by SetOtherValue or Button4 during editing.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Writes the box values back into mBigConfig.ConfigList, choosing the entries and the
    ''' conversion from curve type, unit annotation and Curve_CommBox index, then sets
    ''' Curve_CommBox's index and closes. X is multiplied by 10 for index 2 and by 100 for index 3,
    ''' which undoes SetNumsPoint_Value. Y is converted from the unit shown in Tools(1) to the
    ''' stored unit, and a negative chart Y is saved as 0 except for temperature. All eight points
    ''' are written, including hidden ones that SetOtherValue filled with the last used point.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Byte
        Dim name1, name2 As String
        Dim Name_X As Mod_Enum_FPC1000M_D.Config_sensor
        Dim Name_Y As Mod_Enum_FPC1000M_D.Config_sensor
        Dim dValue As Double
        ' Pressure values kept in kPa terms: kPa curves without Curve_MPa, and Pressure curves in
        ' kPa or bar. A Pressure curve whose own unit is bar keeps bar values when shown in bar.
        If (Curve_Type = CurveType.kPa And Curve_MPa = False) Or (Curve_Type = CurveType.Pressure And (PressureUnit = Pressure_Unit.kPa Or PressureUnit = Pressure_Unit.bar)) Then
            If AxTChart1.Tools(1).AsAnnotation.Text = "psi" Then
                name1 = "传感器1第1个点X电阻"
                name2 = "传感器1第1个点Y值"
                Name_X = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name1)
                Name_Y = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name2)
                For i = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        ' X scaling for the index, repeated in each branch: ×10 for index 2, ×100
                        ' for index 3, unchanged otherwise; e.g. 20.0 with index 2 saves 200.
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 100
                    Else
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value
                    End If
                    ' The negative test reads the chart's point value, while the saved value comes
                    ' from the box.
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        mBigConfig.ConfigList(Name_Y + i).IndataValue = 0
                    Else
                        ' psi to kPa divides by 14.5 psi per bar and multiplies by 100 kPa per
                        ' bar, e.g. 145 psi gives 1000.
                        Dim a As Double = YNums(i).Value * 100 / 14.5
                        mBigConfig.ConfigList(Name_Y + i).IndataValue = a
                    End If

                Next
            ElseIf AxTChart1.Tools(1).AsAnnotation.Text = "kPa" Then
                name1 = "传感器1第1个点X电阻"
                name2 = "传感器1第1个点Y值"
                Name_X = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name1)
                Name_Y = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name2)
                For i = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 100
                    Else
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value
                    End If
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        mBigConfig.ConfigList(Name_Y + i).IndataValue = 0
                    Else
                        mBigConfig.ConfigList(Name_Y + i).IndataValue = YNums(i).Value
                    End If

                Next
            ElseIf AxTChart1.Tools(1).AsAnnotation.Text = "bar" Then
                name1 = "传感器1第1个点X电阻"
                name2 = "传感器1第1个点Y值"
                Name_X = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name1)
                Name_Y = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name2)
                For i = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 100
                    Else
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value
                    End If
                    ' Negative values are saved as 0; otherwise the bar value is kept only when
                    ' the Pressure curve's own unit is bar.
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        mBigConfig.ConfigList(Name_Y + i).IndataValue = 0
                    Else
                        If Curve_Type = CurveType.Pressure And PressureUnit = Pressure_Unit.bar Then
                            mBigConfig.ConfigList(Name_Y + i).IndataValue = YNums(i).Value
                        Else
                            ' bar to kPa is × 100, e.g. 10 bar gives 1000 kPa.
                            mBigConfig.ConfigList(Name_Y + i).IndataValue = YNums(i).Value * 100
                        End If
                    End If

                Next
            End If
        ElseIf Curve_Type = CurveType.Temperature Then
            ' °F values are turned back into °C before saving, e.g. 212 °F gives (212 − 32) / 1.8
            ' = 100.
            If AxTChart1.Tools(1).AsAnnotation.Text = "°F" Then
                ' Val(frmTagStr) between 1 and 10 builds that sensor's names, e.g. "3" gives
                ' sensor 3's entries; Enum.Parse throws if no member has the built name.
                dValue = Val(frmTagStr)
                If dValue >= 1 AndAlso dValue <= 10 Then
                    name1 = "传感器" & Val(frmTagStr) & "第1个点X电阻"
                    name2 = "传感器" & Val(frmTagStr) & "第1个点Y值"
                Else
                    name1 = "传感器1第1个点X电阻"
                    name2 = "传感器1第1个点Y值"
                End If

                Name_X = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name1)
                Name_Y = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name2)
                For i = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 100
                    Else
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value
                    End If
                    mBigConfig.ConfigList(Name_Y + i).IndataValue = SharedFun.Cuint16((YNums(i).Value - 32) / 1.8)
                Next
            Else
                dValue = Val(frmTagStr)
                If dValue >= 1 AndAlso dValue <= 10 Then
                    name1 = "传感器" & Val(frmTagStr) & "第1个点X电阻"
                    name2 = "传感器" & Val(frmTagStr) & "第1个点Y值"
                Else
                    ' Without a sensor number of 1 to 10, this branch falls back to sensor 1,
                    ' as the °F branch above does.
                    name1 = "传感器1第1个点X电阻"
                    name2 = "传感器1第1个点Y值"
                End If

                Name_X = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name1)
                Name_Y = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name2)
                For i = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 100
                    Else
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value
                    End If
                    ' °C values are saved through SharedFun.Cuint16 with no 0 floor, unlike the
                    ' other curve types.
                    mBigConfig.ConfigList(Name_Y + i).IndataValue = SharedFun.Cuint16(YNums(i).Value)
                Next
            End If
        ElseIf Curve_Type = CurveType.Fuel Then
            dValue = Val(frmTagStr)
            If dValue >= 1 AndAlso dValue <= 10 Then
                name1 = "传感器" & Val(frmTagStr) & "第1个点X电阻"
                name2 = "传感器" & Val(frmTagStr) & "第1个点Y值"
            Else
                ' Without a sensor number of 1 to 10, Fuel falls back to sensor 1.
                name1 = "传感器1第1个点X电阻"
                name2 = "传感器1第1个点Y值"
            End If
            Name_X = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name1)
            Name_Y = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name2)
            For i = 0 To 7
                If Curve_CommBox.SelectedIndex = 2 Then
                    mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 10
                ElseIf Curve_CommBox.SelectedIndex = 3 Then
                    mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 100
                Else
                    mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value
                End If
                If AxTChart1.Series(0).PointValue(i) < 0 Then
                    mBigConfig.ConfigList(Name_Y + i).IndataValue = 0
                Else
                    mBigConfig.ConfigList(Name_Y + i).IndataValue = YNums(i).Value
                End If

            Next
        ElseIf Curve_Type = CurveType.MPa Or (Curve_Type = CurveType.Pressure And PressureUnit = Pressure_Unit.MPa) _
            Or (Curve_Type = CurveType.kPa And Curve_MPa = True) Then
            ' MPa-scaled curves are saved as MPa × 10. A psi value is divided by 14.5
            ' (×100/14.5×10/1000), a bar value is kept (10×100/1000 = 1), and an MPa value is
            ' multiplied by 10. Examples: 145 psi saves 10, 10 bar saves 10, 1.5 MPa saves 15.
            If AxTChart1.Tools(1).AsAnnotation.Text = "psi" Then
                name1 = "传感器1第1个点X电阻"
                name2 = "传感器1第1个点Y值"
                Name_X = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name1)
                Name_Y = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name2)
                For i = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 100
                    Else
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value
                    End If
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        mBigConfig.ConfigList(Name_Y + i).IndataValue = 0
                    Else
                        mBigConfig.ConfigList(Name_Y + i).IndataValue = (YNums(i).Value * 100 / 14.5) * 10 / 1000
                    End If

                Next

            ElseIf AxTChart1.Tools(1).AsAnnotation.Text = "MPa" Then
                name1 = "传感器1第1个点X电阻"
                name2 = "传感器1第1个点Y值"
                Name_X = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name1)
                Name_Y = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name2)
                For i = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 100
                    Else
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value
                    End If
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        mBigConfig.ConfigList(Name_Y + i).IndataValue = 0
                    Else
                        mBigConfig.ConfigList(Name_Y + i).IndataValue = 10 * YNums(i).Value
                    End If

                Next
            ElseIf AxTChart1.Tools(1).AsAnnotation.Text = "bar" Then
                name1 = "传感器1第1个点X电阻"
                name2 = "传感器1第1个点Y值"
                Name_X = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name1)
                Name_Y = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name2)
                For i = 0 To 7
                    If Curve_CommBox.SelectedIndex = 2 Then
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 10
                    ElseIf Curve_CommBox.SelectedIndex = 3 Then
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 100
                    Else
                        mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value
                    End If
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        mBigConfig.ConfigList(Name_Y + i).IndataValue = 0
                    Else
                        mBigConfig.ConfigList(Name_Y + i).IndataValue = ((10 * YNums(i).Value * 100) / 1000)
                    End If

                Next
            End If
        ElseIf Curve_Type = CurveType.FLT Then
            ' FLT always writes the flow-curve entries, whatever frmTagStr holds.
            name1 = "流量转换曲线第1个点X电阻"
            name2 = "流量转换曲线第1个点Y值"
            Name_X = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name1)
            Name_Y = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name2)
            For i = 0 To 7
                ' FLT X scaling follows the pressure unit first (MPa gives ×10, as loaded), then
                ' index 3 (×100); Y is saved unchanged unless negative.
                If PressureUnit = Pressure_Unit.MPa Then
                    mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 10
                ElseIf Curve_CommBox.SelectedIndex = 3 Then
                    mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 100
                Else
                    mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value
                End If
                If AxTChart1.Series(0).PointValue(i) < 0 Then
                    mBigConfig.ConfigList(Name_Y + i).IndataValue = 0
                Else
                    mBigConfig.ConfigList(Name_Y + i).IndataValue = YNums(i).Value
                End If

            Next

        ElseIf Curve_Type = CurveType.Flow Then
            ' As in the other branches, a sensor number outside 1 to 10 falls back to sensor 1.
            dValue = Val(frmTagStr)
            If dValue >= 1 AndAlso dValue <= 10 Then
                name1 = "传感器" & Val(frmTagStr) & "第1个点X电阻"
                name2 = "传感器" & Val(frmTagStr) & "第1个点Y值"
            Else
                name1 = "传感器1第1个点X电阻"
                name2 = "传感器1第1个点Y值"
            End If
            Name_X = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name1)
            Name_Y = [Enum].Parse(GetType(Mod_Enum_FPC1000M_D.Config_sensor), name2)
            For i = 0 To 7
                If Curve_CommBox.SelectedIndex = 2 Then
                    mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 10
                ElseIf Curve_CommBox.SelectedIndex = 3 Then
                    mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value * 100
                Else
                    mBigConfig.ConfigList(Name_X + i).IndataValue = XNums(i).Value
                End If
                If AxTChart1.Series(0).PointValue(i) < 0 Then
                    mBigConfig.ConfigList(Name_Y + i).IndataValue = 0
                Else
                    mBigConfig.ConfigList(Name_Y + i).IndataValue = YNums(i).Value
                End If

            Next
        End If

        ' After saving, Curve_CommBox stays at 2 or 3 if it was there, and is otherwise set to 1;
        ' FLT always goes to 1. A later Initial_Caure then reads the saved points from ConfigList
        ' instead of a default table.
        If Curve_Type = CurveType.FLT Then
            Curve_CommBox.SelectedIndex = 1
        ElseIf Curve_CommBox.SelectedIndex = 2 Then
            Curve_CommBox.SelectedIndex = 2
        ElseIf Curve_CommBox.SelectedIndex = 3 Then
            Curve_CommBox.SelectedIndex = 3
        ElseIf Curve_CommBox.SelectedIndex <> 2 Then
            Curve_CommBox.SelectedIndex = 1
        End If
        Me.Close()
    End Sub
    '单位
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Cycles the Y unit shown in Tools(1) and converts every used point, the left axis range,
        ' the series format and the Y boxes' decimals to match. MPa-scaled curves cycle psi → MPa
        ' → bar → psi, other pressure curves psi → kPa → bar → psi, and temperature toggles
        ' between °C and °F. The boxes are then refreshed from the series, and SetOtherValue fills
        ' the hidden slots. Any exception is shown in a message box.
        Try
            If Curve_Type = CurveType.MPa Or (Curve_Type = CurveType.Pressure And PressureUnit = Pressure_Unit.MPa) _
                Or (Curve_Type = CurveType.kPa And Curve_MPa = True) Then
                If AxTChart1.Tools(1).AsAnnotation.Text = "psi" Then
                    AxTChart1.Tools(1).AsAnnotation.Text = "MPa"
                    For i As Integer = 0 To XYNums - 1
                        ' Each X is assigned to itself, so only Y changes and X stays in the units
                        ' it was shown in.
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' psi to MPa: ÷14.5 gives bar, ×100 gives kPa and ÷1000 gives MPa, e.g.
                        ' 145.0 psi gives 1.0 MPa. The value is first rounded to one decimal
                        ' through Format and Val, and GetValue_Y clamps the result to −50..32767.
                        AxTChart1.Series(0).PointValue(i) = GetValue_Y(Val(Format(AxTChart1.Series(0).PointValue(i), "0.0")) / 14.5 * 100 / 1000)
                    Next
                    ' The axis range uses the same factor. The +5 removes the −5 margin from the
                    ' current minimum and the −5 puts it back after converting.
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 14.5 * 100 / 1000 - 5, AxTChart1.Axis.Left.Maximum / 14.5 * 100 / 1000)
                    AxTChart1.Series(0).ValueFormat = "##0.0"
                    For Each ni As NumericUpDown In YNums
                        ni.DecimalPlaces = 1
                        ni.Increment = New Decimal(1, 0, 0, False, 1)
                    Next
                ElseIf AxTChart1.Tools(1).AsAnnotation.Text = "MPa" Then
                    AxTChart1.Tools(1).AsAnnotation.Text = "bar"
                    For i As Integer = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' MPa to bar is ×10 (1000 / 100), e.g. 1.5 MPa gives 15 bar.
                        AxTChart1.Series(0).PointValue(i) = GetValue_Y(1000 * Val(Format(AxTChart1.Series(0).PointValue(i), "0.0")) / 100)
                    Next
                    ' The −1 margin put on the bar minimum here is what the bar-to-psi step
                    ' removes with its +1.
                    AxTChart1.Axis.Left.SetMinMax(1000 * (AxTChart1.Axis.Left.Minimum + 5) / 100 - 1, 1000 * AxTChart1.Axis.Left.Maximum / 100)
                    AxTChart1.Series(0).ValueFormat = "##0.00"
                    For Each ni As NumericUpDown In YNums
                        ni.DecimalPlaces = 2
                        ni.Increment = New Decimal(1, 0, 0, False, 2)
                    Next
                ElseIf AxTChart1.Tools(1).AsAnnotation.Text = "bar" Then
                    AxTChart1.Tools(1).AsAnnotation.Text = "psi"
                    For i As Integer = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        ' bar to psi is ×14.5, e.g. 10 bar gives 145 psi; this step does not pass
                        ' through GetValue_Y.
                        AxTChart1.Series(0).PointValue(i) = Val(Format(AxTChart1.Series(0).PointValue(i), "0.0")) * 14.5
                    Next
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 14.5 - 5, AxTChart1.Axis.Left.Maximum * 14.5)
                    AxTChart1.Series(0).ValueFormat = "##0.0"
                    For Each ni As NumericUpDown In YNums
                        ni.DecimalPlaces = 1
                        ni.Increment = New Decimal(1, 0, 0, False, 1)
                    Next
                End If
                ' Writing the boxes fires their ValueChanged handlers, which put the same values
                ' back into the series and may resize the axes.
                For i As Integer = 0 To XYNums - 1
                    XNums(i).Value = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                    YNums(i).Value = AxTChart1.Series(0).PointValue(i)
                Next
                SetOtherValue()
                ' Returns here so the general pressure and temperature conversions below are not
                ' applied to the same points a second time.
                Return
            End If
            ' Other pressure curves: psi to kPa is ÷14.5 × 100, e.g. 14.5 psi gives 100 kPa, shown
            ' as whole numbers.
            If AxTChart1.Tools(1).AsAnnotation.Text = "psi" Then
                AxTChart1.Tools(1).AsAnnotation.Text = "kPa"
                For i As Integer = 0 To XYNums - 1
                    AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                    AxTChart1.Series(0).PointValue(i) = GetValue_Y(AxTChart1.Series(0).PointValue(i) / 14.5 * 100)
                Next
                AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 14.5 * 100 - 5, AxTChart1.Axis.Left.Maximum / 14.5 * 100)
                AxTChart1.Series(0).ValueFormat = "0"
                For Each ni As NumericUpDown In YNums
                    ni.DecimalPlaces = 0
                    ni.Increment = 1
                Next
            ElseIf AxTChart1.Tools(1).AsAnnotation.Text = "kPa" Then
                AxTChart1.Tools(1).AsAnnotation.Text = "bar"
                For i As Integer = 0 To XYNums - 1
                    AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                    ' kPa to bar is ÷100, e.g. 250 kPa gives 2.5 bar, shown with two decimals.
                    AxTChart1.Series(0).PointValue(i) = GetValue_Y(AxTChart1.Series(0).PointValue(i) / 100)
                Next
                AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 100 - 1, AxTChart1.Axis.Left.Maximum / 100)
                AxTChart1.Series(0).ValueFormat = "##0.00"
                For Each ni As NumericUpDown In YNums
                    ni.DecimalPlaces = 2
                    ni.Increment = New Decimal(1, 0, 0, False, 2)
                Next
            ElseIf AxTChart1.Tools(1).AsAnnotation.Text = "bar" Then
                AxTChart1.Tools(1).AsAnnotation.Text = "psi"
                For i As Integer = 0 To XYNums - 1
                    AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                    ' bar to psi is ×14.5 again, e.g. 2.5 bar gives 36.25, shown with one decimal.
                    AxTChart1.Series(0).PointValue(i) = GetValue_Y(AxTChart1.Series(0).PointValue(i) * 14.5)
                Next
                AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 14.5 - 5, AxTChart1.Axis.Left.Maximum * 14.5)
                AxTChart1.Series(0).ValueFormat = "0.0"
                For Each ni As NumericUpDown In YNums
                    ni.DecimalPlaces = 1
                    ni.Increment = New Decimal(1, 0, 0, False, 1)
                Next

            Else
                ' °C to °F is ×1.8 + 32, e.g. 100 °C gives 212 °F; the °F branch below reverses
                ' it, so 212 gives 100. Any other annotation leaves the points unchanged.
                If AxTChart1.Tools(1).AsAnnotation.Text = "°C" Then
                    AxTChart1.Tools(1).AsAnnotation.Text = "°F"
                    For i As Integer = 0 To XYNums - 1
                        AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                        AxTChart1.Series(0).PointValue(i) = GetValue_Y(AxTChart1.Series(0).PointValue(i) * 1.8 + 32)
                    Next
                    ' The +1 removes a −1 margin from the minimum before converting, and −5 sets a
                    ' new margin after it.
                    AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 1.8 + 32 - 5, AxTChart1.Axis.Left.Maximum * 1.8 + 32)
                Else
                    If AxTChart1.Tools(1).AsAnnotation.Text = "°F" Then
                        AxTChart1.Tools(1).AsAnnotation.Text = "°C"
                        For i As Integer = 0 To XYNums - 1
                            AxTChart1.Series(0).ValueLists.Items(0).Value(i) = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                            AxTChart1.Series(0).PointValue(i) = GetValue_Y((AxTChart1.Series(0).PointValue(i) - 32) / 1.8)
                        Next
                        AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1 - 32) / 1.8 - 5, (AxTChart1.Axis.Left.Maximum - 32) / 1.8)
                    End If
                End If
            End If
            ' Runs for the pressure and temperature paths alike, so the boxes show the converted
            ' values even when no branch above matched.
            For i As Integer = 0 To XYNums - 1
                XNums(i).Value = AxTChart1.Series(0).ValueLists.Items(0).Value(i)
                YNums(i).Value = AxTChart1.Series(0).PointValue(i)
            Next
            SetOtherValue()

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Clamps a converted Y value to −50 .. Short.MaxValue (32767); −50 matches the lowest Y box
    ''' minimum set on load. Examples: −60 gives −50, 40000 gives 32767, and 12.3 is returned
    ''' unchanged.
    ''' </summary>
    Private Function GetValue_Y(ByVal tempDou As Double) As Double
        If tempDou < -50 Then
            tempDou = -50
        End If
        If tempDou > Short.MaxValue Then
            tempDou = Short.MaxValue
        End If
        Return tempDou
    End Function
    '默认
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Replaces DisCurve with a two-point default: point 0 is one point, and points 1 to 7 are
        ' all equal. For most curve types the Y unit annotation is also reset. Curve types without
        ' a Case here, such as FLT, keep their points. The points are copied into the boxes with
        ' IsLoad False, so the box handlers stay quiet, and the count is then set to 2 and the
        ' chart redrawn.
        Select Case Curve_Type
            Case CurveType.Temperature
                AxTChart1.Tools(1).AsAnnotation.Text = "°C"
                DisCurve.Points(0).X = 40
                DisCurve.Points(1).X = 200
                DisCurve.Points(2).X = 200
                DisCurve.Points(3).X = 200
                DisCurve.Points(4).X = 200
                DisCurve.Points(5).X = 200
                DisCurve.Points(6).X = 200
                DisCurve.Points(7).X = 200
                DisCurve.Points(0).Y = 35
                DisCurve.Points(1).Y = 120
                DisCurve.Points(2).Y = 120
                DisCurve.Points(3).Y = 120
                DisCurve.Points(4).Y = 120
                DisCurve.Points(5).Y = 120
                DisCurve.Points(6).Y = 120
                DisCurve.Points(7).Y = 120
            Case CurveType.kPa
                ' Curve_MPa makes a kPa curve default to the MPa annotation, matching how
                ' Initial_Caure labels it.
                If Curve_MPa = True Then
                    AxTChart1.Tools(1).AsAnnotation.Text = "MPa"
                Else
                    AxTChart1.Tools(1).AsAnnotation.Text = "kPa"
                End If
                DisCurve.Points(0).X = 40
                DisCurve.Points(1).X = 200
                DisCurve.Points(2).X = 200
                DisCurve.Points(3).X = 200
                DisCurve.Points(4).X = 200
                DisCurve.Points(5).X = 200
                DisCurve.Points(6).X = 200
                DisCurve.Points(7).X = 200
                DisCurve.Points(0).Y = 0
                DisCurve.Points(1).Y = 1000
                DisCurve.Points(2).Y = 1000
                DisCurve.Points(3).Y = 1000
                DisCurve.Points(4).Y = 1000
                DisCurve.Points(5).Y = 1000
                DisCurve.Points(6).Y = 1000
                DisCurve.Points(7).Y = 1000
            Case CurveType.Fuel
                DisCurve.Points(0).X = 40
                DisCurve.Points(1).X = 200
                DisCurve.Points(2).X = 200
                DisCurve.Points(3).X = 200
                DisCurve.Points(4).X = 200
                DisCurve.Points(5).X = 200
                DisCurve.Points(6).X = 200
                DisCurve.Points(7).X = 200
                DisCurve.Points(0).Y = 0
                DisCurve.Points(1).Y = 100
                DisCurve.Points(2).Y = 100
                DisCurve.Points(3).Y = 100
                DisCurve.Points(4).Y = 100
                DisCurve.Points(5).Y = 100
                DisCurve.Points(6).Y = 100
                DisCurve.Points(7).Y = 100
            Case CurveType.MPa
                AxTChart1.Tools(1).AsAnnotation.Text = "MPa"
                DisCurve.Points(0).X = 40
                DisCurve.Points(1).X = 200
                DisCurve.Points(2).X = 200
                DisCurve.Points(3).X = 200
                DisCurve.Points(4).X = 200
                DisCurve.Points(5).X = 200
                DisCurve.Points(6).X = 200
                DisCurve.Points(7).X = 200
                DisCurve.Points(0).Y = 0
                DisCurve.Points(1).Y = 1000
                DisCurve.Points(2).Y = 1000
                DisCurve.Points(3).Y = 1000
                DisCurve.Points(4).Y = 1000
                DisCurve.Points(5).Y = 1000
                DisCurve.Points(6).Y = 1000
                DisCurve.Points(7).Y = 1000
            Case CurveType.Pressure
                ' Pressure curves take their annotation from the current pressure unit, with MPa
                ' for any unit other than kPa or bar.
                If PressureUnit = Pressure_Unit.kPa Then
                    AxTChart1.Tools(1).AsAnnotation.Text = "kPa"
                ElseIf PressureUnit = Pressure_Unit.bar Then
                    AxTChart1.Tools(1).AsAnnotation.Text = "bar"
                Else
                    AxTChart1.Tools(1).AsAnnotation.Text = "MPa"
                End If
                DisCurve.Points(0).X = 40
                DisCurve.Points(1).X = 200
                DisCurve.Points(2).X = 200
                DisCurve.Points(3).X = 200
                DisCurve.Points(4).X = 200
                DisCurve.Points(5).X = 200
                DisCurve.Points(6).X = 200
                DisCurve.Points(7).X = 200
                DisCurve.Points(0).Y = 0
                DisCurve.Points(1).Y = 1000
                DisCurve.Points(2).Y = 1000
                DisCurve.Points(3).Y = 1000
                DisCurve.Points(4).Y = 1000
                DisCurve.Points(5).Y = 1000
                DisCurve.Points(6).Y = 1000
                DisCurve.Points(7).Y = 1000
            Case CurveType.Flow
                DisCurve.Points(0).X = 40
                DisCurve.Points(1).X = 200
                DisCurve.Points(2).X = 200
                DisCurve.Points(3).X = 200
                DisCurve.Points(4).X = 200
                DisCurve.Points(5).X = 200
                DisCurve.Points(6).X = 200
                DisCurve.Points(7).X = 200
                DisCurve.Points(0).Y = 0
                DisCurve.Points(1).Y = 1000
                DisCurve.Points(2).Y = 1000
                DisCurve.Points(3).Y = 1000
                DisCurve.Points(4).Y = 1000
                DisCurve.Points(5).Y = 1000
                DisCurve.Points(6).Y = 1000
                DisCurve.Points(7).Y = 1000
        End Select
        IsLoad = False
        ' And binds tighter than Or in VB, so this reads as three cases, all with index 2: MPa,
        ' Pressure in MPa, or kPa with Curve_MPa. Only these show Y in tenths.
        If Curve_Type = CurveType.MPa And Curve_CommBox.SelectedIndex = 2 Or _
            Curve_Type = CurveType.Pressure And Curve_CommBox.SelectedIndex = 2 And PressureUnit = Pressure_Unit.MPa Or _
                Curve_Type = CurveType.kPa And Curve_CommBox.SelectedIndex = 2 And Curve_MPa = True Then
            For i As Integer = 0 To 7
                ' X is always divided by 10 here, so the defaults 40 and 200 show as 4.0 and 20.0
                ' whatever the index.
                XNums(i).Value = DisCurve.Points(i).X / 10
                YNums(i).Value = DisCurve.Points(i).Y / 10
            Next
        Else
            For i As Integer = 0 To 7
                XNums(i).Value = DisCurve.Points(i).X / 10
                YNums(i).Value = DisCurve.Points(i).Y
            Next
        End If
        ' IsLoad goes back to True before the count is set, so the later refresh through the box
        ' handlers is active again.
        IsLoad = True
        ' Refurbish_display is also called directly, so the chart is rebuilt even when the count
        ' was already 2 and no selection change follows.
        ComboBox1.Text = 2
        Refurbish_display()
    End Sub

#End Region
#Region "按键事项的处理"
    ''' <summary>
    ''' Keeps X non-decreasing. The edited box is clamped between its neighbours, using only the
    ''' upper neighbour for point 0 and only the lower one for the last used point. It is then
    ''' written to the series, and the bottom axis is resized if the X range changed. The point
    ''' index comes from the last character of the box name, so NumericUpDown1 to 8 map to 0 to 7.
    ''' Editing the last used point also refreshes the hidden slots through SetOtherValue.
    ''' </summary>
    Private Sub NumericUpDown8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, _
        NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, _
       NumericUpDown6.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown8.ValueChanged
        If IsLoad = False Then
            Return
        End If

        Try
            Dim num As Byte
            Dim tempMaxX, tempMinX As Integer
            num = Val(Strings.Right(CType(sender, NumericUpDown).Name, 1)) - 1
            Dim LastNum As Byte = num
            ' Clamping sets the box's Value, which re-enters this handler for the same box; that
            ' second pass finds it in range and only updates the series.
            If num <> 0 And num < XYNums - 1 Then
                If XNums(num).Value < XNums(num - 1).Value Then XNums(num).Value = XNums(num - 1).Value
                If XNums(num).Value > XNums(num + 1).Value Then XNums(num).Value = XNums(num + 1).Value
            End If
            If num = 0 Then
                If XNums(num).Value > XNums(num + 1).Value Then XNums(num).Value = XNums(num + 1).Value
            End If
            ' A hidden box (num beyond the last used point) matches none of these clamps.
            If num = XYNums - 1 Then
                If XNums(num).Value < XNums(num - 1).Value Then XNums(num).Value = XNums(num - 1).Value
            End If
            With AxTChart1.Series(0)
                .ValueLists.Items(0).Value(num) = XNums(num).Value
            End With
            ' tempMaxX and tempMinX start at 0 and are Integers, so the range always includes 0
            ' and fractional bounds are rounded. Example: X values 40 to 200 give a bottom axis of
            ' −5 to 220.
            For num = 0 To XYNums - 1
                If tempMaxX < XNums(num).Value Then tempMaxX = XNums(num).Value
                If tempMinX > XNums(num).Value Then tempMinX = XNums(num).Value
            Next
            ' The axis is reset only when the bounds change, so a zoom stays in place while edits
            ' keep within the same range.
            If Not ((MaxX = tempMaxX) And (MinX = tempMinX)) Then
                MaxX = tempMaxX : MinX = tempMinX
                AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.8 - 5, MaxX * 1.1)
            End If
            ' Only an edit to the last used point changes what SetOtherValue copies into the
            ' hidden slots.
            If LastNum + 1 = XYNums Then
                SetOtherValue()
            End If
            AxTChart1.Repaint()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Y counterpart of the X handler, without ordering. The point index is the digits after the
    ''' 13-character prefix "NumericUpDown", minus 9, so NumericUpDown9 to 16 map to 0 to 7. Only
    ''' used points are written to the series. The left axis is sized from Integer bounds that
    ''' include 0, with a ×1.1 top margin rather than the ×1.2 of Refurbish_display.
    ''' </summary>
    Private Sub NumericUpDown16_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown9.ValueChanged, NumericUpDown10.ValueChanged, _
 NumericUpDown11.ValueChanged, NumericUpDown12.ValueChanged, NumericUpDown13.ValueChanged, _
NumericUpDown14.ValueChanged, NumericUpDown15.ValueChanged, NumericUpDown16.ValueChanged
        If IsLoad = False Then
            Return
        End If
        Dim newNumericUpDown As NumericUpDown = CType(sender, NumericUpDown)
        Dim num As Byte
        Dim tempMaxY, tempMinY As Integer
        ' The string from Mid is turned into a number implicitly before 9 is subtracted, e.g. "12"
        ' gives 3.
        num = (Mid(newNumericUpDown.Name, 14, Len(newNumericUpDown.Name) - 13)) - 9
        Dim LastNum As Byte = num
        If num < XYNums Then AxTChart1.Series(0).PointValue(num) = YNums(num).Value
        For num = 0 To XYNums - 1
            If tempMaxY < YNums(num).Value Then tempMaxY = YNums(num).Value
            If tempMinY > YNums(num).Value Then tempMinY = YNums(num).Value
        Next
        ' Example: Y values 0 to 1000 give a left axis of −5 to 1100.
        If Not ((MaxY = tempMaxY) And (MinY = tempMinY)) Then
            MaxY = tempMaxY : MinY = tempMinY
            AxTChart1.Axis.Left.SetMinMax(MinY * 0.8 - 5, MaxY * 1.1)
        End If
        If LastNum + 1 = XYNums Then
            SetOtherValue()
        End If
        AxTChart1.Repaint()
    End Sub

    ''' <summary>
    ''' Enter in an X box moves focus to the Y box of the same point and selects its text from the
    ''' start, so points can be typed X, Y, X, Y in order.
    ''' </summary>
    Private Sub NumericUpDown8_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown1.KeyUp, NumericUpDown2.KeyUp, NumericUpDown3.KeyUp, NumericUpDown4.KeyUp, _
    NumericUpDown5.KeyUp, NumericUpDown6.KeyUp, NumericUpDown7.KeyUp, NumericUpDown8.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim num As Byte = Val(Strings.Right(CType(sender, NumericUpDown).Name, 1)) - 1
            YNums(num).Focus()
            YNums(num).Select(0, Len(YNums(num).Value))
        End If
    End Sub

    Private Sub NumericUpDown16_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown16.KeyUp, NumericUpDown9.KeyUp, NumericUpDown10.KeyUp, _
    NumericUpDown11.KeyUp, NumericUpDown12.KeyUp, NumericUpDown13.KeyUp, NumericUpDown14.KeyUp, _
     NumericUpDown15.KeyUp
        ' KeyCode 13 is Enter. From a Y box it moves to the next point's X box, and on point 7 it
        ' does nothing.
        If e.KeyCode = 13 Then
            Dim num As Byte
            Dim NumericUpDown As NumericUpDown = CType(sender, NumericUpDown)
            num = (Mid(NumericUpDown.Name, 14, Len(NumericUpDown.Name) - 13)) - 9
            If num < 7 Then
                XNums(num + 1).Focus()
                XNums(num + 1).Select(0, Len(XNums(num + 1).Value))
            End If
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Val of the combo text sets the count; boxes 0 to XYNums−1 are shown, SetOtherValue hides
        ' and fills the rest, and Refurbish_display redraws the chart.
        XYNums = Val(ComboBox1.Text)
        For i As Byte = 0 To XYNums - 1
            XNums(i).Visible = True
            YNums(i).Visible = True
        Next
        SetOtherValue()
        Refurbish_display()
    End Sub

#End Region
    ''' <summary>
    ''' Hides boxes XYNums to 7 and copies the last used point's X and Y into them and into
    ''' DisCurve.Points, so the curve stays flat after the last used point. Example: with XYNums 3
    ''' and point 2 at (86, 400), points 3 to 7 all become (86, 400). Values go into DisCurve in the
    ''' scale and unit the boxes show, without conversion.
    ''' </summary>
    Private Sub SetOtherValue()
        For i As Byte = XYNums To 7
            XNums(i).Visible = False
            YNums(i).Visible = False
            XNums(i).Value = XNums(XYNums - 1).Value
            YNums(i).Value = YNums(XYNums - 1).Value
            DisCurve.Points(i).X = XNums(i).Value
            DisCurve.Points(i).Y = YNums(i).Value
        Next
    End Sub
    ''' <summary>
    ''' Counts used points by walking back from point 7 while each point equals the one before it in
    ''' both X and Y; the first difference ends the search, and the count is that index plus one.
    ''' Example: Button4's defaults, with points 1 to 7 equal and point 0 different, stop at index 1
    ''' and give 2. If all eight points are equal, the loop ends with i at 0 and the count is 1.
    ''' </summary>
    Private Function GetXYnums() As Byte
        Dim i As Integer
        For i = 7 To 1 Step -1
            If DisCurve.Points(i).X <> DisCurve.Points(i - 1).X Or DisCurve.Points(i).Y <> DisCurve.Points(i - 1).Y Then
                Exit For
            End If
        Next
        Return i + 1
    End Function
    ''' <summary>
    ''' Sets button, group and label captions for Language 0, 2 or any other value, the same
    ''' three-way split Frm_curve_Load uses for the FLT title.
    ''' </summary>
    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            Button1.Text = "确定"
            Button2.Text = "取消"
            Button3.Text = "单位"
            Button4.Text = "默认值"
            GroupBox1.Text = "坐标个数"
            GroupBox2.Text = "坐标值"
            Label1.Text = "注：在曲线界面按下鼠标右键，可拖动显示区域"
        ElseIf NorleNix.Common.Language = 2 Then
            Button1.Text = "確定"
            Button2.Text = "取消"
            Button3.Text = "單位"
            Button4.Text = "默認值"
            GroupBox1.Text = "坐標個數"
            GroupBox2.Text = "坐標值"
            Label1.Text = "注：在曲綫界面按下鼠標右鍵，可拖動顯示區域"
        Else
            Button1.Text = "Ok"
            Button2.Text = "Cancel"
            Button3.Text = "Unit"
            Button4.Text = "Default"
            GroupBox1.Text = "Points"
            GroupBox2.Text = "Coordinate"
            Label1.Text = "Remark:Click and drag the right mouse button in the coordinate area enable users to drag the display area."
        End If
    End Sub

End Class
