' Holds per-instance name text and class-wide print state: a font, text reader, page counter and
' preview dialog.
Imports System.IO
Imports System
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class HGM93XXMPU
    Inherits Controller

    Private _ConName As String
    Private Shared printFont As System.Drawing.Font
    Private Shared streamToPrint As StreamReader
    Private Shared PageNum As Integer
    ''' <summary>
    ''' Shared, so every instance of this class uses one preview dialog, created once.
    ''' </summary>
    Private Shared PrintPreviewDialog1 As New PrintPreviewDialog()
End Class
