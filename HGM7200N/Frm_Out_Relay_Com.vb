''' <summary>
''' 自定義組合輸出配置窗體
''' </summary>
Public Class Frm_Out_Relay_Com
    ''' <summary>
    ''' Selects which 12-entry block of BigConfig_3000.ConfigList this form edits: block n starts at
    ''' index 50 + (n - 1) * 12, so 1 covers indices 50–61 and 2 covers 62–73. Linguister also uses
    ''' it to pick the two output numbers shown in Label70 and Label69.
    ''' </summary>
    Public baseIndex As Integer = 1

    ''' <summary>
    ''' Runs only when the form becomes enabled again. The global ReadValueFlag decides the
    ''' direction: reload the controls from the config list, or push the current selections into it.
    ''' </summary>
    Private Sub Frm_Out_Relay_Com_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then      '當為真時 讀出
            If ReadValueFlag Then
                Me.ReadValue(baseIndex)
            Else
                Me.WriteValue(baseIndex)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing the form always saves the current selections, so edits are kept even without a
    ''' separate save step.
    ''' </summary>
    Private Sub Frm_Out_Relay_Com_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.WriteValue(baseIndex)
    End Sub

    ''' <summary>
    ''' The combo boxes must be filled before ReadValue runs. Setting SelectedIndex on an empty or
    ''' too-short list throws, and ReadValue would then report an error.
    ''' </summary>
    Private Sub Frm_Out_Relay_Com_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'S1  S2  S3
        If NorleNix.Common.ContrConfigName = "HGM7220S" Then
            ' The HGM7220S configuration fills the six output-source boxes from the Output_S_*
            ' lists. Every other configuration uses the Output_N_* lists further down, so item
            ' positions can differ between models.
            AddComboItem(Me.ComboBox57, Output_S_C, Output_S_TW, Output_S_E) 'Output Source
            AddComboItem(Me.ComboBox58, Output_S_C, Output_S_TW, Output_S_E) 'Output Source
            AddComboItem(Me.ComboBox59, Output_S_C, Output_S_TW, Output_S_E) 'Output Source
            AddComboItem(Me.ComboBox60, Output_S_C, Output_S_TW, Output_S_E) 'Output Source
            AddComboItem(Me.ComboBox61, Output_S_C, Output_S_TW, Output_S_E) 'Output Source
            AddComboItem(Me.ComboBox62, Output_S_C, Output_S_TW, Output_S_E) 'Output Source
        Else
            AddComboItem(Me.ComboBox57, Output_N_C, Output_N_TW, Output_N_E) 'Output Source
            AddComboItem(Me.ComboBox58, Output_N_C, Output_N_TW, Output_N_E) 'Output Source
            AddComboItem(Me.ComboBox59, Output_N_C, Output_N_TW, Output_N_E) 'Output Source
            AddComboItem(Me.ComboBox60, Output_N_C, Output_N_TW, Output_N_E) 'Output Source
            AddComboItem(Me.ComboBox61, Output_N_C, Output_N_TW, Output_N_E) 'Output Source
            AddComboItem(Me.ComboBox62, Output_N_C, Output_N_TW, Output_N_E) 'Output Source
        End If

        'Av1 Av2 Av3
        AddComboItem(Me.ComboBox33, Av_C, Av_TW, Av_E)
        ' ComboBox33–38 are filled from the same Av_* lists. They pair with the source boxes at
        ' neighbouring config indices.
        AddComboItem(Me.ComboBox34, Av_C, Av_TW, Av_E)
        AddComboItem(Me.ComboBox35, Av_C, Av_TW, Av_E)

        AddComboItem(Me.ComboBox36, Av_C, Av_TW, Av_E)
        AddComboItem(Me.ComboBox37, Av_C, Av_TW, Av_E)
        AddComboItem(Me.ComboBox38, Av_C, Av_TW, Av_E)

        Me.Linguister()

        ' Loads the stored values only after the items and captions are in place.
        Me.ReadValue(baseIndex)
    End Sub

