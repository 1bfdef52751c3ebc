''' <summary>
''' The main window. Each button opens a window behind the same gate as Options: an admin, or the one
''' clslogin permission, else "لايوجد تصريح". It hides while that window is up; the windows show it
''' again when they close.
''' </summary>
Public Class MDIParent1
    Dim clog As New clslogin

    ''' <summary>Fills the record count, user, year and date each time the window is shown.</summary>
    Private Sub MDIParent1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        If conn.State = ConnectionState.Closed Then conn.Open()
        TextBox8.Text = New OleDb.OleDbCommand("select Count(*) from Tab1", conn).ExecuteScalar()
        conn.Close()
        Label1.Text = fusername
        ToolStripStatusLabel6.Text = New Globalization.HijriCalendar().GetYear(Date.Now)
        ToolStripStatusLabel14.Text = Date.Now.ToString("yyyy/MM/dd")
        TextBox6.Text = ToolStripStatusLabel14.Text
    End Sub

    Private Sub OpenWindow(ByVal allowed As Boolean, ByVal window As Form)
        conn.Close()
        If allowed = False Then MsgBox("لايوجد تصريح ", MsgBoxStyle.Exclamation, "لايوجد تصريح") : Exit Sub
        Me.Hide()
        window.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OpenWindow(clog.isadmin(fusername) OrElse clog.canadd(fusername), wared2)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        OpenWindow(clog.isadmin(fusername) OrElse clog.canadd2(fusername), sader2)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        OpenWindow(clog.isadmin(fusername) OrElse clog.canadd3(fusername), saderwared3)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        OpenWindow(clog.isadmin(fusername) OrElse clog.asdd(fusername), tsded)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        OpenWindow(clog.isadmin(fusername) OrElse clog.asdd4(fusername), Options)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Close()
    End Sub

    ''' <summary>Closing the main window ends the program, the hidden login window with it.</summary>
    Private Sub MDIParent1_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        LoginSecorty1.Close()
    End Sub
End Class
