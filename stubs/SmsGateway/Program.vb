' Stand-in for the SMS gateway, a server that cannot be had here. It listens on 127.0.0.1 and does
' the gateway's work for the accounts given to it:
'   mono SmsGateway.exe PORT MOBILE:PASSWORD:BALANCE [MOBILE:PASSWORD:BALANCE ...]
' POST /api/balance.php (mobile, password) answers the balance, 1 for an unknown mobile, 2 for a
' wrong password. POST /api/msgSend.php (mobile, password, numbers, sender, msg as UTF-16 hex
' digits) checks the account (4, 5), the sender (16), the message (17), the numbers (15), the
' balance (2 when none is left, 3 when it is short), writes each delivered message to standard
' output, takes one unit per recipient off the balance and answers 1.
Module Program
    Class Account
        Public Password As String
        Public Balance As Integer
    End Class

    ReadOnly Accounts As New Dictionary(Of String, Account)

    Sub Main(ByVal args() As String)
        For Each given In args.Skip(1)
            Dim parts = given.Split(":"c)
            Accounts(parts(0)) = New Account With {.Password = parts(1), .Balance = CInt(parts(2))}
        Next
        Console.OutputEncoding = Text.Encoding.UTF8
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/api/")
        listener.Start()
        Console.WriteLine("SMS gateway listening on 127.0.0.1:" & args(0))
        Do
            Dim context = listener.GetContext()
            Dim body As String
            Using reader As New StreamReader(context.Request.InputStream)
                body = reader.ReadToEnd()
            End Using
            Dim reply = Answer(context.Request.Url.AbsolutePath, Form(body))
            Dim bytes = Text.Encoding.ASCII.GetBytes(reply)
            context.Response.ContentLength64 = bytes.Length
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub

    ''' <summary>The fields of a form body: name=value pairs joined by &amp;.</summary>
    Function Form(ByVal body As String) As Dictionary(Of String, String)
        Dim fields As New Dictionary(Of String, String)
        For Each pair In body.Split("&"c)
            Dim at = pair.IndexOf("="c)
            If at > 0 Then fields(pair.Substring(0, at)) = Uri.UnescapeDataString(pair.Substring(at + 1).Replace("+", " "))
        Next
        Return fields
    End Function

    Function Field(ByVal fields As Dictionary(Of String, String), ByVal name As String) As String
        Return If(fields.ContainsKey(name), fields(name), "")
    End Function

    Function Answer(ByVal path As String, ByVal fields As Dictionary(Of String, String)) As String
        Dim known = Accounts.ContainsKey(Field(fields, "mobile"))
        Dim account = If(known, Accounts(Field(fields, "mobile")), Nothing)
        Dim rightPassword = known AndAlso account.Password = Field(fields, "password")
        If path.EndsWith("/balance.php") Then
            If Not known Then Return "1"
            If Not rightPassword Then Return "2"
            Return account.Balance.ToString()
        End If
        If Not path.EndsWith("/msgSend.php") Then Return "-1"
        If Not known Then Return "4"
        If Not rightPassword Then Return "5"
        If Field(fields, "sender").Trim() = "" Then Return "16"
        Dim hex = Field(fields, "msg")
        If hex = "" Then Return "17"
        Dim numbers = Field(fields, "numbers").Split(","c).Select(Function(n) n.Trim()).ToList()
        If numbers.Any(Function(n) n = "" OrElse Not n.All(AddressOf Char.IsDigit)) Then Return "15"
        If account.Balance = 0 Then Return "2"
        If account.Balance < numbers.Count Then Return "3"
        Dim message As New Text.StringBuilder
        For i = 0 To hex.Length - 4 Step 4
            message.Append(ChrW(Convert.ToInt32(hex.Substring(i, 4), 16)))
        Next
        For Each number In numbers
            Console.WriteLine("to " & number & " from " & Field(fields, "sender") & ": " & message.ToString())
        Next
        account.Balance -= numbers.Count
        Return "1"
    End Function
End Module
