''' <summary>The editing window of warededite2 for the current year's outgoing records.</summary>
Public Class saderedit2
    Inherits warededite2

    Public Sub New()
        Name = "saderedit2"
        RecordType = "صادر"
        Text = "تعديل الصادر"
    End Sub
End Class
