''' <summary>
''' Tests the combined entry window that the main window's Button3 opens, driving it through the
''' keys its ProcessCmdKey handles. F1 starts a new record, F2, F3 and F4 look a record up by
''' number, id card or asd2, and Escape leaves. Entering or clicking Button4 saves a new record and
''' Button3 saves a found one. The tests check the rows written, the messages shown and the label
''' text printed to standard output.
''' </summary>
Public Class SaderWared3Tests
    Private Shared Function Open() As saderwared3
        MyProject.Forms.MDIParent1.Show()
        MyProject.Forms.MDIParent1.Button3.PerformClick()
        Ui.Pump()
        Return MyProject.Forms.saderwared3
    End Function

    ''' <summary>Opens the window and finds a record by its number with F2.</summary>
    Private Shared Function OpenRecord(ByVal number As String) As saderwared3
        Dim s = Open()
        ' The number is typed between two F2 presses, the same order the lookup test uses.
        Ui.Key(s, Keys.F2)
        s.TextBox13.Text = number
        Ui.Key(s, Keys.F2)
        Return s
    End Function

    <Fact>
    Public Sub F1NewRecordIsSavedWhenTabbingOntoButton4()
        Ui.Run(Sub(ui)
                   ' The existing record has HijriID 5, so the new record below is expected to get
                   ' 6.
                   Ui.AddRecord(1, 5)
                   Dim s = Open()
                   Ui.Key(s, Keys.F1)
                   ' A real mouse click on Button4 while the fields are still empty must show the
                   ' message and add no row.
                   Ui.Click(s.Button4)
                   Ui.Pump(100)
                   Assert.True(ui.Saw("يجب تعبئة ملف الحفظ"))
                   Assert.Equal(1L, Ui.Sql("select count(*) from Tab1"))
                   ' Escape reaches ProcessCmdKey only from a field that can take keys.
                   Assert.Same(s.TextBox1, s.ActiveControl)
                   Ui.Key(s, Keys.Escape)
                   s = Open()
                   Ui.Key(s, Keys.F1)
                   s.TextBox1.Text = "777"
                   s.TextBox3.Text = "البلدية"
                   s.TextBox5.Text = "1447/06/01"
                   s.TextBox4.Text = "طلب"
                   s.TextBox17.Text = "0"
                   ' Entering Button4, as tabbing onto it would, saves the record: TextBox1 goes
                   ' to asd2, TextBox3 to Phone and TextBox5 to Name.
                   Ui.Raise(s.Button4, "OnEnter", EventArgs.Empty)
                   Assert.True(ui.Saw("تم حفظ السجل"))
                   Assert.Equal("777", Ui.Sql("select asd2 from Tab1 where ID = 2"))
                   Assert.Equal("البلدية", Ui.Sql("select Phone from Tab1 where ID = 2"))
                   Assert.Equal("1447/06/01", Ui.Sql("select Name from Tab1 where ID = 2"))
                   Assert.Equal("وارد", Ui.Sql("select asd13 from Tab1 where ID = 2"))
                   ' 6 is the highest HijriID so far, which is 5, plus one.
                   Assert.Equal(6L, Ui.Sql("select HijriID from Tab1 where ID = 2"))
               End Sub)
    End Sub

    <Fact>
    Public Sub F2F3F4FindARecordOrSayNothingMatches()
        Ui.Run(Sub(ui)
                   Ui.AddRecord(1, 1, subject:="أول", idCard:="1010")
                   Ui.AddRecord(2, 2, subject:="ثاني", idCard:="2020")
                   Dim s = OpenRecord("2")
                   Assert.Equal("ثاني", s.TextBox4.Text)
                   ' Entering TextBox5 shows the found record's Name, which is the arrival date
                   ' AddRecord stored.
                   Ui.Raise(s.TextBox5, "OnEnter", EventArgs.Empty)
                   Assert.Equal("1447/01/01", s.TextBox5.Text)
                   Ui.Key(s, Keys.F3)
                   s.TextBox25.Text = "1010"
                   Ui.Key(s, Keys.F3)
                   Assert.Equal("أول", s.TextBox4.Text)
                   Ui.Key(s, Keys.F4)
                   ' 102 is the asd2 value AddRecord gives record 2, as 100 plus its id.
                   s.TextBox28.Text = "102"
                   Ui.Key(s, Keys.F4)
                   Assert.Equal("ثاني", s.TextBox4.Text)
                   Assert.Empty(ui.Seen)
                   Ui.Key(s, Keys.F2)
                   s.TextBox13.Text = "9"
                   Ui.Key(s, Keys.F2)
                   Assert.True(ui.Saw("لم يتم العثور على شيء"))
               End Sub)
    End Sub

    <Fact>
    Public Sub LeavingTheWindowReopenedAfterAnEditLeavesTheMainWindowUsable()
        Ui.Run(Sub(ui)
                   Ui.AddRecord(1, 1)
                   Dim edit = Function(subject As String) As saderwared3
                                  Dim s = OpenRecord("1")
                                  s.TextBox4.Text = subject
                                  Return s
                              End Function
                   ' Saved by keyboard, left with Escape.
                   ui.OnDialog = Sub(f) Ui.Key(f, Keys.Escape)
                   ' The save brings up a saderwared3 window modally, and OnDialog leaves it here
                   ' with Escape. The main window must stay enabled afterwards.
                   Ui.Raise(edit("بلوحة المفاتيح").Button3, "OnEnter", EventArgs.Empty)
                   Ui.Pump(100)
                   Assert.True(MyProject.Forms.MDIParent1.Enabled)
                   ' Saved by a mouse click, left with the exit button.
                   ui.OnDialog = Sub(f) DirectCast(f, saderwared3).Button2.PerformClick()
                   Ui.Click(edit("بالفأرة").Button3)
                   Ui.Pump(100)
                   Assert.True(MyProject.Forms.MDIParent1.Enabled)
                   Assert.Equal("بالفأرة", Ui.Sql("select asd4 from Tab1 where ID = 1"))
                   ' There is one such modal window per save, each recorded by its form name.
                   Assert.Equal(2, ui.Seen.Where(Function(seen) seen.EndsWith("| saderwared3")).Count())
               End Sub)
    End Sub

    <Fact>
    Public Sub AnEditedRecordIsSavedWithButton3AndItsLabelPrinted()
        Ui.Run(Sub(ui)
                   Ui.AddRecord(1, 1, subject:="قديم")
                   ' With Tab2.e set to 1, the save is expected to print the record's label.
                   Ui.Sql("update Tab2 set e = 1")
                   Dim s = OpenRecord("1")
                   s.TextBox4.Text = "جديد"
                   Ui.Raise(s.Button3, "OnEnter", EventArgs.Empty)
                   Ui.Pump(100)
                   Assert.True(ui.Saw("تمت عملية حفظ قاعدة البيانات بنجاح"))
                   Assert.Equal("جديد", Ui.Sql("select asd4 from Tab1 where ID = 1"))
                   ' Saving a found record through Button3 rewrites asd13 as well as the edited
                   ' subject.
                   Assert.Equal("وارد/ صادر", Ui.Sql("select asd13 from Tab1 where ID = 1"))
                   Assert.Contains("Text9: 1", ui.Printed.ToString())
                   Assert.Contains("Text5: *1*", ui.Printed.ToString())
               End Sub)
    End Sub

    <Fact>
    Public Sub TheReplyNoticePrintsTheLabelFromItsButton()
        Ui.Run(Sub(ui)
                   Ui.AddRecord(1, 1)
                   Dim s = OpenRecord("1")
                   ' The button is pressed once the notice is drawn on screen.
                   Using Ui.WhenDrawn(Of mesgsaderwared2)(Sub(notice) notice.Button1.PerformClick())
                       ' WhenDrawn polls every 100 ms until the mesgsaderwared2 notice has
                       ' painted, and the Using block disposes its timer after this save.
                       Ui.Raise(s.Button3, "OnEnter", EventArgs.Empty)
                       Ui.Pump(100)
                   End Using
                   Assert.Contains("Text9: 1", ui.Printed.ToString())
               End Sub)
    End Sub
End Class
