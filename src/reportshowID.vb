''' <summary>
''' The incoming records of one folder (asd11), shown in the report viewer. reportIDsader is the same
''' window for outgoing records.
''' </summary>
Public Class reportshowID
    Protected RecordType As String = "وارد"

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text.Trim = "" Then MsgBox("الرجاء إدخال رقم المجلد", MsgBoxStyle.Exclamation, "الطباعة بالمجلد") : Exit Sub
        Dim rpt As New CrystalReport33
        rpt.LoadRecords("asd11 = ? and asd13 = ?", TextBox1.Text.Trim, RecordType)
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
