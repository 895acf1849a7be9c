Public Class frmAssignCredit
    Private Sub dtpstart_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpstart.CloseUp
        ' The picker uses Short format, so the text box gets the short-date text in the current
        ' culture, the same text Client Management stores.
        txtstart.Text = dtpstart.Text
    End Sub
    Private Sub dtpend_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpend.CloseUp
        txtend.Text = dtpend.Text
    End Sub
    Private Sub cmdassign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdassign.Click
        Try
            If txtstart.Text = "" Then
                MsgBox("Please Enter Start Date.", , "Start Date")
                txtstart.Focus()
                Exit Try
            End If
            If txtend.Text = "" Then
                MsgBox("Please Enter End Date.", , "End Date")
                txtend.Focus()
                Exit Try
            End If
            ' CheckActiveClients reads the dates back with CDate, so text that is no date is
            ' refused here.
            If Not IsDate(txtstart.Text) Or Not IsDate(txtend.Text) Then
                MsgBox("Please Enter Valid Date.", , "Incorrect")
                Exit Try
            End If
            ' There is no where clause: every client gets the same dates and credit. The values
            ' bind by position in the order of the question marks. Val turns empty or
            ' non-numeric credit into 0, as Client Management does.
            com = New OleDb.OleDbCommand("update clientmaster set startdate=?,enddate=?,misscallcredit=? ", con)
            com.Parameters.AddWithValue("@startdate", txtstart.Text)
            com.Parameters.AddWithValue("@enddate", txtend.Text)
            com.Parameters.AddWithValue("@misscallcredit", Val(txtcredit.Text))
            com.ExecuteNonQuery()
            ' The active flags follow the new dates.
            CheckActiveClients()
            MsgBox("Record Updated", , "Update Record")
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, , "Error")
        End Try
    End Sub
    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
End Class
