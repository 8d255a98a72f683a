Imports System.Drawing.Printing

''' <summary>
''' The serial-number label that the status pages print as a QR code: the text, the printer settings
''' chosen in Frm_Printer, and the drawing of one label page.
''' </summary>
Public Module Mod_QRcode
    Public BarCode As String = ""

    Public Structure PrinterParaType
        Public 打印机名称 As String
        ''' <summary>Error-correction level as the QR encoder numbers it.</summary>
        Public 纠错率 As Integer
        ''' <summary>Label size in hundredths of an inch.</summary>
        Public 纸张宽度 As Integer
        Public 纸张高度 As Integer
        Public 打印张数 As Short
    End Structure
    Public PrinterPara As New PrinterParaType With {.打印机名称 = "", .纠错率 = 1, .纸张宽度 = 200, .纸张高度 = 120, .打印张数 = 1}

    ''' <summary>Draws the code with its text beneath it at the top left of the page.</summary>
    Public Sub PrinterBarCode(ByVal img As Image, ByVal Text As String, ByVal e As PrintPageEventArgs)
        If img IsNot Nothing Then e.Graphics.DrawImage(img, 5, 5)
        Dim top As Integer = If(img Is Nothing, 5, img.Height + 8)
        Using f As New Font("Arial", 7)
            e.Graphics.DrawString(Text, f, Brushes.Black, 5, top)
        End Using
        e.HasMorePages = False
    End Sub
End Module
