' Checks user credentials and per-user permission flags against the fusers table, and updates
' stored passwords. Every method builds its own OleDbCommand on the connection conn, opens conn
' only when it is closed and never closes it, so the connection stays open between calls. Each
' check counts matching rows and returns True when at least one row has the given name and the
' named flag column true. isuser instead matches the name plus the password passed through en with
' a fixed key, and updps stores a password transformed by the same call, so a changed password
' keeps passing isuser only while both use the same function and key.
Imports System.Data.OleDb

''' <summary>
''' Holds no fields; every method depends only on conn and the table contents.
''' </summary>
Public Class clslogin
    ''' <summary>
    ''' ps never reaches the query directly: fpass is compared with what en returns for ps and the
    ''' fixed key, so stored passwords must be in that transformed form.
    ''' </summary>
    Public Function isuser(ByVal un As String, ByVal ps As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and fpass=@fpass"
        ' If turns a Nothing user name into an empty string, so the parameter always gets a value;
        ' an empty name then matches only a row whose fuser is empty.
        cm.Parameters.AddWithValue("@fuser", If(un, String.Empty))
        ' Likewise a Nothing result from en becomes an empty string before binding.
        cm.Parameters.AddWithValue("@fpass", If(en(ps, "mykey"), String.Empty))
        ' Opening only when closed avoids an error from opening a connection that is already open,
        ' which is the state on every call after the first, since nothing here closes it.
        If conn.State = ConnectionState.Closed Then conn.Open()
        ' ExecuteScalar returns the count as an Object, compared late-bound with 0; a count of 2,
        ' from duplicate name and password rows, still gives True.
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Unlike isuser, the name is bound as given, with no Nothing substitution; this and every
    ''' other check except updps repeat the same count query against a different flag column.
    ''' </summary>
    Public Function isadmin(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        ' Only rows whose flag is true are counted, so an existing user with the flag false gives
        ' 0 and False, the same result as an unknown name.
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and isadmin=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function canuseapp(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and can_useapp=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function canadd(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and can_add=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function canadd2(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and can_add2=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function canedit(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and can_edit=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function candel(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and can_del=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function canupdateps(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and can_updateps=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function updps(ByVal un As String, ByVal ps As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        ' Every row with this user name is updated, so duplicate names all receive the new
        ' password.
        cm.CommandText = "update fusers set fpass=@fpass where fuser=@fuser"
        ' OLE DB binds parameters by position, not by name, so @fpass has to be added before
        ' @fuser to match their order in the UPDATE text; swapping these lines would set fpass to
        ' the user name and look for a row whose name equals the transformed password.
        cm.Parameters.AddWithValue("@fpass", en(ps, "mykey"))
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        ' False when no row has this user name, or on any exception from the update. An exception
        ' while opening the connection above is outside the Try and reaches the caller.
        Try
            ' ExecuteNonQuery gives the number of rows changed; one or more yields True.
            Return cm.ExecuteNonQuery() > 0
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' asdd, asdd3, asdd4 and asdd5 follow the same pattern on columns asd, asd3, asd4 and asd5,
    ''' each answered independently of the others.
    ''' </summary>
    Public Function asdd(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and asd=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function asdd3(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and asd3=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function asdd4(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and asd4=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' printt and printt1 test can_print and can_print1; the method names differ from the column
    ''' names, so the query text is what decides which flag a method reads.
    ''' </summary>
    Public Function printt(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and can_print=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function printt1(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and can_print1=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function asdd5(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and asd5=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function canbukup(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and can_bukup=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' canadd, canadd2 and canadd3 test three separate columns, so a user may hold any combination
    ''' of them.
    ''' </summary>
    Public Function canadd3(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and can_add3=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function canpic(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and can_pic=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function cansave(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and can_save=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function canwatch(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and can_watch=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function cannumber1(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and can_number1=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function canbarcode(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and can_barcode=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function cannumber2(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and can_number2=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function canbukup2(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and can_bukup2=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' The method shares its name with the column it tests; like the other checks it returns False
    ''' both when the flag is false and when un matches no row.
    ''' </summary>
    Public Function serchid(ByVal un As String) As Boolean
        Dim cm As New OleDbCommand("", conn)
        cm.CommandText = "select count(tid) from fusers where fuser=@fuser and serchid=true"
        cm.Parameters.AddWithValue("@fuser", un)
        If conn.State = ConnectionState.Closed Then conn.Open()
        If cm.ExecuteScalar > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
