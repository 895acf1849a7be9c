Public Class Dialog1

    Private Sub cmdregister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdregister.Click
        If Trim(txtkey.Text) = "" Then
            MsgBox("Please Enter Registration Key", MsgBoxStyle.OkOnly, "Register")
            txtkey.Focus()
            Exit Sub
        End If

        ' The licence control answers through its Registration event.
        AxActiveLock1.Register(Trim(txtkey.Text))
    End Sub

    Private Sub AxActiveLock1_Registration(ByVal sender As System.Object, ByVal e As Axactivelock1884.__ActiveLock_RegistrationEvent) Handles AxActiveLock1.Registration

        If (e.wasSuccessful) Then

            MsgBox("Thank you for registering. Please restart now.", MsgBoxStyle.Information, _
                "Thank You!")

            Application.Exit()
        Else
            MsgBox("The registration key was not accepted. SMS Manager stays a demo copy.", MsgBoxStyle.Exclamation, _
                "Register")
            txtkey.Focus()
        End If

    End Sub

    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The trial dialog hid itself when it opened this form; it comes back unless Demo has already
    ''' opened the main form, so a window is always left.
    ''' </summary>
    Private Sub Dialog1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If ObjMain Is Nothing AndAlso Dia IsNot Nothing Then
            Dia.Show()
        End If
    End Sub
End Class
