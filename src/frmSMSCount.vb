' Shows every row of the smscount table in a grid, ordered by entrydate, with a record count, and
' lets the user empty the table after confirming. Both load and delete go through ShowGrid, which
' reloads from the shared connection con.
Option Explicit On
Imports System
Imports System.Data
Imports System.Data.OleDb
Public Class frmSMSCount

    Private Sub ShowGrid()
        Dim dt As New DataTable
        da = New OleDb.OleDbDataAdapter("select * from smscount order by entrydate", con)
        da.Fill(dt)
        ' Read-only grid: without a new-row slot, Mono's DataGrid can take the focus while the
        ' list is empty.
        dt.DefaultView.AllowNew = False
        dgcount.DataSource = dt
        ' The count comes from the freshly filled table, so right after a delete it reads "0
        ' Records".
        lblcount.Text = dt.Rows.Count & " Records"
    End Sub

    Private Sub frmSMSCount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ShowGrid()

    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub

    Private Sub cmddelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelete.Click
        Dim rs As DialogResult = MessageBox.Show("Are You Sure Want To Delete All Records ?", "Delete All", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Only an explicit No skips the delete; Yes removes every row, since the statement has no
        ' filter.
        If rs = DialogResult.No Then
        Else
            com = New OleDb.OleDbCommand("delete * from smscount", con)
            com.ExecuteNonQuery()
            MsgBox("Deleted Successfully", MsgBoxStyle.OkOnly, "Complete")
            ' Reloading here keeps the grid and label in step with the now-empty table.
            Call ShowGrid()
        End If
    End Sub
End Class
