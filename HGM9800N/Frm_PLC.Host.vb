''' <summary>
''' The ladder editor working on another model's PLC program (HGM9800N only; HGM9X00 builds the editor files
''' against its own program). Host is Nothing for HGM9800N (the program of Mod_PLCReadWrite); a model
''' of another part (HGM9400N, HGM9530N) sets its program rows, row count and read flag before it
''' opens the editor, so the editor draws and encodes its program.
''' </summary>
Partial Public Class Frm_PLC
    Public Shared Host As PLC_Host

    Private Property PLC_Logic_Data As Byte(,)
        Get
            Return If(Host IsNot Nothing, Host.GetLogic(), Mod_PLCReadWrite.PLC_Logic_Data)
        End Get
        Set(ByVal value As Byte(,))
            If Host IsNot Nothing Then Host.SetLogic(value) Else Mod_PLCReadWrite.PLC_Logic_Data = value
        End Set
    End Property

    Private Property PLC_Count As Integer
        Get
            Return If(Host IsNot Nothing, Host.GetCount(), Mod_PLCReadWrite.PLC_Count)
        End Get
        Set(ByVal value As Integer)
            If Host IsNot Nothing Then Host.SetCount(value) Else Mod_PLCReadWrite.PLC_Count = value
        End Set
    End Property

    Private ReadOnly Property ReadValueFlag As Boolean
        Get
            Return If(Host IsNot Nothing, Host.ReadFlag(), Define_9800N.ReadValueFlag)
        End Get
    End Property
End Class

Partial Module Mod_PLCReadWrite
    ''' <summary>DrawLadder draws the host's rows when the editor works for another model.</summary>
    Private Sub GetHostCount(ByRef Count As Integer)
        If Frm_PLC.Host IsNot Nothing Then Count = Frm_PLC.Host.GetCount()
    End Sub

    ''' <summary>A measured quantity as HGM9800N's Frm_Variable lists it: the bus list in the user's language.</summary>
    Private Sub GetMeasureName(ByVal Index As Integer, ByRef Name As String)
        Name = If(Language = _Language.C, PLC_Define.Str_InstrumentBus_C, If(Language = _Language.TW, PLC_Define.Str_InstrumentBus_TW, PLC_Define.Str_InstrumentBus_E))(Index)
    End Sub
End Module

''' <summary>The PLC program of the model the ladder editor works for (see Frm_PLC.Host).</summary>
Public Class PLC_Host
    Public GetLogic As Func(Of Byte(,))
    Public SetLogic As Action(Of Byte(,))
    Public GetCount As Func(Of Integer)
    Public SetCount As Action(Of Integer)
    Public ReadFlag As Func(Of Boolean)
End Class
