Imports System.Data.OleDb
Public Class serch_total
    Dim BindingSource1 As BindingSource
    Dim DataAdapter1 As New OleDb.OleDbDataAdapter
    Dim ds As New DataSet
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Reads the raw key code from the message rather than keyData, so Enter is matched
        ' whatever modifier keys are held.
        Select Case msg.WParam.ToInt32()
            Case Keys.Enter
                If TypeOf Me.ActiveControl Is TextBox Then
                    ' Pressing Enter in any TextBox moves focus to the next control in tab order,
                    ' the same as pressing Tab.
                    SendKeys.Send("{Tab}")
                    ' Returning True marks the key as handled, so the base class does not also
                    ' process Enter.
                    Return True
                End If
        End Select
        Select Case keyData
            ' Escape closes the shared connection, brings the MDI parent back, then closes and
            ' disposes this form.
            Case Keys.Escape
                Refresh()
                conn.Close()
                MDIParent1.Show()
                ' Mono enables the other windows again only when a dialog is closed, not disposed.
                Close()
                Dispose()
            Case Else
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub serch_total_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MaximizeBox = False
        ' Shows the current year as four digits, the same value the search handler writes again on
        ' every keystroke.
        TextBox2.Text = Date.Now.ToString("yyyy")
        Functions.searchgrid(DataGridView1)
        DataGridView1.DataSource = BindingSource1
        DataGridView1.DataMember = "Tab1"

        Try
            ' Loads at most 100 rows ordered by id, in 14 columns. The column indices 0 to 13
            ' below follow this select list, so reordering the list changes every width, header
            ' and visibility setting.
            Dim DataAdapter1 As New OleDb.OleDbDataAdapter("select Top 100 ID,Name,Phone,asd1,asd2,asd3,asd4,asd5,asd8,asd9,asd10,asd7,asd11,HijriID from Tab1  order by id", conn)

            ' OleDbConnection.Open throws if the connection is already open, so any open state
            ' left from elsewhere is closed first.
            If conn.State = ConnectionState.Open Then conn.Close()
            conn.Open()
            DataAdapter1.Fill(ds, "Tab1")
            conn.Close()
            DataGridView1.DataSource = ds
            DataGridView1.DataMember = "Tab1"

            DataGridView1.RowHeadersWidth = 40
            DataGridView1.Columns(0).Width = 70
            DataGridView1.Columns(1).Width = 100
            DataGridView1.Columns(2).Width = 200
            DataGridView1.Columns(3).Width = 90
            DataGridView1.Columns(4).Width = 60
            DataGridView1.Columns(5).Width = 40
            DataGridView1.Columns(6).Width = 200
            DataGridView1.Columns(7).Width = 70
            DataGridView1.Columns(8).Width = 100
            DataGridView1.Columns(9).Width = 90
            DataGridView1.Columns(10).Width = 40
            DataGridView1.Columns(11).Width = 70
            DataGridView1.Columns(12).Width = 30
            DataGridView1.Columns(13).Width = 70

            DataGridView1.Columns(0).HeaderText = "رقم السجل"
            DataGridView1.Columns(1).HeaderText = "تاريخ الورود"
            DataGridView1.Columns(2).HeaderText = "جهتها"
            DataGridView1.Columns(3).HeaderText = "تاريخ المعاملة "
            DataGridView1.Columns(4).HeaderText = " رقم المعاملة الواردة"
            DataGridView1.Columns(5).HeaderText = "مرفقات "
            DataGridView1.Columns(6).HeaderText = "الموضوع"
            DataGridView1.Columns(7).HeaderText = "الملاحظات"
            DataGridView1.Columns(8).HeaderText = "جهة الإرسال"
            DataGridView1.Columns(9).HeaderText = "تاريخ الإرسال"
            DataGridView1.Columns(10).HeaderText = "مرفقات"
            DataGridView1.Columns(11).HeaderText = "ملاحظات  "
            DataGridView1.Columns(12).HeaderText = "ملف "
            DataGridView1.Columns(13).HeaderText = "رقم السجل"

            ' Changes only the display order, not the indices. HijriID shows first, then asd2
            ' (index 4), asd1 (index 3) and Name (index 1).
            DataGridView1.Columns(13).DisplayIndex = 0
            DataGridView1.Columns(4).DisplayIndex = 1
            DataGridView1.Columns(3).DisplayIndex = 2
            DataGridView1.Columns(1).DisplayIndex = 3
            conn.Open()
            ' Without Clear, this second Fill would add the first load's rows to Tab1 again.
            ds.Clear()
            DataAdapter1.Fill(ds, "Tab1")
            conn.Close()
            DataGridView1.DataSource = ds
            DataGridView1.DataMember = "Tab1"

            ' Column 6 is asd4, the field searched by TextBox1, and it takes up whatever width is
            ' left.
            DataGridView1.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            ' Hides ID, asd3, asd10, asd5 and asd7 in the grid; their values stay in the DataSet.
            DataGridView1.Columns(0).Visible = False
            DataGridView1.Columns(5).Visible = False
            DataGridView1.Columns(10).Visible = False
            DataGridView1.Columns(7).Visible = False
            DataGridView1.Columns(11).Visible = False
            DataGridView1.DefaultCellStyle.Font = New Font("Arial", 12, GraphicsUnit.Point)
        Catch ex As Exception
            ' Closing here leaves the connection free for the search handler, which opens it
            ' without checking its state.
            conn.Close()

            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Runs a new query on every change of the search text.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Try

            TextBox2.Text = Date.Now.ToString("yyyy")

            ' Empties the shared DataSet so the results replace the current rows rather than
            ' adding to them.
            ds.Clear()
            Dim DataAdapter As OleDbDataAdapter = New OleDb.OleDbDataAdapter("select Top 100 ID,Name,Phone,asd1,asd2,asd3,asd4,asd5,asd8,asd9,asd10,asd7,asd11,HijriID from Tab1 where asd4 like ? order by id", conn)
            ' OleDb binds the "?" placeholder by position. Trimmed text "abc" becomes "%abc%", a
            ' contains-match on asd4. Empty text gives "%%", which matches every row whose asd4 is
            ' not null.
            DataAdapter.SelectCommand.Parameters.AddWithValue("?", "%" & Trim(TextBox1.Text) & "%")

            conn.Open()
            DataAdapter.Fill(ds, "Tab1")
            DataGridView1.DataSource = ds
            DataGridView1.DataMember = "Tab1"
            conn.Close()

        Catch ex As Exception
            conn.Close()
            MessageBox.Show(ex.Message, "البحث بالعربي", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' Runs for every formatted cell and sets grid-wide colours: AliceBlue for normal rows and
        ' LightBlue for alternating rows.
        DataGridView1.DefaultCellStyle.BackColor = Color.AliceBlue
        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.LightBlue
    End Sub


    ''' <summary>
    ''' Unlike Escape, this path neither closes the connection nor disposes the form.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Close()
        MDIParent1.Show()
    End Sub
End Class
