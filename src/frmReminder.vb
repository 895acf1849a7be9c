''' <summary>
''' Lists every row of the reminderentry table in a read-only grid and can wipe the table. ShowGrid
''' refills a fresh DataTable through the shared connection con on load and again after each delete,
''' so the grid and record count always match the table.
''' </summary>
Public Class frmReminder

    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


#End Region

    Private Sub ShowGrid()

        Dim dt As New DataTable
        da = New OleDb.OleDbDataAdapter("select * from reminderentry order by todaydate", con)

        da.Fill(dt)

        ' The grid is read-only. Without a new-row slot, Mono's DataGrid can take the focus
        ' while the list is empty.
        dt.DefaultView.AllowNew = False

        dgreminder.DataSource = dt

        ' An empty table shows "0 Records"; three rows show "3 Records".
        lblcount.Text = dt.Rows.Count & " Records"

    End Sub

    Private Sub frmReminder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowGrid()
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub

    Private Sub cmddelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelete.Click
        Dim rs As DialogResult = MessageBox.Show("Are You Sure Want To Delete All Records ?", "Delete All", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Only No cancels; Yes goes on to the delete.
        If rs = DialogResult.No Then Exit Sub

        Dim str As String

        ' There is no WHERE clause, so every reminder row is removed.
        str = "delete * from reminderentry"
        com = New OleDb.OleDbCommand(str, con)
        com.ExecuteNonQuery()
        MsgBox("Deleted Successfully", MsgBoxStyle.OkOnly, "Complete")

        ShowGrid()

    End Sub
End Class
