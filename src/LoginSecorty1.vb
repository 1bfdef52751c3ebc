''' <summary>
''' The start: signs a user in. It stays the main form while hidden, so closing it ends the program.
''' </summary>
Public Class LoginSecorty1
    Dim clog As New clslogin

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Or TextBox2.Text = "" Then MsgBox("الرجاء إدخال اسم المستخدم وكلمة المرور", MsgBoxStyle.Exclamation, "الدخول") : Exit Sub
        ' clslogin leaves conn open, so it is closed before every way out of this handler.
        If clog.isuser(TextBox1.Text, TextBox2.Text) = False Then
            conn.Close()
            MsgBox("اسم المستخدم أو كلمة المرور خاطئة", MsgBoxStyle.Critical, "الدخول")
            Exit Sub
        End If
        If clog.isadmin(TextBox1.Text) = False And clog.canuseapp(TextBox1.Text) = False Then
            conn.Close()
            MsgBox("لايوجد تصريح ", MsgBoxStyle.Exclamation, "لايوجد تصريح")
            Exit Sub
        End If
        conn.Close()
        fusername = TextBox1.Text
        TextBox2.Clear()
        MDIParent1.Show()
        Me.Hide()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter AndAlso TypeOf Me.ActiveControl Is TextBox Then SendKeys.Send("{Tab}") : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
