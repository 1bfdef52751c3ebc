' Form that steers keyboard input: Enter inside a TextBox is turned into Tab to move focus, and
' Escape closes conn, shows MDIParent1 and disposes this form.
Imports System.Data.OleDb

Public Class code
    Private Sub code_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.Enter
                If TypeOf (Me.ActiveControl) Is TextBox Then
                    SendKeys.Send("{Tab}")
                    Return True
                End If
            Case Keys.Escape
                Me.Refresh()
                conn.Close()
                MDIParent1.Show()
                Me.Dispose()
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
        ' Reached for Escape and for Enter outside a TextBox, so in both cases the key is marked
        ' handled and goes no further.
        Return True
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
