''' <summary>
''' Displays and edits eight entries of the shared Define_9530N.BigConfig_Sync.ConfigList (indices
''' 106 to 113) as two groups of four, with captions chosen by the current NorleNix language. On
''' load it sets the captions and then fills the controls from the list. When the form is
''' re-enabled, the global ReadValueFlag decides the direction: it either refreshes the controls or
''' pushes their values back. Closing the form always writes the controls back, so edits reach the
''' shared list.
''' </summary>
Public Class Frm_6HeavyLoad
    ''' <summary>
    ''' Runs only on the change to enabled, not when the form is disabled.
    ''' </summary>
    Private Sub Frm_6HeavyLoad_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            ' ReadValueFlag is read fresh on each re-enable, so whatever code sets it before
            ' enabling the form decides between reloading the controls and saving them.
            If Define_9530N.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_6HeavyLoad_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub
    ''' <summary>
    ''' Captions are set before the values are read, so the controls are labelled when their first
    ''' values appear.
    ''' </summary>
    Private Sub LoadShedding_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        Call ReadValue()
    End Sub

    ''' <summary>
    ''' The index order is not sequential: control 01 maps to 108, 02 to 109, 03 to 107 and 04 to
    ''' 106. The second group repeats this pattern on 112, 113, 111 and 110. WriteValue uses the
    ''' same pairs, so a change to one mapping must also be made in the other.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_01.CValue = Define_9530N.BigConfig_Sync.ConfigList(108).IndataValue
            EditConfig_02.CValue = Define_9530N.BigConfig_Sync.ConfigList(109).IndataValue
            EditConfig_03.CValue = Define_9530N.BigConfig_Sync.ConfigList(107).IndataValue
            EditConfig_04.CValue = Define_9530N.BigConfig_Sync.ConfigList(106).IndataValue
            EditConfig_05.CValue = Define_9530N.BigConfig_Sync.ConfigList(112).IndataValue
            EditConfig_06.CValue = Define_9530N.BigConfig_Sync.ConfigList(113).IndataValue
            EditConfig_07.CValue = Define_9530N.BigConfig_Sync.ConfigList(111).IndataValue
            EditConfig_08.CValue = Define_9530N.BigConfig_Sync.ConfigList(110).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Like ReadValue, this is not atomic. If one assignment throws, the list entries before it are
    ''' already updated and the later ones are left unchanged.
    ''' </summary>
    Private Sub WriteValue()
        Try
            Define_9530N.BigConfig_Sync.ConfigList(108).IndataValue = EditConfig_01.CValue
            Define_9530N.BigConfig_Sync.ConfigList(109).IndataValue = EditConfig_02.CValue
            Define_9530N.BigConfig_Sync.ConfigList(107).IndataValue = EditConfig_03.CValue
            Define_9530N.BigConfig_Sync.ConfigList(106).IndataValue = EditConfig_04.CValue
            Define_9530N.BigConfig_Sync.ConfigList(112).IndataValue = EditConfig_05.CValue
            Define_9530N.BigConfig_Sync.ConfigList(113).IndataValue = EditConfig_06.CValue
            Define_9530N.BigConfig_Sync.ConfigList(111).IndataValue = EditConfig_07.CValue
            Define_9530N.BigConfig_Sync.ConfigList(110).IndataValue = EditConfig_08.CValue
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub


#Region "多国语言转换"

    Private Sub Linguister()
        ' Only the two Chinese variants are tested explicitly. Every other language value falls
        ' through to the English captions.
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then 'chinese
            Me.GroupBox1.Text = "重载设置"
            Me.GroupBox2.Text = "重载1设置"
            Me.EditConfig_01.CName = "询问功率"
            Me.EditConfig_02.CName = "额定功率"
            Me.EditConfig_03.CName = "稳定延时"
            Me.EditConfig_04.CName = "应答延时"

            Me.GroupBox3.Text = "重载2设置"
            Me.EditConfig_05.CName = "询问功率"
            Me.EditConfig_06.CName = "额定功率"
            Me.EditConfig_07.CName = "稳定延时"
            Me.EditConfig_08.CName = "应答延时"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TraditionalChinese Then 'chinese Fan 
            Me.GroupBox1.Text = "重載設置"
            Me.GroupBox2.Text = "重載1設置"
            Me.EditConfig_01.CName = "詢問功率"
            Me.EditConfig_02.CName = "額定功率"
            Me.EditConfig_03.CName = "穩定延時"
            Me.EditConfig_04.CName = "應答延時"

            Me.GroupBox3.Text = "重載2設置"
            Me.EditConfig_05.CName = "詢問功率"
            Me.EditConfig_06.CName = "額定功率"
            Me.EditConfig_07.CName = "穩定延時"
            Me.EditConfig_08.CName = "應答延時"
        Else 'English
            Me.GroupBox1.Text = "Heavy Load"
            Me.GroupBox2.Text = "Heavy Load 1"
            Me.EditConfig_01.CName = "Request Power"
            Me.EditConfig_02.CName = "Rated Power"
            Me.EditConfig_03.CName = "Stable Delay"
            Me.EditConfig_04.CName = "ACK Delay"

            Me.GroupBox3.Text = "Heavy Load 2"
            Me.EditConfig_05.CName = "Request Power"
            Me.EditConfig_06.CName = "Rated Power"
            Me.EditConfig_07.CName = "Stable Delay"
            Me.EditConfig_08.CName = "ACK Delay"
        End If
    End Sub
#End Region
End Class
