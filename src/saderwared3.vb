' Runs a data-entry form over the Tab1 table through the shared OleDb connection conn. Rows are
' numbered per Hijri year: new ones are inserted when focus reaches Button4, and a found row is
' edited through bound text boxes and written back when focus reaches Button3. On load,
' LoadSettings binds the options and SMS account fields to Tab2, ID_NO and LoadRecords fill the
' counters and the hidden grid for the current Hijri year, and pr binds the entry boxes to
' BindingSource1. The F2, F3 and F4 searches filter BindingSource1 by HijriID, asd18 or asd2;
' DataSet1, DataAdapter1 and BindingSource1 are shared by pr, the searches and the save, so pr
' must run before any of them. Optional text messages quoting a record number are POSTed to the
' gateway in My.Settings.SmsGateway, with the text hex-encoded by ConvertToUnicode and the reply
' code turned into a message by ShowResult.
Imports System.IO
Imports System.Text
Imports System.Net
Imports System.Globalization
Imports System.Drawing.Printing

''' <summary>
''' Shown from MDIParent1. Both ways out, Button2 and Escape, close conn and show MDIParent1 again.
''' </summary>
Public Class saderwared3

    Dim ds As New DataSet
    Dim da As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Created in pr. The filter that the searches set on it decides which Tab1 row the bound boxes
    ''' show.
    ''' </summary>
    Dim BindingSource1 As BindingSource
    ''' <summary>
    ''' Created in LoadSettings over Tab2. Its current row, the first by id, feeds the option check
    ''' boxes and the SMS account boxes.
    ''' </summary>
    Dim BindingSource2 As BindingSource
    ''' <summary>
    ''' Holds the Tab1 rows of the current Hijri year. pr replaces it with a new DataSet, and the
    ''' searches call RejectChanges on it to drop values the bound boxes wrote.
    ''' </summary>
    Dim DataSet1 As New DataSet
    Dim DataSet2 As New DataSet
    ''' <summary>
    ''' pr gives it a command builder, so Button3_Enter can write DataSet1's changes back with
    ''' Update.
    ''' </summary>
    Dim DataAdapter1 As New OleDb.OleDbDataAdapter
    Dim DataAdapter2 As New OleDb.OleDbDataAdapter
    Dim sSql As String
    Dim rpt As New CrystalReport1
    Public dss As New DataSet
    Public dt As DataTable

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' The form shares conn with the rest of the program and other methods open it again.
        ' Closing an OleDb connection that is already closed does nothing.
        conn.Close()
        MDIParent1.Show()
        ' Mono enables the other windows again only when a dialog is closed, not disposed.
        Me.Close()
        Me.Dispose()
    End Sub ' الصفحه الرئيسيه


    ''' <summary>
    ''' Handles the form's hot keys before controls see them. Returning True marks a key as handled;
    ''' only keys outside the listed cases reach the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case (keyData)

            ' Enter on a text box moves on as Tab would. Enter on any other control falls through
            ' to the final Return True, so it is swallowed there as well.
            Case Keys.Enter
                If TypeOf ActiveControl Is TextBox Then
                    System.Windows.Forms.SendKeys.Send("{Tab}")
                    Return True
                End If

            ' F1 sets up entry of a new record. The three search boxes are disabled, cleared and
            ' shaded, and Button4, which inserts on Enter, is shown in place of Button3.
            Case Keys.F1
                Button4.Visible = True
                Button3.Visible = False
                Button1.Visible = False
                txtNumbers.Visible = False
                Button5.Visible = True
                TextBox27.Visible = True
                CheckBox3.Visible = True
                TextBox13.Enabled = False
                TextBox25.Enabled = False
                TextBox28.Enabled = False
                Call ClearFields()
                TextBox13.Clear()
                TextBox25.Clear()
                TextBox28.Clear()
                TextBox1.Focus()
                TextBox13.BackColor = Color.Peru
                TextBox25.BackColor = Color.Peru
                TextBox28.BackColor = Color.Peru
                ' CheckBox4, bound to Tab2 column g, decides whether the SMS controls show. This
                ' overrides the Button5, TextBox27 and CheckBox3 settings made just above.
                If CheckBox4.Checked = True Then
                    ToolStripLabel12.Visible = True
                    ToolStripLabel13.Visible = True
                    Button5.Visible = True
                    TextBox27.Visible = True
                    CheckBox3.Visible = True
                Else
                    ToolStripLabel12.Visible = False
                    ToolStripLabel13.Visible = False
                    Button5.Visible = False
                    TextBox27.Visible = False
                    CheckBox3.Visible = False

                End If

            ' F2 searches by HijriID. FindByRecordNumber runs at once with TextBox13's current
            ' text, so a first press with an empty box only focuses it; a second press after
            ' typing a number applies the filter.
            Case Keys.F2
                Refresh()
                Button1.Visible = True
                txtNumbers.Visible = True
                TextBox13.Enabled = True
                Button5.Visible = False
                TextBox27.Visible = False
                CheckBox3.Visible = False
                TextBox13.Focus()
                TextBox25.Clear()
                TextBox28.Clear()
                FindByRecordNumber()
                TextBox25.Enabled = False
                TextBox28.Enabled = False
                TextBox13.BackColor = Color.White
                TextBox13.ForeColor = Color.Black
                TextBox25.BackColor = Color.Peru
                TextBox28.BackColor = Color.Peru

                If CheckBox4.Checked = True Then


                    ToolStripLabel12.Visible = True
                    ToolStripLabel13.Visible = True
                    Button1.Visible = True
                    txtNumbers.Visible = True

                Else

                    ToolStripLabel12.Visible = False
                    ToolStripLabel13.Visible = False
                    Button1.Visible = False
                    txtNumbers.Visible = False

                End If

            ' F3 runs the same search on the asd18 column through TextBox25, which Load shows only
            ' when CheckBox5 is checked.
            Case Keys.F3
                Refresh()
                Button1.Visible = True
                txtNumbers.Visible = True
                TextBox25.Enabled = True
                Button5.Visible = False
                TextBox27.Visible = False
                CheckBox3.Visible = False
                TextBox25.Focus()
                TextBox13.Clear()
                TextBox28.Clear()
                FindByIdNumber()
                TextBox13.Enabled = False
                TextBox28.Enabled = False
                TextBox13.BackColor = Color.Peru
                TextBox25.BackColor = Color.White
                TextBox25.ForeColor = Color.Black
                TextBox28.BackColor = Color.Peru

                If CheckBox4.Checked = True Then


                    ToolStripLabel12.Visible = True
                    ToolStripLabel13.Visible = True
                    Button1.Visible = True
                    txtNumbers.Visible = True
                Else

                    ToolStripLabel12.Visible = False
                    ToolStripLabel13.Visible = False
                    Button1.Visible = False
                    txtNumbers.Visible = False

                End If


            ' F4 runs the same search on the asd2 column through TextBox28; asd2 is the column
            ' TextBox1 is bound to.
            Case Keys.F4
                Refresh()
                Button1.Visible = True
                txtNumbers.Visible = True
                TextBox28.Enabled = True
                Button5.Visible = False
                TextBox27.Visible = False
                CheckBox3.Visible = False
                TextBox28.Focus()
                TextBox13.Clear()
                TextBox25.Clear()
                FindByTransactionNumber()
                TextBox13.Enabled = False
                TextBox25.Enabled = False
                TextBox13.BackColor = Color.Peru
                TextBox25.BackColor = Color.Peru
                TextBox28.BackColor = Color.White
                TextBox28.ForeColor = Color.Black
                If CheckBox4.Checked = True Then


                    ToolStripLabel12.Visible = True
                    ToolStripLabel13.Visible = True
                    Button1.Visible = True
                    txtNumbers.Visible = True
                Else

                    ToolStripLabel12.Visible = False
                    ToolStripLabel13.Visible = False
                    Button1.Visible = False
                    txtNumbers.Visible = False

                End If

            ' Escape leaves the form the same way Button2 does.
            Case Keys.Escape
                Refresh()
                conn.Close()
                MDIParent1.Show()
                ' Mono enables the other windows again only when a dialog is closed, not disposed.
                Me.Close()
                Me.Dispose()

            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)

        End Select

        ' Reached by every handled case above, including Enter on a control that is not a text
        ' box.
        Return True
    End Function
    ''' <summary>
    ''' Builds the form in a fixed order: settings, layout, counters, grid and year, bindings, then
    ''' an empty entry state.
    ''' </summary>
    Private Sub saderwared3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MaximizeBox = False
        ' LoadSettings binds CheckBox4 and CheckBox5 to Tab2, so it has to run before either box is
        ' read below.
        Call LoadSettings()

        ' CheckBox5 (Tab2 column h) shows the asd18 entry box TextBox24 and its search box
        ' TextBox25. When they are hidden, TextBox4 is 885 wide instead of 612.
        If CheckBox5.Checked = True Then
            Label7.Visible = True
            TextBox24.Visible = True
            Label16.Visible = True
            TextBox25.Visible = True
            ToolStripLabel9.Visible = True
            TextBox4.Width = 612
        Else
            Label7.Visible = False
            TextBox24.Visible = False
            Label16.Visible = False
            TextBox25.Visible = False
            ToolStripLabel9.Visible = False
            TextBox4.Width = 885
        End If
        ' Puts the row count plus one in Label11, which Button4_Enter inserts as the ID.
        Call ID_NO()
        ' LoadRecords sets TextBox11, which pr uses as its HijriYear filter, so it must run before
        ' pr. Adding a binding to a property that is already bound throws, so pr can run only once
        ' per form instance.
        Call LoadRecords()
        Call pr()
        Call ClearFields()
        Button3.Visible = False
        txtNumbers.Visible = False
        TextBox25.Enabled = False
        TextBox28.Enabled = False

        ' CheckBox4 shows the entry-mode SMS controls (Button5, CheckBox3 and TextBox27) and the
        ' two balance labels.
        If CheckBox4.Checked = True Then

            Button5.Visible = True
            CheckBox3.Visible = True
            TextBox27.Visible = True
            ToolStripLabel12.Visible = True
            ToolStripLabel13.Visible = True

        Else

            Button5.Visible = False
            CheckBox3.Visible = False
            TextBox27.Visible = False
            ToolStripLabel12.Visible = False
            ToolStripLabel13.Visible = False

        End If
    End Sub
    ''' <summary>
    ''' Loads the current Hijri year's rows into the hidden grid and fills the status labels from
    ''' them. The inner Try reports a failed load and carries on. Any error in the rest shows a
    ''' message and ends the whole program with End.
    ''' </summary>
    Public Sub LoadRecords()  ' الدالة نتجية اضافة سجل جديد ودورة الايام وعدد الايام والاعوام

        Try
            Try

                TextBox13.Enabled = False
                Call StyleFields()
                ' The Hijri year, as Button4 stores it, whatever the culture's calendar.
                TextBox11.Text = (New HijriCalendar).GetYear(Now())

                Call ReadDatabase2()

                ' Leaves ToolStripLabel8 holding column index 20 of the grid row at RowCount - 2,
                ' the row before the grid's last line; Button5 adds one to this value. With no row
                ' before that last line, the loop does not run and the label keeps its old text.
                For I As Integer = 0 To DataGridView1.RowCount - 2 Step 1

                    ToolStripLabel8.Text = DataGridView1(20, I).Value

                Next

            Catch ex As Exception

                MsgBox("لم تتم الإظافة")
            End Try
            ' The grid's last line is left out of the count, so 12 grid lines show 11.
            ToolStripLabel3.Text = DataGridView1.Rows.Count - 1
            ToolStripLabel2.Text = Date.Now.ToString("yyyy")


            ' Scrolls to the new row at the end. Making it the current cell of this hidden grid
            ' throws in Mono's DataGridView.
            DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.Rows.Count - 1


            ToolStripLabel6.Text = MDIParent1.TextBox8.Text

            TextBox13.Clear()
        Catch ex As Exception
            MsgBox("خلل في العام")
            End
        End Try
    End Sub
    ''' <summary>
    ''' Runs for every cell that is painted and sets the grid-wide styles again each time. The only
    ''' visible result is the pair of alternating row colours.
    ''' </summary>
    Private Sub DataGridView1_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting

        DataGridView1.DefaultCellStyle.BackColor = Color.AliceBlue

        DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = Color.LightBlue

    End Sub
    ''' <summary>
    ''' A field that is entered and left empty holds "0". Button4_Enter reads TextBox17 = "0" as
    ''' meaning no sending party was given.
    ''' </summary>
    Private Sub TextBox6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.Enter
        If TextBox6.Text = "" Then
            TextBox6.Text = 0
        End If
    End Sub
    Private Sub TextBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.Enter
        If TextBox3.Text = "" Then
            TextBox3.Text = 0
        End If
    End Sub
    Private Sub TextBox4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.Enter
        If TextBox4.Text = "" Then
            TextBox4.Text = 0
        End If
    End Sub
    Private Sub TextBox24_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox24.Enter
        If TextBox24.Text = "" Then
            TextBox24.Text = 0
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
    Private Sub TextBox2_Enter_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.Enter
        ' Fills an empty field with today's date when it gains focus, so a found record keeps its
        ' dates. In a custom format "/" is replaced by the current culture's date separator. The
        ' year, month and day come from that culture's calendar.
        If TextBox2.Text = "" Then TextBox2.Text = Date.Now.ToString("yyyy/MM/dd")

    End Sub
    Private Sub TextBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.Enter
        If TextBox5.Text = "" Then TextBox5.Text = Date.Now.ToString("yyyy/MM/dd")

    End Sub
    Private Sub TextBox16_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox16.Enter
        If TextBox16.Text = "" Then TextBox16.Text = Date.Now.ToString("yyyy/MM/dd")

    End Sub
    ''' <summary>
    ''' Gives the entry boxes a 30-pixel height, and the boxes and their labels a 12-point bold font
    ''' in the same family. AutoSize is turned off first, because a single-line TextBox with
    ''' AutoSize on keeps the height its font gives it.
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
        TextBox24.AutoSize = False
        TextBox24.Height = 30
        TextBox1.Font = New Font(TextBox1.Font.Name, 12, FontStyle.Bold)
        TextBox2.Font = New Font(TextBox2.Font.Name, 12, FontStyle.Bold)
        TextBox3.Font = New Font(TextBox3.Font.Name, 12, FontStyle.Bold)
        TextBox4.Font = New Font(TextBox4.Font.Name, 12, FontStyle.Bold)
        TextBox5.Font = New Font(TextBox5.Font.Name, 12, FontStyle.Bold)
        TextBox6.Font = New Font(TextBox6.Font.Name, 12, FontStyle.Bold)
        TextBox7.Font = New Font(TextBox7.Font.Name, 12, FontStyle.Bold)
        TextBox8.Font = New Font(TextBox8.Font.Name, 12, FontStyle.Bold)
        Label1.Font = New Font(Label1.Font.Name, 12, FontStyle.Bold)
        Label2.Font = New Font(Label2.Font.Name, 12, FontStyle.Bold)
        Label3.Font = New Font(Label3.Font.Name, 12, FontStyle.Bold)
        Label4.Font = New Font(Label4.Font.Name, 12, FontStyle.Bold)
        Label5.Font = New Font(Label5.Font.Name, 12, FontStyle.Bold)
        Label6.Font = New Font(Label6.Font.Name, 12, FontStyle.Bold)
        Label8.Font = New Font(Label8.Font.Name, 12, FontStyle.Bold)
        TextBox16.Font = New Font(TextBox16.Font.Name, 12, FontStyle.Bold)
        TextBox17.Font = New Font(TextBox17.Font.Name, 12, FontStyle.Bold)
        TextBox18.Font = New Font(TextBox18.Font.Name, 12, FontStyle.Bold)
        TextBox19.Font = New Font(TextBox19.Font.Name, 12, FontStyle.Bold)
        TextBox20.Font = New Font(TextBox20.Font.Name, 12, FontStyle.Bold)
        Label9.Font = New Font(Label9.Font.Name, 12, FontStyle.Bold)
        Label10.Font = New Font(Label10.Font.Name, 12, FontStyle.Bold)
        Label12.Font = New Font(Label12.Font.Name, 12, FontStyle.Bold)
        Label13.Font = New Font(Label13.Font.Name, 12, FontStyle.Bold)
        Label14.Font = New Font(Label14.Font.Name, 12, FontStyle.Bold)
        TextBox13.Font = New Font(TextBox13.Font.Name, 12, FontStyle.Bold)
        Label15.Font = New Font(Label15.Font.Name, 12, FontStyle.Bold)
        TextBox25.Font = New Font(TextBox25.Font.Name, 12, FontStyle.Bold)
        Label16.Font = New Font(Label16.Font.Name, 12, FontStyle.Bold)
        TextBox24.Font = New Font(TextBox24.Font.Name, 12, FontStyle.Bold)
        Label7.Font = New Font(Label7.Font.Name, 12, FontStyle.Bold)
        TextBox28.Font = New Font(TextBox28.Font.Name, 12, FontStyle.Bold)
        Label17.Font = New Font(Label17.Font.Name, 12, FontStyle.Bold)


    End Sub
    ''' <summary>
    ''' Switches the keyboard to the Arabic input language and binds the settings controls to Tab2.
    ''' On a failure the exception text is shown, and any binding not yet added stays off, so those
    ''' controls keep their designer values.
    ''' </summary>
    Public Sub LoadSettings()

        Try
            System.Windows.Forms.InputLanguage.CurrentInputLanguage = System.Windows.Forms.InputLanguage.FromCulture(New System.Globalization.CultureInfo("AR"))

            Dim command2 As New OleDb.OleDbCommand(" SELECT  * from Tab2 order by id", conn)

            DataAdapter2 = New OleDb.OleDbDataAdapter(command2)

            Dim builder As New OleDb.OleDbCommandBuilder(DataAdapter2)
            DataSet2 = New DataSet

            DataAdapter2.Fill(DataSet2, "Tab2")

            ' A new BindingSource starts at position 0, so all six controls show the Tab2 row with
            ' the lowest id.
            BindingSource2 = New BindingSource(DataSet2, "Tab2")
            ' With OnPropertyChanged, ticking a box or typing writes straight into that DataSet2
            ' row.
            CheckBox2.DataBindings.Add("Checked", BindingSource2, "e", True, DataSourceUpdateMode.OnPropertyChanged, "")
            CheckBox4.DataBindings.Add("Checked", BindingSource2, "g", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TxtUserName.DataBindings.Add("Text", BindingSource2, "m", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TxtPassword.DataBindings.Add("Text", BindingSource2, "p", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TxtSender.DataBindings.Add("Text", BindingSource2, "n", True, DataSourceUpdateMode.OnPropertyChanged, "")

            CheckBox5.DataBindings.Add("Checked", BindingSource2, "h", True, DataSourceUpdateMode.OnPropertyChanged, "")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
    ''' <summary>
    ''' Returns the highest HijriID stored for a Hijri year, or 0 when the year has no rows. It
    ''' returns -1 after a failure, and Button4_Enter then skips the insert.
    ''' </summary>
    Private Function GetMaxHijriID(ByVal hijriYear As Integer) As Integer

        Try
            conn.Open()
            Dim result As Object

            Using command As New OleDb.OleDbCommand(" SELECT MAX([HijriID]) FROM [Tab1] WHERE [HijriYear] = @HijriYear ", conn)
                command.Parameters.AddWithValue("@HijriYear", hijriYear)
                result = command.ExecuteScalar()
            End Using

            ' MAX over no rows gives DBNull. Turning it into 0 gives the first record of a year
            ' HijriID 1.
            result = IIf(result.GetType = GetType(DBNull), 0, result)
            conn.Close()
            ' result is an Object; returning it converts it to Integer.
            Return result

        Catch ex As Exception
            MsgBox(ex.Message)
            Return -1

        End Try

    End Function
    ''' <summary>
    ''' Refills the hidden grid with the Tab1 rows whose HijriYear contains TextBox11's text. For
    ''' example, a TextBox11 of 7 gives the pattern %7%, which also matches other years containing
    ''' that digit, and an empty TextBox11 gives %% and matches every row. The local dt hides the
    ''' field of the same name.
    ''' </summary>
    Private Sub ReadDatabase2()
        Try
            Using da As New OleDb.OleDbDataAdapter("SELECT * FROM [Tab1] WHERE HijriYear Like @HijriYear", conn)
                da.SelectCommand.Parameters.AddWithValue("@HijriYear", "%" & TextBox11.Text & "%")
                Using dt As New DataTable
                    da.Fill(dt)
                    DataGridView1.DataSource = dt
                End Using
            End Using

        Catch ex As Exception
            MessageBox.Show("مشكلة في ReadDatabase2")
        End Try

    End Sub
    ''' <summary>
    ''' Counts all Tab1 rows of every year into TextBox10 and puts that count plus one in Label11.
    ''' For 41 rows, Label11 shows 42, the ID that Button4_Enter inserts next.
    ''' </summary>
    Public Sub ID_NO()

        Try
            Dim com2 As New System.Data.OleDb.OleDbCommand
            com2.CommandText = "select Count(*) from Tab1"
            com2.Connection = conn

            conn.Open()
            Dim count As Integer = com2.ExecuteScalar()
            TextBox10.Text = count
            ' TextBox10.Text + 1 is a numeric addition, because VB converts the string when the
            ' other operand is a number.
            Label11.Text = TextBox10.Text + 1

            conn.Close()


        Catch ex As Exception
            MessageBox.Show("مشكلة في ID_NO()")
        End Try



    End Sub
    ''' <summary>
    ''' pr binds most of these boxes with OnPropertyChanged, so clearing them also blanks those
    ''' columns of the current DataSet1 row in memory. The searches' RejectChanges puts those values
    ''' back. TextBox9 is not bound and is refilled by Timer1.
    ''' </summary>
    Public Sub ClearFields()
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
        TextBox24.Clear()


    End Sub
    ''' <summary>
    ''' Loads the current Hijri year's Tab1 rows, ordered by id, into DataSet1 and binds the entry
    ''' boxes to BindingSource1, so the boxes show and edit its current row. TextBox13 and TextBox23
    ''' both show HijriID. TextBox21 and TextBox22 carry asd13 and asd17, which Button3_Enter sets
    ''' before saving.
    ''' </summary>
    Public Sub pr()
        Try
            conn.Open()

            Dim command As New OleDb.OleDbCommand(" SELECT  * from Tab1 WHERE HijriYear Like @HijriYear order by id", conn)
            command.Parameters.AddWithValue("@HijriYear", "%" & TextBox11.Text & "%")

            DataAdapter1 = New OleDb.OleDbDataAdapter(command)
            ' The builder lets DataAdapter1.Update in Button3_Enter write edits back without
            ' hand-written UPDATE statements.
            Dim builder As New OleDb.OleDbCommandBuilder(DataAdapter1)
            DataSet1 = New DataSet

            DataAdapter1.Fill(DataSet1, "Tab1")

            BindingSource1 = New BindingSource(DataSet1, "Tab1")
            ' With OnPropertyChanged, each keystroke in a bound box is written into the current
            ' DataSet1 row, not only when the box loses focus.
            TextBox13.DataBindings.Add("Text", BindingSource1, "HijriID", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox23.DataBindings.Add("Text", BindingSource1, "HijriID", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox1.DataBindings.Add("Text", BindingSource1, "asd2", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox2.DataBindings.Add("Text", BindingSource1, "asd1", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox3.DataBindings.Add("Text", BindingSource1, "Phone", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox4.DataBindings.Add("Text", BindingSource1, "asd4", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox5.DataBindings.Add("Text", BindingSource1, "Name", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox6.DataBindings.Add("Text", BindingSource1, "asd3", True, DataSourceUpdateMode.OnPropertyChanged, "")

            TextBox7.DataBindings.Add("Text", BindingSource1, "asd5", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox8.DataBindings.Add("Text", BindingSource1, "asd16", True, DataSourceUpdateMode.OnPropertyChanged, "")

            TextBox16.DataBindings.Add("Text", BindingSource1, "asd9", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox17.DataBindings.Add("Text", BindingSource1, "asd8", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox18.DataBindings.Add("Text", BindingSource1, "asd10", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox19.DataBindings.Add("Text", BindingSource1, "asd7", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox20.DataBindings.Add("Text", BindingSource1, "asd11", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox21.DataBindings.Add("Text", BindingSource1, "asd13", True, DataSourceUpdateMode.OnPropertyChanged, "")
            TextBox22.DataBindings.Add("Text", BindingSource1, "asd17", True, DataSourceUpdateMode.OnPropertyChanged, "")

            TextBox24.DataBindings.Add("Text", BindingSource1, "asd18", True, DataSourceUpdateMode.OnPropertyChanged, "")


            conn.Close()
            Exit Sub

        Catch ex As Exception
            ' Drops whatever the failed Fill or bindings left changed in DataSet1, then reports
            ' the failure. Bindings already added stay in place.
            DataSet1.RejectChanges()
            MessageBox.Show("مشكلة في pr")
        End Try


    End Sub
    ''' <summary>
    ''' Filters BindingSource1 to the row whose HijriID equals TextBox13's number, so all bound
    ''' boxes show that row; an input of 15 gives the filter HijriID='15'. Empty input only focuses
    ''' the box. Non-numeric input leaves the previous filter in place, and the count check then
    ''' reports on that filter.
    ''' </summary>
    Public Sub FindByRecordNumber()
        Try

            ' TextBox13 is bound to HijriID with OnPropertyChanged, so typing the search value
            ' writes it into the current row. RejectChanges discards that, and any other pending
            ' edit, before and after filtering.
            ' The typed number is kept before RejectChanges puts the row's own HijriID back
            ' into TextBox13.
            Dim wanted As String = TextBox13.Text.Trim()
            DataSet1.RejectChanges()
            ' Search mode swaps Button4, which inserts, for Button3, which saves the found row.
            Button4.Visible = False
            Button3.Visible = True
            If wanted = "" Then
                TextBox13.Text = ""
                TextBox13.Focus()
                DataSet1.RejectChanges()
                Exit Sub
            End If
            If IsNumeric(wanted) Then
                BindingSource1.Filter = "HijriID='" & wanted & "'"

            End If
            ' Count is the number of rows the filter leaves. 0 means nothing matched, and the box
            ' text is selected for retyping.
            If BindingSource1.Count = 0 Then
                MsgBox("لم يتم العثور على شيء", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight, "البحث")
                TextBox13.Focus()
                TextBox13.SelectAll()
                DataSet1.RejectChanges()
            Else

            End If
            DataSet1.RejectChanges()
        Catch ex As Exception

            DataSet1.RejectChanges()
            MsgBox("أعد من جديد", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight, "البحث")
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same search on asd18 through TextBox25. TextBox25 is not bound, so RejectChanges
    ''' leaves it alone and its text can be read directly, unlike TextBox13's.
    ''' </summary>
    Public Sub FindByIdNumber()
        Try

            DataSet1.RejectChanges()
            Button4.Visible = False
            Button3.Visible = True
            If TextBox25.Text.Trim() = "" Then
                TextBox25.Text = ""
                TextBox25.Focus()
                DataSet1.RejectChanges()
                Exit Sub
            End If
            If IsNumeric(TextBox25.Text.Trim()) Then
                BindingSource1.Filter = "asd18='" & TextBox25.Text.Trim() & "'"

            End If
            If BindingSource1.Count = 0 Then
                MsgBox("لم يتم العثور على شيء", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight, "البحث")
                TextBox25.Focus()
                TextBox25.SelectAll()
                DataSet1.RejectChanges()
            Else

            End If
            DataSet1.RejectChanges()
        Catch ex As Exception

            DataSet1.RejectChanges()
            MsgBox("أعد من جديد", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight, "البحث")
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same search on asd2 through TextBox28, which is also unbound. TextBox1 then shows
    ''' the asd2 of the row found.
    ''' </summary>
    Public Sub FindByTransactionNumber()
        Try

            DataSet1.RejectChanges()
            Button4.Visible = False
            Button3.Visible = True
            If TextBox28.Text.Trim() = "" Then
                TextBox28.Text = ""
                TextBox28.Focus()
                DataSet1.RejectChanges()
                Exit Sub
            End If
            If IsNumeric(TextBox28.Text.Trim()) Then
                BindingSource1.Filter = "asd2='" & TextBox28.Text.Trim() & "'"

            End If
            If BindingSource1.Count = 0 Then
                MsgBox("لم يتم العثور على شيء", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight, "البحث")
                TextBox28.Focus()
                TextBox28.SelectAll()
                DataSet1.RejectChanges()
            Else

            End If
            DataSet1.RejectChanges()
        Catch ex As Exception

            DataSet1.RejectChanges()
            MsgBox("أعد من جديد", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight, "البحث")
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the hidden TextBox9 and TextBox14 in step with the sender fields. When TextBox17 and
    ''' TextBox18 are both 0, they get the first label and 0; anything else gives the combined label
    ''' and 1. Button4_Enter sets the same pair from TextBox17 alone just before inserting.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If TextBox17.Text = "0" And TextBox18.Text = "0" Then
            TextBox9.Visible = False
            TextBox9.Text = "وارد"
            TextBox14.Text = 0

        Else
            TextBox9.Visible = False
            TextBox9.Text = "وارد/صادر"
            TextBox14.Text = 1
        End If
    End Sub
    ''' <summary>
    ''' Saves edits to the found row. TextBox21 and TextBox22 are bound to asd13 and asd17, so
    ''' setting them marks the row as combined with 1; Update then writes every changed DataSet1 row
    ''' to Tab1. The save runs on Enter, so tabbing onto the button saves as well, and Timer2 then
    ''' hides both action buttons.
    ''' </summary>
    Private Sub Button3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Enter
        Timer2.Start()
        TextBox21.Text = "وارد/ صادر"
        TextBox22.Text = 1
        ' EndEdit pushes the bound row's pending edit into DataSet1 first. Without it, Update
        ' would not see that edit.
        BindingSource1.EndEdit()
        DataAdapter1.Update(DataSet1, "Tab1")

        MsgBox("تمت عملية حفظ قاعدة البيانات بنجاح", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight, "نجاح الحفظ")
        conn.Close()
        Dim msg As mesgsaderwared2 = New mesgsaderwared2("موعد طبيب الأسنان", "بخصوص تغيير الطقم الجديد بالطقم القديم", System.Drawing.Image.FromFile("warning3.png"))

        ' Shown once this handler has returned: a mouse click runs it inside the button's
        ' mouse-down, which Mono goes on with after the notice has disposed the button.
        BeginInvoke(New MethodInvoker(AddressOf msg.Show))

    End Sub
    ''' <summary>
    ''' Inserts the boxes' values as a new Tab1 row when focus reaches Button4. HijriID is the
    ''' year's maximum plus one, so a maximum of 57 stores 58, and ID is Label11 from ID_NO. Button4
    ''' is disabled before the insert, so it cannot take focus and insert again.
    ''' </summary>
    Private Sub Button4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Enter
        Dim id As Integer
        Dim CurrentYear As Integer
        Dim reply As String
        Try
            ' asd17 ends as 0 when TextBox17 is 0, and 1 otherwise. TextBox9 gives asd13 the
            ' matching label.
            If TextBox17.Text = "0" Then
                TextBox9.Visible = False
                TextBox9.Text = "وارد"
                TextBox14.Text = 0

            Else
                TextBox9.Visible = False
                TextBox9.Text = "وارد/صادر"
                TextBox14.Text = 1
            End If
            Button2.Enabled = False
            Button4.Enabled = False
            ' The year comes straight from HijriCalendar, so it matches the year LoadRecords put
            ' in TextBox11.
            CurrentYear = (New HijriCalendar).GetYear(Now())
            id = Me.GetMaxHijriID(CurrentYear)

            ' Without a transaction number nothing is saved; the check below says so.
            If id <> -1 And TextBox1.Text <> "" Then
                conn.Open()
                ' OleDb matches these parameters by their position in the statement, not by their
                ' names.
                Using command As New OleDb.OleDbCommand(" INSERT INTO [Tab1] ([ID], [asd2], [Name], [Phone], [asd1], [asd3], [asd4], [asd5], [asd7], [asd8], [asd9], [asd10], [asd11], [asd13], [asd16], [asd17], [HijriYear], [HijriID], [asd18]) VALUES (@ID, @asd2, @Name, @Phone, @asd1, @asd3, @asd4, @asd5, @asd7, @asd8, @asd9, @asd10, @asd11, @asd13, @asd16, @asd17, @HijriYear, @HijriID, @asd18) ", conn)

                    command.Parameters.AddWithValue("@ID", Label11.Text)
                    command.Parameters.AddWithValue("@asd2", TextBox1.Text)
                    ' The @Phone and @Name values are added in swapped order against the column
                    ' list. As a result, TextBox5 fills [Name] and TextBox3 fills [Phone], which
                    ' matches pr's binding of TextBox5 to Name and TextBox3 to Phone.
                    command.Parameters.AddWithValue("@Phone", TextBox5.Text)
                    command.Parameters.AddWithValue("@Name", TextBox3.Text)
                    command.Parameters.AddWithValue("@asd1", TextBox2.Text)
                    command.Parameters.AddWithValue("@asd3", TextBox6.Text)
                    command.Parameters.AddWithValue("@asd4", TextBox4.Text)
                    command.Parameters.AddWithValue("@asd5", TextBox7.Text)
                    command.Parameters.AddWithValue("@asd7", TextBox19.Text)
                    command.Parameters.AddWithValue("@asd8", TextBox17.Text)
                    command.Parameters.AddWithValue("@asd9", TextBox16.Text)
                    command.Parameters.AddWithValue("@asd10", TextBox18.Text)
                    command.Parameters.AddWithValue("@asd11", TextBox20.Text)
                    command.Parameters.AddWithValue("@asd13", TextBox9.Text)
                    command.Parameters.AddWithValue("@asd16", TextBox8.Text)
                    command.Parameters.AddWithValue("@asd17", TextBox14.Text)
                    command.Parameters.AddWithValue("@HijriYear", CurrentYear)
                    command.Parameters.AddWithValue("@HijriID", id + 1)

                    ' When CheckBox5 hides TextBox24, asd18 is stored as 0.
                    If TextBox24.Visible = False Then
                        TextBox24.Text = "0"
                        command.Parameters.AddWithValue("@asd18", TextBox24.Text)
                    Else
                        command.Parameters.AddWithValue("@asd18", TextBox24.Text)

                    End If
                    command.ExecuteNonQuery()
                End Using

                Try

                    ' With CheckBox3 ticked, a message with TextBox16, TextBox17 and the new
                    ' HijriID goes to the numbers in TextBox27. A failure here shows its own
                    ' message, but the inserted row stays.
                    If CheckBox3.Checked = True Then

                        ' The SMS quotes the HijriID just inserted.
                        TextBox29.Text = id + 1
                        reply = SendMessage(TxtUserName.Text, TxtPassword.Text, _
                               ConvertToUnicode(TextBox16.Text & "-" & TextBox17.Text & "-برقم-" & TextBox29.Text), _
                               TxtSender.Text, TextBox27.Text)
                        ShowResult(reply)
                    End If
                Catch ex As Exception
                    MsgBox("لم ترسل الرسائل")
                End Try
                conn.Close()
                MsgBox("تم حفظ السجل ", MsgBoxStyle.Exclamation, "الوارد")
                ' Refreshes the grid so it includes the new row. BindingSource1 is not reloaded,
                ' so the bound boxes still work on the rows in DataSet1.
                Call ReadDatabase2()

            End If
        Catch ex As Exception
            MsgBox("لم تتم الإظافة فضلن أعد من جديد")
        End Try

        ' This check runs after the insert attempt, which an empty number skipped.
        If TextBox1.Text = "" Then
            MsgBox("يجب تعبئة ملف الحفظ")
        Else
            conn.Close()
            Dim msg As mesgsader2 = New mesgsader2("موعد طبيب الأسنان", "بخصوص تغيير الطقم الجديد بالطقم القديم", System.Drawing.Image.FromFile("warning3.png"))
            msg.Show()

            conn.Close()
        End If
        ' Mono leaves the focus on the disabled button, where Escape no longer reaches
        ' ProcessCmdKey. It moves once a click's mouse-down, which would take it back, is done.
        BeginInvoke(New MethodInvoker(AddressOf TextBox1.Focus))
    End Sub
    ''' <summary>
    ''' Button3_Enter starts this timer, and nothing here stops it. From then on, every tick keeps
    ''' Button2 disabled and both action buttons hidden.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Button2.Enabled = False
        Button3.Visible = False
        Button4.Visible = False

    End Sub
    ''' <summary>
    ''' Lets through control characters such as Backspace, and any Unicode decimal digit,
    ''' Arabic-Indic digits included. Any other key shows a warning and is dropped.
    ''' </summary>
    Private Sub TextBox20_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox20.KeyPress
        If Char.IsControl(e.KeyChar) = True Then Exit Sub
        If Char.IsDigit(e.KeyChar) = True Then Exit Sub
        MsgBox(" الحقل لا يقبل الا الارقام فقط ")
        e.Handled = True

    End Sub
    ''' <summary>
    ''' Typed asd2 values therefore hold only digits; text that is pasted does not pass through
    ''' KeyPress.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If Char.IsControl(e.KeyChar) = True Then Exit Sub
        If Char.IsDigit(e.KeyChar) = True Then Exit Sub
        MsgBox(" الحقل لا يقبل الا الارقام فقط ")
        e.Handled = True

    End Sub
    Private Sub TextBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox6.KeyPress
        If Char.IsControl(e.KeyChar) = True Then Exit Sub
        If Char.IsDigit(e.KeyChar) = True Then Exit Sub
        MsgBox(" الحقل لا يقبل الا الارقام فقط ")
        e.Handled = True

    End Sub
    Private Sub TextBox18_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox18.KeyPress
        If Char.IsControl(e.KeyChar) = True Then Exit Sub
        If Char.IsDigit(e.KeyChar) = True Then Exit Sub
        MsgBox(" الحقل لا يقبل الا الارقام فقط ")
        e.Handled = True

    End Sub
    Private Sub TextBox24_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox24.KeyPress
        If Char.IsControl(e.KeyChar) = True Then Exit Sub
        If Char.IsDigit(e.KeyChar) = True Then Exit Sub
        MsgBox(" الحقل لا يقبل الا الارقام فقط ")
        e.Handled = True

    End Sub
    ''' <summary>
    ''' Both this method and TextBox2_Enter_1 handle TextBox2.Enter. This one sends focus back to
    ''' TextBox1 while the transaction number is empty.
    ''' </summary>
    Private Sub TextBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.Enter
        If TextBox1.Text = "" Then
            MsgBox(" يجب كتابة رقم المعاملة ")
            TextBox1.Focus()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Shows the account balance reply in ToolStripLabel13. Network and server errors are caught,
    ''' and their text is shown.
    ''' </summary>
    Private Sub ToolStripLabel12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripLabel12.Click
        Try
            GetBalance(TxtUserName.Text, TxtPassword.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the current row's TextBox16, TextBox17 and HijriID (TextBox13) to the numbers in
    ''' txtNumbers, as used in search mode. Errors reach Button1_Click's handler.
    ''' </summary>
    Private Sub SendSms()
        Dim msgRes As String

        msgRes = SendMessage(TxtUserName.Text, TxtPassword.Text, _
                        ConvertToUnicode(TextBox16.Text & "-" & TextBox17.Text & "-برقم-" & TextBox13.Text), _
                        TxtSender.Text, txtNumbers.Text)
        ShowResult(msgRes)
    End Sub
    ''' <summary>
    ''' Turns text into the gateway's hex form, four hex digits per UTF-16 code unit; for example,
    ''' 'A' becomes 0041. An empty string gives an empty result.
    ''' </summary>
    Private Function ConvertToUnicode(ByVal val As String) As String
        Dim ResultedUnicodeStr As String = String.Empty
        For i As Integer = 0 To val.Length - 1
            ResultedUnicodeStr &= ConvertToUnicode(Convert.ToChar(val.Substring(i, 1)))
        Next
        Return ResultedUnicodeStr
    End Function
    ''' <summary>
    ''' UnicodeEncoding is little-endian, so bytes(1) is the high byte. The high byte is formatted
    ''' without padding and the low byte with two digits: U+0628 gives 6 and 28, that is 628, which
    ''' fourDigits pads to 0628.
    ''' </summary>
    Private Function ConvertToUnicode(ByVal ch As Char) As String
        Dim unicodeEncoding As New System.Text.UnicodeEncoding()
        Dim bytes() As Byte = unicodeEncoding.GetBytes(Convert.ToString(ch))
        Return fourDigits(bytes(1).ToString("X") & bytes(0).ToString("X2"))
    End Function
    ''' <summary>
    ''' Left-pads a hex string to four characters and handles lengths 1 to 4. ConvertToUnicode
    ''' always passes a length of 3 or 4; any other length returns an empty string.
    ''' </summary>
    Private Function fourDigits(ByVal val As String) As String
        Dim result As String = String.Empty
        Select Case val.Length - 1
            Case 0
                result = "000" & val
                Exit Select
            Case 1
                result = "00" & val
                Exit Select
            Case 2
                result = "0" & val
                Exit Select
            Case 3
                result = val
                Exit Select
        End Select
        Return result
    End Function


    ''' <summary>
    ''' POSTs the account name and password to balance.php under the gateway address in
    ''' My.Settings.SmsGateway. The raw reply is shown in ToolStripLabel13, with extra messages for
    ''' the replies 1 and 2.
    ''' </summary>
    Private Sub GetBalance(ByVal username As String, ByVal password As String)
        Dim url As String = My.Settings.SmsGateway & "balance.php"
        Dim myHttpWebRequest As HttpWebRequest = CType(HttpWebRequest.Create(url), HttpWebRequest)

        myHttpWebRequest.Method = "POST"

        myHttpWebRequest.ContentType = "application/x-www-form-urlencoded"

        ' Values are escaped, so a username or password may contain & or =.
        Dim myWriteBuffer As String = "mobile=" & Uri.EscapeDataString(username) & "&password=" & Uri.EscapeDataString(password)

        ' ContentLength counts characters. That equals the bytes sent, because the escaped values
        ' and the ASCII writer keep one byte per character.
        myHttpWebRequest.ContentLength = myWriteBuffer.Length

        Dim requestWriter As New StreamWriter(myHttpWebRequest.GetRequestStream(), System.Text.Encoding.ASCII)

        requestWriter.Write(myWriteBuffer)

        requestWriter.Close()

        Dim responseReader As New StreamReader(myHttpWebRequest.GetResponse().GetResponseStream())

        Dim pageData As String = responseReader.ReadToEnd()

        responseReader.Close()

        Select Case pageData

            Case "1"
                MessageBox.Show("الجوال غير موجود")
            Case "2"
                MessageBox.Show("كلمة السر خاطئة")
        End Select

        ToolStripLabel13.Text = pageData
    End Sub
    ''' <summary>
    ''' Returns True as soon as any single character of val1 appears in compareStr, and False for an
    ''' empty string. Only single characters are compared, so the letter groups in compareStr count
    ''' letter by letter.
    ''' </summary>
    Private Function isArabic(ByVal val1 As String) As Boolean
        Dim compareStr As String = "دجحخهعغفقثصضطكمنتالبيسشظزوةىلارؤءئإلإألأآلآ"
        For i As Integer = 0 To val1.Length - 1
            If compareStr.IndexOf(val1.Substring(i, 1)) <> -1 Then
                Return True
            End If
        Next
        Return False

    End Function
    ''' <summary>
    ''' POSTs one message to msgSend.php and returns the gateway's raw reply for ShowResult. msg is
    ''' not escaped, because callers pass it through ConvertToUnicode, which leaves only hex digits.
    ''' The other values are escaped, and the applicationType field is sent as written.
    ''' </summary>
    Function SendMessage(ByVal username As String, _
                      ByVal password As String, _
                      ByVal msg As String, _
                      ByVal sender As String, _
                      ByVal numbers As String) As String


        Dim url As String = My.Settings.SmsGateway & "msgSend.php"
        Dim myHttpWebRequest As HttpWebRequest = _
CType(HttpWebRequest.Create(url), HttpWebRequest)
        myHttpWebRequest.Method = "POST"
        myHttpWebRequest.ContentType = _
"application/x-www-form-urlencoded"
        Dim myWriteBuffer As String = "mobile=" & Uri.EscapeDataString(username) & _
           "&password=" & Uri.EscapeDataString(password) & _
           "&numbers=" & Uri.EscapeDataString(numbers) & _
           "&sender=" & Uri.EscapeDataString(sender) & _
           "&msg=" & msg & _
           "&applicationType=71"
        myHttpWebRequest.ContentLength = _
myWriteBuffer.Length
        Dim requestWriter As New System.IO. _
StreamWriter(myHttpWebRequest.GetRequestStream(), _
System.Text.Encoding.ASCII)
        requestWriter.Write(myWriteBuffer)
        requestWriter.Close()

        Dim responseReader As New _
System.IO.StreamReader(myHttpWebRequest.GetResponse. _
GetResponseStream())
        Dim pageData As String = _
responseReader.ReadToEnd()
        responseReader.Close()

        Return pageData
    End Function

    ''' <summary>
    ''' Maps a gateway reply code to a message: 1 means sent, the listed codes explain account,
    ''' sender, number or server errors, and any other reply is shown as received.
    ''' </summary>
    Private Sub ShowResult(ByVal res As String)
        Select Case res

            Case "1"
                MessageBox.Show("تم ارسال الرسالة")

            Case "2"
                MessageBox.Show("إن رصيدك لدى موبايلي قد إنتهى ولم يعد " & _
                                "به أي رسائل. (لحل المشكلة قم بشحن رصيدك من " & _
                                "الرسائل لدى موبايلي. لشحن رصيدك إتبع تعليمات " & _
                                "شحن الرصيد)")

            Case "3"
                MessageBox.Show("إن رصيدك الحالي لا يكفي لإتمام عملية الإرسال. " & _
                                "(لحل المشكلة قم بشحن رصيدك من الرسائل لدى " & _
                                "موبايلي. لشحن رصيدك إتبع تعليمات شحن الرصيد")
            Case "4"
                MessageBox.Show("إن إسم المستخدم الذي إستخدمته للدخول إلى حساب " & _
                                "الرسائل غير صحيح (تأكد من أن إسم المستخدم الذي " & _
                                "إستخدمته هو نفسه الذي تستخدمه عند دخولك إلى " & _
                                "موقع موبايلي).")
            Case "5"
                MessageBox.Show("هناك خطأ في كلمة المرور (تأكد من أن كلمة المرور " & _
                                "التي تم إستخدامها هي نفسها التي تستخدمها عند " & _
                                "دخولك موقع موبايلي,إذا نسيت كلمة المرور إضغط " & _
                                "على رابط نسيت كلمة المرور لتصلك رسالة على " & _
                                "جوالك برقم المرور الخاص بك)")

            Case "6"
                MessageBox.Show("إن صفحة الإرسال لاتجيب في الوقت الحالي (قد يكون " & _
                                "هناك طلب كبير على الصفحة أو توقف مؤقت للصفحة " & _
                                "فقط حاول مرة أخرى أو تواصل مع الدعم الفني إذا " & _
                                "إستمر الخطأ)")

            Case "12"
                MessageBox.Show("إن حسابك بحاجة إلى تحديث يرجى مراجعة الدعم الفني")

            Case "13"
                MessageBox.Show("إن إسم المرسل الذي إستخدمته في هذه الرسالة لم يتم " & _
                                "قبوله. (يرجى إرسال الرسالة بإسم مرسل آخر أو تعريف " & _
                                "إسم المرسل لدى موبايلي)")
            Case "14"
                MessageBox.Show("إن إسم المرسل الذي إستخدمته غير معرف لدى موبايلي. " & _
                                "(يمكنك تعريف إسم المرسل من خلال صفحة إضافة إسم مرسل)")
            Case "15"
                MessageBox.Show("يوجد رقم جوال خاطئ في الأرقام التي قمت بالإرسال لها. " & _
                                "(تأكد من صحة الأرقام التي تريد الإرسال لها وأنها بالصيغة الدولية)")
            Case "16"
                MessageBox.Show("الرسالة التي قمت بإرسالها لا تحتوي على " & _
                                "إسم مرسل. (أدخل إسم مرسل عند إرسالك الرسالة)")
            Case "17"
                MessageBox.Show("لم يتم ارسال نص الرسالة. الرجاء التأكد من " & _
                                "ارسال نص الرسالة والتأكد من تحويل الرسالة " & _
                                "الى يوني كود (الرجاء التأكد من استخدام " & _
                                "الدالة()")

            Case "-1"
                MessageBox.Show("لم يتم التواصل مع خادم (Server) الإرسال موبايلي بنجاح. " & _
                                "(قد يكون هناك محاولات إرسال كثيرة تمت معا , أو " & _
                                "قد يكون هناك عطل مؤقت طرأ على الخادم إذا إستمرت " & _
                                "المشكلة يرجى التواصل مع الدعم الفني)")

            Case "-2"
                MessageBox.Show("لم يتم الربط مع قاعدة البيانات (Database) التي تحتوي " & _
                                "على حسابك وبياناتك لدى موبايلي. (قد يكون هناك محاولات إرسال كثيرة تمت معا , أو " & _
                                "قد يكون هناك عطل مؤقت طرأ على الخادم إذا إستمرت " & _
                                "المشكلة يرجى التواصل مع الدعم الفني)")

            Case Else
                MessageBox.Show(res.ToString)
        End Select


    End Sub
    ''' <summary>
    ''' Sends from search mode. Any exception, a failed HTTP request included, ends in one failure
    ''' message.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Call SendSms()
        Catch ex As Exception
            MsgBox("لم ترسل الرسائل")
        End Try
    End Sub
    ''' <summary>
    ''' Keeps TextBox27, the destination numbers for sends from entry mode, enabled and white only
    ''' while CheckBox3 is ticked.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If CheckBox3.Checked = True Then
            TextBox27.Enabled = True
            TextBox27.BackColor = Color.White
        Else
            TextBox27.BackColor = Color.DimGray
            TextBox27.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Sends the entry-mode message again, using ToolStripLabel8 plus one as the number; a label of
    ''' 57 sends 58.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim reply As String
        Try


            ' CDbl throws when the label is not numeric, and the send then ends in the failure
            ' message.
            TextBox29.Text = CDbl(ToolStripLabel8.Text) + 1
            reply = SendMessage(TxtUserName.Text, TxtPassword.Text, _
                   ConvertToUnicode(TextBox16.Text & "-" & TextBox17.Text & "-برقم-" & TextBox29.Text), _
                   TxtSender.Text, TextBox27.Text)
            ShowResult(reply)
        Catch ex As Exception
            MsgBox("لم ترسل الرسائل")
        End Try

    End Sub

End Class
