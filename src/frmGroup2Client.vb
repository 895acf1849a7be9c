' Maintains the groupclient table, which ties clients to a group for one start and end date pair.
' Group names come from FixedGroup and VariableGroup into a combo box, and all client names from
' clientmaster into a source list. The user moves clients into a target list, and saving replaces
' every groupclient row for that group and date pair with one row per target client. The grid, the
' group filter and the Excel export all go through the shared query field. EnableText and
' EnableButton switch the form between a browse state and an edit state, and the shared connection
' and readers are used one at a time.
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.IO

Public Class frmGroup2Client
    ''' <summary>
    ''' Form-level counters and indices shared by several handlers; each handler sets the one it
    ''' uses before reading it.
    ''' </summary>
    Dim pos, n, i, j, l As Integer
    ''' <summary>
    ''' query holds the select that ShowGrid binds and cmdexport writes out, so changing it changes
    ''' both.
    ''' </summary>
    Dim client, query As String
    ''' <summary>
    ''' Turns all entry controls on or off together: True for new or edit, False for browse.
    ''' </summary>
    Public Sub EnableText(ByVal enable As Boolean)
        cmbgroup.Enabled = enable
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
    ''' Save and cancel are always the opposite of new, edit and delete, so True means browse and
    ''' False means edit; dggroup_Click reads cmdsave.Enabled to tell which state the form is in.
    ''' </summary>
    Public Sub EnableButton(ByVal enable As Boolean)
        cmdnew.Enabled = enable
        cmdedit.Enabled = enable
        cmdsave.Enabled = Not enable
        cmddelete.Enabled = enable
        cmdcancel.Enabled = Not enable
    End Sub
    ''' <summary>
    ''' The source list stays filled. The pickers reset to today, but the date text boxes are left
    ''' blank, so save refuses until both dates are chosen again.
    ''' </summary>
    Public Sub ClearText()
        cmbgroup.Text = ""
        lstto.Items.Clear()
        txtstart.Clear()
        txtend.Clear()
        dtpstart.Text = Now.Date
        dtpend.Text = Now.Date
    End Sub
    ''' <summary>
    ''' Fixed groups are listed first, then variable groups, each sorted by name; a name present in
    ''' both tables appears twice. Each reader is closed before the next command runs on the shared
    ''' connection.
    ''' </summary>
    Public Sub FillGroup()
        cmbgroup.Items.Clear()
        com = New OleDbCommand("select * from FixedGroup order by groupname", con)
        dr = com.ExecuteReader
        Do While dr.Read
            cmbgroup.Items.Add(dr("groupname"))
        Loop
        dr.Close()
        com = New OleDbCommand("select * from VariableGroup order by groupname", con)
        dr = com.ExecuteReader
        Do While dr.Read
            cmbgroup.Items.Add(dr("groupname"))
        Loop
        dr.Close()
    End Sub
    ''' <summary>
    ''' Fills the source list with every client name, sorted, from clientmaster.
    ''' </summary>
    Public Sub FillLstFrom()
        lstfrom.Items.Clear()
        com = New OleDbCommand("select * from clientmaster order by clientname", con)
        dr = com.ExecuteReader
        Do While dr.Read
            lstfrom.Items.Add(dr("clientname"))
        Loop
        dr.Close()
    End Sub
    ''' <summary>
    ''' query must be set before ShowGrid, which reads it.
    ''' </summary>
    Private Sub frmGroup2Client_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            query = "select GroupName,ClientName,MobileNo,StartDate,EndDate from groupclient order by GroupName,clientname"
            ShowGrid()
            FillGroup()
            EnableText(False)
            EnableButton(True)
            ClearText()
            FillLstFrom()

        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Builds a new DataTable from query on each call and rebinds the grid; for example, 12 rows
    ''' shows "12 Records". On error the grid keeps its previous source.
    ''' </summary>
    Private Sub ShowGrid()
        Try
            Dim dt As New DataTable
            da = New OleDbDataAdapter(query, con)
            da.Fill(dt)
            lblcount.Text = dt.Rows.Count & " Records"
            dggroup.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub cmdnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnew.Click
        EnableText(True)
        EnableButton(False)
        ClearText()
        cmbgroup.Focus()
    End Sub
    Private Sub cmdedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdedit.Click
        ' Editing needs a chosen group, and the group stays locked while the client list and dates
        ' are changed.
        If cmbgroup.Text <> "" Then
            EnableText(True)
            EnableButton(False)
            cmbgroup.Enabled = False
        End If
    End Sub
    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        If cmbgroup.Text = "" Then
            MsgBox("Please Select Grouo.", , "Group")
        ElseIf txtstart.Text = "" Then
            MsgBox("Please Enter Start Date.", , "Start Date")
        ElseIf txtend.Text = "" Then
            MsgBox("Please Enter End Date.", , "End Date")
        Else
            Try
                Dim mobile As String
                ' Saving is a replace: all rows for this group and date pair are deleted, then one
                ' row is inserted per client in the target list. An empty target list therefore
                ' leaves the pair with no rows.
                com = New OleDbCommand("delete from groupclient where groupname=? and startdate=? and enddate=? ", con)
                com.Parameters.AddWithValue("groupname", cmbgroup.Text)
                com.Parameters.AddWithValue("startdate", txtstart.Text)
                com.Parameters.AddWithValue("enddate", txtend.Text)
                com.ExecuteNonQuery()
                n = lstto.Items.Count
                ' With no clients the loop runs zero times, so only the delete takes effect.
                For i = 0 To n - 1
                    client = lstto.Items.Item(i).ToString
                    mobile = ""
                    ' The mobile number comes from the first clientmaster row with that name.
                    com1 = New OleDbCommand("select mobileno from clientmaster where clientname=? ", con)
                    com1.Parameters.AddWithValue("clientname", client)
                    dr1 = com1.ExecuteReader
                    If dr1.Read Then mobile = dr1("mobileno")
                    dr1.Close()
                    ' The insert has no column list, so values go in table column order: client,
                    ' mobile, group, start, end, then True. OleDb parameters bind by position, not
                    ' name, so the AddWithValue order below must match.
                    com = New OleDbCommand("insert into groupclient values(?,?,?,?,?,True) ", con)
                    com.Parameters.AddWithValue("clientname", client)
                    ' A client with no clientmaster row gets an empty mobile.
                    com.Parameters.AddWithValue("mobileno", mobile & "")
                    com.Parameters.AddWithValue("groupname", cmbgroup.Text)
                    com.Parameters.AddWithValue("startdate", txtstart.Text)
                    com.Parameters.AddWithValue("enddate", txtend.Text)
                    com.ExecuteNonQuery()
                Next
                MsgBox("Record Saved", , "Insert Record")
                ClearText()
                EnableText(False)
                EnableButton(True)
                ShowGrid()
            Catch ex As Exception
                MsgBox(ex.Message & ex.StackTrace, MsgBoxStyle.OkOnly, "Error")
            End Try
        End If
    End Sub
    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
    Private Sub cmddelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelete.Click
        Try
            ' Removes every row for the shown group and date pair without asking, then refreshes
            ' the grid with the current query.
            com = New OleDbCommand("delete from groupclient where groupname=? and startdate=? and enddate=?  ", con)
            com.Parameters.AddWithValue("groupname", cmbgroup.Text)
            com.Parameters.AddWithValue("startdate", txtstart.Text)
            com.Parameters.AddWithValue("enddate", txtend.Text)
            com.ExecuteNonQuery()
            MsgBox("Record Deleted", , "Delete Record")
            ClearText()
            ShowGrid()
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub
    Private Sub cmbgroup_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbgroup.TextChanged
        If cmbgroup.Text <> "" Then
            ' Each non-empty change re-filters the grid to that group. Doubling quotes keeps a
            ' name with an apostrophe inside the SQL literal. Clearing the text keeps the previous
            ' filter.
            query = "Select GroupName,ClientName,MobileNo,StartDate,EndDate from groupclient where groupname='" & Replace(cmbgroup.Text, "'", "''") & "' order by clientname "
            ShowGrid()
        End If
    End Sub
    Private Sub cmdadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdadd.Click
        ' Adds the selected clients, skipping any already in the target list so it holds no
        ' duplicates.
        n = lstfrom.SelectedItems.Count
        For i = 0 To n - 1
            If lstto.Items.Contains(lstfrom.SelectedItems.Item(i)) Then
            Else
                lstto.Items.Add(lstfrom.SelectedItems.Item(i))
            End If
        Next
        lblcnt.Text = lstto.Items.Count
        lstfrom.ClearSelected()
    End Sub
    Private Sub cmdaddall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdaddall.Click
        ' Copies every source client across, with the same duplicate skip as cmdadd_Click.
        n = lstfrom.Items.Count
        For i = 0 To n - 1
            If lstto.Items.Contains(lstfrom.Items.Item(i)) Then
            Else
                lstto.Items.Add(lstfrom.Items.Item(i).ToString)
            End If
        Next
        lblcnt.Text = lstto.Items.Count
    End Sub
    Private Sub cmdremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdremove.Click
        ' Each pass removes the first selected item, and SelectedIndex then moves to the next one.
        ' For example, with items 1 and 3 selected, pass one removes item 1 and pass two removes
        ' the former item 3, so n passes remove all n.
        n = lstto.SelectedItems.Count
        For i = 0 To n - 1
            lstto.Items.RemoveAt(lstto.SelectedIndex)
        Next
        lstto.ClearSelected()
        lblcnt.Text = lstto.Items.Count
    End Sub
    Private Sub cmdremoveall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdremoveall.Click
        ' Empties the target list and resets the count label to 0.
        lstto.Items.Clear()
        lblcnt.Text = lstto.Items.Count
    End Sub
    Private Sub dggroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dggroup.Click
        ' Only a saved row is read: an empty grid has no current row, or only its new-row slot.
        If cmdsave.Enabled = False AndAlso dggroup.CurrentRowIndex >= 0 AndAlso dggroup.CurrentRowIndex < CType(dggroup.DataSource, DataTable).Rows.Count Then
            pos = dggroup.CurrentRowIndex
            ' Setting the group re-runs the filtered query and rebinds the grid, so the row's dates
            ' are read before it. Columns 0, 3 and 4 follow the select order GroupName, StartDate,
            ' EndDate. Setting txtend fires txtend_TextChanged, which loads lstto.
            Dim startdate As String = dggroup.Item(pos, 3), enddate As String = dggroup.Item(pos, 4)
            cmbgroup.Text = dggroup.Item(pos, 0)
            Try
                txtstart.Text = startdate
                txtend.Text = enddate
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        ' ClearText empties the group without re-filtering, because cmbgroup_TextChanged ignores
        ' empty text. The unfiltered query is therefore restored here before the grid is rebuilt.
        ' Focus moves to a label, away from the now-disabled entry controls.
        ClearText()
        EnableButton(True)
        EnableText(False)
        query = "select GroupName,ClientName,MobileNo,StartDate,EndDate from groupclient order by GroupName,clientname"
        ShowGrid()
        Label55.Focus()
    End Sub
    Private Sub dtpstart_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpstart.CloseUp
        ' The date is copied only when the drop-down closes, in the picker's display text. That
        ' text is also the value save and delete match against.
        txtstart.Text = dtpstart.Text
    End Sub
    Private Sub dtpend_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpend.CloseUp
        ' Setting txtend fires txtend_TextChanged, which reloads the target list for the chosen
        ' pair.
        txtend.Text = dtpend.Text
    End Sub
    Private Sub txtend_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtend.TextChanged
        ' Reloads the target list with the clients saved for this group and date pair, and only
        ' when all three values are filled in.
        If cmbgroup.Text <> "" And txtstart.Text <> "" And txtend.Text <> "" Then
            lstto.Items.Clear()
            com1 = New OleDbCommand("select * from groupclient where groupname=? and startdate=? and enddate=?  order by clientname ", con)
            com1.Parameters.AddWithValue("groupname", cmbgroup.Text)
            com1.Parameters.AddWithValue("startdate", txtstart.Text)
            com1.Parameters.AddWithValue("enddate", txtend.Text)
            dr1 = com1.ExecuteReader
            Do While dr1.Read
                lstto.Items.Add(dr1("clientname"))
            Loop
            dr1.Close()
            lblcnt.Text = lstto.Items.Count
        End If
    End Sub
    ''' <summary>
    ''' Exports the current query's rows into a copy of an Excel template, then opens the copy for
    ''' the user.
    ''' </summary>
    Private Sub cmdexport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdexport.Click
        Dim ExcelApp As Excel.Application
        Dim ExcelWorkBook As Excel.Workbook
        Dim ExcelworkSheet As Excel.Worksheet
        Dim fullPathWithFilename As String
        Dim fromPath As String
        Dim m As System.IO.FileInfo

        SaveFileDialog1.InitialDirectory = "C:\"
        SaveFileDialog1.Filter = "*.xls|*.*"
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.ShowDialog()
        fullPathWithFilename = SaveFileDialog1.FileName
        ' A cancelled dialog gives an empty name, so no extension is added and nothing after this
        ' runs.
        If fullPathWithFilename <> "" AndAlso fullPathWithFilename.EndsWith(".xls") = False Then ' dont add .xls if it exists already
            fullPathWithFilename = fullPathWithFilename + ".xls" 'otherwise this shows "somefile.xls.xls" in the dialog
        End If
        Filename = fullPathWithFilename
        If fullPathWithFilename <> "" Then
            ' The template in the application folder is copied over any existing file at the
            ' chosen path.
            fromPath = AppPath & "\DummyGroupClient.xls"
            m = New FileInfo(fromPath)
            m.CopyTo(Filename, True)

            ' The hidden instance starts only once there is a file to fill.
            ExcelApp = New Excel.Application
            ExcelWorkBook = ExcelApp.Workbooks.Open(Filename)
            Try
                ExcelworkSheet = ExcelWorkBook.ActiveSheet

                ' The same query that fills the grid is exported, filtered or not. Rows start at
                ' sheet row 2, so row 1 stays as the template has it.
                com = New OleDbCommand(query, con)
                dr = com.ExecuteReader
                l = 2
                Do While dr.Read
                    ' j starts at 65, which is "A", and steps through five fields into columns A
                    ' to E. For example, the third record fills A4 to E4.
                    j = 65
                    For i = 0 To 4
                        ExcelworkSheet.Range(Chr(j) & l).Value = dr(i).ToString
                        j += 1
                    Next
                    l += 1
                Loop
                dr.Close()

                ' The hidden instance saves and quits, also after an error, and a new visible
                ' instance then opens the file for the user. The template must contain a sheet
                ' named "Sheet1".
                ExcelWorkBook.Save()
            Finally
                ExcelWorkBook.Close()
                ExcelApp.Quit()
            End Try
            ' Drops the references to the quit instance before a new one is started.
            ExcelworkSheet = Nothing
            ExcelWorkBook = Nothing
            ExcelApp = Nothing
            ExcelApp = New Excel.Application
            ExcelApp.Visible = True
            ExcelWorkBook = ExcelApp.Workbooks.Open(Filename)
            ExcelworkSheet = ExcelWorkBook.Worksheets("Sheet1")
            ExcelworkSheet.Activate()

        End If
    End Sub
    Private Sub cmdall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdall.Click
        ' Returns to browse state and shows every groupclient row, the same as cancel.
        ClearText()
        EnableButton(True)
        EnableText(False)
        query = "select GroupName,ClientName,MobileNo,StartDate,EndDate from groupclient order by GroupName,clientname"
        ShowGrid()
        Label55.Focus()
    End Sub
End Class
