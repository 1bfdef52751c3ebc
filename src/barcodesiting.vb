''' <summary>
''' The settings row of Tab2 that the entry windows bind: e (print labels), g (SMS notices), h (the
''' ID-card field) and the SMS user, password and sender name.
''' </summary>
Public Class barcodesiting
    Dim DataSet1 As New DataSet
    Dim DataAdapter1 As OleDb.OleDbDataAdapter
    Dim BindingSource1 As BindingSource

    Private Sub barcodesiting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs at each opening of the dialog, so the row is read and bound anew.
        conn.Close()
        DataSet1 = New DataSet
        For Each bound As Control In New Control() {CheckBox1, CheckBox2, CheckBox3, TextBox1, TextBox2, TextBox3}
            bound.DataBindings.Clear()
        Next
        DataAdapter1 = New OleDb.OleDbDataAdapter(" SELECT  * from Tab2 order by id", conn)
        Dim builder As New OleDb.OleDbCommandBuilder(DataAdapter1)
        DataAdapter1.Fill(DataSet1, "Tab2")
        BindingSource1 = New BindingSource(DataSet1, "Tab2")
        CheckBox1.DataBindings.Add("Checked", BindingSource1, "e", True, DataSourceUpdateMode.OnPropertyChanged, False)
        CheckBox2.DataBindings.Add("Checked", BindingSource1, "g", True, DataSourceUpdateMode.OnPropertyChanged, False)
        CheckBox3.DataBindings.Add("Checked", BindingSource1, "h", True, DataSourceUpdateMode.OnPropertyChanged, False)
        TextBox1.DataBindings.Add("Text", BindingSource1, "m", True, DataSourceUpdateMode.OnPropertyChanged, "")
        TextBox2.DataBindings.Add("Text", BindingSource1, "p", True, DataSourceUpdateMode.OnPropertyChanged, "")
        TextBox3.DataBindings.Add("Text", BindingSource1, "n", True, DataSourceUpdateMode.OnPropertyChanged, "")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        BindingSource1.EndEdit()
        DataAdapter1.Update(DataSet1, "Tab2")
        MsgBox("تمت عملية حفظ قاعدة البيانات بنجاح", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight, "نجاح الحفظ")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter AndAlso TypeOf Me.ActiveControl Is TextBox Then SendKeys.Send("{Tab}") : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
