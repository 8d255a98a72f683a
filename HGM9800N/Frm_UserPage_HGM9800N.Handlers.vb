' ComboBox1 picks one of three FlowLayoutPanels: index 0 shows FlowLayoutPanel1 with the three
' buttons hidden, and indexes 1 and 2 show FlowLayoutPanel2 or 3 with the buttons. Those buttons
' act on the shared UserPageData array: Button2 loads it from a .upg text file, Button3 saves it,
' and Button1 fills it from InitValue_Config_3000, each load refreshing the shown panel through
' ReadValue with True. Timer1 calls ReadValue with False on the two hidden panels once, then turns
' itself off.
Imports System.Runtime.InteropServices
Imports NorleNix.Common
Partial Public Class Frm_UserPage_HGM9800N
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' Adds a node whose image is the same whether selected or not, with strName as its key and the
    ''' node type kept in Tag.
    ''' </summary>
    Private Sub AddNode(ByRef FNode As TreeNodeCollection, ByVal ImageIndex As Integer, ByVal NodeType As UserPageEnum_NodeType, ByVal strName As String, ByVal strText As String)
        Dim tmpNode As TreeNode
        tmpNode = New TreeNode(strText, ImageIndex, ImageIndex)
        tmpNode.Name = strName
        tmpNode.Tag = NodeType
        FNode.Add(tmpNode)
    End Sub
    ''' <summary>
    ''' Only StatusRow rows change: they get fixed stop-mode text in the current language and become
    ''' FullRow_Str, while other rows pass through untouched.
    ''' </summary>
    Private Sub SetStatusRow(ByRef tempDefineRow As DefineRow_HGM9800N)
        If tempDefineRow.NodeType = UserPageEnum_NodeType.StatusRow Then
            If Language = _Language.SimplifiedChinese Then
                tempDefineRow.DispalyText = "停机模式              "
            ElseIf Language = _Language.TraditionalChinese Then
                tempDefineRow.DispalyText = "停機模式              "
            Else
                tempDefineRow.DispalyText = "Stop mode             "
            End If
            tempDefineRow.NodeType = UserPageEnum_NodeType.FullRow_Str
        End If
    End Sub

