Public Class frmExpireMessage
    ''' <summary>
    ''' The number lives on the first line of Settings1.txt, where CheckExpire and
    ''' CheckInternetExpire read it.
    ''' </summary>
    Private Sub frmExpireMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim f As New IO.FileInfo(AppPath & "\Settings1.txt")
            If f.Exists = True Then
                Dim s As New IO.StreamReader(AppPath & "\Settings1.txt")
                txtmobileno.Text = s.ReadLine
                s.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, , "Error")
        End Try
    End Sub
    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        Try
            If Trim(txtmobileno.Text) = "" Then
                MsgBox("MobileNo Cannot be Null.", , "Can't Empty")
                txtmobileno.Focus()
                Exit Try
            End If
            ' Without an append flag the writer replaces the file, so the number is its first line.
            Dim sw As New IO.StreamWriter(AppPath & "\Settings1.txt")
            sw.WriteLine(Trim(txtmobileno.Text))
            sw.Close()
            MsgBox("Record Saved", , "Save Record")
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, , "Error")
        End Try
    End Sub
    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
End Class
