''' <summary>
''' What every window shares: the connection to the register's database, the signed-in user and the
''' password encoding.
''' </summary>
Module Module1
    ''' <summary>The database file, in the program's folder.</summary>
    Public ReadOnly DataFile As String = Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location), "SaderWared.mdb")
    Public conn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DataFile)

    ''' <summary>The signed-in user's name, set by the login.</summary>
    Public fusername As String

    ''' <summary>
    ''' Encodes a password with a key the same way every time, so a stored password is compared in
    ''' its encoded form.
    ''' </summary>
    Public Function en(ByVal text As String, ByVal key As String) As String
        Using hash As New Security.Cryptography.HMACSHA256(Encoding.UTF8.GetBytes(key))
            Return Convert.ToBase64String(hash.ComputeHash(Encoding.UTF8.GetBytes(text & "")))
        End Using
    End Function

    Public Sub Close_conn()
        conn.Close()
    End Sub
End Module
