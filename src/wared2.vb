' Records incoming transactions in the Tab1 table through the OleDb connection conn, and shows
' them in a grid for the current year. Each data method opens and closes conn itself, and
' OleDbConnection.Open throws if the connection is already open, so these calls must not overlap.
' On load, LoadSettings binds two checkboxes to Tab2, the box bound to column h decides whether
' TextBox16 is shown, reloadasd fills and lays out the grid, and ID_NO derives the next ID from
' the row count. Button1 saves the fields as a new row numbered after the highest HijriID of the
' current Hijri year, then reloads everything.
Imports System.Drawing.Printing
Imports System.Drawing.Font
Imports System.Data.OleDb
Imports System.Globalization
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Public Class wared2
    Dim ds As DataSet = New DataSet
    Dim da As OleDb.OleDbDataAdapter
    Dim BindingSource1 As BindingSource
    Dim BindingSource2 As BindingSource
    Dim DataSet1 As DataSet = New DataSet
    Dim DataSet2 As DataSet = New DataSet
    Dim DataAdapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
    ''' <summary>
    ''' LoadSettings replaces the Tab2 adapter, DataSet2 and BindingSource2 held here, and the two
    ''' checkbox bindings read through BindingSource2.
    ''' </summary>
    Dim DataAdapter2 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
    Dim sSql As String
    ''' <summary>
    ''' Report whose text objects barcode overwrites before each print, so every print shows the
    ''' values from the latest call.
    ''' </summary>
    Private rpt As New CrystalReport1
    Public dss As New DataSet
    Public dt As DataTable
    ''' <summary>
    ''' Closes conn before leaving so the next form that opens it does not find it already open.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call conn.Close()
        Me.Close()
        MDIParent1.Show()
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' WParam holds the key code without modifier bits, so Shift+Enter or Ctrl+Enter in a
        ' TextBox also moves focus.
        Select Case msg.WParam.ToInt32
            Case Keys.Enter
                If TypeOf Me.ActiveControl Is TextBox Then
                    ' Turns Enter into Tab, moving to the next control in tab order; returning
                    ' True keeps the TextBox from handling Enter as well.
                    SendKeys.Send("{Tab}")
                    Return True
                End If
        End Select
        Select Case keyData
            ' Escape matches keyData only with no modifiers held; the form is disposed but the key
            ' still goes on to the base handler below.
            Case Keys.Escape
                Me.Refresh()
                Call conn.Close()
                MDIParent1.Show()
                Me.Dispose()
            Case Else
        End Select


        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function


    Private Sub wared2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MaximizeBox = False
        ' Mono does not size rows to their font, and draws no text taller than the row.
        DataGridView1.RowTemplate.Height = 30
        ' Must run before the CheckBox2 test, because CheckBox2 only holds the stored value once
        ' LoadSettings has bound it.
        LoadSettings()
        If CheckBox2.Checked = True Then
            Label9.Visible = True
            TextBox16.Visible = True
            ' TextBox4 shrinks from 885 to 606 to make room for Label9 and TextBox16 beside it.
            TextBox4.Width = 606
        Else
            Label9.Visible = False
            TextBox16.Visible = False
            TextBox4.Width = 885
        End If
        reloadasd()
        Call ID_NO()
        ' Past 50 grid rows the form shows two messages, closes and returns to MDIParent1.
        If DataGridView1.Rows.Count() > 50 Then
            MessageBox.Show("عدد السجلات التجريبية أنتهى فضلاً أشتر البرنامج")
            MessageBox.Show("0500000000")
            conn.Close()
            Me.Close()
            MDIParent1.Show()

        Else

        End If
    End Sub
    Sub reloadasd()
        Try
            Call StyleFields()

            ' Adding zero days keeps today's date; "yyyy" formats with the current culture's
            ' calendar, and this text is the year filter used by ReadDatabase2.
            Me.TextBox11.Text = DateAdd(DateInterval.Day, 0, System.DateTime.Now.Date).ToString("yyyy")
            ToolStripLabel6.Text = MDIParent1.TextBox8.Text

            Call ClearFields()
            ' Column setup depends on this call, since the columns come from the DataTable it
            ' binds; indexes up to 22 need at least 23 columns in Tab1, and any exception in this
            ' block is caught silently, skipping the remaining setup.
            Call ReadDatabase2()
            'datagrid
            Me.DataGridView1.RowHeadersWidth = 30
            Me.DataGridView1.Columns(0).Width = 110
            Me.DataGridView1.Columns(1).Width = 100
            Me.DataGridView1.Columns(2).Width = 110
            Me.DataGridView1.Columns(3).Width = 70
            Me.DataGridView1.Columns(4).Width = 60
            Me.DataGridView1.Columns(5).Width = 350
            Me.DataGridView1.Columns(6).Width = 80
            Me.DataGridView1.Columns(14).Width = 60
            Me.DataGridView1.Columns(20).Width = 70
            Me.DataGridView1.Columns(21).Width = 70

            Me.DataGridView1.Columns(0).HeaderText = "تاريخ الورود"
            Me.DataGridView1.Columns(1).HeaderText = "جهة المعاملة "
            Me.DataGridView1.Columns(2).HeaderText = "تاريخ المعاملة"
            Me.DataGridView1.Columns(3).HeaderText = " رقم المعاملة"
            Me.DataGridView1.Columns(4).HeaderText = " المرفقات"
            Me.DataGridView1.Columns(5).HeaderText = "موضوع المعاملة "
            Me.DataGridView1.Columns(6).HeaderText = "ملاحظات"


            Me.DataGridView1.Columns(14).HeaderText = "نوعها"
            Me.DataGridView1.Columns(20).HeaderText = "رقم السجل"
            Me.DataGridView1.Columns(21).HeaderText = "رقم السجل الكامل"
            Me.DataGridView1.Columns(22).HeaderText = "رقم الأحوال"

            Call datagradiviewwared2()

            Me.DataGridView1.Columns(7).Visible = False
            Me.DataGridView1.Columns(8).Visible = False
            Me.DataGridView1.Columns(9).Visible = False
            Me.DataGridView1.Columns(10).Visible = False
            Me.DataGridView1.Columns(11).Visible = False
            Me.DataGridView1.Columns(12).Visible = False
            Me.DataGridView1.Columns(13).Visible = False
            Me.DataGridView1.Columns(15).Visible = False
            Me.DataGridView1.Columns(16).Visible = False
            Me.DataGridView1.Columns(17).Visible = False
            Me.DataGridView1.Columns(18).Visible = False
            Me.DataGridView1.Columns(19).Visible = False
            Me.DataGridView1.Columns(21).Visible = False
            Me.DataGridView1.Columns(22).Visible = False

            DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Column 6 takes whatever width the fixed columns leave.
            Me.DataGridView1.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            DataGridView1.DefaultCellStyle.Font = New Font("Arial", 14, GraphicsUnit.Point)

            ' Sorting on column 20 ascending means the loop below ends on the highest value of
            ' that column.
            DataGridView1.Sort(DataGridView1.Columns(20), System.ComponentModel.ListSortDirection.Ascending)

            ' Each pass overwrites the label, so only row RowCount-2 remains; for 5 rows, i runs 0
            ' to 3 and row 3's column 20 is shown.
            For i As Integer = 0 To DataGridView1.RowCount - 2
                ToolStripLabel8.Text = DataGridView1.Rows(i).Cells(20).Value
            Next

        Catch ex As Exception
        End Try
        ' One less than the grid's row count, so 8 rows show 7.
        ToolStripLabel3.Text = DataGridView1.Rows.Count - 1
        ToolStripLabel2.Text = Date.Now.ToString("yyyy")
        ToolStripLabel6.Text = MDIParent1.TextBox8.Text
        ' Runs after the Try so conn is closed even when the grid setup fails.
        Call conn.Close()
    End Sub
    ''' <summary>
    ''' Copies the clicked row's cells into BookInfo and opens it modally; a DBNull cell cannot
    ''' convert to String and throws, which lands in the message below.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Try
            BookInfo.TextBox1.Text = DataGridView1.CurrentRow.Cells(0).Value
            BookInfo.TextBox2.Text = DataGridView1.CurrentRow.Cells(1).Value
            BookInfo.TextBox3.Text = DataGridView1.CurrentRow.Cells(2).Value
            BookInfo.TextBox4.Text = DataGridView1.CurrentRow.Cells(3).Value
            BookInfo.TextBox5.Text = DataGridView1.CurrentRow.Cells(4).Value
            BookInfo.TextBox6.Text = DataGridView1.CurrentRow.Cells(5).Value
            BookInfo.TextBox7.Text = DataGridView1.CurrentRow.Cells(6).Value
            BookInfo.TextBox10.Text = DataGridView1.CurrentRow.Cells(12).Value
            BookInfo.TextBox11.Text = DataGridView1.CurrentRow.Cells(22).Value

            BookInfo.ShowDialog()

        Catch ex As Exception
            MsgBox("اختر صف أخر")
        End Try
    End Sub
    ''' <summary>
    ''' Runs for every cell painted but sets grid-wide styles, giving alternating AliceBlue and
    ''' LightBlue rows.
    ''' </summary>
    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        DataGridView1.DefaultCellStyle.BackColor = Color.AliceBlue
        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.LightBlue
    End Sub
    ''' <summary>
    ''' An empty numeric field becomes "0" on focus; the same pattern follows for TextBox7, 8, 3, 4
    ''' and 16.
    ''' </summary>
    Private Sub TextBox6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.Enter
        If TextBox6.Text = "" Then
            TextBox6.Text = 0
        End If
    End Sub
    Private Sub TextBox7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.Enter
        If TextBox7.Text = "" Then
            TextBox7.Text = 0
        End If
    End Sub
    Private Sub TextBox8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox8.Enter
        If TextBox8.Text = "" Then
            TextBox8.Text = 0
        End If
    End Sub
    Private Sub TextBox3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.Enter
        If TextBox3.Text = "" Then
            TextBox3.Text = 0
        End If
    End Sub

    Private Sub TextBox4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.Enter
        If TextBox4.Text = "" Then
            TextBox4.Text = 0
        End If
    End Sub
    Private Sub TextBox16_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox16.Enter
        If TextBox16.Text = "" Then
            TextBox16.Text = 0
        End If
    End Sub

    Private Sub TextBox2_Enter_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.Enter
        ' Every entry into the field replaces its text with today's date, so an edited date is
        ' lost if the field is focused again.
        TextBox2.Text = Date.Now.ToString("yyyy/MM/dd")
    End Sub
    ''' <summary>
    ''' Like TextBox2, each entry overwrites the field with today's date in the culture's calendar;
    ''' this value is saved as Phone and printed as Text2.
    ''' </summary>
    Private Sub TextBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.Enter
        TextBox5.Text = Date.Now.ToString("yyyy/MM/dd")
    End Sub

    ''' <summary>
    ''' Turning AutoSize off lets the TextBoxes take a 30-pixel height instead of one set by their
    ''' font; fonts keep their family and become 12-point bold. Runs on every reloadasd.
    ''' </summary>
    Sub StyleFields()
        TextBox1.AutoSize = False
        TextBox1.Height = 30
        TextBox2.AutoSize = False
        TextBox2.Height = 30
        TextBox3.AutoSize = False
        TextBox3.Height = 30
        TextBox4.AutoSize = False
        TextBox4.Height = 30
        TextBox5.AutoSize = False
        TextBox5.Height = 30
        TextBox6.AutoSize = False
        TextBox6.Height = 30
        TextBox7.AutoSize = False
        TextBox7.Height = 30
        TextBox8.AutoSize = False
        TextBox8.Height = 30
        TextBox16.AutoSize = False
        TextBox16.Height = 30

        TextBox1.Font = New Drawing.Font(TextBox1.Font.Name, 12, FontStyle.Bold)
        TextBox2.Font = New Drawing.Font(TextBox2.Font.Name, 12, FontStyle.Bold)
        TextBox3.Font = New Drawing.Font(TextBox3.Font.Name, 12, FontStyle.Bold)
        TextBox4.Font = New Drawing.Font(TextBox4.Font.Name, 12, FontStyle.Bold)
        TextBox5.Font = New Drawing.Font(TextBox5.Font.Name, 12, FontStyle.Bold)
        TextBox6.Font = New Drawing.Font(TextBox6.Font.Name, 12, FontStyle.Bold)
        TextBox7.Font = New Drawing.Font(TextBox7.Font.Name, 12, FontStyle.Bold)
        TextBox8.Font = New Drawing.Font(TextBox8.Font.Name, 12, FontStyle.Bold)
        Label1.Font = New Drawing.Font(Label1.Font.Name, 12, FontStyle.Bold)
        Label2.Font = New Drawing.Font(Label2.Font.Name, 12, FontStyle.Bold)
        Label3.Font = New Drawing.Font(Label3.Font.Name, 12, FontStyle.Bold)
        Label4.Font = New Drawing.Font(Label4.Font.Name, 12, FontStyle.Bold)
        Label5.Font = New Drawing.Font(Label5.Font.Name, 12, FontStyle.Bold)
        Label6.Font = New Drawing.Font(Label6.Font.Name, 12, FontStyle.Bold)
        Label7.Font = New Drawing.Font(Label7.Font.Name, 12, FontStyle.Bold)
        Label8.Font = New Drawing.Font(Label8.Font.Name, 12, FontStyle.Bold)
        Label9.Font = New Drawing.Font(Label9.Font.Name, 12, FontStyle.Bold)
        ToolStripLabel1.Font = New Drawing.Font(ToolStripLabel1.Font.Name, 12, FontStyle.Bold)
        ToolStripLabel2.Font = New Drawing.Font(ToolStripLabel2.Font.Name, 12, FontStyle.Bold)
        ToolStripLabel4.Font = New Drawing.Font(ToolStripLabel4.Font.Name, 12, FontStyle.Bold)
        ToolStripLabel3.Font = New Drawing.Font(ToolStripLabel3.Font.Name, 12, FontStyle.Bold)
        ToolStripLabel5.Font = New Drawing.Font(ToolStripLabel5.Font.Name, 12, FontStyle.Bold)
        ToolStripLabel6.Font = New Drawing.Font(ToolStripLabel6.Font.Name, 12, FontStyle.Bold)
        ToolStripLabel7.Font = New Drawing.Font(ToolStripLabel7.Font.Name, 12, FontStyle.Bold)
        ToolStripLabel8.Font = New Drawing.Font(ToolStripLabel8.Font.Name, 12, FontStyle.Bold)
        TextBox16.Font = New Drawing.Font(TextBox16.Font.Name, 12, FontStyle.Bold)

    End Sub
    Public Sub LoadSettings()
        Try
            conn.Open()
            ' Ordering by id makes the lowest-id row the binding's current row, so both checkboxes
            ' show that row's e and h.
            Dim cmd As New OleDbCommand(" SELECT  e,h from Tab2 order by id", conn)
            DataAdapter2 = New OleDb.OleDbDataAdapter(cmd)
            Dim cb As New OleDbCommandBuilder(DataAdapter2)
            DataSet2 = New DataSet()
            DataAdapter2.Fill(DataSet2, "Tab2")
            BindingSource2 = New BindingSource(DataSet2, "Tab2")
            ' OnPropertyChanged writes each tick straight into the DataSet2 row; the database
            ' itself is not changed by this binding.
            CheckBox1.DataBindings.Add("Checked", BindingSource2, "e", True, DataSourceUpdateMode.OnPropertyChanged, "")
            CheckBox2.DataBindings.Add("Checked", BindingSource2, "h", True, DataSourceUpdateMode.OnPropertyChanged, "")
            conn.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    'function get Max Hijri ID
    Private Function GetMaxHijriID(ByVal hijriYear As Integer) As Integer
        ' Returns the highest HijriID for the given year, 0 when the year has no rows, and -1 on
        ' any error.
        Try
            conn.Open()
            Dim result As Object
            Using cmd As New OleDbCommand(" SELECT MAX([HijriID]) FROM [Tab1] WHERE [HijriYear] = @HijriYear ", conn)
                cmd.Parameters.AddWithValue("@HijriYear", hijriYear)

                result = cmd.ExecuteScalar()
            End Using

            ' MAX over no matching rows yields one DBNull value, which becomes 0, so the first
            ' save of a year gets HijriID 1.
            result = IIf(result.GetType() Is GetType(DBNull), 0, result)

            conn.Close()
            Return result

        Catch ex As Exception
            MsgBox(ex.Message)
            ' Button1 treats -1 as failure and saves nothing.
            Return -1
        End Try
    End Function
    Private Sub ReadDatabase2()

        ' The DataTable is bound as the grid source before the Using blocks end.
        conn.Open()

        Using da As New OleDb.OleDbDataAdapter("SELECT * FROM [Tab1] WHERE HijriYear Like @HijriYear", conn)
            ' The year text is wrapped in % on both sides, matching any HijriYear that contains
            ' it.
            da.SelectCommand.Parameters.AddWithValue("@HijriYear", "%" & TextBox11.Text & "%")

            Using dt As New DataTable()
                da.Fill(dt)

                DataGridView1.DataSource = dt
            End Using
        End Using
        conn.Close()
    End Sub
    ''' <summary>
    ''' Sets the next ID to the row count plus one, so 12 rows in Tab1 give Label11 "13".
    ''' </summary>
    Sub ID_NO()
        conn.Open()
        Dim cmd As New OleDbCommand()
        cmd.CommandText = "select Count(*) from Tab1"
        cmd.Connection = conn
        Dim Res As Integer = cmd.ExecuteScalar
        TextBox10.Text = Res
        ' VB converts the numeric text to a number before adding, giving 13 rather than "121".
        Label11.Text = TextBox10.Text + 1

        conn.Close()
    End Sub
    ''' <summary>
    ''' TextBox9 is cleared here but Timer1 refills it on its next tick.
    ''' </summary>
    Sub ClearFields()
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()
        TextBox7.Clear()
        TextBox8.Clear()
        TextBox9.Clear()
        TextBox16.Clear()
    End Sub
    ''' <summary>
    ''' Keeps the hidden type field at its fixed text and TextBox14 at 0, so the values Button1
    ''' saves as asd13 and asd17 are restored after each clear.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TextBox9.Visible = False
        TextBox9.Text = "وارد"
        TextBox14.Text = 0
    End Sub
    ''' <summary>
    ''' Fills six named text objects of rpt from this form and MDIParent1, then prints; any error,
    ''' including a missing object name, only shows its message.
    ''' </summary>
    Public Sub barcode()
        Try
            Dim bar7 As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text7")
            Dim barbookname As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text1")
            Dim barbnum As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text2")

            Dim bar2date As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text5")
            Dim bar3now As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text6")
            Dim bar7new As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text9")

            bar7.Text = MDIParent1.TextBox1.Text
            barbookname.Text = TextBox15.Text
            barbnum.Text = TextBox5.Text
            bar2date.Text = "*" + TextBox1.Text.Trim + "*"
            bar3now.Text = MDIParent1.ToolStripStatusLabel14.Text
            bar7new.Text = TextBox1.Text


            ' One copy, uncollated, pages 0 to 100.
            rpt.PrintToPrinter(1, False, 0, 100)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' The Hijri year of today decides both the stored HijriYear and the numbering range.
            Dim hijriYear As Integer = New HijriCalendar().GetYear(Date.Now)
            Dim HijriID As Integer = GetMaxHijriID(hijriYear)
            ' Without a transaction number nothing is saved; the check below says so.
            If HijriID <> -1 And TextBox1.Text <> "" Then
                conn.Open()
                Using cmd As New OleDbCommand(" INSERT INTO [Tab1] ([ID], [asd2], [Name], [Phone], [asd1], [asd3], [asd4], [asd5], [asd13], [asd11], [asd17], [HijriYear], [HijriID], [asd18], [asd9], [asd8], [asd10]) VALUES (@ID, @asd2, @Name, @Phone, @asd1, @asd3, @asd4, @asd5, @asd13, @asd11, @asd17, @HijriYear, @HijriID, @asd18, @asd9, @asd8, @asd10) ", conn)
                    ' The ID comes from Label11, set by ID_NO to the row count plus one.
                    cmd.Parameters.AddWithValue("@ID", Label11.Text)
                    cmd.Parameters.AddWithValue("@asd2", TextBox1.Text)
                    cmd.Parameters.AddWithValue("@Phone", TextBox5.Text)
                    cmd.Parameters.AddWithValue("@Name", TextBox3.Text)
                    cmd.Parameters.AddWithValue("@asd1", TextBox2.Text)
                    cmd.Parameters.AddWithValue("@asd3", TextBox6.Text)
                    cmd.Parameters.AddWithValue("@asd4", TextBox4.Text)
                    cmd.Parameters.AddWithValue("@asd5", TextBox7.Text)
                    cmd.Parameters.AddWithValue("@asd13", TextBox9.Text)
                    cmd.Parameters.AddWithValue("@asd11", TextBox8.Text)
                    cmd.Parameters.AddWithValue("@asd17", TextBox14.Text)
                    cmd.Parameters.AddWithValue("@HijriYear", hijriYear)
                    ' Continues the year's numbering: a maximum of 41 saves 42.
                    cmd.Parameters.AddWithValue("@HijriID", HijriID + 1)
                    ' A hidden TextBox16 is saved as "0" and its text is set to match.
                    If TextBox16.Visible = False Then
                        TextBox16.Text = "0"
                        cmd.Parameters.AddWithValue("@asd18", TextBox16.Text)
                    Else
                        cmd.Parameters.AddWithValue("@asd18", TextBox16.Text)
                    End If
                    ' The same TextBox17 text goes into asd9, asd8 and asd10.
                    cmd.Parameters.AddWithValue("@asd9", TextBox17.Text)
                    cmd.Parameters.AddWithValue("@asd8", TextBox17.Text)
                    cmd.Parameters.AddWithValue("@asd10", TextBox17.Text)
                    cmd.ExecuteNonQuery()
                End Using

                MsgBox("تم حفظ السجل ", MsgBoxStyle.Exclamation, "الوارد")
                conn.Close()
                ' Reloads the grid so the new row appears before the full reload below.
                Call ReadDatabase2()
                Call datagradiviewwared2()
            End If

        Catch ex As Exception
            ' Closes conn so the reloads below can open it again.
            conn.Close()
            MsgBox("لم تتم الإظافة فضلن أعد من جديد")
        End Try

        ' Runs whether or not the insert succeeded; a non-empty TextBox1 shows the notice dialog.
        If TextBox1.Text = "" Then

            MsgBox("يجب تعبئة رقم  المعاملة")
        Else
            conn.Close()

            ' FromFile resolves the relative name against the process's current directory.
            Dim dialog1 As New mesg2("موعد طبيب الأسنان", "بخصوص تغيير الطقم الجديد بالطقم القديم", Image.FromFile("warning3.png"))
            dialog1.Show()
            conn.Close()

        End If
        ' Recounts so Label11 holds the ID for the next save, then reloads fields and grid.
        ID_NO()
        Call reloadasd()
        TextBox1.Focus()
        Call datagradiviewwared2()
    End Sub
    ''' <summary>
    ''' Control keys such as Backspace pass; other non-digits are blocked. Char.IsDigit also accepts
    ''' Unicode decimal digits such as Arabic-Indic ones.
    ''' </summary>
    Private Sub TextBox8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox8.KeyPress
        If Not Char.IsControl(e.KeyChar) Then
            If Not Char.IsDigit(e.KeyChar) Then
                MsgBox(" الحقل لا يقبل الا الارقام فقط ")
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If Not Char.IsControl(e.KeyChar) Then
            If Not Char.IsDigit(e.KeyChar) Then
                MsgBox(" الحقل لا يقبل الا الارقام فقط ")
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub TextBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox6.KeyPress
        If Not Char.IsControl(e.KeyChar) Then
            If Not Char.IsDigit(e.KeyChar) Then
                MsgBox(" الحقل لا يقبل الا الارقام فقط ")
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub TextBox16_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox16.KeyPress
        If Not Char.IsControl(e.KeyChar) Then
            If Not Char.IsDigit(e.KeyChar) Then
                MsgBox(" الحقل لا يقبل الا الارقام فقط ")
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Also handles TextBox2.Enter, alongside TextBox2_Enter_1; with TextBox1 empty it warns and
    ''' sends focus back to TextBox1.
    ''' </summary>
    Private Sub TextBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.Enter
        If TextBox1.Text = "" Then
            MsgBox(" يجب كتابة رقم المعاملة ")
            TextBox1.Focus()
        Else

        End If
    End Sub
End Class
