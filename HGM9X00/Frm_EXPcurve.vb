''' <summary>
''' Shows an eight-point sensor curve in a chart and in sixteen spin boxes, lets the user edit it,
''' and writes it back into the shared IndataConfig array. On load, Initial_Caure fills
''' DisCurve.Points from one of two sources: built-in preset tables parsed from fixed-width text, or
''' IndataConfig at offsets from SetXY when the combo index is 1 or 2. Refurbish_display then copies
''' those points into the chart series and the boxes. Dragging a point updates the series and
''' mirrors it into the boxes, and editing a box writes back into the series, with IsLoad muting box
''' events while they are filled in code. Button3 cycles display units, and Button1 converts the
''' series back to stored units, saves, and closes.
''' </summary>
Public Class Frm_EXPcurve
    ''' <summary>
    ''' Preset tables, indexed (row, column). Row 0 holds X strings and row 1 holds Y strings, and
    ''' the column is Curve_CommBox.SelectedIndex. Each string packs eight values in 5-character
    ''' fields.
    ''' </summary>
    Public Edit_OilIn_Curve(,), Edit_TemIn_Curve(,), Edit_FuelIn_Curve(,) As String
    ''' <summary>
    ''' Index of the chart point being dragged, or -1 when none. Mouse down sets it from the series
    ''' hit test, and mouse up and load reset it.
    ''' </summary>
    Private CurrentPoint As Short
    ''' <summary>
    ''' Last axis extents computed from the spin boxes, so an axis is rescaled only when the extent
    ''' changes. Refurbish_display declares locals with the same names, so only the ValueChanged
    ''' handlers update these fields.
    ''' </summary>
    Private MaxX, MinX, MaxY, MinY As Integer
    ''' <summary>
    ''' XNums(i) and YNums(i) edit the X and Y of point i. The order must follow the control-name
    ''' numbering, because the handlers work out i from the sender's name.
    ''' </summary>
    Private XNums(), YNums() As NumericUpDown
    ''' <summary>
    ''' False while the boxes are being filled in code. The ValueChanged handlers then ignore those
    ''' writes instead of pushing them back into the chart.
    ''' </summary>
    Private IsLoad As Boolean = False
    Private Sub Frm_curve_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Runs on every close path (OK, Cancel or the window's close box), so the main form is
        ' enabled again however the editor ends.
        FrmMain.Enabled = True

    End Sub

    Private Sub Frm_curve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Point i maps to NumericUpDown(i+1) for X and NumericUpDown(i+9) for Y. The name-parsing
        ' handlers below rely on this numbering.
        XNums = New NumericUpDown() {NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, _
                  NumericUpDown5, NumericUpDown6, NumericUpDown7, NumericUpDown8}
        YNums = New NumericUpDown() {NumericUpDown9, NumericUpDown10, NumericUpDown11, NumericUpDown12, _
                  NumericUpDown13, NumericUpDown14, NumericUpDown15, NumericUpDown16}
        ' Curve_Type 0 lets Y go down to -50, and other types floor Y at 0. These minimums are set
        ' before Refurbish_display writes values, because a NumericUpDown throws if Value is set
        ' below Minimum.
        If Curve_Type = 0 Then
            For Each n As NumericUpDown In YNums
                n.Minimum = -50
            Next

        Else
            For Each n As NumericUpDown In YNums
                n.Minimum = 0
            Next
        End If
        ' The default-value button is offered only for combo index 2.
        Select Case Curve_CommBox.SelectedIndex
            Case 2
                Button4.Visible = True
            Case Else
                Button4.Visible = False
        End Select
        ' InitValue(1) selects the caption language: 0 and 2 give Chinese captions and 1 gives
        ' English. Any other value leaves the designer captions.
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
        ' Order matters. Points must be loaded before they are displayed, CurrentPoint is cleared
        ' so no drag is in progress, and IsLoad goes True last so the box writes in
        ' Refurbish_display are not echoed back.
        Call Initial_Caure()
        CurrentPoint = -1
        Call Refurbish_display()
        IsLoad = True
    End Sub
    Private Sub Refurbish_display()
        ' The series is cleared before points are re-added, so a repeated call from Button4
        ' replaces the curve instead of appending a second set of eight points.
        AxTChart1.ClipPoints = True
        AxTChart1.Series(0).Clear()
        Me.Text = Curve_Caption
        ' When InitValue(1) is 2, the curve name is shown in Label2. Otherwise it goes into the
        ' chart header.
        If InitValue(1) = 2 Then
            Me.Label2.Visible = True
            Me.Label2.Text = Curve_CommBox.SelectedItem.ToString
        Else
            Me.Label2.Visible = False
            AxTChart1.Header.Text(0) = Curve_CommBox.SelectedItem
        End If

        ' These locals shadow the fields and start at zero, so the computed minimum is never above
        ' 0 and the maximum never below 0. Example: X values 40..500 give MinX 0 and MaxX 500.
        Dim i As Byte
        Dim MaxX, MaxY As Short
        Dim MinX, MinY As Short
        For i = 0 To 7
            ' Points are appended in order, so series index i, DisCurve.Points(i) and spin box i
            ' always refer to the same point.
            AxTChart1.Series(0).AddXY(DisCurve.Points(i).X, DisCurve.Points(i).Y, "", 255)
            If MaxX < DisCurve.Points(i).X Then MaxX = DisCurve.Points(i).X
            If MinX > DisCurve.Points(i).X Then MinX = DisCurve.Points(i).X
            If MaxY < DisCurve.Points(i).Y Then MaxY = DisCurve.Points(i).Y
            If MinY > DisCurve.Points(i).Y Then MinY = DisCurve.Points(i).Y
            ' Setting Value raises ValueChanged. Both callers set IsLoad False beforehand, so the
            ' handlers return at once.
            XNums(i).Value = DisCurve.Points(i).X
            YNums(i).Value = DisCurve.Points(i).Y
        Next i
        ' Axis padding. With MinX 0 and MaxX 500 the bottom axis spans -5..550, and with MinY 0
        ' and MaxY 140 the left axis spans -5..168.
        AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.9 - 5, MaxX * 1.1)
        AxTChart1.Axis.Left.SetMinMax(MinY * 0.9 - 5, MaxY * 1.2)
        AxTChart1.Series(0).Cursor = 2020
    End Sub
    Private Sub AxTChart1_OnMouseDown(ByVal sender As System.Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseDownEvent) Handles AxTChart1.OnMouseDown
        ' Clicked returns the index of the point under the cursor, or a negative value when there
        ' is none. Zoom is enabled only on empty space, so a drag that starts on a point moves the
        ' point instead of zooming.
        CurrentPoint = AxTChart1.Series(0).Clicked(e.x, e.y)
        If CurrentPoint < 0 Then
            AxTChart1.Zoom.Enable = True
        Else
            AxTChart1.Zoom.Enable = False
        End If

    End Sub
    Private Sub AxTChart1_OnMouseMove(ByVal sender As System.Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseMoveEvent) Handles AxTChart1.OnMouseMove
        Dim MyCurrentSeries As TeeChart.ISeries = AxTChart1.Series(0)
        ' Moves the held point only while a drag is active (CurrentPoint is -1 otherwise).
        If CurrentPoint > -1 Then

            ' Y is clamped to the left axis maximum. Its floor is 0 for non-temperature curves and
            ' -50 for Curve_Type 0, which matches the YNums minimums set on load.
            If MyCurrentSeries.YScreenToValue(e.y) > AxTChart1.Axis.Left.Maximum Then
                MyCurrentSeries.PointValue(CurrentPoint) = AxTChart1.Axis.Left.Maximum
            ElseIf (MyCurrentSeries.YScreenToValue(e.y) < 0) And (Curve_Type <> 0) Then
                MyCurrentSeries.PointValue(CurrentPoint) = 0
            ElseIf (MyCurrentSeries.YScreenToValue(e.y) < -50) And Curve_Type = 0 Then
                MyCurrentSeries.PointValue(CurrentPoint) = -50
            Else
                MyCurrentSeries.PointValue(CurrentPoint) = MyCurrentSeries.YScreenToValue(e.y)
            End If

            ' X is rounded by Format "0" and the resulting string is compared numerically through
            ' implicit conversion. It is clamped to the axis maximum, positive values below the
            ' axis minimum snap to that minimum, and negative values become 0.
            If Format(MyCurrentSeries.XScreenToValue(e.x), "0") > AxTChart1.Axis.Bottom.Maximum Then
                MyCurrentSeries.ValueLists(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Maximum
            ElseIf (Format(MyCurrentSeries.XScreenToValue(e.x), "0") < AxTChart1.Axis.Bottom.Minimum) And (Format(MyCurrentSeries.XScreenToValue(e.x), "0") > 0) Then
                MyCurrentSeries.ValueLists(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Minimum
            ElseIf Format(MyCurrentSeries.XScreenToValue(e.x), "0") < 0 Then
                MyCurrentSeries.ValueLists(0).Value(CurrentPoint) = 0
            Else
                MyCurrentSeries.ValueLists(0).Value(CurrentPoint) = Format(MyCurrentSeries.XScreenToValue(e.x), "0")
            End If
            ' Keeps X in ascending order: a point that would pass a neighbour is pinned to the
            ' neighbour's X. Example: with neighbours at 100 and 200 and the cursor at 250, X
            ' becomes 200. The test uses the raw cursor X, not the clamped value.
            If (CurrentPoint > 0) AndAlso MyCurrentSeries.ValueLists(0).Value(CurrentPoint - 1) > Format(MyCurrentSeries.XScreenToValue(e.x), "0") Then
                MyCurrentSeries.ValueLists(0).Value(CurrentPoint) = MyCurrentSeries.ValueLists(0).Value(CurrentPoint - 1)
            ElseIf (CurrentPoint < 7) AndAlso MyCurrentSeries.ValueLists(0).Value(CurrentPoint + 1) < Format(MyCurrentSeries.XScreenToValue(e.x), "0") Then
                MyCurrentSeries.ValueLists(0).Value(CurrentPoint) = MyCurrentSeries.ValueLists(0).Value(CurrentPoint + 1)
            End If
            AxTChart1.Repaint()
            ' Mirrors the point into its spin boxes. IsLoad is True here, so their ValueChanged
            ' handlers run and write the same values back into the series.
            XNums(CurrentPoint).Value = MyCurrentSeries.ValueLists(0).Value(CurrentPoint)
            YNums(CurrentPoint).Value = MyCurrentSeries.PointValue(CurrentPoint)
        End If

        MyCurrentSeries = Nothing

    End Sub
    Private Sub AxTChart1_OnMouseUp(ByVal sender As System.Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseUpEvent) Handles AxTChart1.OnMouseUp
        ' Ends the drag, so further mouse moves no longer move a point.
        CurrentPoint = -1
        AxTChart1.Repaint()
    End Sub
    Private Sub Initial_Caure()
        ' Values are read with Mid at offset i*5+1, five characters each, and converted with Val,
        ' which skips leading spaces. Each field is right-aligned in its 5-character slot.
        Edit_TemIn_Curve = New String(1, 15) _
            {{"    0   21   28   39   56  116  258  300", _
              "    0   21   28   39   56  116  258  300", _
              "    0   21   28   39   56  116  258  300", _
              "    0   32   64   96  128  192  256  480", _
              "    0   47   77  133  246  480  480  480", _
              "   13   18   23   32   41   61  102  220", _
              "   55   76  106  197  426  952  952  952", _
              "    0   21   28   39   56  116  258  300", _
              "    0   17   28   36   64  128  288  732", _
              "   19   32   56   77  106  217  327  508", _
              "  100  108  116  124  132  140  148  156", _
              "   73  121  224  438  925 1200 1400 1600", _
              "   20   35   47   62   88  116  280  400", _
              "   0   21   28   39   56  116  258  300", _
              "   0   21   28   39   56  116  258  300", _
              "   0   21   28   39   56  116  258  300"}, _
             {"  140  110  100   90   80   60   40   20", _
              "  140  110  100   90   80   60   40   20", _
              "  140  110  100   90   80   60   40   20", _
              "  163  110   85   73   64   53   44   35", _
              "  140  120  100   80   60   35   35   35", _
              "  120  110  100   90   80   70   60   40", _
              "  140  120  100   80   60   40   40   40", _
              "  140  110  100   90   80   60   40   20", _
              "  180  130  110  100   80   60   40   20", _
              "  140  120  100   90   80   60   50   40", _
              "    0   20   40   60   80  100  120  140", _
              "  120  100   80   60   40   30   20   20", _
              "  120  100   90   80   70   60   40   20", _
              " 140  110  100   90   80   60   40   20", _
              " 140  110  100   90   80   60   40   20", _
              " 140  110  100   90   80   60   40   20"}}

        Edit_OilIn_Curve = New String(1, 15) _
            {{"   15   30   50   86  100  132  168  200", _
              "   15   30   50   86  100  132  168  200", _
              "   15   30   50   86  100  132  168  200", _
              "    0   16   32   48   64   96  128  176", _
              "    0   10   49   88  119  149  178  240", _
              "   12   58   93  124  152  184  250  251", _
              "    0   38   62  101  127  160  206  207", _
              "   15   30   50   86  100  132  168  200", _
              "   15   24   48   88  119  149  177  200", _
              "   25   35   59   98  134  162  192  200", _
              "    0   16   32   48   64   96  128  176", _
              "   48   64   96  128  176  192  208  224", _
              "   32   64   96  128  176  192  208  224", _
              "    0   27   74  118  164  215  240  260", _
              "    0   40   65  133  164  200  230  260", _
              "  15   30   50   86  100  132  168  200"}, _
              {"    0  100  200  400  500  700 1000 1000", _
               "    0  100  200  400  500  700 1000 1000", _
               "    0  100  200  400  500  700 1000 1000", _
               "    0    0  179  241  338  503  703 1034", _
               "    0    0  200  400  600  800 1000 1000", _
               "    0  200  400  600  800 1000 1000    0", _
               " 1034 1034  758  483  345  207   69    0", _
               "    0  100  200  400  500  700 1000 1000", _
               "    0    0  200  400  600  800 1000 1000", _
               "    0    0  200  400  600  800 1000 1000", _
               "    0    0   83  138  186  262  359  517", _
               "  517  414  297  207  117   97   76    0", _
               "  703  538  372  241  124   97   55    0", _
               " 1034 1034  689  517  310  103    0    0", _
               " 1000 1000  800  600  400  200    0    0", _
               "    0  100  200  400  500  700 1000 1000"}}
        Edit_FuelIn_Curve = New String(1, 15) _
            {{"    0   20   40   80  100  120  160  200", _
              "    0   20   40   80  100  120  160  200", _
              "    0   20   40   80  100  120  160  200", _
              "    0   20   40   80  100  120  160  200", _
              "    0   20   40   80  100  120  160  200", _
              "    0   20   40   80  100  120  160  200", _
              "    0   20   40   80  100  120  160  200", _
              "    0   20   40   80  100  120  160  200", _
              "    0   20   40   80  100  120  160  200", _
              "    0   20   40   80  100  120  160  200", _
              "    0   20   40   80  100  120  160  200", _
              "    0   20   40   80  100  120  160  200", _
              "    0   20   40   80  100  120  160  200", _
              "    0   20   40   80  100  120  160  200", _
              "    0   20   40   80  100  120  160  200", _
              "    0   20   40   80  100  120  160  200"}, _
              {"    0   10   20   40   50   60   80  100", _
               "    0   10   20   40   50   60   80  100", _
               "    0   10   20   40   50   60   80  100", _
               "    0   10   20   40   50   60   80  100", _
               "    0   10   20   40   50   60   80  100", _
               "    0   10   20   40   50   60   80  100", _
               "    0   10   20   40   50   60   80  100", _
               "    0   10   20   40   50   60   80  100", _
               "    0   10   20   40   50   60   80  100", _
               "    0   10   20   40   50   60   80  100", _
               "    0   10   20   40   50   60   80  100", _
               "    0   10   20   40   50   60   80  100", _
               "    0   10   20   40   50   60   80  100", _
               "    0   10   20   40   50   60   80  100", _
               "    0   10   20   40   50   60   80  100", _
               "    0   10   20   40   50   60   80  100"}}
        Dim j As Byte
        ' j selects the preset column. It is used only when the stored curve is not loaded.
        j = Curve_CommBox.SelectedIndex
        Dim ok As Boolean
        ' Index 1 or 2 loads the saved curve from IndataConfig. Any other index loads preset
        ' column j from the tables above.
        If (Curve_CommBox.SelectedIndex = 1) Or (Curve_CommBox.SelectedIndex = 2) Then
            ok = True
        Else
            ok = False
        End If
        Dim i As Byte
        Dim StrTempX, StrTempY As Integer
        ' A fresh eight-element array is created on each call, so Points(0..7) always exist for
        ' Refurbish_display and Button4.
        DisCurve.Points = New Point(7) {}
        ' Pressure starts in kPa, and Button3 cycles from there. Button1 stores kPa values
        ' unchanged, so loaded values need no conversion.
        If Curve_Type = 1 Then  '油压
            Button3.Visible = True
            If ok = False Then
                For i = 0 To 7
                    DisCurve.Points.SetValue(New Point(Val(Microsoft.VisualBasic.Mid(Edit_OilIn_Curve(0, j), i * 5 + 1, 5)), Val(Microsoft.VisualBasic.Mid(Edit_OilIn_Curve(1, j), i * 5 + 1, 5))), i)
                Next i
            Else
                ' X values are read from StrTempX..StrTempX+7 and Y values from
                ' StrTempY..StrTempY+7. These are the same slots Button1 writes.
                SetXY(StrTempX, StrTempY)
                For i = 0 To 7
                    DisCurve.Points.SetValue(New Point(IndataConfig(StrTempX + i), IndataConfig(StrTempY + i)), i)
                Next
            End If
            AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa"
        ElseIf Curve_Type = 0 Then      '温度
            Button3.Visible = True
            If ok = False Then
                For i = 0 To 7
                    DisCurve.Points.SetValue(New Point(Val(Microsoft.VisualBasic.Mid(Edit_TemIn_Curve(0, j), i * 5 + 1, 5)), Val(Microsoft.VisualBasic.Mid(Edit_TemIn_Curve(1, j), i * 5 + 1, 5))), i)
                Next i
            Else
                SetXY(StrTempX, StrTempY)
                For i = 0 To 7
                    ' Temperature Y passes through Cint16 before building the point. The other
                    ' curve types use the stored value directly.
                    DisCurve.Points.SetValue(New Point(IndataConfig(StrTempX + i), Cint16(IndataConfig(StrTempY + i))), i)
                Next

            End If
            AxTChart1.Tools.Items(1).asAnnotation.Text = "°C"
        ElseIf Curve_Type = 2 Then      '油位
            ' Button3 is not made visible in this branch, so unit cycling is set up only for
            ' pressure and temperature.
            If ok = False Then
                For i = 0 To 7
                    DisCurve.Points.SetValue(New Point(Val(Microsoft.VisualBasic.Mid(Edit_FuelIn_Curve(0, j), i * 5 + 1, 5)), Val(Microsoft.VisualBasic.Mid(Edit_FuelIn_Curve(1, j), i * 5 + 1, 5))), i)
                Next i
            Else
                SetXY(StrTempX, StrTempY)
                For i = 0 To 7
                    DisCurve.Points.SetValue(New Point(IndataConfig(StrTempX + i), IndataConfig(StrTempY + i)), i)
                Next
            End If
            AxTChart1.Tools.Items(1).asAnnotation.Text = "％"
        End If
        Label1.BackColor = System.Drawing.Color.FromArgb(129, 255, 255)
        ' Label1 shows the input quantity: mA for combo index 2 and Ω otherwise.
        If Curve_CommBox.SelectedIndex = 2 Then
            Label1.Text = "mA"
        Else
            Label1.Text = "Ω"
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes without touching IndataConfig, so edits are discarded. FormClosing still
        ' re-enables FrmMain.
        Me.Close()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Byte
        Dim StrTempX, StrTempY As Integer
        ' Uses the same offsets as Initial_Caure, so the curve is saved back where it was read
        ' from.
        SetXY(StrTempX, StrTempY)
        If Curve_Type = 1 Then  '油压
            ' Pressure is always saved in kPa whatever unit is shown: psi*100/14.5, kPa unchanged,
            ' bar*100, with negatives saved as 0. Example: 29 psi → 200 and 1.5 bar → 150.
            If AxTChart1.Tools.Items(1).asAnnotation.Text = "psi" Then
                For i = 0 To 7
                    IndataConfig(StrTempX + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        IndataConfig(StrTempY + i) = 0
                    Else
                        IndataConfig(StrTempY + i) = AxTChart1.Series(0).PointValue(i) * 100 / 14.5
                    End If
                Next i
            ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa" Then
                For i = 0 To 7
                    IndataConfig(StrTempX + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        IndataConfig(StrTempY + i) = 0
                    Else
                        IndataConfig(StrTempY + i) = AxTChart1.Series(0).PointValue(i)
                    End If
                Next
            ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "bar" Then
                For i = 0 To 7
                    IndataConfig(StrTempX + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                    If AxTChart1.Series(0).PointValue(i) < 0 Then
                        IndataConfig(StrTempY + i) = 0
                    Else
                        IndataConfig(StrTempY + i) = AxTChart1.Series(0).PointValue(i) * 100
                    End If
                Next
            End If
        ElseIf Curve_Type = 0 Then  '温度
            ' Temperature is saved in °C, and °F is converted back with (F-32)/1.8. Example: 212
            ' °F → 100.
            For i = 0 To 7
                IndataConfig(StrTempX + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                If AxTChart1.Tools.Items(1).asAnnotation.Text = "°F" Then
                    IndataConfig(StrTempY + i) = Cuint16((AxTChart1.Series(0).YValues.Value(i) - 32) / 1.8)
                Else
                    IndataConfig(StrTempY + i) = Cuint16(AxTChart1.Series(0).YValues.Value(i))
                End If
            Next

        ElseIf Curve_Type = 2 Then  '油位
            For i = 0 To 7
                IndataConfig(StrTempX + i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                If AxTChart1.Series(0).PointValue(i) < 0 Then
                    IndataConfig(StrTempY + i) = 0
                Else
                    IndataConfig(StrTempY + i) = AxTChart1.Series(0).PointValue(i)
                End If
            Next
        End If
        ' Index 2 is kept and any other index becomes 1. Both values make Initial_Caure read the
        ' saved curve from IndataConfig instead of a preset next time.
        If Curve_CommBox.SelectedIndex = 2 Then
            Curve_CommBox.SelectedIndex = 2
        ElseIf (Curve_CommBox.SelectedIndex <> 2) Then
            Curve_CommBox.SelectedIndex = 1
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' The annotation text holds the current unit, and each click moves one step: kPa→bar→psi→kPa
    ''' for pressure, °C↔°F for temperature. Each step converts the Y values and the left axis. The
    ''' ±5 and ±1 terms remove and reapply the axis bottom padding.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim i As Integer

        If AxTChart1.Tools.Items(1).asAnnotation.Text = "psi" Then
            AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa"
            For i = 0 To 7
                ' X is assigned to itself unchanged. Only Y is converted.
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) / 14.5 * 100

            Next i
            ' Example: a psi axis of -5..29 becomes 0..200 kPa, then less the 5 padding gives
            ' -5..200.
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 14.5 * 100 - 5, AxTChart1.Axis.Left.Maximum / 14.5 * 100)
            AxTChart1.Series(0).ValueFormat = "0"
        ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa" Then
            AxTChart1.Tools.Items(1).asAnnotation.Text = "bar"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) / 100
            Next
            ' Example: a kPa axis of -5..240 becomes (0/100)-1 = -1 to 2.4 bar.
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 100 - 1, AxTChart1.Axis.Left.Maximum / 100)
            AxTChart1.Series(0).ValueFormat = "##0.##"
        ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "bar" Then
            AxTChart1.Tools.Items(1).asAnnotation.Text = "psi"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) * 14.5
            Next
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 14.5 - 5, AxTChart1.Axis.Left.Maximum * 14.5)
            AxTChart1.Series(0).ValueFormat = "0"
        ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "°C" Then
            AxTChart1.Tools.Items(1).asAnnotation.Text = "°F"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = AxTChart1.Series(0).PointValue(i) * 1.8 + 32
                ' The minimum is lowered to -58 before the °F values are written, because -50 °C
                ' equals -58 °F and a higher minimum would make the box reject the value.
                YNums(i).Minimum = -58
            Next
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 1.8 + 32 - 5, AxTChart1.Axis.Left.Maximum * 1.8 + 32)
            AxTChart1.Series(0).ValueFormat = "##0.##"
        ElseIf AxTChart1.Tools.Items(1).asAnnotation.Text = "°F" Then
            AxTChart1.Tools.Items(1).asAnnotation.Text = "°C"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = (AxTChart1.Series(0).PointValue(i) - 32) / 1.8
            Next
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1 - 32) / 1.8 - 5, (AxTChart1.Axis.Left.Maximum - 32) / 1.8)
            AxTChart1.Series(0).ValueFormat = "##0.##"
        End If
        ' The boxes are refreshed from the converted series. Their ValueChanged handlers then
        ' write the same values back.
        For i = 0 To 7
            XNums(i).Value = AxTChart1.Series(0).ValueLists(0).Value(i)
            YNums(i).Value = AxTChart1.Series(0).PointValue(i)
        Next
        ' The -50 floor is restored only once the values are back in °C, after the boxes already
        ' hold the converted numbers.
        If AxTChart1.Tools.Items(1).asAnnotation.Text = "°C" Then
            For i = 0 To 7
                YNums(i).Minimum = -50
            Next
        End If
    End Sub

    ''' <summary>
    ''' Restores kPa or °C display and loads a fixed default curve. IsLoad is False during the
    ''' refresh so the box writes do not echo back.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        IsLoad = False
        If Curve_Type = 1 Then
            AxTChart1.Tools.Items(1).asAnnotation.Text = "kPa"
            AxTChart1.Series(0).ValueFormat = "0"
        ElseIf Curve_Type = 0 Then
            AxTChart1.Tools.Items(1).asAnnotation.Text = "°C"
            For Each n As NumericUpDown In YNums
                n.Minimum = -50
            Next
        End If
        ' Default curve: X rises 40, 200, then in steps of 20 to 500, and Y is 35 then 120 for the
        ' rest. Refurbish_display turns this into axes of -5..550 and -5..144.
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
        Call Refurbish_display()
        IsLoad = True
    End Sub

    ''' <summary>
    ''' Shared handler for the eight X boxes. The last character of the name gives the point index,
    ''' so NumericUpDown1..8 map to 0..7. This works only because those names end in a single digit.
    ''' </summary>
    Private Sub NumericUpDown8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown8.ValueChanged
        If Not IsLoad Then
            Exit Sub
        End If
        Dim StrName As String = CType(sender, NumericUpDown).Name
        Dim i As Byte
        i = Microsoft.VisualBasic.Right(StrName, 1) - 1
        ' Clamps the point between its neighbours, so X stays ascending. Setting Value re-enters
        ' this handler, which then finds the value already in range and stops.
        If (i > 0) And (i < 7) Then
            If XNums(i).Value < XNums(i - 1).Value Then XNums(i).Value = XNums(i - 1).Value
            If XNums(i).Value > XNums(i + 1).Value Then XNums(i).Value = XNums(i + 1).Value
        End If
        If i = 0 Then
            If XNums(i).Value > XNums(i + 1).Value Then XNums(i).Value = XNums(i + 1).Value
        End If
        If i = 7 Then
            If XNums(i).Value < XNums(i - 1).Value Then XNums(i).Value = XNums(i - 1).Value
        End If

        With AxTChart1.Series(0)
            .ValueLists(0).Value(i) = XNums(i).Value
        End With
        ' i is reused as the loop counter after the series write. The bottom axis is rescaled only
        ' when the extent differs from the stored fields, using the same padding as
        ' Refurbish_display.
        Dim MaxX, MinX As Integer
        For i = 0 To 7
            If MaxX < XNums(i).Value Then MaxX = XNums(i).Value
            If MinX > XNums(i).Value Then MinX = XNums(i).Value
        Next
        If (Me.MaxX <> MaxX) Or (Me.MinX <> MinX) Then
            Me.MaxX = MaxX
            Me.MinX = MinX
            AxTChart1.Axis.Bottom.SetMinMax(Me.MinX * 0.9 - 5, Me.MaxX * 1.1)
        End If
        AxTChart1.Repaint()

    End Sub

    Private Sub NumericUpDown16_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown9.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown11.ValueChanged, NumericUpDown12.ValueChanged, NumericUpDown13.ValueChanged, NumericUpDown14.ValueChanged, NumericUpDown15.ValueChanged, NumericUpDown16.ValueChanged
        If Not IsLoad Then
            Exit Sub
        End If
        Dim StrName As String = CType(sender, NumericUpDown).Name
        Dim i As Byte
        ' Y boxes are NumericUpDown9..16. The digits after the 13-character prefix, minus 9, give
        ' the index. Example: "NumericUpDown12" → 12 → 3.
        i = Microsoft.VisualBasic.Mid(StrName, 14, Microsoft.VisualBasic.Len(StrName) - 13) - 9
        ' Only the edited point's Y is written into the series. Unlike X, there is no ordering
        ' rule for Y.
        AxTChart1.Series(0).PointValue(i) = YNums(i).Value
        Dim MaxY, MinY As Integer
        For i = 0 To 7
            If MaxY < YNums(i).Value Then MaxY = YNums(i).Value
            If MinY > YNums(i).Value Then MinY = YNums(i).Value
        Next
        If (Me.MaxY <> MaxY) Or (Me.MinY <> MinY) Then
            Me.MaxY = MaxY
            Me.MinY = MinY
            ' The top padding here is *1.1, while Refurbish_display uses *1.2. Example: Y 0..120
            ' gives a left axis of -5..132.
            AxTChart1.Axis.Left.SetMinMax(Me.MinY * 0.9 - 5, Me.MaxY * 1.1)
        End If
        AxTChart1.Repaint()
    End Sub

    ''' <summary>
    ''' Pressing Enter in an X box moves focus to the Y box of the same point and selects its text
    ''' for typing.
    ''' </summary>
    Private Sub NumericUpDown8_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown7.KeyUp, NumericUpDown8.KeyUp, NumericUpDown3.KeyUp, NumericUpDown4.KeyUp, NumericUpDown1.KeyUp, NumericUpDown2.KeyUp, NumericUpDown5.KeyUp, NumericUpDown6.KeyUp
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            Dim StrName As String = CType(sender, NumericUpDown).Name
            Dim i As Byte
            i = Microsoft.VisualBasic.Right(StrName, 1) - 1
            YNums(i).Focus()
            YNums(i).Select(0, Microsoft.VisualBasic.Len(YNums(i).Value))
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in a Y box moves focus to the next point's X box. On the last point (index 7)
    ''' nothing happens.
    ''' </summary>
    Private Sub NumericUpDown16_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown15.KeyUp, NumericUpDown16.KeyUp, NumericUpDown13.KeyUp, NumericUpDown14.KeyUp, NumericUpDown11.KeyUp, NumericUpDown12.KeyUp, NumericUpDown10.KeyUp, NumericUpDown9.KeyUp
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            Dim StrName As String = CType(sender, NumericUpDown).Name
            Dim i As Byte
            i = Microsoft.VisualBasic.Mid(StrName, 14, Microsoft.VisualBasic.Len(StrName) - 13) - 9
            If i < 7 Then
                XNums(i + 1).Focus()
                XNums(i + 1).Select(0, Microsoft.VisualBasic.Len(XNums(i + 1).Value))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns FlexSensor into base indices in IndataConfig. In every case the Y block starts 8 after
    ''' the X block, matching the eight points. If no case matches, the ByRef arguments keep their
    ''' incoming values, which both callers initialise to 0.
    ''' </summary>
    Private Sub SetXY(ByRef StrTempX As Integer, ByRef StrTempY As Integer)
        Select Case FlexSensor
            ' Within a module the bases step by 43 per sensor (1608, 1651, …, 1995). Module 2
            ' starts at 2046, 51 after module 1's last base.
            Case FlexibleSensor_Num.扩展AIN24模块1可编程传感器15
                StrTempX = 1608
                StrTempY = 1616
            Case FlexibleSensor_Num.扩展AIN24模块1可编程传感器16
                StrTempX = 1651
                StrTempY = 1659
            Case FlexibleSensor_Num.扩展AIN24模块1可编程传感器17
                StrTempX = 1694
                StrTempY = 1702
            Case FlexibleSensor_Num.扩展AIN24模块1可编程传感器18
                StrTempX = 1737
                StrTempY = 1745
            Case FlexibleSensor_Num.扩展AIN24模块1可编程传感器19
                StrTempX = 1780
                StrTempY = 1788
            Case FlexibleSensor_Num.扩展AIN24模块1可编程传感器20
                StrTempX = 1823
                StrTempY = 1831
            Case FlexibleSensor_Num.扩展AIN24模块1可编程传感器21
                StrTempX = 1866
                StrTempY = 1874
            Case FlexibleSensor_Num.扩展AIN24模块1可编程传感器22
                StrTempX = 1909
                StrTempY = 1917
            Case FlexibleSensor_Num.扩展AIN24模块1可编程传感器23
                StrTempX = 1952
                StrTempY = 1960
            Case FlexibleSensor_Num.扩展AIN24模块1可编程传感器24
                StrTempX = 1995
                StrTempY = 2003
            Case FlexibleSensor_Num.扩展AIN24模块2可编程传感器15
                StrTempX = 2046
                StrTempY = 2054
            Case FlexibleSensor_Num.扩展AIN24模块2可编程传感器16
                StrTempX = 2089
                StrTempY = 2097
            Case FlexibleSensor_Num.扩展AIN24模块2可编程传感器17
                StrTempX = 2132
                StrTempY = 2140
            Case FlexibleSensor_Num.扩展AIN24模块2可编程传感器18
                StrTempX = 2175
                StrTempY = 2183
            Case FlexibleSensor_Num.扩展AIN24模块2可编程传感器19
                StrTempX = 2218
                StrTempY = 2226
            Case FlexibleSensor_Num.扩展AIN24模块2可编程传感器20
                StrTempX = 2261
                StrTempY = 2269
            Case FlexibleSensor_Num.扩展AIN24模块2可编程传感器21
                StrTempX = 2304
                StrTempY = 2312
            Case FlexibleSensor_Num.扩展AIN24模块2可编程传感器22
                StrTempX = 2347
                StrTempY = 2355
            Case FlexibleSensor_Num.扩展AIN24模块2可编程传感器23
                StrTempX = 2390
                StrTempY = 2398
            Case FlexibleSensor_Num.扩展AIN24模块2可编程传感器24
                StrTempX = 2433
                StrTempY = 2441
        End Select
    End Sub
End Class
