''' <summary>
''' Exercises the options window, which Open reaches through the main window's Button5. The tests
''' cover the permission check behind each button, leaving with Button7 or Escape, and how the
''' search windows load, narrow and keep their grid layout. They also cover the hundred-row cap on
''' the all-years search and whether dialogs reread the database each time they open. The Ui timer
''' closes modal dialogs, and the tests check what it saw through ui.Seen or step in with
''' ui.OnDialog.
''' </summary>
Public Class OptionsTests
    Private Shared Function Open() As Options
        MyProject.Forms.MDIParent1.Show()
        MyProject.Forms.MDIParent1.Button5.PerformClick()
        Ui.Pump()
        Return MyProject.Forms.Options
    End Function

    <Fact>
    Public Sub EachButtonLetsAnAdminInAndChecksItsOnePermission()
        ' Each entry holds the button's name, the form name the Ui timer should record last when
        ' it closes the dialog, and the permission column that alone should let a clerk open it.
        Dim cases = {({"Button1", "Form1", "can_number1"}), ({"Button2", "barcodesiting", "can_barcode"}), ({"Button3", "buckup2", "can_bukup2"}),
                     ({"Button4", "adduser2", "can_watch"}), ({"Button5", "idcorect", "can_number2"}), ({"Button6", "editeuser2", "can_updateps"}),
                     ({"Button8", "serch_subject", "asd5"}), ({"Button9", "serch_id", "can_print"}), ({"Button10", "serch_id2", "can_bukup"}),
                     ({"Button11", "serch_total", "can_print1"}), ({"Button12", "warededite2", "can_edit"}), ({"Button14", "saderedit2", "asd3"}),
                     ({"Button16", "reportshowdate", "can_pic"}), ({"Button17", "reportshowID", "can_save"}), ({"Button18", "serchIDnachonalty", "serchid"}),
                     ({"Button19", "reportIDsader", "can_save"})}
        ' Each user gets its own Ui.Run, so every pass starts from a rebuilt database with
        ' fusername set to that user.
        For Each who As String In {"admin", "clerk", "nobody"}
            Ui.Run(Sub(ui)
                       ' Both extra users can use the program and have asd4 set, but no button's
                       ' own column is set, so nobody stays refused on every button.
                       Ui.Sql("insert into fusers (fuser, fpass, can_useapp, asd4) values ('nobody', '', 1, 1)")
                       Ui.Sql("insert into fusers (fuser, fpass, can_useapp, asd4) values ('clerk', '', 1, 1)")
                       Dim o = Open()
                       For Each c In cases
                           If who = "clerk" Then
                               ' The clerk row is rebuilt for each button with only that button's
                               ' column set, so a pass shows that this one column is enough.
                               Ui.Sql("delete from fusers where fuser = 'clerk'")
                               Ui.Sql("insert into fusers (fuser, fpass, can_useapp, asd4, " & c(2) & ") values ('clerk', '', 1, 1, 1)")
                           End If
                           ui.Seen.Clear()
                           DirectCast(o.Controls.Find(c(0), True)(0), Button).PerformClick()
                           ' 100 ms matches the Ui timer interval, which gives it a tick to close
                           ' the dialog.
                           Ui.Pump(100)
                           If who = "nobody" Then
                               Assert.True(ui.Seen.Count = 1 AndAlso ui.Saw("لايوجد تصريح"), c(0) & ": " & String.Join(";", ui.Seen))
                           Else
                               ' Dialogs have no msgbox_text field, so Seen records them as
                               ' caption, " | " and form name. The last entry must be the form
                               ' named in c(1), though a message may come before it.
                               Assert.True(ui.Seen.Count >= 1 AndAlso ui.Seen.Last().EndsWith("| " & c(1)), who & " " & c(0) & ": " & String.Join(";", ui.Seen))
                           End If
                       Next
                   End Sub, who)
        Next
    End Sub

    <Fact>
    Public Sub Button7AndEscapeReturnToTheMainWindow()
        Ui.Run(Sub(ui)
                   Dim o = Open()
                   o.Button7.PerformClick()
                   Assert.True(MyProject.Forms.MDIParent1.Visible)
                   Assert.False(o.Visible)
                   o = Open()
                   Ui.Key(o, Keys.Escape)
                   Assert.True(MyProject.Forms.MDIParent1.Visible)
                   Assert.True(o.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchesListThisYearAndNarrowAsTheUserTypes()
        Ui.Run(Sub(ui)
                   Ui.AddRecord(1, 1, subject:="تعميم", idCard:="111")
                   Ui.AddRecord(2, 2, subject:="خطاب", idCard:="222")
                   ' Last year's record is left out of the four searches, which list only this
                   ' year's two rows, but serch_total below includes it.
                   Ui.AddRecord(3, 3, subject:="تعميم قديم", year:=Ui.Year - 1, idCard:="333")
                   Dim searches As Form() = {MyProject.Forms.serch_subject, MyProject.Forms.serch_id, MyProject.Forms.serch_id2, MyProject.Forms.serchIDnachonalty}
                   ' Each text should narrow the list to one record: the subject of record 1, 2
                   ' for record 2, the asd2 value 101 that AddRecord gives record 1 (100 plus its
                   ' id), and record 2's id card.
                   Dim typed = {"تعميم", "2", "101", "222"}
                   Dim details = {"تعميم", "خطاب", "تعميم"}
                   ' Each column's heading, width, place and visibility, and the rows the grid shows.
                   Dim layout = Function(grid As DataGridView) String.Join(";", grid.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText & "," & c.Width & "," & c.DisplayIndex & "," & c.Visible))
                   For i = 0 To 3
                       searches(i).Show()
                       Dim grid = DirectCast(searches(i).Controls.Find("DataGridView1", True)(0), DataGridView)
                       Dim loaded = layout(grid)
                       Assert.Contains("رقم السجل", loaded)
                       Assert.True(grid.Rows(0).Height >= grid.RowTemplate.Height)
                       Assert.Equal(2, DirectCast(grid.DataSource, DataSet).Tables("Tab1").Rows.Count)
                       searches(i).Controls.Find("TextBox1", True)(0).Text = typed(i)
                       Assert.Equal(1, DirectCast(grid.DataSource, DataSet).Tables("Tab1").Rows.Count)
                       Assert.Equal(1, grid.Rows.Count)
                       If i < 3 Then
                           ' Clicking column 6 of the only row opens BookInfo for it. details
                           ' holds the subject expected there for each of the first three
                           ' searches.
                           Ui.Raise(grid, "OnCellClick", New DataGridViewCellEventArgs(6, 0))
                           Dim b = MyProject.Forms.BookInfo
                           ' The expected values come from AddRecord's defaults: arrival
                           ' 1447/01/01, the record's subject, this Hijri year and folder 7,
                           ' joined with |.
                           Assert.Equal("1447/01/01|" & details(i) & "|" & Ui.Year & "|7", String.Join("|", b.TextBox1.Text, b.TextBox6.Text, b.TextBox8.Text, b.TextBox9.Text))
                           b.Close()
                       End If
                       searches(i).Controls.Find("TextBox1", True)(0).Text = ""
                       Assert.Equal(2, grid.Rows.Count)
                       ' Clearing the text must bring back both rows without changing any column's
                       ' heading, width, order or visibility.
                       Assert.Equal(loaded, layout(grid))
                   Next
                   Dim total = MyProject.Forms.serch_total
                   total.Show()
                   Dim totalLoaded = layout(total.DataGridView1)
                   total.TextBox1.Text = "تعميم"
                   ' Two rows match because serch_total searches every year, so last year's record
                   ' 3 also counts.
                   Assert.Equal(2, DirectCast(total.DataGridView1.DataSource, DataSet).Tables("Tab1").Rows.Count)
                   Assert.Equal(2, total.DataGridView1.Rows.Count)
                   Assert.Equal(totalLoaded, layout(total.DataGridView1))
                   Assert.Empty(ui.Seen)
               End Sub)
    End Sub

    <Fact>
    Public Sub EscapeInEachSearchLeavesTheOtherWindowsUsable()
        Ui.Run(Sub(ui)
                   Dim o = Open()
                   ' Each of these five searches comes up as a modal dialog that OnDialog leaves
                   ' with Escape, and both windows must be enabled again once the click returns.
                   ui.OnDialog = Sub(f) Ui.Key(f, Keys.Escape)
                   For Each name In {"Button8", "Button9", "Button10", "Button11", "Button18"}
                       DirectCast(o.Controls.Find(name, True)(0), Button).PerformClick()
                       Assert.True(o.Enabled, name)
                       Assert.True(MyProject.Forms.MDIParent1.Enabled, name)
                   Next
                   Assert.Equal(5, ui.Seen.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchOverAllYearsShowsAtMostAHundred()
        Ui.Run(Sub(ui)
                   For i = 1 To 101
                       ' These are 101 records from last year, one more than the cap, so the
                       ' all-years search must stop at 100.
                       Ui.AddRecord(i, i, year:=Ui.Year - 1)
                   Next
                   Dim total = MyProject.Forms.serch_total
                   total.Show()
                   Assert.Equal(100, DirectCast(total.DataGridView1.DataSource, DataSet).Tables("Tab1").Rows.Count)
                   Assert.Empty(ui.Seen)
               End Sub)
    End Sub

    <Fact>
    Public Sub DialogsOpenedAgainReadTheirDataAnew()
        Ui.Run(Sub(ui)
                   Ui.AddRecord(1, 1)
                   Dim o = Open()
                   Dim shown As New List(Of String)
                   ui.OnDialog = Sub(f)
                                     If TypeOf f Is barcodesiting Then shown.Add(DirectCast(f, barcodesiting).TextBox3.Text)
                                     ' Only rows other than the grid's new-row placeholder are
                                     ' counted, and the number is added to the list as text.
                                     If TypeOf f Is warededite2 Then shown.Add(DirectCast(f, warededite2).DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                                 End Sub
                   o.Button2.PerformClick()
                   o.Button12.PerformClick()
                   Ui.Sql("update Tab2 set n = 'OFFICE'")
                   Ui.AddRecord(2, 2)
                   o.Button2.PerformClick()
                   o.Button12.PerformClick()
                   ' After the update and the second record, the reopened dialogs must show OFFICE
                   ' and two rows rather than what they showed the first time.
                   Assert.Equal({"", "1", "OFFICE", "2"}, shown)
               End Sub)
    End Sub
End Class
