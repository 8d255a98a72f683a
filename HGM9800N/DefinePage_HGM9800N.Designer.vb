<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DefinePage_HGM9800N
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PicNewPage = New System.Windows.Forms.PictureBox()
        Me.PnlAlarm = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PnlUserpage = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblID = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PicLeftNew = New System.Windows.Forms.PictureBox()
        Me.PicRightNew = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        CType(Me.PicNewPage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlAlarm.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlUserpage.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLeftNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRightNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AllowDrop = True
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Lime
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 111.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 111.0!))
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(228, 140)
        Me.TableLayoutPanel1.TabIndex = 9
        '
        'Panel1
        '
        Me.Panel1.AllowDrop = True
        Me.Panel1.BackColor = System.Drawing.Color.Lime
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PicNewPage)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Location = New System.Drawing.Point(4, 15)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(230, 142)
        Me.Panel1.TabIndex = 11
        '
        'PicNewPage
        '
        Me.PicNewPage.BackColor = System.Drawing.Color.Lime
        Me.PicNewPage.Image = My.Resources.加页1
        Me.PicNewPage.Location = New System.Drawing.Point(70, 28)
        Me.PicNewPage.Name = "PicNewPage"
        Me.PicNewPage.Size = New System.Drawing.Size(80, 80)
        Me.PicNewPage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicNewPage.TabIndex = 10
        Me.PicNewPage.TabStop = False
        Me.PicNewPage.Visible = False
        '
        'PnlAlarm
        '
        Me.PnlAlarm.BackColor = System.Drawing.Color.Lime
        Me.PnlAlarm.Controls.Add(Me.PictureBox4)
        Me.PnlAlarm.Controls.Add(Me.Label2)
        Me.PnlAlarm.Controls.Add(Me.Label1)
        Me.PnlAlarm.Location = New System.Drawing.Point(5, 16)
        Me.PnlAlarm.Name = "PnlAlarm"
        Me.PnlAlarm.Size = New System.Drawing.Size(200, 63)
        Me.PnlAlarm.TabIndex = 12
        Me.PnlAlarm.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.Image = My.Resources.关闭灰
        Me.PictureBox4.Location = New System.Drawing.Point(185, 2)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 10
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'Label2
        '
        Me.Label2.AllowDrop = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("新宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 27)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(195, 26)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "无警告报警"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AllowDrop = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("新宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 2)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(195, 26)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "无停机报警"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlUserpage
        '
        Me.PnlUserpage.BackColor = System.Drawing.Color.Lime
        Me.PnlUserpage.BackgroundImage = My.Resources.Logo
        Me.PnlUserpage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PnlUserpage.Controls.Add(Me.PictureBox1)
        Me.PnlUserpage.Location = New System.Drawing.Point(10, 32)
        Me.PnlUserpage.Name = "PnlUserpage"
        Me.PnlUserpage.Size = New System.Drawing.Size(215, 97)
        Me.PnlUserpage.TabIndex = 14
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = My.Resources.关闭灰
        Me.PictureBox1.Location = New System.Drawing.Point(201, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'LblID
        '
        Me.LblID.AutoSize = True
        Me.LblID.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LblID.Location = New System.Drawing.Point(2, 1)
        Me.LblID.Name = "LblID"
        Me.LblID.Size = New System.Drawing.Size(19, 12)
        Me.LblID.TabIndex = 17
        Me.LblID.Text = "12"
        Me.LblID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.move
        Me.PictureBox2.Location = New System.Drawing.Point(203, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'PicLeftNew
        '
        Me.PicLeftNew.Image = My.Resources.LeftNew
        Me.PicLeftNew.Location = New System.Drawing.Point(171, 0)
        Me.PicLeftNew.Name = "PicLeftNew"
        Me.PicLeftNew.Size = New System.Drawing.Size(15, 15)
        Me.PicLeftNew.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicLeftNew.TabIndex = 16
        Me.PicLeftNew.TabStop = False
        Me.PicLeftNew.Visible = False
        '
        'PicRightNew
        '
        Me.PicRightNew.Image = My.Resources.RightNew
        Me.PicRightNew.Location = New System.Drawing.Point(187, 0)
        Me.PicRightNew.Name = "PicRightNew"
        Me.PicRightNew.Size = New System.Drawing.Size(15, 15)
        Me.PicRightNew.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicRightNew.TabIndex = 15
        Me.PicRightNew.TabStop = False
        Me.PicRightNew.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.关闭灰
        Me.PictureBox3.Location = New System.Drawing.Point(219, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 8
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'DefinePage_HGM9800N
        '
        Me.AllowDrop = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.PnlAlarm)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.LblID)
        Me.Controls.Add(Me.PicLeftNew)
        Me.Controls.Add(Me.PicRightNew)
        Me.Controls.Add(Me.PnlUserpage)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "DefinePage_HGM7100N"
        Me.Size = New System.Drawing.Size(237, 159)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PicNewPage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlAlarm.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlUserpage.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLeftNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRightNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PicNewPage As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PnlAlarm As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PnlUserpage As System.Windows.Forms.Panel
    Friend WithEvents PicRightNew As System.Windows.Forms.PictureBox

    Friend WithEvents PicLeftNew As System.Windows.Forms.PictureBox
    Friend WithEvents LblID As System.Windows.Forms.Label

End Class
