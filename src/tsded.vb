' Lets the user settle loaded records: it fills a grid and bound text boxes with the Tab1 rows of
' the current year whose asd17 is 0, finds one by its HijriID, and saves asd17 = 1 for it back to
' the database. Load runs LoadSettings, which binds CheckBox1 to Tab2, and then LoadRecords, which
' builds DataAdapter1, DataSet1 and BindingSource1. The search, save and reset buttons all act on
' those three and assume LoadRecords succeeded. Edits flow from the text boxes into the current
' row of BindingSource1, and only Button3 writes them out. Enter moves between text boxes, and
' Escape or Button1 return to MDIParent1.
Imports System.Data.OleDb

Public Class tsded
    ''' <summary>
    ''' LoadRecords replaces BindingSource1, DataSet1 and DataAdapter1, and the grid, the bound text
    ''' boxes, the search filter and the save all share them.
    ''' </summary>
    Private BindingSource1 As BindingSource
    ''' <summary>
    ''' Created by LoadSettings to bind CheckBox1 to Tab2.
    ''' </summary>
    Private BindingSource2 As BindingSource
    Private BindingSource3 As BindingSource
    Dim DataSet1 As New DataSet
    Dim DataSet2 As New DataSet
    Private DataAdapter1 As New OleDbDataAdapter
    Private DataAdapter2 As New OleDbDataAdapter

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean


        ' WParam holds the bare key code, so Shift+Enter or Ctrl+Enter in a text box also moves
        ' focus. The Escape case below compares keyData with its modifier bits, so Shift+Escape
        ' does not match.
        If msg.WParam.ToInt32() = Keys.Enter Then
            If TypeOf (Me.ActiveControl) Is TextBox Then
                ' Sending Tab moves focus the way the Tab key does, and returning True stops the
                ' Enter from being processed any further.
                SendKeys.Send("{Tab}")
                Return True
            End If
        End If


        Select Case keyData
            Case Keys.Escape
                Me.Refresh()
                ' Escape leaves the form: it closes the shared connection, brings MDIParent1 back
                ' and disposes this form.
                conn.Close()
                MDIParent1.Show()
                Me.Dispose()
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub tsded_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MaximizeBox = False
        ' Mono does not size rows to their font, and draws no text taller than the row.
        DataGridView1.RowTemplate.Height = 30
        ' The four-digit year is formatted with the current culture's calendar. It is the
        ' HijriYear value that LoadRecords sends to the query, so it must be set before it runs.
        TextBox10.Text = Date.Now.ToString("yyyy")
        LoadSettings()
        ' LoadRecords does not open conn. Fill opens a closed connection itself and closes it again
        ' afterwards.
        LoadRecords()
        ' The grid offers no new row, which a search with no match would leave to be settled, so
        ' its rows are the loaded records.
        ToolStripLabel3.Text = DataGridView1.Rows.Count
    End Sub

    Private Sub TextBox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Enter
        ' The field is overwritten with today's date each time it is entered, and through its
        ' binding to asd9 the current row changes at once. The slash in the format is the
        ' culture's date separator, so the text can show another separator.
        TextBox1.Text = Date.Now.ToString("yyyy/MM/dd")

    End Sub
    ''' <summary>
    ''' LoadRecords calls this after the bindings are made. Turning AutoSize off is what lets the
    ''' single-line text boxes take the fixed height of 30. Each font keeps its family and only
    ''' becomes size 12 bold.
    ''' </summary>
    Public Sub StyleFields()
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

        Me.TextBox1.Font = New Font(Me.TextBox1.Font.Name, 12, FontStyle.Bold)

        Me.Label4.Font = New Font(Me.Label4.Font.Name, 12, FontStyle.Bold)


        Me.Label5.Font = New Font(Me.Label5.Font.Name, 12, FontStyle.Bold)


        Me.Label6.Font = New Font(Me.Label6.Font.Name, 12, FontStyle.Bold)


        Me.Label7.Font = New Font(Me.Label7.Font.Name, 12, FontStyle.Bold)


        Me.Label8.Font = New Font(Me.Label8.Font.Name, 12, FontStyle.Bold)

        Me.Label9.Font = New Font(Me.Label9.Font.Name, 12, FontStyle.Bold)

        Me.TextBox1.Font = New Font(Me.TextBox1.Font.Name, 12, FontStyle.Bold)

        Me.TextBox2.Font = New Font(Me.TextBox2.Font.Name, 12, FontStyle.Bold)


        Me.TextBox3.Font = New Font(Me.TextBox3.Font.Name, 12, FontStyle.Bold)


        Me.TextBox4.Font = New Font(Me.TextBox4.Font.Name, 12, FontStyle.Bold)


        Me.TextBox5.Font = New Font(Me.TextBox5.Font.Name, 12, FontStyle.Bold)


        Me.TextBox6.Font = New Font(Me.TextBox6.Font.Name, 12, FontStyle.Bold)

        Me.ToolStripLabel1.Font = New Font(Me.ToolStripLabel1.Font.Name, 12, FontStyle.Bold)

        Me.ToolStripLabel2.Font = New Font(Me.ToolStripLabel2.Font.Name, 12, FontStyle.Bold)

        Me.ToolStripLabel4.Font = New Font(Me.ToolStripLabel4.Font.Name, 12, FontStyle.Bold)

        Me.ToolStripLabel3.Font = New Font(Me.ToolStripLabel3.Font.Name, 12, FontStyle.Bold)

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' TextBox7 is bound to asd13, so each tick writes this fixed text into the current row as
        ' well as into the box.
        TextBox7.Text = "وارد/صادر"
    End Sub
    Public Sub LoadSettings()
        Try
            ' Reads column e of Tab2 ordered by id. The check box shows e of the lowest id,
            ' because a new BindingSource starts at position 0.
            conn.Open()
            Dim cmd As New OleDbCommand(" SELECT  e from Tab2 order by id", conn)
            Me.DataAdapter2 = New OleDbDataAdapter(cmd)
            Dim cmdBuilder As New OleDbCommandBuilder(DataAdapter2)
            Me.DataSet2 = New DataSet
            DataAdapter2.Fill(DataSet2, "Tab2")
            Me.BindingSource2 = New BindingSource(DataSet2, "Tab2")
            CheckBox1.DataBindings.Add("Checked", BindingSource2, "e", True, DataSourceUpdateMode.OnPropertyChanged, "")
            conn.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
    Private Sub TextBox4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.Enter
        If TextBox4.Text = "" Then
            ' Assigning the integer gives the text "0", which the binding also writes to asd3 of
            ' the current row.
            TextBox4.Text = 0
        End If
    End Sub
    Private Sub TextBox5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.Enter
        If TextBox5.Text = "" Then
            ' The same as TextBox4, for asd5.
            TextBox5.Text = 0
        End If
    End Sub
    Private Sub TextBox6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.Enter
        If TextBox6.Text = "" Then
            ' The same as TextBox4, for asd11.
            TextBox6.Text = 0
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try

            ' Discards unsaved edits from the bound boxes before the search moves to another row,
            ' such as the date that TextBox1 fills in. Rows saved by Button3 were accepted by
            ' Update and stay.
            DataSet1.RejectChanges()

            If TextBox12.Text.Trim = "" Then
                MsgBox("الرجاء ادخال قيمة للبحث عنها", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.Critical, "البحث عن قيمة")
                TextBox12.Text = ""
                TextBox12.Focus()
                Exit Sub
            End If

            ' Text that is not numeric applies no new filter, so the count check below tests
            ' whatever filter is already set. For example, " 15 " is trimmed to "15" and gives the
            ' filter HijriID='15'.
            If IsNumeric(TextBox12.Text.Trim) = True Then

                BindingSource1.Filter = "HijriID='" & TextBox12.Text.Trim & "'"
                ' TextBox11 is bound to asd17 of the matched row. The query loads only asd17 = 0,
                ' so 1 here means the row was settled earlier in this session. It is empty when
                ' no row is loaded, so it is compared as text.
                If TextBox11.Text = "1" Then         'Tsded
                    MsgBox("مسددة", MsgBoxStyle.Exclamation, "التسديد")
                End If

            End If


            ' A count of 0 means the filter matched none of the loaded rows.
            If BindingSource1.Count = 0 Then
                MsgBox("لم يتم العثور على شيء", MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxRight, "البحث")
                TextBox12.Focus()
                TextBox12.SelectAll()

                Exit Sub
            Else


            End If
        Catch ex As Exception
            MsgBox("أعد من جديد", MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxRight, "البحث")
        End Try



    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Try
            ' With no current row there is nothing to settle.
            If BindingSource1.Count = 0 Then
                Beep()
                Exit Sub
            End If

            ' TextBox11's binding carries the 1 into asd17. EndEdit commits it to the row, so
            ' Update sees a modified row and sends the UPDATE built from the SELECT, which relies
            ' on ID as the key.
            TextBox11.Text = 1      'Tsded '
            BindingSource1.EndEdit()

            DataAdapter1.Update(DataSet1, "Tab1")
            MsgBox("تمت عملية حفظ قاعدة البيانات بنجاح", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.Information, "نجاح الحفظ")
            ' Both buttons stay off after a save, which leaves Escape as the way back to
            ' MDIParent1.
            Button1.Enabled = False
            Button3.Enabled = False
            ' Mono leaves the focus on the disabled button, where Escape no longer reaches
            ' ProcessCmdKey.
            TextBox12.Focus()
            conn.Close()
            ' The message form loads warning3.png from the working directory. If that file is
            ' missing, the error box appears even though the record was already saved.
            Dim fm5 As New mesgtsded2("", "بخصوص تغيير الطقم الجديد بالطقم القديم", Image.FromFile("warning3.png")) : fm5.Show()
            conn.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub LoadRecords()

        Try
            ' Switches the keyboard to an Arabic layout for typing into the fields.
            InputLanguage.CurrentInputLanguage = InputLanguage.FromCulture(New System.Globalization.CultureInfo("AR")) 'AR



            ' OleDb binds ? by position, so the name @HijriYear is only a label. The value is the
            ' year text set in Load, and only rows with asd17 = 0 are loaded.
            Dim cmd As New OleDbCommand(" SELECT  ID,asd3,asd4,asd5,asd8,asd9,asd11,asd13,asd17,HijriYear,HijriID from Tab1 WHERE HijriYear = ? and asd17=0", conn)
            cmd.Parameters.AddWithValue("@HijriYear", TextBox10.Text)

            Me.DataAdapter1 = New OleDbDataAdapter(cmd)
            ' The builder must still exist when Update runs, because it supplies the UPDATE
            ' command that Button3 needs.
            Dim cmdBuilder As New OleDbCommandBuilder(DataAdapter1)
            Me.DataSet1 = New DataSet
            DataAdapter1.Fill(DataSet1, "Tab1")
            Me.BindingSource1 = New BindingSource(DataSet1, "Tab1")
            DataGridView1.DataSource = BindingSource1
            ' A control property can be bound only once, so calling LoadRecords a second time on this
            ' form throws.
            Label1.DataBindings.Add("Text", BindingSource1, "ID", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox4.DataBindings.Add("Text", BindingSource1, "asd3", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox3.DataBindings.Add("Text", BindingSource1, "asd4", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox5.DataBindings.Add("Text", BindingSource1, "asd5", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox2.DataBindings.Add("Text", BindingSource1, "asd8", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox1.DataBindings.Add("Text", BindingSource1, "asd9", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox6.DataBindings.Add("Text", BindingSource1, "asd11", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox7.DataBindings.Add("Text", BindingSource1, "asd13", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox11.DataBindings.Add("Text", BindingSource1, "asd17", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox10.DataBindings.Add("Text", BindingSource1, "HijriYear", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox9.DataBindings.Add("Text", BindingSource1, "HijriID", True, DataSourceUpdateMode.OnPropertyChanged, "")
            StyleFields()
            ' Column indexes follow the SELECT order. ID (0), asd13 (7), asd17 (8) and HijriYear
            ' (9) are hidden, and HijriID (10) is shown as the record number.
            DataGridView1.Columns.Item(0).Visible = False
            DataGridView1.Columns.Item(7).Visible = False
            DataGridView1.Columns.Item(8).Visible = False
            DataGridView1.Columns.Item(9).Visible = False
            DataGridView1.Columns(1).HeaderText = "المرفقات"
            DataGridView1.Columns(2).HeaderText = "  موضوع المعاملة "
            DataGridView1.Columns(3).HeaderText = "ملاحظات  "
            DataGridView1.Columns(4).HeaderText = " جهة الارسال "
            DataGridView1.Columns(5).HeaderText = "  تاريخ الارسال"
            DataGridView1.Columns(6).HeaderText = "ملف الحفظ "
            DataGridView1.Columns(10).HeaderText = "رقم السجل"
            DataGridView1.Columns(1).Width = 50
            DataGridView1.Columns(2).Width = 270
            DataGridView1.Columns(3).Width = 120
            DataGridView1.Columns(4).Width = 170
            DataGridView1.Columns(5).Width = 110
            DataGridView1.Columns(6).Width = 50
            DataGridView1.Columns(10).Width = 80

            ' From the first position, the display order is HijriID, asd9, asd8, asd4, asd3, asd5,
            ' asd11.
            DataGridView1.Columns(1).DisplayIndex = 4
            DataGridView1.Columns(2).DisplayIndex = 3
            DataGridView1.Columns(3).DisplayIndex = 5
            DataGridView1.Columns(4).DisplayIndex = 2
            DataGridView1.Columns(5).DisplayIndex = 1
            DataGridView1.Columns(6).DisplayIndex = 6
            DataGridView1.Columns(10).DisplayIndex = 0
            ToolStripLabel2.Text = Date.Now.ToString("yyyy")

            DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Fill makes the asd11 column take the grid's remaining width, so the Width of 50 set
            ' above does not decide its size.
            DataGridView1.Columns.Item(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.DefaultCellStyle.Font = New Font("Arial", 14, GraphicsUnit.Point)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Returns to MDIParent1 like Escape does, but through Close.
        conn.Close()
        Me.Close()
        MDIParent1.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Errors are ignored here, including the case where BindingSource1 was never created
        ' because LoadRecords failed.
        On Error Resume Next
        ' Drops unsaved edits and shows all loaded rows again.
        DataSet1.RejectChanges()
        Me.BindingSource1.RemoveFilter()
    End Sub

    Private Sub TextBox4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        ' If the pressed char is a control char, return
        If Char.IsControl(e.KeyChar) Then Return

        ' If the pressed char is a digit, return
        If Char.IsDigit(e.KeyChar) Then Return

        ' not a digit, not a control char
        MsgBox(" الحقل لا يقبل الا الارقام فقط ")

        ' Char.IsDigit also accepts other Unicode decimal digits, such as Arabic-Indic ones.
        ' Marking the key handled keeps a rejected char out of the box. Pasted text still gets in,
        ' because Ctrl+V is a control char.
        e.Handled = True
    End Sub

    Private Sub TextBox6_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox6.KeyPress
        ' If the pressed char is a control char, return
        If Char.IsControl(e.KeyChar) Then Return

        ' If the pressed char is a digit, return
        If Char.IsDigit(e.KeyChar) Then Return

        ' not a digit, not a control char
        MsgBox(" الحقل لا يقبل الا الارقام فقط ")

        ' The same rule as TextBox4, for the asd11 field.
        e.Handled = True
    End Sub
End Class
