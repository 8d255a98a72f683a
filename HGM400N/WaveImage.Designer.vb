<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WaveImage
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WaveImage))
        Me.Chart_waveImage = New AxTeeChart.AxTChart()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.Chart_waveImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Chart_waveImage
        '
        Me.Chart_waveImage.Location = New System.Drawing.Point(2, 3)
        Me.Chart_waveImage.Name = "Chart_waveImage"
        Me.Chart_waveImage.OcxState = CType(resources.GetObject("Chart_waveImage.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Chart_waveImage.Size = New System.Drawing.Size(675, 356)
        Me.Chart_waveImage.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(686, 383)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'WaveImage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(686, 383)
        Me.Controls.Add(Me.Chart_waveImage)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "WaveImage"
        Me.Text = "WaveImage"
        CType(Me.Chart_waveImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Chart_waveImage As AxTeeChart.AxTChart
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
