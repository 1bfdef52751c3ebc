''' <summary>
''' The users with their permission flags in a grid, saved back; and a new password for the
''' selected user.
''' </summary>
Public Class editeuser2
    Dim clog As New clslogin
    Dim DataSet1 As New DataSet
    Dim DataAdapter1 As OleDb.OleDbDataAdapter

    Private Sub editeuser2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs at each opening of the dialog, so the rows are read anew.
        conn.Close()
        ' A new DataSet at each load keeps a reopened dialog from filling rows into the table of
        ' an earlier opening.
        DataSet1 = New DataSet
        ' Every column but the password.
        DataAdapter1 = New OleDb.OleDbDataAdapter("select tid, fuser, isadmin, can_useapp, can_add, can_add2, can_add3, can_edit, can_del, can_updateps, asd, asd3, asd4, " &
            "can_print, can_print1, asd5, can_bukup, can_pic, can_save, can_watch, can_number1, can_barcode, can_number2, can_bukup2, serchid from fusers order by tid", conn)
        ' The builder makes the update, insert and delete commands from the select, which needs
        ' the key tid in it; column 0 is tid, hidden below.
        Dim builder As New OleDb.OleDbCommandBuilder(DataAdapter1)
        DataAdapter1.Fill(DataSet1, "fusers")
        DataGridView1.DataSource = DataSet1.Tables("fusers")
        DataGridView1.Columns(0).Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both edits are ended so the cell still being typed in is in the table before Update
        ' writes it.
        DataGridView1.EndEdit()
        BindingContext(DataSet1.Tables("fusers")).EndCurrentEdit()
        DataAdapter1.Update(DataSet1, "fusers")
        MsgBox("تمت عملية حفظ قاعدة البيانات بنجاح", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight, "نجاح الحفظ")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If DataGridView1.CurrentRow Is Nothing Or TextBox1.Text = "" Then MsgBox("اختر المستخدم وأدخل كلمة المرور الجديدة", MsgBoxStyle.Exclamation, "تعديل صلاحيات") : Exit Sub
        ' The password is changed through clslogin because the grid's select leaves it out; the
        ' connection is closed afterwards, and the returned flag picks the message.
        Dim changed As Boolean = clog.updps(DataGridView1.CurrentRow.Cells("fuser").Value, TextBox1.Text)
        conn.Close()
        TextBox1.Clear()
        MsgBox(If(changed, "تم تغيير كلمة المرور", "لم يتم تغيير كلمة المرور"), MsgBoxStyle.Information, "تعديل صلاحيات")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Enter in a text box becomes Tab and is marked handled, so it moves focus instead of
        ' going on to the form.
        If keyData = Keys.Enter AndAlso TypeOf Me.ActiveControl Is TextBox Then SendKeys.Send("{Tab}") : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