#Region "声明的 ReadValue WriteValue"
    ''' <summary>
    ''' Copies twelve config entries into the twelve combo boxes. The entries interleave: even
    ''' offsets (50, 52 … 60) go to the Av boxes 33–38, and odd offsets (51, 53 … 61) go to the
    ''' source boxes 57–62.
    ''' </summary>
    Private Sub ReadValue(ByVal outputIndex As Integer)
        ' A zero or negative index becomes 1. There is no upper clamp, so an index past the end of
        ' ConfigList fails inside the individual Try blocks.
        outputIndex = IIf(outputIndex < 1, 1, outputIndex)
        ' Each assignment has its own Try, so one bad entry does not stop the others from loading.
        ' ErrorFlag records that at least one entry failed, and errstr keeps only the text of the
        ' last failure.
        Dim ErrorFlag As Boolean = False
        Dim errstr As String = ""

        Try
            Try
                ' With outputIndex = 2 this reads ConfigList(51 + 12) = ConfigList(63). A stored
                ' value that is not a valid item position for the box throws, and is caught below.
                Me.ComboBox57.SelectedIndex = CInt(BigConfig_3000.ConfigList(51 + (outputIndex - 1) * 12).IndataValue) 'Custom relay output 1
            Catch ex As Exception
                ErrorFlag = True
                errstr = ex.ToString
            End Try
            Try
                Me.ComboBox58.SelectedIndex = CInt(BigConfig_3000.ConfigList(53 + (outputIndex - 1) * 12).IndataValue) 'Custom relay output 2
            Catch ex As Exception
                ErrorFlag = True
                errstr = ex.ToString
            End Try
            Try
                Me.ComboBox59.SelectedIndex = CInt(BigConfig_3000.ConfigList(55 + (outputIndex - 1) * 12).IndataValue) ' Custom relay output 3
            Catch ex As Exception
                ErrorFlag = True
                errstr = ex.ToString
            End Try

            Try
                Me.ComboBox33.SelectedIndex = CInt(BigConfig_3000.ConfigList(50 + (outputIndex - 1) * 12).IndataValue)
            Catch ex As Exception
                ErrorFlag = True
                errstr = ex.ToString
            End Try
            Try
                Me.ComboBox34.SelectedIndex = CInt(BigConfig_3000.ConfigList(52 + (outputIndex - 1) * 12).IndataValue)
            Catch ex As Exception
                ErrorFlag = True
                errstr = ex.ToString
            End Try
            Try
                Me.ComboBox35.SelectedIndex = CInt(BigConfig_3000.ConfigList(54 + (outputIndex - 1) * 12).IndataValue)
            Catch ex As Exception
                ErrorFlag = True
                errstr = ex.ToString
            End Try

            Try
                Me.ComboBox60.SelectedIndex = CInt(BigConfig_3000.ConfigList(57 + (outputIndex - 1) * 12).IndataValue)
            Catch ex As Exception
                ErrorFlag = True
                errstr = ex.ToString
            End Try
            Try
                Me.ComboBox61.SelectedIndex = CInt(BigConfig_3000.ConfigList(59 + (outputIndex - 1) * 12).IndataValue)
            Catch ex As Exception
                ErrorFlag = True
                errstr = ex.ToString
            End Try
            Try
                Me.ComboBox62.SelectedIndex = CInt(BigConfig_3000.ConfigList(61 + (outputIndex - 1) * 12).IndataValue)
            Catch ex As Exception
                ErrorFlag = True
                errstr = ex.ToString
            End Try

            Try
                Me.ComboBox36.SelectedIndex = CInt(BigConfig_3000.ConfigList(56 + (outputIndex - 1) * 12).IndataValue)
            Catch ex As Exception
                ErrorFlag = True
                errstr = ex.ToString
            End Try
            Try
                Me.ComboBox37.SelectedIndex = CInt(BigConfig_3000.ConfigList(58 + (outputIndex - 1) * 12).IndataValue)
            Catch ex As Exception
                ErrorFlag = True
                errstr = ex.ToString
            End Try
            Try
                Me.ComboBox38.SelectedIndex = CInt(BigConfig_3000.ConfigList(60 + (outputIndex - 1) * 12).IndataValue)
            Catch ex As Exception
                ErrorFlag = True
                errstr = ex.ToString
            End Try

            ' Rethrows so the outer handler shows a single message for any number of failed
            ' entries, rather than one message per entry.
            If ErrorFlag Then Throw New Exception(errstr)
        Catch ex As Exception
            ' Asks the user to read the configuration again, because some boxes may still show
            ' stale or empty selections.
            MsgBox(Me.Text & " - ReadValue() Error!" & "Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ReadValue that uses the same index mapping. Any new control or offset must be
    ''' added to both methods in the same position.
    ''' </summary>
    Public Sub WriteValue(ByVal outputIndex As Integer)
        ' Uses the same lower clamp as ReadValue, so both methods address the same block for a
        ' given index.
        outputIndex = IIf(outputIndex < 1, 1, outputIndex)
        ' A single Try covers all twelve writes, so an exception part-way through leaves the
        ' earlier entries updated and the later ones untouched.
        Try
            ' SelectedIndex is -1 when nothing is selected, for example after a failed read. That
            ' entry is skipped so the value already in the config list is kept.
            If Me.ComboBox57.SelectedIndex >= 0 Then
                BigConfig_3000.ConfigList(51 + (outputIndex - 1) * 12).IndataValue = Me.ComboBox57.SelectedIndex 'Custom relay output 1
            End If
            If Me.ComboBox58.SelectedIndex >= 0 Then
                BigConfig_3000.ConfigList(53 + (outputIndex - 1) * 12).IndataValue = Me.ComboBox58.SelectedIndex 'Custom relay output 2
            End If
            If Me.ComboBox59.SelectedIndex >= 0 Then
                BigConfig_3000.ConfigList(55 + (outputIndex - 1) * 12).IndataValue = Me.ComboBox59.SelectedIndex ' Custom relay output 3
            End If

            If Me.ComboBox33.SelectedIndex >= 0 Then
                ' Stores the item position, not the text. Saved values therefore depend on the
                ' item order added in the Load handler.
                BigConfig_3000.ConfigList(50 + (outputIndex - 1) * 12).IndataValue = Me.ComboBox33.SelectedIndex
            End If
            If Me.ComboBox34.SelectedIndex >= 0 Then
                BigConfig_3000.ConfigList(52 + (outputIndex - 1) * 12).IndataValue = Me.ComboBox34.SelectedIndex
            End If
            If Me.ComboBox35.SelectedIndex >= 0 Then
                BigConfig_3000.ConfigList(54 + (outputIndex - 1) * 12).IndataValue = Me.ComboBox35.SelectedIndex
            End If

            If Me.ComboBox60.SelectedIndex >= 0 Then
                BigConfig_3000.ConfigList(57 + (outputIndex - 1) * 12).IndataValue = Me.ComboBox60.SelectedIndex
            End If
            If Me.ComboBox61.SelectedIndex >= 0 Then
                BigConfig_3000.ConfigList(59 + (outputIndex - 1) * 12).IndataValue = Me.ComboBox61.SelectedIndex
            End If
            If Me.ComboBox62.SelectedIndex >= 0 Then
                BigConfig_3000.ConfigList(61 + (outputIndex - 1) * 12).IndataValue = Me.ComboBox62.SelectedIndex
            End If


            If Me.ComboBox36.SelectedIndex >= 0 Then
                BigConfig_3000.ConfigList(56 + (outputIndex - 1) * 12).IndataValue = Me.ComboBox36.SelectedIndex
            End If
            If Me.ComboBox37.SelectedIndex >= 0 Then
                BigConfig_3000.ConfigList(58 + (outputIndex - 1) * 12).IndataValue = Me.ComboBox37.SelectedIndex
            End If
            If Me.ComboBox38.SelectedIndex >= 0 Then
                BigConfig_3000.ConfigList(60 + (outputIndex - 1) * 12).IndataValue = Me.ComboBox38.SelectedIndex
            End If
        Catch ex As Exception
            ' Only a message is shown; entries written before the failure are not rolled back.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
#End Region

#Region "声明的 Linguister() 相关函数"
    ''' <summary>
    ''' Sets the group caption for the current language and numbers the two rows for the current
    ''' baseIndex. It is called during Load, so baseIndex should be set before the form loads.
    ''' </summary>
    Public Sub Linguister()
        ' Simplified Chinese, Traditional Chinese and English have their own captions. Any other
        ' language value falls through to the English text.
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            Me.GroupBox3.Text = "自定义组合输出配置內容"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TraditionalChinese Then
            Me.GroupBox3.Text = "自定義組合輸出配置內容"
        Else
            Me.GroupBox3.Text = "UserDefined Combine Output Config"
        End If

        ' Each block holds two outputs, so block n shows 2n − 1 and 2n, for example 3 and 4 for
        ' block 2. A baseIndex outside 1–3 leaves the label text unchanged.
        If baseIndex = 1 Then
            Me.Label70.Text = "1"
            Me.Label69.Text = "2"
        ElseIf baseIndex = 2 Then
            Me.Label70.Text = "3"
            Me.Label69.Text = "4"
        ElseIf baseIndex = 3 Then
            Me.Label70.Text = "5"
            Me.Label69.Text = "6"
        End If
    End Sub
#End Region

End Class
