''' <summary>
''' The user-page editor's constructor, layout and Load (the part marks the page
''' "暂时无用"; the tree adds no node for it). Plain layout: the item tree in GroupBox1 on the left,
''' the view choice, the three page views and their buttons on the right; Load fills the tree and
''' shows the first view, and the timer reads the two hidden views once.
''' </summary>
Partial Public Class Frm_UserPage_HGM9800N
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        Me.GroupBox1.Dock = DockStyle.Left
        Me.GroupBox1.Width = 260
        Me.TreeView1.Dock = DockStyle.Fill
        Me.TreeView1.ImageList = Me.ImageList1
        Me.GroupBox1.Controls.Add(Me.TreeView1)
        Me.Panel1.Size = New Size(640, 600)
        Me.Panel1.Location = New Point(270, 0)
        Me.ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New Point(10, 10)
        Me.ComboBox1.Width = 200
        Me.Button1.Location = New Point(230, 8) : Me.Button1.Text = "Default"
        Me.Button2.Location = New Point(320, 8) : Me.Button2.Text = "Read"
        Me.Button3.Location = New Point(410, 8) : Me.Button3.Text = "Write"
        For Each FLP As FlowLayoutPanel In New FlowLayoutPanel() {Me.FlowLayoutPanel1, Me.FlowLayoutPanel2, Me.FlowLayoutPanel3}
            FLP.Location = New Point(10, 45)
            FLP.Size = New Size(620, 545)
            FLP.AutoScroll = True
            FLP.AllowDrop = True
            Me.Panel1.Controls.Add(FLP)
        Next
        Me.Panel1.Controls.AddRange(New Control() {Me.ComboBox1, Me.Button1, Me.Button2, Me.Button3})
        Me.Timer1.Interval = 200
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.ClientSize = New Size(920, 600)
        Me.Name = "Frm_UserPage_HGM9800N"
        Me.ResumeLayout(False)
    End Sub

    Private Sub Frm_UserPage_HGM9800N_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadTreeview()
        ComboBox1.Items.Clear()
        ComboBox1.Items.AddRange(New Object() {"1", "2", "3"})
        ComboBox1.SelectedIndex = 0
        ReadValue(FlowLayoutPanel1, 0, False)
        Timer1.Enabled = True
    End Sub
End Class
