''' <summary>
''' Adds a user who may use the program, with the password stored as clslogin compares it.
''' </summary>
Public Class adduser2
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The name is trimmed for the check and the insert, but the password is not, so any spaces
        ' in it are encoded with it.
        If TextBox1.Text.Trim = "" Or TextBox2.Text = "" Then MsgBox("الرجاء إدخال اسم المستخدم وكلمة المرور", MsgBoxStyle.Exclamation, "إظافة مستخدم") : Exit Sub
        If conn.State = ConnectionState.Closed Then conn.Open()
        Dim cmd As New OleDb.OleDbCommand("select count(tid) from fusers where fuser = ?", conn)
        cmd.Parameters.AddWithValue("@fuser", TextBox1.Text.Trim)
        ' A name already present stops the add; the connection is closed on this exit as on the
        ' success path, so neither path leaves it open.
        If cmd.ExecuteScalar > 0 Then
            conn.Close()
            MsgBox("اسم المستخدم موجود", MsgBoxStyle.Exclamation, "إظافة مستخدم")
            Exit Sub
        End If
        ' Only the name, the encoded password and can_useapp are written; every other permission
        ' column is left to the table.
        cmd = New OleDb.OleDbCommand("insert into fusers (fuser, fpass, can_useapp) values (?, ?, true)", conn)
        cmd.Parameters.AddWithValue("@fuser", TextBox1.Text.Trim)
        ' The key must stay the one clslogin compares with, or stored passwords no longer match.
        cmd.Parameters.AddWithValue("@fpass", en(TextBox2.Text, "mykey"))
        cmd.ExecuteNonQuery()
        conn.Close()
        MsgBox("تمت إظافة المستخدم", MsgBoxStyle.Information, "إظافة مستخدم")
        TextBox1.Clear()
        TextBox2.Clear()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter AndAlso TypeOf Me.ActiveControl Is TextBox Then SendKeys.Send("{Tab}") : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
