''' <summary>
''' Maintains the FixedGroup table through a grid and an add, edit, save and cancel cycle. The form
''' is either browsing, where a grid click fills the boxes and Add, Edit and Delete are enabled, or
''' editing, where the boxes are enabled with Save and Cancel; EnableText and EnableButton switch
''' between the two, and cmdsave.Enabled is what tells the grid which mode is on. context tells Save
''' whether to insert or update, and flag carries checkAlready's answer back to Save. ShowGrid
''' refills the grid from the adapter set at load after every change.
''' </summary>
Public Class frmFixedGroup
    ''' <summary>
    ''' Set True by checkAlready when the name already exists; checkAlready never sets it False, so
    ''' Save clears it before each check.
    ''' </summary>
    Private flag As Boolean
    ''' <summary>
    ''' Grid row last read into the boxes by a click.
    ''' </summary>
    Private pos As Integer
    ''' <summary>
    ''' "Add" or "Edit", set by those buttons; any value other than "Add" makes Save run the update.
    ''' </summary>
    Private context As String
    Public Sub EnableText(ByVal enable As Boolean)
        Me.txtgroup.Enabled = enable
        Me.txttimediff.Enabled = enable
        Me.chkactive.Enabled = enable
    End Sub
    ''' <summary>
    ''' True gives browsing mode and False gives editing mode; Save and Cancel are always the
    ''' opposite of the other three.
    ''' </summary>
    Public Sub EnableButton(ByVal enable As Boolean)
        cmdadd.Enabled = enable
        cmdedit.Enabled = enable
        cmdsave.Enabled = Not (enable)
        cmddelete.Enabled = enable
        cmdcancel.Enabled = Not (enable)
    End Sub
    Public Sub ClearText()
        txtgroup.Text = ""
        txttimediff.Clear()
        chkactive.Checked = False
    End Sub
    Private Sub frmFixedGroup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The columns are listed in the order dggroup_Click reads them by index: name 0,
            ' minutes 1, active 2. ShowGrid reuses this adapter, so it must be set before the
            ' first ShowGrid call.
            da = New OleDb.OleDbDataAdapter("select GroupName,TimeDifference,Active from fixedgroup order by groupname", con)
            ShowGrid()
            EnableText(False)
            EnableButton(True)
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, , "Error")

        End Try
    End Sub
    Private Sub ShowGrid()
        Try

            Dim dt As New DataTable
            ' A new table on each call keeps rows from piling up when the grid is refreshed.
            da.Fill(dt)
            Me.lblcount.Text = CStr(dt.Rows.Count) + " Records"
            dggroup.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
    Private Sub cmdadd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdadd.Click
        context = "Add"
        EnableText(True)
        EnableButton(False)
        ClearText()
        txtgroup.Focus()
    End Sub
    Private Sub cmdedit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdedit.Click
        ' Edit needs a row loaded by a grid click; with no name in the box nothing happens.
        If txtgroup.Text = "" Then Exit Sub
        context = "Edit"
        EnableText(True)
        EnableButton(False)
        ' The name is the key in the update's where clause, so it stays locked while editing.
        txtgroup.Enabled = False
        txttimediff.Focus()
    End Sub
    Private Sub dggroup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dggroup.Click
        ' Clicks during editing are ignored, so a grid click cannot overwrite values being typed.
        If Not cmdsave.Enabled Then
            pos = dggroup.CurrentRowIndex
            ' An empty grid has no current row, or only its new-row slot.
            If pos < 0 OrElse pos >= CType(dggroup.DataSource, DataTable).Rows.Count Then Exit Sub
            txtgroup.Text = dggroup.Item(pos, 0)
            txttimediff.Text = dggroup.Item(pos, 1)
            chkactive.Checked = dggroup.Item(pos, 2)

        End If
    End Sub
    Private Sub cmddelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmddelete.Click
        Try
            com = New OleDb.OleDbCommand("delete from fixedgroup where groupname=? ", con)
            com.Parameters.AddWithValue("@groupname", txtgroup.Text)
            com.ExecuteNonQuery()

            ' The group's members go with it. If the first delete throws, this delete is skipped
            ' and the catch message is shown.
            com1 = New OleDb.OleDbCommand("delete from groupclient where groupname=? ", con)
            com1.Parameters.AddWithValue("@groupname", txtgroup.Text)
            com1.ExecuteNonQuery()
            MsgBox("Record Deleted", , "Delete Record")
            ClearText()
            ShowGrid()
        Catch ex As Exception
            MsgBox("Child Table have Records Related to this.First remove records from child table." & vbCrLf & ex.Message, , "First Remove Data from Child Table")
        End Try
    End Sub
    Public Sub checkAlready()
        com = New OleDb.OleDbCommand("select * from fixedgroup where groupname=? ", con)
        com.Parameters.AddWithValue("@groupname", txtgroup.Text)
        ' The reader is closed before returning, since Save then runs its insert on the same
        ' connection.
        dr = com.ExecuteReader

        If dr.Read = True Then
            flag = True
            MsgBox("Record Already Exist.", , "Exist")
        End If
        dr.Close()
    End Sub
    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        Try
            ' With an empty name nothing is written, but the steps after this block still return
            ' the form to browsing.
            If txtgroup.Text <> "" Then
                ' The senders wait this many minutes between rounds, so it must be a whole number
                ' above zero. The form stays in editing mode so the value can be corrected.
                Dim minutes As Integer
                If Not Integer.TryParse(txttimediff.Text.Trim, minutes) OrElse minutes <= 0 Then
                    MsgBox("Enter Time Interval in whole Minutes.", , "Time Interval")
                    txttimediff.Focus()
                    Exit Sub
                End If
                If context = "Add" Then
                    flag = False
                    checkAlready()
                    If Not flag Then
                        ' Values bind by position, not name, so these three must follow the
                        ' table's column order: name, minutes, active.
                        com = New OleDb.OleDbCommand("insert into fixedgroup values (?,?,? ) ", con)
                        com.Parameters.AddWithValue("@groupname", txtgroup.Text)
                        com.Parameters.AddWithValue("@timedifference", minutes)
                        com.Parameters.AddWithValue("@active", Me.chkactive.Checked)
                        com.ExecuteNonQuery()
                        MsgBox("Record Saved", , "Insert Record")
                    End If
                Else
                    ' Parameters bind in the order of the question marks: minutes, active, then
                    ' the group name for the where clause.
                    com = New OleDb.OleDbCommand("update fixedgroup set TimeDifference=?,active=? where groupname=? ", con)
                    com.Parameters.AddWithValue("@timedifference", minutes)
                    com.Parameters.AddWithValue("@active", Me.chkactive.Checked)
                    com.Parameters.AddWithValue("@groupname", txtgroup.Text)
                    com.ExecuteNonQuery()


                    MsgBox("Record Updated", , "Update Record")
                End If
            End If
            ' This reset also runs after a duplicate name, when flag is True: the message has been
            ' shown, nothing was inserted and the typed values are cleared.
            Me.ClearText()
            EnableText(False)
            EnableButton(True)
            ShowGrid()
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, , "Error")
        End Try
    End Sub
    Private Sub cmdclose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
    Private Sub cmdcancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        ' Cancel drops the typed values and refills the grid from the table, so nothing unsaved
        ' stays on screen.
        ClearText()
        Me.EnableText(False)
        Me.EnableButton(True)
        Me.ShowGrid()
        label1.Focus()
    End Sub
End Class
