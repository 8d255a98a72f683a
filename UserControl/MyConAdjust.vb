''' <summary>
''' Pairs a numeric up-down box with a slider so one setting can be adjusted either way. Labels show
''' the setting's name, unit, range, formatted value and a live reading, and a button sits beside
''' them. The two inputs are tied by an integer scale: the slider holds the box value times the
''' scale, and each value-changed handler pushes its value into the other. The box handler then
''' redraws the value label and raises myTrackBar1_ValueChange. Display properties write their field
''' and the matching child control at once, and the load handler reapplies the stored fields and
''' measures the base positions used by the two move properties.
''' </summary>
Public Class MyConAdjust

#Region "自定义变量"
    Private _cName As String = "CName"
    Private _cUnit As String = "CUnit"
    Private _cView As String = "CView"
    Private _cRange As String = "CRange"
    Private _cBtnText As String = "写入"
    Private _cShow As String = "0"
    Private _numMax As Double = 100
    Private _numMin As Double = 0
    Private _numIncrement As Double = 1
    Private _numPoint As Byte = 0
    ''' <summary>
    ''' Number format for the value label, rebuilt by CNumPoint so it shows as many decimals as the
    ''' box; with the default of 0 decimal places it is "0".
    ''' </summary>
    Private _strFomat As String = "0"

    ''' <summary>
    ''' 滑动条的最大值和最小值
    ''' </summary>
    ''' <remarks></remarks>
    Private _trackMax As Double = 100
    Private _trackMin As Double = 0
    ''' <summary>
    ''' Last slider position, kept in step by the slider handler and CTrackValue; it is in slider
    ''' units, that is the box value times _ntScale.
    ''' </summary>
    Private _trackValue As Int64 = 0
    ''' <summary>
    ''' 设置NumericUpDown1控件值与TrackBar1值之间的比例
    ''' </summary>
    ''' <remarks></remarks>
    Private _ntScale As Int64 = 1

    ''' <summary>
    ''' NumericUpDown1控件的显示类型：1为时间，0为其他
    ''' </summary>
    ''' <remarks></remarks>
    Private _cViewStyle As CVType = CVType.正常显示

    ''' <summary>
    '''  NumericUpDown1和Label4控件向右移动的距离
    ''' </summary>
    ''' <remarks></remarks>
    Private _cNumRightMove As Int64 = 0

    Private _cRangeRightMove As Int64 = 0
#End Region

#Region "自定义事件"
    ''' <summary>
    ''' Base Left positions for Panel2 and Label4 that the move properties add offsets to; these
    ''' constants serve until the load handler replaces them with the measured layout.
    ''' </summary>
    Private panelLeft As Int64 = 111
    Private cRangeLeft As Int64 = 385

    ''' <summary>
    ''' Backed by Byte, so a cast can produce any value from 0 to 255; CViewStyle folds anything
    ''' other than 0 and 1 back to the plain display.
    ''' </summary>
    Public Enum CVType As Byte
        正常显示 = 0
        显示时间 = 1
        ' The pages' own names for the plain number display.
        CView = 0
        View_Track = 0
        CTrack = 0
    End Enum

    Public Event myTrackBar1_ValueChange As EventHandler
    ''' <summary>
    ''' Raised after each box value change with the box's own event arguments, and from CTrackValue
    ''' when the box value did not move; a derived control can override this to act before raising
    ''' or instead of raising.
    ''' </summary>
    Protected Overridable Sub OnMyTrack_ValueChange(ByRef e As EventArgs)
        RaiseEvent myTrackBar1_ValueChange(Me, e)
    End Sub

    Public Event myButton1_Click As EventHandler
    Protected Overridable Sub OnMyButton1_Click(ByRef e As EventArgs)
        RaiseEvent myButton1_Click(Me, e)
    End Sub

#End Region

#Region "自定义属性"