#Region "控件"


    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Any other index, such as -1 with nothing selected, leaves visibility as it was.
        If ComboBox1.SelectedIndex = 0 Then
            Button1.Visible = False
            Button2.Visible = False
            Button3.Visible = False
            FlowLayoutPanel1.Visible = True
            FlowLayoutPanel2.Visible = False
            FlowLayoutPanel3.Visible = False
        ElseIf ComboBox1.SelectedIndex = 1 Then
            Button1.Visible = True
            Button2.Visible = True
            Button3.Visible = True
            FlowLayoutPanel1.Visible = False
            FlowLayoutPanel2.Visible = True
            FlowLayoutPanel3.Visible = False
        ElseIf ComboBox1.SelectedIndex = 2 Then
            Button1.Visible = True
            Button2.Visible = True
            Button3.Visible = True
            FlowLayoutPanel1.Visible = False
            FlowLayoutPanel2.Visible = False
            FlowLayoutPanel3.Visible = True
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim OpenFileDialog1 As New OpenFileDialog()
        Dim strPath As String = ""

        Dim i As Integer

        Dim Result As UShort = 0
        Dim temp As UShort = 0
        Dim strTemp As String = ""
        Dim OldData As Array = Nothing

        Try
            OpenFileDialog1.Filter = "UPG(*.upg)|*.upg"
            If OpenFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                strPath = OpenFileDialog1.FileName
                i = FreeFile()
                FileOpen(i, strPath, OpenMode.Input)
                ' Snapshot taken before the array is cleared so the catch can put the old values
                ' back if reading fails.
                OldData = CType(UserPageDefine_HGM9800N.UserPageData.Clone(), Array)
                ' Clearing first means a short file leaves the rest at 0, e.g. a file holding 5,
                ' 7, 9 sets elements 0..2 to those values and 3..59 to zero.
                Array.Clear(UserPageDefine_HGM9800N.UserPageData, 0, UserPageDefine_HGM9800N.UserPageData.Length)
                Do Until EOF(i)
                    ' Input reads the next comma- or line-delimited field, so values may be split
                    ' either way in the file.
                    Input(i, strTemp)

                    ' Val gives 0 for non-numeric text. A negative value or one above 65535
                    ' overflows UShort and ends in the catch, which puts the earlier data back.
                    UserPageDefine_HGM9800N.UserPageData(Result) = Val(strTemp)
                    Result += 1
                    ' Reading stops at the array's length; any further values in the file are
                    ' ignored.
                    If Result >= UserPageDefine_HGM9800N.UserPageData.Length Then Exit Do
                Loop

                ' With index 0 selected the array is loaded but no panel is refreshed.
                If ComboBox1.SelectedIndex = 1 Then
                    ReadValue(FlowLayoutPanel2, 1, True)
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    ReadValue(FlowLayoutPanel3, 2, True)
                End If

            End If

        Catch ex As Exception
            If OldData IsNot Nothing Then
                Array.Copy(OldData, UserPageDefine_HGM9800N.UserPageData, UserPageDefine_HGM9800N.UserPageData.Length)
            End If
            MsgBox(Info(ParaSet_9800N.info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Info(ParaSet_9800N.info_Text.保存))
        Finally
            FileClose(i)
        End Try

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim mySaveFileDialog As New SaveFileDialog()
        Dim i As Integer
        Dim Result As Integer
        Dim Temp As Integer: Result = 0: Temp = 0: i = 0

        With mySaveFileDialog
            .FileName = ""
            .Filter = "UPG(*.upg)|*.upg"
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                Try
                    ' A name shorter than five characters, or whose last four characters are not
                    ' .upg in any letter case (e.g. "a.UPG" passes), ends the save without a
                    ' message.
                    If Len(.FileName) < 5 Then Exit Sub

                    If LCase(Mid(.FileName, Len(.FileName) - 3, 4)) <> ".upg" Then Exit Sub

                    ' The shown panel is passed to DataToArray before writing; with index 0 the
                    ' array is written as it stands.
                    Select Case ComboBox1.SelectedIndex
                        Case 1
                            DataToArray(FlowLayoutPanel2)
                        Case 2
                            DataToArray(FlowLayoutPanel3)
                    End Select

                    i = FreeFile()
                    FileOpen(i, .FileName, OpenMode.Output)

                    For Result = 0 To UserPageDefine_HGM9800N.UserPageData.Length - 1
                        ' One value per line, the layout Button2_Click reads back.
                        Print(i, UserPageDefine_HGM9800N.UserPageData(Result) & vbCrLf)
                    Next Result
                    MsgBox(Info(ParaSet_9800N.info_Text.文件保存成功), MsgBoxStyle.Exclamation, Info(ParaSet_9800N.info_Text.保存))
                Catch ex As Exception
                    MsgBox(Info(ParaSet_9800N.info_Text.错误))
                Finally
                    FileClose(i)
                End Try

            End If
        End With

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComboBox1.SelectedIndex = 1 Then
            ' Copies as many elements as UserPageData holds, so InitValue_Config_3000 needs at
            ' least that many.
            Array.Copy(InitValue_Config_3000, 0, UserPageDefine_HGM9800N.UserPageData, 0, UserPageDefine_HGM9800N.UserPageData.Length)
            ReadValue(FlowLayoutPanel2, 1, True)
        ElseIf ComboBox1.SelectedIndex = 2 Then
            Array.Copy(InitValue_Config_3000, 0, UserPageDefine_HGM9800N.UserPageData, 0, UserPageDefine_HGM9800N.UserPageData.Length)
            ReadValue(FlowLayoutPanel3, 2, True)
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Refreshes only the two panels that are not on show for the current selection.
        Select Case ComboBox1.SelectedIndex
            Case 0
                ReadValue(FlowLayoutPanel2, 1, False)
                ReadValue(FlowLayoutPanel3, 2, False)
            Case 1
                ReadValue(FlowLayoutPanel1, 0, False)
                ReadValue(FlowLayoutPanel3, 2, False)
            Case 2
                ReadValue(FlowLayoutPanel1, 0, False)
                ReadValue(FlowLayoutPanel2, 1, False)
        End Select

        ' Disabling here makes each enabling of Timer1 give exactly one refresh pass.
        Timer1.Enabled = False

    End Sub
#End Region

#Region "Code"

    ''' <summary>
    ''' Entering the form, Panel1, TreeView1 or GroupBox1 hides the buttons of the current row and
    ''' page, if any.
    ''' </summary>
    Private Sub Frm_UserPage_HGM9800N_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
     MyBase.MouseEnter, Panel1.MouseEnter, TreeView1.MouseEnter, GroupBox1.MouseEnter
        If CurrentRow IsNot Nothing Then CurrentRow.SetButtonVisible(False)
        If CurrentPage IsNot Nothing Then CurrentPage.SetButtonVisible(False)
    End Sub

    Private Sub Frm_UserPage_HGM9800N_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Centres Panel1 horizontally; the Double result is rounded to even on assignment, e.g.
        ' (800 - 301) / 2 = 249.5 gives 250.
        Panel1.Left = (Me.Width - Panel1.Width) / 2
    End Sub

#End Region

End Class
