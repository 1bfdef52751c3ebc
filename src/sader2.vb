' Records outgoing correspondence as rows of Tab1 over the shared OleDb connection conn, shows the
' current Hijri year's rows in a grid, prints barcode labels through a Crystal report and sends
' SMS messages by HTTP POST to a gateway. On load, LoadSettings binds option checkboxes and SMS
' credentials to the first Tab2 row, then ID_NOsader and LoadRecords compute the next row number
' and fill the grid. Button4 saves the fields with the year's highest HijriID plus one, can send
' an SMS, and then resets the form by calling the same load steps. Each database step opens and
' closes conn itself, so each expects it closed on entry. Two timers keep the SMS text and the
' phone number box in step with the fields.
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Imports System.Net
Imports CrystalDecisions.CrystalReports.Engine

Public Class sader2
    Dim ds As New DataSet
    Dim da As OleDbDataAdapter
    ''' <summary>
    ''' Stays Nothing until ReadDatabase2 runs; barcode moves it, so barcode needs at least one
    ''' ReadDatabase2 call first.
    ''' </summary>
    Dim BindingSource1 As BindingSource
    Dim BindingSource2 As BindingSource
    Dim DataSet1 As New DataSet
    Dim DataSet2 As New DataSet
    Dim DataAdapter1 As New OleDbDataAdapter
    Dim DataAdapter2 As New OleDbDataAdapter
    Dim sSql As String
    ''' <summary>
    ''' One report instance for the form's lifetime; barcode fills its text objects and prints it.
    ''' </summary>
    Dim rpt As New CrystalReport1
    Public dss As New DataSet
    Public dt As DataTable


    ''' <summary>
    ''' Enter in any TextBox is turned into Tab, so the user moves from field to field. Returning
    ''' True marks the key as processed, so the form does no other Enter handling. Escape closes the
    ''' shared connection, shows MDIParent1 again and disposes this form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If msg.WParam.ToInt32() = Keys.Enter Then
            If TypeOf Me.ActiveControl Is TextBox Then
                SendKeys.Send("{Tab}")
                Return True
            End If
        End If
        Select Case keyData
            Case Keys.Escape
                Refresh()
                conn.Close()
                MDIParent1.Show()
                Dispose()

        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


    ''' <summary>
    ''' Leaves the form the same way Escape does: the connection is closed, MDIParent1 is shown and
    ''' this form is disposed.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        conn.Close()
        MDIParent1.Show()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Only digits are accepted. Control characters such as Backspace pass untouched so editing
    ''' still works; any other character is swallowed and a warning is shown.
    ''' </summary>
    Private Sub TextBox20_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox20.KeyPress
        If Not Char.IsControl(e.KeyChar) Then
            If Char.IsDigit(e.KeyChar) Then
            Else
                MsgBox(" الحقل لا يقبل الا الارقام فقط ")
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same digit-only rule as TextBox20.
    ''' </summary>
    Private Sub TextBox18_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox18.KeyPress
        If Not Char.IsControl(e.KeyChar) Then
            If Char.IsDigit(e.KeyChar) Then
            Else
                MsgBox(" الحقل لا يقبل الا الارقام فقط ")
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub sader2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MaximizeBox = False

        ' LoadSettings binds CheckBox4 and CheckBox5 to the Tab2 settings row, so it must run
        ' before the visibility checks below read them.
        LoadSettings()
        ' CheckBox5 is bound to Tab2 column h. When it is off, TextBox25 and its label are hidden
        ' and TextBox4 grows by their 273 pixels, from 371 to 644.
        If CheckBox5.Checked = True Then
            Label16.Visible = True
            TextBox25.Visible = True
            TextBox4.Width = 371
        Else
            Label16.Visible = False
            TextBox25.Visible = False
            TextBox4.Width = 371 + 273
        End If

        ' CheckBox4 is bound to Tab2 column g and shows or hides all SMS controls together: send
        ' button, send checkbox, number box, balance button and balance label.
        If CheckBox4.Checked = True Then
            Button1.Visible = True
            CheckBox3.Visible = True
            PictureBox2.Visible = True
            txtNumbers.Visible = True
            TButton1.Visible = True
            ToolStripLabel13.Visible = True
        Else
            Button1.Visible = False
            CheckBox3.Visible = False
            PictureBox2.Visible = False
            txtNumbers.Visible = False
            TButton1.Visible = False
            ToolStripLabel13.Visible = False
        End If

        ' ID_NOsader opens conn itself. DataAdapter.Fill in LoadSettings returns a closed
        ' connection to the closed state it found it in, so the open here succeeds.
        ID_NOsader()
        LoadRecords()
        Close_conn()
    End Sub
    ''' <summary>
    ''' Puts the row count of Tab1 in TextBox10 and that count plus one in TextBox23, which Button4
    ''' saves as the ID column. With 41 rows, TextBox23 shows 42.
    ''' </summary>
    Public Sub ID_NOsader()
        Dim myCommand As New OleDbCommand
        myCommand.CommandText = "select Count(*) from Tab1"
        myCommand.Connection = conn

        ' Opening a connection that is already open throws, so callers must leave conn closed
        ' before calling this.
        conn.Open()
        Dim count As Integer
        count = myCommand.ExecuteScalar()
        TextBox10.Text = count
        TextBox23.Text = CType(TextBox10.Text, Double) + 1
        conn.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid. It styles the fields, sets the Hijri year filter, clears the inputs and
    ''' reloads that year's rows. It then sizes, titles and hides columns by index, so the indexes
    ''' assume Tab1's column order with at least 23 columns. Last, it leaves the highest record
    ''' number in ToolStripLabel8, which Timer1 turns into the next number for the SMS text.
    ''' </summary>
    Public Sub LoadRecords()
        Try
            StyleFields()
            '-------------------------------
            ToolStripLabel6.Text = MDIParent1.TextBox8.Text
            '----------------------------------
            ' The Hijri year, as Button4 stores it, whatever the culture's calendar.
            TextBox11.Text = New System.Globalization.HijriCalendar().GetYear(Now())

            ClearFields()
            ' ReadDatabase2 filters on TextBox11, so the year must be written above before this
            ' call.
            ReadDatabase2()
            DataGridView1.RowHeadersWidth = 30
            DataGridView1.Columns(0).Width = 110
            DataGridView1.Columns(1).Width = 100
            DataGridView1.Columns(2).Width = 110
            DataGridView1.Columns(3).Width = 70
            DataGridView1.Columns(4).Width = 60
            DataGridView1.Columns(5).Width = 350
            DataGridView1.Columns(6).Width = 60
            DataGridView1.Columns(14).Width = 90
            DataGridView1.Columns(20).Width = 70
            '------------------------------
            DataGridView1.Columns(0).HeaderText = "تاريخ الورود"
            DataGridView1.Columns(1).HeaderText = "جهة المعاملة "
            DataGridView1.Columns(2).HeaderText = "تاريخ المعاملة"
            DataGridView1.Columns(3).HeaderText = " رقم المعاملة"
            DataGridView1.Columns(4).HeaderText = " المرفقات"
            DataGridView1.Columns(5).HeaderText = "موضوع المعاملة "
            DataGridView1.Columns(6).HeaderText = "ملاحظات"
            DataGridView1.Columns(14).HeaderText = "نوعها"
            DataGridView1.Columns(20).HeaderText = "رقم السجل"
            '-----------------------------
            Functions.datagradiviewwared2()
            '---------------------------------------------
            DataGridView1.Columns(7).Visible = False
            DataGridView1.Columns(8).Visible = False
            DataGridView1.Columns(9).Visible = False
            DataGridView1.Columns(10).Visible = False
            DataGridView1.Columns(11).Visible = False
            DataGridView1.Columns(12).Visible = False
            DataGridView1.Columns(13).Visible = False
            DataGridView1.Columns(15).Visible = False
            DataGridView1.Columns(16).Visible = False
            DataGridView1.Columns(17).Visible = False
            DataGridView1.Columns(18).Visible = False
            DataGridView1.Columns(19).Visible = False
            DataGridView1.Columns(21).Visible = False
            DataGridView1.Columns(22).Visible = False

            '--------------------------------------------------
            DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            DataGridView1.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridView1.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 14, GraphicsUnit.Point)
            ' ---------------------------مرتبة
            '--------------------------------------------------
            DataGridView1.Sort(DataGridView1.Columns(20), System.ComponentModel.ListSortDirection.Ascending)
            '---------------------------------------------------------------
            For i As Integer = 0 To DataGridView1.RowCount - 2
                ToolStripLabel8.Text = DataGridView1(20, i).Value  'اخر رقم للسجل مسلسل


            Next

            '------------------------------------
        Catch ex As Exception
            ' A failure anywhere above only shows this message; the counters below still run on
            ' whatever the grid holds.
            MsgBox("لم تتم الإظافة")

        End Try
        ' Rows.Count includes the trailing new-entry row, so subtracting one gives the number of
        ' records shown.
        ToolStripLabel10.Text = (DataGridView1.Rows.Count - 1)
        ' The "yyyy" format uses the current culture's calendar, unlike TextBox11, which always
        ' takes the Hijri year.
        ToolStripLabel2.Text = Date.Now.ToString("yyyy")

        ' Scrolls to the new row at the end. Making it the current cell of this sorted grid
        ' overflows the stack of Mono's DataGridView.
        DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1

    End Sub
    ''' <summary>
    ''' An empty numeric field becomes "0" on entry, so the insert never stores an empty string for
    ''' it. The same rule is repeated for each of the number boxes below.
    ''' </summary>
    Private Sub TextBox6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.Enter
        If TextBox6.Text = "" Then
            TextBox6.Text = 0
        End If
    End Sub
    Private Sub TextBox7_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.Enter
        If TextBox7.Text = "" Then
            TextBox7.Text = 0
        End If
    End Sub
    Private Sub TextBox8_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.Enter
        If TextBox8.Text = "" Then
            TextBox8.Text = 0
        End If
    End Sub
    Private Sub TextBox17_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox17.Enter
        If TextBox17.Text = "" Then
            TextBox17.Text = 0
        End If
    End Sub
    Private Sub TextBox18_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox18.Enter
        If TextBox18.Text = "" Then
            TextBox18.Text = 0
        End If
    End Sub
    Private Sub TextBox19_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox19.Enter
        If TextBox19.Text = "" Then
            TextBox19.Text = 0
        End If
    End Sub
    Private Sub TextBox20_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox20.Enter
        If TextBox20.Text = "" Then
            TextBox20.Text = 0
        End If
    End Sub

    Private Sub TextBox4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.Enter
        If TextBox4.Text = "" Then
            TextBox4.Text = 0
        End If
    End Sub
    Private Sub TextBox25_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox25.Enter
        If TextBox25.Text = "" Then
            TextBox25.Text = 0
        End If
    End Sub
    Private Sub TextBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.Enter

        ' Every entry overwrites the field with today's date, replacing anything typed earlier.
        ' "/" in the format is the culture's date separator and the parts follow the culture's
        ' calendar.
        TextBox2.Text = Date.Now.ToString("yyyy/MM/dd")
    End Sub
    Private Sub TextBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.Enter

        ' Same today's-date rule as TextBox2.
        TextBox5.Text = Date.Now.ToString("yyyy/MM/dd")
    End Sub
    Private Sub TextBox16_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox16.Enter

        ' Same today's-date rule as TextBox2; TextBox16 also starts the SMS text built by Timer1.
        TextBox16.Text = Date.Now.ToString("yyyy/MM/dd")

    End Sub
    ''' <summary>
    ''' AutoSize is turned off before Height is set, because a single-line TextBox ignores a Height
    ''' change while AutoSize is on. Boxes become 30 pixels high, and fonts become 12-point bold in
    ''' their existing family.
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
        TextBox17.AutoSize = False
        TextBox17.Height = 30
        TextBox18.AutoSize = False
        TextBox18.Height = 30
        TextBox19.AutoSize = False
        TextBox19.Height = 30
        TextBox20.AutoSize = False
        TextBox20.Height = 30
        TextBox13.AutoSize = False
        TextBox13.Height = 30
        TextBox25.AutoSize = False
        TextBox25.Height = 30
        txtNumbers.AutoSize = False
        txtNumbers.Height = 30

        TextBox1.Font = New System.Drawing.Font(TextBox1.Font.Name, 12, System.Drawing.FontStyle.Bold)
        TextBox2.Font = New System.Drawing.Font(TextBox2.Font.Name, 12, System.Drawing.FontStyle.Bold)
        TextBox3.Font = New System.Drawing.Font(TextBox3.Font.Name, 12, System.Drawing.FontStyle.Bold)
        TextBox4.Font = New System.Drawing.Font(TextBox4.Font.Name, 12, System.Drawing.FontStyle.Bold)
        TextBox5.Font = New System.Drawing.Font(TextBox5.Font.Name, 12, System.Drawing.FontStyle.Bold)
        TextBox6.Font = New System.Drawing.Font(TextBox6.Font.Name, 12, System.Drawing.FontStyle.Bold)
        TextBox7.Font = New System.Drawing.Font(TextBox7.Font.Name, 12, System.Drawing.FontStyle.Bold)
        TextBox8.Font = New System.Drawing.Font(TextBox8.Font.Name, 12, System.Drawing.FontStyle.Bold)


        Label1.Font = New System.Drawing.Font(Label1.Font.Name, 12, System.Drawing.FontStyle.Bold)
        Label2.Font = New System.Drawing.Font(Label2.Font.Name, 12, System.Drawing.FontStyle.Bold)
        Label3.Font = New System.Drawing.Font(Label3.Font.Name, 12, System.Drawing.FontStyle.Bold)
        Label4.Font = New System.Drawing.Font(Label4.Font.Name, 12, System.Drawing.FontStyle.Bold)
        Label5.Font = New System.Drawing.Font(Label5.Font.Name, 12, System.Drawing.FontStyle.Bold)
        Label6.Font = New System.Drawing.Font(Label6.Font.Name, 12, System.Drawing.FontStyle.Bold)
        Label7.Font = New System.Drawing.Font(Label7.Font.Name, 12, System.Drawing.FontStyle.Bold)
        Label8.Font = New System.Drawing.Font(Label8.Font.Name, 12, System.Drawing.FontStyle.Bold)
        Label16.Font = New System.Drawing.Font(Label16.Font.Name, 12, System.Drawing.FontStyle.Bold)

        ToolStripLabel1.Font = New System.Drawing.Font(ToolStripLabel1.Font.Name, 12, System.Drawing.FontStyle.Bold)
        ToolStripLabel2.Font = New System.Drawing.Font(ToolStripLabel2.Font.Name, 12, System.Drawing.FontStyle.Bold)
        ToolStripLabel4.Font = New System.Drawing.Font(ToolStripLabel4.Font.Name, 12, System.Drawing.FontStyle.Bold)
        ToolStripLabel10.Font = New System.Drawing.Font(ToolStripLabel10.Font.Name, 12, System.Drawing.FontStyle.Bold)
        ToolStripLabel5.Font = New System.Drawing.Font(ToolStripLabel5.Font.Name, 12, System.Drawing.FontStyle.Bold)
        ToolStripLabel6.Font = New System.Drawing.Font(ToolStripLabel6.Font.Name, 12, System.Drawing.FontStyle.Bold)
        ToolStripLabel8.Font = New System.Drawing.Font(ToolStripLabel8.Font.Name, 12, System.Drawing.FontStyle.Bold)


        TextBox16.Font = New System.Drawing.Font(TextBox16.Font.Name, 12, System.Drawing.FontStyle.Bold)
        TextBox17.Font = New System.Drawing.Font(TextBox17.Font.Name, 12, System.Drawing.FontStyle.Bold)
        TextBox18.Font = New System.Drawing.Font(TextBox18.Font.Name, 12, System.Drawing.FontStyle.Bold)
        TextBox19.Font = New System.Drawing.Font(TextBox19.Font.Name, 12, System.Drawing.FontStyle.Bold)
        TextBox20.Font = New System.Drawing.Font(TextBox20.Font.Name, 12, System.Drawing.FontStyle.Bold)
        Label9.Font = New System.Drawing.Font(Label9.Font.Name, 12, System.Drawing.FontStyle.Bold)
        Label10.Font = New System.Drawing.Font(Label10.Font.Name, 12, System.Drawing.FontStyle.Bold)
        Label12.Font = New System.Drawing.Font(Label12.Font.Name, 12, System.Drawing.FontStyle.Bold)
        Label13.Font = New System.Drawing.Font(Label13.Font.Name, 12, System.Drawing.FontStyle.Bold)
        Label14.Font = New System.Drawing.Font(Label14.Font.Name, 12, System.Drawing.FontStyle.Bold)
        TextBox13.Font = New System.Drawing.Font(TextBox13.Font.Name, 12, System.Drawing.FontStyle.Bold)
        Label15.Font = New System.Drawing.Font(Label15.Font.Name, 12, System.Drawing.FontStyle.Bold)
        ToolStripLabel13.Font = New System.Drawing.Font(ToolStripLabel13.Font.Name, 12, System.Drawing.FontStyle.Bold)

        TextBox25.Font = New System.Drawing.Font(TextBox25.Font.Name, 12, System.Drawing.FontStyle.Bold)

    End Sub


    ''' <summary>
    ''' Binds controls to the current row of Tab2. After "order by id" that is the row with the
    ''' lowest id. Column e drives barcode printing through CheckBox2, g and h control the
    ''' visibility of the SMS controls and TextBox25, and m, p and n hold the SMS user name,
    ''' password and sender. A second binding for the same property throws, so this runs once per
    ''' form. Any error is shown and leaves later bindings unmade.
    ''' </summary>
    Sub LoadSettings()
        Try
            ' Switches keyboard input to the Arabic culture's layout for typing in this form.
            InputLanguage.CurrentInputLanguage = InputLanguage.FromCulture(New System.Globalization.CultureInfo("AR"))
            '-- LOAD Data
            Dim SQL2 As String = " SELECT  * from Tab2 order by id"
            Dim cmd2 As OleDbCommand = New OleDbCommand(SQL2, conn)
            DataAdapter2 = New OleDbDataAdapter(cmd2)
            Dim sqlCmdBuilder2 As OleDbCommandBuilder = New OleDbCommandBuilder(DataAdapter2)
            DataSet2 = New DataSet
            DataAdapter2.Fill(DataSet2, "Tab2")
            BindingSource2 = New BindingSource(DataSet2, "Tab2")
            ' OnPropertyChanged pushes each checkbox or text change into the in-memory Tab2 row at
            ' once.
            CheckBox2.DataBindings.Add("Checked", Me.BindingSource2, "e", True, DataSourceUpdateMode.OnPropertyChanged, "")
            '---------------------------------------------------------

            CheckBox4.DataBindings.Add("Checked", Me.BindingSource2, "g", True, DataSourceUpdateMode.OnPropertyChanged, "")

            TxtUserName.DataBindings.Add("Text", Me.BindingSource2, "m", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TxtPassword.DataBindings.Add("Text", Me.BindingSource2, "p", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TxtSender.DataBindings.Add("Text", Me.BindingSource2, "n", True, DataSourceUpdateMode.OnPropertyChanged, "")
            CheckBox5.DataBindings.Add("Checked", Me.BindingSource2, "h", True, DataSourceUpdateMode.OnPropertyChanged, "")

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
    ''' <summary>
    ''' Returns the highest HijriID saved for hijriYear, 0 when the year has no rows yet, or -1
    ''' after showing the error. Button4 saves the result plus one, so a maximum of 37 gives 38 and
    ''' a new year starts at 1. It opens conn itself, so conn must be closed on entry.
    ''' </summary>
    Private Function GetMaxHijriID(ByVal hijriYear As Integer) As Integer
        Try
            conn.Open()
            Dim objMaxHijriID As Object
            ' عند استخدام اي OleDbCommand يفضل استخدام الاوامر المحضرة لانها توفر الاداء وتمنع ثغرات SQL INJECTION
            Using cmdGetMaxHijriID As OleDbCommand = _
                  New OleDbCommand(" SELECT MAX([HijriID]) FROM [Tab1] WHERE [HijriYear] = @HijriYear ", _
                                   conn)
                cmdGetMaxHijriID.Parameters.AddWithValue("@HijriYear", hijriYear)
                objMaxHijriID = cmdGetMaxHijriID.ExecuteScalar()

            End Using
            '  ---في حال لم يوجد اي معاملات نقوم باعطائها الرقم  صفر و ذلك لان بعد العملية التالية سيكون الرقم واحد
            objMaxHijriID = IIf(objMaxHijriID.GetType() Is GetType(DBNull), 0, objMaxHijriID)
            conn.Close()
            ' محول لقيمة صحيحة
            Return CType(objMaxHijriID, Integer)

        Catch ex As Exception
            MsgBox(ex.Message)

            Return -1
        End Try


    End Function
    Private Sub ReadDatabase2()

        ' The Like pattern wraps TextBox11 in % on both sides, so it matches any HijriYear
        ' containing that text. An empty box matches every row.
        Using da As New OleDbDataAdapter("SELECT * FROM [Tab1] WHERE HijriYear Like @HijriYear", conn)
            da.SelectCommand.Parameters.AddWithValue("@HijriYear", "%" & TextBox11.Text & "%")
            Using dt As DataTable = New DataTable
                da.Fill(dt)
                ' The grid shows this table's default view, so sorting the grid does not reorder
                ' the separate DataView used below.
                DataGridView1.DataSource = dt
                ' barcode moves this to the last record and prints its number from TextBox13.
                BindingSource1 = New BindingSource(New DataView(dt), Nothing)
                ' Clearing first lets every reload rebind TextBox13; adding a second Text binding
                ' would throw.
                TextBox13.DataBindings.Clear()
                TextBox13.DataBindings.Add("Text", BindingSource1, "HijriID")
            End Using
        End Using

    End Sub
    Public Sub ClearFields()
        ' TextBox13 is left alone because it is bound to HijriID and follows BindingSource1.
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
        TextBox17.Clear()
        TextBox18.Clear()
        TextBox19.Clear()
        TextBox20.Clear()
        TextBox25.Clear()
        txtNumbers.Clear()

    End Sub


    ''' <summary>
    ''' Each tick resets TextBox1, TextBox2 and TextBox5 to TextBox8 to "0", copies TextBox17 into
    ''' TextBox3 and rebuilds the SMS text from TextBox16, TextBox17 and the next record number.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TextBox1.Text = "0"
        TextBox2.Text = "0"
        TextBox3.Text = TextBox17.Text
        TextBox5.Text = "0"
        TextBox6.Text = "0"
        TextBox7.Text = "0"
        TextBox8.Text = "0"
        ' Val reads the leading number and gives 0 for none, so a label of "57" yields 58 and an
        ' empty label yields 1.
        TextBox26.Text = Val(ToolStripLabel8.Text) + 1
        txtMessage.Text = TextBox16.Text & "-" & TextBox17.Text & "-برقم-" & TextBox26.Text
    End Sub

    Public Sub barcode()

        ' Prints only when CheckBox2 is ticked, that is, when Tab2 column e is set.
        If CheckBox2.Checked = True Then
            Dim tr As TextObject = rpt.ReportDefinition.ReportObjects("Text7")
            Dim t1 As TextObject = rpt.ReportDefinition.ReportObjects("Text1")
            Dim t2 As TextObject = rpt.ReportDefinition.ReportObjects("Text2")
            Dim t3 As TextObject = rpt.ReportDefinition.ReportObjects("Text5")
            Dim t4 As TextObject = rpt.ReportDefinition.ReportObjects("Text6")
            Dim t5 As TextObject = rpt.ReportDefinition.ReportObjects("Text9")

            ' Moving BindingSource1 to its last row makes the bound TextBox13 show that row's
            ' HijriID before the text objects copy it. The row is last in table order, not in the
            ' grid's sort.
            BindingSource1.MoveLast()

            tr.Text = MDIParent1.TextBox1.Text
            t1.Text = TextBox9.Text
            t2.Text = TextBox16.Text
            ' The number is trimmed and wrapped in asterisks, the start and stop characters that
            ' Code 39 barcode fonts read.
            t3.Text = "*" & TextBox13.Text.Trim & "*"
            t4.Text = MDIParent1.TextBox6.Text
            t5.Text = TextBox13.Text

            ' One copy, not collated, pages 0 to 100.
            rpt.PrintToPrinter(1, False, 0, 100)

            rpt.Close()


        End If
    End Sub
    ''' <summary>
    ''' Credentials and sender name come from the Tab2 fields bound in LoadSettings.
    ''' </summary>
    Private Sub SendSms()
        ' The message text is sent as hex digits from ConvertToUnicode. Exceptions from the HTTP
        ' call pass up to the caller's Catch, which reports that nothing was sent.
        Dim RES As String = SendMessage(TxtUserName.Text, TxtPassword.Text, ConvertToUnicode(txtMessage.Text), TxtSender.Text, txtNumbers.Text)
        ShowResult(RES)
    End Sub
    ' طريقة التحويل إلى يوني كود
    Private Function ConvertToUnicode(ByVal val As String) As String
        ' Joins four hex digits per UTF-16 code unit, in order; an empty input gives an empty
        ' result.
        ConvertToUnicode = String.Empty

        Dim i As Integer = 0

        While i <= val.Length - 1
            ' Inside its own body, the function name with an argument calls the Char overload
            ' rather than reading the return variable.
            ConvertToUnicode += ConvertToUnicode(Convert.ToChar(val.Substring(i, 1)))
            i = i + 1
        End While

        Return ConvertToUnicode

    End Function

    ''' <summary>
    ''' Hex of the two little-endian UTF-16 bytes, high byte first. "A" gives bytes 41 00, so "0"
    ''' &amp; "41" is "041", padded to "0041". "ب" (U+0628) gives 28 06, so "628" becomes "0628".
    ''' Only the low byte is padded to two digits here; fourDigits pads the rest.
    ''' </summary>
    Private Function ConvertToUnicode(ByVal ch As Char) As String
        Dim uni As New UnicodeEncoding
        Dim bytes() As Byte = uni.GetBytes(Convert.ToString(ch))

        Return fourDigits(bytes(1).ToString("X") & bytes(0).ToString("X2"))
    End Function

    ''' <summary>
    ''' Left-pads a hex string to four characters. An empty string or one longer than four matches
    ''' no case and returns empty.
    ''' </summary>
    Private Function fourDigits(ByVal val As String) As String
        fourDigits = String.Empty

        Select Case val.Length - 1
            Case 0
                fourDigits = "000" & val
            Case 1
                fourDigits = "00" & val
            Case 2
                fourDigits = "0" & val
            Case 3
                fourDigits = val
        End Select

        Return fourDigits
    End Function

    ' دالة استعلام عن الرصيد
    Private Sub GetBalance(ByVal username As String, ByVal password As String)
        ' The gateway's base address comes from My.Settings.SmsGateway, and balance.php is
        ' appended to it.
        Dim request As HttpWebRequest = CType(HttpWebRequest.Create(My.Settings.SmsGateway & "balance.php"), HttpWebRequest)
        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"

        Dim postData As String = "mobile=" & Uri.EscapeDataString(username) & "&password=" & Uri.EscapeDataString(password)

        ' ContentLength counts characters. That equals the bytes written, because the escaped form
        ' data is pure ASCII.
        request.ContentLength = postData.Length
        Dim myWriter As New StreamWriter(request.GetRequestStream, System.Text.Encoding.ASCII)
        myWriter.Write(postData)
        myWriter.Close()


        Dim response As WebResponse = request.GetResponse()

        Dim myReader As New StreamReader(response.GetResponseStream())
        Dim result As String = myReader.ReadToEnd()
        myReader.Close()

        ' "1" and "2" also pop up unknown-mobile and wrong-password messages. The raw reply is
        ' always shown in ToolStripLabel13.
        Select Case result
            Case "1"
                MessageBox.Show("الجوال غير موجود")
            Case "2"
                MessageBox.Show("كلمة السر خاطئة")
        End Select

        ToolStripLabel13.Text = result
    End Sub

    ' دالة لكشف وجود حروف عربية من عدمه
    Private Function isArabic(ByVal val1 As String) As Boolean
        Dim i As Integer = 0

        ' كل الأحرف العربية
        Dim arVal As String = "دجحخهعغفقثصضطكمنتالبيسشظزوةىلارؤءئإلإألأآلآ"

        ' Checks one character at a time against arVal and returns True at the first match; an
        ' empty string or one with no match returns False.
        While i <= val1.Length - 1
            If arVal.IndexOf(val1.Substring(i, 1)) <> -1 Then
                Return True
            End If

            i = i + 1
        End While

        Return False
    End Function

    ' دالة إرسال الرسائل
    Public Function SendMessage(ByVal username As String, ByVal password As String, ByVal msg As String, ByVal sender As String, ByVal numbers As String) As String
        ' Posts to msgSend.php at the same gateway base and returns the raw reply, which
        ' ShowResult interprets. Network errors are not caught here.
        Dim request As HttpWebRequest = CType(HttpWebRequest.Create(My.Settings.SmsGateway & "msgSend.php"), HttpWebRequest)
        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"

        ' The message goes out as hex digits, so "&" or "=" typed in it cannot split the form
        ' fields. User name, password, sender and numbers are escaped, so they arrive as typed.
        Dim postData As String = "mobile=" & Uri.EscapeDataString(username) & "&password=" & Uri.EscapeDataString(password) & "&numbers=" & Uri.EscapeDataString(numbers) & "&sender=" & Uri.EscapeDataString(sender) & "&msg=" & msg & "&applicationType=71"

        ' Characters equal ASCII bytes here too, since every field is escaped or hex.
        request.ContentLength = postData.Length

        Dim myWriter As New StreamWriter(request.GetRequestStream, System.Text.Encoding.ASCII)
        myWriter.Write(postData)
        myWriter.Close()

        Dim response As WebResponse = request.GetResponse()

        Dim myReader As New StreamReader(response.GetResponseStream())

        Dim result As String = myReader.ReadToEnd()

        myReader.Close()

        Return result

    End Function

    ' دالة تتيح لك عرض النتيجة بطريقة أسهل و ذلك من خلال وضع الخطأ بصيغة رقمية ثابتة أو - 1 - 2 - و السلام 
    Private Sub ShowResult(ByVal res As String)
        ' Maps the gateway's reply codes to messages: "1" is success, the other listed codes are
        ' account, balance, sender, number or server errors, and any other reply is shown as it
        ' arrived.
        Select Case res
            Case "1"
                MessageBox.Show("تم ارسال الرسالة")
            Case "2"
                MessageBox.Show("إن رصيدك لدى موبايلي قد إنتهى ولم يعد به أي رسائل. (لحل المشكلة قم بشحن رصيدك من الرسائل لدى موبايلي. لشحن رصيدك إتبع تعليمات شحن الرصيد)")
            Case "3"
                MessageBox.Show("إن رصيدك الحالي لا يكفي لإتمام عملية الإرسال. (لحل المشكلة قم بشحن رصيدك من الرسائل لدى موبايلي. لشحن رصيدك إتبع تعليمات شحن الرصيد")
            Case "4"
                MessageBox.Show("إن إسم المستخدم الذي إستخدمته للدخول إلى حساب الرسائل غير صحيح (تأكد من أن إسم المستخدم الذي إستخدمته هو نفسه الذي تستخدمه عند دخولك إلى موقع موبايلي).")
            Case "5"
                MessageBox.Show("هناك خطأ في كلمة المرور (تأكد من أن كلمة المرور التي تم إستخدامها هي نفسها التي تستخدمها عند دخولك موقع موبايلي,إذا نسيت كلمة المرور إضغط على رابط نسيت كلمة المرور لتصلك رسالة على جوالك برقم المرور الخاص بك)")
            Case "6"
                MessageBox.Show("إن صفحة الإرسال لاتجيب في الوقت الحالي (قد يكون هناك طلب كبير على الصفحة أو توقف مؤقت للصفحة فقط حاول مرة أخرى أو تواصل مع الدعم الفني إذا إستمر الخطأ)")
            Case "12"
                MessageBox.Show("إن حسابك بحاجة إلى تحديث يرجى مراجعة الدعم الفني")
            Case "13"
                MessageBox.Show("إن إسم المرسل الذي إستخدمته في هذه الرسالة لم يتم قبوله. (يرجى إرسال الرسالة بإسم مرسل آخر أو تعريف إسم المرسل لدى موبايلي)")
            Case "14"
                MessageBox.Show("إن إسم المرسل الذي إستخدمته غير معرف لدى موبايلي. (يمكنك تعريف إسم المرسل من خلال صفحة إضافة إسم مرسل)")
            Case "15"
                MessageBox.Show("يوجد رقم جوال خاطئ في الأرقام التي قمت بالإرسال لها. (تأكد من صحة الأرقام التي تريد الإرسال لها وأنها بالصيغة الدولية)")
            Case "16"
                MessageBox.Show("الرسالة التي قمت بإرسالها لا تحتوي على إسم مرسل. (أدخل إسم مرسل عند إرسالك الرسالة)")
            Case "17"
                MessageBox.Show("لم يتم ارسال نص الرسالة. الرجاء التأكد من ارسال نص الرسالة والتأكد من تحويل الرسالة الى يوني كود (الرجاء التأكد من استخدام الدالة()")
            Case "-1"
                MessageBox.Show("لم يتم التواصل مع خادم (Server) الإرسال موبايلي بنجاح. (قد يكون هناك محاولات إرسال كثيرة تمت معا , أو قد يكون هناك عطل مؤقت طرأ على الخادم إذا إستمرت المشكلة يرجى التواصل مع الدعم الفني)")
            Case "-2"
                MessageBox.Show("لم يتم الربط مع قاعدة البيانات (Database) التي تحتوي على حسابك وبياناتك لدى موبايلي. (قد يكون هناك محاولات إرسال كثيرة تمت معا , أو قد يكون هناك عطل مؤقت طرأ على الخادم إذا إستمرت المشكلة يرجى التواصل مع الدعم الفني)")
            Case Else
                MessageBox.Show(res.ToString())
        End Select
    End Sub


    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Checked on every tick, so the number box is enabled and white only while CheckBox3 is
        ' ticked, and grey and disabled otherwise.
        If CheckBox3.Checked = True Then
            txtNumbers.Enabled = True
            txtNumbers.BackColor = Color.White
        Else

            txtNumbers.BackColor = Color.DimGray
            txtNumbers.Enabled = False
        End If
    End Sub

    Private Sub TButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TButton1.Click
        Try
            ' Uses the credentials bound from Tab2; any request failure shows the exception
            ' message.
            GetBalance(TxtUserName.Text, TxtPassword.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the form as a new Tab1 row, numbered within the current Hijri year. Save and exit are
    ''' disabled while it runs and re-enabled on every path below.
    ''' </summary>
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            Button2.Enabled = False
            Button4.Enabled = False
            TextBox9.Text = "صادر"
            TextBox14.Text = 1

            ' 'الحصول رقم السنة الهجرية الله السنة الميلادية
            Dim hijriYear As Integer = _
                New System.Globalization.HijriCalendar().GetYear(Now())


            ' استخدام معرف تسلسلي خاص بالمعاملات خلال الاعوام الهجرية 
            Dim hijriID As Integer = GetMaxHijriID(hijriYear)
            ' -1 means GetMaxHijriID has already shown its error. Nothing is inserted, and the
            ' form is still reset after the Try.
            If hijriID <> -1 Then
                'تأمين قيمة صحيحة للمتغير 
                ' مثل التي يعيدها الدالة السابقة يكون غير صالح hijriID  أي القيمة SQL INJACTION لتفادي ثغرة

                conn.Open()
                ' OleDb binds parameters by position, not by name, so the AddWithValue calls must
                ' follow the order of the VALUES list.
                Using CMDSave As New OleDbCommand(" INSERT INTO [Tab1] ([ID], [asd2], [Phone], [Name], [asd1], [asd3], [asd4], [asd5], [asd7], [asd8], [asd9], [asd10], [asd11], [asd13], [asd16], [asd17], [HijriYear], [HijriID], [asd18]) VALUES (@ID, @asd2, @Name, @Phone, @asd1, @asd3, @asd4, @asd5, @asd7, @asd8, @asd9, @asd10, @asd11, @asd13, @asd16, @asd17, @HijriYear, @HijriID, @asd18) ", conn)
                    CMDSave.Parameters.AddWithValue("@ID", TextBox23.Text)
                    CMDSave.Parameters.AddWithValue("@asd2", TextBox28.Text)
                    CMDSave.Parameters.AddWithValue("@Phone", TextBox28.Text)
                    CMDSave.Parameters.AddWithValue("@Name", TextBox28.Text)
                    CMDSave.Parameters.AddWithValue("@asd1", TextBox28.Text)
                    CMDSave.Parameters.AddWithValue("@asd3", TextBox6.Text)
                    CMDSave.Parameters.AddWithValue("@asd4", TextBox4.Text)
                    CMDSave.Parameters.AddWithValue("@asd5", TextBox7.Text)
                    CMDSave.Parameters.AddWithValue("@asd7", TextBox19.Text)
                    CMDSave.Parameters.AddWithValue("@asd8", TextBox17.Text)
                    CMDSave.Parameters.AddWithValue("@asd9", TextBox16.Text)
                    CMDSave.Parameters.AddWithValue("@asd10", TextBox18.Text)
                    CMDSave.Parameters.AddWithValue("@asd11", TextBox20.Text)
                    CMDSave.Parameters.AddWithValue("@asd13", TextBox9.Text)
                    CMDSave.Parameters.AddWithValue("@asd16", TextBox8.Text)
                    CMDSave.Parameters.AddWithValue("@asd17", TextBox14.Text)
                    CMDSave.Parameters.AddWithValue("@HijriYear", hijriYear)
                    ' hijriID + 1 is the next number in this year's sequence, e.g. a maximum of 37
                    ' is saved as 38.
                    CMDSave.Parameters.AddWithValue("@HijriID", hijriID + 1)
                    ' When TextBox25 is hidden by Tab2 column h, asd18 always stores "0".
                    If TextBox25.Visible = False Then
                        TextBox25.Text = "0"
                        CMDSave.Parameters.AddWithValue("@asd18", TextBox25.Text)
                    Else
                        CMDSave.Parameters.AddWithValue("@asd18", TextBox25.Text)
                    End If

                    CMDSave.ExecuteNonQuery()
                End Using
                ' An SMS failure is reported on its own and leaves the row already inserted above.
                Try

                    If CheckBox3.Checked = True Then
                        SendSms()

                    End If
                Catch ex As Exception

                    MsgBox("لم ترسل الرسائل")

                End Try
                conn.Close()
                MsgBox("تم حفظ السجل ", MsgBoxStyle.Exclamation, "الوارد")
                ' The grid is reloaded here to show the new row; the full reset runs again after
                ' the Try.
                ReadDatabase2()
            End If
        Catch ex As Exception
            ' On any error, conn is closed so the reset's own opens can succeed, and the form is
            ' reset. The same reset runs once more below.
            conn.Close()
            MsgBox("لم تتم الإظافة فضلن أعد من جديد")
            Button2.Enabled = True
            Button4.Enabled = True
            ID_NOsader()
            LoadRecords()
            ClearFields()
            TextBox16.Focus()

        End Try
        ' Runs after every outcome. An empty TextBox1 only shows a warning. Otherwise a
        ' mesgsader212 form opens with fixed texts and warning3.png, which is loaded relative to
        ' the current directory and outside any Try.
        If TextBox1.Text = "" Then
            MsgBox("يجب تعبئة ملف الحفظ")
        Else
            conn.Close()

            Dim frm As New mesgsader212("موعد طبيب الأسنان", "بخصوص تغيير الطقم الجديد بالطقم القديم", Bitmap.FromFile("warning3.png"))
            frm.Show()

        End If
        ' Final reset: re-enables the buttons, recomputes the next ID, reloads the grid, clears
        ' the inputs and puts the cursor in TextBox16.
        Button2.Enabled = True
        Button4.Enabled = True
        ID_NOsader()
        LoadRecords()
        ClearFields()
        TextBox16.Focus()
    End Sub

    ''' <summary>
    ''' Resends whatever txtMessage holds now, only when CheckBox3 is ticked; any failure shows the
    ''' not-sent message.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try

            If CheckBox3.Checked = True Then
                SendSms()

            End If
        Catch ex As Exception

            MsgBox("لم ترسل الرسائل")

        End Try
    End Sub


End Class
