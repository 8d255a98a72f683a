''' <summary>
''' A panel control for one PLC variable, shown by name in Label1, that holds two operands, X and Y,
''' and an operator that combines them. Each operand has a type, a variable index, a constant value
''' and a measure index. Button1 clears the current node selection, stores this instance in the
''' shared CurrentVar and shows Frm_Variable modally, so that form can tell which variable to edit.
''' Pic1 removes and disposes the panel after confirmation. Loading sets the button caption from
''' InitValue(1).
''' </summary>
Public Class PLC_Variable

    ''' <summary>
    ''' Shared by every instance; it holds the variable most recently opened for editing and is read
    ''' while Frm_Variable is shown.
    ''' </summary>
    Public Shared CurrentVar As PLC_Variable
    ''' <summary>
    ''' Operand X settings; the Y fields below follow the same layout for the second operand.
    ''' </summary>
    Public VarXType As Variable_Type
    Public VarXVarIndex As Byte
    Public VarXConstValue As UInt32
    Public VarXMeasureIndex As Integer
    Public VarYType As Variable_Type
    Public VarYVarIndex As Byte
    Public VarYConstValue As UInt32
    Public VarYMeasureIndex As Integer
    Public VarOperate As Variable_Operator

#Region "属性"

    Private _VarIndex As Byte
    <System.ComponentModel.Description("变量序号")> _
    Public Property VarIndex() As Byte
        Get
            Return _VarIndex
        End Get
        Set(ByVal value As Byte)
            _VarIndex = value
        End Set
    End Property


    Private _VarName As String
    <System.ComponentModel.Description("变量序号")> _
    Public Property VarName() As String
        Get
            Return _VarName
        End Get
        Set(ByVal value As String)
            ' The setter also writes Label1, so the shown name always follows the property.
            _VarName = value
            Label1.Text = value
        End Set
    End Property

#End Region

#Region "事件定义"
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SetCurrentNodeNothing()
        ' This must be set before ShowDialog, because the modal form runs only after this
        ' assignment.
        CurrentVar = Me
        Frm_Variable.ShowDialog()
        ' Once the modal dialog returns, the default form instance is closed.
        Frm_Variable.Close()
    End Sub

    Private Sub PLC_Variable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        SetCurrentNodeNothing()
    End Sub

    Private Sub Pic1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic1.Click

        If (MsgBox(Common.Info(ParaSet.info_Text.确定删除吗), MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, Common.Info(ParaSet.info_Text.警告)) = MsgBoxResult.Ok) Then
            ' The panel leaves its container while Me.Parent is still valid, and only then is it
            ' disposed.
            Me.Parent.Controls.Remove(Me)
            SetCurrentNodeNothing()
            Me.Dispose()
        End If

    End Sub

    Private Sub Pic3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetCurrentNodeNothing()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        SetCurrentNodeNothing()
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        SetCurrentNodeNothing()
    End Sub

    Private Sub PLC_Variable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' InitValue(1) picks the caption: 0 gives the simplified Chinese text and 2 gives the
        ' traditional form; any other value keeps the designer caption.
        If InitValue(1) = 0 Then
            Button1.Text = "编辑"
        ElseIf InitValue(1) = 2 Then
            Button1.Text = "編輯"
        End If
    End Sub

#End Region

End Class