#Region "配置项目信息"
    ''' <summary>
    ''' 配置项目名称
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("配置项目名称")> _
    Public Property CName() As String
        Get
            Return _cName
        End Get
        Set(ByVal Value As String)
            _cName = Value
            Label1.Text = _cName
        End Set
    End Property

    ''' <summary>
    ''' 单位
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("单位")> _
    Public Property CUnit() As String
        Get
            Return _cUnit
        End Get
        Set(ByVal Value As String)
            _cUnit = Value
            Label2.Text = _cUnit
            ' The text follows the display style and decimal format of the box value.
            If _cViewStyle = CVType.正常显示 Then
                ' For instance, a value of 12.5 with format "0.0" and unit "mm" gives "12.5mm"; in
                ' time style the unit is not shown.
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) & _cUnit
            Else
                Label3.Text = DisTime(NumericUpDown1.Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' 当前显示值
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("当前显示值")> _
    Public Property CView() As String
        Get
            ' Returns the stored text, not the label: after any value change the label shows the
            ' formatted value while this still holds the last assigned text.
            Return _cView
        End Get
        Set(ByVal Value As String)
            _cView = Value
            Label3.Text = _cView
        End Set
    End Property

    ''' <summary>
    ''' 显示值是数值还是转换后的时间
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("显示值是数值还是转换后的时间")> _
    Public Property CViewStyle() As CVType
        Get
            Return _cViewStyle
        End Get
        Set(ByVal Value As CVType)
            ' Changing the style does not redraw the value label; the new style appears at the
            ' next value change or unit change.
            If Value <> CVType.正常显示 And Value <> CVType.显示时间 Then
                _cViewStyle = CVType.正常显示
            Else
                _cViewStyle = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' 配置范围
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("配置范围")> _
    Public Property CRange() As String
        Get
            Return _cRange
        End Get
        Set(ByVal Value As String)
            _cRange = Value
            Label4.Text = _cRange
        End Set
    End Property

#End Region

#Region "设置增减控件的属性"
    ''' <summary>
    ''' NumericUpDown1控件最大值
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("NumericUpDown1控件最大值")> _
    Public Property CNumMax() As Double
        Get
            Return _numMax
        End Get
        Set(ByVal Value As Double)
            ' A maximum of 0 is stored as 1. The box enforces this range itself, and a slider
            ' change that maps outside it fails inside the slider handler.
            If Value = 0 Then
                _numMax = 1
            Else
                _numMax = Value
            End If

            NumericUpDown1.Maximum = _numMax
        End Set
    End Property

    ''' <summary>
    ''' NumericUpDown1控件最小值
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("NumericUpDown1控件最小值")> _
    Public Property CNumMin() As Double
        Get
            Return _numMin
        End Get
        Set(ByVal Value As Double)
            _numMin = Value
            NumericUpDown1.Minimum = _numMin
        End Set
    End Property

    ''' <summary>
    ''' NumericUpDown1控件每次增加或减少数量
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("NumericUpDown1控件每次增加或减少数量")> _
    Public Property CNumIncrement() As Double
        Get
            Return _numIncrement
        End Get
        Set(ByVal Value As Double)
            _numIncrement = Value
            NumericUpDown1.Increment = _numIncrement
        End Set
    End Property

    ''' <summary>
    ''' NumericUpDown1控件小数点位数
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("NumericUpDown1控件小数点位数")> _
    Public Property CNumPoint() As Double
        Get
            Return _numPoint
        End Get
        Set(ByVal Value As Double)
            _numPoint = Value
            NumericUpDown1.DecimalPlaces = _numPoint
            ' Builds one zero per decimal place after "0.", so 2 places give "0.00" and a value of
            ' 3.5 shows as "3.50".
            If _numPoint > 0 Then
                _strFomat = ""
                For i As Byte = 1 To _numPoint
                    _strFomat = Trim(_strFomat & "0")
                Next
                _strFomat = "0." & _strFomat
            Else
                _strFomat = "0"
            End If
        End Set
    End Property
#End Region

#Region "设置滑动条的属性"
    ''' <summary>
    ''' TrackBar1控件最大值
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("TrackBar1控件最大值")> _
    Public Property CTrackMax() As Double
        Get
            Return _trackMax
        End Get
        Set(ByVal Value As Double)
            ' A maximum of 0 is stored as 1. The slider range is in scaled units, so with scale 10
            ' a box range of 0 to 100 needs a slider range of 0 to 1000 for every box value to map
            ' onto the slider.
            If Value = 0 Then
                _trackMax = 1
            Else
                _trackMax = Value
            End If

            TrackBar1.Maximum = _trackMax
        End Set
    End Property

    ''' <summary>
    ''' TrackBar1控件最小值
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("TrackBar1控件最小值")> _
    Public Property CTrackMin() As Double
        Get
            Return _trackMin
        End Get
        Set(ByVal Value As Double)
            _trackMin = Value
            TrackBar1.Minimum = _trackMin
        End Set
    End Property
    ''' <summary>
    ''' 设置NumericUpDown1控件值与TrackBar1值之间的比例(倍数）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("NumericUpDown1控件值和TrackBar1值的比例(倍数）")> _
    Public Property CNTScale() As Int64
        Get
            Return _ntScale
        End Get
        Set(ByVal Value As Int64)
            ' Zero would make both value handlers divide by zero, so it becomes 1. The box and
            ' slider ranges are not rescaled here, and the new scale takes effect from the next
            ' value change.
            If Value = 0 Then
                _ntScale = 1
            Else
                _ntScale = Value
            End If
        End Set
    End Property

    <System.ComponentModel.Description("TrackBar1的值")> _
    Public Property CTrackValue() As Int64
        Get
            Return _trackValue
        End Get
        Set(ByVal Value As Int64)
            ' The slider rejects values outside its range, which is why the load handler clamps
            ' the value before calling this setter.
            _trackValue = Value
            Dim oldNum As Decimal = NumericUpDown1.Value

            ' When the value changes, this fires TrackBar1_ValueChanged and then
            ' NumericUpDown1_ValueChanged, which already raise myTrackBar1_ValueChange. The call
            ' below raises it only when the box value stays the same.
            TrackBar1.Value = _trackValue
            ' Brings the box in line even when the slider did not move; for example, a slider
            ' value of 25 with scale 10 gives 2.5.
            NumericUpDown1.Value = TrackBar1.Value / _ntScale

            If _cViewStyle = CVType.正常显示 Then
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) & _cUnit
            Else
                Label3.Text = DisTime(NumericUpDown1.Value)
            End If
            ' Handlers receive EventArgs.Empty here.
            If NumericUpDown1.Value = oldNum Then OnMyTrack_ValueChange(EventArgs.Empty)
        End Set
    End Property
#End Region

#Region "移动控件的位置"
    ''' <summary>
    ''' NumericUpDown1控件向右移动距离
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("NumericUpDown1控件向右移动距离")> _
    Public Property CNumRightMove() As Int64
        Get
            Return _cNumRightMove
        End Get
        Set(ByVal Value As Int64)
            _cNumRightMove = Value
            ' Only Panel2 moves here; Label4 picks up this offset only the next time
            ' CRangeRightMove is set.
            Panel2.Left = panelLeft + _cNumRightMove
        End Set
    End Property

    ''' <summary>
    ''' cRang范围控件向右移动距离
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("cRang范围控件向右移动距离")> _
    Public Property CRangeRightMove() As Int64
        Get
            Return _cRangeRightMove
        End Get
        Set(ByVal Value As Int64)
            _cRangeRightMove = Value
            ' The range label also carries the box offset, so with a base of 385, a range move of
            ' 10 and a box move of 20 it sits at 415.
            Label4.Left = cRangeLeft + _cRangeRightMove + _cNumRightMove
        End Set
    End Property
#End Region

#Region "Button控件"
    ''' <summary>
    ''' Button控件显示文本
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("Button控件显示文本")> _
    Public Property CBtnText() As String
        Get
            Return _cBtnText
        End Get
        Set(ByVal Value As String)
            _cBtnText = Value
            Button1.Text = _cBtnText
        End Set
    End Property

#End Region

#Region "Label7控件"
    ''' <summary>
    ''' 实时显示信息
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.Description("实时显示数值")> _
    Public Property CShow() As String
        Get
            Return _cShow
        End Get
        Set(ByVal Value As String)
            _cShow = Value
            ' Label7 is written only here; the load handler does not touch it.
            Label7.Text = _cShow
        End Set
    End Property
#End Region

#End Region

    Private Sub MyControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '依次给标签赋 参数传过来的 值
        Label1.Text = _cName
        Label2.Text = _cUnit
        Label3.Text = _cView
        Label4.Text = _cRange

        NumericUpDown1.Maximum = _numMax
        NumericUpDown1.Minimum = _numMin
        NumericUpDown1.Increment = _numIncrement
        NumericUpDown1.DecimalPlaces = _numPoint

        ' The range is applied before CTrackValue below so that the clamped value fits the slider.
        TrackBar1.Maximum = _trackMax
        TrackBar1.Minimum = _trackMin
        ' This applies the configured slider value, kept within the slider range, to the slider,
        ' the box and the label.
        CTrackValue = Math.Min(Math.Max(_trackValue, _trackMin), _trackMax)
        ' This captures the laid-out positions, less the offsets already applied, as the bases
        ' for later moves, replacing the constant defaults.
        panelLeft = Panel2.Left - _cNumRightMove
        cRangeLeft = Label4.Left - _cRangeRightMove - _cNumRightMove
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Try
            ' The slider gets the box value times the scale as a whole number, e.g. 2.5 at scale
            ' 10 gives 25. When this change comes from the slider handler the value is unchanged,
            ' so the slider raises no new event.
            TrackBar1.Value = NumericUpDown1.Value * _ntScale
            If _cViewStyle = CVType.正常显示 Then
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) & _cUnit
            Else
                Label3.Text = DisTime(NumericUpDown1.Value)
            End If
            ' Raised for every box change, whether typed, stepped or driven by the slider.
            OnMyTrack_ValueChange(e)
        Catch ex As Exception
            ' Errors, such as a scaled value beyond the slider range, are shown in a message box,
            ' and the event is not raised.
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        Try
            ' The box then runs its own handler, which redraws the label and raises the event. If
            ' the quotient is outside the box range, the assignment throws, the message box shows
            ' the error, and _trackValue keeps its old value.
            NumericUpDown1.Value = TrackBar1.Value / _ntScale
            _trackValue = TrackBar1.Value
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Forwards the click as myButton1_Click with the original arguments; the control itself
        ' does nothing else on a click.
        OnMyButton1_Click(e)
    End Sub

