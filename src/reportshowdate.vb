''' <summary>
''' The records whose date of arrival (Name, stored as yyyy/MM/dd) lies between two dates, shown in
''' the report viewer.
''' </summary>
Public Class reportshowdate
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text.Trim = "" Or TextBox2.Text.Trim = "" Then MsgBox("الرجاء إدخال التاريخين", MsgBoxStyle.Exclamation, "الطباعة بالتاريخ") : Exit Sub
        Dim rpt As New CrystalReport33
        rpt.LoadRecords("Name between ? and ?", TextBox1.Text.Trim, TextBox2.Text.Trim)
        rpt.ShowInViewer()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter AndAlso TypeOf Me.ActiveControl Is TextBox Then SendKeys.Send("{Tab}") : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
