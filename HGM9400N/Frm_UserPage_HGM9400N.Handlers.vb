' Drives the user-page form: a combo box selects one of three flow-layout panels, and the buttons
' load, save or reset the shared UserPageData buffer before pushing it into the selected panel
' through ReadValue. A .upg file holds one numeric value per line, in UserPageData order, and
' Button2 and Button3 read and write that layout. Timer1 fires once to refresh the two panels that
' are hidden. Tree nodes and status rows get their image, key, type tag and localized text here.
Imports NorleNix.Common
Imports HGM9400N.ParaSet_9400N
Partial Public Class Frm_UserPage_HGM9400N
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Uses the same image for the normal and selected states, and makes strName the lookup key;
    ''' the Tag keeps the node type for later code.
    ''' </summary>
    Private Sub AddNode(ByRef FNode As TreeNodeCollection, ByVal ImageIndex As Integer, ByVal NodeType As UserPageEnum_NodeType, ByVal strName As String _
   , ByVal strText As String)
        Dim tmpNode As TreeNode

        tmpNode = New TreeNode(strText, ImageIndex, ImageIndex)
        tmpNode.Name = strName
        tmpNode.Tag = NodeType
        FNode.Add(tmpNode)
    End Sub
    ''' <summary>
    ''' Changes only StatusRow rows: it gives them fixed, space-padded stop-mode text in the current
    ''' language and turns them into FullRow_Str rows, so a second call does nothing.
    ''' </summary>
    Private Sub SetStatusRow(ByRef tempDefineRow As DefineRow_HGM9400N)
        If tempDefineRow.NodeType = UserPageEnum_NodeType.StatusRow Then
            If Language = _Language.SimpChin Then
                tempDefineRow.DispalyText = "停机模式              "
            ElseIf Language = _Language.TradChin Then
                tempDefineRow.DispalyText = "停機模式              "
            Else
                tempDefineRow.DispalyText = "Stop mode             "
            End If

            tempDefineRow.NodeType = UserPageEnum_NodeType.FullRow_Str
        End If
    End Sub
    ''' <summary>
    ''' Index 0 shows FlowLayoutPanel1 with the file and reset buttons hidden, while indexes 1 and 2
    ''' show panel 2 or 3 with the buttons; any other index leaves the layout as it is.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If Me.ComboBox1.SelectedIndex = 0 Then
            Me.Button1.Visible = False
            Me.Button2.Visible = False
            Me.Button3.Visible = False

            Me.FlowLayoutPanel1.Visible = True
            Me.FlowLayoutPanel2.Visible = False
            Me.FlowLayoutPanel3.Visible = False
        Else
            If Me.ComboBox1.SelectedIndex = 1 Then


                Me.Button1.Visible = True
                Me.Button2.Visible = True
                Me.Button3.Visible = True

                Me.FlowLayoutPanel1.Visible = False
                Me.FlowLayoutPanel2.Visible = True
                Me.FlowLayoutPanel3.Visible = False
            ElseIf Me.ComboBox1.SelectedIndex = 2 Then
                Me.Button1.Visible = True
                Me.Button2.Visible = True
                Me.Button3.Visible = True

                Me.FlowLayoutPanel1.Visible = False
                Me.FlowLayoutPanel2.Visible = False
                Me.FlowLayoutPanel3.Visible = True
            End If

        End If
    End Sub
    ''' <summary>
    ''' Loads a .upg file into UserPageData. The buffer is cleared first, so a file with 10 numbers
    ''' fills entries 0 to 9 and leaves 10 to 59 at zero.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim dlg As New OpenFileDialog
        Dim DataFileName As String = ""
        Dim Num As UShort = 0
        Dim FileNum As Integer
        Dim FileTemp As UShort = 0
        Dim DataString As String = ""
        Dim OldData As Array = Nothing
        Try

            dlg.Filter = "UPG(*.upg)|*.upg"
            If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                DataFileName = dlg.FileName
                FileNum = FreeFile() '返回文件变量一个可用的
                FileOpen(FileNum, DataFileName, OpenMode.Input)
                ' A snapshot is kept so that a failed read, such as a value that doesn't fit in
                ' UInt16, can restore the previous buffer in the Catch.
                OldData = CType(UserPageData.Clone(), Array)
                Array.Clear(UserPageData, 0, UserPageData.Length)

                While (EOF(FileNum) = False)
                    Input(FileNum, DataString)
                    UserPageData(Num) = Val(DataString)

                    Num = Num + 1
                    ' Stops at the buffer's 60 entries even if the file has more lines.
                    If Num >= UserPageData.Length Then
                        Exit While
                    End If
                End While

                If Me.ComboBox1.SelectedIndex = 1 Then
                    ReadValue(Me.FlowLayoutPanel2, 1, True)
                ElseIf Me.ComboBox1.SelectedIndex = 2 Then

                    ReadValue(Me.FlowLayoutPanel3, 2, True)
                End If

            End If

        Catch ex As Exception
            If OldData IsNot Nothing Then
                Array.Copy(OldData, UserPageData, UserPageData.Length)
            End If
            MsgBox(Info(info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Info(info_Text.保存))
        Finally
            FileClose(FileNum)
        End Try
    End Sub
    ''' <summary>
    ''' Saves UserPageData as one value per line; when panel 2 or 3 is selected, its edited values
    ''' are first collected into the buffer by DataToArray.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim dlg As New SaveFileDialog
        Dim FileNum As Integer
        Dim i As Integer = 0
        Dim FileTemp As Integer = 0


        With dlg
            .FileName = ""

            .Filter = "UPG(*.upg)|*.upg"

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Try

                    If Len(.FileName) < 5 Then
                        Exit Sub
                    End If

                    ' Mid is 1-based, so starting at Len-3 takes the last four characters; for
                    ' "a.upg" that is Mid(name, 2, 4) = ".upg".
                    If LCase(Mid(.FileName, Len(.FileName) - 3, 4)) = ".upg" Then

                        Select Case ComboBox1.SelectedIndex
                            Case 1

                                DataToArray(Me.FlowLayoutPanel2)
                            Case 2

                                DataToArray(Me.FlowLayoutPanel3)
                        End Select


                        FileNum = FreeFile()               ' 返回文件变量一个可用的
                        FileOpen(FileNum, .FileName, OpenMode.Output)   ' 打开文件

                        For i = 0 To UserPageData.Length - 1
                            Print(FileNum, UserPageData(i) & vbCrLf)
                        Next

                        MsgBox(Info(info_Text.文件保存成功), MsgBoxStyle.Exclamation, Info(info_Text.保存))

                    End If
                Catch ex As Exception
                    MsgBox(Info(info_Text.错误))
                Finally
                    FileClose(FileNum)
                End Try

            End If
        End With
    End Sub


    ''' <summary>
    ''' Both branches reset the buffer from the first 60 entries of InitValue_Config_Output, so that
    ''' array must hold at least that many, and then reload the selected panel.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Me.ComboBox1.SelectedIndex = 1 Then
            Array.Copy(InitValue_Config_Output, 0, UserPageData, 0, UserPageData.Length)
            Me.ReadValue(Me.FlowLayoutPanel2, 1, True)
        ElseIf Me.ComboBox1.SelectedIndex = 2 Then

            Array.Copy(InitValue_Config_Output, 0, UserPageData, 0, UserPageData.Length)
            Me.ReadValue(Me.FlowLayoutPanel3, 2, True)
        End If
    End Sub
    ''' <summary>
    ''' Refreshes the two panels that are not selected and then disables itself, so each enable
    ''' gives one pass.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Select Case ComboBox1.SelectedIndex
            Case 0
                ReadValue(Me.FlowLayoutPanel2, 1, False)
                ReadValue(Me.FlowLayoutPanel3, 2, False)
            Case 1
                ReadValue(Me.FlowLayoutPanel1, 0, False)
                ReadValue(Me.FlowLayoutPanel3, 2, False)
            Case 2
                ReadValue(Me.FlowLayoutPanel1, 0, False)
                ReadValue(Me.FlowLayoutPanel2, 1, False)
        End Select
        Me.Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Entering the form background, panel, tree or group box hides the hover buttons of the
    ''' current row and page.
    ''' </summary>
    Private Sub Frm_UserPage_HGM9400N_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, Panel1.MouseEnter _
        , TreeView1.MouseEnter, GroupBox1.MouseEnter
        If CurrentRow IsNot Nothing Then
            CurrentRow.SetButtonVisible(False)
        End If
        If CurrentPage IsNot Nothing Then
            CurrentPage.SetButtonVisible(False)
        End If

    End Sub

    Private Sub Frm_UserPage_HGM9400N_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Centers Panel1 horizontally; the Double result is rounded when stored in Left.
        Me.Panel1.Left = (Me.Width - Me.Panel1.Width) / 2

    End Sub
End Class