#Region "将时间（单位：秒）转换为日期"
    ''' <summary>
    ''' 时间ns（单位：秒）转化成 x天x时x分x秒
    ''' </summary>
    ''' <param name="Sec"></param>
    ''' <param name="multiple"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        ' The argument arrives as a whole UInt32, so a fractional box value is rounded before
        ' formatting; every call here leaves multiple at 1.
        Dim varSec As Decimal = multiple * Sec   '时间秒
        Select Case varSec
            ' Under a minute only seconds are shown, e.g. 45 gives "45s".
            Case Is < 60
                DisTime = varSec & "s"
            ' From one minute: 125 gives "2min 5s", and 120 gives "2min " with the seconds part
            ' dropped.
            Case Is < 3600
                If varSec Mod 60 = 0 Then
                    DisTime = Int(varSec) \ 60 & "min "
                Else
                    DisTime = Int(varSec) \ 60 & "min " & (varSec Mod 60) & "s"
                End If
            ' From one hour, a zero minutes or zero seconds part is dropped, so 3725 gives "1h
            ' 2min 5s" and 3605 gives "1h 5s".
            Case Is < 86400
                If Int(varSec Mod 3600) \ 60 = 0 Then
                    If ((varSec Mod 3600) Mod 60) = 0 Then
                        DisTime = Int(varSec) \ 3600 & "h "
                    Else
                        DisTime = Int(varSec) \ 3600 & "h " & ((varSec Mod 3600) Mod 60) & "s"
                    End If
                Else
                    If ((varSec Mod 3600) Mod 60) = 0 Then
                        DisTime = Int(varSec) \ 3600 & "h " & Int(varSec Mod 3600) \ 60 & "min "
                    Else
                        DisTime = Int(varSec) \ 3600 & "h " & Int(varSec Mod 3600) \ 60 & "min " & ((varSec Mod 3600) Mod 60) & "s"
                    End If
                End If
            ' From one day every part is printed, zeros included, so 90061 gives "1d 1h 1min 1s"
            ' and 86400 gives "1d 0h 0min 0s".
            Case Else
                DisTime = Int(varSec) \ 86400 & "d " & Int(varSec Mod 86400) \ 3600 & "h " & Int((varSec Mod 86400) Mod 3600) \ 60 & "min " & ((varSec Mod 86400) Mod 3600) Mod 60 & "s"
        End Select
    End Function
#End Region

End Class
