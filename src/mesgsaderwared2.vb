' Shows a notice that slides up from the bottom of the primary screen, shows Tab1's HijriID in
' Label2, and prints a Crystal Reports label filled from saderwared3 and MDIParent1. On Shown it
' copies values from those forms and binds Label2. Depending on saderwared3.CheckBox2 it then
' prints at once or leaves Button1 for manual printing. All timing goes through Wait, which keeps
' pumping messages, so the slide, the pause and printing run on the UI thread while other events
' can still fire. SlideOut reopens saderwared3 as a dialog before this form closes.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.IO
Public Class mesgsaderwared2


    Dim ds As New DataSet
    Dim BindingSource1 As BindingSource
    Dim DataSet1 As New DataSet
    Dim DataAdapter1 As New OleDbDataAdapter
    ''' <summary>
    ''' One report instance lives as long as the form; every print overwrites its text objects, so
    ''' repeated prints reuse it.
    ''' </summary>
    Dim rpt As New CrystalReport1
    

    ' Shown, not Load: Mono maps a form only after Load returns, so the notice would stay unseen.
    Private Sub mesgsaderwared2_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Label4.Text = MDIParent1.ToolStripStatusLabel14.Text
        Label1.Text = saderwared3.TextBox13.Text
        ' Checked means automatic printing with the button hidden; unchecked leaves Button1 usable
        ' during the five-second pause.
        If saderwared3.CheckBox2.Checked = True Then
            Button1.Visible = False
            ' Today's date, formatted as yyyy/MM/dd for the label.
            TextBox1.Text = Date.Now.ToString("yyyy/MM/dd")
            BindRecordNumber()
            SlideIn()
            PrintLabel()
            Wait(SlideWait)
            SlideOut()
            conn.Close()
        Else
            Button1.Visible = True
            TextBox1.Text = Date.Now.ToString("yyyy/MM/dd")
            BindRecordNumber()
            SlideIn()
            Wait(SlideWait)
            SlideOut()
            conn.Close()
        End If


    End Sub
    ''' <summary>
    ''' SlideSpeed is milliseconds per 2-pixel step, SlideWait the pause in milliseconds, and
    ''' SideMargin the pixel gap from the screen edges.
    ''' </summary>
    Dim SlideSpeed As Integer = 2
    Dim SlideWait As Integer = 5000
    Dim SideMargin As Integer = 10

    Public Sub New(ByVal Title As String, ByVal Message As String, Optional ByVal Image As Image = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lblTitle.Text = Title
        lblMessage.Text = Message

        If Image IsNot Nothing Then
            pctImage.Image = Image
            pctImage.Visible = True
        Else
            pctImage.Visible = False
            ' Without an image, the message label takes the freed width: form width minus 35
            ' pixels.
            lblMessage.Width = Me.Width - 35
        End If
    End Sub
    Private Sub pctImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctImage.Click
        ' Saves the clicked image as a PNG-named file in the working directory, then opens it with
        ' the shell's default handler.
        pctImage.Image.Save(21 & "warning3.png")
        Process.Start(21 & "warning3.png")
    End Sub
    Public Shared Function ImageToByte(img As Image) As Byte()
        Dim stream As New MemoryStream()
        img.Save(stream, System.Drawing.Imaging.ImageFormat.Png)
        ' MemoryStream.ToArray still returns the written bytes after Close, so this order works.
        stream.Close()

        Dim result As Byte() = stream.ToArray()
        stream.Dispose()

        Return result
    End Function
    Private Sub SlideIn()
        ' Arabic UI cultures place the notice at the left edge; all others place it at the right,
        ' e.g. width 1920 and form 300 gives Left 1610.
        If System.Threading.Thread.CurrentThread.CurrentUICulture.EnglishName.StartsWith("Arabic") Then
            Me.Left = SideMargin
        Else
            Me.Left = Screen.PrimaryScreen.Bounds.Width - Me.Width - SideMargin
        End If

        Me.Top = Screen.PrimaryScreen.Bounds.Height
        Show()
        Refresh()
        ' Example: bounds height 1080, working height 1040 and form height 100 give a target of
        ' 930, reached in 76 steps of 2 pixels, each waiting at least 2 ms.
        For x As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height To Screen.PrimaryScreen.WorkingArea.Height - Me.Height - SideMargin Step -2
            Me.Top = x
            Wait(SlideSpeed)
        Next

        ' TopMost is set only after arriving; SlideOut clears it before moving down.
        TopMost = True
    End Sub

    Private Sub SlideOut()
        TopMost = False
        For x As Integer = Screen.PrimaryScreen.WorkingArea.Height - Me.Height - SideMargin To Screen.PrimaryScreen.Bounds.Height Step 2
            Me.Top = x
            Wait(SlideSpeed)
        Next
        ' Disposing the default instance makes the next reference create a new saderwared3, so the
        ' dialog does not reuse the old form's state.
        saderwared3.Dispose()
        ' ShowDialog blocks, so this form closes, and Shown goes on to conn.Close, only after the
        ' reopened entry screen is closed.
        saderwared3.ShowDialog()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Spins until the interval passes, calling DoEvents so the form repaints; clicks such as
    ''' Button1 can run inside this loop.
    ''' </summary>
    Private Sub Wait(ByVal interval As Integer)
        Dim sw As New Stopwatch
        sw.Start()
        Do While sw.ElapsedMilliseconds < interval
            Application.DoEvents()
        Loop
        sw.Stop()
    End Sub


    ''' <summary>
    ''' Call only once per form instance, because adding a second Text binding to Label2 throws.
    ''' </summary>
    Sub BindRecordNumber()

        Dim command As New OleDbCommand("SELECT HijriID FROM Tab1 order by id", conn)


        DataAdapter1 = New OleDbDataAdapter(command)
        Dim cb As OleDbCommandBuilder = New OleDbCommandBuilder(DataAdapter1)
        DataSet1 = New DataSet
        DataAdapter1.Fill(DataSet1, "Tab1")
        BindingSource1 = New BindingSource(DataSet1, "Tab1")
        ' A new BindingSource starts at position 0, so Label2 shows HijriID from the row with the
        ' lowest id; if there are no rows, the label is empty.
        Label2.DataBindings.Add("Text", BindingSource1, "HijriID", True, DataSourceUpdateMode.OnPropertyChanged, "")
    End Sub
    ''' <summary>
    ''' Manual print. It fills the same report fields as PrintLabel.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim rptf As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text7")
            Dim rpfc1 As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text1")
            Dim rpfc2 As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text2")

            Dim rpfc5 As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text5")
            Dim rpfc6 As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text6")
            Dim rpfs As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text9")
            Dim rpfc3 As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text3")
            Dim rpfc4 As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text4")

            rptf.Text = MDIParent1.TextBox1.Text
            rpfc1.Text = saderwared3.TextBox21.Text
            rpfc2.Text = TextBox1.Text
            rpfc5.Text = "*" & saderwared3.TextBox13.Text.Trim & "*"
            ' Reads the status label directly, whereas PrintLabel uses the copy in Label4.
            rpfc6.Text = MDIParent1.ToolStripStatusLabel14.Text
            rpfs.Text = saderwared3.TextBox13.Text
            rpfc3.Text = MDIParent1.ToolStripStatusLabel6.Text
            rpfc4.Text = MDIParent1.Label1.Text

            ' Prints one copy, uncollated, for pages 0 to 100.
            rpt.PrintToPrinter(1, False, 0, 100)

        Catch ex As Exception
            ' A missing report object or a printer failure only shows a message; the notice keeps
            ' running.
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Automatic print called from Shown. Errors are shown in a message box, so the slide-out still
    ''' follows.
    ''' </summary>
    Sub PrintLabel()
        Try
            Dim rptf As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text7")
            Dim rpfc1 As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text1")
            Dim rpfc2 As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text2")

            Dim rpfc5 As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text5")
            Dim rpfc6 As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text6")
            Dim rpfs As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text9")
            Dim rpfc3 As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text3")
            Dim rpfc4 As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("Text4")

            rptf.Text = MDIParent1.TextBox1.Text
            rpfc1.Text = saderwared3.TextBox21.Text
            rpfc2.Text = TextBox1.Text
            rpfc5.Text = "*" & saderwared3.TextBox13.Text.Trim & "*"
            ' Label4 holds the value copied from ToolStripStatusLabel14 in Shown.
            rpfc6.Text = Label4.Text
            rpfs.Text = saderwared3.TextBox13.Text
            rpfc3.Text = MDIParent1.ToolStripStatusLabel6.Text
            rpfc4.Text = MDIParent1.Label1.Text

            rpt.PrintToPrinter(1, False, 0, 100)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub


End Class
