' Displays a binary log file as paged chart curves and as a panel of values for each record. On
' import, the code reads fixed-size records of 750 little-endian 16-bit words into DisplayData.
' SetValue then rescales selected columns in place and fills DisplayLabel with text for special
' raw values. Up to three list items can be ticked; each tick is kept in one of three persisted
' settings slots tied to chart series 0 to 2, and LoadCurve draws that column for the current page
' while SetTChart_MaxMin fits the axes. Paging, search and page-size changes move LoadFirstNum and
' redraw every occupied slot through LoadAllCurve. A chart click fills the value labels and alarm
' lists for the clicked record, and the export button writes all records to CSV.
Imports System.IO
Imports System.Text
Imports NorleNix


Public Class Frm_ReadLog
    ''' <summary>
    ''' Full path of the last file chosen in the import dialog, also shown in Label10.
    ''' </summary>
    Private FileName As String
    ''' <summary>
    ''' False until the first import finishes. ItemChecked and the page-size handler return early
    ''' while it is False, and ItemChecked also clears it briefly so that the event raised by its
    ''' own uncheck is ignored.
    ''' </summary>
    Private FileLoad As Boolean = False
    ''' <summary>
    ''' Vertical range found by SetTChart_MaxMin and by LoadCurve(); both start at 0, so the range
    ''' always includes zero.
    ''' </summary>
    Private MinY As Integer
    Private MaxY As Integer
    ''' <summary>
    ''' Raw bytes of the imported file, trimmed to a whole number of records before decoding.
    ''' </summary>
    Private Buffer() As Byte
    ''' <summary>
    ''' One row per record and one column per 16-bit word (DataCount columns). After SetValue, the
    ''' selected columns hold scaled values instead of raw words.
    ''' </summary>
    Private DisplayData As Double(,)
    ''' <summary>
    ''' Same shape as DisplayData. A non-empty entry replaces the number wherever that value is
    ''' shown, plotted as a point label or exported.
    ''' </summary>
    Private DisplayLabel As String(,)
    ''' <summary>
    ''' Number of 16-bit words in one record, so each record takes DataCount * 2 = 1500 bytes of the
    ''' file.
    ''' </summary>
    Private DataCount As Integer = 750
    ''' <summary>
    ''' Row index of the first record on the current page; after paging, search or a page-size
    ''' change it is always a multiple of PageDisplayCount.
    ''' </summary>
    Private LoadFirstNum As Integer
    Private PointCount As Integer
    ''' <summary>
    ''' Records per chart page. Starts at 300 and is replaced by the page-size combo box, including
    ''' the change raised when Load selects its first entry.
    ''' </summary>
    Private PageDisplayCount As Integer = 300
    ''' <summary>
    ''' Number of points LoadCurve put on the last series it filled; SetTChart_MaxMin scans that
    ''' many points in each occupied series.
    ''' </summary>
    Private LoadDisplayCount As Integer
    ''' <summary>
    ''' Base button size in pixels, set in Load; the hover handlers grow buttons by 3 pixels beyond
    ''' it.
    ''' </summary>
    Private picW As Integer
    Private picH As Integer
    ''' <summary>
    ''' Chart point position under the mouse at press time, kept so mouse-up can measure the dragged
    ''' span.
    ''' </summary>
    Private beginIndex As Integer
    ''' <summary>
    ''' Number of points between press and release; OnZoom shows point marks only when this is under
    ''' 30.
    ''' </summary>
    Private selCount As Integer


    '曲线临时数组
    Private arrX(PageDisplayCount - 1) As Integer
    ''' <summary>
    ''' Field initializers run once at construction, so these buffers keep the starting page size of
    ''' 300 entries even after PageDisplayCount changes.
    ''' </summary>
    Private arrY0(PageDisplayCount - 1) As Double
    Private arrY1(PageDisplayCount - 1) As Double
    Private arrY2(PageDisplayCount - 1) As Double

    Private Sub Frm_ReadLog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Setting ComboBox1.SelectedIndex raises SelectedIndexChanged, which takes
        ' PageDisplayCount from the first entry and exits because no file is loaded yet.
        Linguister()
        ComboBox1.SelectedIndex = 0

        Label10.Text = ""
        Label8.Text = ""
        picW = 39
        picH = 25
        ListView1.Enabled = False

        ' Items are built before any file exists; the list stays disabled until an import sets
        ' FileLoad.
        HXZAdd_Item(ListView1)
        Initlbl()
        ' The chart starts with only series 0 active and empty, on a default frame of 0 to 3000 by
        ' 0 to page size plus 1.
        AxTChart1.Series(0).Active = True
        AxTChart1.Series(1).Active = False
        AxTChart1.Series(2).Active = False
        AxTChart1.Series(0).Clear()
        AxTChart1.Series(1).Clear()
        AxTChart1.Series(2).Clear()
        AxTChart1.Axis.Left.SetMinMax(0, 3000)
        AxTChart1.Axis.Bottom.SetMinMax(0, PageDisplayCount + 1)
        AxTChart1.Legend.Visible = False
        AxTChart1.Series(0).Marks.Visible = False
        AxTChart1.Series(1).Marks.Visible = False
        AxTChart1.Series(2).Marks.Visible = False
    End Sub
    '选中曲线
    Private Sub ListView1_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles ListView1.ItemChecked

        ' Ignores clicks before the first import, and ignores the event raised by the programmatic
        ' uncheck below.
        If Not FileLoad Then
            Exit Sub
        End If
        ' Makes the clicked item the only selected and focused one, whether it is being checked or
        ' unchecked.
        ListView1.SelectedItems.Clear()

        e.Item.Selected = True
        e.Item.Focused = True
        ' CheckedItems already includes the item just ticked, so a count of 4 means a fourth curve
        ' was requested. FileLoad is cleared around the uncheck so the event it raises exits at
        ' the top instead of running the uncheck branch.
        If ListView1.CheckedItems.Count >= 4 Then
            FileLoad = False
            e.Item.Checked = False
            FileLoad = True
            MsgBox(Common_9700.Info(ParaSet_9700.info_Text.最多选择3项), vbInformation, Common_9700.Info(ParaSet_9700.info_Text.提示))
            Exit Sub
        End If


        If DisplayData Is Nothing Then
            Exit Sub
        End If
        If DisplayData.Length = 0 Then
            Exit Sub
        End If
        ' A newly checked item takes the first free slot, in order 0, 1, 2. Each slot is a setting
        ' that holds a list item index, or -1 when free. It is saved at once, so the choice
        ' survives a restart and is replayed on the next import. Example: slot 0 holds item 5 and
        ' slots 1 and 2 are free; checking item 9 stores 9 in HXZSeries1 and draws it on series 1.
        If e.Item.Checked Then
            If My.Settings.HXZSeries0 = -1 Then
                My.Settings.HXZSeries0 = e.Item.Index
                My.Settings.Save()
                LoadCurve(AxTChart1.Series(0), e.Item.Index)
                AxTChart1.Series(0).Active = True
                AxTChart1.Series(0).Title = e.Item.Text
                SetTChart_MaxMin()

            ElseIf My.Settings.HXZSeries1 = -1 Then
                My.Settings.HXZSeries1 = e.Item.Index
                My.Settings.Save()
                LoadCurve(AxTChart1.Series(1), e.Item.Index)
                AxTChart1.Series(1).Active = True
                AxTChart1.Series(1).Title = e.Item.Text
                SetTChart_MaxMin()

            ElseIf My.Settings.HXZSeries2 = -1 Then
                My.Settings.HXZSeries2 = e.Item.Index
                My.Settings.Save()
                LoadCurve(AxTChart1.Series(2), e.Item.Index)
                AxTChart1.Series(2).Active = True
                AxTChart1.Series(2).Title = e.Item.Text
                SetTChart_MaxMin()
            Else

            End If
        Else
            ' Unchecking frees every slot that holds this item index and hides the matching
            ' series; the series keeps its points but is no longer shown.
            If My.Settings.HXZSeries0 = e.Item.Index Then
                My.Settings.HXZSeries0 = -1
                My.Settings.Save()
                AxTChart1.Series(0).Active = False
            End If
            If My.Settings.HXZSeries1 = e.Item.Index Then
                My.Settings.HXZSeries1 = -1
                My.Settings.Save()
                AxTChart1.Series(1).Active = False
            End If
            If My.Settings.HXZSeries2 = e.Item.Index Then
                My.Settings.HXZSeries2 = -1
                My.Settings.Save()
                AxTChart1.Series(2).Active = False
            End If
            SetTChart_MaxMin()
            ' When all three slots are free, series 0 is shown empty so the chart keeps a visible
            ' frame with default axes, the same state as after Load.
            If My.Settings.HXZSeries0 = -1 And My.Settings.HXZSeries1 = -1 And My.Settings.HXZSeries2 = -1 Then
                AxTChart1.Series(0).Active = True
                AxTChart1.Series(0).Clear()
                AxTChart1.Axis.Left.SetMinMax(0, 3000)
                AxTChart1.Axis.Bottom.SetMinMax(0, PageDisplayCount + 1)
                AxTChart1.Legend.Visible = False
            End If
        End If
    End Sub

    '加载数据曲线
    Private Sub LoadCurve(ByRef Series As TeeChart.ISeries, ByVal checkItemID As Integer)
        ' Fills one series with the current page of the column mapped to list item checkItemID,
        ' taking the column index from the HXZItem_Info in the item's Tag. X values are record
        ' numbers counted from 1, so a click at chart x maps back to row x - 1.
        If DisplayData Is Nothing Then
            Exit Sub
        End If
        If DisplayData.Length = 0 Then
            Exit Sub
        End If
        ' If the page start is at or past the last row, the series is left untouched.
        If LoadFirstNum >= DisplayData.GetLength(0) Then
            Exit Sub
        End If
        ' Last, partial page: only the remaining rows are plotted. Example: 650 records with
        ' LoadFirstNum 600 give 50 points with x from 601 to 650, and LoadDisplayCount becomes 50.
        If DisplayData.GetLength(0) - LoadFirstNum < PageDisplayCount Then
            Dim TmpValue(DisplayData.GetLength(0) - LoadFirstNum - 1) As Short
            Dim TmpData(DisplayData.GetLength(0) - LoadFirstNum - 1) As Double
            LoadDisplayCount = DisplayData.GetLength(0) - LoadFirstNum
            For i As Integer = LoadFirstNum To DisplayData.GetLength(0) - 1
                TmpValue(i - LoadFirstNum) = (i + 1)
                TmpData(i - LoadFirstNum) = DisplayData(i, ListView1.Items(checkItemID).Tag.ArrItem_Index)
            Next
            Series.Clear()
            Series.AddArray(TmpValue.Length, TmpData, TmpValue)
            Series.Active = True
            Series.Title = ListView1.Items(checkItemID).Text
            AxTChart1.Legend.Visible = True
            ' A row with a DisplayLabel entry shows that text as its point label instead of the
            ' number.
            For i As Integer = 0 To TmpValue.Length - 1
                If Not DisplayLabel(LoadFirstNum + i, ListView1.Items(checkItemID).Tag.ArrItem_Index) = "" Then
                    Series.PointLabel(i) = DisplayLabel(LoadFirstNum + i, ListView1.Items(checkItemID).Tag.ArrItem_Index)
                End If
            Next
        Else
            ' Full page: exactly PageDisplayCount rows starting at LoadFirstNum. Example:
            ' LoadFirstNum 300 with 300 per page plots x from 301 to 600.
            Dim TmpValue(PageDisplayCount - 1) As Short
            Dim TmpData(PageDisplayCount - 1) As Double
            LoadDisplayCount = PageDisplayCount
            Series.Clear()
            For i As Integer = LoadFirstNum To LoadFirstNum + PageDisplayCount - 1
                TmpValue(i - LoadFirstNum) = (i + 1)
                TmpData(i - LoadFirstNum) = DisplayData(i, ListView1.Items(checkItemID).Tag.ArrItem_Index)
            Next
            Series.AddArray(TmpValue.Length, TmpData, TmpValue)
            Series.Active = True
            Series.Title = ListView1.Items(checkItemID).Text
            AxTChart1.Legend.Visible = True
            For i As Integer = 0 To TmpValue.Length - 1
                If Not DisplayLabel(LoadFirstNum + i, ListView1.Items(checkItemID).Tag.ArrItem_Index) = "" Then
                    Series.PointLabel(i) = DisplayLabel(LoadFirstNum + i, ListView1.Items(checkItemID).Tag.ArrItem_Index)
                End If
            Next
        End If
    End Sub

    '设置曲线最大最小值U
    Private Sub SetTChart_MaxMin()
        ' Fits the left axis to all occupied slots over the first LoadDisplayCount points and
        ' aligns the bottom axis with the current page. It relies on LoadCurve having just filled
        ' the series and set LoadDisplayCount.
        If DisplayData Is Nothing Then
            Exit Sub
        End If
        If DisplayData.Length = 0 Then
            Exit Sub
        End If
        ' Both bounds start at 0, so the range always contains zero; because the fields are
        ' Integer, each point value is rounded when stored.
        MinY = 0
        MaxY = 0
        For i As Integer = 0 To LoadDisplayCount - 1
            If Not My.Settings.HXZSeries0 = -1 Then
                If AxTChart1.Series(0).PointValue(i) < MinY Then
                    MinY = AxTChart1.Series(0).PointValue(i)
                End If
                If AxTChart1.Series(0).PointValue(i) > MaxY Then
                    MaxY = AxTChart1.Series(0).PointValue(i)
                End If
            End If
            If Not My.Settings.HXZSeries1 = -1 Then
                If AxTChart1.Series(1).PointValue(i) < MinY Then
                    MinY = AxTChart1.Series(1).PointValue(i)
                End If
                If AxTChart1.Series(1).PointValue(i) > MaxY Then
                    MaxY = AxTChart1.Series(1).PointValue(i)
                End If
            End If
            If Not My.Settings.HXZSeries2 = -1 Then
                If AxTChart1.Series(2).PointValue(i) < MinY Then
                    MinY = AxTChart1.Series(2).PointValue(i)
                End If
                If AxTChart1.Series(2).PointValue(i) > MaxY Then
                    MaxY = AxTChart1.Series(2).PointValue(i)
                End If
            End If
        Next
        ' MaxY has a floor of 300. Example: values from 0 to 250 give MaxY 300 and a left axis
        ' from -10 to 360; a peak of 1000 gives -10 to 1200.
        If MaxY < 300 Then
            MaxY = 300
        End If
        AxTChart1.Axis.Left.SetMinMax(MinY - 10, MaxY * 1.2)
        ' Example: LoadFirstNum 300 with 300 per page shows x from 300 to 600, which covers the
        ' record numbers 301 to 600 plotted by LoadCurve.
        AxTChart1.Axis.Bottom.SetMinMax(LoadFirstNum, LoadFirstNum + PageDisplayCount)
        ' Point marks stay off after a redraw; OnZoom turns them on only for narrow selections.
        AxTChart1.Series(0).Marks.Visible = False
        AxTChart1.Series(1).Marks.Visible = False
        AxTChart1.Series(2).Marks.Visible = False
    End Sub

    '初始化标签
    Private Sub Initlbl()
        ' Resets every value label to a placeholder and empties the seven alarm lists, so nothing
        ' from an earlier record or file stays visible after an import.
        lblTime.Text = "XX-XX-XX 00:00:00"
        lbl_sd_UAB.Text = "---"
        lbl_sd_UBC.Text = "---"
        lbl_sd_UCA.Text = "---"
        lbl_sd_UA.Text = "---"
        lbl_sd_UB.Text = "---"
        lbl_sd_UC.Text = "---"
        lbl_sd_HZ.Text = "---"

        lbl_fd_UAB.Text = "---"
        lbl_fd_UBC.Text = "---"
        lbl_fd_UCA.Text = "---"
        lbl_fd_UA.Text = "---"
        lbl_fd_UB.Text = "---"
        lbl_fd_UC.Text = "---"
        lbl_fd_HZ.Text = "---"

        lbl_dl_A.Text = "---"
        lbl_dl_B.Text = "---"
        lbl_dl_C.Text = "---"
        lbl_dl_Negative.Text = "---"
        lbl_dl_Earth.Text = "---"

        lbl_KW.Text = "---"
        lbl_Kvar.Text = "---"
        lbl_KV.Text = "---"
        lbl_PF.Text = "---"

        lbl_speed.Text = "---"
        lbl_DY_Battery.Text = "---"
        lbl_DY_Charger.Text = "---"

        lbl_Temp.Text = "---"
        lbl_Oil.Text = "---"
        lbl_Level.Text = "---"
        lbl_kbc1.Text = "---"
        lbl_kbc2.Text = "---"

        lbl_CoolantLevel.Text = "---"
        lbl_OilTemperature.Text = "---"
        lbl_CoolantPressure.Text = "---"
        lbl_FuelPressure.Text = "---"
        lbl_FuelTemperature.Text = "---"
        lbl_InletTemperature.Text = "---"
        lbl_ExhaustTemperature.Text = "---"
        lbl_TurboPressure.Text = "---"
        lbl_FuelConsumption.Text = "---"

        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
        ListBox4.Items.Clear()
        ListBox7.Items.Clear()
        ListSafetyTrip.Items.Clear()
        ListSafetyStop.Items.Clear()
    End Sub

    '加载数据
    Private Sub LoadValue(ByVal index As Integer)
        ' Shows one record in the value panel. The timestamp reads columns 331, 332, 333, 335, 336
        ' and 337 as year offset, month, day, hour, minute and second; column 334 is not read.
        ' Each part is padded to two digits, and year and month keep only their last two digits,
        ' so 7 becomes 07 and 123 becomes 23.
        Dim s As String = "20" & Strings.Right(Format(DisplayData(index, 331), "00"), 2)
        s = s & "-" & Strings.Right(Format(DisplayData(index, 332), "00"), 2)
        s = s & "-" & Format(DisplayData(index, 333), "00")
        s = s & " " & Format(DisplayData(index, 335), "00")
        s = s & ":" & Format(DisplayData(index, 336), "00")
        s = s & ":" & Format(DisplayData(index, 337), "00")
        lblTime.Text = s
        ' SetValue has already scaled the values from here up to column 249, so they are printed
        ' as stored with a unit added.
        lbl_sd_UAB.Text = CStr(DisplayData(index, 155)) & " V"
        lbl_sd_UBC.Text = CStr(DisplayData(index, 157)) & " V"
        lbl_sd_UCA.Text = CStr(DisplayData(index, 159)) & " V"
        lbl_sd_UA.Text = CStr(DisplayData(index, 161)) & " V"
        lbl_sd_UB.Text = CStr(DisplayData(index, 163)) & " V"
        lbl_sd_UC.Text = CStr(DisplayData(index, 165)) & " V"
        lbl_sd_HZ.Text = CStr(DisplayData(index, 170)) & " Hz"

        lbl_fd_UAB.Text = CStr(DisplayData(index, 175)) & " V"
        lbl_fd_UBC.Text = CStr(DisplayData(index, 177)) & " V"
        lbl_fd_UCA.Text = CStr(DisplayData(index, 179)) & " V"
        lbl_fd_UA.Text = CStr(DisplayData(index, 181)) & " V"
        lbl_fd_UB.Text = CStr(DisplayData(index, 183)) & " V"
        lbl_fd_UC.Text = CStr(DisplayData(index, 185)) & " V"
        lbl_fd_HZ.Text = CStr(DisplayData(index, 190)) & " Hz"

        lbl_dl_A.Text = CStr(DisplayData(index, 201)) & " A"
        lbl_dl_B.Text = CStr(DisplayData(index, 202)) & " A"
        lbl_dl_C.Text = CStr(DisplayData(index, 203)) & " A"
        lbl_dl_Negative.Text = CStr(DisplayData(index, 239)) & " A"
        lbl_dl_Earth.Text = CStr(DisplayData(index, 204)) & " A"

        lbl_KW.Text = CStr(DisplayData(index, 215)) & " kW"
        lbl_Kvar.Text = CStr(DisplayData(index, 223)) & " kvar"
        lbl_KV.Text = CStr(DisplayData(index, 231)) & " kVA"
        lbl_PF.Text = CStr(DisplayData(index, 236))

        lbl_speed.Text = CStr(DisplayData(index, 247)) & " r/min"
        lbl_DY_Battery.Text = CStr(DisplayData(index, 248)) & " V"
        lbl_DY_Charger.Text = CStr(DisplayData(index, 249)) & " V"

        ' Columns handled by SetValue_2 go through Setlbl, so their replacement text appears
        ' instead of the stored 0.
        lbl_Temp.Text = Setlbl(index, 255) & " °C"
        lbl_Oil.Text = Setlbl(index, 257) & " kPa"
        lbl_Level.Text = Setlbl(index, 259) & " %"

        lbl_kbc1.Text = Setlbl(index, 261)
        lbl_kbc2.Text = Setlbl(index, 263)

        lbl_CoolantLevel.Text = Setlbl(index, 268) & " %"
        lbl_OilTemperature.Text = Setlbl(index, 269) & " °C"
        lbl_CoolantPressure.Text = Setlbl(index, 270) & " kPa"
        lbl_FuelPressure.Text = Setlbl(index, 271) & " kPa"
        lbl_FuelTemperature.Text = Setlbl(index, 272) & " °C"
        lbl_InletTemperature.Text = Setlbl(index, 273) & " °C"
        lbl_ExhaustTemperature.Text = Setlbl(index, 274) & " °C"
        lbl_TurboPressure.Text = Setlbl(index, 275) & " kPa"
        lbl_FuelConsumption.Text = Setlbl(index, 276) & " L"
    End Sub

    ''' <summary>
    ''' Returns the DisplayLabel text for the cell when SetValue_2 set one, and otherwise the stored
    ''' number as text.
    ''' </summary>
    Private Function Setlbl(ByVal index As Integer, ByVal arrId As Integer) As String
        If Not DisplayLabel(index, arrId) = "" Then
            Return DisplayLabel(index, arrId)
        Else
            Return CStr(DisplayData(index, arrId))
        End If
    End Function

    '鼠标按下
    Private Sub AxTChart1_OnMouseDown(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseDownEvent) Handles AxTChart1.OnMouseDown
        ' CalcPosPoint turns the pixel position into a bottom-axis value, which is rounded to an
        ' Integer here. Since LoadCurve plots row r at x = r + 1, index - 1 is the row, and the
        ' check keeps it within 0 to rows - 1. Example: a click at x 301 shows row 300.
        Dim index As Integer = AxTChart1.Axis.Bottom.CalcPosPoint(e.x)
        beginIndex = index
        If Not DisplayData Is Nothing Then
            If Not DisplayData.Length = 0 Then
                If index > 0 And index <= DisplayData.GetLength(0) Then
                    LoadValue(index - 1)
                    AlarmsDisplay(index - 1)
                End If
            End If
        End If
    End Sub

    '鼠标弹起
    Private Sub AxTChart1_OnMouseUp(ByVal sender As Object, ByVal e As AxTeeChart.ITChartEvents_OnMouseUpEvent) Handles AxTChart1.OnMouseUp
        ' Span of the drag in axis units, measured from the press position stored in beginIndex.
        selCount = CInt(AxTChart1.Axis.Bottom.CalcPosPoint(e.x)) - beginIndex
        System.Diagnostics.Debug.Print(CStr(selCount))
    End Sub

    '加载报警
    Private Sub AlarmsDisplay(ByVal index As Integer)
        ' Fills each alarm list from its own block of 15 consecutive columns. Each call clears and
        ' refills only its own list, so the order of the calls does not matter.
        Call GetAlarms(ListBox1, 1, 15, index)
        Call GetAlarms(ListBox4, 91, 105, index)
        Call GetAlarms(ListBox2, 16, 30, index)
        Call GetAlarms(ListBox3, 31, 45, index)
        Call GetAlarms(ListSafetyTrip, 61, 75, index)
        Call GetAlarms(ListSafetyStop, 46, 60, index)
        Call GetAlarms(ListBox7, 76, 90, index)
    End Sub

    ''' <summary>
    ''' Adds one string for each bit that SharedFun.BitUshortN reports for bits 0 to 15 of each
    ''' column from startID to endID. These columns sit below 155, so SetValue never touched them
    ''' and they still hold raw words. The text index is (k - startID) * 16 + j, so every list reads
    ''' the same table from index 0 up to 239. Example: in the 91 to 105 block, bit 5 of column 93
    ''' gives (93 - 91) * 16 + 5 = 37.
    ''' </summary>
    Private Sub GetAlarms(ByRef listboxAlarm As ListBox, ByVal startID As UShort, ByVal endID As UShort, ByVal index As Integer)
        ' Cleared first, so switching records never leaves alarms from the previous record behind.
        listboxAlarm.Items.Clear()
        For k As UShort = startID To endID
            For j As Integer = 0 To 15
                If SharedFun.BitUshortN(CUShort(DisplayData(index, k)), CUShort(j)) Then
                    ' Simplified and traditional Chinese each have their own table; every other
                    ' language setting uses the English table.
                    If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
                        listboxAlarm.Items.Add(ParaSet_9700.AlarmStr_C((k - startID) * 16 + j))
                    ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
                        listboxAlarm.Items.Add(ParaSet_9700.AlarmStr_TW((k - startID) * 16 + j))
                    Else
                        listboxAlarm.Items.Add(ParaSet_9700.AlarmStr_E((k - startID) * 16 + j))
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Builds one Int32 from the column pair id and id + 1 through SharedFun.CU16toInt32, passing
    ''' column id + 1 first and column id second; SetValue then divides the result by 10.
    ''' </summary>
    Private Function SetValue_1(ByVal i As Integer, ByVal id As Integer) As Integer
        Return SharedFun.CU16toInt32(DisplayData(i, id + 1), DisplayData(i, id), True)
    End Function

    ''' <summary>
    ''' Scales one cell in place by dividing it by BL. The special raw values 32766 and 32767 are
    ''' handled differently: the cell is set to 0 and DisplayLabel gets ### or +++. Example with BL
    ''' 10: raw 1234 becomes 123.4 with an empty label, and raw 32767 becomes 0 labelled +++.
    ''' Everywhere else the label is shown in preference to the 0.
    ''' </summary>
    Private Sub SetValue_2(ByVal i As Integer, ByVal id As Integer, Optional ByVal BL As Short = 1)
        If DisplayData(i, id) = 32766 Or DisplayData(i, id) = 32767 Then
            DisplayLabel(i, id) = IIf(DisplayData(i, id) = 32766, "###", "+++")
            DisplayData(i, id) = 0
        Else
            DisplayData(i, id) = DisplayData(i, id) / BL
            DisplayLabel(i, id) = ""
        End If
    End Sub

    ''' <summary>
    ''' Converts raw words to display values in place for every record, so it must run exactly once
    ''' per import; a second run would scale the already scaled numbers again. Columns not listed
    ''' here, including the alarm and timestamp columns, keep their raw values. DisplayData must
    ''' already be allocated, as Button6 does just before the call.
    ''' </summary>
    Public Sub SetValue()
        If DisplayData.Length = 0 Then
            Exit Sub
        End If
        For i As Integer = 0 To DisplayData.GetLength(0) - 1
            ' Each pair such as 155 and 156 forms one value that is divided by 10, so a combined
            ' 2305 becomes 230.5. Only the lower column of each pair is overwritten.
            DisplayData(i, 155) = SetValue_1(i, 155) / 10
            DisplayData(i, 157) = SetValue_1(i, 157) / 10
            DisplayData(i, 159) = SetValue_1(i, 159) / 10
            DisplayData(i, 161) = SetValue_1(i, 161) / 10
            DisplayData(i, 163) = SetValue_1(i, 163) / 10
            DisplayData(i, 165) = SetValue_1(i, 165) / 10
            ' Single-column values go through SharedFun.Cint16 before scaling; the divisor here is
            ' 100, so 5000 from Cint16 becomes 50.
            DisplayData(i, 170) = SharedFun.Cint16(DisplayData(i, 170)) / 100
            DisplayData(i, 175) = SetValue_1(i, 175) / 10
            DisplayData(i, 177) = SetValue_1(i, 177) / 10
            DisplayData(i, 179) = SetValue_1(i, 179) / 10
            DisplayData(i, 181) = SetValue_1(i, 181) / 10
            DisplayData(i, 183) = SetValue_1(i, 183) / 10
            DisplayData(i, 185) = SetValue_1(i, 185) / 10
            DisplayData(i, 190) = SharedFun.Cint16(DisplayData(i, 190)) / 100
            DisplayData(i, 201) = SharedFun.Cint16(DisplayData(i, 201)) / 10
            DisplayData(i, 202) = SharedFun.Cint16(DisplayData(i, 202)) / 10
            DisplayData(i, 203) = SharedFun.Cint16(DisplayData(i, 203)) / 10
            DisplayData(i, 239) = SharedFun.Cint16(DisplayData(i, 239)) / 10
            DisplayData(i, 204) = SharedFun.Cint16(DisplayData(i, 204)) / 10
            DisplayData(i, 215) = SetValue_1(i, 215) / 10
            DisplayData(i, 223) = SetValue_1(i, 223) / 10
            DisplayData(i, 231) = SetValue_1(i, 231) / 10
            ' A divisor of 1000 gives three decimals, so 850 from Cint16 becomes 0.85.
            DisplayData(i, 236) = SharedFun.Cint16(DisplayData(i, 236)) / 1000
            ' Converted by Cint16 but not divided.
            DisplayData(i, 247) = SharedFun.Cint16(DisplayData(i, 247))
            DisplayData(i, 248) = SharedFun.Cint16(DisplayData(i, 248)) / 10
            DisplayData(i, 249) = SharedFun.Cint16(DisplayData(i, 249)) / 10
            ' Columns 255 to 276 may hold the special values handled by SetValue_2; the calls with
            ' a third argument of 10 keep one decimal.
            SetValue_2(i, 255)
            SetValue_2(i, 257)
            SetValue_2(i, 259)
            SetValue_2(i, 261)
            SetValue_2(i, 263)
            SetValue_2(i, 268)
            SetValue_2(i, 269)
            SetValue_2(i, 270, 10)
            SetValue_2(i, 271, 10)
            SetValue_2(i, 272)
            SetValue_2(i, 273)
            SetValue_2(i, 274, 10)
            SetValue_2(i, 275, 10)
            SetValue_2(i, 276, 10)
        Next
    End Sub

    ''' <summary>
    ''' Adds one list item for each display name in the current language. Each Tag holds an
    ''' HXZItem_Info whose ArrItem_Index comes from IndexArrs at the same position, so IndexArrs
    ''' needs at least as many entries as the name table. The item index equals ii, and that index
    ''' is what the series slots in My.Settings store.
    ''' </summary>
    Private Sub HXZAdd_Item(ByVal Lvw As ListView)
        Lvw.Items.Clear()
        Dim ii As Integer = 0
        Dim arr() As String

        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            arr = HXZ_Display_Item_C
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            arr = HXZ_Display_Item_TW
        Else
            arr = HXZ_Display_Item_E
        End If

        Dim Item As ListViewItem
        Dim ItemInfo As HXZItem_Info
        For ii = 0 To arr.Length - 1
            Item = New ListViewItem(arr(ii))
            ItemInfo.ListviewItem_ID = ii
            ItemInfo.ArrItem_Index = IndexArrs(ii)
            ItemInfo.Series_ID = -1
            Item.Tag = ItemInfo
            Lvw.Items.Add(Item)
        Next
    End Sub

    '导入文件
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button6.Click
        ' The search picker is reset to the current time on every click, even when the dialog is
        ' then cancelled.
        DateTimePicker1.Value = Now
        Dim OpenFileDialog1 As New OpenFileDialog
        OpenFileDialog1.Filter = "DAT files (*.DAT)|*.DAT|All files (*.*)|*.*"
        OpenFileDialog1.RestoreDirectory = True
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            FileName = OpenFileDialog1.FileName
            Label10.Text = FileName
            Buffer = My.Computer.FileSystem.ReadAllBytes(FileName)

            ' Clears the value panel and alarm lists of any earlier record before new data
            ' replaces the arrays.
            Initlbl()

            ' The record count is the byte count divided by 1500 with the remainder dropped. A
            ' trailing partial record is trimmed from Buffer so the decode loop reads only whole
            ' records. Example: 4600 bytes give 3 records and a 4500-byte buffer.
            ReDim DisplayData(Buffer.Length \ (DataCount * 2) - 1, DataCount - 1)
            ReDim DisplayLabel(Buffer.Length \ (DataCount * 2) - 1, DataCount - 1)
            If Not (Buffer.Length Mod (DataCount * 2)) = 0 Then
                ReDim Preserve Buffer((Buffer.Length \ (DataCount * 2)) * (DataCount * 2) - 1)
            End If

            ' Each byte pair is a little-endian word, low byte first and high byte shifted left by
            ' 8; bytes 0x34 then 0x12 give 0x1234. The row is i \ 1500, and k walks the 750
            ' columns, wrapping to 0 at each new record.
            Dim k As Integer = 0
            For i As Integer = 0 To Buffer.Length - 1 Step 2
                DisplayData(i \ (DataCount * 2), k) = CType(Buffer(i) + (CType(Buffer(i + 1), UShort) << 8), UShort)
                k += 1
                If k = DataCount Then
                    k = 0
                End If
            Next
            ' The page count rounds up. Example: 650 records at 300 per page leave 650 mod 300 =
            ' 50, so the label reads 1/3; 600 records read 1/2.
            If DisplayData.GetLength(0) Mod PageDisplayCount = 0 Then
                Label8.Text = "1/" & CStr(DisplayData.GetLength(0) \ PageDisplayCount)
            Else
                Label8.Text = "1/" & CStr(DisplayData.GetLength(0) \ PageDisplayCount + 1)
            End If
            ' Scaling runs once here, before any curve or label reads the data.
            SetValue()
            LoadFirstNum = 0
            ' Restores the curves saved in the three slots. On the first import FileLoad is still
            ' False, so the ItemChecked events raised by these checks exit at once instead of
            ' reassigning slots.
            If Not My.Settings.HXZSeries0 = -1 Then
                ListView1.Items(My.Settings.HXZSeries0).Checked = True
                LoadCurve(AxTChart1.Series(0), My.Settings.HXZSeries0)
            Else
                AxTChart1.Series(0).Active = False
            End If
            If Not My.Settings.HXZSeries1 = -1 Then
                ListView1.Items(My.Settings.HXZSeries1).Checked = True
                LoadCurve(AxTChart1.Series(1), My.Settings.HXZSeries1)
            Else
                AxTChart1.Series(1).Active = False
            End If
            If Not My.Settings.HXZSeries2 = -1 Then
                ListView1.Items(My.Settings.HXZSeries2).Checked = True
                LoadCurve(AxTChart1.Series(2), My.Settings.HXZSeries2)
            Else
                AxTChart1.Series(2).Active = False
            End If
            ' With no slot saved, the chart returns to the empty default frame; otherwise the axes
            ' are fitted to the restored curves.
            If My.Settings.HXZSeries0 = -1 And My.Settings.HXZSeries1 = -1 And My.Settings.HXZSeries2 = -1 Then
                AxTChart1.Series(0).Active = True
                AxTChart1.Series(0).Clear()
                AxTChart1.Axis.Left.SetMinMax(0, 3000)
                AxTChart1.Axis.Bottom.SetMinMax(0, PageDisplayCount + 1)
                AxTChart1.Legend.Visible = False

            Else
                SetTChart_MaxMin()
            End If
            ' From here on the user can tick items, and ItemChecked and the page-size handler
            ' start to act.
            ListView1.Enabled = True
            FileLoad = True
        End If
    End Sub

    ''' <summary>
    ''' Redraws every occupied slot at the current LoadFirstNum and then refits the axes; the paging
    ''' buttons, search and page-size change call it after moving LoadFirstNum. Each slot's item is
    ''' checked again so the list matches the chart.
    ''' </summary>
    Private Sub LoadAllCurve()
        If Not My.Settings.HXZSeries0 = -1 Then
            ListView1.Items(My.Settings.HXZSeries0).Checked = True
            LoadCurve(AxTChart1.Series(0), My.Settings.HXZSeries0)
        End If
        If Not My.Settings.HXZSeries1 = -1 Then
            ListView1.Items(My.Settings.HXZSeries1).Checked = True
            LoadCurve(AxTChart1.Series(1), My.Settings.HXZSeries1)
        End If
        If Not My.Settings.HXZSeries2 = -1 Then
            ListView1.Items(My.Settings.HXZSeries2).Checked = True
            LoadCurve(AxTChart1.Series(2), My.Settings.HXZSeries2)
        End If
        SetTChart_MaxMin()
    End Sub

    ''' <summary>
    ''' Draws the first page of every occupied slot from scratch through the arrX and arrY buffers,
    ''' finding the vertical range while it copies values. num is the page size, or the record count
    ''' when that is smaller; for example, 120 records at 300 per page copy 120 values per slot.
    ''' </summary>
    Private Sub LoadCurve()
        AxTChart1.Series(0).Clear()
        AxTChart1.Series(1).Clear()
        AxTChart1.Series(2).Clear()
        MinY = 0
        MaxY = 0
        LoadFirstNum = 0
        Dim num As Integer
        If DisplayData.GetLength(0) < PageDisplayCount Then
            num = DisplayData.GetLength(0)
        Else
            num = PageDisplayCount
        End If
        For i As Integer = 0 To num - 1
            arrX(i) = i + 1
            If Not My.Settings.HXZSeries0 = -1 Then
                ' The Tag is read as HXZItem_Info to get the DisplayData column for this slot.
                Dim ItemInfo As HXZItem_Info = ListView1.Items(My.Settings.HXZSeries0).Tag
                Dim index_Array As UShort = ItemInfo.ArrItem_Index
                arrY0(i) = DisplayData(i, index_Array)
                If arrY0(i) < MinY Then
                    MinY = arrY0(i)
                End If
                If arrY0(i) > MaxY Then
                    MaxY = arrY0(i)
                End If
            End If
            If Not My.Settings.HXZSeries1 = -1 Then
                Dim ItemInfo As HXZItem_Info = ListView1.Items(My.Settings.HXZSeries1).Tag
                Dim index_Array As UShort = ItemInfo.ArrItem_Index
                arrY1(i) = DisplayData(i, index_Array)
                If arrY1(i) < MinY Then
                    MinY = arrY1(i)
                End If
                If arrY1(i) > MaxY Then
                    MaxY = arrY1(i)
                End If
            End If
            If Not My.Settings.HXZSeries2 = -1 Then
                Dim ItemInfo As HXZItem_Info = ListView1.Items(My.Settings.HXZSeries2).Tag
                Dim index_Array As UShort = ItemInfo.ArrItem_Index
                arrY2(i) = DisplayData(i, index_Array)
                If arrY2(i) < MinY Then
                    MinY = arrY2(i)
                End If
                If arrY2(i) > MaxY Then
                    MaxY = arrY2(i)
                End If
            End If
        Next
        If DisplayData.Length > 0 Then
            ' A minimum of 0 is moved down to -20, which gives an axis minimum of -22 (-20 * 1.1).
            If MinY = 0 Then
                MinY = -20
            End If
            ' Uses the same 300 floor as SetTChart_MaxMin, but widens the bounds by 10% below and
            ' 20% above instead of a fixed 10 below. Example: MinY -50 and MaxY 1000 give an axis
            ' from -55 to 1200.
            If MaxY < 300 Then
                MaxY = 300
            End If
            AxTChart1.Axis.Left.SetMinMax(MinY * 1.1, MaxY * 1.2)
            AxTChart1.Axis.Bottom.SetMinMax(0, PageDisplayCount + 1)

            ' Each occupied slot gets its buffer, title and point labels; the series of a free
            ' slot is hidden.
            If Not My.Settings.HXZSeries0 = -1 Then
                ListView1.Items(My.Settings.HXZSeries0).Checked = True
                AxTChart1.Series(0).AddArray(arrX.Length, arrY0, arrX)

                AxTChart1.Series(0).Active = True
                AxTChart1.Series(0).Title = ListView1.Items(My.Settings.HXZSeries0).Text
                AxTChart1.Legend.Visible = True
                Dim ItemInfo As HXZItem_Info = ListView1.Items(My.Settings.HXZSeries0).Tag
                Dim index_Array As UShort = ItemInfo.ArrItem_Index
                For i As Integer = 0 To num - 1
                    If Not DisplayLabel(i, index_Array) = "" Then
                        AxTChart1.Series(0).PointLabel(i) = DisplayLabel(i, index_Array)
                    End If
                Next
            Else
                AxTChart1.Series(0).Active = False
            End If

            If Not My.Settings.HXZSeries1 = -1 Then
                ListView1.Items(My.Settings.HXZSeries1).Checked = True
                AxTChart1.Series(1).AddArray(arrX.Length, arrY1, arrX)

                AxTChart1.Series(1).Active = True
                AxTChart1.Series(1).Title = ListView1.Items(My.Settings.HXZSeries1).Text
                AxTChart1.Legend.Visible = True
                Dim ItemInfo As HXZItem_Info = ListView1.Items(My.Settings.HXZSeries1).Tag
                Dim index_Array As UShort = ItemInfo.ArrItem_Index
                For i As Integer = 0 To num - 1
                    If Not DisplayLabel(i, index_Array) = "" Then
                        AxTChart1.Series(1).PointLabel(i) = DisplayLabel(i, index_Array)
                    End If
                Next
            Else
                AxTChart1.Series(1).Active = False
            End If

            If Not My.Settings.HXZSeries2 = -1 Then
                ListView1.Items(My.Settings.HXZSeries2).Checked = True
                AxTChart1.Series(2).AddArray(arrX.Length, arrY2, arrX)

                AxTChart1.Series(2).Active = True
                AxTChart1.Series(2).Title = ListView1.Items(My.Settings.HXZSeries2).Text
                AxTChart1.Legend.Visible = True
                Dim ItemInfo As HXZItem_Info = ListView1.Items(My.Settings.HXZSeries2).Tag
                Dim index_Array As UShort = ItemInfo.ArrItem_Index
                For i As Integer = 0 To num - 1
                    If Not DisplayLabel(i, index_Array) = "" Then
                        AxTChart1.Series(2).PointLabel(i) = DisplayLabel(i, index_Array)
                    End If
                Next
            Else
                AxTChart1.Series(2).Active = False
            End If

            ' No slot is occupied, so the chart falls back to the empty default frame.
            If My.Settings.HXZSeries0 = -1 And My.Settings.HXZSeries1 = -1 And My.Settings.HXZSeries2 = -1 Then
                AxTChart1.Series(0).Active = True
                AxTChart1.Series(0).Clear()
                AxTChart1.Axis.Left.SetMinMax(0, 3000)
                AxTChart1.Axis.Bottom.SetMinMax(0, PageDisplayCount + 1)
                AxTChart1.Legend.Visible = False
            End If
        Else
            ' A DisplayData with no elements also resets all three series to the default frame.
            AxTChart1.Series(0).Active = True
            AxTChart1.Series(1).Active = False
            AxTChart1.Series(2).Active = False
            AxTChart1.Series(0).Clear()
            AxTChart1.Series(1).Clear()
            AxTChart1.Series(2).Clear()
            AxTChart1.Axis.Left.SetMinMax(0, 3000)
            AxTChart1.Axis.Bottom.SetMinMax(0, PageDisplayCount + 1)
            AxTChart1.Legend.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Pressing shrinks the button back to its base size. Releasing raises MouseUp, which the
    ''' MouseEnter handler below also handles, and that grows the button by 3 pixels again.
    ''' </summary>
    Private Sub Button1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown
        DirectCast(sender, Button).Width = picW
        DirectCast(sender, Button).Height = picH
    End Sub

    Private Sub Button2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseDown
        DirectCast(sender, Button).Width = picW
        DirectCast(sender, Button).Height = picH
    End Sub

    Private Sub Button4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button4.MouseDown
        DirectCast(sender, Button).Width = picW
        DirectCast(sender, Button).Height = picH
    End Sub

    Private Sub Button5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button5.MouseDown
        DirectCast(sender, Button).Width = picW
        DirectCast(sender, Button).Height = picH
    End Sub

    ''' <summary>
    ''' Hover and release both show the enlarged size of picW + 3 by picH + 3, which is 42 by 28
    ''' with the values set in Load.
    ''' </summary>
    Private Sub Button1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseEnter, Button2.MouseEnter, Button4.MouseEnter, Button5.MouseEnter, Button1.MouseUp, Button2.MouseUp, Button4.MouseUp, Button5.MouseUp
        DirectCast(sender, Button).Width = picW + 3
        DirectCast(sender, Button).Height = picH + 3
    End Sub

    ''' <summary>
    ''' Leaving returns the button to the base size of 39 by 25.
    ''' </summary>
    Private Sub Button1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseLeave, Button2.MouseLeave, Button4.MouseLeave, Button5.MouseLeave
        DirectCast(sender, Button).Width = picW
        DirectCast(sender, Button).Height = picH
    End Sub

    Private Sub AxTChart1_OnUndoZoom(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxTChart1.OnUndoZoom
        ' Undoing a zoom hides the point marks on all three series again.
        AxTChart1.Series(0).Marks.Visible = False
        AxTChart1.Series(1).Marks.Visible = False
        AxTChart1.Series(2).Marks.Visible = False
    End Sub

    Private Sub AxTChart1_OnZoom(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxTChart1.OnZoom
        ' Marks appear only when selCount is under 30. Example: a drag from x 100 to x 120 gives
        ' selCount 20 and shows marks.
        If selCount < 30 Then
            AxTChart1.Series(0).Marks.Visible = True
            AxTChart1.Series(1).Marks.Visible = True
            AxTChart1.Series(2).Marks.Visible = True
        End If
    End Sub

    '下一页
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If DisplayData Is Nothing Then
            Exit Sub
        End If
        If DisplayData.Length = 0 Then
            Exit Sub
        End If
        ' Moves forward one page only when the next page would start before the last row;
        ' otherwise LoadFirstNum stays and the current page is just redrawn. Example: with 650
        ' records, going from start 300 to 600 is allowed, and from there 900 < 650 fails, so the
        ' view stays on page 3/3.
        If LoadFirstNum + PageDisplayCount < DisplayData.GetLength(0) Then
            LoadFirstNum = LoadFirstNum + PageDisplayCount
            If DisplayData.GetLength(0) Mod PageDisplayCount = 0 Then
                Label8.Text = CStr(LoadFirstNum \ PageDisplayCount + 1) & "/" & CStr(DisplayData.GetLength(0) \ PageDisplayCount)
            Else
                Label8.Text = CStr(LoadFirstNum \ PageDisplayCount + 1) & "/" & CStr(DisplayData.GetLength(0) \ PageDisplayCount + 1)
            End If
        End If
        LoadAllCurve()
    End Sub

    '上一页
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If DisplayData Is Nothing Then
            Exit Sub
        End If
        If DisplayData.Length = 0 Then
            Exit Sub
        End If
        ' Steps back one page unless that would go below row 0; the page number shown is
        ' LoadFirstNum \ PageDisplayCount + 1. Example: start 300 with 300 per page moves to 0,
        ' page 1.
        If LoadFirstNum - PageDisplayCount >= 0 Then
            LoadFirstNum = LoadFirstNum - PageDisplayCount
            If DisplayData.GetLength(0) Mod PageDisplayCount = 0 Then
                Label8.Text = CStr(LoadFirstNum \ PageDisplayCount + 1) & "/" & CStr(DisplayData.GetLength(0) \ PageDisplayCount)
            Else
                Label8.Text = CStr(LoadFirstNum \ PageDisplayCount + 1) & "/" & CStr(DisplayData.GetLength(0) \ PageDisplayCount + 1)
            End If
        End If
        LoadAllCurve()
    End Sub

    '到开始
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If DisplayData Is Nothing Then
            Exit Sub
        End If
        If DisplayData.Length = 0 Then
            Exit Sub
        End If
        ' Jumps to row 0; the total page count rounds up the same way as on import.
        LoadFirstNum = 0
        If DisplayData.GetLength(0) Mod PageDisplayCount = 0 Then
            Label8.Text = CStr(LoadFirstNum \ PageDisplayCount + 1) & "/" & CStr(DisplayData.GetLength(0) \ PageDisplayCount)
        Else
            Label8.Text = CStr(LoadFirstNum \ PageDisplayCount + 1) & "/" & CStr(DisplayData.GetLength(0) \ PageDisplayCount + 1)
        End If
        LoadAllCurve()
    End Sub

    '到结尾
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If DisplayData Is Nothing Then
            Exit Sub
        End If
        If DisplayData.Length = 0 Then
            Exit Sub
        End If
        ' Jumps to the start of the last page. Example: 650 records at 300 per page start at 650 -
        ' 650 mod 300 = 600, page 3/3. 600 records, an exact multiple, start at 600 - 300 = 300,
        ' page 2/2.
        If DisplayData.GetLength(0) Mod PageDisplayCount = 0 Then
            Label8.Text = CStr(DisplayData.GetLength(0) \ PageDisplayCount) & "/" & CStr(DisplayData.GetLength(0) \ PageDisplayCount)
            LoadFirstNum = DisplayData.GetLength(0) - PageDisplayCount
        Else
            Label8.Text = CStr(DisplayData.GetLength(0) \ PageDisplayCount + 1) & "/" & CStr(DisplayData.GetLength(0) \ PageDisplayCount + 1)
            LoadFirstNum = DisplayData.GetLength(0) - DisplayData.GetLength(0) Mod PageDisplayCount
        End If
        LoadAllCurve()
    End Sub

    Private Sub Linguister()
        ' Sets captions for simplified Chinese, traditional Chinese, or English for any other
        ' language setting; list item names and alarm texts are chosen separately in HXZAdd_Item
        ' and GetAlarms.
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            Button6.Text = "打开文件"
            Button3.Text = "搜索"
            Button8.Text = "导出CSV"
            GroupBox13.Text = "报警"
            Label4.Text = "停机报警"
            Label46.Text = "警告"
            Label6.Text = "跳闸停机报警"
            Label2.Text = "跳闸报警"
            Label18.Text = "闭锁"
            Label12.Text = "安全跳闸"
            Label16.Text = "安全跳闸停机"
            Label1.Text = "市电UAB"
            Label3.Text = "市电UBC"
            Label5.Text = "市电UCA"
            Label21.Text = "市电UA"
            Label7.Text = "市电UB"
            Label23.Text = "市电UC"
            Label9.Text = "市电频率"

            Label25.Text = "发电UAB"
            Label11.Text = "发电UBC"
            Label13.Text = "发电UCA"
            Label27.Text = "发电UA"
            Label15.Text = "发电UB"
            Label29.Text = "发电UC"
            Label17.Text = "发电频率"

            Label19.Text = "A相电流"
            Label32.Text = "B相电流"
            Label38.Text = "C相电流"
            Label14.Text = "不平衡电流"
            Label20.Text = "接地故障电流"

            Label44.Text = "总有功功率"
            Label50.Text = "总无功功率"
            Label501.Text = "总视在功率"
            Label502.Text = "平均功率因数"

            Label43.Text = "发动机转速"
            Label49.Text = "电池电压"
            Label55.Text = "充电机电压"

            Label33.Text = "温度传感器"
            Label39.Text = "油压传感器"
            Label45.Text = "液位传感器"
            Label51.Text = "可编程1传感器"
            Label57.Text = "可编程2传感器"

            Label36.Text = "冷却液位"
            Label48.Text = "机油温度"
            Label52.Text = "冷却液压力"
            Label42.Text = "燃油压力"
            Label34.Text = "燃油温度"
            Label31.Text = "进气口温度"
            Label40.Text = "排气口温度"
            Label56.Text = "涡轮压力"
            Label58.Text = "燃油消耗"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then

            Button6.Text = "打開文件"
            Button3.Text = "搜索"
            Button8.Text = "導出CSV"
            GroupBox13.Text = "報警"
            Label4.Text = "停機報警"
            Label46.Text = "警告"
            Label6.Text = "跳閘停機報警"
            Label2.Text = "跳閘報警"
            Label18.Text = "閉鎖"
            Label12.Text = "安全跳閘"
            Label16.Text = "安全跳閘停機"
            Label1.Text = "市電UAB"
            Label3.Text = "市電UBC"
            Label5.Text = "市電UCA"
            Label21.Text = "市電UA"
            Label7.Text = "市電UB"
            Label23.Text = "市電UC"
            Label9.Text = "市電頻率"

            Label25.Text = "發電UAB"
            Label11.Text = "發電UBC"
            Label13.Text = "發電UCA"
            Label27.Text = "發電UA"
            Label15.Text = "發電UB"
            Label29.Text = "發電UC"
            Label17.Text = "發電頻率"

            Label19.Text = "A相電流"
            Label32.Text = "B相電流"
            Label38.Text = "C相電流"
            Label14.Text = "不平衡電流"
            Label20.Text = "接地故障電流"

            Label44.Text = "總有功功率"
            Label50.Text = "總無功功率"
            Label501.Text = "總視在功率"
            Label502.Text = "平均功率因數"

            Label43.Text = "發動機轉速"
            Label49.Text = "電池電壓"
            Label55.Text = "充電機電壓"

            Label33.Text = "溫度感測器"
            Label39.Text = "油壓感測器"
            Label45.Text = "液位感測器"
            Label51.Text = "可程式設計1感測器"
            Label57.Text = "可程式設計2感測器"

            Label36.Text = "冷卻液位"
            Label48.Text = "機油溫度"
            Label52.Text = "冷卻液壓力"
            Label42.Text = "燃油壓力"
            Label34.Text = "燃油溫度"
            Label31.Text = "進氣口溫度"
            Label40.Text = "排氣口溫度"
            Label56.Text = "渦輪壓力"
            Label58.Text = "燃油消耗"

        Else
            Button6.Text = "&Open File"
            Button3.Text = "&Search"
            Button8.Text = "Export CSV"
            GroupBox13.Text = "Alarms"
            Label4.Text = "Shutdown"
            Label46.Text = "Warn"
            Label6.Text = "Trip and Stop"
            Label2.Text = "Trip"
            Label18.Text = "Block"
            Label12.Text = "Safety Trip"
            Label16.Text = "Safety Stop"
            Label1.Text = "Mains UAB"
            Label3.Text = "Mains UBC"
            Label5.Text = "Mains UCA"
            Label21.Text = "Mains UA"
            Label7.Text = "Mains UB"
            Label23.Text = "Mains UC"
            Label9.Text = "Mains Fre."

            Label25.Text = "Gen UAB"
            Label11.Text = "Gen UBC"
            Label13.Text = "Gen UCA"
            Label27.Text = "Gen UA"
            Label15.Text = "Gen UB"
            Label29.Text = "Gen UC"
            Label17.Text = "Gen Fre."

            Label19.Text = "Current A"
            Label32.Text = "Current B"
            Label38.Text = "Current C"
            Label14.Text = "Negative Seq"
            Label20.Text = "Earth Fault"

            Label44.Text = "Total kW"
            Label50.Text = "Total kvar"
            Label501.Text = "Total kVA"
            Label502.Text = "pf"

            Label43.Text = "Engine Speed"
            Label49.Text = "Battery Volt."
            Label55.Text = "Charger Volt."

            Label33.Text = "Temp. Sensor"
            Label39.Text = "Press. Sensor"
            Label45.Text = "Level Sensor"
            Label51.Text = "Flexible 1"
            Label57.Text = "Flexible 2"

            Label36.Text = "Coolant Level"
            Label48.Text = "Oil Temp."
            Label52.Text = "Coolant Press."
            Label42.Text = "Fuel Press."
            Label34.Text = "Fuel Temp."
            Label31.Text = "Inlet Temp."
            Label40.Text = "Exhaust Temp."
            Label56.Text = "Turbo Press."
            Label58.Text = "Consumption"

        End If
    End Sub

    '查询
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If DisplayData Is Nothing Then
            Exit Sub
        End If
        If DisplayData.Length = 0 Then
            Exit Sub
        End If
        ' Finds the first record, in file order, whose timestamp is at or after the picker value.
        ' If there is none, the page does not change. A record whose date fields are out of range
        ' is skipped.
        Dim index As Integer = -1
        ' Each record's timestamp is built with year 2000 plus column 331, and the other columns
        ' match the ones LoadValue shows.
        Dim tmpD As DateTime = DateTimePicker1.Value
        For i As Integer = 0 To DisplayData.GetLength(0) - 1
            Dim tmp As DateTime
            Try
                tmp = New DateTime(2000 + DisplayData(i, 331), DisplayData(i, 332), DisplayData(i, 333), DisplayData(i, 335), DisplayData(i, 336), DisplayData(i, 337))
            Catch ex As ArgumentOutOfRangeException
                Continue For
            End Try
            ' Compare returns 0 or less when the picker time is not later than the record time.
            If DateTime.Compare(tmpD, tmp) <= 0 Then
                index = i
                Exit For
            End If
        Next
        If Not index = -1 Then
            ' The page that holds the match starts at the largest multiple of PageDisplayCount not
            ' above it. Example: a match at row 457 with 300 per page starts the page at 300,
            ' shown as page 2.
            LoadFirstNum = (index \ PageDisplayCount) * PageDisplayCount
            If DisplayData.GetLength(0) Mod PageDisplayCount = 0 Then
                Label8.Text = CStr(LoadFirstNum \ PageDisplayCount + 1) & "/" & CStr(DisplayData.GetLength(0) \ PageDisplayCount)
            Else
                Label8.Text = CStr(LoadFirstNum \ PageDisplayCount + 1) & "/" & CStr(DisplayData.GetLength(0) \ PageDisplayCount + 1)
            End If
            LoadAllCurve()
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The new page size is applied before the FileLoad check, so a choice made before
        ' importing is used by the next import. Val reads the leading number of the entry text.
        ' Once a file is loaded, the view returns to page 1 with the total rounded up; for
        ' example, 650 records at 100 per page show 1/7.
        PageDisplayCount = Val(ComboBox1.Text)
        If FileLoad = False Then
            Exit Sub
        End If
        LoadFirstNum = 0
        If DisplayData.GetLength(0) Mod PageDisplayCount = 0 Then
            Label8.Text = "1/" & CStr(DisplayData.GetLength(0) \ PageDisplayCount)
        Else
            Label8.Text = CStr(LoadFirstNum \ PageDisplayCount + 1) & "/" & CStr(DisplayData.GetLength(0) \ PageDisplayCount + 1)
        End If
        LoadAllCurve()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Exports every record, not only the page on screen.
        If DisplayData Is Nothing Then
            MsgBox(Common_9700.Info(ParaSet_9700.info_Text.没有要保存的内容), vbInformation, Common_9700.Info(ParaSet_9700.info_Text.提示))
            Exit Sub
        End If
        If DisplayData.Length = 0 Then
            MsgBox(Common_9700.Info(ParaSet_9700.info_Text.没有要保存的内容), vbInformation, Common_9700.Info(ParaSet_9700.info_Text.提示))
            Exit Sub
        End If

        Try
            Dim exefility As String
            Dim savefiledialog As SaveFileDialog = New SaveFileDialog()
            If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
                savefiledialog.Filter = "CSV(.CSV)|*.CSV"
            ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
                savefiledialog.Filter = "CSV(.CSV)|*.CSV"
            Else
                savefiledialog.Filter = "File(.CSV)|*.CSV"
            End If

            If savefiledialog.ShowDialog() = DialogResult.Cancel Then
                Return
            End If
            exefility = savefiledialog.FileName

            Dim LogItems() As String
            If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
                LogItems = HXZ_Display_Item_C
            ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
                LogItems = HXZ_Display_Item_TW
            Else
                LogItems = HXZ_Display_Item_E
            End If

            ' Overwrites any existing file and writes UTF-8 with the byte-order mark that
            ' Encoding.UTF8 supplies. The first line holds the list item names, each followed by a
            ' comma.
            Using sw As StreamWriter = New StreamWriter(exefility, False, Encoding.UTF8)
                Dim str As String = ""
                Dim i As String
                For Each i In LogItems
                    str = str & i & ","
                Next i
                sw.WriteLine(str)

                ' One line per record, with columns in IndexArrs order to match the header names.
                ' Where a DisplayLabel text such as ### or +++ exists, it replaces the number, as
                ' on screen.
                For k As Integer = 0 To DisplayData.GetLength(0) - 1
                    str = ""
                    For j As Integer = 0 To IndexArrs.Length - 1
                        If Not DisplayLabel(k, IndexArrs(j)) = "" Then
                            str = str & DisplayLabel(k, IndexArrs(j)) & ","
                        Else
                            str = str & CStr(DisplayData(k, IndexArrs(j))) & ","
                        End If
                    Next
                    sw.WriteLine(str)
                Next

                MsgBox(Common_9700.Info(ParaSet_9700.info_Text.文件保存成功), vbInformation, Common_9700.Info(ParaSet_9700.info_Text.提示))
            End Using

        Catch ex As Exception
            ' Any failure, including a file that cannot be opened for writing, shows the generic
            ' error message.
            MsgBox(Common_9700.Info(ParaSet_9700.info_Text.错误), vbInformation, Common_9700.Info(ParaSet_9700.info_Text.提示))
        End Try
    End Sub

End Class
