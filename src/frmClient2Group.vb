Imports System.Data.OleDb
Public Class frmClient2Group
     ''' <summary>
     ''' pos holds the grid row last copied into the fields. n and i are loop counters shared by
     ''' several handlers, so each handler sets n before its loop.
     ''' </summary>
     Dim pos, n, i As Integer
    ''' <summary>
    ''' query is the SELECT that ShowGrid displays. Load, cmbmobile_TextChanged, Cancel and All
    ''' replace it, and later ShowGrid calls after Save or Delete reuse whichever filter was set
    ''' last.
    ''' </summary>
    Dim group, query As String
    ''' <summary>
    ''' Called with False in browse mode and True for Add or Edit, so the fields and list-transfer
    ''' buttons can only change a row while Save is available.
    ''' </summary>
    Public Sub EnableText(ByVal enable As Boolean)
        cmbclient.Enabled = enable
        cmbmobile.Enabled = enable
        txtstart.Enabled = enable
        dtpstart.Enabled = enable
        txtend.Enabled = enable
        dtpend.Enabled = enable
        lstfrom.Enabled = enable
        lstto.Enabled = enable
        cmdadd.Enabled = enable
        cmdaddall.Enabled = enable
        cmdremove.Enabled = enable
        cmdremoveall.Enabled = enable
    End Sub
    ''' <summary>
    ''' Save and Cancel always take the opposite state of New, Edit and Delete. cmdsave.Enabled
    ''' therefore also marks whether the form is in edit mode, and dggroup_Click reads it for that.
    ''' </summary>
    Public Sub EnableButton(ByVal enable As Boolean)
        cmdnew.Enabled = enable
        cmdedit.Enabled = enable
        cmdsave.Enabled = Not (enable)
        cmddelete.Enabled = enable
        cmdcancel.Enabled = Not (enable)
    End Sub
    ''' <summary>
    ''' Only lstto is emptied, so the full list of groups in lstfrom stays loaded. Clearing
    ''' cmbclient and txtend fires their TextChanged handlers, but both do nothing on empty text.
    ''' </summary>
    Public Sub ClearText()
        cmbclient.Text = ""
        cmbmobile.Text = ""
        txtstart.Clear()
        txtend.Clear()
        dtpstart.Text = Now.Date
        dtpend.Text = Now.Date
        lstto.Items.Clear()
    End Sub
    ''' <summary>
    ''' Both combos get one entry per clientmaster row in the same clientname order, so a client
    ''' name and its mobile number share the same index.
    ''' </summary>
    Public Sub FillClient()
        cmbclient.Items.Clear()
        com = New OleDbCommand("select * from clientmaster order by clientname", con)
        dr = com.ExecuteReader
        While dr.Read
            cmbclient.Items.Add(dr.Item("clientname"))
            cmbmobile.Items.Add(dr.Item("mobileno"))
        End While
        dr.Close()

    End Sub
    ''' <summary>
    ''' Fixed groups come first, sorted by name, and variable groups follow, sorted separately. A
    ''' name present in both tables is listed twice.
    ''' </summary>
    Public Sub FillLstFrom()
        lstfrom.Items.Clear()
        com = New OleDbCommand("select * from FixedGroup order by groupname", con)
        dr = com.ExecuteReader
        While dr.Read
            lstfrom.Items.Add(dr.Item("groupname"))

        End While
        ' The first reader is closed before the second query runs on the same connection through
        ' the shared com and dr.
        dr.Close()
        com = New OleDbCommand("select * from VariableGroup order by groupname", con)
        dr = com.ExecuteReader
        While dr.Read
            lstfrom.Items.Add(dr.Item("groupname"))

        End While
        dr.Close()
    End Sub
    ''' <summary>
    ''' Order matters here. query must be set before ShowGrid, and the client list must be loaded
    ''' before a preset client is shown.
    ''' </summary>
    Private Sub frmClient2Group_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            query = "select ClientName,MobileNo,GroupName,StartDate,EndDate from groupclient order by clientname,GroupName"
            Call ShowGrid()
            Call FillClient()

            Call EnableText(False)
            Call EnableButton(True)
            Call ClearText()
            Call FillLstFrom()
            ' When a client was passed in, setting cmbclient.Text looks up its mobile number, and
            ' setting cmbmobile.Text then narrows the grid to that client's rows.
            If (CliName <> "") And (MobNo <> "") Then
                cmbclient.Text = CliName
                cmbmobile.Text = MobNo
            End If

        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' A new DataTable is filled on every call, so the grid and the count label (for example "12
    ''' Records") always match the current query. On an error the message is shown and the previous
    ''' grid source is left in place.
    ''' </summary>
    Private Sub ShowGrid()
        Try
            Dim dt As DataTable
            dt = New DataTable
            da = New OleDbDataAdapter(query, con)
            da.Fill(dt)
            lblcount.Text = dt.Rows.Count & " Records"
            dggroup.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub cmdnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnew.Click
        Call EnableText(True)
        Call EnableButton(False)
        Call ClearText()
        cmbclient.Focus()

    End Sub

    ''' <summary>
    ''' Edit needs a client already chosen, normally by clicking a grid row. The client combo is
    ''' locked so Save works on the same client's rows, while mobile, dates and groups stay
    ''' editable.
    ''' </summary>
    Private Sub cmdedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdedit.Click
        If cmbclient.Text <> "" Then
            Call EnableText(True)
            Call EnableButton(False)
            cmbclient.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Save replaces the client's group list for the chosen dates with the contents of lstto. If
    ''' lstto is empty, only the delete runs, so the client's rows for those dates are removed.
    ''' </summary>
    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        Try
            n = lstto.Items.Count
            ' The client's rows for these dates are the set lstto was loaded from, so a group
            ' removed from the list is removed from the table too.
            com = New OleDbCommand("delete from groupclient where clientname=? and startdate=? and enddate=? ", con)
            ' OleDb binds the ? markers by position and ignores these names, so the values must be
            ' added in the same order as the markers.
            com.Parameters.AddWithValue("@clientname", cmbclient.Text)
            com.Parameters.AddWithValue("@startdate", txtstart.Text)
            com.Parameters.AddWithValue("@enddate", txtend.Text)
            com.ExecuteNonQuery()

            ' Each group row is deleted for this client whatever its dates, then reinserted with
            ' the current dates. A client therefore ends up with one date range per group. For
            ' example, with lstto = A,B and saved rows A,C, the first delete removes A and C, and
            ' the loop inserts A and B.
            For i = 0 To n - 1
                group = lstto.Items.Item(i).ToString
                com = New OleDbCommand("delete from groupclient where clientname='" & Replace(cmbclient.Text, "'", "''") & "' and groupname='" & Replace(group, "'", "''") & "' ", con)
                com.ExecuteNonQuery()
                ' The values follow the table's column order (client, mobile, group, start, end,
                ' flag). Quotes are doubled so names containing an apostrophe do not end the SQL
                ' string.
                com = New OleDbCommand("insert into groupclient values('" & Replace(cmbclient.Text, "'", "''") & "','" & Replace(cmbmobile.Text, "'", "''") & "','" & Replace(group, "'", "''") & "','" & Replace(txtstart.Text, "'", "''") & "','" & Replace(txtend.Text, "'", "''") & "',True) ", con)
                com.ExecuteNonQuery()
            Next i
            MsgBox("Record Saved", MsgBoxStyle.OkOnly, "Insert Record")
            Call ClearText()
            Call EnableText(False)
            Call EnableButton(True)
            Call ShowGrid()
        Catch ex As Exception
            ' On an error the reset calls above are skipped, so the form stays in edit mode with
            ' the typed values.
            MsgBox(ex.Message & ex.StackTrace, MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        ' Clearing the passed-in client stops the next opening of the form from preloading it.
        CliName = ""
        MobNo = ""
        Me.Close()
    End Sub

    Private Sub cmddelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelete.Click
        Try
            ' Every group row of this client with exactly these date texts is removed. The button
            ' mode is left unchanged.
            com = New OleDbCommand("delete from groupclient where clientname='" & Replace(cmbclient.Text, "'", "''") & "' and startdate='" & Replace(txtstart.Text, "'", "''") & "' and enddate='" & Replace(txtend.Text, "'", "''") & "' ", con)
            com.ExecuteNonQuery()
            MsgBox("Record Deleted", MsgBoxStyle.OkOnly, "Delete Record")
            Call ClearText()
            Call ShowGrid()

        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Selected groups already in lstto are skipped, so the target list never holds the same group
    ''' twice.
    ''' </summary>
    Private Sub cmdadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdadd.Click
        n = lstfrom.SelectedItems.Count
        For i = 0 To n - 1
            If (lstto.Items.Contains(lstfrom.SelectedItems.Item(i))) Then
            Else
                lstto.Items.Add(lstfrom.SelectedItems.Item(i))
            End If
        Next
        lblcnt.Text = lstto.Items.Count
        lstfrom.ClearSelected()
    End Sub

    Private Sub cmdaddall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdaddall.Click
        n = lstfrom.Items.Count
        For i = 0 To n - 1
            If (lstto.Items.Contains(lstfrom.Items.Item(i))) Then
            Else
                ' Unlike Add, the item is stored as its string form.
                lstto.Items.Add(lstfrom.Items.Item(i).ToString)
            End If
        Next
        lblcnt.Text = lstto.Items.Count
    End Sub

    Private Sub cmdremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdremove.Click
        n = lstto.SelectedItems.Count
        For i = 0 To n - 1
            ' RemoveAt on SelectedIndex always removes the lowest selected item, and the remaining
            ' selections shift with their items. For example, with items 1 and 3 selected, item 1
            ' goes first, item 3 moves to index 2 and is removed next.
            lstto.Items.RemoveAt(lstto.SelectedIndex)
        Next
        lstto.ClearSelected()
        lblcnt.Text = lstto.Items.Count

    End Sub

    Private Sub cmdremoveall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdremoveall.Click
        lstto.Items.Clear()
        lblcnt.Text = lstto.Items.Count
    End Sub

    Private Sub dggroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dggroup.Click
        ' Rows are copied into the fields only while Save is disabled, so clicking the grid during
        ' Add or Edit leaves the typed values alone.
        ' Only a saved row is read: an empty grid has no current row, or only its new-row slot.
        If cmdsave.Enabled = False AndAlso dggroup.CurrentRowIndex >= 0 AndAlso dggroup.CurrentRowIndex < CType(dggroup.DataSource, DataTable).Rows.Count Then
            pos = dggroup.CurrentRowIndex
            ' The row's dates are taken first: setting the client text fires
            ' cmbclient_TextChanged, which fills the mobile number and in turn narrows the grid.
            ' Columns 3 and 4 follow the SELECT order (ClientName, MobileNo, GroupName, StartDate,
            ' EndDate), so changing that query shifts these indexes.
            Dim startdate As String = dggroup.Item(pos, 3), enddate As String = dggroup.Item(pos, 4)
            cmbclient.Text = (dggroup.Item(pos, 0))



            ' Errors raised while setting the dates, including those from the lstto reload they
            ' trigger, are ignored so the grid click still completes.
            Try

                ' txtstart is set before txtend because txtend_TextChanged reloads lstto only when
                ' both dates are filled.
                txtstart.Text = startdate
                txtend.Text = enddate

            Catch ex As Exception

            End Try
        End If

    End Sub
    Private Sub cmbclient_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbclient.TextChanged
        If (cmbclient.Text <> "") Then
            ' Only an exact name match fills the mobile number. A partial name typed so far leaves
            ' the mobile field unchanged.
            com = New OleDbCommand("select * from clientmaster where clientname='" & Replace(cmbclient.Text, "'", "''") & "' ", con)
            dr = com.ExecuteReader
            Dim found As Boolean = dr.Read
            Dim mobile As String = If(found, dr.Item("mobileno"), "")
            ' The reader is closed before cmbmobile.Text is set, because that raises
            ' cmbmobile_TextChanged, which runs ShowGrid on the same connection.
            dr.Close()
            If found Then
                cmbmobile.Text = mobile
            End If
        End If
    End Sub

    Private Sub cmbmobile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbmobile.TextChanged
        ' The grid is narrowed only when both client and mobile are known, and the filter stays in
        ' query until Cancel or All resets it.
        If (cmbclient.Text <> "") And (cmbmobile.Text <> "") Then
            query = "Select ClientName,MobileNo,GroupName,StartDate,EndDate from groupclient where clientname='" & Replace(cmbclient.Text, "'", "''") & "' and mobileno='" & Replace(cmbmobile.Text, "'", "''") & "' order by clientname "
            Call ShowGrid()
        End If

    End Sub

    ''' <summary>
    ''' Cancel returns to browse mode and to the unfiltered grid of all client-group rows. The All
    ''' button does the same.
    ''' </summary>
    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        CliName = ""
        MobNo = ""
        Call ClearText()
        Call EnableButton(True)
        Call EnableText(False)
        query = "select ClientName,MobileNo,GroupName,StartDate,EndDate from groupclient order by clientname,GroupName"
        Call ShowGrid()
        Label1.Focus()
    End Sub

    Private Sub dtpstart_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpstart.CloseUp
        ' The picked date is copied as the picker's text, and that text is what Save stores and
        ' later matches against.
        txtstart.Text = dtpstart.Text
    End Sub

    Private Sub dtpend_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpend.CloseUp
        ' Setting txtend fires txtend_TextChanged, which reloads lstto. Picking only the start
        ' date does not reload it.
        txtend.Text = dtpend.Text
    End Sub

    Private Sub txtend_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtend.TextChanged

        ' lstto is rebuilt from the saved groups for this client and these exact date texts, so a
        ' date written in another format matches nothing. The separate com1 and dr1 keep this
        ' query apart from the shared com and dr.
        If (cmbclient.Text <> "") And (txtstart.Text <> "") And (txtend.Text <> "") Then
            lstto.Items.Clear()
            com1 = New OleDbCommand("select * from groupclient where clientname='" & Replace(cmbclient.Text, "'", "''") & "' and startdate='" & Replace(txtstart.Text, "'", "''") & "' and enddate='" & Replace(txtend.Text, "'", "''") & "' order by groupname ", con)
            dr1 = com1.ExecuteReader
            While dr1.Read
                lstto.Items.Add(dr1.Item("groupname"))
            End While
            dr1.Close()
            lblcnt.Text = lstto.Items.Count
        End If
    End Sub

    Private Sub cmdall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdall.Click
        CliName = ""
        MobNo = ""
        Call ClearText()
        Call EnableButton(True)
        Call EnableText(False)
        query = "select ClientName,MobileNo,GroupName,StartDate,EndDate from groupclient order by clientname,GroupName"
        Call ShowGrid()
        Label1.Focus()
    End Sub
End Class
