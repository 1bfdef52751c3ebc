''' <summary>The folder report of reportshowID for outgoing records.</summary>
Public Class reportIDsader
    Inherits reportshowID

    Public Sub New()
        RecordType = "صادر"
        Text = "الطباعة بالمجلد - الصادر"
    End Sub
End Class
