Imports System.Data.OleDb

Public Class serchIDnachonalty
    Dim BindingSource1 As BindingSource
    Dim DataAdapter1 As New OleDbDataAdapter
    Dim ds As New DataSet
    ''' <summary>
    ''' Handles Enter and Escape form-wide before the focused control sees them; every other key
    ''' goes to the base handler unchanged.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        Select Case msg.WParam.ToInt32
            Case Keys.Enter
                ' Enter is only remapped when a TextBox has focus, so other controls keep their
                ' normal Enter behaviour; returning True stops the Enter from also reaching the
                ' TextBox.
                If TypeOf Me.ActiveControl Is TextBox Then
                    SendKeys.Send("{Tab}")
                    Return True
                End If
        End Select

        Select Case keyData
            Case Keys.Escape
                Me.Refresh()
                ' conn is a connection shared with other windows, so it is closed here before
                ' control returns to MDIParent1.
                conn.Close()
                MDIParent1.Show()
                ' Mono enables the other windows again only when a dialog is closed, not disposed.
                Me.Close()
                Me.Dispose()
            Case Else
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    Private Sub serchIDnachonalty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MaximizeBox = False

        ' The Hijri year, as the entry windows store it, which the query then matches anywhere
        ' inside HijriYear.
        TextBox2.Text = New Globalization.HijriCalendar().GetYear(Date.Now)

        Functions.searchgrid(DataGridView1)
        DataGridView1.DataSource = BindingSource1
        DataGridView1.DataMember = "Tab1"
        Try
            ' The grid's column indexes follow this select list: 0 is ID, 13 is HijriID and 14 is
            ' asd18, so the widths, headers and visibility set below must change along with it.
            Dim DataAdapter1 As New OleDb.OleDbDataAdapter("select ID,Name,Phone,asd1,asd2,asd3,asd4,asd5,asd8,asd9,asd10,asd7,asd11,HijriID,asd18 from Tab1 where HijriYear like ? order by asd18", conn)
            ' OleDb binds ? markers by position, not by name; with a current year of 1446 the
            ' value becomes "%1446%".
            DataAdapter1.SelectCommand.Parameters.AddWithValue("@HijriYear", "%" & Trim(TextBox2.Text) & "%")

            ' Opening a connection that is already open throws, so any state left by another
            ' window is reset first.
            If conn.State = ConnectionState.Open Then
                conn.Close()
            End If

            conn.Open()
            DataAdapter1.Fill(ds, "Tab1")
            conn.Close()
            DataGridView1.DataSource = ds
            DataGridView1.DataMember = "Tab1"

            DataGridView1.RowHeadersWidth = 40

            DataGridView1.Columns(0).Width = 70
            DataGridView1.Columns(1).Width = 100
            DataGridView1.Columns(2).Width = 100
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
            DataGridView1.Columns(14).Width = 100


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
            DataGridView1.Columns(14).HeaderText = "رقم الهوية"

            ' Moves HijriID, asd4, asd3 and Name to the first four display positions without
            ' changing their column indexes.
            DataGridView1.Columns(13).DisplayIndex = 0
            DataGridView1.Columns(4).DisplayIndex = 1
            DataGridView1.Columns(3).DisplayIndex = 2
            DataGridView1.Columns(1).DisplayIndex = 3

            conn.Open()
            ' Fill appends to an existing table, so the rows are cleared first to avoid showing
            ' each record twice.
            ds.Clear()
            DataAdapter1.Fill(ds, "Tab1")
            conn.Close()

            DataGridView1.DataSource = ds
            DataGridView1.DataMember = "Tab1"

            DataGridView1.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            ' ID and the attachment and note columns (5, 10, 7, 11) stay in the DataSet but are
            ' not shown.
            DataGridView1.Columns(0).Visible = False
            DataGridView1.Columns(5).Visible = False
            DataGridView1.Columns(10).Visible = False
            DataGridView1.Columns(7).Visible = False
            DataGridView1.Columns(11).Visible = False
            DataGridView1.DefaultCellStyle.Font = New Font("Arial", 12, GraphicsUnit.Point)


        Catch ex As Exception
            ' Closing here keeps a failed fill from leaving conn open, which would make the next
            ' Open call throw.
            conn.Close()
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Re-runs the search on each keystroke, matching the typed text anywhere in asd18 within the
    ''' current Hijri year; typing "12" sends "%12%", and an empty box sends "%%", which matches any
    ''' non-null asd18.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Try
            TextBox2.Text = New Globalization.HijriCalendar().GetYear(Date.Now)

            ' Clearing ds first makes the grid show only the new matches rather than adding them
            ' to the previous result.
            ds.Clear()
            Dim DataAdapter1 As New OleDb.OleDbDataAdapter("select ID,Name,Phone,asd1,asd2,asd3,asd4,asd5,asd8,asd9,asd10,asd7,asd11,HijriID,asd18 from Tab1 where asd18 like ? and HijriYear like ? order by id", conn)
            ' These two AddWithValue calls must stay in the same order as the two ? markers, asd18
            ' first and then HijriYear.
            DataAdapter1.SelectCommand.Parameters.AddWithValue("@asd18", "%" & Trim(TextBox1.Text) & "%")
            DataAdapter1.SelectCommand.Parameters.AddWithValue("@HijriYear", "%" & Trim(TextBox2.Text) & "%")
            conn.Open()
            DataAdapter1.Fill(ds, "Tab1")
            DataGridView1.DataSource = ds
            DataGridView1.DataMember = "Tab1"
            conn.Close()

        Catch ex As Exception
            conn.Close()
            MessageBox.Show(ex.Message, "البحث بالعربي", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, _
 ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) _
        Handles DataGridView1.CellFormatting
        ' This runs for every cell that is formatted, but it only reassigns the same grid-wide
        ' colours each time.
        DataGridView1.DefaultCellStyle.BackColor = Color.AliceBlue
        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.LightBlue
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Unlike the Escape path, this does not close conn before returning to MDIParent1.
        Me.Close()
        MDIParent1.Show()
    End Sub
End Class
