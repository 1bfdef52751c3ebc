''' <summary>
''' Acts as a menu form in which each button opens one other form as a modal dialog, but only after
''' a permission check for the user held in fusername. Each gated handler first calls clog.isadmin.
''' An admin goes straight to the dialog, while any other user must pass one clslogin check tied to
''' that button. A False result shows an exclamation message box and exits without opening anything.
''' Exceptions that reach a handler are shown as a message instead of ending it. Some handlers close
''' the shared conn before opening, and both the Escape key and Button7 hand control back to
''' MDIParent1.
''' </summary>
Public Class Options
    ''' <summary>
    ''' This single clslogin instance is reused by every handler for both the admin check and the
    ''' per-button check; each click queries it again, so this form caches no permission result.
    ''' </summary>
    Dim clog As New clslogin
    ''' <summary>
    ''' Button1 opens Form1, and non-admins need cannumber1 to return True. The admin branch and the
    ''' non-admin branch repeat the same dialog code, so a change to what the button opens must be
    ''' made in both.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If clog.isadmin(fusername) Then
            Try
                Form1.ShowDialog()
            Catch exp As Exception
                ' ShowDialog blocks until Form1 closes; an exception that reaches this handler is
                ' reported by its message, and the menu stays open.
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            ' The message box and Exit Sub share one line after Then, so both run only when the
            ' check returns False; every later gated button uses the same pattern.
            If clog.cannumber1(fusername) = False Then MsgBox("لايوجد تصريح ", MsgBoxStyle.Exclamation, "لايوجد تصريح") : Exit Sub
            Try
                Form1.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Button2 opens barcodesiting, and non-admins need canbarcode.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If clog.isadmin(fusername) Then
            Try
                barcodesiting.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            If clog.canbarcode(fusername) = False Then MsgBox("لايوجد تصريح ", MsgBoxStyle.Exclamation, "لايوجد تصريح") : Exit Sub
            Try
                barcodesiting.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Button3 opens buckup2, and non-admins need canbukup2, which is a different check from the
    ''' canbukup used by Button10.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        If clog.isadmin(fusername) Then
            Try

                buckup2.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            If clog.canbukup2(fusername) = False Then MsgBox("لايوجد تصريح ", MsgBoxStyle.Exclamation, "لايوجد تصريح") : Exit Sub
            Try
                buckup2.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Button5 opens idcorect, and non-admins need cannumber2.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        If clog.isadmin(fusername) Then
            Try
                idcorect.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            If clog.cannumber2(fusername) = False Then MsgBox("لايوجد تصريح ", MsgBoxStyle.Exclamation, "لايوجد تصريح") : Exit Sub
            Try
                idcorect.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Button4 opens adduser2, and non-admins need canwatch.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If clog.isadmin(fusername) Then
            Try

                adduser2.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            If clog.canwatch(fusername) = False Then MsgBox("لايوجد تصريح ", MsgBoxStyle.Exclamation, "لايوجد تصريح") : Exit Sub
            Try
                adduser2.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Button6 opens editeuser2, and non-admins need canupdateps.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        If clog.isadmin(fusername) Then
            Try
                ' conn is closed before the dialog opens, in both branches, so the dialog always
                ' starts with the shared connection closed.
                conn.Close()
                editeuser2.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            If clog.canupdateps(fusername) = False Then MsgBox("لايوجد تصريح ", MsgBoxStyle.Exclamation, "لايوجد تصريح") : Exit Sub
            Try
                conn.Close()
                editeuser2.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Closes this menu and shows MDIParent1 with no permission check, following the same return
    ''' path that the Escape key takes in ProcessCmdKey.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        Close()
        MDIParent1.Show()
    End Sub

    ''' <summary>
    ''' Button8 opens serch_subject, and non-admins need asdd5.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        If clog.isadmin(fusername) Then
            Try

                serch_subject.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            If clog.asdd5(fusername) = False Then MsgBox("لايوجد تصريح ", MsgBoxStyle.Exclamation, "لايوجد تصريح") : Exit Sub
            Try

                serch_subject.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Button9 opens serch_id, and non-admins need printt.
    ''' </summary>
    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        If clog.isadmin(fusername) Then
            Try

                serch_id.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            If clog.printt(fusername) = False Then MsgBox("لايوجد تصريح ", MsgBoxStyle.Exclamation, "لايوجد تصريح") : Exit Sub
            Try

                serch_id.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Button10 opens serch_id2, and non-admins need canbukup.
    ''' </summary>
    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        If clog.isadmin(fusername) Then
            Try

                serch_id2.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            If clog.canbukup(fusername) = False Then MsgBox("لايوجد تصريح ", MsgBoxStyle.Exclamation, "لايوجد تصريح") : Exit Sub
            Try

                serch_id2.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Button11 opens serch_total, and non-admins need printt1.
    ''' </summary>
    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
        If clog.isadmin(fusername) Then
            Try

                serch_total.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            If clog.printt1(fusername) = False Then MsgBox("لايوجد تصريح ", MsgBoxStyle.Exclamation, "لايوجد تصريح") : Exit Sub
            Try

                serch_total.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Button12 handles warededite2 according to its state instead of always calling ShowDialog. A
    ''' form not yet created opens modally, a minimized one is maximized, and any other existing one
    ''' is brought to the front. Non-admins need canedit, and the denial text differs from that of
    ''' most other buttons.
    ''' </summary>
    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        If clog.isadmin(fusername) Then
            Try

                If Not warededite2.Created And Not warededite2.Created Then
                    warededite2.ShowDialog()
                Else
                    ' This branch runs only when the form already exists; setting Maximized rather
                    ' than Normal means a minimized window comes back at full size.
                    If warededite2.WindowState = FormWindowState.Minimized Then
                        warededite2.WindowState = FormWindowState.Maximized
                    Else
                        warededite2.Activate()

                    End If

                End If
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            If clog.canedit(fusername) = False Then MsgBox("لايوجد تصريح بالاضافة", MsgBoxStyle.Exclamation, "لايوجد تصريح") : Exit Sub
            Try

                If Not warededite2.Created And Not warededite2.Created Then
                    warededite2.ShowDialog()
                Else
                    If warededite2.WindowState = FormWindowState.Minimized Then
                        warededite2.WindowState = FormWindowState.Maximized
                    Else
                        warededite2.Activate()

                    End If

                End If
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Button14 repeats Button12's create, restore and activate logic for saderedit2. Non-admins
    ''' need asdd3, and the same longer denial text is shown.
    ''' </summary>
    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click
        If clog.isadmin(fusername) Then
            Try

                If Not saderedit2.Created And Not saderedit2.Created Then
                    saderedit2.ShowDialog()
                Else
                    If saderedit2.WindowState = FormWindowState.Minimized Then
                        saderedit2.WindowState = FormWindowState.Maximized
                    Else
                        saderedit2.Activate()

                    End If

                End If
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            If clog.asdd3(fusername) = False Then MsgBox("لايوجد تصريح بالاضافة", MsgBoxStyle.Exclamation, "لايوجد تصريح") : Exit Sub
            Try

                If Not saderedit2.Created And Not saderedit2.Created Then
                    saderedit2.ShowDialog()
                Else
                    If saderedit2.WindowState = FormWindowState.Minimized Then
                        saderedit2.WindowState = FormWindowState.Maximized
                    Else
                        saderedit2.Activate()

                    End If

                End If
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Button16 opens reportshowdate, and non-admins need canpic.
    ''' </summary>
    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click
        If clog.isadmin(fusername) Then
            Try
                conn.Close()
                ' Closing the form first means that a copy already shown non-modally goes away
                ' before ShowDialog, which throws on a form that is already visible; if the form
                ' is not open, Close has no visible effect.
                reportshowdate.Close()
                reportshowdate.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            If clog.canpic(fusername) = False Then MsgBox("لايوجد تصريح ", MsgBoxStyle.Exclamation, "لايوجد تصريح") : Exit Sub
            Try
                conn.Close()
                reportshowdate.Close()
                reportshowdate.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Button17 opens reportshowID with the same close-then-show order. Non-admins need cansave,
    ''' the same check Button19 uses, so one permission controls both reports.
    ''' </summary>
    Private Sub Button17_Click(sender As System.Object, e As System.EventArgs) Handles Button17.Click
        If clog.isadmin(fusername) Then
            Try
                conn.Close()
                reportshowID.Close()
                reportshowID.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            If clog.cansave(fusername) = False Then MsgBox("لايوجد تصريح ", MsgBoxStyle.Exclamation, "لايوجد تصريح") : Exit Sub
            Try
                conn.Close()
                reportshowID.Close()
                reportshowID.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Button18 opens serchIDnachonalty, and non-admins need serchid.
    ''' </summary>
    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        If clog.isadmin(fusername) Then
            Try

                serchIDnachonalty.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            If clog.serchid(fusername) = False Then MsgBox("لايوجد تصريح ", MsgBoxStyle.Exclamation, "لايوجد تصريح") : Exit Sub
            Try

                serchIDnachonalty.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Runs before normal key handling for this form, so it sees Enter and Escape whichever control
    ''' has focus.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' The message's WParam is compared with Keys.Enter rather than keyData, so held modifier
        ' keys do not stop the match. Enter in a TextBox becomes a Tab, which moves focus to the
        ' next control, and returning True keeps the Enter from reaching the box. Enter on any
        ' other control falls through to the base call.
        Select Case msg.WParam.ToInt32()
            Case Keys.Enter
                If TypeOf Me.ActiveControl Is TextBox Then
                    SendKeys.Send("{Tab}")
                    Return True
                End If

        End Select
        ' keyData includes modifier flags, so only a plain Escape matches. Escape closes conn,
        ' shows MDIParent1 and disposes this form; the case has no Return, so execution still
        ' continues to the base call below.
        Select Case keyData
            Case Keys.Escape ' אם הכפתור ESC לחוץ
                Me.Refresh()
                conn.Close()
                MDIParent1.Show()
                Me.Dispose()

        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    ''' <summary>
    ''' Disables the maximize box so the user cannot maximize the menu from its title bar.
    ''' </summary>
    Private Sub Options_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.MaximizeBox = False
    End Sub

    ''' <summary>
    ''' Button19 opens reportIDsader with the same conn-close and form-close steps as Button16 and
    ''' Button17, and non-admins need cansave.
    ''' </summary>
    Private Sub Button19_Click(sender As System.Object, e As System.EventArgs) Handles Button19.Click
        If clog.isadmin(fusername) Then
            Try
                conn.Close()
                reportIDsader.Close()
                reportIDsader.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            If clog.cansave(fusername) = False Then MsgBox("لايوجد تصريح ", MsgBoxStyle.Exclamation, "لايوجد تصريح") : Exit Sub
            Try
                conn.Close()
                reportIDsader.Close()
                reportIDsader.ShowDialog()
            Catch exp As Exception
                MessageBox.Show(exp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
End Class
