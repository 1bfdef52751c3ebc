''' <summary>
''' Covers the entry windows wared2 and sader2 opened from MDIParent1: what a save stores in Tab1,
''' how numbering runs within a year, printing, key filtering, the trial limit and the culture
''' setting. OpenWared2 and FillAndSave hold the steps most tests share. Ui.AddRecord takes the ID
''' and then the HijriID, and results are read back through Ui.Sql and ui.Printed.
''' </summary>
Public Class EntryTests
    ''' <summary>
    ''' Returns the default wared2 instance after MDIParent1's Button1 has shown it and the pending
    ''' work has been pumped.
    ''' </summary>
    Private Shared Function OpenWared2() As wared2
        MyProject.Forms.MDIParent1.Show()
        MyProject.Forms.MDIParent1.Button1.PerformClick()
        Ui.Pump()
        Return MyProject.Forms.wared2
    End Function

    ''' <summary>
    ''' Fills every field a save needs and varies only the number, so an empty number tests that
    ''' refusal on its own.
    ''' </summary>
    Private Shared Sub FillAndSave(ByVal w As wared2, ByVal number As String)
        w.TextBox1.Text = number
        w.TextBox3.Text = "الجهة"
        w.TextBox2.Text = "1447/05/01"
        w.TextBox4.Text = "الموضوع"
        w.TextBox5.Text = "1447/05/02"
        w.TextBox8.Text = "12"
        Ui.Pump()
        w.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub Wared2SavesARecordNumberedInItsYear()
        Ui.Run(Sub(ui)
                   ' HijriID 41 this year and 90 last year: the labels show a count of 1 and a
                   ' highest number of 41, so last year's 90 is ignored, and the save numbers the
                   ' new record 42.
                   Ui.AddRecord(1, 41)
                   Ui.AddRecord(2, 90, year:=Ui.Year - 1)
                   Dim w = OpenWared2()
                   Assert.Equal("1", w.ToolStripLabel3.Text)
                   Assert.Equal("41", w.ToolStripLabel8.Text)
                   FillAndSave(w, "555")
                   Assert.True(ui.Saw("تم حفظ السجل"))
                   ' TextBox3 is stored in Phone and TextBox5 in Name; the typed 555 does not
                   ' become the HijriID, which is worked out as 42.
                   Assert.Equal("الجهة", Ui.Sql("select Phone from Tab1 where ID = 3"))
                   Assert.Equal("1447/05/02", Ui.Sql("select Name from Tab1 where ID = 3"))
                   Assert.Equal(42L, Ui.Sql("select HijriID from Tab1 where ID = 3"))
                   Assert.Equal(CLng(Ui.Year), Ui.Sql("select HijriYear from Tab1 where ID = 3"))
                   Assert.Equal("وارد", Ui.Sql("select asd13 from Tab1 where ID = 3"))
                   ' asd18 is stored as the text "0" while asd17 holds the integer 0, hence the
                   ' string and Long comparisons.
                   Assert.Equal("0", Ui.Sql("select asd18 from Tab1 where ID = 3"))
                   Assert.Equal(0L, Ui.Sql("select asd17 from Tab1 where ID = 3"))
                   Assert.Equal("2", w.ToolStripLabel3.Text)
                   Assert.Equal("42", w.ToolStripLabel8.Text)
                   ' With setting e off, nothing is printed.
                   Assert.DoesNotContain("[print]", ui.Printed.ToString())
               End Sub)
    End Sub

    <Fact>
    Public Sub Wared2FirstRecordOfAYearIsOneAndMissingNumberIsReported()
        Ui.Run(Sub(ui)
                   ' Only last year's HijriID 7 exists, so once the empty number has been refused
                   ' and the count has stayed at 1, the first record of this year is numbered 1.
                   Ui.AddRecord(1, 7, year:=Ui.Year - 1)
                   Dim w = OpenWared2()
                   FillAndSave(w, "")
                   Assert.True(ui.Saw("يجب تعبئة رقم  المعاملة"))
                   Assert.Equal(1L, Ui.Sql("select count(*) from Tab1"))
                   FillAndSave(w, "555")
                   Assert.Equal(1L, Ui.Sql("select HijriID from Tab1 where ID = 2"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Wared2PrintsTheLabelWhenSettingEIsOn()
        Ui.Run(Sub(ui)
                   Ui.Sql("update Tab2 set e = 1")
                   MyProject.Forms.MDIParent1.TextBox1.Text = "مكتب الاتصالات"
                   Dim w = OpenWared2()
                   Dim noticeDrawn = False
                   ' WhenDrawn notices mesg2 being drawn; disposing it at the end of the Using
                   ' block limits the watch to this one save.
                   Using Ui.WhenDrawn(Of mesg2)(Sub(notice) noticeDrawn = True)
                       FillAndSave(w, "555")
                   End Using
                   Assert.True(noticeDrawn)
                   Dim printed = ui.Printed.ToString()
                   ' Text7 carries MDIParent1's TextBox1, Text9 the typed number, Text5 the same
                   ' number between asterisks, and Text6 today's date.
                   Assert.Contains("Text7: مكتب الاتصالات", printed)
                   Assert.Contains("Text1: وارد", printed)
                   Assert.Contains("Text2: 1447/05/02", printed)
                   Assert.Contains("Text9: 555", printed)
                   Assert.Contains("Text5: *555*", printed)
                   Assert.Contains("Text6: " & Date.Now.ToString("yyyy/MM/dd"), printed)
               End Sub)
    End Sub

    <Fact>
    Public Sub Wared2TakesDigitsOnlyInItsNumberFields()
        Ui.Run(Sub(ui)
                   Dim w = OpenWared2()
                   ' Press returns True when the key is refused: a letter is refused with the
                   ' digits-only message, while a digit and backspace (ChrW(8)) pass.
                   Assert.True(Ui.Press(w.TextBox1, "a"c))
                   Assert.False(Ui.Press(w.TextBox1, "5"c))
                   Assert.False(Ui.Press(w.TextBox8, ChrW(8)))
                   Assert.True(ui.Saw("الحقل لا يقبل الا الارقام فقط"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Wared2TrialEndsAtFiftyRecordsThisYear()
        Ui.Run(Sub(ui)
                   ' With 49 records this year wared2 opens with no message; the 50th record makes
                   ' opening refuse, hide wared2 and leave MDIParent1 showing.
                   For i = 1 To 49
                       Ui.AddRecord(i, i)
                   Next
                   Dim w = OpenWared2()
                   Assert.True(w.Visible)
                   Assert.Empty(ui.Seen)
                   ' Disposing the default instance makes OpenWared2 build a new wared2, so the
                   ' limit is checked again when it loads.
                   w.Dispose()
                   Ui.AddRecord(50, 50)
                   w = OpenWared2()
                   Assert.True(ui.Saw("عدد السجلات التجريبية أنتهى"))
                   Assert.False(w.Visible)
                   Assert.True(MyProject.Forms.MDIParent1.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Wared2CellClickShowsTheRecordInBookInfo()
        Ui.Run(Sub(ui)
                   Ui.AddRecord(1, 1, subject:="طلب إجازة", folder:="9")
                   Dim w = OpenWared2()
                   Dim shown As String = Nothing
                   ui.OnDialog = Sub(f)
                                     Dim b = DirectCast(f, BookInfo)
                                     shown = String.Join("|", b.TextBox1.Text, b.TextBox2.Text, b.TextBox4.Text, b.TextBox6.Text, b.TextBox10.Text, b.TextBox11.Text)
                                 End Sub
                   ' Ui.Raise is given OnCellContentClick with the args for cell (5, 0), the cell
                   ' made current just before, and BookInfo then shows that record's fields,
                   ' including folder 9.
                   w.DataGridView1.CurrentCell = w.DataGridView1(5, 0)
                   Ui.Raise(w.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(5, 0))
                   Assert.Equal("1447/01/01|جهة|101|طلب إجازة|9|0", shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub Sader2SavesAnOutgoingRecordAndPrintsItsNumber()
        Ui.Run(Sub(ui)
                   ' The existing outgoing HijriID 3 makes the new record 4; unlike wared2, this
                   ' save sets asd17 to 1, and ToolStripLabel8 and ToolStripLabel10 then read 4
                   ' and 2.
                   Ui.AddRecord(1, 3, type:="صادر")
                   Ui.Sql("update Tab2 set e = 1")
                   MyProject.Forms.MDIParent1.Show()
                   MyProject.Forms.MDIParent1.Button2.PerformClick()
                   Dim s = MyProject.Forms.sader2
                   Ui.Pump()
                   s.TextBox16.Text = "1447/05/03"
                   s.TextBox17.Text = "وزارة"
                   s.TextBox4.Text = "خطاب"
                   s.TextBox20.Text = "4"
                   Ui.Pump()
                   s.Button4.PerformClick()
                   Assert.True(ui.Saw("تم حفظ السجل"))
                   Assert.Equal("صادر", Ui.Sql("select asd13 from Tab1 where ID = 2"))
                   Assert.Equal(1L, Ui.Sql("select asd17 from Tab1 where ID = 2"))
                   Assert.Equal(4L, Ui.Sql("select HijriID from Tab1 where ID = 2"))
                   Assert.Equal("وزارة", Ui.Sql("select asd8 from Tab1 where ID = 2"))
                   Assert.Equal("4", s.ToolStripLabel8.Text)
                   Assert.Equal("2", s.ToolStripLabel10.Text)
                   Dim printed = ui.Printed.ToString()
                   Assert.Contains("Text9: 4", printed)
                   Assert.Contains("Text5: *4*", printed)
                   Assert.Contains("Text1: صادر", printed)
                   ' A record deleted elsewhere makes the next ID taken: the save fails and the window goes on.
                   Ui.Sql("delete from Tab1 where ID = 1")
                   ' Disposing makes MyProject.Forms give a new sader2 that reads the table again.
                   s.Dispose()
                   MyProject.Forms.sader2.Show()
                   MyProject.Forms.sader2.Button4.PerformClick()
                   Assert.True(ui.Saw("لم تتم الإظافة فضلن أعد من جديد"))
               End Sub)
    End Sub

    <Fact>
    Public Sub UnderAGregorianCultureTheWindowsListThisHijriYear()
        Ui.Run(Sub(ui)
                   ' en-US uses the Gregorian calendar, yet sader2, saderwared3 and serch_id must
                   ' each still find the one record numbered in this Hijri year.
                   Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                   Ui.AddRecord(1, 1)
                   MyProject.Forms.MDIParent1.Show()
                   MyProject.Forms.MDIParent1.Button2.PerformClick()
                   Assert.Equal(1, MyProject.Forms.sader2.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                   MyProject.Forms.MDIParent1.Show()
                   MyProject.Forms.MDIParent1.Button3.PerformClick()
                   Assert.Equal("1", MyProject.Forms.saderwared3.ToolStripLabel3.Text)
                   MyProject.Forms.serch_id.Show()
                   Assert.Equal(1, DirectCast(MyProject.Forms.serch_id.DataGridView1.DataSource, DataSet).Tables("Tab1").Rows.Count)
               End Sub)
    End Sub
End Class
