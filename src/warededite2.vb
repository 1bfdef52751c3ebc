''' <summary>
''' The current year's incoming records in an editable grid, narrowed by record number (HijriID), and
''' saved back. saderedit2 is the same window for outgoing records.
''' </summary>
Public Class warededite2
    Protected RecordType As String = "وارد"
    ''' <summary>The heading of each of Tab1's columns, in its order; a column with none stays hidden.</summary>
    Protected Headers() As String = {"تاريخ الورود", "جهة المعاملة", "تاريخ المعاملة", "رقم المعاملة", "المرفقات", "موضوع المعاملة", "ملاحظات",
        "", "", "", "", "", "ملف الحفظ", "", "نوعها", "", "", "", "", "", "رقم السجل", "", "رقم الأحوال"}
    Dim DataSet1 As New DataSet
    Dim DataAdapter1 As OleDb.OleDbDataAdapter
    Dim BindingSource1 As BindingSource

    Private Sub warededite2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs at each opening of the dialog, so the rows are read anew.
        conn.Close()
        DataSet1 = New DataSet
        ' A record that has both parts ("وارد/صادر") is listed in both windows.
        Dim cmd As New OleDb.OleDbCommand("select * from Tab1 where HijriYear = ? and asd13 like ? order by ID", conn)
        cmd.Parameters.AddWithValue("@HijriYear", New Globalization.HijriCalendar().GetYear(Date.Now))
        cmd.Parameters.AddWithValue("@asd13", "%" & RecordType & "%")
        DataAdapter1 = New OleDb.OleDbDataAdapter(cmd)
        Dim builder As New OleDb.OleDbCommandBuilder(DataAdapter1)
        DataAdapter1.Fill(DataSet1, "Tab1")
        BindingSource1 = New BindingSource(DataSet1, "Tab1")
        DataGridView1.DataSource = BindingSource1
        For i As Integer = 0 To Headers.Length - 1
            DataGridView1.Columns(i).HeaderText = Headers(i)
            DataGridView1.Columns(i).Visible = Headers(i) <> ""
        Next
        DataGridView1.Columns(20).DisplayIndex = 0
        TextBox1.Clear()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text.Trim = "" Then
            BindingSource1.RemoveFilter()
        Else
            BindingSource1.Filter = "HijriID = " & Val(TextBox1.Text)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DataGridView1.EndEdit()
        BindingSource1.EndEdit()
        DataAdapter1.Update(DataSet1, "Tab1")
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
