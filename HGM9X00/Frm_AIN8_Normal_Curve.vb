' Shows and edits an eight-point X/Y curve in two linked forms: a TeeChart line series whose
' points can be dragged, and eight X and eight Y spin boxes kept in step with it. On load,
' Initial_Caure fills DisCurve. For most Curve_CommBox selections the points come from fixed
' default tables, and for selections 1, 2 and 15 they come from IndataConfig words located by
' SetXY. Refurbish_display then copies DisCurve into the series, the spin boxes and the axis
' ranges. Mouse drags and spin box edits write straight into the series, and Button3 rescales the
' series Y values between display units. Button1 converts the series back to base units and stores
' it into IndataConfig at the SetXY offsets before closing. IsLoad must stay False while code
' fills the spin boxes; otherwise the X handler would clamp each value against neighbours that
' have not been filled yet.
Imports TeeChart
Public Class Frm_AIN8_Normal_Curve

    ''' <summary>
    ''' Default curve tables, rebuilt by Initial_Caure as 2 x 16 arrays. Row 0 holds X values and
    ''' row 1 holds Y values, and the second index is the Curve_CommBox selection. Each string packs
    ''' eight numbers into five-character fields.
    ''' </summary>
    Public Edit_OilIn_Curve(,) As String, Edit_TemIn_Curve(,) As String, Edit_FuelIn_Curve(,) As String
    ''' <summary>
    ''' CurrentPoint is the index of the series point being dragged, or -1 when none is. MaxX, MinX,
    ''' MaxY and MinY remember the extremes last used for the axes, so the spin box handlers reset
    ''' an axis range only when an extreme has changed.
    ''' </summary>
    Dim CurrentPoint As Int16, MaxX As Integer, MinX As Integer, MaxY As Integer, MinY As Integer

    ''' <summary>
    ''' Spin boxes indexed 0 to 7 by curve point, so series point i, XNums(i) and YNums(i) always
    ''' describe the same point.
    ''' </summary>
    Dim XNums As NumericUpDown(), YNums As NumericUpDown()
    ''' <summary>
    ''' Gate for the ValueChanged handlers: while it is False they return at once, so values written
    ''' by code do not feed back into the chart.
    ''' </summary>
    Dim IsLoad As Boolean = False

    ''' <summary>
    ''' Re-enables the main form whenever this editor closes, including through Button1 and Button2,
    ''' which both end in Me.Close.
    ''' </summary>
    Private Sub Frm_curve_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FrmMain.Enabled = True
    End Sub


    Private Sub Frm_curve_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The arrays must exist before Refurbish_display writes into them. NumericUpDown1 to 8
        ' hold X and NumericUpDown9 to 16 hold Y, the same numbering the handlers read back from
        ' the control names.
        XNums = New NumericUpDown() {NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, NumericUpDown5, NumericUpDown6, NumericUpDown7, NumericUpDown8}

        YNums = New NumericUpDown() {NumericUpDown9, NumericUpDown10, NumericUpDown11, NumericUpDown12, NumericUpDown13, NumericUpDown14, NumericUpDown15, NumericUpDown16}

        ' Temperature curves (Curve_Type 0) may go down to -50 on Y, and every other type starts
        ' at 0. These match the floors the mouse-drag handler applies.
        If Curve_Type = 0 Then
            For Each Nud As NumericUpDown In YNums
                Nud.Minimum = -50
            Next
        Else
            For Each Nud As NumericUpDown In YNums
                Nud.Minimum = 0
            Next
        End If
        ' The default-value button is shown only for selections 2 and 15, the two cases for which
        ' Button4_Click has defaults.
        Select Case Curve_CommBox.SelectedIndex
            Case 2, 15
                Button4.Visible = True
            Case Else
                Button4.Visible = False
        End Select
        ' InitValue(1) picks the caption language: 0 and 2 give two Chinese-script sets and 1
        ' gives English. Any other value keeps the designer text.
        If InitValue(1) = 0 Then
            Button3.Text = "单位"
            Button1.Text = "确定"
            Button2.Text = "取消"
            Button4.Text = "默认值"
        ElseIf InitValue(1) = 2 Then
            Button3.Text = "單位"
            Button1.Text = "確定"
            Button2.Text = "取消"
            Button4.Text = "默認值"
        ElseIf InitValue(1) = 1 Then
            Button3.Text = "Unit"
            Button1.Text = "Ok"
            Button2.Text = "Cancel"
            Button4.Text = "Default"
        End If

        ' Order matters here. DisCurve is filled first, the drag state is cleared, and IsLoad is
        ' set only after Refurbish_display has written the spin boxes, so their ValueChanged
        ' handlers skip that initial fill.
        Initial_Caure()
        CurrentPoint = -1
        Refurbish_display()
        IsLoad = True
    End Sub
    ''' <summary>
    ''' Rebuilds the chart from DisCurve. It clears the series, adds the eight points in order,
    ''' copies each point into its spin box pair and sizes both axes from the point extremes. It is
    ''' called on load and after Button4 loads defaults, both times with IsLoad False.
    ''' </summary>
    Private Sub Refurbish_display()
        Me.AxTChart1.ClipPoints = True
        AxTChart1.Series(0).Clear()
        Me.Text = Curve_Caption
        ' With language setting 2, the selected item is shown in Label2 instead of in the chart
        ' header.
        If InitValue(1) = 2 Then
            Label2.Visible = True
            Label2.Text = Curve_CommBox.SelectedItem.ToString
        Else
            Label2.Visible = False
            AxTChart1.Header.Text(0) = Curve_CommBox.SelectedItem
        End If

        Dim i As Byte
        ' x1 and x2 track the largest X and Y, and x3 and x4 the smallest. All four start at zero,
        ' so the maxima are never below 0 and the minima never above 0.
        Dim x1, x2, x3, x4 As Int16
        For i = 0 To 7
            AxTChart1.Series(0).AddXY(DisCurve.Points(i).X, DisCurve.Points(i).Y)
            If x1 < DisCurve.Points(i).X Then
                x1 = DisCurve.Points(i).X
            End If
            If x3 > DisCurve.Points(i).X Then
                x3 = DisCurve.Points(i).X
            End If
            If x2 < DisCurve.Points(i).Y Then
                x2 = DisCurve.Points(i).Y
            End If
            If x4 > DisCurve.Points(i).Y Then
                x4 = DisCurve.Points(i).Y
            End If
            XNums(i).Value = DisCurve.Points(i).X
            YNums(i).Value = DisCurve.Points(i).Y
        Next

        ' Both axes get margins: the low end is scaled by 0.9 and lowered by 5, and the high end
        ' is scaled up. For the Edit_TemIn_Curve column 0 defaults, X runs 0 to 300 and Y 20 to
        ' 140. Since x4 stays 0, the bottom axis becomes -5 to 330 and the left axis -5 to 168.
        AxTChart1.Axis.Bottom.SetMinMax(x3 * 0.9 - 5, x1 * 1.1)
        AxTChart1.Axis.Left.SetMinMax(x4 * 0.9 - 5, x2 * 1.2)
        AxTChart1.Series(0).Cursor = 2020

    End Sub

    Private Sub AxTChart1_OnMouseDown(ByVal sender As System.Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseDownEvent) Handles AxTChart1.OnMouseDown
        ' Clicked returns the index of the series point under the mouse, or -1 when the press
        ' misses every point. Zooming is turned off while a point is grabbed, so the drag moves
        ' the point instead of drawing a zoom box.
        CurrentPoint = AxTChart1.Series(0).Clicked(e.x, e.y)
        If CurrentPoint < 0 Then
            AxTChart1.Zoom.Enable = True
        Else
            AxTChart1.Zoom.Enable = False
        End If
    End Sub

    Private Sub AxTChart1_OnMouseMove(ByVal sender As System.Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseMoveEvent) Handles AxTChart1.OnMouseMove
        Dim TheSeries As TeeChart.ISeries
        TheSeries = AxTChart1.Series(0)
        ' Acts only while a point is grabbed. Y follows the mouse but is capped at the left axis
        ' maximum and floored at -50 for temperature curves or 0 for the other types.
        If CurrentPoint > -1 Then
            If TheSeries.YScreenToValue(e.y) > AxTChart1.Axis.Left.Maximum Then
                TheSeries.PointValue(CurrentPoint) = AxTChart1.Axis.Left.Maximum
            ElseIf TheSeries.YScreenToValue(e.y) < 0 And Curve_Type <> 0 Then
                TheSeries.PointValue(CurrentPoint) = 0
            ElseIf TheSeries.YScreenToValue(e.y) < -50 And Curve_Type = 0 Then
                TheSeries.PointValue(CurrentPoint) = -50
            Else
                TheSeries.PointValue(CurrentPoint) = TheSeries.YScreenToValue(e.y)
            End If

            ' X follows the mouse, rounded to a whole number through Format "0" and capped at the
            ' bottom axis maximum. This step never leaves X below 0.
            If CDbl(Format(TheSeries.XScreenToValue(e.x), "0")) > AxTChart1.Axis.Bottom.Maximum Then
                TheSeries.ValueLists(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Maximum
            ElseIf CDbl(Format(TheSeries.XScreenToValue(e.x), "0")) < AxTChart1.Axis.Bottom.Minimum And CDbl(Format(TheSeries.XScreenToValue(e.x), "0")) > 0 Then
                TheSeries.ValueLists(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Minimum
            ElseIf CDbl(Format(TheSeries.XScreenToValue(e.x), "0")) < 0 Then
                TheSeries.ValueLists(0).Value(CurrentPoint) = 0
            Else
                TheSeries.ValueLists(0).Value(CurrentPoint) = CDbl(Format(TheSeries.XScreenToValue(e.x), "0"))
            End If
            ' X is then held between its neighbours, which keeps X values in non-decreasing order;
            ' the test uses the rounded mouse X. For example, with the 0, 21, 28, 39 defaults,
            ' dragging point 3 to X = 25 sets it to 28, the X of point 2.
            If CurrentPoint > 0 AndAlso TheSeries.ValueLists(0).Value(CurrentPoint - 1) > CDbl(Format(TheSeries.XScreenToValue(e.x), "0")) Then
                TheSeries.ValueLists(0).Value(CurrentPoint) = TheSeries.ValueLists(0).Value(CurrentPoint - 1)
            ElseIf CurrentPoint < 7 AndAlso TheSeries.ValueLists(0).Value(CurrentPoint + 1) < CDbl(Format(TheSeries.XScreenToValue(e.x), "0")) Then
                TheSeries.ValueLists(0).Value(CurrentPoint) = TheSeries.ValueLists(0).Value(CurrentPoint + 1)
            End If
            ' The spin boxes are updated after the series. Because IsLoad is True by now, their
            ' ValueChanged handlers also run: they write the same values back and reset an axis
            ' range if the extremes changed.
            AxTChart1.Repaint()
            XNums(CurrentPoint).Value = TheSeries.ValueLists(0).Value(CurrentPoint)
            YNums(CurrentPoint).Value = TheSeries.PointValue(CurrentPoint)

        End If
        TheSeries = Nothing
    End Sub

    Private Sub AxTChart1_OnMouseUp(ByVal sender As System.Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseUpEvent) Handles AxTChart1.OnMouseUp
        ' Releasing the mouse ends the drag, so later mouse moves leave the points alone.
        CurrentPoint = -1
        AxTChart1.Repaint()
    End Sub

    ''' <summary>
    ''' Loads DisCurve for the current Curve_CommBox selection and Curve_Type, and sets the unit
    ''' annotation and Label1 to match. Curve_Type 1 uses the Edit_OilIn_Curve tables with kPa, 0
    ''' uses Edit_TemIn_Curve with °C, and 2 uses Edit_FuelIn_Curve with a percent sign.
    ''' </summary>
    Private Sub Initial_Caure()
        ' ReDim discards earlier contents, so the tables are rebuilt on every call.
        ReDim Edit_TemIn_Curve(1, 15), Edit_OilIn_Curve(1, 15), Edit_FuelIn_Curve(1, 15)

        ' Point i is read from each string by Mid(s, i * 5 + 1, 5), and Val skips the padding
        ' blanks around each number.
        Edit_TemIn_Curve(0, 0) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 1) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 2) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 3) = "    0   32   64   96  128  192  256  480"
        Edit_TemIn_Curve(0, 4) = "    0   47   77  133  246  480  480  480"
        Edit_TemIn_Curve(0, 5) = "   13   18   23   32   41   61  102  220"
        Edit_TemIn_Curve(0, 6) = "   55   76  106  197  426  952  952  952"
        Edit_TemIn_Curve(0, 7) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 8) = "    0   17   28   36   64  128  288  732"
        Edit_TemIn_Curve(0, 9) = "   19   32   56   77  106  217  327  508"

        Edit_TemIn_Curve(0, 10) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 11) = "   73  121  224  438  925 1200 1400 1600"
        Edit_TemIn_Curve(0, 12) = "   20   35   47   62   88  116  280  400"

        Edit_TemIn_Curve(0, 13) = "   0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 14) = "   0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 15) = "   0   21   28   39   56  116  258  300"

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

        Edit_OilIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 1) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 2) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 3) = "    0   16   32   48   64   96  128  176"
        Edit_OilIn_Curve(0, 4) = "    0   10   49   88  119  149  178  240"
        Edit_OilIn_Curve(0, 5) = "   12   58   93  124  152  184  250  251"
        Edit_OilIn_Curve(0, 6) = "    0   38   62  101  127  160  206  207"
        Edit_OilIn_Curve(0, 7) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 8) = "   15   24   48   88  119  149  177  200"
        Edit_OilIn_Curve(0, 9) = "   25   35   59   98  134  162  192  200"

        Edit_OilIn_Curve(0, 10) = "    0   16   32   48   64   96  128  176"
        Edit_OilIn_Curve(0, 11) = "   48   64   96  128  176  192  208  224"
        Edit_OilIn_Curve(0, 12) = "   32   64   96  128  176  192  208  224"

        Edit_OilIn_Curve(0, 13) = "    0   27   74  118  164  215  240  260"
        Edit_OilIn_Curve(0, 14) = "    0   40   65  133  164  200  230  260"
        Edit_OilIn_Curve(0, 15) = "  15   30   50   86  100  132  168  200"

        Edit_OilIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 1) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000"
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
        Edit_OilIn_Curve(1, 14) = " 1000 1000  800  600  400  200    0    0"
        Edit_OilIn_Curve(1, 15) = "    0  100  200  400  500  700 1000 1000"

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

        Dim i As Byte, SItem As Byte
        Dim Flag As Boolean

        ' SItem, the selection index, picks the table column. Flag marks selections 1, 2 and 15,
        ' whose curves come from IndataConfig instead of the tables.
        SItem = Curve_CommBox.SelectedIndex
        If Curve_CommBox.SelectedIndex = 1 Or Curve_CommBox.SelectedIndex = 2 Or Curve_CommBox.SelectedIndex = 15 Then
            Flag = True
        Else
            Flag = False
        End If
        ' Exactly eight points, indexes 0 to 7, which every loop in this class assumes.
        ReDim DisCurve.Points(7)

        If Curve_Type = 1 Then
            Button3.Visible = True
            If Flag = False Then  '非可编程传感器
                For i = 0 To 7
                    ' For point i, X comes from row 0 and Y from row 1 of column SItem. For
                    ' example, with row 1 of Edit_OilIn_Curve column 0, point 1 reads characters 6
                    ' to 10, "  100", giving a Y of 100.
                    DisCurve.Points(i).X = Val(Mid(Edit_OilIn_Curve(0, SItem), i * 5 + 1, 5))
                    DisCurve.Points(i).Y = Val(Mid(Edit_OilIn_Curve(1, SItem), i * 5 + 1, 5))
                Next
            Else
                Dim StrTempX As Integer, StrTempY As Integer
                ' SetXY gives the start indexes of the eight X words and the eight Y words, and
                ' point i uses StrTempX + i and StrTempY + i.
                SetXY(StrTempX, StrTempY)
                For i = 0 To 7
                    DisCurve.Points(i).X = IndataConfig(StrTempX + i)
                    DisCurve.Points(i).Y = IndataConfig(StrTempY + i)
                Next
            End If
            AxTChart1.Tools(1).asAnnotation.Text = "kPa"
        ElseIf Curve_Type = 0 Then
            Button3.Visible = True
            If Flag = False Then  '非可编程传感器
                For i = 0 To 7
                    DisCurve.Points(i).X = Val(Mid(Edit_TemIn_Curve(0, SItem), i * 5 + 1, 5))
                    DisCurve.Points(i).Y = Val(Mid(Edit_TemIn_Curve(1, SItem), i * 5 + 1, 5))
                Next
            Else
                Dim StrTempX As Integer, StrTempY As Integer
                SetXY(StrTempX, StrTempY)
                For i = 0 To 7
                    DisCurve.Points(i).X = IndataConfig(StrTempX + i)
                    ' Only the temperature branch passes the stored Y word through Cint16 before
                    ' use.
                    DisCurve.Points(i).Y = Cint16(IndataConfig(StrTempY + i))
                Next
            End If
            AxTChart1.Tools(1).asAnnotation.Text = "°C"
        ElseIf Curve_Type = 2 Then
            ' Type 2 does not set Button3's visibility, so the unit button keeps whatever state it
            ' already had.
            If Flag = False Then  '非可编程传感器
                For i = 0 To 7
                    DisCurve.Points(i).X = Val(Mid(Edit_FuelIn_Curve(0, SItem), i * 5 + 1, 5))
                    DisCurve.Points(i).Y = Val(Mid(Edit_FuelIn_Curve(1, SItem), i * 5 + 1, 5))
                Next
            Else
                Dim StrTempX As Integer, StrTempY As Integer
                SetXY(StrTempX, StrTempY)
                For i = 0 To 7
                    DisCurve.Points(i).X = IndataConfig(StrTempX + i)
                    DisCurve.Points(i).Y = IndataConfig(StrTempY + i)
                Next
            End If
            AxTChart1.Tools(1).asAnnotation.Text = "％"
        End If
        Label1.BackColor = Color.FromArgb(129, 255, 255)
        ' Label1 shows mA for selection 2, V for selection 15 and Ω for all others.
        If Curve_CommBox.SelectedIndex = 2 Then
            Label1.Text = "mA"
        ElseIf Curve_CommBox.SelectedIndex = 15 Then
            Label1.Text = "V"
        Else
            Label1.Text = "Ω"
        End If
    End Sub

    ''' <summary>
    ''' Closes without storing the series, so chart edits are dropped; FormClosing still re-enables
    ''' the main form.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stores the chart's eight points into IndataConfig at the SetXY offsets, converting Y from
    ''' the displayed unit back to the base unit, then closes. X values go through CUShort, which
    ''' throws OverflowException for results outside 0 to 65535.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Byte
        Dim StrTempX As Integer, StrTempY As Integer
        SetXY(StrTempX, StrTempY)
        ' Pressure is stored in kPa. A psi value is multiplied by 100 / 14.5, so 14.5 psi becomes
        ' 100, and a bar value is multiplied by 100, so 2.5 bar becomes 250. Negative readings are
        ' stored as 0.
        If Curve_Type = 1 Then
            If AxTChart1.Tools(1).asAnnotation.Text = "psi" Then
                For i = 0 To 7
                    IndataConfig(StrTempX + i) = CUShort(AxTChart1.Series(0).ValueLists(0).Value(i))
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        IndataConfig(StrTempY + i) = 0
                    Else
                        IndataConfig(StrTempY + i) = AxTChart1.Series(0).PointValue(i) * 100 / 14.5
                    End If
                Next
            ElseIf AxTChart1.Tools(1).asAnnotation.Text = "kPa" Then
                For i = 0 To 7
                    IndataConfig(StrTempX + i) = CUShort(AxTChart1.Series(0).ValueLists(0).Value(i))
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        IndataConfig(StrTempY + i) = 0
                    Else
                        IndataConfig(StrTempY + i) = AxTChart1.Series(0).PointValue(i)
                    End If
                Next
            ElseIf AxTChart1.Tools(1).asAnnotation.Text = "bar" Then
                For i = 0 To 7
                    IndataConfig(StrTempX + i) = CUShort(AxTChart1.Series(0).ValueLists(0).Value(i))
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        IndataConfig(StrTempY + i) = 0
                    Else
                        IndataConfig(StrTempY + i) = AxTChart1.Series(0).PointValue(i) * 100
                    End If
                Next
            End If
        ElseIf Curve_Type = 0 Then
            For i = 0 To 7
                IndataConfig(StrTempX + i) = CUShort(AxTChart1.Series(0).ValueLists(0).Value(i))
                If AxTChart1.Tools(1).asAnnotation.Text = "°F" Then
                    IndataConfig(StrTempY + i) = Cuint16((AxTChart1.Series(0).YValues.Value(i) - 32) / 1.8)
                Else
                    IndataConfig(StrTempY + i) = Cuint16(AxTChart1.Series(0).YValues.Value(i))
                End If
            Next
        ElseIf Curve_Type = 2 Then
            For i = 0 To 7
                IndataConfig(StrTempX + i) = CUShort(AxTChart1.Series(0).ValueLists(0).Value(i))
                If AxTChart1.Series(0).PointValue(i) < 0 Then
                    IndataConfig(StrTempY + i) = 0
                Else
                    IndataConfig(StrTempY + i) = CUShort(AxTChart1.Series(0).PointValue(i))
                End If
            Next
        End If
        ' Selections 2 and 15 are given their own index again, and any other selection is set to
        ' 1.
        If Curve_CommBox.SelectedIndex = 2 Then
            Curve_CommBox.SelectedIndex = 2
        ElseIf Curve_CommBox.SelectedIndex = 15 Then
            Curve_CommBox.SelectedIndex = 15
        Else
            Curve_CommBox.SelectedIndex = 1
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Cycles the displayed unit: pressure goes kPa to bar to psi and back to kPa, and temperature
    ''' toggles between °C and °F. Each step rescales every Y value, the left axis range and the
    ''' value format, then copies the points into the spin boxes.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim i As Byte

        If AxTChart1.Tools(1).asAnnotation.Text = "psi" Then
            AxTChart1.Tools(1).asAnnotation.Text = "kPa"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                ' psi to kPa divides by 14.5 and multiplies by 100, so 29 psi becomes 200 kPa.
                AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) / 14.5 * 100
            Next
            ' The axis minimum carries a fixed margin that each conversion removes and reapplies.
            ' Starting from -5 kPa, bar gets (-5 + 5) / 100 - 1 = -1, psi then gets (-1 + 1) *
            ' 14.5 - 5 = -5, and kPa again gets (-5 + 5) / 14.5 * 100 - 5 = -5.
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 14.5 * 100 - 5, AxTChart1.Axis.Left.Maximum / 14.5 * 100)
            AxTChart1.Series(0).ValueFormat = "0"

        ElseIf AxTChart1.Tools(1).asAnnotation.Text = "kPa" Then
            AxTChart1.Tools(1).asAnnotation.Text = "bar"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) / 100
            Next
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 100 - 1, AxTChart1.Axis.Left.Maximum / 100)
            AxTChart1.Series(0).ValueFormat = "##0.##"

        ElseIf AxTChart1.Tools(1).asAnnotation.Text = "bar" Then
            AxTChart1.Tools(1).asAnnotation.Text = "psi"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) * 14.5
            Next
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 14.5 - 5, AxTChart1.Axis.Left.Maximum * 14.5)
            AxTChart1.Series(0).ValueFormat = "0"

        ElseIf AxTChart1.Tools(1).asAnnotation.Text = "°C" Then
            AxTChart1.Tools(1).asAnnotation.Text = "°F"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                ' °C to °F is v * 1.8 + 32, so 100 becomes 212.
                AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) * 1.8 + 32
                ' Lowers the Y spin box floor to -58, the Fahrenheit value of -50 °C, before the
                ' converted values are written into the boxes below. A NumericUpDown throws
                ' ArgumentOutOfRangeException for a value under its Minimum.
                YNums(i).Minimum = -58
            Next
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 1.8 + 32 - 5, AxTChart1.Axis.Left.Maximum * 1.8 + 32)
            AxTChart1.Series(0).ValueFormat = "##0.##"

        ElseIf AxTChart1.Tools(1).asAnnotation.Text = "°F" Then
            AxTChart1.Tools(1).asAnnotation.Text = "°C"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = (AxTChart1.Series(0).PointValue(i) - 32) / 1.8
            Next
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1 - 32) / 1.8 - 5, (AxTChart1.Axis.Left.Maximum - 32) / 1.8)
            AxTChart1.Series(0).ValueFormat = "##0.##"

        End If
        ' When IsLoad is True, these writes fire the ValueChanged handlers. The handlers push the
        ' same values back into the series and may reset the axis ranges from the spin box
        ' extremes.
        For i = 0 To 7

            XNums(i).Value = AxTChart1.Series(0).ValueLists(0).Value(i)
            YNums(i).Value = AxTChart1.Series(0).PointValue(i)

        Next
        ' The -50 floor is restored only after the boxes hold °C values. Raising the Minimum
        ' earlier would clamp values that were still in °F.
        If AxTChart1.Tools(1).asAnnotation.Text = "°C" Then
            For i = 0 To 7
                YNums(i).Minimum = -50
            Next
        End If
    End Sub

    ''' <summary>
    ''' For selections 2 and 15, replaces the curve with fixed defaults and redraws it through
    ''' Refurbish_display; for other selections only the unit label and format are reset. IsLoad is
    ''' False meanwhile, so the spin box handlers ignore the refill.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        IsLoad = False
        ' The defaults are in base units, so the unit label goes back to the base unit.
        If Curve_Type = 1 Then
            AxTChart1.Tools(1).asAnnotation.Text = "kPa"
            AxTChart1.Series(0).ValueFormat = "0"
        ElseIf Curve_Type = 0 Then
            AxTChart1.Tools(1).asAnnotation.Text = "°C"
            AxTChart1.Series(0).ValueFormat = "##0.##"
            ' Restores the °C floor in case the boxes were last switched to °F, whose floor is
            ' -58.
            For Each Nud As NumericUpDown In YNums
                Nud.Minimum = -50
            Next
        End If
        If Curve_CommBox.SelectedIndex = 2 Then
            ' Both default sets have strictly rising X values and hold Y at 120 from point 1
            ' onward, so they already satisfy the X ordering that the drag and spin box handlers
            ' keep.
            DisCurve.Points(0).X = 40
            DisCurve.Points(1).X = 200
            DisCurve.Points(2).X = 400
            DisCurve.Points(3).X = 420
            DisCurve.Points(4).X = 440
            DisCurve.Points(5).X = 460
            DisCurve.Points(6).X = 480
            DisCurve.Points(7).X = 500

            DisCurve.Points(0).Y = 35
            DisCurve.Points(1).Y = 120
            DisCurve.Points(2).Y = 120
            DisCurve.Points(3).Y = 120
            DisCurve.Points(4).Y = 120
            DisCurve.Points(5).Y = 120
            DisCurve.Points(6).Y = 120
            DisCurve.Points(7).Y = 120
            Refurbish_display()
        ElseIf Curve_CommBox.SelectedIndex = 15 Then
            DisCurve.Points(0).X = 0
            DisCurve.Points(1).X = 50
            DisCurve.Points(2).X = 80
            DisCurve.Points(3).X = 85
            DisCurve.Points(4).X = 90
            DisCurve.Points(5).X = 95
            DisCurve.Points(6).X = 100
            DisCurve.Points(7).X = 105

            DisCurve.Points(0).Y = 35
            DisCurve.Points(1).Y = 120
            DisCurve.Points(2).Y = 120
            DisCurve.Points(3).Y = 120
            DisCurve.Points(4).Y = 120
            DisCurve.Points(5).Y = 120
            DisCurve.Points(6).Y = 120
            DisCurve.Points(7).Y = 120
            Refurbish_display()

        End If
        IsLoad = True
    End Sub

    ''' <summary>
    ''' Handles an edit in any X box. It clamps the edited box between its neighbours to keep X
    ''' non-decreasing, writes the value into the series, then resets the bottom axis only when the
    ''' overall X extremes have changed.
    ''' </summary>
    Private Sub NumericUpDown8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown8.ValueChanged
        If IsLoad = False Then Exit Sub

        ' The point index is the last character of the control name minus 1, so NumericUpDown1
        ' gives 0 and NumericUpDown8 gives 7. This relies on the X boxes being numbered 1 to 8.
        Dim Index As Byte = CDbl(Microsoft.VisualBasic.Right(CType(sender, NumericUpDown).Name, 1)) - 1

        If Index > 0 And Index < 7 Then
            ' Assigning a clamped value raises ValueChanged again. That nested call finds the
            ' value in range and does the series and axis work itself.
            If XNums(Index).Value < XNums(Index - 1).Value Then
                XNums(Index).Value = XNums(Index - 1).Value
            End If

            If XNums(Index).Value > XNums(Index + 1).Value Then
                XNums(Index).Value = XNums(Index + 1).Value
            End If
        End If
        If Index = 0 Then
            If XNums(Index).Value > XNums(Index + 1).Value Then
                XNums(Index).Value = XNums(Index + 1).Value
            End If
        End If
        If Index = 7 Then
            If XNums(Index).Value < XNums(Index - 1).Value Then
                XNums(Index).Value = XNums(Index - 1).Value
            End If
        End If

        ' MaxX1 and MinX1 start at 0, so the computed range always includes 0. With X values from
        ' 40 to 500, the axis becomes -5 to 550.
        Dim MaxX1 As Integer, MinX1 As Integer
        With AxTChart1.Series(0)
            .ValueLists(0).Value(Index) = XNums(Index).Value

        End With
        ' Index is reused as the loop counter; by this point the edited point has already been
        ' written to the series.
        For Index = 0 To 7
            If MaxX1 < XNums(Index).Value Then
                MaxX1 = XNums(Index).Value
            End If

            If MinX1 > XNums(Index).Value Then
                MinX1 = XNums(Index).Value
            End If
        Next
        If MaxX <> MaxX1 Or MinX <> MinX1 Then
            MaxX = MaxX1
            MinX = MinX1
            AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.9 - 5, MaxX * 1.1)
        End If
        AxTChart1.Repaint()
    End Sub
    ''' <summary>
    ''' Handles an edit in any Y box by writing the value into the series and resetting the left
    ''' axis when the Y extremes change. Unlike the X handler it makes no ordering check, because
    ''' the default curves have Y values that both rise and fall.
    ''' </summary>
    Private Sub NumericUpDown16_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown16.ValueChanged, NumericUpDown15.ValueChanged, NumericUpDown14.ValueChanged, NumericUpDown13.ValueChanged, NumericUpDown12.ValueChanged, NumericUpDown11.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown9.ValueChanged


        If IsLoad = False Then Exit Sub
        Dim Nud As NumericUpDown = CType(sender, NumericUpDown)


        Dim MaxY1 As Integer, MinY1 As Integer
        Dim Index As Byte

        ' "NumericUpDown" is 13 characters, so Mid from position 14 returns the number in the
        ' name. NumericUpDown12 yields 12, and subtracting 9 gives point 3.
        Index = CDbl(Mid(Nud.Name, 14, Len(Nud.Name) - 13)) - 9


        AxTChart1.Series(0).PointValue(Index) = YNums(Index).Value
        For Index = 0 To 7
            If MaxY1 < YNums(Index).Value Then
                MaxY1 = YNums(Index).Value
            End If
            If MinY1 > YNums(Index).Value Then
                MinY1 = YNums(Index).Value
            End If
        Next
        If MaxY <> MaxY1 Or MinY <> MinY1 Then
            MaxY = MaxY1
            MinY = MinY1
            ' This handler scales the top by 1.1, while Refurbish_display uses 1.2. Because MinY1
            ' starts at 0, Y from 35 to 120 gives a left axis of -5 to 132.
            AxTChart1.Axis.Left.SetMinMax(MinY * 0.9 - 5, MaxY * 1.1)
        End If
        AxTChart1.Repaint()
    End Sub

    ''' <summary>
    ''' Pressing Enter in an X box moves focus to the Y box of the same point and selects its text
    ''' from the start, so keyboard entry goes X, Y, next X.
    ''' </summary>
    Private Sub NumericUpDown8_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown1.KeyUp, NumericUpDown2.KeyUp, NumericUpDown3.KeyUp, NumericUpDown4.KeyUp, NumericUpDown5.KeyUp, NumericUpDown6.KeyUp, NumericUpDown7.KeyUp, NumericUpDown8.KeyUp
        If e.KeyCode = Keys.Enter Then

            Dim Index As Byte = CDbl(Microsoft.VisualBasic.Right(CType(sender, NumericUpDown).Name, 1)) - 1
            YNums(Index).Focus()
            YNums(Index).Select(0, Microsoft.VisualBasic.Len(YNums(Index).Value))

        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in a Y box moves to the next point's X box. At the last point, index 7, focus
    ''' stays where it is.
    ''' </summary>
    Private Sub NumericUpDown16_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown16.KeyUp, NumericUpDown15.KeyUp, NumericUpDown14.KeyUp, NumericUpDown13.KeyUp, NumericUpDown12.KeyUp, NumericUpDown11.KeyUp, NumericUpDown10.KeyUp, NumericUpDown9.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim Nud As NumericUpDown = CType(sender, NumericUpDown)

            Dim Index As Byte = CDbl(Mid(Nud.Name, 14, Len(Nud.Name) - 13)) - 9

            If Index < 7 Then

                XNums(Index + 1).Focus()
                XNums(Index + 1).Select(0, Len(XNums(Index + 1).Value))


            End If
        End If
    End Sub

    ''' <summary>
    ''' Gives the IndataConfig start indexes of the X and Y words for the programmable sensor chosen
    ''' in FlexSensor8. Each Y block starts 8 after its X block, one word per point, and consecutive
    ''' sensors are 43 apart. If FlexSensor8 matches no case, both arguments keep the values passed
    ''' in, which are 0 from every caller here.
    ''' </summary>
    Private Sub SetXY(ByRef StrTempX As Integer, ByRef StrTempY As Integer)

        Select Case FlexSensor8
            Case FlexibleSensor_Num8.扩展AIN8模块可编程传感器1
                StrTempX = 2942
                StrTempY = 2950
            Case FlexibleSensor_Num8.扩展AIN8模块可编程传感器2
                StrTempX = 2985
                StrTempY = 2993
            Case FlexibleSensor_Num8.扩展AIN8模块可编程传感器3
                StrTempX = 3028
                StrTempY = 3036
            Case FlexibleSensor_Num8.扩展AIN8模块可编程传感器4
                StrTempX = 3071
                StrTempY = 3079
            Case FlexibleSensor_Num8.扩展AIN8模块可编程传感器5
                StrTempX = 3114
                StrTempY = 3122
            Case FlexibleSensor_Num8.扩展AIN8模块可编程传感器6
                StrTempX = 3157
                StrTempY = 3165
            Case FlexibleSensor_Num8.扩展AIN8模块可编程传感器7
                StrTempX = 3200
                StrTempY = 3208
            Case FlexibleSensor_Num8.扩展AIN8模块可编程传感器8
                StrTempX = 3243
                StrTempY = 3251
        End Select
    End Sub

End Class
