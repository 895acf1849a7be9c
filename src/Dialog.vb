''' <summary>
''' Acts as a trial gate: on load it reads the ActiveLock control's last-run date, run counter and
''' used days, and disables the demo button if the clock was set back or a limit is passed. The demo
''' and register buttons open frmMain or Dialog1 and hide this form. A successful registration event
''' ends the application.
''' </summary>
Public Class Dialog

    Private Sub Dialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each check only disables the button and never re-enables it, so any single failing check
        ' blocks the demo.
        If (AxActiveLock1.LastRunDate > System.DateTime.Now) Then
            MsgBox("Brasatix SMS Manager Demo has detected that you've changed the clock backwards!")
            cmddemo.Enabled = False
        End If

        ' The limit is strict: a Counter of 50 keeps the demo enabled, and 51 disables it.
        If (AxActiveLock1.Counter > 50) Then
            cmddemo.Enabled = False

        End If

        lblusedtimes.Text = "Use " & AxActiveLock1.Counter & " of 50."

        ' A UsedDays of 15 is still allowed, and 16 blocks the demo.
        If (AxActiveLock1.UsedDays > 15) Then
            cmddemo.Enabled = False

        End If

        lbluseddays.Text = "Used Days " & AxActiveLock1.UsedDays & " of 15."

    End Sub

    Private Sub cmddemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddemo.Click

        ObjMain = New frmMain
        ObjMain.Show()
        Me.Hide()


    End Sub

    Private Sub cmdregister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdregister.Click

        Dia1 = New Dialog1
        Dia1.Show()
        Me.Hide()

    End Sub

    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        Application.Exit()
    End Sub

    Private Sub AxActiveLock1_Registration(ByVal sender As System.Object, ByVal e As Axactivelock1884.__ActiveLock_RegistrationEvent) Handles AxActiveLock1.Registration

        If (e.wasSuccessful) Then

            MsgBox("Thank you for registering. Please restart now.", MsgBoxStyle.Information, _
                "Thank You!")

            ' Exits after success because the message asks the user to restart the application.
            Application.Exit()

        End If

    End Sub
End Class
