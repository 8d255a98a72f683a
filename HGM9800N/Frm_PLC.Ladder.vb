''' <summary>
''' Pieces of the ladder editor: the presses that mark where a drag from the tool
''' bars or a block handle starts (the moves that follow start the drag), and the controls
''' DrawLadder and a drop beside a rung create, built as the drop handlers build them.
''' </summary>
Partial Public Class Frm_PLC

    ''' <summary>The editor's default instance, for the models of other parts that edit their PLC program with it.</summary>
    Public Shared ReadOnly Property Editor As Frm_PLC
        Get
            Return My.Forms.Frm_PLC
        End Get
    End Property

    ''' <summary>
    ''' Under Mono an MDI child's controls are already disposed when FormClosed runs, so the ladder
    ''' that FormClosed encodes would be empty: it is encoded while closing and kept past FormClosed.
    ''' </summary>
    Private ClosingLogic(,) As Byte
    Private ClosingCount As Integer

    Private Sub Frm_PLC_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
        ClosingLogic = PLC_Logic_Data
        ClosingCount = PLC_Count
        AddHandler FormClosed, AddressOf KeepClosingLadder
    End Sub

    Private Sub KeepClosingLadder(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        PLC_Logic_Data = ClosingLogic
        PLC_Count = ClosingCount
    End Sub

    Private Sub MarkDragStart(ByVal e As MouseEventArgs)
        Dim DragSize As Size = SystemInformation.DragSize
        dragBoxFromMouseDown = New Rectangle(New Point(e.X - DragSize.Width \ 2, e.Y - DragSize.Height \ 2), DragSize)
    End Sub

    Public Sub PLC_Block_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        MarkDragStart(e)
    End Sub

    Private Sub PLC_FlagTest_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        MarkDragStart(e)
    End Sub

    Private Sub PLC_OUT_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        MarkDragStart(e)
    End Sub

    Private Sub PLC_NewLabel_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        MarkDragStart(e)
    End Sub

    Private Sub PLC_NewVariable_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        MarkDragStart(e)
    End Sub

    ''' <summary>A new rung panel at the end of the ladder, with its PLC_Information.</summary>
    Friend Function NewRungPanel() As Panel
        Dim aPNL As New Panel
        aPNL.AutoSize = True
        aPNL.AllowDrop = True
        aPNL.Margin = New Padding(0)
        AddHandler aPNL.MouseClick, AddressOf Panels_Click
        AddHandler aPNL.DragOver, AddressOf FLPMain_DragOver
        AddHandler aPNL.DragDrop, AddressOf FLPMain_DragDrop
        AddHandler aPNL.DragLeave, AddressOf FLPMain_DragLeave
        Dim PNLInf As New PLC_Information
        PNLInf.ParentPNL = aPNL
        aPNL.Tag = PNLInf
        FLPMain.Controls.Add(aPNL)
        PNLInf.InsertToInfoList(CByte(Math.Min(FLPMain.Controls.Count - 1, 255)))
        Return aPNL
    End Function

    Friend Function NewLabelControl() As PLC_Label
        Dim PLCtmp As New PLC_Label
        PLCtmp.PicMove.Tag = PLCtmp
        AddHandler PLCtmp.PicMove.MouseDown, AddressOf PLC_Block_MouseDown
        AddHandler PLCtmp.PicMove.MouseMove, AddressOf PLC_Block_MouseMove
        AddHandler PLCtmp.PicMove.MouseUp, AddressOf PLC_Block_MouseUp
        PLCtmp.Margin = New Padding(0)
        PLCtmp.AllowDrop = True
        AddHandler PLCtmp.DragOver, AddressOf FLPMain_DragOver
        AddHandler PLCtmp.DragDrop, AddressOf FLPMain_DragDrop
        AddHandler PLCtmp.DragLeave, AddressOf FLPMain_DragLeave
        FLPMain.Controls.Add(PLCtmp)
        Return PLCtmp
    End Function

    Friend Function NewVariableControl() As PLC_Variable
        Dim PLCtmp As New PLC_Variable
        PLCtmp.PicMove.Tag = PLCtmp
        AddHandler PLCtmp.PicMove.MouseDown, AddressOf PLC_Block_MouseDown
        AddHandler PLCtmp.PicMove.MouseMove, AddressOf PLC_Block_MouseMove
        AddHandler PLCtmp.PicMove.MouseUp, AddressOf PLC_Block_MouseUp
        PLCtmp.Margin = New Padding(0)
        PLCtmp.AllowDrop = True
        AddHandler PLCtmp.DragOver, AddressOf FLPMain_DragOver
        AddHandler PLCtmp.DragDrop, AddressOf FLPMain_DragDrop
        AddHandler PLCtmp.DragLeave, AddressOf FLPMain_DragLeave
        FLPMain.Controls.Add(PLCtmp)
        Return PLCtmp
    End Function

    ''' <summary>A contact dropped on a coil of a rung makes a new rung at the marker beside that rung.</summary>
    Friend Sub DropBeside(ByVal Rung As Control, ByVal e As DragEventArgs)
        WillInsertOBJ = Rung
        FLPMain_DragDrop(FLPMain, e)
    End Sub
End Class
