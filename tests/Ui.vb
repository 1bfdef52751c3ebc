''' <summary>
''' Runs a test's body on a UI thread of its own, from a fresh database made from the shipped schema,
''' and closes the modal windows it opens (message boxes and dialogs), recording their text.
''' </summary>
Public Class Ui
    Implements IDisposable
    ''' <summary>Each modal window seen, as its caption, " | " and its text or its name.</summary>
    Public ReadOnly Seen As New List(Of String)
    ''' <summary>Called with each modal window before it is closed; it may close the window itself.</summary>
    Public OnDialog As Action(Of Form)
    ''' <summary>What the program wrote to standard output, where the printer stand-in prints.</summary>
    Public ReadOnly Printed As New StringWriter
    ''' <summary>The current Hijri year, as the entry windows number records.</summary>
    Public Shared ReadOnly Year As Integer = New Globalization.HijriCalendar().GetYear(Date.Now)
    Private ReadOnly timer As New Timer With {.Interval = 100}

    Public Sub New()
        AddHandler timer.Tick, AddressOf CloseModals
        timer.Start()
    End Sub

    Private Sub CloseModals(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Modal AndAlso f.Visible AndAlso Not f.IsDisposed Then
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Seen.Add(f.Text & " | " & If(text Is Nothing, f.Name, text.GetValue(f)))
                If OnDialog IsNot Nothing AndAlso text Is Nothing Then OnDialog(f)
                If f.Visible Then f.Close()
            End If
        Next
    End Sub

    ''' <summary>Whether a modal window whose caption or text contains this was seen.</summary>
    Public Function Saw(ByVal part As String) As Boolean
        Return Seen.Any(Function(s) s.Contains(part))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub

    ''' <summary>Runs the body signed in as the user, on a new thread with its own default forms.</summary>
    Public Shared Sub Run(ByVal body As Action(Of Ui), Optional ByVal user As String = "admin")
        Dim failure As Exception = Nothing
        Dim out = Console.Out
        Dim thread As New Threading.Thread(
            Sub()
                Using ui As New Ui
                    Try
                        conn.Close()
                        File.Delete(DataFile)
                        fusername = user
                        Console.SetOut(ui.Printed)
                        body(ui)
                    Catch ex As Exception
                        failure = ex
                    Finally
                        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                            f.Dispose()
                        Next
                        conn.Close()
                    End Try
                End Using
            End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        Console.SetOut(out)
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Runs one SQL statement with positional values straight on the database file.</summary>
    Public Shared Function Sql(ByVal text As String, ParamArray values() As Object) As Object
        If Not File.Exists(DataFile) Then conn.Open() : conn.Close()
        Using db As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & DataFile)
            db.Open()
            Dim cmd As New Mono.Data.Sqlite.SqliteCommand(text, db)
            For Each v In values
                cmd.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = v})
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>Adds a record to Tab1 straight on the database file.</summary>
    Public Shared Sub AddRecord(ByVal id As Integer, ByVal hijriId As Integer, Optional ByVal type As String = "وارد", Optional ByVal year As Integer = 0,
                                Optional ByVal subject As String = "موضوع", Optional ByVal folder As String = "7", Optional ByVal idCard As String = "0",
                                Optional ByVal settled As Integer = 0, Optional ByVal arrival As String = "1447/01/01")
        Sql("insert into Tab1 (ID, Name, Phone, asd1, asd2, asd3, asd4, asd5, asd11, asd13, asd17, HijriYear, HijriID, asd18) values (?, ?, 'جهة', '1447/01/01', ?, '0', ?, 'ملاحظة', ?, ?, ?, ?, ?, ?)",
            id, arrival, CStr(100 + id), subject, folder, type, settled, If(year = 0, Ui.Year, year), hijriId, idCard)
    End Sub

    ''' <summary>Presses a key in a form as its ProcessCmdKey sees it.</summary>
    Public Shared Function Key(ByVal form As Form, ByVal keyData As Keys) As Boolean
        Dim msg = Message.Create(form.Handle, &H100, New IntPtr(keyData), IntPtr.Zero)
        Return form.GetType().GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, New Object() {msg, keyData})
    End Function

    ''' <summary>Runs the action once a window of type T has drawn itself; Mono draws only a window on screen.</summary>
    Public Shared Function WhenDrawn(Of T As Form)(ByVal action As Action(Of T)) As Timer
        Dim hooked As T = Nothing
        Dim painted = False
        Dim watch As New Timer With {.Interval = 100}
        AddHandler watch.Tick, Sub()
                                   Dim window = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   If window Is Nothing Then Return
                                   If painted Then watch.Stop() : action(window) : Return
                                   If window IsNot hooked Then hooked = window : AddHandler window.Paint, Sub() painted = True
                                   window.Refresh()
                               End Sub
        watch.Start()
        Return watch
    End Function

    ''' <summary>Presses the left mouse button on a control, as its window receives it.</summary>
    Public Shared Sub Click(ByVal control As Control)
        control.GetType().GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(
            control, New Object() {Message.Create(control.Handle, &H201, New IntPtr(1), New IntPtr(&HA000A))})
    End Sub

    ''' <summary>Raises a control's event through its protected On... method.</summary>
    Public Shared Sub Raise(ByVal control As Object, ByVal method As String, ByVal args As EventArgs)
        Dim m = control.GetType().GetMethods(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).First(Function(x) x.Name = method AndAlso x.GetParameters().Length = 1)
        m.Invoke(control, New Object() {args})
    End Sub

    ''' <summary>Types one character into a text box; true when the box refused it.</summary>
    Public Shared Function Press(ByVal box As TextBox, ByVal ch As Char) As Boolean
        Dim args As New KeyPressEventArgs(ch)
        Raise(box, "OnKeyPress", args)
        Return args.Handled
    End Function

    ''' <summary>Lets the form's timers and painting run for a while.</summary>
    Public Shared Sub Pump(Optional ByVal milliseconds As Integer = 300)
        Dim sw = Diagnostics.Stopwatch.StartNew()
        Do While sw.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
        Loop
    End Sub
End Class
