' Lists the current Hijri year's Tab1 records in a grid and narrows them as the user types into
' TextBox1, matching that text anywhere in asd4. Loading and searching share one DataSet and the
' connection conn, which is opened just around each Fill and closed after it and on errors.
' Clicking a cell hands the current row and the year to Functions.searchbookinfo. Escape or
' Button7 close the window and show MDIParent1 again.
Imports System.Data.OleDb
Public Class serch_subject
    Dim BindingSource1 As BindingSource
    Dim DataAdapter1 As New OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Shared by the load and search handlers; each refill clears it first, so the grid shows only
    ''' the latest result in table Tab1.
    ''' </summary>
    Dim ds As New DataSet
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' 13 is the Enter key code; in a TextBox it becomes a Tab so Enter moves focus to the next
        ' control, and returning True stops the form from handling Enter itself.
        Dim keyValue As Integer = msg.WParam.ToInt32()

        If keyValue = 13 Then

            If TypeOf Me.ActiveControl Is TextBox Then
                SendKeys.Send("{Tab}")
                Return True
            End If

        End If
        Select Case keyData
            ' Escape closes the shared connection and brings MDIParent1 back before this window
            ' goes away; the key still continues to the base handler below.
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
    Private Sub serch_subject_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MaximizeBox = False
        ' The Hijri year, as the entry windows store it, e.g. "1445", becomes the pattern
        ' '%1445%' against HijriYear.
        TextBox2.Text = New Globalization.HijriCalendar().GetYear(Date.Now)

        Functions.searchgrid(DataGridView1)
        DataGridView1.DataSource = BindingSource1
        DataGridView1.DataMember = "Tab1"
        Try
            Dim DataAdapter As New OleDbDataAdapter("select ID,Name,Phone,asd1,asd2,asd3,asd4,asd5,asd8,asd9,asd10,asd7,asd11,HijriID from Tab1 where HijriYear like '%" & Trim(TextBox2.Text) & "%' order by id", conn)

            ' Open throws on a connection that is already open, so a state left open elsewhere is
            ' reset first.
            If conn.State = ConnectionState.Open Then conn.Close()
            conn.Open()
            DataAdapter.Fill(ds, "Tab1")
            conn.Close()
            DataGridView1.DataSource = ds
            DataGridView1.DataMember = "Tab1"


            Me.DataGridView1.RowHeadersWidth = 40
            ' Widths and headers are set by position, which follows the select list: 0 is ID, 6 is
            ' asd4, 13 is HijriID. Reordering the query shifts every one of these.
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
            ' DisplayIndex moves columns on screen only, so HijriID, asd2, asd1 and Name lead
            ' while the Columns indexes stay unchanged.
            DataGridView1.Columns(13).DisplayIndex = 0
            DataGridView1.Columns(4).DisplayIndex = 1
            DataGridView1.Columns(3).DisplayIndex = 2
            DataGridView1.Columns(1).DisplayIndex = 3

            conn.Open()
            ' Fill adds rows to an existing table, so clearing first keeps this second load from
            ' showing each row twice.
            ds.Clear()

            DataAdapter.Fill(ds, "Tab1")
            conn.Close()
            DataGridView1.DataSource = ds
            DataGridView1.DataMember = "Tab1"
            ' Column 6 is asd4, the searched field, so it takes the remaining width.
            DataGridView1.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            ' Hides ID, asd3, asd10, asd5 and asd7 from view; their values stay in the DataSet.
            DataGridView1.Columns(0).Visible = False
            DataGridView1.Columns(5).Visible = False
            DataGridView1.Columns(10).Visible = False
            DataGridView1.Columns(7).Visible = False
            DataGridView1.Columns(11).Visible = False

            DataGridView1.DefaultCellStyle.Font = New Font("Arial", 12, GraphicsUnit.Point)
        Catch ex As Exception
            conn.Close()
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Try
            ' Resets the year on every keystroke, so a search always stays within the current
            ' Hijri year.
            TextBox2.Text = New Globalization.HijriCalendar().GetYear(Date.Now)
            ds.Clear()
            ' OleDb binds ? placeholders by position, not by name, so the asd4 value must be added
            ' before the HijriYear one. Typing " abc " gives "%abc%", and an empty box gives "%%",
            ' which matches every non-null asd4 of the year.
            Dim DataAdapter As New OleDbDataAdapter("select ID,Name,Phone,asd1,asd2,asd3,asd4,asd5,asd8,asd9,asd10,asd7,asd11,HijriID from Tab1 where asd4 like ? and HijriYear like ?", conn)
            DataAdapter.SelectCommand.Parameters.AddWithValue("@asd4", "%" & Trim(TextBox1.Text) & "%")
            DataAdapter.SelectCommand.Parameters.AddWithValue("@HijriYear", "%" & Trim(TextBox2.Text) & "%")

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

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Uses CurrentRow rather than the clicked cell's row index, and passes the year text along
        ' with this form.
        Functions.searchbookinfo(Me, DataGridView1.CurrentRow, TextBox2.Text)
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        With DataGridView1
            ' Runs for every formatted cell and only reassigns the same two colours, which gives
            ' alternating row shading.
            .DefaultCellStyle.BackColor = Color.AliceBlue
            .AlternatingRowsDefaultCellStyle.BackColor = Color.LightBlue
        End With
    End Sub


    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Returns to MDIParent1 like Escape does, but without closing conn or calling Dispose.
        Close()
        MDIParent1.Show()
    End Sub


End Class
