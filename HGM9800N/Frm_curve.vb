''' <summary>
''' Curve dialog of the sensor pages: shows the 8 points of the curve
''' the page put in CurveDefine. A user curve (Curve_User) is edited in place in its block: X values
''' from entry BaseX, Y values from entry BaseY (the programmable sensors pass their bases, the fixed
''' sensors use sensor 1 for temperature, 2 for pressure and 3 for level). A built-in curve shows
''' its points from Mod_SersorPoint, read only.
''' </summary>
Public Class Frm_curve
    Inherits Form

    Protected Block As BigConfig
    Private ReadOnly Grid As New DataGridView
    Private ReadOnly BtnOK As New Button
    Private ReadOnly BtnCancel As New Button
    Private BaseX, BaseY As Integer

    Public Sub New()
        Me.New(BigConfig_2000)
    End Sub

    Protected Sub New(ByVal Block As BigConfig)
        Me.Block = Block
        Grid.Dock = DockStyle.Top
        Grid.Height = 260
        Grid.AllowUserToAddRows = False
        Grid.RowHeadersVisible = False
        Grid.Columns.Add("X", "X")
        Grid.Columns.Add("Y", "Y")
        BtnOK.Text = "OK" : BtnOK.Location = New Point(60, 270)
        BtnCancel.Text = "Cancel" : BtnCancel.Location = New Point(160, 270)
        Controls.AddRange(New Control() {Grid, BtnOK, BtnCancel})
        ClientSize = New Size(300, 305)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        AcceptButton = BtnOK
        CancelButton = BtnCancel
        AddHandler BtnOK.Click, AddressOf BtnOK_Click
        AddHandler BtnCancel.Click, Sub() DialogResult = DialogResult.Cancel
    End Sub

    Private Sub Frm_curve_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = CurveDefine.Curve_Caption & " - " & CurveDefine.Curve_Name
        If CurveDefine.Curve_Pro Then
            BaseX = CurveDefine.Curve_Pro_BaseX
            BaseY = CurveDefine.Curve_Pro_BaseY
        Else
            Select Case CurveDefine.Curve_Type
                Case _Curve_Type.温度 : BaseX = Config_2000.传感器1第1个点X电阻 : BaseY = Config_2000.传感器1第1个点Y值
                Case _Curve_Type.油压 : BaseX = Config_2000.传感器2第1个点X电阻 : BaseY = Config_2000.传感器2第1个点Y值
                Case Else : BaseX = Config_2000.传感器3第1个点X电阻 : BaseY = Config_2000.传感器3第1个点Y值
            End Select
        End If
        Grid.ReadOnly = Not CurveDefine.Curve_User
        For i As Integer = 0 To 7
            If CurveDefine.Curve_User Then
                Grid.Rows.Add(Block.ConfigList(BaseX + i).IndataValue, Block.ConfigList(BaseY + i).IndataValue)
            Else
                Grid.Rows.Add(BuiltInPoint(0, i), BuiltInPoint(1, i))
            End If
        Next
    End Sub

    ''' <summary>Point i of the built-in curve Curve_Index (row 0 X, row 1 Y; 5 characters a point).</summary>
    Private Function BuiltInPoint(ByVal Row As Integer, ByVal i As Integer) As Integer
        Dim Table(,) As String
        Select Case CurveDefine.Curve_Type
            Case _Curve_Type.温度 : Table = Edit_TemIn_Curve
            Case _Curve_Type.油压 : Table = Edit_OilIn_Curve
            Case Else : Table = Edit_FuelIn_Curve
        End Select
        Dim Index As Integer = Math.Min(Math.Max(CInt(CurveDefine.Curve_Index), 0), Table.GetUpperBound(1))
        Return CInt(Val(Mid(Table(Row, Index), i * 5 + 1, 5)))
    End Function

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If CurveDefine.Curve_User Then
            For i As Integer = 0 To 7
                ' Each X must not be below the one before it.
                If i > 0 AndAlso Val(Grid.Rows(i).Cells(0).Value) < Val(Grid.Rows(i - 1).Cells(0).Value) Then
                    MsgBox(Info(info_Text.该点的坐标不能小于前一个坐标点), MsgBoxStyle.Exclamation, Info(info_Text.提示))
                    Exit Sub
                End If
            Next
            For i As Integer = 0 To 7
                Block.ConfigList(BaseX + i).IndataValue = CUShort(Val(Grid.Rows(i).Cells(0).Value))
                Block.ConfigList(BaseY + i).IndataValue = CUShort(Val(Grid.Rows(i).Cells(1).Value))
            Next
        End If
        DialogResult = DialogResult.OK
    End Sub
End Class

''' <summary>The curve dialog of the expansion programmable sensors: their curves sit in block 5000.</summary>
Public Class Frm_Expcurve
    Inherits Frm_curve

    Public Sub New()
        MyBase.New(BigConfig_5000)
    End Sub
End Class
