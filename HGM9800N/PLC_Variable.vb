''' <summary>
''' An editor control for one PLC variable, built from an operation that combines two operands X and
''' Y. Each operand has a type, variable index, constant value and measurement index. The Edit
''' button publishes this instance through the shared CurrentVar and opens Frm_Variable modally to
''' edit it. Clicks on the control clear the current ladder node selection. Pic1 removes and
''' disposes the control after confirmation.
''' </summary>
Public Class PLC_Variable
    '修改时临时参数值
    Public Shared CurrentVar As PLC_Variable

    ' 第一个变量
    Public VarXType As Variable_Type
    Public VarXVarIndex As Byte
    ''' <summary>
    ''' Constants shorter than 32 bits are padded with zeros up to 32 bits.
    ''' </summary>
    Public VarXConstValue As UInt32                 '变量为直接数值时的值，不到32位自动补零
    Public VarXMeasureIndex As Int32                '第一个变量为测量项时的 测量项索引号
    ' 第二个变量
    Public VarYType As Variable_Type
    Public VarYVarIndex As Byte
    Public VarYConstValue As UInt32                 '变量为直接数值时的值，不到32位自动补零
    Public VarYMeasureIndex As Int32                '第二个变量为测量项时的 测量项索引号
    ' 变量运算方式
    Public VarOperate As Variable_Operator


    <System.ComponentModel.Description("变量序号")> _
    Public Property VarIndex() As Byte
        Get
            Return _VarIndex
        End Get
        Set(ByVal value As Byte)
            _VarIndex = value
        End Set
    End Property
    Dim _VarIndex As Byte
    <System.ComponentModel.Description("变量序号")> _
    Public Property VarName() As String
        Get
            Return _VarName
        End Get
        Set(ByVal value As String)
            ' Setting the name also updates the on-screen label, which keeps the display in step
            ' with the stored value.
            _VarName = value
            Me.Label1.Text = value
        End Set
    End Property
    Dim _VarName As String

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SetCurrentNodeNothing()
        ' CurrentVar must be set before the dialog opens so that Frm_Variable can reach this
        ' instance while it is shown.
        CurrentVar = Me
        Frm_Variable.ShowDialog()
        Frm_Variable.Close()
    End Sub

    Private Sub PLC_Variable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        SetCurrentNodeNothing()
    End Sub

    Private Sub Pic1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic1.Click
        If MsgBox(Info(ParaSet_9800N.info_Text.确定删除吗), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Info(ParaSet_9800N.info_Text.警告)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        ' The control is detached from its container before it is disposed.
        Parent.Controls.Remove(Me)
        SetCurrentNodeNothing()
        Me.Dispose()
    End Sub

    Private Sub Pic3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetCurrentNodeNothing()
    End Sub

    Private Sub Label1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click
        SetCurrentNodeNothing()
    End Sub

    Private Sub Label2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.Click
        SetCurrentNodeNothing()
    End Sub

    Private Sub PLC_Variable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' For any language other than simplified or traditional Chinese, the button keeps its
        ' designer text.
        If NorleNix.Common.Language = NorleNix.Common._Language.zh_cn Then
            Me.Button1.Text = "编辑"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.zh_tw Then
            Me.Button1.Text = "編輯"
        End If
    End Sub
End Class
