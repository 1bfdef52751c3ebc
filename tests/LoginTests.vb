''' <summary>
''' Checks sign-in from the login window. SignIn fills the user and password boxes, clicks the
''' sign-in button and pumps messages, so the switch of windows, or any message box, has happened
''' before a test asserts. Both tests run with user set to Nothing, so fusername stays unset until a
''' sign-in succeeds. One test expects the admin account to reach the main window with its figures,
''' and the other expects three refusals in order.
''' </summary>
Public Class LoginTests
    Private Shared Function SignIn(ByVal user As String, ByVal password As String) As LoginSecorty1
        Dim login = MyProject.Forms.LoginSecorty1
        login.Show()
        login.TextBox1.Text = user
        login.TextBox2.Text = password
        login.Button1.PerformClick()
        Ui.Pump()
        Return login
    End Function

    <Fact>
    Public Sub SeededAdminReachesMainWindowWithItsFigures()
        Ui.Run(Sub(ui)
                   Ui.AddRecord(1, 1)
                   Dim login = SignIn("admin", "admin")
                   Dim main = MyProject.Forms.MDIParent1
                   Assert.True(main.Visible)
                   Assert.False(login.Visible)
                   Assert.Equal("admin", fusername)
                   Assert.Equal("admin", main.Label1.Text)
                   Assert.Equal("1", main.TextBox8.Text)
                   Assert.Equal(Ui.Year.ToString(), main.ToolStripStatusLabel6.Text)
                   Assert.Equal(Date.Now.ToString("yyyy/MM/dd"), main.ToolStripStatusLabel14.Text)
                   Assert.Equal(main.ToolStripStatusLabel14.Text, main.TextBox6.Text)
                   Assert.Empty(ui.Seen)
               End Sub, user:=Nothing)
    End Sub

    <Fact>
    Public Sub EmptyFieldWrongPasswordAndNoPermissionAreRefused()
        Ui.Run(Sub(ui)
                   Ui.Sql("insert into fusers (fuser, fpass) values ('guest', ?)", en("pw", "mykey"))
                   SignIn("admin", "")
                   SignIn("admin", "wrong")
                   SignIn("guest", "pw")
                   ' Seen keeps the boxes in the order the Ui timer closed them, so indexes 0, 1
                   ' and 2 belong to the empty password, the wrong password and the guest row,
                   ' which sets no permission column.
                   Assert.True(ui.Seen(0).Contains("الرجاء إدخال اسم المستخدم وكلمة المرور"))
                   Assert.True(ui.Seen(1).Contains("اسم المستخدم أو كلمة المرور خاطئة"))
                   Assert.True(ui.Seen(2).Contains("لايوجد تصريح"))
                   Assert.False(MyProject.Forms.MDIParent1.Visible)
                   Assert.Null(fusername)
                   Assert.Equal(ConnectionState.Closed, conn.State)
               End Sub, user:=Nothing)
    End Sub
End Class
