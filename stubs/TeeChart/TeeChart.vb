' STAND-IN for the TeeChart ActiveX chart (AxTeeChart.AxTChart, TeeChart.ISeries), which no
' registry serves and which needs COM. A small Windows Forms control with only the members and
' events the curve and event-log pages call: it keeps its series (X and Y values, point labels),
' draws them as lines with their points between two axes, shows header, legend and annotation
' texts, converts between screen and values, finds the clicked point, and zooms with a dragged box.
' Series are created when first asked for (the ActiveX set them up from its OcxState).
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms

Namespace TeeChart

    ''' <summary>One list of values of a series (0 = X, 1 = Y).</summary>
    Public Class ValueList
        Friend ReadOnly Values As New List(Of Double)
        Private ReadOnly Owner As ISeries

        Friend Sub New(ByVal owner As ISeries)
            Me.Owner = owner
        End Sub

        ''' <summary>
        ''' A point the series does not hold (past its count) reads as 0 and takes no write: the curve
        ''' pages read and set all eight points of a shorter curve (OK reads a 2-point mA curve to point 7).
        ''' </summary>
        Public Property Value(ByVal index As Integer) As Double
            Get
                If index >= Values.Count Then Return 0
                Return Values(index)
            End Get
            Set(ByVal v As Double)
                If index >= Values.Count Then Return
                Values(index) = v
                Owner.Changed()
            End Set
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Values.Count
            End Get
        End Property
    End Class

    Public Class ValueLists
        Private ReadOnly Lists() As ValueList

        Friend Sub New(ByVal x As ValueList, ByVal y As ValueList)
            Lists = {x, y}
        End Sub

        Default Public ReadOnly Property Items(ByVal index As Integer) As ValueList
            Get
                Return Lists(index)
            End Get
        End Property
    End Class

    Public Class Marks
        Public Property Visible As Boolean
    End Class

    ''' <summary>A series of the chart: its points, title and look.</summary>
    Public Class ISeries
        Friend ReadOnly XList As ValueList
        Friend ReadOnly YList As ValueList
        Friend ReadOnly Labels As New List(Of String)
        Friend ReadOnly Colors As New List(Of Color)
        Friend ReadOnly Chart As AxTeeChart.AxTChart
        Friend SeriesColor As Color
        Private _active As Boolean = True
        Private _title As String

        Public ReadOnly Property ValueLists As ValueLists
        Public ReadOnly Property Marks As New TeeChart.Marks
        Public Property ValueFormat As String = "#,##0.###"
        Public Property Cursor As Integer

        Friend Sub New(ByVal chart As AxTeeChart.AxTChart, ByVal index As Integer, ByVal color As Color)
            Me.Chart = chart
            XList = New ValueList(Me)
            YList = New ValueList(Me)
            ValueLists = New ValueLists(XList, YList)
            SeriesColor = color
            _title = "Series" & index
        End Sub

        Friend Sub Changed()
            Chart.Invalidate()
        End Sub

        Public Property Active As Boolean
            Get
                Return _active
            End Get
            Set(ByVal value As Boolean)
                _active = value
                Changed()
            End Set
        End Property

        Public Property Title As String
            Get
                Return _title
            End Get
            Set(ByVal value As String)
                _title = value
                Changed()
            End Set
        End Property

        Public ReadOnly Property YValues As ValueList
            Get
                Return YList
            End Get
        End Property

        Public ReadOnly Property XValues As ValueList
            Get
                Return XList
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return YList.Count
            End Get
        End Property

        ''' <summary>The Y value of a point.</summary>
        Public Property PointValue(ByVal index As Integer) As Double
            Get
                Return YList.Value(index)
            End Get
            Set(ByVal value As Double)
                YList.Value(index) = value
            End Set
        End Property

        ''' <summary>The text shown for a point on the bottom axis.</summary>
        Public Property PointLabel(ByVal index As Integer) As String
            Get
                Return Labels(index)
            End Get
            Set(ByVal value As String)
                Labels(index) = value
                Changed()
            End Set
        End Property

        Public Sub Clear()
            XList.Values.Clear()
            YList.Values.Clear()
            Labels.Clear()
            Colors.Clear()
            Changed()
        End Sub

        ''' <summary>Adds a point; color is an OLE colour (&amp;HBBGGRR), or none. Returns its index.</summary>
        Public Function AddXY(ByVal x As Double, ByVal y As Double, Optional ByVal label As String = "", Optional ByVal color As Object = Nothing) As Integer
            XList.Values.Add(x)
            YList.Values.Add(y)
            Labels.Add(If(label, ""))
            Colors.Add(If(color Is Nothing, SeriesColor, ColorTranslator.FromOle(CInt(color))))
            Changed()
            Return YList.Count - 1
        End Function

        ''' <summary>Adds count points from the Y values and the X values (two arrays of numbers).</summary>
        Public Sub AddArray(ByVal count As Integer, ByVal yValues As Object, Optional ByVal xValues As Object = Nothing)
            Dim ys As Array = CType(yValues, Array)
            Dim xs As Array = CType(xValues, Array)
            For i As Integer = 0 To count - 1
                AddXY(If(xs Is Nothing, YList.Count, Convert.ToDouble(xs.GetValue(i))), Convert.ToDouble(ys.GetValue(i)))
            Next
        End Sub

        Public Function XScreenToValue(ByVal x As Integer) As Double
            Return Chart.Axis.Bottom.CalcPosPoint(x)
        End Function

        Public Function YScreenToValue(ByVal y As Integer) As Double
            Return Chart.Axis.Left.CalcPosPoint(y)
        End Function

        Public Function CalcXPos(ByVal index As Integer) As Integer
            Return Chart.Axis.Bottom.CalcPosValue(XList.Value(index))
        End Function

        Public Function CalcYPos(ByVal index As Integer) As Integer
            Return Chart.Axis.Left.CalcPosValue(YList.Value(index))
        End Function

        ''' <summary>The index of the point under (x, y), or -1.</summary>
        Public Function Clicked(ByVal x As Integer, ByVal y As Integer) As Integer
            If Not Active Then Return -1
            For i As Integer = 0 To Count - 1
                If Math.Abs(CalcXPos(i) - x) <= 4 AndAlso Math.Abs(CalcYPos(i) - y) <= 4 Then Return i
            Next
            Return -1
        End Function
    End Class

    Public Class AxisLabels
        Public Property ValueFormat As String = "#,##0.###"
    End Class

    ''' <summary>An axis: its range (automatic from the data until SetMinMax) and labels.</summary>
    Public Class Axis
        Private ReadOnly Chart As AxTeeChart.AxTChart
        Private ReadOnly Horizontal As Boolean
        Private _min As Double, _max As Double
        Public Property Automatic As Boolean = True
        Public ReadOnly Property Labels As New AxisLabels

        Friend Sub New(ByVal chart As AxTeeChart.AxTChart, ByVal horizontal As Boolean)
            Me.Chart = chart
            Me.Horizontal = horizontal
        End Sub

        Public Sub SetMinMax(ByVal min As Double, ByVal max As Double)
            _min = min
            _max = max
            Automatic = False
            Chart.Invalidate()
        End Sub

        Public Property Minimum As Double
            Get
                If Automatic Then Return Chart.DataRange(Horizontal).Item1
                Return _min
            End Get
            Set(ByVal value As Double)
                SetMinMax(value, Maximum)
            End Set
        End Property

        Public Property Maximum As Double
            Get
                If Automatic Then Return Chart.DataRange(Horizontal).Item2
                Return _max
            End Get
            Set(ByVal value As Double)
                SetMinMax(Minimum, value)
            End Set
        End Property

        ''' <summary>Screen position of a value.</summary>
        Public Function CalcPosValue(ByVal value As Double) As Integer
            Dim r As Rectangle = Chart.PlotArea
            Dim span As Double = Maximum - Minimum
            If span = 0 Then span = 1
            If Horizontal Then Return CInt(r.Left + (value - Minimum) / span * r.Width)
            Return CInt(r.Bottom - (value - Minimum) / span * r.Height)
        End Function

        ''' <summary>The value at a screen position.</summary>
        Public Function CalcPosPoint(ByVal pos As Integer) As Double
            Dim r As Rectangle = Chart.PlotArea
            If Horizontal Then Return Minimum + (pos - r.Left) / Math.Max(1, r.Width) * (Maximum - Minimum)
            Return Minimum + (r.Bottom - pos) / Math.Max(1, r.Height) * (Maximum - Minimum)
        End Function
    End Class

    Public Class Axes
        Public ReadOnly Property Left As Axis
        Public ReadOnly Property Bottom As Axis

        Friend Sub New(ByVal chart As AxTeeChart.AxTChart)
            Left = New Axis(chart, False)
            Bottom = New Axis(chart, True)
        End Sub
    End Class

    ''' <summary>Lines of text (the header).</summary>
    Public Class Strings
        Friend ReadOnly Lines As New List(Of String)
        Private ReadOnly Chart As AxTeeChart.AxTChart

        Friend Sub New(ByVal chart As AxTeeChart.AxTChart)
            Me.Chart = chart
        End Sub

        Default Public Property Item(ByVal index As Integer) As String
            Get
                Return If(index < Lines.Count, Lines(index), "")
            End Get
            Set(ByVal value As String)
                While Lines.Count <= index
                    Lines.Add("")
                End While
                Lines(index) = value
                Chart.Invalidate()
            End Set
        End Property

        Public Property ControlDefault(ByVal index As Integer) As String
            Get
                Return Item(index)
            End Get
            Set(ByVal value As String)
                Item(index) = value
            End Set
        End Property
    End Class

    Public Class Title
        Public ReadOnly Property Text As Strings

        Friend Sub New(ByVal chart As AxTeeChart.AxTChart)
            Text = New Strings(chart)
        End Sub
    End Class

    Public Class Legend
        Public Property Visible As Boolean = True
    End Class

    Public Class Zoom
        Public Property Enable As Boolean = True
    End Class

    Public Class Annotation
        Public Property Text As String = ""
    End Class

    Public Class Tool
        Public ReadOnly Property AsAnnotation As New Annotation
    End Class

    ''' <summary>The chart's tools; here annotations (0 at the top left, 1 at the bottom right, ...).</summary>
    Public Class Tools
        Friend ReadOnly List As New List(Of Tool)

        Default Public ReadOnly Property Items(ByVal index As Integer) As Tool
            Get
                While List.Count <= index
                    List.Add(New Tool)
                End While
                Return List(index)
            End Get
        End Property

        Public ReadOnly Property Item(ByVal index As Integer) As Tool
            Get
                Return Items(index)
            End Get
        End Property
    End Class
