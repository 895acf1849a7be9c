Public Class frmSplash

    ''' <summary>
    ''' frmSplash is the main form, and the program ends when it closes, so it only hides once the
    ''' trial dialog is up.
    ''' </summary>
    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblversion.Text = "Version " & My.Application.Info.Version.ToString()
        AddHandler Application.ThreadException, AddressOf ShowError
    End Sub

    ''' <summary>
    ''' An error that a handler leaves uncaught gets the error dialog that Windows shows, with
    ''' Continue and Quit; Mono would otherwise end the program.
    ''' </summary>
    Private Sub ShowError(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
        If New ThreadExceptionDialog(e.Exception).ShowDialog() = DialogResult.Abort Then Application.Exit()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Dia = New Dialog
        Dia.Show()
        Me.Hide()
    End Sub
End Class
