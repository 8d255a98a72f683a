Imports NorleNix.Common

Partial Public Class frm_Adjust
    ' The default voltage factor ButtonDefault1 restores: the middle of the 700-1300 range the Set
    ' buttons accept, as Button8/20/25 restore the other factors to 1000.
    Private Const Default_NorV As UInt16 = 1000

    ''' <summary>
    ''' The page's Load: the captions for the language, and the calibration data read that
    ''' FormClosing stops.
    ''' </summary>
    Private Sub frm_Adjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ComCmd.ReadJZData = True
    End Sub
End Class
