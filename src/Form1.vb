''' <summary>
''' The numbering of a Hijri year: how many records it has, its last record number and the number
''' the next record will get, by the entry windows' rule (the year's MAX(HijriID) + 1, 1 for an
''' empty year). It changes nothing.
''' </summary>
Public Class Form1
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = New Globalization.HijriCalendar().GetYear(Date.Now)
        Button1.PerformClick()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Not Integer.TryParse(TextBox1.Text.Trim, Nothing) Then MsgBox("الرجاء إدخال السنة بالأرقام", MsgBoxStyle.Exclamation, "الترقيم") : Exit Sub
        If conn.State = ConnectionState.Closed Then conn.Open()
        Dim count As New OleDb.OleDbCommand("select Count(*) from Tab1 where HijriYear = ?", conn)
        count.Parameters.AddWithValue("@HijriYear", TextBox1.Text.Trim)
        Dim last As New OleDb.OleDbCommand("select MAX(HijriID) from Tab1 where HijriYear = ?", conn)
        last.Parameters.AddWithValue("@HijriYear", TextBox1.Text.Trim)
        TextBox2.Text = count.ExecuteScalar()
        Dim max As Object = last.ExecuteScalar()
        TextBox3.Text = If(IsDBNull(max), 0, max)
        TextBox4.Text = TextBox3.Text + 1
        conn.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter AndAlso TypeOf Me.ActiveControl Is TextBox Then SendKeys.Send("{Tab}") : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
