''' <summary>The folder report of reportshowID for outgoing records.</summary>
Public Class reportIDsader
    Inherits reportshowID

    Public Sub New()
        Name = "reportIDsader"
        RecordType = "صادر"
        Text = "الطباعة بالمجلد - الصادر"
    End Sub
End Class
