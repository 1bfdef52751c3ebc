''' <summary>SMS notices and balance against the gateway stand-in, started on this machine.</summary>
Public Class SmsTests
    ''' <summary>
    ''' Runs the body with the gateway started for one account (0500000000, password p&amp;w+1, balance 10, sender الديوان)
    ''' and the program pointed at it; the gateway is stopped afterwards.
    ''' </summary>
    Private Shared Sub WithGateway(ByVal body As Action(Of Diagnostics.Process))
        ' Listening on port 0 lets the system pick a free loopback port, which is read and then
        ' released for the gateway to take.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = DirectCast(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        ' The gateway gets the port and one account, given as number, password and balance
        ' separated by colons.
        Dim gateway = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", "SmsGateway.exe " & port & " 0500000000:p&w+1:10") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8})
        ' The body starts only after the gateway has written its first line.
        gateway.StandardOutput.ReadLine()
        MySettings.Default("SmsGateway") = "http://127.0.0.1:" & port & "/api/"
        ' Tab2 gets the same number, password and sender the account was started with. They are
        ' passed as parameters because the password holds & and +.
        Ui.Sql("update Tab2 set g = 1, m = '0500000000', p = ?, n = ?", "p&w+1", "الديوان")
        Try
            body(gateway)
        Finally
            ' Some bodies kill the gateway themselves, so it is killed here only while it is still
            ' running.
            If Not gateway.HasExited Then gateway.Kill()
            gateway.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Each delivery is one output line, and ReadLine blocks until that line comes, so asking for
    ''' more lines than were sent waits.
    ''' </summary>
    Private Shared Function Delivered(ByVal gateway As Diagnostics.Process, ByVal count As Integer) As List(Of String)
        Dim lines As New List(Of String)
        For i = 1 To count
            lines.Add(gateway.StandardOutput.ReadLine())
        Next
        Return lines
    End Function

    ''' <summary>
    ''' In the program's own domain, once its first window is up: signs in, opens sader2, asks the
    ''' balance, keeps what sader2 shows and closes the program.
    ''' </summary>
    Public Shared Sub AskTheBalanceOnceStarted()
        Dim hook As EventHandler = Nothing
        ' The handler removes itself first, so it runs on the first idle only, once the program's
        ' first window is up and its message loop is running.
        hook = Sub()
                   RemoveHandler Application.Idle, hook
                   Dim login = MyProject.Forms.LoginSecorty1
                   Try
                       login.TextBox1.Text = "admin"
                       login.TextBox2.Text = "admin"
                       login.Button1.PerformClick()
                       MyProject.Forms.MDIParent1.Button2.PerformClick()
                       MyProject.Forms.sader2.TButton1.PerformClick()
                       ' SetData stores the text in this domain, and the test reads it back with
                       ' GetData after ExecuteAssembly returns.
                       AppDomain.CurrentDomain.SetData("balance", MyProject.Forms.sader2.ToolStripLabel13.Text)
                   Finally
                       ' The window is closed in Finally so the program ends and ExecuteAssembly
                       ' returns even when a step throws.
                       login.Close()
                   End Try
               End Sub
        AddHandler Application.Idle, hook
    End Sub

    <Fact>
    Public Sub TheProgramTakesTheGatewayFromItsConfigFile()
        ' This test runs outside Ui.Run, so the connection is closed and the data file deleted
        ' here to start from a fresh database.
        conn.Close()
        File.Delete(DataFile)
        WithGateway(Sub(gateway)
                        Dim config = File.ReadAllText("SaderWared.exe.config")
                        Dim balance As Object = Nothing
                        Try
                            ' The gateway address in the config is replaced by the local one for
                            ' this run and written back in the Finally below.
                            File.WriteAllText("SaderWared.exe.config", config.Replace("https://www.mobily.ws/api/", MySettings.Default.SmsGateway))
                            ' Started as SaderWared.exe in a domain of its own, the program reads its settings from SaderWared.exe.config.
                            Dim program As New Threading.Thread(
                                Sub()
                                    Dim domain = AppDomain.CreateDomain("SaderWared", Nothing, New AppDomainSetup With {
                                        .ApplicationBase = Path.GetFullPath("."), .ConfigurationFile = Path.GetFullPath("SaderWared.exe.config")})
                                    Try
                                        ' DoCallBack installs the idle hook inside the new domain
                                        ' before ExecuteAssembly starts the program's message loop
                                        ' there.
                                        domain.DoCallBack(AddressOf AskTheBalanceOnceStarted)
                                        domain.ExecuteAssembly(Path.GetFullPath("SaderWared.exe"))
                                        balance = domain.GetData("balance")
                                    Catch ex As Exception
                                        ' A failure is kept as the result, so the assertion
                                        ' reports it on the test thread instead of losing it on
                                        ' this one.
                                        balance = ex
                                    End Try
                                    AppDomain.Unload(domain)
                                End Sub)
                            ' Windows Forms needs a single-threaded apartment.
                            program.SetApartmentState(Threading.ApartmentState.STA)
                            program.Start()
                            program.Join()
                        Finally
                            File.WriteAllText("SaderWared.exe.config", config)
                        End Try
                        ' 10 is the balance the account started with, as sader2 shows it after
                        ' asking the gateway.
                        Assert.Equal(Of Object)("10", balance)
                    End Sub)
    End Sub


    <Fact>
    Public Sub Sader2SendsTheNoticeAgainAndShowsTheBalanceGoneDown()
        Ui.Run(Sub(ui)
                   WithGateway(Sub(gateway)
                               MyProject.Forms.MDIParent1.Show()
                               MyProject.Forms.MDIParent1.Button2.PerformClick()
                               Dim s = MyProject.Forms.sader2
                               ' Each message is the date, the entity, a fixed word and the
                               ' record's number, joined with hyphens and sent from the sender
                               ' name in Tab2.
                               s.TextBox16.Text = "1447/05/03"
                               s.TextBox17.Text = "وزارة"
                               s.CheckBox3.Checked = True
                               Ui.Pump()
                               s.txtNumbers.Text = "0551111111,0552222222"
                               s.Button4.PerformClick()
                               Assert.True(ui.Saw("تم ارسال الرسالة"))
                               Assert.Equal({"to 0551111111 from الديوان: 1447/05/03-وزارة-برقم-1", "to 0552222222 from الديوان: 1447/05/03-وزارة-برقم-1"}, Delivered(gateway, 2))
                               s.TextBox16.Text = "1447/05/04"
                               s.TextBox17.Text = "هيئة"
                               s.txtNumbers.Text = "0553333333"
                               Ui.Pump()
                               ' The notice sent by Button1 carries the new date, the new entity
                               ' and the number 2.
                               s.Button1.PerformClick()
                               Assert.Equal({"to 0553333333 from الديوان: 1447/05/04-هيئة-برقم-2"}, Delivered(gateway, 1))
                               s.TButton1.PerformClick()
                               ' Three messages went out from a balance of 10, so 10 - 3 = 7.
                               Assert.Equal("7", s.ToolStripLabel13.Text)
                               gateway.Kill() : gateway.WaitForExit()
                               s.TButton1.PerformClick()
                               ' With the gateway gone, asking again leaves the last balance
                               ' shown.
                               Assert.Equal("7", s.ToolStripLabel13.Text)
                               End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub Saderwared3SendsForNewAndFoundRecordsAndShowsTheBalance()
        Ui.Run(Sub(ui)
                   ' The existing record's HijriID is 4, so the new record made with F1 carries 5
                   ' in its message.
                   Ui.AddRecord(1, 4)
                   WithGateway(Sub(gateway)
                               MyProject.Forms.MDIParent1.Show()
                               MyProject.Forms.MDIParent1.Button3.PerformClick()
                               Dim s = MyProject.Forms.saderwared3
                               Ui.Key(s, Keys.F1)
                               s.TextBox1.Text = "777"
                               s.TextBox16.Text = "1447/06/01"
                               s.TextBox17.Text = "البلدية"
                               s.CheckBox3.Checked = True
                               Ui.Pump()
                               s.Controls.Find("TextBox27", True)(0).Text = "0551111111"
                               Ui.Raise(s.Button4, "OnEnter", EventArgs.Empty)
                               Assert.Equal({"to 0551111111 from الديوان: 1447/06/01-البلدية-برقم-5"}, Delivered(gateway, 1))
                               s.Button5.PerformClick()
                               ' Button5 sends the same notice again for the saved record.
                               Assert.Equal({"to 0551111111 from الديوان: 1447/06/01-البلدية-برقم-5"}, Delivered(gateway, 1))
                               Ui.Key(s, Keys.F2)
                               s.TextBox13.Text = "4"
                               Ui.Key(s, Keys.F2)
                               s.Controls.Find("txtNumbers", True)(0).Text = "0552222222"
                               s.Button1.PerformClick()
                               ' The message for the record found by number 4 has empty date and
                               ' entity parts, followed by its number 4.
                               Assert.Equal({"to 0552222222 from الديوان: --برقم-4"}, Delivered(gateway, 1))
                               s.ToolStripLabel12.PerformClick()
                               ' Three deliveries from 10 again leave 7.
                               Assert.Equal("7", s.ToolStripLabel13.Text)
                               gateway.Kill() : gateway.WaitForExit()
                               s.ToolStripLabel12.PerformClick()
                               s.Button1.PerformClick()
                               ' With the gateway stopped, sending must end in the expected
                               ' failure message.
                               Assert.True(ui.Saw("لم ترسل الرسائل"))
                               End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub AWrongPasswordAndAnEmptySenderComeBackWithTheirMessages()
        Ui.Run(Sub(ui)
                   WithGateway(Sub(gateway)
                               ' A password unlike the account's must bring back the gateway's
                               ' wrong-password message.
                               Ui.Sql("update Tab2 set p = 'wrong'")
                               MyProject.Forms.MDIParent1.Show()
                               MyProject.Forms.MDIParent1.Button2.PerformClick()
                               Dim s = MyProject.Forms.sader2
                               s.CheckBox3.Checked = True
                               Ui.Pump()
                               s.txtNumbers.Text = "0551111111"
                               s.Button1.PerformClick()
                               Assert.True(ui.Saw("هناك خطأ في كلمة المرور"), String.Join(";", ui.Seen))
                               ' Disposing the form makes MyProject.Forms.sader2 create a new
                               ' instance, which then reads the changed Tab2.
                               s.Dispose()
                               ' The password is right again, but the sender name is cleared.
                               Ui.Sql("update Tab2 set p = 'p&w+1', n = ''")
                               MyProject.Forms.sader2.Show()
                               s = MyProject.Forms.sader2
                               s.CheckBox3.Checked = True
                               Ui.Pump()
                               s.txtNumbers.Text = "0551111111"
                               s.Button1.PerformClick()
                               Assert.True(ui.Saw("لا تحتوي على إسم مرسل"), String.Join(";", ui.Seen))
                               End Sub)
               End Sub)
    End Sub
End Class
