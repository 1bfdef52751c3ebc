' Lists the records of Tab1 for the current Hijri year, lets the user narrow them by typing into
' TextBox1, and passes a clicked row on to Functions.searchbookinfo. Every query goes through the
' shared conn, which each handler opens just before a fill and closes right after, also in its
' Catch. The DataSet ds is reused for every result and is cleared before each refill, so a new
' search replaces the old rows instead of adding to them. Escape or Button7 closes the form and
' shows MDIParent1 again.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Data.SqlClient

Public Class serch_id2
    Dim BindingSource1 As BindingSource
    Dim DataAdapter1 As New OleDbDataAdapter
    Dim ds As New DataSet
    ''' <summary>
    ''' Returning True marks the key as handled. Enter on a control other than a TextBox also falls
    ''' through to the final Return True, so no control receives it.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Enter
                If TypeOf Me.ActiveControl Is TextBox Then
                    ' In a TextBox, Enter moves focus to the next control, as Tab would.
                    SendKeys.Send("{Tab}")
                    Return True
                End If
            Case Keys.Escape
                Me.Refresh()

                ' Escape also closes the shared connection, which Button7 does not do.
                conn.Close()
                MDIParent1.Show()
                ' Mono enables the other windows again only when a dialog is closed, not disposed.
                Me.Close()
                Me.Dispose()

            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
        Return True
    End Function
    Private Sub serch_id2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MaximizeBox = False
        ' The Hijri year, as the entry windows store it, whatever the culture's calendar.
        TextBox2.Text = New Globalization.HijriCalendar().GetYear(Date.Now)
        Functions.searchgrid(DataGridView1)
        DataGridView1.DataSource = BindingSource1
        DataGridView1.DataMember = "Tab1"

        Try
            ' OleDb parameters are matched by position, not by name. Wrapping the year in %
            ' matches any HijriYear that contains it: a year of 1446 becomes "%1446%".
            Dim com1 As New OleDbDataAdapter("select ID,Name,Phone,asd1,asd2,asd3,asd4,asd5,asd8,asd9,asd10,asd7,asd11,HijriID from Tab1 where HijriYear like ? order by id", conn)
            com1.SelectCommand.Parameters.AddWithValue("?", "%" & Trim(TextBox2.Text) & "%")

            ' Open throws if the connection is already open, so the connection is closed first.
            If conn.State = ConnectionState.Open Then conn.Close()
            conn.Open()
            com1.Fill(ds, "Tab1")
            conn.Close()


            DataGridView1.DataSource = ds
            DataGridView1.DataMember = "Tab1"
            DataGridView1.RowHeadersWidth = 40
            ' Widths and header texts below are set by index, so they follow the order of the
            ' SELECT list: 0 is ID and 13 is HijriID. Reordering that list moves every width and
            ' header onto a different field.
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
            ' remplacer le titre du colonne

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

            ' The first four columns shown are HijriID, asd2, asd1 and Name, whatever their query
            ' order.
            DataGridView1.Columns(13).DisplayIndex = 0
            DataGridView1.Columns(4).DisplayIndex = 1
            DataGridView1.Columns(3).DisplayIndex = 2
            DataGridView1.Columns(1).DisplayIndex = 3


            conn.Open()
            ' Clear removes the rows but keeps the table's columns, so this Fill with the same
            ' parameter loads the same rows once instead of twice.
            ds.Clear()

            com1.Fill(ds, "Tab1")
            conn.Close()
            DataGridView1.DataSource = ds
            DataGridView1.DataMember = "Tab1"
            DataGridView1.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

            ' Hidden columns still hold their values in each row.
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
    ''' <summary>
    ''' The grid is queried again on every keystroke. An empty box gives "%%", which matches every
    ''' row with a non-null asd2 for the year.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Try
            TextBox2.Text = New Globalization.HijriCalendar().GetYear(Date.Now)
            ' Without this Clear, each keystroke would append its results to the rows already
            ' shown.
            ds.Clear()
            Dim com As New OleDbDataAdapter("select ID,Name,Phone,asd1,asd2,asd3,asd4,asd5,asd8,asd9,asd10,asd7,asd11,HijriID from Tab1 where asd2 like ? and HijriYear like ? order by id", conn)
            ' Parameters must be added in the order of the placeholders: asd2 first, then
            ' HijriYear.
            com.SelectCommand.Parameters.AddWithValue("?", "%" & Trim(TextBox1.Text) & "%")
            com.SelectCommand.Parameters.AddWithValue("?", "%" & Trim(TextBox2.Text) & "%")
            conn.Open()
            com.Fill(ds, "Tab1")
            DataGridView1.DataSource = ds
            DataGridView1.DataMember = "Tab1"
            conn.Close()

        Catch ex As Exception
            ' The connection is closed here so that the next search can open it again.
            conn.Close()
            MessageBox.Show(ex.Message, "البحث بالعربي", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' The row under the click is passed on together with the year currently shown in TextBox2.
        Functions.searchbookinfo(Me, DataGridView1.CurrentRow, TextBox2.Text)
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' These styles are set on the whole grid, not on the cell being formatted, and are
        ' reapplied for every cell.
        DataGridView1.DefaultCellStyle.BackColor = Color.AliceBlue
        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.LightBlue

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' This closes the form and shows MDIParent1, but it neither closes conn nor disposes the
        ' form as the Escape path does.
        Me.Close()
        MDIParent1.Show()
    End Sub
End Class
