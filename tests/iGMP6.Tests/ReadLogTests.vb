Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' ReadLog.exe, the .dat log viewer that File > Open .dat starts: HGM9700's Frm_ReadLog in the language given.
''' </summary>
Public Class ReadLogTests

    ''' <summary>Frm_ReadLog in English, with the words (little-endian) opened as a .dat file by its Open button.</summary>
    Private Shared Function Opened(ByVal words() As UShort) As HGM9700.Frm_ReadLog
        Dim bytes(words.Length * 2 - 1) As Byte
        Buffer.BlockCopy(words, 0, bytes, 0, bytes.Length)
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "igmp6-" & Guid.NewGuid.ToString("N") & ".dat")
        IO.File.WriteAllBytes(file, bytes)
        NorleNix.Common.Language = NorleNix.Common._Language.English
        Dim f As New HGM9700.Frm_ReadLog
        f.Show()
        Using user As New FrmMainTests.User
            user.Files.Enqueue(file)
            CType(f.Controls.Find("Button6", True)(0), Button).PerformClick()
        End Using
        IO.File.Delete(file)
        Return f
    End Function

    <Fact>
    Public Sub OpenFile_ShowsTheRecordsOfDataCountWords_OnTheChartAndForTheRecordPicked()
        ' Four records of 750 little-endian words: mains frequency (word 170, in 0.01 Hz), the clock (331..337),
        ' and in record 2 alarm word 1, bit 0 (the first shutdown alarm).
        Dim words(4 * 750 - 1) As UShort
        For r As Integer = 0 To 3
            words(r * 750 + 170) = CUShort(5000 + r * 10)
            words(r * 750 + 331) = 25 : words(r * 750 + 332) = 6 : words(r * 750 + 333) = 1
            words(r * 750 + 335) = 12 : words(r * 750 + 336) = CUShort(r)
        Next
        words(750 + 1) = 1
        Dim f As HGM9700.Frm_ReadLog = Opened(words)
        Assert.Equal("1/1", f.Controls.Find("Label8", True)(0).Text)
        ' The first curve (setting HXZSeries0: Mains Frequency) holds the four records' values, in Hz.
        Dim chart As AxTeeChart.AxTChart = CType(f.Controls.Find("AxTChart1", True)(0), AxTeeChart.AxTChart)
        Assert.Equal("Mains Frequency", chart.Series(0).Title)
        Assert.Equal({50.0, 50.1, 50.2, 50.3}, Enumerable.Range(0, chart.Series(0).Count).Select(Function(i) chart.Series(0).PointValue(i)))

        ' A click on the chart at record 2 shows that record's values and alarms.
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(chart,
            {New MouseEventArgs(MouseButtons.Left, 1, chart.Axis.Bottom.CalcPosValue(2), 100, 0)})
        Assert.Equal("2025-06-01 12:01:00", f.Controls.Find("lblTime", True)(0).Text)
        Assert.Equal("50.1 Hz", f.Controls.Find("lbl_sd_HZ", True)(0).Text)
        Assert.Equal({HGM9700.ParaSet_9530N.AlarmStr_E(0)}, CType(f.Controls.Find("ListBox1", True)(0), ListBox).Items.Cast(Of String))
        f.Close()
    End Sub

    <Fact>
    Public Sub Search_ShowsThePageOfTheFoundRecord_AndAPartialLastRecordIsCutOff()
        ' 610 whole records (page 3 of 300 holds records 600..609, a minute apart), then 700 bytes of a 611th.
        Dim words(610 * 750 + 350 - 1) As UShort
        For r As Integer = 0 To 609
            words(r * 750 + 170) = CUShort(4000 + r)
            words(r * 750 + 331) = 25 : words(r * 750 + 332) = 6 : words(r * 750 + 333) = 1
            words(r * 750 + 335) = CUShort(r \ 60) : words(r * 750 + 336) = CUShort(r Mod 60)
        Next
        ' Record 1 is blank (zero-filled), which the search passes over.
        Array.Clear(words, 750, 750)
        Dim f As HGM9700.Frm_ReadLog = Opened(words)
        CType(f.Controls.Find("DateTimePicker1", True)(0), DateTimePicker).Value = New DateTime(2025, 6, 1, 10, 5, 0)
        CType(f.Controls.Find("Button3", True)(0), Button).PerformClick()
        Assert.Equal("3/3", f.Controls.Find("Label8", True)(0).Text)
        Dim chart As AxTeeChart.AxTChart = CType(f.Controls.Find("AxTChart1", True)(0), AxTeeChart.AxTChart)
        Assert.Equal(10, chart.Series(0).Count)
        Assert.Equal(46.0, chart.Series(0).PointValue(0))
        f.Close()
    End Sub
End Class
