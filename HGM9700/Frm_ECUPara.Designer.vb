<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ECUPara
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ECUPara))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.CB14 = New System.Windows.Forms.CheckBox
        Me.CB13 = New System.Windows.Forms.CheckBox
        Me.CB2 = New System.Windows.Forms.CheckBox
        Me.CB12 = New System.Windows.Forms.CheckBox
        Me.CB1 = New System.Windows.Forms.CheckBox
        Me.CB11 = New System.Windows.Forms.CheckBox
        Me.CB3 = New System.Windows.Forms.CheckBox
        Me.CB10 = New System.Windows.Forms.CheckBox
        Me.CB4 = New System.Windows.Forms.CheckBox
        Me.CB9 = New System.Windows.Forms.CheckBox
        Me.CB5 = New System.Windows.Forms.CheckBox
        Me.CB8 = New System.Windows.Forms.CheckBox
        Me.CB6 = New System.Windows.Forms.CheckBox
        Me.CB7 = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Name = "Panel1"
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CB14)
        Me.Panel2.Controls.Add(Me.CB13)
        Me.Panel2.Controls.Add(Me.CB2)
        Me.Panel2.Controls.Add(Me.CB12)
        Me.Panel2.Controls.Add(Me.CB1)
        Me.Panel2.Controls.Add(Me.CB11)
        Me.Panel2.Controls.Add(Me.CB3)
        Me.Panel2.Controls.Add(Me.CB10)
        Me.Panel2.Controls.Add(Me.CB4)
        Me.Panel2.Controls.Add(Me.CB9)
        Me.Panel2.Controls.Add(Me.CB5)
        Me.Panel2.Controls.Add(Me.CB8)
        Me.Panel2.Controls.Add(Me.CB6)
        Me.Panel2.Controls.Add(Me.CB7)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Name = "Panel2"
        '
        'CB14
        '
        resources.ApplyResources(Me.CB14, "CB14")
        Me.CB14.ForeColor = System.Drawing.Color.Black
        Me.CB14.Name = "CB14"
        Me.CB14.UseVisualStyleBackColor = True
        '
        'CB13
        '
        resources.ApplyResources(Me.CB13, "CB13")
        Me.CB13.ForeColor = System.Drawing.Color.Black
        Me.CB13.Name = "CB13"
        Me.CB13.UseVisualStyleBackColor = True
        '
        'CB2
        '
        resources.ApplyResources(Me.CB2, "CB2")
        Me.CB2.ForeColor = System.Drawing.Color.Black
        Me.CB2.Name = "CB2"
        Me.CB2.UseVisualStyleBackColor = True
        '
        'CB12
        '
        resources.ApplyResources(Me.CB12, "CB12")
        Me.CB12.ForeColor = System.Drawing.Color.Black
        Me.CB12.Name = "CB12"
        Me.CB12.UseVisualStyleBackColor = True
        '
        'CB1
        '
        resources.ApplyResources(Me.CB1, "CB1")
        Me.CB1.ForeColor = System.Drawing.Color.Black
        Me.CB1.Name = "CB1"
        Me.CB1.UseVisualStyleBackColor = True
        '
        'CB11
        '
        resources.ApplyResources(Me.CB11, "CB11")
        Me.CB11.ForeColor = System.Drawing.Color.Black
        Me.CB11.Name = "CB11"
        Me.CB11.UseVisualStyleBackColor = True
        '
        'CB3
        '
        resources.ApplyResources(Me.CB3, "CB3")
        Me.CB3.ForeColor = System.Drawing.Color.Black
        Me.CB3.Name = "CB3"
        Me.CB3.UseVisualStyleBackColor = True
        '
        'CB10
        '
        resources.ApplyResources(Me.CB10, "CB10")
        Me.CB10.ForeColor = System.Drawing.Color.Black
        Me.CB10.Name = "CB10"
        Me.CB10.UseVisualStyleBackColor = True
        '
        'CB4
        '
        resources.ApplyResources(Me.CB4, "CB4")
        Me.CB4.ForeColor = System.Drawing.Color.Black
        Me.CB4.Name = "CB4"
        Me.CB4.UseVisualStyleBackColor = True
        '
        'CB9
        '
        resources.ApplyResources(Me.CB9, "CB9")
        Me.CB9.ForeColor = System.Drawing.Color.Black
        Me.CB9.Name = "CB9"
        Me.CB9.UseVisualStyleBackColor = True
        '
        'CB5
        '
        resources.ApplyResources(Me.CB5, "CB5")
        Me.CB5.ForeColor = System.Drawing.Color.Black
        Me.CB5.Name = "CB5"
        Me.CB5.UseVisualStyleBackColor = True
        '
        'CB8
        '
        resources.ApplyResources(Me.CB8, "CB8")
        Me.CB8.ForeColor = System.Drawing.Color.Black
        Me.CB8.Name = "CB8"
        Me.CB8.UseVisualStyleBackColor = True
        '
        'CB6
        '
        resources.ApplyResources(Me.CB6, "CB6")
        Me.CB6.ForeColor = System.Drawing.Color.Black
        Me.CB6.Name = "CB6"
        Me.CB6.UseVisualStyleBackColor = True
        '
        'CB7
        '
        resources.ApplyResources(Me.CB7, "CB7")
        Me.CB7.ForeColor = System.Drawing.Color.Black
        Me.CB7.Name = "CB7"
        Me.CB7.UseVisualStyleBackColor = True
        '
        'Frm_ECUPara
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_ECUPara"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CB4 As System.Windows.Forms.CheckBox
    Friend WithEvents CB3 As System.Windows.Forms.CheckBox
    Friend WithEvents CB2 As System.Windows.Forms.CheckBox
    Friend WithEvents CB1 As System.Windows.Forms.CheckBox
    Friend WithEvents CB10 As System.Windows.Forms.CheckBox
    Friend WithEvents CB9 As System.Windows.Forms.CheckBox
    Friend WithEvents CB8 As System.Windows.Forms.CheckBox
    Friend WithEvents CB7 As System.Windows.Forms.CheckBox
    Friend WithEvents CB6 As System.Windows.Forms.CheckBox
    Friend WithEvents CB5 As System.Windows.Forms.CheckBox
    Friend WithEvents CB12 As System.Windows.Forms.CheckBox
    Friend WithEvents CB11 As System.Windows.Forms.CheckBox
    Friend WithEvents CB14 As System.Windows.Forms.CheckBox
    Friend WithEvents CB13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
