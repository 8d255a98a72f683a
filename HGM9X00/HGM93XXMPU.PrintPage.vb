' Prints a configuration listing from a temporary text file and supplies language-dependent
' strings, with Define.InitValue(1) choosing the language: 0 gives Simplified Chinese, 2 gives
' Traditional Chinese, and any other value gives English. The print handlers share the stream
' streamToPrint, the counter PageNum and the font printFont. pd_BeginPrint must run first because
' it resets the page count and opens the file. pd_PrintPage then draws one page per call, and
' pd_EndPrint closes the file.
Partial Public Class HGM93XXMPU
    Inherits Controller
    ''' <summary>
    ''' A tmpShort of 1 gives the enable text and any other value gives the disable text; languages
    ''' 0 and 2 share the same strings.
    ''' </summary>
    Public Shared Function EnableLanguage(ByVal tmpShort As UInt16) As String
        If Define.InitValue(1) = 0 Then
            If tmpShort = 1 Then
                Return ("使能")
            Else
                Return ("不使能")
            End If
        ElseIf Define.InitValue(1) = 2 Then
            If tmpShort = 1 Then
                Return ("使能")
            Else
                Return ("不使能")
            End If
        Else
            If tmpShort = 1 Then
                Return ("Enable")
            Else
                Return ("Disable")
            End If
        End If


    End Function
    ''' <summary>
    ''' Only the array for the current language is indexed, so the other two are never read. An
    ''' index i outside that array throws.
    ''' </summary>
    Public Shared Function CH_EN_TW(ByVal i As UInt16, ByVal CH() As String, ByVal En() As String, ByVal TW() As String) As String
        If Define.InitValue(1) = 0 Then
            Return CH(i)
        ElseIf Define.InitValue(1) = 2 Then
            Return TW(i)
        Else
            Return En(i)
        End If
    End Function
    Private Shared Sub pd_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim linesPerPage As Integer = 0
        Dim yPos As Single = 0
        Dim count As Integer = 0
        ' Both origins are pulled 50 units up and left of the printer margins, so text starts
        ' outside MarginBounds.
        Dim leftMargin As Single = ev.MarginBounds.Left - 50
        Dim topMargin As Single = ev.MarginBounds.Top - 50
        Dim line As String = Nothing
        ' 控制每頁的行數
        linesPerPage = CInt(ev.MarginBounds.Height / printFont.GetHeight(ev.Graphics)) + 7
        ' The doubled total holds two columns of 67 rows, which makes 134 lines. Since the total
        ' is always even, the later linesPerPage / 2 comparisons split it exactly.
        linesPerPage = linesPerPage * 2
        ' The increment comes before drawing, so the first page shows 1. This relies on
        ' pd_BeginPrint resetting PageNum to 0.
        PageNum = PageNum + 1

        If Define.InitValue(1) = 0 Then

            ' Both fonts are disposed once the header is drawn; the body uses the shared
            ' printFont.
            Using titleFont As New System.Drawing.Font("Arial", 14), pageFont As New System.Drawing.Font("Arial", 10)
                ev.Graphics.DrawString(Define.ConfigControl.ConName & "模块配置清单", titleFont, System.Drawing.Brushes.Black, leftMargin, 10, New StringFormat())
                ev.Graphics.DrawString("第" & PageNum & "页", pageFont, System.Drawing.Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat())
            End Using

            While (count < linesPerPage)
                line = streamToPrint.ReadLine
                ' ReadLine returns Nothing at end of file, which ends the page early.
                If line Is Nothing Then Exit While
                ' Lines with count below half the total fill the left column from the top margin.
                ' Later lines restart at the top in a right column.
                If count < linesPerPage / 2 Then
                    yPos = topMargin + (count * printFont.GetHeight(ev.Graphics))
                    ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, leftMargin, yPos, New StringFormat())
                Else
                    ' The right column is offset 400 units on page 2 and 300 units on every other
                    ' page.
                    If PageNum = 2 Then
                        yPos = topMargin + ((count - (linesPerPage / 2)) * printFont.GetHeight(ev.Graphics))
                        ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, leftMargin + 400, yPos, New StringFormat())

                    Else
                        yPos = topMargin + ((count - (linesPerPage / 2)) * printFont.GetHeight(ev.Graphics))
                        ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, leftMargin + 300, yPos, New StringFormat())

                    End If

                End If
                count = count + 1

            End While
        ElseIf Define.InitValue(1) = 2 Then

            Using titleFont As New System.Drawing.Font("Arial", 14), pageFont As New System.Drawing.Font("Arial", 10)
                ev.Graphics.DrawString(Define.ConfigControl.ConName & "模塊配置清單", titleFont, System.Drawing.Brushes.Black, leftMargin, 10, New StringFormat())
                ev.Graphics.DrawString("第" & PageNum & "頁", pageFont, System.Drawing.Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat())
            End Using

            While (count < linesPerPage)
                line = streamToPrint.ReadLine
                If line Is Nothing Then Exit While
                If count < linesPerPage / 2 Then
                    yPos = topMargin + (count * printFont.GetHeight(ev.Graphics))
                    ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, leftMargin, yPos, New StringFormat())
                Else
                    If PageNum = 2 Then
                        yPos = topMargin + ((count - (linesPerPage / 2)) * printFont.GetHeight(ev.Graphics))
                        ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, leftMargin + 400, yPos, New StringFormat())

                    Else
                        yPos = topMargin + ((count - (linesPerPage / 2)) * printFont.GetHeight(ev.Graphics))
                        ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, leftMargin + 300, yPos, New StringFormat())

                    End If

                End If
                count = count + 1

            End While


        Else
            Using titleFont As New System.Drawing.Font("Arial", 14), pageFont As New System.Drawing.Font("Arial", 10)
                ev.Graphics.DrawString(Define.ConfigControl.ConName & " Configuration", titleFont, System.Drawing.Brushes.Black, leftMargin, 10, New StringFormat())
                ev.Graphics.DrawString("Page " & PageNum, pageFont, System.Drawing.Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat())
            End Using

            While (count < linesPerPage)
                line = streamToPrint.ReadLine
                If line Is Nothing Then Exit While
                If count < linesPerPage / 2 Then
                    yPos = topMargin + (count * printFont.GetHeight(ev.Graphics))
                    ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, leftMargin, yPos, New StringFormat())
                Else
                    If PageNum = 2 Then
                        yPos = topMargin + ((count - (linesPerPage / 2)) * printFont.GetHeight(ev.Graphics))
                        ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, leftMargin + 400, yPos, New StringFormat())

                    Else
                        yPos = topMargin + ((count - (linesPerPage / 2)) * printFont.GetHeight(ev.Graphics))
                        ev.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, leftMargin + 300, yPos, New StringFormat())

                    End If

                End If
                count = count + 1

            End While


        End If
        ' A page that stops at the line limit with text left asks for another page. A loop that
        ' ended on Nothing has reached EndOfStream, so printing stops.
        If streamToPrint.EndOfStream = False Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If
    End Sub
    Private Shared Sub pd_BeginPrint(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintEventArgs)
        ' This reset runs at the start of each print or preview, so page numbers restart at 1.
        PageNum = 0
        If Define.InitValue(1) = 0 Then
            ' Every language reads the same temporary file from the startup folder. Code 0 decodes
            ' it as GB2312, code 2 as Big5, and the default StreamReader encoding (UTF-8 with
            ' byte-order-mark detection) is used otherwise.
            streamToPrint = New System.IO.StreamReader(Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm", System.Text.Encoding.GetEncoding("GB2312"))
        ElseIf Define.InitValue(1) = 2 Then
            streamToPrint = New System.IO.StreamReader(Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm", System.Text.Encoding.GetEncoding("big5"))
        Else
            streamToPrint = New System.IO.StreamReader(Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm")
        End If
    End Sub
    Private Shared Sub pd_EndPrint(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintEventArgs)
        ' The reader is closed after every job, so a later job depends on pd_BeginPrint opening it
        ' again.
        streamToPrint.Close()
        ' The completion message appears only for output sent to a printer that was not cancelled,
        ' not for a print preview.
        If ev.PrintAction = Printing.PrintAction.PrintToPrinter Then
            If ev.Cancel = False Then
                MsgBox(Common.Info(ParaSet.info_Text.打印完毕), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
            End If

        End If
    End Sub


End Class
