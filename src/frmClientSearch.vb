Public Class frmClientSearch
    ''' <summary>
    ''' Each filled box adds one "like ?" condition and its value, in the same order, because OleDb
    ''' binds the values by position. Empty boxes add nothing, so with all boxes empty every client
    ''' is listed.
    ''' </summary>
    Private Sub ShowGrid()
        Try
            Dim query As String = "select * from clientmaster where 1=1 "
            Dim values As New List(Of Object)
            If txtname.Text <> "" Then
                query = query & " and clientname like ? "
                values.Add("%" & txtname.Text & "%")
            End If
            If txtmobileno.Text <> "" Then
                query = query & " and mobileno like ? "
                values.Add("%" & txtmobileno.Text & "%")
            End If
            If txtcity.Text <> "" Then
                query = query & " and city like ? "
                values.Add("%" & txtcity.Text & "%")
            End If
            query = query & " order by clientname"
            Dim dt As New DataTable
            da = New OleDb.OleDbDataAdapter(query, con)
            For Each v As Object In values
                da.SelectCommand.Parameters.AddWithValue("?", v)
            Next
            da.Fill(dt)
            lblcount.Text = dt.Rows.Count.ToString & " Records"
            dgclient.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, , "Error")
        End Try
    End Sub
    Private Sub frmClientSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowGrid()
    End Sub
    Private Sub cmdsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsearch.Click
        ShowGrid()
    End Sub
    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
End Class
