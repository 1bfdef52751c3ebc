Public Class LoginTests
    <Fact>
    Public Sub SeededAdminReachesMainWindowWithItsFigures()
        Ui.Run(Sub(ui)
                   Dim login = MyProject.Forms.LoginSecorty1
                   login.Show()
                   login.TextBox1.Text = "admin"
                   login.TextBox2.Text = "admin"
                   login.Button1.PerformClick()
                   Dim main = MyProject.Forms.MDIParent1
                   Assert.True(main.Visible)
                   Assert.False(login.Visible)
                   Assert.Equal("admin", fusername)
                   Assert.Equal("admin", main.Label1.Text)
                   Assert.Equal("0", main.TextBox8.Text)
                   Assert.Equal(New Globalization.HijriCalendar().GetYear(Date.Now).ToString(), main.ToolStripStatusLabel6.Text)
                   Assert.Equal(Date.Now.ToString("yyyy/MM/dd"), main.ToolStripStatusLabel14.Text)
                   Assert.Equal(main.ToolStripStatusLabel14.Text, main.TextBox6.Text)
                   Assert.Empty(ui.Seen)
               End Sub, user:=Nothing)
    End Sub
End Class
