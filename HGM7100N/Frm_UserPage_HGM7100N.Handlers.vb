' Event handlers for the HGM7100N user-page form. A combo box picks one of three flow panels, and
' indexes 1 and 2 also show buttons to restore defaults, load and save. All three buttons go
' through the shared 60-word UserPageData array: loading and defaults fill the array and then call
' ReadValue to push it into the shown panel, while saving first pulls the panel into the array
' with DataToArray. A one-shot timer refreshes the two hidden panels, and the mouse-enter and
' resize handlers hide row and page buttons and keep Panel1 centred.
Imports NorleNix

Imports System.IO

Imports NorleNix.Style3
Imports NorleNix.Style3.MyClass
Imports NorleNix.Style3.Enum
Imports NorleNix.Style3.ModFunction


Partial Public Class Frm_UserPage_HGM7100N
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The node type is kept in Tag so later code can tell nodes apart. The same index is used for
    ''' the normal and the selected image.
    ''' </summary>
    Private Sub AddNode(ByRef FNode As TreeNodeCollection, ByVal ImageIndex As Integer, ByVal NodeType As Enum_NodeType, ByVal strName As String, ByVal strText As String)
        Dim tempNode As New TreeNode(strText, ImageIndex, ImageIndex)
        tempNode.Name = strName
        tempNode.Tag = NodeType
        FNode.Add(tempNode)
    End Sub


    ''' <summary>
    ''' Only rows of type StatusRow change. They get fixed stop-mode text in the current language,
    ''' padded with spaces to a fixed width, and become FullRow_Str, so a second call leaves them as
    ''' they are.
    ''' </summary>
    Private Sub SetStatusRow(ByRef tempDefineRow As DefineRow_HGM7100N)
        If tempDefineRow.NodeType = Enum_NodeType.StatusRow Then
            Select Case Common.Language
                Case Common._Language.简体中文
                    tempDefineRow.DispalyText = "停机模式              "
                Case Common._Language.繁体中文
                    tempDefineRow.DispalyText = "停機模式              "
                Case Else
                    tempDefineRow.DispalyText = "Stop mode             "
            End Select
            tempDefineRow.NodeType = Enum_NodeType.FullRow_Str
        End If
    End Sub


    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Index 0 shows panel 1 without the default, load and save buttons, while indexes 1 and 2
        ' show their own panel together with the buttons.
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

        Dim openfile As New OpenFileDialog()
        Dim path As String = ""

        Dim Count As UInt16 = 0
        Dim FileHandle As Integer
        Dim i As UInt16 = 0
        Dim strtemp As String = ""
        Dim OldData As Array = Nothing

        Try
            openfile.Filter = "UPG(*.upg)|*.upg"

            If openfile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                path = openfile.FileName

                FileHandle = FreeFile()
                FileOpen(FileHandle, path, OpenMode.Input)
                ' The clone keeps the current data so the error path can restore it. After the
                ' clear, any word the file does not supply stays 0: a file of 10 values leaves
                ' indexes 10 to 59 at zero.
                OldData = CType(UserPageDefine_HGM7100N.UserPageData.Clone(), Array)
                Array.Clear(UserPageDefine_HGM7100N.UserPageData, 0, UserPageDefine_HGM7100N.UserPageData.Length)
                While Not EOF(FileHandle)

                    Input(FileHandle, strtemp)
                    ' Val returns a Double, so a fraction is rounded on the way to UInt16, with
                    ' halves going to the even neighbour: 2.5 becomes 2.
                    UserPageDefine_HGM7100N.UserPageData(i) = Val(strtemp)
                    i = i + 1
                    ' Reads at most 60 values and ignores the rest of the file. Val gives 0 for
                    ' non-numeric text. A negative value or one over 65535 fails the UInt16
                    ' conversion and ends up in the error message, which puts the earlier data
                    ' back.
                    If i >= UserPageDefine_HGM7100N.UserPageData.Length Then
                        Exit While
                    End If
                End While

                ' Only the panel now on screen is refreshed from the loaded array, since index 0
                ' has no visible load button.
                If ComboBox1.SelectedIndex = 1 Then
                    ReadValue(FlowLayoutPanel2, 1, True)
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    ReadValue(FlowLayoutPanel3, 2, True)

                End If
            End If
        Catch ex As Exception
            If OldData IsNot Nothing Then
                Array.Copy(OldData, UserPageDefine_HGM7100N.UserPageData, UserPageDefine_HGM7100N.UserPageData.Length)
            End If
            MsgBox(Common_7100N.Info(ParaSet_7100N.info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Common_7100N.Info(ParaSet_7100N.info_Text.保存))

        Finally
            FileClose(FileHandle)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim saveFile As New SaveFileDialog()

        Dim Count As Integer = 0
        Dim FileHandle As Integer
        Dim i As Integer = 0

        With saveFile
            .FileName = ""
            .Filter = "UPG(*.upg)|*.upg"
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    ' The name must end in .upg, ignoring case. Mid is 1-based, so starting at
                    ' Length - 3 takes the last four characters: for "a.upg" Mid starts at 2 and
                    ' gives ".upg".
                    If Len(.FileName) < 5 Then Exit Sub
                    If LCase(Mid(.FileName, .FileName.Length - 3, 4)) <> ".upg" Then Exit Sub
                    ' The visible panel's values are gathered into the array first so the file
                    ' holds what is on screen. At index 0 the array is written as it stands.
                    Select Case ComboBox1.SelectedIndex
                        Case 1
                            DataToArray(FlowLayoutPanel2)
                        Case 2
                            DataToArray(FlowLayoutPanel3)
                    End Select

                    FileHandle = FreeFile()
                    FileOpen(FileHandle, saveFile.FileName, OpenMode.Output)
                    For i = 0 To UserPageDefine_HGM7100N.UserPageData.Length - 1
                        ' Each word goes on its own line, which is the layout the load handler
                        ' reads back with Input.
                        Print(FileHandle, UserPageDefine_HGM7100N.UserPageData(i) & vbCrLf)


                    Next i
                    MsgBox(Common_7100N.Info(ParaSet_7100N.info_Text.文件保存成功), MsgBoxStyle.Exclamation, Common_7100N.Info(ParaSet_7100N.info_Text.保存))

                Catch ex As Exception
                    MsgBox(Common_7100N.Info(ParaSet_7100N.info_Text.错误))
                Finally
                    FileClose(FileHandle)
                End Try

            End If
        End With
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If ComboBox1.SelectedIndex = 1 Then
            ' Both panels reset from the same default table, which must hold at least 60 words.
            Array.Copy(Initvalue_7100N.InitValue_Config_3000, 0, UserPageDefine_HGM7100N.UserPageData, 0, UserPageDefine_HGM7100N.UserPageData.Length)
            ReadValue(FlowLayoutPanel2, 1, True)
        ElseIf ComboBox1.SelectedIndex = 2 Then
            Array.Copy(Initvalue_7100N.InitValue_Config_3000, 0, UserPageDefine_HGM7100N.UserPageData, 0, UserPageDefine_HGM7100N.UserPageData.Length)
            ReadValue(FlowLayoutPanel3, 2, True)
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the two panels that are not on screen, passing False as ReadValue's flag, then
    ''' disables itself so each enabling gives a single run.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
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
        Timer1.Enabled = False
    End Sub

    Private Sub Frm_UserPage_HGM7100N_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, Panel1.MouseEnter, TreeView1.MouseEnter, GroupBox1.MouseEnter
        ' Entering the form's background areas hides the hover buttons of the current row and
        ' page, if there are any.
        If UserPageDefine_HGM7100N.CurrentRow IsNot Nothing Then UserPageDefine_HGM7100N.CurrentRow.SetButtonVisible(False)
        If UserPageDefine_HGM7100N.CurrentPage IsNot Nothing Then UserPageDefine_HGM7100N.CurrentPage.SetButtonVisible(False)
    End Sub

    Private Sub Frm_UserPage_HGM7100N_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The Double result is rounded to the Integer Left, with halves going to even: a Width of
        ' 801 and a panel of 600 give 100.5, so the panel is placed at 100.
        Panel1.Left = (Width - Panel1.Width) / 2
    End Sub
End Class
