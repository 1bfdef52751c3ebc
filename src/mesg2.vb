''' <summary>
''' The notice after a save in wared2: it shows a title, a message and an image, slides in at the
''' screen's corner, prints the saved record's label when setting e is on, slides out and closes.
''' mesgsader212, mesgsader2 and mesgtsded2 are the same notice with their own label, or none.
''' </summary>
Public Class mesg2
    Dim SlideSpeed As Integer = 2
    Dim SlideWait As Integer = 5000
    Dim SideMargin As Integer = 10

    Public Sub New(ByVal Title As String, ByVal Message As String, Optional ByVal Image As Image = Nothing)
        InitializeComponent()
        lblTitle.Text = Title
        lblMessage.Text = Message
        pctImage.Image = Image
        pctImage.Visible = Image IsNot Nothing
    End Sub

    ''' <summary>Runs on Shown, not Load: Mono maps a form only after Load returns.</summary>
    Private Sub mesg2_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Arabic UI cultures put the notice in the left corner, others in the right one.
        If System.Threading.Thread.CurrentThread.CurrentUICulture.EnglishName.StartsWith("Arabic") Then
            Me.Left = SideMargin
        Else
            Me.Left = Screen.PrimaryScreen.Bounds.Width - Me.Width - SideMargin
        End If
        Me.Top = Screen.PrimaryScreen.Bounds.Height
        Show()
        Refresh()
        Dim shown As Integer = Screen.PrimaryScreen.WorkingArea.Height - Me.Height - SideMargin
        For y As Integer = Screen.PrimaryScreen.Bounds.Height To shown Step -2
            Me.Top = y
            Wait(SlideSpeed)
        Next
        PrintLabel()
        Wait(SlideWait)
        For y As Integer = shown To Screen.PrimaryScreen.Bounds.Height Step 2
            Me.Top = y
            Wait(SlideSpeed)
        Next
        Me.Close()
    End Sub

    ''' <summary>Prints the label of the record just saved in wared2 when its CheckBox1 (setting e) is on.</summary>
    Protected Overridable Sub PrintLabel()
        If wared2.CheckBox1.Checked Then wared2.barcode()
    End Sub

    ''' <summary>Keeps the notice painting while it waits.</summary>
    Private Sub Wait(ByVal interval As Integer)
        Dim sw As Stopwatch = Stopwatch.StartNew()
        Do While sw.ElapsedMilliseconds < interval
            Application.DoEvents()
        Loop
    End Sub
End Class
