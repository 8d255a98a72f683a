''' <summary>
''' 参数页: a configuration page of the built-in HGM9X00 models. One
''' EditConfig_ per register of the page's block(s), captioned from GetName (the part's own name
''' table, Initial_Value.Fun_Name_init), bound both ways to IndataConfig: an edit is stored at once,
''' and like the designed pages it reloads when re-enabled after a read (Define.ReadWriteFlag) and
''' stores when disabled or closed. The pages FrmMain.TreeViewEvents opens and no file of the part holds are
''' small subclasses of this one (Frm_Pages_9X00.vb).
''' </summary>
Public Class Frm_ParamPage
    Inherits System.Windows.Forms.Form

    Protected Params As New List(Of UserControl.EditConfig_)
    ' The name-table number of each control's register (its Tag is where the value is kept).
    Private NameAddr As New Dictionary(Of UserControl.EditConfig_, Integer)
    Protected FlowPanel As New FlowLayoutPanel

    Public Sub New()
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(760, 560)
        FlowPanel.Name = "FlowPanel"
        FlowPanel.Dock = DockStyle.Fill
        FlowPanel.AutoScroll = True
        FlowPanel.FlowDirection = FlowDirection.TopDown
        FlowPanel.WrapContents = False
        Me.Controls.Add(FlowPanel)
    End Sub

    ''' <summary>
    ''' Where a register named at addr (the name table's numbering) is kept in IndataConfig: HGM9X00 reads
    ''' the configuration with the register layout of its own Common.CalcPYAdr, where the blocks from the
    ''' outputs to the maintenance settings lie 15 words lower than in the name table (inputs reserve
    ''' 180 words there, 195 in the table), e.g. configuration 1 at 870 for the table's 885.
    ''' </summary>
    Protected Shared Function DataAddr(ByVal addr As Integer) As Integer
        If addr >= 699 AndAlso addr < 1322 Then Return addr - 15
        Return addr
    End Function

    ''' <summary>Adds one EditConfig_ for each register from first to first + count - 1 that has a name.</summary>
    Protected Sub AddBlock(ByVal parent As Control, ByVal first As Integer, ByVal count As Integer, Optional ByVal unnamedToo As Boolean = False)
        For addr As Integer = first To first + count - 1
            If unnamedToo OrElse (GetName IsNot Nothing AndAlso addr <= UBound(GetName) AndAlso GetName(addr) IsNot Nothing) Then
                Dim c As New UserControl.EditConfig_
                c.Name = "Param" & addr
                c.Tag = DataAddr(addr)
                c.CUnit = ""
                c.CView = ""
                c.CRange = ""
                ' The whole register range; the inner number box and track bar take these limits.
                c.CNumMin = 0
                c.CNumMax = 65535
                c.CTrackMin = 0
                c.CTrackMax = 65535
                c.CName = ParamName(addr)
                NameAddr(c) = addr
                Params.Add(c)
                parent.Controls.Add(c)
                ' Joined after Add: added while the page loads, the control loads at once and sets its value to 0.
                AddHandler c.CValueChange, AddressOf Param_CValueChange
            End If
        Next
    End Sub

    Protected Shared Function ParamName(ByVal addr As Integer) As String
        If GetName IsNot Nothing AndAlso addr <= UBound(GetName) AndAlso GetName(addr) IsNot Nothing Then
            Return GetName(addr).Trim
        End If
        Return CStr(addr)
    End Function

    Private Sub Param_CValueChange(ByVal sender As Object, ByVal e As EventArgs)
        Dim c As UserControl.EditConfig_ = CType(sender, UserControl.EditConfig_)
        IndataConfig(CInt(c.Tag)) = CUShort(c.CValue)
    End Sub

    '读取配置值到控件
    Public Overridable Sub ReadValue()
        For Each c As UserControl.EditConfig_ In Params
            c.CName = ParamName(NameAddr(c))
            c.CValue = IndataConfig(CInt(c.Tag))
        Next
    End Sub

    '将控件的值写入配置
    Public Overridable Sub WriteValue()
        For Each c As UserControl.EditConfig_ In Params
            IndataConfig(CInt(c.Tag)) = CUShort(c.CValue)
        Next
    End Sub

    ''' <summary>Adds the page's registers (AddBlock); runs once, at the first Load, when the names exist.</summary>
    Protected Overridable Sub BuildPage()
    End Sub

    Private Sub Frm_ParamPage_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The name table is filled for the current language (it is otherwise filled only for save and print).
        Initial_Value.Fun_Name_init()
        If Params.Count = 0 Then BuildPage()
        ReadValue()
    End Sub

    Private Sub Frm_ParamPage_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_ParamPage_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

End Class
