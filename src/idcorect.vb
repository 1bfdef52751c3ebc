''' <summary>
''' Renumbers Tab1's ID 1 to N in ascending ID order, so that Count(*) + 1, which the entry windows
''' give a new record, is free again after records were removed.
''' </summary>
Public Class idcorect
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        conn.Close()
        Dim ids As New DataTable
        Using da As New OleDb.OleDbDataAdapter("select ID from Tab1 order by ID", conn)
            da.Fill(ids)
        End Using
        conn.Open()
        ' In ascending order each new number is at most the old one, and every smaller ID is
        ' already renumbered, so the new number is always free.
        Dim renumbered As Integer = 0
        For i As Integer = 0 To ids.Rows.Count - 1
            If ids.Rows(i)("ID") <> i + 1 Then
                Dim cmd As New OleDb.OleDbCommand("update Tab1 set ID = ? where ID = ?", conn)
                cmd.Parameters.AddWithValue("@new", i + 1)
                cmd.Parameters.AddWithValue("@old", ids.Rows(i)("ID"))
                cmd.ExecuteNonQuery()
                renumbered += 1
            End If
        Next
        conn.Close()
        MsgBox("تمت إعادة ترقيم " & renumbered & " سجل", MsgBoxStyle.Information, "إعادة ترقيم")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
