''' <summary>
''' Lets the user pick Diet or Client mode and a title, then sets W_PARA and Title for the session
''' and saves both choices under the common application-data registry key. Load reads those saved
''' values back, so the form reopens with the last selection.
''' </summary>
Public Class frmSelectOdin
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region

    Dim s As String
    Private Sub cmdok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdok.Click

        If rbdiet.Checked = True Then
            W_PARA = 33259
            s = "Diet"
        Else
            W_PARA = 33442
            s = "Client"
        End If
        Title = txttitle.Text
        Application.CommonAppDataRegistry.SetValue("Odin", s)
        Application.CommonAppDataRegistry.SetValue("Title", txttitle.Text)
        Me.Close()

    End Sub

    Private Sub frmSelectOdin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            s = Application.CommonAppDataRegistry.GetValue("Odin")
            txttitle.Text = Application.CommonAppDataRegistry.GetValue("Title")

            ' A missing or unrecognised stored value falls back to Diet.
            If s = "Diet" Then
                rbdiet.Checked = True
            ElseIf s = "Client" Then
                rbclient.Checked = True
            Else
                rbdiet.Checked = True

            End If
        Catch ex As Exception

        End Try


    End Sub

End Class
