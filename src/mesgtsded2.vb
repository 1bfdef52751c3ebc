''' <summary>The notice after a settlement in tsded; it prints no label.</summary>
Public Class mesgtsded2
    Inherits mesg2

    Public Sub New(ByVal Title As String, ByVal Message As String, Optional ByVal Image As Image = Nothing)
        MyBase.New(Title, Message, Image)
    End Sub

    Protected Overrides Sub PrintLabel()
    End Sub
End Class
