' Keeps the clientmasterAutoReply table: lists its rows in a grid, adds, edits, deletes and
' searches them, and imports rows from an Excel sheet. Add or Edit sets context and unlocks the
' fields, and Save checks them and then inserts or updates according to context before locking the
' form and reloading the grid. Search sets sflag, so each field change rebuilds query and
' queryParams through CreateQuery, which ShowGrid then runs; Cancel puts back the full list.
' Commands and readers share con, com and dr, so each reader is closed before the next command
' runs. Two SMS routines fill a notificationsetting template and send it over the web or through
' GenerateSMS.
Imports Microsoft.Office.Interop

Public Class frmClientAutoReply

    ''' <summary>
    ''' flag is set True by checkAlready when the mobile number already exists; sflag is True only
    ''' in search mode, where each field change triggers a new query.
    ''' </summary>
    Dim flag, sflag As Boolean
    Dim pos As Integer
    ''' <summary>
    ''' context is "Add" or "Edit" and picks insert or update on Save; oldmobile keeps the mobile
    ''' number from when Edit began, so the update still finds the row after the number is changed;
    ''' the ? marks in query are filled from queryParams in list order.
    ''' </summary>
    Dim context, oldmobile, filename, mobilestr, query As String
    Dim queryParams As New List(Of Object)

    ''' <summary>
    ''' chkactive is left out here; Search and Cancel switch it on their own.
    ''' </summary>
    Sub EnableText(ByVal enable As Boolean)
        txtcliname.Enabled = enable
        cmbcity.Enabled = enable
        txtmobileno.Enabled = enable
        cmbclitype.Enabled = enable
        Panel1.Enabled = enable
        Panel2.Enabled = enable
        txtremarks.Enabled = enable
    End Sub
    ''' <summary>
    ''' Save and Cancel always take the opposite state from the other buttons, so the form is either
    ''' browsing (True) or editing (False); dgclient_Click reads cmdsave.Enabled to tell the two
    ''' apart.
    ''' </summary>
    Sub EnableButton(ByVal enable As Boolean)
        cmdadd.Enabled = enable
        cmdedit.Enabled = enable
        cmdsave.Enabled = Not enable
        cmddelete.Enabled = enable
        cmdcancel.Enabled = Not enable
        cmdsearch.Enabled = enable
    End Sub
    ''' <summary>
    ''' Setting cmbclitype also raises its TextChanged handler, which swaps the panels; FillCity
    ''' reloads the list so a newly saved city shows up.
    ''' </summary>
    Sub ClearText()
        txtcliname.Clear()
        cmbcity.Text = ""
        txtmobileno.Clear()
        ' The type list must hold at least one item, or Items(0) throws.
        cmbclitype.Text = cmbclitype.Items(0)
        dtpstart.Text = Now.Date
        dtpend.Text = Now.Date
        txtstart.Clear()
        txtend.Clear()
        txtsmscredit.Clear()
        FillCity()
        txtremarks.Clear()
        chkactive.Checked = False
    End Sub
    ''' <summary>
    ''' Fills the city drop-down with each distinct city already stored, in sorted order.
    ''' </summary>
    Sub FillCity()
        cmbcity.Items.Clear()
        com = New OleDb.OleDbCommand("select distinct(city) from clientmasterAutoReply order by city", con)
        dr = com.ExecuteReader()
        While dr.Read
            cmbcity.Items.Add(dr(0))
        End While
        ' The shared reader has to be closed before any other command can use con.
        dr.Close()
    End Sub

    ''' <summary>
    ''' query is set before ShowGrid, and queryParams is still empty here, so the full list loads
    ''' without parameters.
    ''' </summary>
    Private Sub frmClientAutoReply_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            query = "select * from clientmasterAutoReply order by clientname"
            ShowGrid()
            EnableText(False)
            EnableButton(True)
            ClearText()
        Catch ex As Exception
            MsgBox(ex.Message + ex.StackTrace, , "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Any text other than exactly "According To Date", empty included, shows the credit panel;
    ''' both panels are placed at the same point, so only one is seen.
    ''' </summary>
    Private Sub cmbclitype_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbclitype.TextChanged
        If cmbclitype.Text = "According To Date" Then
            Panel1.Location = New Point(79, 107)
            Panel1.Show()
            Panel2.Hide()
            dtpstart.Focus()
        Else
            Panel2.Location = New Point(79, 107)
            Panel2.Show()
            Panel1.Hide()
            txtsmscredit.Focus()
        End If
    End Sub

    ''' <summary>
    ''' OleDb parameters are matched by position, not by the "?" name, so queryParams must be in the
    ''' same order as the ? marks in query. On error the grid keeps its old data.
    ''' </summary>
    Private Sub ShowGrid()
        Try
            Dim dt As New DataTable
            da = New OleDb.OleDbDataAdapter(query, con)
            For Each p As Object In queryParams
                da.SelectCommand.Parameters.AddWithValue("?", p)
            Next
            da.Fill(dt)
            ' A table with 3 rows shows "3 Records".
            lblcount.Text = dt.Rows.Count & " Records"
            dgclient.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.Message + ex.StackTrace, , "Error")
        End Try
    End Sub

    ''' <summary>
    ''' A new client starts checked as active, but ActiveInactive can change that on Save.
    ''' </summary>
    Private Sub cmdadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdadd.Click
        context = "Add"
        EnableText(True)
        EnableButton(False)
        ClearText()
        chkactive.Checked = True
        txtcliname.Focus()
    End Sub

    ''' <summary>
    ''' Edit needs a loaded record, shown by a non-empty name; oldmobile is taken before the user
    ''' can change the number.
    ''' </summary>
    Private Sub cmdedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdedit.Click
        If txtcliname.Text <> "" Then
            context = "Edit"
            EnableText(True)
            EnableButton(False)
            oldmobile = txtmobileno.Text
            cmbcity.Focus()
        End If
    End Sub

    ''' <summary>
    ''' ProperCase turns "abc traders" into "Abc Traders".
    ''' </summary>
    Private Sub txtcliname_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcliname.Validated
        txtcliname.Text = StrConv(txtcliname.Text, VbStrConv.ProperCase)
    End Sub

    Private Sub cmbcity_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbcity.Validated
        ' For example, "new delhi" becomes "New Delhi".
        cmbcity.Text = StrConv(cmbcity.Text, VbStrConv.ProperCase)
    End Sub
   
    Private Sub dgclient_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgclient.Click
        ' A grid click only loads a row while Save is disabled, so it cannot overwrite fields
        ' being added or edited. Columns 0 to 8 follow the table's column order, the same order
        ' the insert uses.
        ' Only a saved row is read: an empty grid has no current row, or only its new-row slot.
        If cmdsave.Enabled = False AndAlso dgclient.CurrentRowIndex >= 0 AndAlso dgclient.CurrentRowIndex < CType(dgclient.DataSource, DataTable).Rows.Count Then
            pos = dgclient.CurrentRowIndex
            txtcliname.Text = dgclient.Item(pos, 0)
            cmbcity.Text = dgclient.Item(pos, 1)
            txtmobileno.Text = dgclient.Item(pos, 2)
            cmbclitype.Text = dgclient.Item(pos, 3)
            txtstart.Text = dgclient.Item(pos, 4)
            txtend.Text = dgclient.Item(pos, 5)
            txtsmscredit.Text = dgclient.Item(pos, 6)
            chkactive.Checked = dgclient.Item(pos, 7)
            txtremarks.Text = dgclient.Item(pos, 8)
        End If
         
    End Sub

    ''' <summary>
    ''' The row is matched on the name and mobile number now in the fields, so empty fields match
    ''' nothing, yet the message still says the record was deleted. Any error at all is reported as
    ''' a child-table conflict.
    ''' </summary>
    Private Sub cmddelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelete.Click
        Try
            com = New OleDb.OleDbCommand("delete from clientmasterAutoReply where clientname=? and mobileno=?  ", con)
            com.Parameters.AddWithValue("?", txtcliname.Text)
            com.Parameters.AddWithValue("?", txtmobileno.Text)
            com.ExecuteNonQuery()
            MsgBox("Record Deleted", , "Delete Record")
            ClearText()
            ShowGrid()
        Catch ex As Exception
            MsgBox("Child Table have Records Related to this.First remove records from child table." & vbCrLf & ex.Message, , "First Remove Data from Child Table")
        End Try
       
    End Sub
    ''' <summary>
    ''' Duplicates are judged on mobile number alone. flag is only ever set to True here, so the
    ''' caller must reset it to False first.
    ''' </summary>
    Sub checkAlready()
        com = New OleDb.OleDbCommand("select * from clientmasterAutoReply where mobileno=? ", con)
        com.Parameters.AddWithValue("?", txtmobileno.Text)
        dr = com.ExecuteReader()
        If dr.Read = True Then
            flag = True
            MsgBox("Record Already Exist.", , "Exist")
        End If
        dr.Close()
    End Sub

    ''' <summary>
    ''' The order is: required fields, then checks for the chosen type, then ActiveInactive, then
    ''' insert or update; each failed check leaves the form in edit mode.
    ''' </summary>
    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        Try
            If txtcliname.Text = "" Then
                MsgBox("Client Name Cannot be Null.", , "Can't Empty")
                txtcliname.Focus()
                Exit Sub
            End If
            If txtmobileno.Text = "" Then
                MsgBox("MobileNo Cannot be Null.", , "Can't Empty")
                txtmobileno.Focus()
                Exit Sub
            End If
            If cmbclitype.Text = "According To Date" Then
                If txtstart.Text = "" Or txtend.Text = "" Then
                    MsgBox("Enter Start and End Date.", , "Can't Empty")
                    dtpstart.Focus()
                    Exit Sub
                Else
                    ' Date clients store credit 0. ActiveInactive then unchecks active for the
                    ' "0", and its date test sets the final value.
                    txtsmscredit.Text = 0
                End If
            End If
            If cmbclitype.Text = "According To Credit" Then
                If txtsmscredit.Text = "" Then
                    MsgBox("Enter SMS Credit.", , "Can't Empty")
                    txtsmscredit.Focus()
                    Exit Sub
                Else
                    ' Credit clients lose their dates, so ActiveInactive skips the date test and
                    ' the credit alone decides: "3" gives active and "0" gives inactive.
                    txtstart.Text = ""
                    txtend.Text = ""
                End If
            End If
            ActiveInactive()
            If context = "Add" Then
                flag = False
                checkAlready()
                If flag = False Then
                    ' Values follow the table's column order: name, city, mobile, type, start,
                    ' end, credit, active, remarks. Credit and active are written into the SQL
                    ' text: Val("12abc") gives 12, Val("") gives 0, and Checked becomes True or
                    ' False.
                    com = New OleDb.OleDbCommand("insert into clientmasterAutoReply values (?,?,?,?,?,?," & Val(txtsmscredit.Text) & "," & chkactive.Checked & ",? ) ", con)
                    com.Parameters.AddWithValue("?", txtcliname.Text)
                    com.Parameters.AddWithValue("?", cmbcity.Text)
                    com.Parameters.AddWithValue("?", txtmobileno.Text)
                    com.Parameters.AddWithValue("?", cmbclitype.Text)
                    com.Parameters.AddWithValue("?", txtstart.Text)
                    com.Parameters.AddWithValue("?", txtend.Text)
                    com.Parameters.AddWithValue("?", txtremarks.Text)
                    com.ExecuteNonQuery()
                    MsgBox("Record Saved", , "Insert Record")
                End If
            Else
                ' Every context other than "Add" comes here. The WHERE uses oldmobile, so a
                ' changed number still updates the old row, and & "" turns Nothing into an empty
                ' string.
                com = New OleDb.OleDbCommand("update clientmasterAutoReply set ClientName=?, city=?,mobileno=?,clienttype=?,startdate=?,enddate=?,smscredit=" & Val(txtsmscredit.Text) & ",active=" & chkactive.Checked & ",remarks=? where mobileno=? ", con)
                com.Parameters.AddWithValue("?", txtcliname.Text)
                com.Parameters.AddWithValue("?", cmbcity.Text)
                com.Parameters.AddWithValue("?", txtmobileno.Text)
                com.Parameters.AddWithValue("?", cmbclitype.Text)
                com.Parameters.AddWithValue("?", txtstart.Text)
                com.Parameters.AddWithValue("?", txtend.Text)
                com.Parameters.AddWithValue("?", txtremarks.Text)
                com.Parameters.AddWithValue("?", oldmobile & "")
                com.ExecuteNonQuery()
                MsgBox("Record Updated", , "Update Record")
            End If

            ' This reset also runs when checkAlready found a duplicate, so the typed values are
            ' cleared without being saved.
            ClearText()
            EnableButton(True)
            EnableText(False)
            ShowGrid()
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, , "Error")
        End Try

    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The text boxes are filled only when a picker closes, and ClearText empties them, so a date
    ''' client needs both pickers opened before Save will pass.
    ''' </summary>
    Private Sub dtpstart_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpstart.CloseUp
        txtstart.Text = dtpstart.Text
    End Sub

    Private Sub dtpend_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpend.CloseUp
        txtend.Text = dtpend.Text
    End Sub

    Private Sub cmbgroup_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ActiveInactive()
    End Sub

    ''' <summary>
    ''' Sets chkactive from the data. Credit above 0 checks it, any other credit unchecks it, and an
    ''' empty credit leaves it as it is. txtsmscredit.Text &gt; 0 turns the string into a number, so
    ''' text that is not a number throws; in cmdsave_Click that is caught and shown.
    ''' </summary>
    Private Sub ActiveInactive()
        If txtsmscredit.Text <> "" Then
            If txtsmscredit.Text > 0 Then
                chkactive.Checked = True
            Else
                chkactive.Checked = False
            End If
        End If
        If txtstart.Text <> "" And txtend.Text <> "" Then
            Dim sdate, edate As Date
            sdate = txtstart.Text
            edate = txtend.Text
            If cmbclitype.Text = "According To Date" Then
                ' Day counts make both ends inclusive: a start 5 days ago and an end 10 days ahead
                ' give 5 and 10, both ≥ 0, so the client is active.
                If DateDiff(DateInterval.Day, sdate, Now) >= 0 And DateDiff(DateInterval.Day, Now, edate) >= 0 Then
                    chkactive.Checked = True
                Else
                    chkactive.Checked = False
                End If
            End If
        End If
    End Sub


    Private Sub cmbgroup_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        AutoCompleteCombo(sender)
    End Sub
    ''' <summary>
    ''' ClearText runs while sflag may still be True and can trigger CreateQuery, but the query and
    ''' parameters set below replace whatever it built.
    ''' </summary>
    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        ClearText()
        EnableButton(True)
        EnableText(False)
        sflag = False
        chkactive.Enabled = False
        ' The default query has no ? marks, so old search parameters must not be added to its
        ' command.
        queryParams.Clear()
        query = "select * from clientmasterAutoReply order by clientname"
        ShowGrid()
        label1.Focus()
        
    End Sub

    ''' <summary>
    ''' Takes the createmessage template for the client's account type. If there is no settings row,
    ''' answer stays Nothing, Trim gives "" and nothing is sent. Date templates get
    ''' &lt;startdate&gt; and &lt;enddate&gt; in dd-MMM-yy form; credit templates get
    ''' &lt;credit&gt;.
    ''' </summary>
    Private Sub SendCreateSMS(ByVal act As Boolean, ByVal clitype As String, ByVal mobileno As String, ByVal stdate As String, ByVal enddate As String, ByVal credit As String)
        Dim answer, audiofile As String
        If clitype = "According To Date" Then
            com = New OleDb.OleDbCommand("select * from notificationsetting where accounttype='AccordingToDate' ", con)
            dr = com.ExecuteReader()
            If dr.Read Then
                answer = dr("createmessage")
                audiofile = dr("createaudio")
            End If
            dr.Close()
            If Trim(answer) = "" Then
                Exit Sub
            End If
            stdate = Format(CDate(stdate), "dd-MMM-yy")
            enddate = Format(CDate(enddate), "dd-MMM-yy")
            answer = answer.Replace("<startdate>", stdate)
            answer = answer.Replace("<enddate>", enddate)
        Else
            com = New OleDb.OleDbCommand("select * from notificationsetting where accounttype='AccordingToCredit' ", con)
            dr = com.ExecuteReader()
            If dr.Read Then
                answer = dr("createmessage")
                audiofile = dr("createaudio")
            End If
            dr.Close()
            If Trim(answer) = "" Then
                Exit Sub
            End If
            answer = answer.Replace("<credit>", credit)
        End If

        
        ' After a web send, credit clients with this number lose one credit, and the second update
        ' marks them inactive once credit reaches 0 or less; for example credit 1 becomes 0 and
        ' active becomes False. Rows of date clients match neither update.
        If ThruInternet Then
            CheckInternetExpire(mobileno)
            If MobileFormat = "International" Then
                ' In "International" format the number is prefixed with "91".
                mobilestr = "91" & mobileno
            Else
                mobilestr = mobileno
            End If
            MakeWebRequest(mobilestr, answer)
            sCounter = sCounter + 1

            com2 = New OleDb.OleDbCommand("update clientmasterAutoReply set smscredit=smscredit-1 where mobileno=? and clienttype='According To Credit' ", con)
            com2.Parameters.AddWithValue("?", mobileno & "")
            com2.ExecuteNonQuery()

            com2 = New OleDb.OleDbCommand("update clientmasterAutoReply set active=False where mobileno=? and clienttype='According To Credit' and smscredit<=0 ", con)
            com2.Parameters.AddWithValue("?", mobileno & "")
            com2.ExecuteNonQuery()
        Else
            GenerateSMS(mobileno, answer)
        End If
    End Sub
    ''' <summary>
    ''' Works like SendCreateSMS but uses the welcome template, and does nothing unless act is True.
    ''' </summary>
    Private Sub SendActivationSMS(ByVal act As Boolean, ByVal clitype As String, ByVal mobileno As String, ByVal stdate As String, ByVal enddate As String, ByVal credit As String)
        Dim answer, audiofile As String
        If act = True Then
            If clitype = "According To Date" Then
                com = New OleDb.OleDbCommand("select * from notificationsetting where accounttype='AccordingToDate' ", con)
                dr = com.ExecuteReader()
                If dr.Read Then
                    answer = dr("welcomemessage")
                    audiofile = dr("welcomeaudio")
                End If
                dr.Close()
                If Trim(answer) = "" Then
                    Exit Sub
                End If
                stdate = Format(CDate(stdate), "dd-MMM-yy")
                enddate = Format(CDate(enddate), "dd-MMM-yy")
                answer = answer.Replace("<startdate>", stdate)
                answer = answer.Replace("<enddate>", enddate)
            Else
                com = New OleDb.OleDbCommand("select * from notificationsetting where accounttype='AccordingToCredit' ", con)
                dr = com.ExecuteReader()
                If dr.Read Then
                    answer = dr("welcomemessage")
                    audiofile = dr("welcomeaudio")
                End If
                dr.Close()
                If Trim(answer) = "" Then
                    Exit Sub
                End If
                answer = answer.Replace("<credit>", credit)
            End If

            If ThruInternet Then
                CheckInternetExpire(mobileno)
                If MobileFormat = "International" Then
                    mobilestr = "91" & mobileno
                Else
                    mobilestr = mobileno
                End If
                MakeWebRequest(mobilestr, answer)
                sCounter = sCounter + 1

                com2 = New OleDb.OleDbCommand("update clientmasterAutoReply set smscredit=smscredit-1 where mobileno=? and clienttype='According To Credit' ", con)
                com2.Parameters.AddWithValue("?", mobileno & "")
                com2.ExecuteNonQuery()

                com2 = New OleDb.OleDbCommand("update clientmasterAutoReply set active=False where mobileno=? and clienttype='According To Credit' and smscredit<=0 ", con)
                com2.Parameters.AddWithValue("?", mobileno & "")
                com2.ExecuteNonQuery()
            Else
                GenerateSMS(mobileno, answer)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads "Sheet1" from row 2 onward, taking row 1 as headers, and stops at the first row whose
    ''' column A is empty. A row whose mobile number already exists updates that row; any other row
    ''' is inserted.
    ''' </summary>
    Private Sub cmdimport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdimport.Click
        OpenFileDialog1.InitialDirectory = "C:\"
        OpenFileDialog1.Filter = "*.xls|*.*"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        filename = OpenFileDialog1.FileName
        If filename <> "" Then
            Dim xls As Excel.Application
            Dim xlsbook As Excel.Workbook
            Try
                Dim rw As Integer
                xls = New Excel.Application
                Dim xlssheet As Excel.Worksheet
                xlsbook = xls.Workbooks.Open(filename)
                xlssheet = xlsbook.Worksheets("Sheet1")

                rw = 2
                While xlssheet.Range("A" & rw).Value <> Nothing
                    Dim i, j As Integer
                    j = 65
                    Dim arr(11) As String
                    For i = 1 To 10
                        ' Chr(65) is "A", so columns A to J go into arr(1) to arr(10): name, city,
                        ' mobile, type, start, end, credit, active, remarks.
                        arr(i) = xlssheet.Range(Chr(j) & rw).Value
                        j = j + 1
                    Next
                    com = New OleDb.OleDbCommand("select * from clientmasterAutoReply where mobileno=? ", con)
                    com.Parameters.AddWithValue("?", arr(3) & "")
                    dr = com.ExecuteReader()
                    Dim found As Boolean = dr.Read
                    ' The row found is keyed by its stored name, which may differ from column A.
                    Dim storedname As Object = If(found, dr("clientname"), "")
                    ' Closed before the update or insert runs on the same connection.
                    dr.Close()
                    If found Then
                        ' The name itself is never changed. Val of a blank credit gives 0, and
                        ' CBool needs a value such as "True", "False" or a number; a blank cell
                        ' throws and ends the import.
                        com1 = New OleDb.OleDbCommand("update clientmasterAutoReply set city=?,mobileno=?,clienttype=?,startdate=?,enddate=?,smscredit=" & Val(arr(7)) & ",active=?,remarks=? where clientname=? and mobileno=? ", con)
                        com1.Parameters.AddWithValue("?", arr(2) & "")
                        com1.Parameters.AddWithValue("?", arr(3) & "")
                        com1.Parameters.AddWithValue("?", arr(4) & "")
                        com1.Parameters.AddWithValue("?", arr(5) & "")
                        com1.Parameters.AddWithValue("?", arr(6) & "")
                        com1.Parameters.AddWithValue("?", CBool(arr(8)))
                        com1.Parameters.AddWithValue("?", arr(9) & "")
                        com1.Parameters.AddWithValue("?", storedname)
                        com1.Parameters.AddWithValue("?", arr(3) & "")
                        com1.ExecuteNonQuery()
                    Else

                        ' Column A becomes the client name only on insert, and the credit is
                        ' written into the SQL as the seventh value.
                        com1 = New OleDb.OleDbCommand("insert into clientmasterAutoReply values (?,?,?,?,?,?," & Val(arr(7)) & ",?,? )", con)
                        com1.Parameters.AddWithValue("?", arr(1) & "")
                        com1.Parameters.AddWithValue("?", arr(2) & "")
                        com1.Parameters.AddWithValue("?", arr(3) & "")
                        com1.Parameters.AddWithValue("?", arr(4) & "")
                        com1.Parameters.AddWithValue("?", arr(5) & "")
                        com1.Parameters.AddWithValue("?", arr(6) & "")
                        com1.Parameters.AddWithValue("?", CBool(arr(8)))
                        com1.Parameters.AddWithValue("?", arr(9) & "")
                        com1.ExecuteNonQuery()
                    End If
                    rw = rw + 1
                End While

                ' The workbook is closed and Excel is quit so the started instance ends before the
                ' grid reloads.
                xlsbook.Close()
                xls.Quit()
                xlssheet = Nothing
                xlsbook = Nothing
                xls = Nothing
                ShowGrid()
            Catch ex As Exception
                MsgBox(ex.ToString & vbCrLf & ex.Message)
                ' The rows before the error stay saved; the workbook and Excel are let go.
                If Not xlsbook Is Nothing Then xlsbook.Close()
                If Not xls Is Nothing Then xls.Quit()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' ClearText runs before sflag is set, so clearing the fields starts no queries; chkactive is
    ''' enabled so it can be used as a filter.
    ''' </summary>
    Private Sub cmdsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsearch.Click
        ClearText()
        EnableText(True)
        chkactive.Enabled = True
        cmdcancel.Enabled = True
        sflag = True
        txtcliname.Focus()
    End Sub

    ''' <summary>
    ''' Builds a filter from the fields, adding each ? together with its value so the order stays
    ''' matched. The active test always applies, checked or not, and so does the type test, because
    ''' ClearText leaves a type selected. A name of "ab" gives parameters "%&lt;type&gt;%" and
    ''' "%ab%".
    ''' </summary>
    Sub CreateQuery()

        queryParams.Clear()
        ' Checked is joined into the text as True or False, so unchecked lists only inactive
        ' clients.
        query = "select * from clientmasterAutoReply where active=" & chkactive.Checked & " and clienttype like ? "
        queryParams.Add("%" & cmbclitype.Text & "%")
        If txtcliname.Text <> "" Then
            query = query & " and clientName like ?"
            queryParams.Add("%" & txtcliname.Text & "%")
        End If
        If cmbcity.Text <> "" Then
            query = query & " and city like ? "
            queryParams.Add("%" & cmbcity.Text & "%")
        End If
        If txtmobileno.Text <> "" Then
            query = query & " and mobileno like ?"
            queryParams.Add("%" & txtmobileno.Text & "%")
        End If
        query = query & " order by clientname"
        ShowGrid()
    End Sub

    ''' <summary>
    ''' In search mode each keystroke runs a new query.
    ''' </summary>
    Private Sub txtcliname_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcliname.TextChanged
        If sflag = True Then
            CreateQuery()
        End If
    End Sub

    Private Sub cmbcity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbcity.TextChanged
        If sflag = True Then
            CreateQuery()
        End If
    End Sub
    Private Sub cmbcity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbcity.SelectedIndexChanged
        If sflag = True Then
            CreateQuery()
        End If
    End Sub
    Private Sub txtmobileno_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtmobileno.TextChanged
        If sflag = True Then
            CreateQuery()
        End If
    End Sub

    Private Sub cmbclitype_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbclitype.SelectedIndexChanged
        If sflag = True Then

            CreateQuery()
        End If
    End Sub

    Private Sub chkactive_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkactive.CheckedChanged
        If sflag = True Then
            CreateQuery()
        End If
    End Sub
End Class
