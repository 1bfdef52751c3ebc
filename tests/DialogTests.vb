''' <summary>
''' Drives the program's dialog windows end to end inside Ui.Run: Tab1 is seeded with Ui.AddRecord,
''' buttons are pressed with PerformClick, and the tests check the messages through ui.Saw or
''' ui.Seen and the stored rows through Ui.Sql. Each window is reached through its MyProject.Forms
''' default instance, so a form that has been disposed comes back as a new instance the next time it
''' is used. Counts and integer columns come back from SQLite as 64-bit integers, so they are
''' compared as Long, while text columns are compared as strings.
''' </summary>
Public Class DialogTests
    <Fact>
    Public Sub TsdedSettlesARecordThatThenLeavesTheList()
        ' Three records with the third marked settled, so the tsded window opened by MDIParent1's
        ' Button4 counts the two unsettled ones in ToolStripLabel3.
        Ui.Run(Sub(ui)
                   Ui.AddRecord(1, 1)
                   Ui.AddRecord(2, 2)
                   Ui.AddRecord(3, 3, settled:=1)
                   MyProject.Forms.MDIParent1.Show()
                   MyProject.Forms.MDIParent1.Button4.PerformClick()
                   Dim t = MyProject.Forms.tsded
                   Assert.Equal("2", t.ToolStripLabel3.Text)
                   ' A search with an empty TextBox12 must give the prompt for a value, and a
                   ' number with no record (9) must give the not-found message, before a real
                   ' number is tried.
                   t.Button2.PerformClick()
                   Assert.True(ui.Saw("الرجاء ادخال قيمة للبحث عنها"))
                   t.TextBox12.Text = "9"
                   t.Button2.PerformClick()
                   Assert.True(ui.Saw("لم يتم العثور على شيء"))
                   t.TextBox12.Text = "2"
                   t.Button2.PerformClick()
                   Assert.Equal("2", t.TextBox9.Text)
                   ' Button3 saves: asd17 becomes 1 for ID 2 only, ID 1 keeps 0, and the count
                   ' staying at 3 shows that the save changed a row rather than adding one.
                   t.Button3.PerformClick()
                   Assert.True(ui.Saw("تمت عملية حفظ قاعدة البيانات بنجاح"))
                   Assert.Equal(1L, Ui.Sql("select asd17 from Tab1 where ID = 2"))
                   Assert.Equal(0L, Ui.Sql("select asd17 from Tab1 where ID = 1"))
                   Assert.Equal(3L, Ui.Sql("select count(*) from Tab1"))
                   t.Button4.PerformClick()
                   Assert.Equal(2, t.DataGridView1.Rows.Count)
                   ' Once Escape has closed tsded, opening it again recounts, and with ID 2 now
                   ' settled only ID 1 is left, so the label reads 1.
                   Ui.Key(t, Keys.Escape)
                   MyProject.Forms.MDIParent1.Button4.PerformClick()
                   Assert.Equal("1", MyProject.Forms.tsded.ToolStripLabel3.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Form1ShowsTheNumberingOfAYear()
        ' Both records fall in the current year, with HijriID 4 and 9, so the three boxes read 2,
        ' 9 and 10: the count, the highest number and the number after it.
        Ui.Run(Sub(ui)
                   Ui.AddRecord(1, 4)
                   Ui.AddRecord(2, 9)
                   Dim f = MyProject.Forms.Form1
                   f.Show()
                   Assert.Equal({"2", "9", "10"}, {f.TextBox2.Text, f.TextBox3.Text, f.TextBox4.Text})
                   ' Year 1300 holds no records, so the count and the highest number are 0 and the
                   ' next number is 1.
                   f.TextBox1.Text = "1300"
                   f.Button1.PerformClick()
                   Assert.Equal({"0", "0", "1"}, {f.TextBox2.Text, f.TextBox3.Text, f.TextBox4.Text})
                   f.TextBox1.Text = "سنة"
                   f.Button1.PerformClick()
                   Assert.True(ui.Saw("الرجاء إدخال السنة بالأرقام"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ASettingSavedInBarcodesitingChangesTheEntryWindows()
        Ui.Run(Sub(ui)
                   Dim b = MyProject.Forms.barcodesiting
                   b.Show()
                   ' After CheckBox3 is ticked and the text in TextBox3 is saved to Tab2.n, wared2
                   ' and sader2 show TextBox16 and TextBox25 when they are opened.
                   b.CheckBox3.Checked = True
                   b.TextBox3.Text = "OFFICE"
                   b.Button1.PerformClick()
                   Assert.True(ui.Saw("تمت عملية حفظ قاعدة البيانات بنجاح"))
                   Assert.Equal("OFFICE", Ui.Sql("select n from Tab2"))
                   MyProject.Forms.wared2.Show()
                   Assert.True(MyProject.Forms.wared2.TextBox16.Visible)
                   MyProject.Forms.sader2.Show()
                   Assert.True(MyProject.Forms.sader2.TextBox25.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Buckup2CopiesTheDatabaseAndRefusesABadFolder()
        Ui.Run(Sub(ui)
                   Ui.AddRecord(1, 1)
                   ' The folder is emptied first, so after the run it holds exactly one file,
                   ' which Single() relies on.
                   Dim folder = Path.Combine(Path.GetTempPath(), "saderwared-copy")
                   Directory.CreateDirectory(folder)
                   For Each old In Directory.GetFiles(folder) : File.Delete(old) : Next
                   Dim b = MyProject.Forms.buckup2
                   b.Show()
                   ' Three clicks in order: no folder, then a folder that does not exist, then the
                   ' real one; Seen keeps the messages in the order they appeared, so indexes 0 to
                   ' 2 match the three clicks.
                   b.Button1.PerformClick()
                   b.TextBox1.Text = Path.Combine(folder, "missing")
                   b.Button1.PerformClick()
                   b.TextBox1.Text = folder
                   b.Button1.PerformClick()
                   Assert.True(ui.Seen(0).Contains("الرجاء إدخال مجلد النسخ"))
                   Assert.True(ui.Seen(1).Contains("المجلد غير موجود"))
                   Assert.True(ui.Seen(2).Contains("تم نسخ القاعدة"))
                   ' The copy's name carries today's date as yyyy-MM-dd, and opening it directly
                   ' with SQLite proves that it is a whole database holding the one record.
                   Dim copy = Directory.GetFiles(folder).Single()
                   Assert.Contains(Date.Now.ToString("yyyy-MM-dd"), copy)
                   Using db As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & copy)
                       db.Open()
                       Assert.Equal(1L, New Mono.Data.Sqlite.SqliteCommand("select count(*) from Tab1", db).ExecuteScalar())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub IdcorectClosesAGapSoTheNextSaveGetsAFreeID()
        Ui.Run(Sub(ui)
                   ' HijriID 1 and 3 leave a gap at 2; idcorect renumbers the one record after the
                   ' gap, so ID 2 becomes HijriID 2, and a later save through wared2 takes 3, one
                   ' past the new highest number.
                   Ui.AddRecord(1, 1)
                   Ui.AddRecord(3, 2)
                   Dim i = MyProject.Forms.idcorect
                   i.Show()
                   i.Button1.PerformClick()
                   Assert.True(ui.Saw("تمت إعادة ترقيم 1 سجل"))
                   Assert.Equal(2L, Ui.Sql("select HijriID from Tab1 where ID = 2"))
                   MyProject.Forms.MDIParent1.Show()
                   MyProject.Forms.MDIParent1.Button1.PerformClick()
                   Dim w = MyProject.Forms.wared2
                   w.TextBox1.Text = "9"
                   Ui.Pump()
                   w.Button1.PerformClick()
                   Assert.Equal(3L, Ui.Sql("select HijriID from Tab1 where ID = 3"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AUserAddedCanLogInAndEditeuser2ChangesFlagsAndPassword()
        Ui.Run(Sub(ui)
                   Dim a = MyProject.Forms.adduser2
                   a.Show()
                   a.TextBox1.Text = "sara"
                   a.TextBox2.Text = "pw1"
                   ' The second add repeats the name with another password and must be refused as
                   ' a duplicate, which leaves pw1 as the password.
                   a.Button1.PerformClick()
                   a.TextBox1.Text = "sara"
                   a.TextBox2.Text = "pw2"
                   a.Button1.PerformClick()
                   Assert.True(ui.Seen(0).Contains("تمت إظافة المستخدم"))
                   Assert.True(ui.Seen(1).Contains("اسم المستخدم موجود"))
                   ' A new user can log in and can use the program, but starts without can_add.
                   Dim clog As New clslogin
                   Assert.True(clog.isuser("sara", "pw1"))
                   Assert.True(clog.canuseapp("sara"))
                   Assert.False(clog.canadd("sara"))
                   conn.Close()
                   Dim e = MyProject.Forms.editeuser2
                   e.Show()
                   ' The row is found by its fuser cell; Button1 saves the ticked can_add, and
                   ' making the row current lets Button3 apply the password typed in TextBox1 to
                   ' that user.
                   Dim row = e.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) "sara".Equals(r.Cells("fuser").Value))
                   row.Cells("can_add").Value = True
                   e.DataGridView1.CurrentCell = row.Cells("fuser")
                   e.Button1.PerformClick()
                   e.TextBox1.Text = "new"
                   e.Button3.PerformClick()
                   Assert.True(ui.Saw("تم تغيير كلمة المرور"))
                   ' can_add now holds for the new user and only the new password works, while
                   ' admin's can_add stays false, so only the edited row changed.
                   Assert.True(clog.canadd("sara"))
                   Assert.True(clog.isuser("sara", "new"))
                   Assert.False(clog.isuser("sara", "pw1"))
                   Assert.False(clog.canadd("admin"))
               End Sub)
    End Sub

    <Fact>
    Public Sub EditsSavedInWarededite2AndSaderedit2AreInTab1()
        Ui.Run(Sub(ui)
                   Ui.AddRecord(1, 1)
                   Ui.AddRecord(2, 2)
                   ' Two incoming records and one outgoing record; typing 2 narrows warededite2's
                   ' grid to one row besides the new-row placeholder, and column 5 of that row is
                   ' stored as asd4.
                   Ui.AddRecord(3, 1, type:="صادر")
                   Dim w = MyProject.Forms.warededite2
                   w.Show()
                   w.TextBox1.Text = "2"
                   Assert.Equal(1, w.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                   w.DataGridView1.Rows(0).Cells(5).Value = "معدل"
                   w.Button1.PerformClick()
                   Assert.Equal("معدل", Ui.Sql("select asd4 from Tab1 where ID = 2"))
                   ' saderedit2 lists only the outgoing record, so its first row is ID 3.
                   Dim s = MyProject.Forms.saderedit2
                   s.Show()
                   s.DataGridView1.Rows(0).Cells(5).Value = "صادر معدل"
                   s.Button1.PerformClick()
                   Assert.Equal("صادر معدل", Ui.Sql("select asd4 from Tab1 where ID = 3"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ANumberNoRecordHasListsNothingAndSavingAddsNothing()
        Ui.Run(Sub(ui)
                   Ui.AddRecord(1, 1)
                   Dim w = MyProject.Forms.warededite2
                   w.Show()
                   ' Typing 9 and then 99, followed by Pump(100), settles the filter on a number
                   ' with no record; the grid is then fully empty, with not even a new row, and
                   ' saving adds nothing.
                   w.TextBox1.Text = "9"
                   w.TextBox1.Text = "99"
                   Ui.Pump(100)
                   Assert.Equal(0, w.DataGridView1.Rows.Count)
                   w.Button1.PerformClick()
                   Assert.Equal(1L, Ui.Sql("select count(*) from Tab1"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Saderedit2ShowsAndSavesTheOutgoingFields()
        Ui.Run(Sub(ui)
                   Ui.AddRecord(1, 1, type:="صادر")
                   Dim s = MyProject.Forms.saderedit2
                   s.Show()
                   Dim columns = s.DataGridView1.Columns
                   ' Only the three outgoing columns asd8, asd9 and asd7 are visible, with their
                   ' headers in that order; Name, Phone and asd1 are hidden.
                   Assert.Equal({"جهة الآرسال", "تاريخ الإرسال", "ملاحظات"}, {columns("asd8"), columns("asd9"), columns("asd7")}.Where(Function(c) c.Visible).Select(Function(c) c.HeaderText))
                   Assert.False(columns("Name").Visible Or columns("Phone").Visible Or columns("asd1").Visible)
                   Dim row = s.DataGridView1.Rows(0)
                   row.Cells("asd8").Value = "وزارة المالية"
                   row.Cells("asd9").Value = "1447/08/01"
                   row.Cells("asd7").Value = "عاجل"
                   s.Button1.PerformClick()
                   ' The saved cells are read back joined with SQLite's || operator, so one
                   ' assertion covers all three columns.
                   Assert.Equal("وزارة المالية|1447/08/01|عاجل", Ui.Sql("select asd8 || '|' || asd9 || '|' || asd7 from Tab1 where ID = 1"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ARecordWithBothPartsIsListedInBothEditWindows()
        Ui.Run(Sub(ui)
                   ' The type is written with and without a space after the slash, and both
                   ' spellings must appear in both edit windows; saderedit2 has to be a
                   ' warededite2 for this loop to take it.
                   Ui.AddRecord(1, 1, type:="وارد/ صادر")
                   Ui.AddRecord(2, 2, type:="وارد/صادر")
                   For Each window As warededite2 In {MyProject.Forms.warededite2, MyProject.Forms.saderedit2}
                       window.Show()
                       Assert.Equal(2, window.DataGridView1.Rows.Count)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub Warededite2OpensAgainWithAnEmptySearchBox()
        Ui.Run(Sub(ui)
                   Ui.AddRecord(1, 1)
                   Ui.AddRecord(2, 2)
                   Dim shown As New List(Of String)
                   ' OnDialog runs for each warededite2 shown from Options.Button12: it records
                   ' the search box and the row count, then types 2 into the box.
                   ui.OnDialog = Sub(f)
                                     Dim w = DirectCast(f, warededite2)
                                     shown.Add(w.TextBox1.Text & "|" & w.DataGridView1.Rows.Count)
                                     w.TextBox1.Text = "2"
                                 End Sub
                   MyProject.Forms.MDIParent1.Show()
                   MyProject.Forms.MDIParent1.Button5.PerformClick()
                   MyProject.Forms.Options.Button12.PerformClick()
                   MyProject.Forms.Options.Button12.PerformClick()
                   ' Both entries read |2, so the 2 typed during the first showing is gone the
                   ' second time, which opens again with an empty box and both rows.
                   Assert.Equal({"|2", "|2"}, shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReportWindowsShowAndPrintTheMatchingRecords()
        Ui.Run(Sub(ui)
                   ' Folder 5 holds an incoming record and an outgoing record, and folder 6 holds
                   ' a third; the date range given to reportshowdate leaves out the first arrival,
                   ' so records 2 and 3 are listed.
                   Ui.AddRecord(1, 1, arrival:="1447/02/01", folder:="5")
                   Ui.AddRecord(2, 2, arrival:="1447/03/01", folder:="5", type:="صادر")
                   Ui.AddRecord(3, 3, arrival:="1447/04/01", folder:="6")
                   Dim d = MyProject.Forms.reportshowdate
                   d.Show()
                   d.Button1.PerformClick()
                   Assert.True(ui.Saw("الرجاء إدخال التاريخين"))
                   d.TextBox1.Text = "1447/02/15"
                   d.TextBox2.Text = "1447/04/30"
                   d.Button1.PerformClick()
                   Dim viewer = MyProject.Forms.code.CrystalReportViewer1
                   Assert.Equal({"2", "3"}, DirectCast(viewer.Grid.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("HijriID").ToString()))
                   viewer.PrintButton.PerformClick()
                   Assert.Contains("[print] CrystalReport33.rpt", ui.Printed.ToString())
                   Assert.Contains("1447/04/01", ui.Printed.ToString())
                   ' Index CInt(expected) - 1 pairs each folder report with the record it must
                   ' find in folder 5: reportshowID finds incoming record 1 and reportIDsader
                   ' finds outgoing record 2, and reportIDsader must be a reportshowID to fit in
                   ' this array.
                   Dim folderReports As reportshowID() = {MyProject.Forms.reportshowID, MyProject.Forms.reportIDsader}
                   For Each expected In {"1", "2"}
                       Dim r = folderReports(CInt(expected) - 1)
                       r.Show()
                       r.TextBox1.Text = "5"
                       r.Button1.PerformClick()
                       Assert.Equal({expected}, DirectCast(MyProject.Forms.code.CrystalReportViewer1.Grid.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(x) x("HijriID").ToString()))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub TheReportViewerReturnsToTheMainWindowOnEscape()
        Ui.Run(Sub(ui)
                   Dim c = MyProject.Forms.code
                   c.Show()
                   ' The viewer is shown on its own, without MDIParent1 being shown first, yet
                   ' after Escape MDIParent1 must be visible.
                   Ui.Key(c, Keys.Escape)
                   Assert.True(c.IsDisposed)
                   Assert.True(MyProject.Forms.MDIParent1.Visible)
               End Sub)
    End Sub
End Class
