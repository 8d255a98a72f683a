' Numbers the pages in a flow panel in display order.
Imports NorleNix
Module ModSub
    Public Sub SetPageID(ByRef tempFLP As FlowLayoutPanel)
        Dim tempPageID As Integer
        For Each tempPage As DefinePage_HGM7100N In tempFLP.Controls
            ' New pages get a blank label and no number, so pages A, new, B show 1, blank, 2.
            If tempPage.PageType = Enum_PageType.NewPage Then
                tempPage.LblID.Text = ""
            Else
                tempPageID = tempPageID + 1
                tempPage.LblID.Text = tempPageID
            End If


        Next
    End Sub


End Module
