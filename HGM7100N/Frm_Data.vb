''' <summary>
''' Alarm-record data: the rows of the detailed event records (MoreEventRecord, handed over in Tag by
''' the data-analysis page), one column per recorded value.
''' </summary>
Public Class Frm_Data
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridView1 As New System.Windows.Forms.DataGridView

    Public Sub New()
        DataGridView1.Dock = DockStyle.Fill
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.ReadOnly = True
        Controls.Add(DataGridView1)
        ClientSize = New Size(900, 500)
        StartPosition = FormStartPosition.CenterParent
    End Sub

    Private Sub Frm_Data_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim records As Array = TryCast(Tag, Array)
        If records Is Nothing OrElse records.Length = 0 Then Exit Sub
        Dim fields() As System.Reflection.FieldInfo = records.GetType.GetElementType.GetFields()
        For Each f As System.Reflection.FieldInfo In fields
            DataGridView1.Columns.Add(f.Name, f.Name)
        Next
        For Each r As Object In records
            Dim values As New List(Of Object)
            For Each f As System.Reflection.FieldInfo In fields
                values.Add(f.GetValue(r))
            Next
            DataGridView1.Rows.Add(values.ToArray)
        Next
    End Sub
End Class
