''' <summary>The notice after a save in sader2; sader2.barcode checks setting e itself.</summary>
Public Class mesgsader212
    Inherits mesg2

    Public Sub New(ByVal Title As String, ByVal Message As String, Optional ByVal Image As Image = Nothing)
        MyBase.New(Title, Message, Image)
    End Sub

    Protected Overrides Sub PrintLabel()
        sader2.barcode()
    End Sub
End Class
