''' <summary>
''' Copies the database file into a folder the user gives, under a name that carries today's date.
''' </summary>
Public Class buckup2
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text.Trim = "" Then MsgBox("الرجاء إدخال مجلد النسخ", MsgBoxStyle.Exclamation, "نسخ القاعدة") : Exit Sub
        If Not Directory.Exists(TextBox1.Text.Trim) Then MsgBox("المجلد غير موجود", MsgBoxStyle.Exclamation, "نسخ القاعدة") : Exit Sub
        ' The connection is closed before the file is copied, so the copy is not taken while this
        ' program holds the file open.
        conn.Close()
        ' The name carries only the day, so a second copy on the same day replaces the first, as
        ' File.Copy is told to overwrite.
        Dim copy As String = Path.Combine(TextBox1.Text.Trim, "SaderWared " & Date.Now.ToString("yyyy-MM-dd") & ".mdb")
        File.Copy(DataFile, copy, True)
        MsgBox("تم نسخ القاعدة إلى " & copy, MsgBoxStyle.Information, "نسخ القاعدة")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter AndAlso TypeOf Me.ActiveControl Is TextBox Then SendKeys.Send("{Tab}") : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
