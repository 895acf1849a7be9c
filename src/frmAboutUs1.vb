''' <summary>
''' Shows the running assembly's four-part version number in its label when loaded, and closes when
''' OK is clicked.
''' </summary>
Public Class frmAboutUs1

    Private Sub frmAboutUs1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblversion.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub

    Private Sub cmdok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdok.Click
        Me.Close()
    End Sub
End Class
