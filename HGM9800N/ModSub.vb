' Numbers page entries in a panel and holds the selected row, page and the shared 60-value
' UserPageData array.
Imports Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports System
Imports System.IO.Ports
Imports NorleNix.Common


Module ModSub
    ''' <summary>
    ''' Counts only pages that are not NewPage, e.g. Page, NewPage, Page shows "1", "", "2"; every
    ''' control must be a DefinePage_HGM9800N.
    ''' </summary>
    Public Sub SetPageID(ByRef tempFLP As FlowLayoutPanel)
        Dim tempDefinePage As DefinePage_HGM9800N

        Dim tempID As Integer

        For Each tempDefinePage In tempFLP.Controls
            If tempDefinePage.PageType <> Enum_PageType.NewPage Then
                tempID += 1
                tempDefinePage.LblID.Text = tempID
            Else
                tempDefinePage.LblID.Text = ""
            End If
        Next
    End Sub

End Module

Module UserPageDefine_HGM9800N
    Public CurrentRow As DefineRow_HGM9800N
    Public CurrentPage As DefinePage_HGM9800N
    Public Const PageCount As Integer = 12
    Public UserPageData(59) As UInt16
End Module
