' Plots up to three rows of a two-dimensional data table as curves, chosen from a check list. The
' table arrives through the form's Tag at load. Each checked list item's index selects a row,
' whose columns become points with x equal to the column number. Three saved settings record which
' row fills each of the three chart series, with -1 marking an empty slot, so the choice persists
' between openings. Load restores those slots, the check handler fills or frees them as items
' change, and changes end by rescaling the vertical axis over the active slots.
Imports NorleNix.Common

Public Class Frm_ReadLog

    Dim FileName As String

    ''' <summary>
    ''' Stays False while Load sets check marks, so the ItemChecked events those cause return at
    ''' once instead of filling slots a second time; it also makes LoadCurve skip rescaling until
    ''' Load has finished.
    ''' </summary>
    Dim FrmLoad As Boolean = False
    ''' <summary>
    ''' Vertical axis bounds found by SetTChart_MaxMin; they are Int32, so point values are rounded
    ''' when stored here.
    ''' </summary>
    Dim MinY As Int32
    Dim MaxY As Int32

    ''' <summary>
    ''' Rows are curves and columns are samples; it is read from the form's Tag, so the caller must
    ''' set Tag to a Double(,) before the form loads.
    ''' </summary>
    Dim DisplayData(,) As Double

    Private Sub Frm_ReadLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DisplayData = Me.Tag

        Add_Item(ListView1)

        If Language = _Language.SimpleChinese Then
            Me.Text = "曲线分析"
        ElseIf Language = _Language.TraditionalChinese Then
            Me.Text = "曲綫分析"
        Else
            Me.Text = "Curve Analysis"
        End If

        ' Removes duplicate slot settings so one row is not drawn twice; the later slot of a
        ' repeated pair is emptied, e.g. Series0 = 2 and Series1 = 2 leaves Series1 at -1.
        If My.Settings.Series0 = My.Settings.Series1 Then My.Settings.Series1 = -1 : My.Settings.Save()
        If My.Settings.Series0 = My.Settings.Series2 Then My.Settings.Series2 = -1 : My.Settings.Save()
        If My.Settings.Series1 = My.Settings.Series2 Then My.Settings.Series2 = -1 : My.Settings.Save()

        If My.Settings.Series0 <> -1 Then
            ListView1.Items(My.Settings.Series0).Checked = True
            LoadCurve(AxTChart1.Series(0), My.Settings.Series0)
            AxTChart1.Series(0).Active = True
            AxTChart1.Series(0).Title = ListView1.Items(My.Settings.Series0).Text
        Else
            AxTChart1.Series(0).Active = False
            AxTChart1.Series(0).Clear()
        End If

        If My.Settings.Series1 <> -1 Then
            ListView1.Items(My.Settings.Series1).Checked = True
            LoadCurve(AxTChart1.Series(1), My.Settings.Series1)
            AxTChart1.Series(1).Active = True
            AxTChart1.Series(1).Title = ListView1.Items(My.Settings.Series1).Text
        Else
            AxTChart1.Series(1).Active = False
            AxTChart1.Series(1).Clear()
        End If

        If My.Settings.Series2 <> -1 Then
            ListView1.Items(My.Settings.Series2).Checked = True
            LoadCurve(AxTChart1.Series(2), My.Settings.Series2)
            AxTChart1.Series(2).Active = True
            AxTChart1.Series(2).Title = ListView1.Items(My.Settings.Series2).Text
        Else
            AxTChart1.Series(2).Active = False
            AxTChart1.Series(2).Clear()
        End If

        ' With no saved rows, an empty first series is kept active so the chart still draws, with
        ' fixed default axes and no legend.
        If My.Settings.Series0 = -1 And My.Settings.Series1 = -1 And My.Settings.Series2 = -1 Then
            AxTChart1.Series(0).Active = True
            AxTChart1.Series(0).Clear()
            AxTChart1.Axis.Left.SetMinMax(0, 3000)
            AxTChart1.Axis.Bottom.SetMinMax(0, 100)
            AxTChart1.Legend.Visible = False
        End If

        ' Rescale once every saved series has been loaded.
        If My.Settings.Series0 <> -1 Or My.Settings.Series1 <> -1 Or My.Settings.Series2 <> -1 Then SetTChart_MaxMin()

        FrmLoad = True

    End Sub

    Private Sub ListView1_ItemChecked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles ListView1.ItemChecked
        If Not FrmLoad Then Exit Sub
        ListView1.SelectedItems.Clear()
        e.Item.Selected = True
        e.Item.Focused = True
        ' The count already includes the item just checked, so 4 means a fourth choice; unchecking
        ' it raises this event again, which finds no slot holding that index and changes nothing.
        If ListView1.CheckedItems.Count >= 4 Then
            e.Item.Checked = False
            If Language = _Language.SimpleChinese Then
                MsgBox("最多选择3项", vbInformation, "提示")
            ElseIf Language = _Language.TraditionalChinese Then
                MsgBox("最多選擇3項", vbInformation, "提示")
            Else
                MsgBox("Choose no more than 3 options", vbInformation, "Information")
            End If
            Exit Sub
        End If
        ' A new check takes the first empty slot in the order 0, 1, 2; LoadCurve rescales the axes
        ' here because FrmLoad is now True.
        If e.Item.Checked = True Then
            If My.Settings.Series0 = -1 Then
                My.Settings.Series0 = e.Item.Index
                My.Settings.Save()

                LoadCurve(AxTChart1.Series(0), e.Item.Index)
                AxTChart1.Series(0).Active = True
                AxTChart1.Series(0).Title = e.Item.Text
                Exit Sub
            End If

            If My.Settings.Series1 = -1 Then
                My.Settings.Series1 = e.Item.Index
                My.Settings.Save()
                LoadCurve(AxTChart1.Series(1), e.Item.Index)
                AxTChart1.Series(1).Active = True
                AxTChart1.Series(1).Title = e.Item.Text
                Exit Sub
            End If

            If My.Settings.Series2 = -1 Then
                My.Settings.Series2 = e.Item.Index
                My.Settings.Save()
                LoadCurve(AxTChart1.Series(2), e.Item.Index)
                AxTChart1.Series(2).Active = True
                AxTChart1.Series(2).Title = e.Item.Text
                Exit Sub
            End If

        Else
            ' The freed series keeps its points but is hidden, and the rescale skips it because
            ' its setting is now -1.
            If My.Settings.Series0 = e.Item.Index Then
                My.Settings.Series0 = -1
                My.Settings.Save()
                AxTChart1.Series(0).Active = False
                SetTChart_MaxMin()
            End If

            If My.Settings.Series1 = e.Item.Index Then
                My.Settings.Series1 = -1
                My.Settings.Save()
                AxTChart1.Series(1).Active = False
                SetTChart_MaxMin()
            End If

            If My.Settings.Series2 = e.Item.Index Then
                My.Settings.Series2 = -1
                My.Settings.Save()
                AxTChart1.Series(2).Active = False
                SetTChart_MaxMin()
            End If

            ' Removing the last curve returns the chart to the same empty view that Load shows.
            If My.Settings.Series0 = -1 And My.Settings.Series1 = -1 And My.Settings.Series2 = -1 Then
                AxTChart1.Series(0).Active = True
                AxTChart1.Series(0).Clear()
                AxTChart1.Axis.Left.SetMinMax(0, 3000)
                AxTChart1.Axis.Bottom.SetMinMax(0, 100)
                AxTChart1.Legend.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies row index of DisplayData into a y array and pairs each value with its column number
    ''' as x, so a row of 5 values becomes the points (0,v0) to (4,v4), replacing whatever the
    ''' series held.
    ''' </summary>
    Private Sub LoadCurve(ByRef Series As TeeChart.ISeries, ByVal index As Integer)
        Dim Num(DisplayData.GetLength(1) - 1) As Int16
        Dim Data(DisplayData.GetLength(1) - 1) As Double
        Series.Clear()
        For i As Int32 = 0 To DisplayData.GetLength(1) - 1
            Num(i) = i
            Data(i) = DisplayData(index, i)
        Next
        Series.AddArray(Num.Length, Data, Num)
        If FrmLoad Then Call SetTChart_MaxMin()
        AxTChart1.Legend.Visible = True
    End Sub

    ''' <summary>
    ''' Scans every column of each slot whose setting is not -1 for the lowest and highest point
    ''' values; both start at 0, so the range always includes zero. A floor of 300 on the top and a
    ''' 10% margin on both ends follow, e.g. data from -100 to 500 gives an axis from -110 to 550.
    ''' The horizontal axis is fixed at -1 to 20 whatever the row length.
    ''' </summary>
    Private Sub SetTChart_MaxMin()
        ' With no table, or an empty one, the axes are left as they are.
        If DisplayData Is Nothing Then Exit Sub
        If DisplayData.Length = 0 Then Exit Sub
        MinY = 0
        MaxY = 0

        For i As Int32 = 0 To DisplayData.GetLength(1) - 1

            If My.Settings.Series0 <> -1 Then
                If AxTChart1.Series(0).PointValue(i) < MinY Then MinY = AxTChart1.Series(0).PointValue(i)
                If AxTChart1.Series(0).PointValue(i) > MaxY Then MaxY = AxTChart1.Series(0).PointValue(i)
            End If

            If My.Settings.Series1 <> -1 Then
                If AxTChart1.Series(1).PointValue(i) < MinY Then MinY = AxTChart1.Series(1).PointValue(i)
                If AxTChart1.Series(1).PointValue(i) > MaxY Then MaxY = AxTChart1.Series(1).PointValue(i)
            End If

            If My.Settings.Series2 <> -1 Then
                If AxTChart1.Series(2).PointValue(i) < MinY Then MinY = AxTChart1.Series(2).PointValue(i)
                If AxTChart1.Series(2).PointValue(i) > MaxY Then MaxY = AxTChart1.Series(2).PointValue(i)
            End If
        Next

        ' Example: data 50..250 gives MinY 0 → -20, MaxY 250 → 300, so the axis runs from -22 to
        ' 330.
        If MinY = 0 Then MinY = -20
        If MaxY < 300 Then MaxY = 300
        AxTChart1.Axis.Left.SetMinMax(MinY * 1.1, MaxY * 1.1)
        AxTChart1.Axis.Bottom.SetMinMax(-1, 20)
    End Sub

    ''' <summary>
    ''' Has no body, so the after-draw event does nothing here.
    ''' </summary>
    Private Sub AxTChart1_OnAfterDraw(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxTChart1.OnAfterDraw

    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
End Class
