Imports System.Data.OleDb

''' <summary>
''' Shows the Tab1 records of the current Hijri year in DataGridView1, narrows them by HijriID as
''' the user types in TextBox1, and passes a clicked row to Functions.searchbookinfo. Load and the
''' TextBox1 handler both fill the shared connection's results into the same ds table "Tab1".
''' </summary>
Public Class serch_id
    Dim BindingSource1 As BindingSource
    Dim DataAdapter1 As New OleDbDataAdapter
    ''' <summary>
    ''' Holds the one "Tab1" table the grid binds to. Each refill clears it first, or new rows would
    ''' be appended to the old ones.
    ''' </summary>
    Dim ds As New DataSet

    ''' <summary>
    ''' Runs before the focused control sees the key. Enter in a TextBox is turned into Tab, moving
    ''' focus to the next control. Escape closes the shared connection, shows the parent and closes
    ''' this form. All other keys go to the base handler.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Select Case keyData

            Case Keys.Enter
                If TypeOf Me.ActiveControl Is TextBox Then
                    SendKeys.Send("{Tab}")
                    Return True
                End If

            Case Keys.Escape
                Me.Refresh()
                conn.Close()
                MDIParent1.Show()

                ' Mono enables the other windows again only when a dialog is closed, not disposed.
                Close()
                Dispose()

            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select

        ' Reached by Escape and by Enter when the focus is not in a TextBox. Returning True
        ' consumes those keys; for example, Enter in the grid does nothing.
        Return True
    End Function
    Private Sub serch_id_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MaximizeBox = False

        ' The Hijri year, as the entry windows store it, and HijriYear is matched against it.
        TextBox2.Text = New Globalization.HijriCalendar().GetYear(Date.Now)


        Functions.searchgrid(DataGridView1)
        DataGridView1.DataSource = BindingSource1
        DataGridView1.DataMember = "Tab1"
        Try

            ' OleDb binds "?" by position, so the name given to AddWithValue is ignored. The year
            ' is wrapped in %, so a year of 1446 becomes "%1446%" and matches any HijriYear
            ' containing it.
            Dim dataadapter As New OleDb.OleDbDataAdapter("select ID,Name,Phone,asd1,asd2,asd3,asd4,asd5,asd8,asd9,asd10,asd7,asd11,HijriID from Tab1 where HijriYear like ? order by ID", conn)
            dataadapter.SelectCommand.Parameters.AddWithValue("?", "%" & Trim(TextBox2.Text) & "%")

            ' conn is shared, so it may still be open. Open would throw on an already open
            ' connection.
            If conn.State = ConnectionState.Open Then conn.Close()
            conn.Open()
            dataadapter.Fill(ds, "Tab1")
            conn.Close()
            DataGridView1.DataSource = ds
            DataGridView1.DataMember = "Tab1"

            ' These indexes follow the SELECT list order: 0 ID, 1 Name, 2 Phone, 3 asd1, 4 asd2,
            ' up to 13 HijriID. Reordering that list shifts every width, header and visibility
            ' setting below.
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
            ' Only the on-screen order changes: HijriID, asd2, asd1 and Name come first. Code
            ' still reaches these columns by their SELECT index.
            DataGridView1.Columns(13).DisplayIndex = 0
            DataGridView1.Columns(4).DisplayIndex = 1
            DataGridView1.Columns(3).DisplayIndex = 2
            DataGridView1.Columns(1).DisplayIndex = 3

            conn.Open()
            ' Without the Clear, the repeated Fill would list every row twice.
            ds.Clear()
            dataadapter.Fill(ds, "Tab1")
            conn.Close()
            DataGridView1.DataSource = ds
            DataGridView1.DataMember = "Tab1"

            DataGridView1.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            ' Hidden columns stay in the row, so code reading the row by index still finds them.
            DataGridView1.Columns(0).Visible = False

            DataGridView1.Columns(5).Visible = False
            DataGridView1.Columns(10).Visible = False
            DataGridView1.Columns(7).Visible = False
            DataGridView1.Columns(11).Visible = False

            DataGridView1.DefaultCellStyle.Font = New Font("Arial", 12, GraphicsUnit.Point)


        Catch ex As Exception
            ' Closing here keeps a failed Open or Fill from leaving the shared connection open.
            conn.Close()
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Try
            ' The year is recomputed on each keystroke, so the filter follows the current date.
            TextBox2.Text = New Globalization.HijriCalendar().GetYear(Date.Now)


            ds.Clear()

            ' Parameters are bound in order: the HijriID pattern first, then the year. Typing "25"
            ' gives "%25%", which matches 25, 125 or 250. An empty box gives "%%", which matches
            ' every non-null HijriID of that year.
            Dim dataadapter As New OleDb.OleDbDataAdapter("select ID,Name,Phone,asd1,asd2,asd3,asd4,asd5,asd8,asd9,asd10,asd7,asd11,HijriID from Tab1 where HijriID like ? and HijriYear like ? order by id", conn)
            dataadapter.SelectCommand.Parameters.AddWithValue("?", "%" & Trim(TextBox1.Text) & "%")
            dataadapter.SelectCommand.Parameters.AddWithValue("?", "%" & Trim(TextBox2.Text) & "%")
            conn.Open()
            dataadapter.Fill(ds, "Tab1")
            DataGridView1.DataSource = ds
            DataGridView1.DataMember = "Tab1"
            conn.Close()
        Catch ex As Exception
            conn.Close()
            MessageBox.Show(ex.Message, "البحث بالعربي", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Hands over the grid's current row along with the year text.
        Functions.searchbookinfo(Me, DataGridView1.CurrentRow, TextBox2.Text)
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting

        ' Sets grid-wide colours on every formatting event, so odd rows get LightBlue through the
        ' alternating style.
        DataGridView1.DefaultCellStyle.BackColor = Color.AliceBlue
        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.LightBlue


    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Unlike Escape, this closes the form without closing conn or calling Dispose.
        Me.Close()

        MDIParent1.Show()

    End Sub
End Class
