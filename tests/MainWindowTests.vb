''' <summary>
''' Checks the main window's five buttons. Each click should hide the main window and show the form
''' whose name sits at the same index in names, and Escape in that form should dispose it and show
''' the main window again. A second test signs in as a clerk whose row sets only can_useapp and
''' can_add2, and expects Button1 to be refused with a message while Button2 opens sader2.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Public Sub EachWindowOpensAndEscapeReturnsToTheMainWindow()
        Ui.Run(Sub(ui)
                   Dim main = MyProject.Forms.MDIParent1
                   main.Show()
                   Dim buttons = {main.Button1, main.Button2, main.Button3, main.Button4, main.Button5}
                   Dim names = {"wared2", "sader2", "saderwared3", "tsded", "Options"}
                   For i = 0 To 4
                       buttons(i).PerformClick()
                       Ui.Pump()
                       ' Forms are looked up by Name in Application.OpenForms, so a wrong entry in
                       ' names gives Nothing and the next line fails.
                       Dim window = Application.OpenForms(names(i))
                       Assert.True(window.Visible, names(i) & String.Join(";", ui.Seen))
                       Assert.False(main.Visible, names(i) & " main visible")
                       Ui.Key(window, Keys.Escape)
                       Ui.Pump()
                       Assert.True(window.IsDisposed, names(i) & " not disposed")
                       Assert.True(main.Visible)
                   Next
                   Assert.Empty(ui.Seen)
               End Sub)
    End Sub

    <Fact>
    Public Sub UserWithoutThePermissionIsRefusedAndOneWithItGetsIn()
        Ui.Run(Sub(ui)
                   Ui.Sql("insert into fusers (fuser, fpass, can_useapp, can_add2) values ('clerk', '', 1, 1)")
                   Dim main = MyProject.Forms.MDIParent1
                   main.Show()
                   main.Button1.PerformClick()
                   Assert.True(ui.Saw("لايوجد تصريح"), String.Join(";", ui.Seen))
                   Assert.True(main.Visible)
                   Assert.Null(Application.OpenForms("wared2"))
                   main.Button2.PerformClick()
                   Ui.Pump()
                   Assert.True(Application.OpenForms("sader2").Visible)
                   Assert.False(main.Visible)
               End Sub, user:="clerk")
    End Sub
End Class