End Namespace

Namespace AxTeeChart

    Public Class ITChartEvents_OnMouseDownEvent
        Public button As MouseButtons, shift As Keys, x As Integer, y As Integer

        Public Sub New(ByVal button As MouseButtons, ByVal shift As Keys, ByVal x As Integer, ByVal y As Integer)
            Me.button = button : Me.shift = shift : Me.x = x : Me.y = y
        End Sub
    End Class

    Public Class ITChartEvents_OnMouseUpEvent
        Inherits ITChartEvents_OnMouseDownEvent

        Public Sub New(ByVal button As MouseButtons, ByVal shift As Keys, ByVal x As Integer, ByVal y As Integer)
            MyBase.New(button, shift, x, y)
        End Sub
    End Class

    Public Class ITChartEvents_OnMouseMoveEvent
        Public shift As Keys, x As Integer, y As Integer

        Public Sub New(ByVal shift As Keys, ByVal x As Integer, ByVal y As Integer)
            Me.shift = shift : Me.x = x : Me.y = y
        End Sub
    End Class

    Public Delegate Sub ITChartEvents_OnMouseDownEventHandler(ByVal sender As Object, ByVal e As ITChartEvents_OnMouseDownEvent)
    Public Delegate Sub ITChartEvents_OnMouseUpEventHandler(ByVal sender As Object, ByVal e As ITChartEvents_OnMouseUpEvent)
    Public Delegate Sub ITChartEvents_OnMouseMoveEventHandler(ByVal sender As Object, ByVal e As ITChartEvents_OnMouseMoveEvent)

    ''' <summary>The chart control.</summary>
    Public Class AxTChart
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly SeriesList As New List(Of TeeChart.ISeries)
        Private Shared ReadOnly Palette() As Color = {Color.Red, Color.Green, Color.Yellow, Color.Blue, Color.White, Color.Gray, Color.Fuchsia, Color.Teal}
        Private ZoomStart As Point?, ZoomNow As Point

        Public ReadOnly Property Axis As TeeChart.Axes
        Public ReadOnly Property Header As TeeChart.Title
        Public ReadOnly Property Legend As New TeeChart.Legend
        Public ReadOnly Property Zoom As New TeeChart.Zoom
        Public ReadOnly Property Tools As New TeeChart.Tools
        Public Property ClipPoints As Boolean = True
        ''' <summary>The ActiveX's saved settings; kept, not read.</summary>
        Public Property OcxState As AxHost.State

        Public Shadows Event OnMouseDown As ITChartEvents_OnMouseDownEventHandler
        Public Shadows Event OnMouseUp As ITChartEvents_OnMouseUpEventHandler
        Public Shadows Event OnMouseMove As ITChartEvents_OnMouseMoveEventHandler
        Public Event OnZoom As EventHandler
        Public Event OnUndoZoom As EventHandler
        Public Event OnAfterDraw As EventHandler

        Public Sub New()
            Axis = New TeeChart.Axes(Me)
            Header = New TeeChart.Title(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
            AddHandler MouseDown, AddressOf ChartMouseDown
            AddHandler MouseMove, AddressOf ChartMouseMove
            AddHandler MouseUp, AddressOf ChartMouseUp
        End Sub

        Public ReadOnly Property Series(ByVal index As Integer) As TeeChart.ISeries
            Get
                While SeriesList.Count <= index
                    SeriesList.Add(New TeeChart.ISeries(Me, SeriesList.Count, Palette(SeriesList.Count Mod Palette.Length)))
                End While
                Return SeriesList(index)
            End Get
        End Property

        Public ReadOnly Property SeriesCount As Integer
            Get
                Return SeriesList.Count
            End Get
        End Property

        Public Sub Repaint()
            Refresh()
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, unlike AxHost, on which the ActiveX
        ''' wrapper is built and whose EndInit finishes creating the control.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Friend ReadOnly Property PlotArea As Rectangle
            Get
                Dim top As Integer = 10 + Header.Text.Lines.Count * Font.Height
                Dim right As Integer = If(Legend.Visible AndAlso SeriesList.Count > 0, 110, 15)
                Return New Rectangle(55, top, Math.Max(10, Width - 55 - right), Math.Max(10, Height - top - 35))
            End Get
        End Property

        ''' <summary>Smallest and largest X (horizontal) or Y value of the active series.</summary>
        Friend Function DataRange(ByVal horizontal As Boolean) As Tuple(Of Double, Double)
            Dim min As Double = Double.MaxValue, max As Double = Double.MinValue
            For Each s As TeeChart.ISeries In SeriesList
                If Not s.Active Then Continue For
                For Each v As Double In If(horizontal, s.XList, s.YList).Values
                    min = Math.Min(min, v) : max = Math.Max(max, v)
                Next
            Next
            If min > max Then Return Tuple.Create(0.0, 100.0)
            If min = max Then Return Tuple.Create(min - 1, max + 1)
            Return Tuple.Create(min, max)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim r As Rectangle = PlotArea
            Using f As New Font(Font.FontFamily, Font.Size + 2, FontStyle.Bold)
                For i As Integer = 0 To Header.Text.Lines.Count - 1
                    Dim sz As SizeF = g.MeasureString(Header.Text.Lines(i), f)
                    g.DrawString(Header.Text.Lines(i), f, Brushes.Black, (Width - sz.Width) / 2, 4 + i * Font.Height)
                Next
            End Using
            g.DrawRectangle(Pens.Gray, r)
            ' Axis labels: five steps on each axis; the bottom axis shows point labels where a series has them.
            Dim l As TeeChart.Axis = Axis.Left, b As TeeChart.Axis = Axis.Bottom
            For k As Integer = 0 To 5
                Dim yv As Double = l.Minimum + (l.Maximum - l.Minimum) * k / 5
                Dim yp As Integer = l.CalcPosValue(yv)
                g.DrawLine(Pens.Gainsboro, r.Left, yp, r.Right, yp)
                Dim t As String = Format(yv, l.Labels.ValueFormat)
                g.DrawString(t, Font, Brushes.Black, r.Left - 4 - g.MeasureString(t, Font).Width, yp - Font.Height \ 2)
            Next
            Dim labelled As TeeChart.ISeries = SeriesList.Find(Function(s) s.Active AndAlso s.Labels.Exists(Function(t) t <> ""))
            If labelled Is Nothing Then
                For k As Integer = 0 To 5
                    Dim xv As Double = b.Minimum + (b.Maximum - b.Minimum) * k / 5
                    Dim xp As Integer = b.CalcPosValue(xv)
                    g.DrawLine(Pens.Gainsboro, xp, r.Top, xp, r.Bottom)
                    Dim t As String = Format(xv, b.Labels.ValueFormat)
                    g.DrawString(t, Font, Brushes.Black, xp - g.MeasureString(t, Font).Width / 2, r.Bottom + 3)
                Next
            Else
                Dim lastRight As Single = Single.MinValue
                For i As Integer = 0 To labelled.Count - 1
                    Dim xp As Integer = labelled.CalcXPos(i)
                    Dim w As Single = g.MeasureString(labelled.Labels(i), Font).Width
                    If xp < r.Left OrElse xp > r.Right OrElse xp - w / 2 < lastRight Then Continue For
                    g.DrawString(labelled.Labels(i), Font, Brushes.Black, xp - w / 2, r.Bottom + 3)
                    lastRight = xp + w / 2 + 4
                Next
            End If
            ' The series, clipped to the plot area when ClipPoints is set.
            If ClipPoints Then g.SetClip(r)
            For Each s As TeeChart.ISeries In SeriesList
                If Not s.Active OrElse s.Count = 0 Then Continue For
                Dim pts(s.Count - 1) As Point
                For i As Integer = 0 To s.Count - 1
                    pts(i) = New Point(s.CalcXPos(i), s.CalcYPos(i))
                Next
                Using p As New Pen(s.SeriesColor, 2)
                    If pts.Length > 1 Then g.DrawLines(p, pts)
                End Using
                For i As Integer = 0 To pts.Length - 1
                    Using br As New SolidBrush(s.Colors(i))
                        g.FillRectangle(br, pts(i).X - 3, pts(i).Y - 3, 6, 6)
                    End Using
                    If s.Marks.Visible Then g.DrawString(Format(s.PointValue(i), s.ValueFormat), Font, Brushes.Black, pts(i).X + 3, pts(i).Y - Font.Height - 2)
                Next
            Next
            g.ResetClip()
            If Legend.Visible Then
                Dim y As Integer = r.Top
                For Each s As TeeChart.ISeries In SeriesList
                    If Not s.Active Then Continue For
                    Using br As New SolidBrush(s.SeriesColor)
                        g.FillRectangle(br, r.Right + 8, y + 3, 12, 8)
                    End Using
                    g.DrawString(s.Title, Font, Brushes.Black, r.Right + 24, y)
                    y += Font.Height + 2
                Next
            End If
            For i As Integer = 0 To Tools.List.Count - 1
                Dim t As String = Tools.List(i).AsAnnotation.Text
                If i = 0 Then
                    g.DrawString(t, Font, Brushes.Black, 4, r.Top - Font.Height - 2)
                Else
                    g.DrawString(t, Font, Brushes.Black, r.Right - g.MeasureString(t, Font).Width, r.Bottom + 3 + (i - 1) * Font.Height + Font.Height)
                End If
            Next
            If ZoomStart.HasValue Then
                g.DrawRectangle(Pens.Black, Rectangle.FromLTRB(Math.Min(ZoomStart.Value.X, ZoomNow.X), Math.Min(ZoomStart.Value.Y, ZoomNow.Y), Math.Max(ZoomStart.Value.X, ZoomNow.X), Math.Max(ZoomStart.Value.Y, ZoomNow.Y)))
            End If
            RaiseEvent OnAfterDraw(Me, EventArgs.Empty)
        End Sub

        Private Sub ChartMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            RaiseEvent OnMouseDown(Me, New ITChartEvents_OnMouseDownEvent(e.Button, ModifierKeys, e.X, e.Y))
            ' A zoom box starts where the page left zooming on (it turns it off while dragging a point).
            If Zoom.Enable AndAlso e.Button = MouseButtons.Left Then ZoomStart = e.Location : ZoomNow = e.Location
        End Sub

        Private Sub ChartMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
            RaiseEvent OnMouseMove(Me, New ITChartEvents_OnMouseMoveEvent(ModifierKeys, e.X, e.Y))
            If ZoomStart.HasValue Then ZoomNow = e.Location : Invalidate()
        End Sub

        Private Sub ChartMouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
            If ZoomStart.HasValue Then
                Dim a As Point = ZoomStart.Value
                ZoomStart = Nothing
                If e.X > a.X + 4 AndAlso e.Y > a.Y + 4 Then
                    ' Dragged right and down: show the box's range.
                    Axis.Bottom.SetMinMax(Axis.Bottom.CalcPosPoint(a.X), Axis.Bottom.CalcPosPoint(e.X))
                    Axis.Left.SetMinMax(Axis.Left.CalcPosPoint(e.Y), Axis.Left.CalcPosPoint(a.Y))
                    RaiseEvent OnZoom(Me, EventArgs.Empty)
                ElseIf e.X < a.X - 4 Then
                    ' Dragged to the left: back to the whole data.
                    Axis.Bottom.Automatic = True
                    Axis.Left.Automatic = True
                    RaiseEvent OnUndoZoom(Me, EventArgs.Empty)
                End If
                Invalidate()
            End If
            RaiseEvent OnMouseUp(Me, New ITChartEvents_OnMouseUpEvent(e.Button, ModifierKeys, e.X, e.Y))
        End Sub
    End Class
End Namespace
