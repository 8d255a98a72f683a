''' <summary>
''' Curve editor that the sensor pages open (Frm_Programmable1/2 here, HGM9530N's Frm_EXPSensor): the eight
''' points of the curve that CurveDefine names, X at Curve_Pro_BaseX + i and Y at Curve_Pro_BaseY + i
''' of the sensor block that SensorType selects, in a table of the points and their line; OK writes
''' them back into the block.
''' </summary>
Public Class Frm_curve
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Users cannot add or delete rows, so the eight rows that Load adds stay at indices 0 to 7,
    ''' and Chart_Paint and OK_Click can both read rows 0 to 7 directly.
    ''' </summary>
    Friend WithEvents Grid As New DataGridView With {.Location = New Point(8, 8), .Size = New Size(230, 240), .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersWidth = 30}
    Friend WithEvents Chart As New Panel With {.Location = New Point(246, 8), .Size = New Size(330, 240), .BorderStyle = BorderStyle.FixedSingle, .BackColor = Color.White}
    Friend WithEvents OK As New Button With {.Location = New Point(380, 256), .Size = New Size(90, 26), .Text = "OK"}
    Friend WithEvents Cancel As New Button With {.Location = New Point(486, 256), .Size = New Size(90, 26), .Text = "Cancel"}

    ''' <summary>
    ''' AcceptButton and CancelButton make Enter run OK_Click and Escape run Cancel_Click.
    ''' </summary>
    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ClientSize = New Size(586, 290)
        Grid.Columns.Add("X", "X")
        Grid.Columns.Add("Y", "Y")
        Grid.Columns(0).Width = 95
        Grid.Columns(1).Width = 95
        Me.Controls.AddRange(New Control() {Grid, Chart, OK, Cancel})
        Me.AcceptButton = OK
        Me.CancelButton = Cancel
    End Sub

    ''' <summary>The block the curve lives in.</summary>
    Protected Overridable Function Block() As BigConfig
        ' Any SensorType other than the three expansion types falls through to BigConfig_Sensor.
        ' Load and OK_Click both call Block, so they read and write the same block only while
        ' SensorType stays unchanged.
        Select Case SensorType
            Case _SensorType.EXPAIN24_1
                Return BigConfig_EXPAIN24_1
            Case _SensorType.EXPAIN24_2
                Return BigConfig_EXPAIN24_2
            Case _SensorType.EXPAIN8
                Return BigConfig_EXPAIN8
            Case Else
                Return BigConfig_Sensor
        End Select
    End Function

    Private Sub Frm_curve_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurveDefine.Curve_Caption & " - " & CurveDefine.Curve_Name
        ' Languages other than CN and TW keep the "OK" and "Cancel" captions set in the field
        ' initialisers.
        If NorleNix.Common.Language = NorleNix.Common._Language.CN Then
            OK.Text = "确定" : Cancel.Text = "取消"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            OK.Text = "確定" : Cancel.Text = "取消"
        End If
        Dim b As BigConfig = Block()
        Grid.Rows.Clear()
        For i As Integer = 0 To 7
            ' Row i holds X from ConfigList(Curve_Pro_BaseX + i) and Y from
            ' ConfigList(Curve_Pro_BaseY + i), and OK_Click writes each row back to the same two
            ' entries.
            Grid.Rows.Add(b.ConfigList(CurveDefine.Curve_Pro_BaseX + i).IndataValue, b.ConfigList(CurveDefine.Curve_Pro_BaseY + i).IndataValue)
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
        Next
    End Sub

    Private Sub Grid_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Grid.CellEndEdit
        ' The chart is repainted after each cell edit so the line follows the table.
        Chart.Invalidate()
    End Sub

    Private Function PointValue(ByVal row As Integer, ByVal col As Integer) As Double
        ' Appending "" turns a Nothing cell into text before Val reads it. Val keeps only a
        ' leading number, so "12abc" gives 12.
        Return Val(Grid.Rows(row).Cells(col).Value & "")
    End Function

    Private Sub Chart_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Chart.Paint
        ' Paint can run before Load has filled the rows, and reading rows 0 to 7 then would fail.
        If Grid.Rows.Count < 8 Then Exit Sub
        ' Starting both maxima at 1 keeps an all-zero column from dividing by zero. For example,
        ' with maxX = 200 and w = 310, X = 100 maps to 10 + 155 = 165.
        Dim maxX As Double = 1, maxY As Double = 1
        For i As Integer = 0 To 7
            maxX = Math.Max(maxX, PointValue(i, 0))
            maxY = Math.Max(maxY, PointValue(i, 1))
        Next
        Dim w As Integer = Chart.ClientSize.Width - 20, h As Integer = Chart.ClientSize.Height - 20
        Dim pts(7) As PointF
        For i As Integer = 0 To 7
            ' Y is flipped because screen y grows downward, so a point with Y equal to maxY lands
            ' on the top margin at 10.
            pts(i) = New PointF(10 + CSng(PointValue(i, 0) / maxX * w), 10 + h - CSng(PointValue(i, 1) / maxY * h))
        Next
        ' The points are joined in row order, not sorted by X.
        e.Graphics.DrawLines(Pens.Blue, pts)
        For Each p As PointF In pts
            e.Graphics.FillEllipse(Brushes.Red, p.X - 3, p.Y - 3, 6, 6)
        Next
    End Sub

    Private Sub OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim b As BigConfig = Block()
        For i As Integer = 0 To 7
            ' CUShort rounds to the nearest whole number. A value below 0 or above 65535 throws
            ' OverflowException partway through, leaving the earlier points written and the dialog
            ' open.
            b.ConfigList(CurveDefine.Curve_Pro_BaseX + i).IndataValue = CUShort(PointValue(i, 0))
            b.ConfigList(CurveDefine.Curve_Pro_BaseY + i).IndataValue = CUShort(PointValue(i, 1))
        Next
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class

''' <summary>
''' The output-power curves of Frm_4LoadLevels (kW from 122/130, kvar from 140/148) are in the
''' synchronisation block.
''' </summary>
Public Class Frm_Powercurve
    Inherits Frm_curve

    Protected Overrides Function Block() As BigConfig
        ' Load and OK_Click use BigConfig_Sync here, whatever SensorType holds.
        Return BigConfig_Sync
    End Function
End Class
