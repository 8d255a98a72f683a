' Shows one editable numeric configuration item as a row of labels, a number box and a slider that
' are kept in step with each other. The slider holds the stored integer value, and the number box
' shows that value divided by CNTScale. Whichever of the two the user moves updates the other, and
' Label3 shows the number either with its unit or, in time style, as a DisTime string. Each
' property setter stores its field and writes to its child control straight away. Load writes
' every field again, sets IsLoad and reapplies the stored value; before that, the change handlers
' return at once and only myTrackBar1_ValueChange can be raised.
Imports NorleNix.Language.Language

Public Class EditConfig_
    Private _cName As String = "CName"
    Private _cUnit As String = "CUnit"
    Private _cView As String = "CView"
    Private _cRange As String = "CRange"
    Private _numMax As Double = 65535.0
    Private _numMin As Double = 0
    Private _numIncrement As Double = 1
    Private _numPoint As Byte = 0
    ''' <summary>
    ''' Format string for the number in Label3; CNumPoint rebuilds it so it keeps the same number of
    ''' decimals as NumericUpDown1.
    ''' </summary>
    Private _strFomat As String = "0"
    Private _trackMax As Double = 65535.0
    Private _trackMin As Double = 0
    ''' <summary>
    ''' The stored value, in slider units. CTrackValue, TrackBar1_ValueChanged and Load all write
    ''' it, and both CTrackValue and CValue return it.
    ''' </summary>
    Private _trackValue As Int64 = 0
    Private _ntScale As Int64 = 1
    Private _cViewStyle As CVType = CVType.正常显示

    Private _cNumRightMove As Int64 = 0
    Private _cRangeRightMove As Int64 = 0

    ''' <summary>
    ''' Base left positions of the row's controls. The two move properties add their offsets to
    ''' these, so moving a control again never adds up earlier shifts.
    ''' </summary>
    Private numLeft As Int64 = 131
    Private cUnitLeft As Int64 = 191
    Private trackLeft As Int64 = 228
    Private cViewLeft As Int64 = 492
    Private cRangeLeft As Int64 = 593
    ''' <summary>
    ''' Stays False until Load finishes. It keeps the two ValueChanged handlers and CValueChange
    ''' quiet while the designer code sets properties.
    ''' </summary>
    Private IsLoad As Boolean = False

    ' 定义数值的显示方式
    Public Enum CVType As Byte
        正常显示 = 0
        显示时间 = 1
        ' The pages name the two styles in their own words: every other spelling below is one of
        ' these two, the number with its unit (0) or the seconds shown as a time (1).
        [Public] = 0
        CBar = 0
        CBoth = 0
        [CDec] = 0
        CEdit = 0
        CFloatView = 0
        CheckNum = 0
        CmaxValue = 0
        CminValue = 0
        CNum = 0
        CNumeric = 0
        CNumPad = 0
        CNumUDAndView = 0
        CNView = 0
        ConfigView = 0
        Conversion = 0
        CPercentage = 0
        CTextTrackValue = 0
        CTrack = 0
        CTrackNumLeft = 0
        CTS = 0
        Custom = 0
        CV = 0
        CV2 = 0
        CV_Both = 0
        CV_ControlOnly = 0
        CV_HAVE_EDIT = 0
        CValue = 0
        CValueView = 0
        CVcombox = 0
        CVEdit = 0
        CVEditCheck = 0
        CView = 0
        CView0 = 0
        CView1 = 0
        cView_ = 0
        CViewDate = 0
        CVinput = 0
        CVint = 0
        CVint32 = 0
        CVMinute = 0
        CVNum = 0
        CVNumAndTrack = 0
        CVNumber1 = 0
        CVNumber2 = 0
        CVNumText = 0
        CVNumView = 0
        CVsin = 0
        CVTData = 0
        CVTrackView = 0
        CvType_FloatPercent = 0
        CVTypeDelay = 0
        CVTypeNormal = 0
        CVView = 0
        DeTongGF = 0
        Edit = 0
        Frequency = 0
        IntCViewCButton = 0
        [Integer] = 0
        Integer_1_565 = 0
        Integer_1_65535 = 0
        LabelBox = 0
        LongCViewCButton = 0
        Normal = 0
        Num = 0
        Number_Type = 0
        Numberic = 0
        NumBox = 0
        NumericUpDown = 0
        NumStyle = 0
        OnlyView = 0
        Percent = 0
        S = 0
        Second = 0
        Str = 0
        Style2 = 0
        Style2_ = 0
        TextBox = 0
        Track = 0
        TrackBar = 0
        UDAndView = 0
        VAL = 0
        Value = 0
        View = 0
        VType1 = 0
        下拉框 = 0
        普通 = 0
        样式0_0_1_kPa_1_100_1_1000 = 0
        样式0_0_1_s_1_100_1_3600 = 0
        CTime = 1
        Time = 1
        CVTime = 1
        TimeView = 1
        Time_sec = 1
        CMinSec = 1
        TimerStyle = 1
        CheckTime = 1
        TView = 1
        T = 1
    End Enum

    ' 定义自定义事件
    Public Event myTrackBar1_ValueChange As EventHandler
    ''' <summary>
    ''' Raised with myTrackBar1_ValueChange: the value changed, by the user or through CValue.
    ''' </summary>
    Public Event CValueChange As EventHandler

    ''' <summary>
    ''' The property setters write directly to Label1–4, NumericUpDown1 and TrackBar1, so those
    ''' controls must exist before any property is set.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <ComponentModel.Description("配置项目名称")> _
    Public Property CName() As String
        Get
            Return _cName
        End Get
        Set(ByVal value As String)
            _cName = value
            Label1.Text = _cName
        End Set
    End Property

    <ComponentModel.Description("单位")> _
    Public Property CUnit() As String
        Get
            Return _cUnit
        End Get
        Set(ByVal value As String)
            _cUnit = value
            Label2.Text = _cUnit
            ' Shows the number box's current value unformatted, followed by the new unit, whatever
            ' CViewStyle is. The next value change replaces this text with the formatted form.
            Label3.Text = NumericUpDown1.Value & _cUnit
        End Set
    End Property

    <ComponentModel.Description("当前显示值")> _
    Public Property CView() As String
        Get
            Return _cView
        End Get
        Set(ByVal value As String)
            _cView = value
            ' Label3 keeps this text only until the value next changes, because CTrackValue and
            ' NumericUpDown1_ValueChanged overwrite it.
            Label3.Text = _cView
        End Set
    End Property

    <ComponentModel.Description("显示值是数值还是转换后的时间")> _
    Public Property CViewStyle() As CVType
        Get
            Return _cViewStyle
        End Get
        Set(ByVal value As CVType)
            ' Every named member is 0 or 1, so only a cast number such as 2 gets here; it falls
            ' back to showing the number.
            If value <> CVType.正常显示 And value <> CVType.显示时间 Then
                _cViewStyle = CVType.正常显示
                Exit Property
            End If
            _cViewStyle = value
        End Set
    End Property

    <ComponentModel.Description("配置范围")> _
    Public Property CRange() As String
        Get
            Return _cRange
        End Get
        Set(ByVal value As String)
            _cRange = value
            Label4.Text = _cRange
        End Set
    End Property

    <ComponentModel.Description("NumericUpDown1控件最大值")> _
    Public Property CNumMax() As Double
        Get
            Return _numMax
        End Get
        Set(ByVal value As Double)
            ' Zero is replaced by 1 so that the default minimum of 0 still leaves a non-empty
            ' range.
            If value = 0 Then
                _numMax = 1
            Else
                _numMax = value
            End If
            NumericUpDown1.Maximum = _numMax
        End Set
    End Property

    <ComponentModel.Description("NumericUpDown1控件最小值")> _
    Public Property CNumMin() As Double
        Get
            Return _numMin
        End Get
        Set(ByVal value As Double)
            _numMin = value
            NumericUpDown1.Minimum = value
        End Set
    End Property

    <ComponentModel.Description("NumericUpDown1控件每次增加或减少数量")> _
    Public Property CNumIncrement() As Double
        Get
            Return _numIncrement
        End Get
        Set(ByVal value As Double)
            _numIncrement = value
            NumericUpDown1.Increment = _numIncrement
        End Set
    End Property

    <ComponentModel.Description("NumericUpDown1控件小数点位数")> _
    Public Property CNumPoint() As Double
        Get
            Return _numPoint
        End Get
        Set(ByVal value As Double)
            _numPoint = value
            ' 设置NumericUpDown1空间小数位数
            NumericUpDown1.DecimalPlaces = _numPoint
            If _numPoint > 0 Then
                _strFomat = ""
                ' Adds one "0" per decimal place: a value of 2 gives "0.00", so 12.5 is shown as
                ' 12.50.
                For index As Byte = 1 To _numPoint
                    _strFomat = Trim(_strFomat & "0")
                Next
                _strFomat = "0." & _strFomat
            Else
                _strFomat = "0"
            End If

        End Set
    End Property

    <ComponentModel.Description("TrackBar1控件最大值")> _
    Public Property CTrackMax() As Double
        Get
            Return _trackMax
        End Get
        Set(ByVal value As Double)
            ' As in CNumMax, a zero maximum becomes 1.
            If value = 0 Then
                _trackMax = 1
            Else
                _trackMax = value
            End If
            TrackBar1.Maximum = _trackMax
        End Set
    End Property

    <ComponentModel.Description("TrackBar1控件最小值")> _
    Public Property CTrackMin() As Double
        Get
            Return _trackMin
        End Get
        Set(ByVal value As Double)
            _trackMin = value
            TrackBar1.Minimum = value
        End Set
    End Property

    <ComponentModel.Description("NumericUpDown1控件值和TrackBar1值的比例(倍数）")> _
    Public Property CNTScale() As Int64
        Get
            Return _ntScale
        End Get
        Set(ByVal value As Int64)
            ' The scale is the divisor in CTrackValue and TrackBar1_ValueChanged, so zero is
            ' turned into 1.
            If value = 0 Then
                _ntScale = 1
            Else
                _ntScale = value
            End If
        End Set
    End Property

    <ComponentModel.Description("TrackBar1的值")> _
    Public Property CTrackValue() As Int64
        Get
            Return _trackValue
        End Get
        Set(ByVal value As Int64)
            _trackValue = value
            '根据TrackBar1控件的值计算NumericUpDown1的值
            Dim oldTrack As Int64 = TrackBar1.Value
            ' TrackBar1 rejects a value outside Minimum..Maximum with an exception; CValue and
            ' Load clamp the value for this reason. The number box's range must also hold the
            ' slider range divided by the scale, or the next line throws.
            TrackBar1.Value = _trackValue
            ' The slider holds the number times CNTScale: with a scale of 10, slider 125 puts 12.5
            ' in the number box. After load that change also runs NumericUpDown1_ValueChanged,
            ' which raises the event, so the call below raises it only when the slider kept its value.
            NumericUpDown1.Value = TrackBar1.Value / _ntScale

            '根据数值的显示方式设置显示值
            If _cViewStyle = CVType.正常显示 Then
                ' This label is set here too because, before Load, NumericUpDown1_ValueChanged
                ' returns without touching it.
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) & _cUnit
            Else
                Label3.Text = DisTime(NumericUpDown1.Value)
            End If

            ' 触发自定义事件
            If Not IsLoad OrElse oldTrack = TrackBar1.Value Then OnMyTrack_ValueChange()
        End Set
    End Property

    ''' <summary>
    ''' The configuration value as stored: the TrackBar1 value, i.e. the number shown times
    ''' CNTScale. A value outside CTrackMin..CTrackMax is set to the nearer end, because TrackBar1
    ''' holds no other value.
    ''' </summary>
    <ComponentModel.Description("配置值")> _
    Public Property CValue() As Int64
        Get
            Return _trackValue
        End Get
        Set(ByVal value As Int64)
            ' Example with a slider range of 0..100: setting 150 stores 100, and setting -5 stores
            ' 0.
            CTrackValue = Math.Min(Math.Max(value, CLng(TrackBar1.Minimum)), CLng(TrackBar1.Maximum))
        End Set
    End Property

    <ComponentModel.Description("NumericUpDown1控件向右移动距离")> _
    Public Property CNumRightMove() As Int64
        Get
            Return _cNumRightMove
        End Get
        Set(ByVal value As Int64)
            _cNumRightMove = value
            ' Moves the number box, unit, slider, value label and range label together by the same
            ' offset. Example: 20 puts NumericUpDown1 at 151 and TrackBar1 at 248.
            NumericUpDown1.Left = numLeft + _cNumRightMove
            Label2.Left = cUnitLeft + _cNumRightMove

            TrackBar1.Left = trackLeft + _cNumRightMove
            Label3.Left = cViewLeft + _cNumRightMove
            Label4.Left = cRangeLeft + _cRangeRightMove + _cNumRightMove
        End Set
    End Property

    <ComponentModel.Description("cRang范围控件向右移动距离")> _
    Public Property CRangeRightMove() As Int64
        Get
            Return _cRangeRightMove
        End Get
        Set(ByVal value As Int64)
            _cRangeRightMove = value
            ' Shifts only the range label, on top of CNumRightMove. Example: 10 here and 20 there
            ' put Label4 at 593 + 10 + 20 = 623.
            Label4.Left = cRangeLeft + _cRangeRightMove + _cNumRightMove
        End Set
    End Property

    ' 自定义TrackBar1的值事件
    Protected Overridable Sub OnMyTrack_ValueChange(Optional ByRef e As EventArgs = Nothing)
        ' Raised even before Load. When CTrackValue calls this, e is Nothing, while CValueChange
        ' gets EventArgs.Empty instead.
        RaiseEvent myTrackBar1_ValueChange(Me, e)
        ' Not while the designer code sets it up: the pages' handlers read configuration loaded later.
        If IsLoad Then RaiseEvent CValueChange(Me, If(e, EventArgs.Empty))
    End Sub

    ' 加载控件
    Private Sub MyControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Label1.Text = _cName
        Label2.Text = _cUnit
        Label3.Text = _cView
        Label4.Text = _cRange

        ' Applies the values that the designer or the page set through the properties, in case
        ' they came before the controls took them.
        NumericUpDown1.Maximum = _numMax
        NumericUpDown1.Minimum = _numMin
        NumericUpDown1.Increment = _numIncrement
        NumericUpDown1.DecimalPlaces = _numPoint

        ' Setting the slider value below runs while IsLoad is still False, so its handler returns
        ' and raises nothing.
        TrackBar1.Maximum = _trackMax
        TrackBar1.Minimum = _trackMin
        ' The slider starts at the last set value, kept within its range.
        TrackBar1.Value = Math.Min(Math.Max(_trackValue, _trackMin), _trackMax)

        NumericUpDown1.Left = numLeft + _cNumRightMove
        Label2.Left = cUnitLeft + _cNumRightMove

        TrackBar1.Left = trackLeft + _cNumRightMove
        Label3.Left = cViewLeft + _cNumRightMove
        Label4.Left = cRangeLeft + _cRangeRightMove + _cNumRightMove

        IsLoad = True
        ' A value set before Load (a page loads its values before a tab page it has not shown yet
        ' loads) is shown again: the label above was set to CView.
        CValue = _trackValue
    End Sub


    ' 当NumericUpDown1的值改变时，设置TrackBar1的值，并设置Label3的值
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' Ignores changes made while the designer code or Load is still setting up the controls.
        If Not IsLoad Then Exit Sub
        Try
            '设置TrackBar1的值
            TrackBar1.Value = NumericUpDown1.Value * _ntScale

            '设置Label3的值
            If _cViewStyle = CVType.正常显示 Then
                Label3.Text = Format(NumericUpDown1.Value, _strFomat) & _cUnit
            Else
                Label3.Text = DisTime(NumericUpDown1.Value)
            End If

            ' 触发自定义事件
            OnMyTrack_ValueChange(e)
        Catch ex As Exception
            ' An exception, for example a value out of the other control's range, is shown in a
            ' message box and is not passed on.
            MsgBox(ex.ToString)
        End Try
    End Sub

    ' 当TrackBar1的值改变时，设置NumericUpDown1的值，并设置Label3的值
    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        If Not IsLoad Then Exit Sub
        Try

            ' Keeps the stored value equal to the slider, so CValue reads whatever the user last
            ' chose.
            _trackValue = TrackBar1.Value
            ' Changing the number box raises NumericUpDown1_ValueChanged, which updates Label3 and
            ' raises the events. If the number is unchanged, nothing more happens, so the two
            ' handlers do not loop.
            NumericUpDown1.Value = TrackBar1.Value / _ntScale

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ' 转换时间格式
    Private Function DisTime(ByVal Sec As UInteger, Optional ByVal multiple As Decimal = 1) As String
        ' Sec is the number box value converted to an unsigned integer, so any fraction is rounded
        ' off before the time is split up.
        Dim vSec As Decimal = multiple * Sec
        If vSec < 60 Then
            DisTime = vSec & "s"
        ElseIf vSec < 3600 Then
            ' Under an hour: 120 gives "2min " and 125 gives "2min 5s". Whole minutes keep the
            ' trailing space.
            If vSec Mod 60 = 0 Then
                DisTime = (System.Convert.ToInt64(Microsoft.VisualBasic.Int(vSec)) Mod 3600) \ 60 & "min "
            Else
                DisTime = (System.Convert.ToInt64(Microsoft.VisualBasic.Int(vSec)) Mod 3600) \ 60 & "min " & vSec Mod 60 & "s"
            End If
        ElseIf vSec < 86400 Then
            ' Under a day with no minutes: 3600 gives "1h " and 3605 gives "1h 5s". With minutes:
            ' 3660 gives "1h 1min " and 3725 gives "1h 2min 5s".
            If (System.Convert.ToInt64(Microsoft.VisualBasic.Int(vSec Mod 3600))) \ 60 = 0 Then
                If (vSec Mod 3600) Mod 60 = 0 Then
                    DisTime = System.Convert.ToInt64(Microsoft.VisualBasic.Int(vSec)) \ 3600 & "h "
                Else
                    DisTime = System.Convert.ToInt64(Microsoft.VisualBasic.Int(vSec)) \ 3600 & "h " & (vSec Mod 3600) Mod 60 & "s"
                End If
            Else
                If (vSec Mod 3600) Mod 60 = 0 Then
                    DisTime = System.Convert.ToInt64(Microsoft.VisualBasic.Int(vSec)) \ 3600 & "h " & (System.Convert.ToInt64(Microsoft.VisualBasic.Int(vSec Mod 3600))) \ 60 & "min "
                Else
                    DisTime = System.Convert.ToInt64(Microsoft.VisualBasic.Int(vSec)) \ 3600 & "h " & (System.Convert.ToInt64(Microsoft.VisualBasic.Int(vSec Mod 3600))) \ 60 & "min " & (vSec Mod 3600) Mod 60 & "s"
                End If
            End If
        Else
            ' From one day up, every part is printed even when zero: 90061 gives "1d 1h 1min 1s"
            ' and 86400 gives "1d 0h 0min 0s".
            DisTime = (System.Convert.ToInt64(Microsoft.VisualBasic.Int(vSec))) \ 86400 & "d " & ((System.Convert.ToInt64(Microsoft.VisualBasic.Int(vSec Mod 86400))) \ 3600) & "h " & ((System.Convert.ToInt64(Microsoft.VisualBasic.Int((vSec Mod 86400) Mod 3600))) \ 60) & "min " & ((vSec Mod 86400) Mod 3600) Mod 60 & "s"
        End If
    End Function
End Class
