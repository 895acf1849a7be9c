''' <summary>
''' Keeps subscriber records in the clientmaster table through a Windows form. A grid lists the
''' rows, and the edit fields do one of three jobs: they load a clicked row, take a new or changed
''' record, or act as live search filters. Form fields hold the mode: context marks Add or Edit
''' until Save, oldmobile and oldstatus capture the row before an edit, and sflag makes each filter
''' change rebuild the query. Save checks the input by account type, recomputes the active box,
''' writes clientmaster and then rewrites the subscriber's groupclient rows from the selected-groups
''' list. New or newly activated subscribers get notices built from notificationsetting templates,
''' and an Excel import repeats the insert or update and the notices for each sheet row.
''' </summary>
Public Class frmClient
    ''' <summary>
    ''' Set to True by checkAlready when a matching record exists; checkAlready never resets it, so
    ''' the caller must set it to False before the check.
    ''' </summary>
    Dim flag As Boolean
    ''' <summary>
    ''' Active state captured when Edit starts, so Save can send the activation notice only when the
    ''' record changes from inactive to active.
    ''' </summary>
    Dim oldstatus As Boolean
    ''' <summary>
    ''' Holds "Add" or "Edit" from the button click until Save, which picks insert or update from
    ''' it; any value other than "Add" takes the update path.
    ''' </summary>
    Dim context As String
    ''' <summary>
    ''' Mobile number captured when Edit starts; the update and the group cleanup match on it,
    ''' because the number itself may be changed in the form.
    ''' </summary>
    Dim oldmobile As String
    Dim filename As String
    Dim group, mobilestr, query As String
    ''' <summary>
    ''' Loop counters shared by several handlers (i, n for list loops; j, k for the import's column
    ''' and row), so none of those loops may call another of them.
    ''' </summary>
    Dim i, j, k, n As Integer
    ''' <summary>
    ''' True only between the Search click and Cancel; while it is set, each change to a filter
    ''' control rebuilds and reruns the grid query.
    ''' </summary>
    Dim sflag As Boolean
    ''' <summary>
    ''' Grid row last loaded into the fields.
    ''' </summary>
    Dim pos As Integer
    ''' <summary>
    ''' Turns the data-entry controls on or off together. The active checkbox is not included, so it
    ''' stays under the control of Search and Cancel.
    ''' </summary>
    Public Sub EnableText(ByVal enable As Boolean)
        txtcliname.Enabled = enable
        cmbcity.Enabled = enable
        txtmobileno.Enabled = enable
        cmbclitype.Enabled = enable
        Panel1.Enabled = enable
        Panel2.Enabled = enable
        txtremarks.Enabled = enable
        lstfrom.Enabled = enable
        lstto.Enabled = enable
        cmdadd1.Enabled = enable
        cmdaddall.Enabled = enable
        cmdremove.Enabled = enable
        cmdremoveall.Enabled = enable
    End Sub
    ''' <summary>
    ''' Switches between browse mode (True: Add, Edit, Delete and Search on) and entry mode (False:
    ''' only Save and Cancel on); dgclient_Click relies on Save being off to tell the two apart.
    ''' </summary>
    Public Sub EnableButton(ByVal enable As Boolean)
        cmdadd.Enabled = enable
        cmdedit.Enabled = enable
        cmdsave.Enabled = Not enable
        cmddelete.Enabled = enable
        cmdcancel.Enabled = Not enable
        cmdsearch.Enabled = enable
    End Sub

    Public Sub ClearText()
        txtcliname.Clear()
        cmbcity.Text = ""
        txtmobileno.Clear()
        ' Needs the type list to hold at least one item. Setting the text raises
        ' cmbclitype_TextChanged, which shows the matching date or credit panel.
        cmbclitype.Text = cmbclitype.Items(0)
        ' The pickers are reset to today, but the text boxes that Save checks are cleared, so a
        ' date counts as entered only after a picker's CloseUp copies it across.
        dtpstart.Text = Now.Date
        dtpend.Text = Now.Date
        txtstart.Clear()
        txtend.Clear()
        txtsmscredit.Clear()
        ' Reloads the city list on every clear, so a city saved with the last record shows up next
        ' time.
        FillCity()
        txtremarks.Clear()
        chkactive.Checked = False
        lstto.Items.Clear()
    End Sub
    ''' <summary>
    ''' Fills the city drop-down with each distinct city already stored, in sorted order; cities not
    ''' in the list can still be typed.
    ''' </summary>
    Public Sub FillCity()
        cmbcity.Items.Clear()
        com = New OleDb.OleDbCommand("select distinct(city) from clientmaster order by city", con) ' here City contain collection of different cities.
        dr = com.ExecuteReader()
        While dr.Read()
            cmbcity.Items.Add(dr(0))
        End While
        dr.Close()
    End Sub
    ''' <summary>
    ''' Builds the available-groups list from both group tables: fixed groups first, then variable
    ''' groups, each sorted on its own, not merged into one order.
    ''' </summary>
    Public Sub FillLstFrom()
        lstfrom.Items.Clear()
        com = New OleDb.OleDbCommand("select * from FixedGroup order by groupname", con)
        dr = com.ExecuteReader()
        While dr.Read()
            lstfrom.Items.Add(dr("groupname"))
        End While
        dr.Close()
        com = New OleDb.OleDbCommand("select * from VariableGroup order by groupname", con)
        dr = com.ExecuteReader()
        While dr.Read()
            lstfrom.Items.Add(dr("groupname"))
        End While
        dr.Close()
    End Sub
    ''' <summary>
    ''' Sets the startup state: every client is shown, the fields are locked and cleared in browse
    ''' mode, and the group list is loaded. Any failure is reported, not raised.
    ''' </summary>
    Private Sub frmClient_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            query = "select * from clientmaster order by clientname"
            ShowGrid()
            EnableText(False)
            EnableButton(True)
            ClearText()
            FillLstFrom()
        Catch ex As Exception
            MsgBox(ex.Message + ex.StackTrace, MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Both panels are placed at the same spot and only one is visible: the date panel for
    ''' "According To Date", the credit panel for any other text. Focus moves to the first field of
    ''' the panel shown.
    ''' </summary>
    Private Sub cmbclitype_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbclitype.TextChanged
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
    ''' Runs whatever query currently holds: the full list, or a filter built by CreateQuery. It
    ''' refreshes the row count label and the grid from a new table, so earlier results are replaced
    ''' rather than merged.
    ''' </summary>
    Private Sub ShowGrid()
        Try
            Dim datatable As New DataTable
            da = New OleDb.OleDbDataAdapter(query, con)
            da.Fill(datatable)
            lblcount.Text = datatable.Rows.Count & " Records"
            dgclient.DataSource = datatable
        Catch ex As Exception
            MsgBox(ex.Message + ex.StackTrace, MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    Private Sub cmdadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdadd.Click
        context = "Add"
        EnableText(True)
        EnableButton(False)
        ' Clearing before the record is marked active lets a new subscriber start active; Save may
        ' still change this through ActiveInactive.
        ClearText()
        chkactive.Checked = True
        txtcliname.Focus()
    End Sub

    Private Sub cmdedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdedit.Click
        ' Edit needs a loaded record; an empty name means no row was clicked.
        If txtcliname.Text = "" Then
            Exit Sub
        End If
        context = "Edit"
        EnableText(True)
        EnableButton(False)
        ' The name is locked because the update finds the row by this name and the number captured
        ' below.
        txtcliname.Enabled = False
        oldmobile = txtmobileno.Text
        oldstatus = chkactive.Checked
        cmbcity.Focus()
    End Sub
    Private Sub txtcliname_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcliname.Validated
        txtcliname.Text = StrConv(txtcliname.Text, VbStrConv.ProperCase)
    End Sub
    Private Sub cmbcity_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbcity.Validated
        cmbcity.Text = StrConv(cmbcity.Text, VbStrConv.ProperCase)
    End Sub

    Private Sub dgclient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgclient.Click
        ' Save is enabled only while adding or editing, so the grid fills the fields only when no
        ' edit is in progress.
        ' Only a saved row is read: an empty grid has no current row, or only its new-row slot.
        If cmdsave.Enabled = False AndAlso dgclient.CurrentRowIndex >= 0 AndAlso dgclient.CurrentRowIndex < CType(dgclient.DataSource, DataTable).Rows.Count Then
            pos = dgclient.CurrentRowIndex
            ' Column positions follow the clientmaster column order, which is also the order of
            ' the positional insert in cmdsave_Click: name, city, mobile, type, start, end,
            ' credit, active, remarks. Reordering the table breaks both.
            txtcliname.Text = dgclient.Item(pos, 0)
            cmbcity.Text = dgclient.Item(pos, 1)
            txtmobileno.Text = dgclient.Item(pos, 2)
            cmbclitype.Text = dgclient.Item(pos, 3)
            txtstart.Text = dgclient.Item(pos, 4)
            txtend.Text = dgclient.Item(pos, 5)
            txtsmscredit.Text = dgclient.Item(pos, 6)
            chkactive.Checked = dgclient.Item(pos, 7)
            txtremarks.Text = dgclient.Item(pos, 8)
            lstto.Items.Clear()
            ' Lists the groups this client already belongs to, found by name alone, so that Save
            ' can rewrite them.
            com1 = New OleDb.OleDbCommand("select * from groupclient where clientname=? order by groupname ", con)
            com1.Parameters.AddWithValue("@clientname", txtcliname.Text)
            dr1 = com1.ExecuteReader()
            While dr1.Read
                lstto.Items.Add(dr1("groupname"))
            End While
            dr1.Close()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the row that matches both the shown name and number. Every exception, whatever its
    ''' cause, is reported with the child-table message, and the fields keep their values when that
    ''' happens.
    ''' </summary>
    Private Sub cmddelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelete.Click
        Try

            com = New OleDb.OleDbCommand("delete from clientmaster where clientname=? and mobileno=?  ", con)
            com.Parameters.AddWithValue("@clientname", txtcliname.Text)
            com.Parameters.AddWithValue("@mobileno", txtmobileno.Text)
            com.ExecuteNonQuery()
            MsgBox("Record Deleted", MsgBoxStyle.OkOnly, "Delete Record")
            ClearText()
            ShowGrid()
        Catch ex As Exception

            MsgBox("Child Table have Records Related to this.First remove records from child table." + vbNewLine + ex.Message, MsgBoxStyle.OkOnly, "First Remove Data from Child Table")
        End Try
    End Sub

    ''' <summary>
    ''' Looks for a row with the same number and name together. The same number under another name
    ''' is not treated as a duplicate here.
    ''' </summary>
    Public Sub checkAlready()
        com = New OleDb.OleDbCommand("select * from clientmaster where mobileno=? and clientname=?  ", con)
        com.Parameters.AddWithValue("@mobileno", txtmobileno.Text)
        com.Parameters.AddWithValue("@clientname", txtcliname.Text)
        dr = com.ExecuteReader()
        If dr.Read() Then
            flag = True
            MsgBox("Record Already Exist.", MsgBoxStyle.OkOnly, "Exist")
        End If
        dr.Close()
    End Sub
    ''' <summary>
    ''' Order of steps: required fields, then the type-specific fields, then recomputing the active
    ''' box, then the clientmaster write, then notices, then a full rewrite of the group rows, then
    ''' back to browse mode.
    ''' </summary>
    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        Try

            If txtcliname.Text = "" Then
                MsgBox("Client Name Cannot be Null.", MsgBoxStyle.OkOnly, "Can't Empty")
                txtcliname.Focus()
                Exit Sub
            End If
            If txtmobileno.Text = "" Then
                MsgBox("MobileNo Cannot be Null.", MsgBoxStyle.OkOnly, "Can't Empty")
                txtmobileno.Focus()
                Exit Sub
            End If
            ' A date account needs both dates and gets its credit set to 0, so the credit rule in
            ' ActiveInactive cannot mark it active; the date range decides.
            If cmbclitype.Text = "According To Date" Then
                If txtstart.Text = "" Or txtend.Text = "" Then
                    MsgBox("Enter Start and End Date.", MsgBoxStyle.OkOnly, "Can't Empty")
                    dtpstart.Focus()
                    Exit Sub
                Else
                    txtsmscredit.Text = 0
                End If

            End If
            ' A credit account needs a credit value and loses its dates, so only the credit rule
            ' decides its active state.
            If cmbclitype.Text = "According To Credit" Then
                If txtsmscredit.Text = "" Then
                    MsgBox("Enter SMS Credit.", MsgBoxStyle.OkOnly, "Can't Empty")
                    txtsmscredit.Focus()
                    Exit Sub
                Else
                    txtstart.Text = ""
                    txtend.Text = ""
                End If

            End If
            ' Runs after the type fields are set, so the stored active flag matches the credit or
            ' the dates, not whatever the box showed before.
            ActiveInactive()

            If context = "Add" Then
                flag = False
                checkAlready()

                If Not flag Then
                    ' Credit and active are placed straight into the SQL text, with Val turning
                    ' non-numeric credit into 0. The placeholders follow the column order read
                    ' back in dgclient_Click.
                    com = New OleDb.OleDbCommand("insert into clientmaster values (?,?,?,?,?,?," & Val(txtsmscredit.Text) & "," & chkactive.Checked & ",? ) ", con)
                    com.Parameters.AddWithValue("@clientname", txtcliname.Text)
                    com.Parameters.AddWithValue("@city", cmbcity.Text)
                    com.Parameters.AddWithValue("@mobileno", txtmobileno.Text)
                    com.Parameters.AddWithValue("@clienttype", cmbclitype.Text)
                    com.Parameters.AddWithValue("@startdate", txtstart.Text)
                    com.Parameters.AddWithValue("@enddate", txtend.Text)
                    com.Parameters.AddWithValue("@remarks", txtremarks.Text)
                    com.ExecuteNonQuery()
                    MsgBox("Record Saved", MsgBoxStyle.OkOnly, "Insert Record")
                    ' For an active credit account, the creation notice and the activation notice
                    ' each take one credit when sent over the internet route. Saving with 5
                    ' credits therefore leaves 3.
                    SendCreateSMS(chkactive.Checked, cmbclitype.Text, txtmobileno.Text, txtstart.Text, txtend.Text, txtsmscredit.Text)
                    If chkactive.Checked Then
                        SendActivationSMS(chkactive.Checked, cmbclitype.Text, txtmobileno.Text, txtstart.Text, txtend.Text, txtsmscredit.Text)
                    End If
                Else
                    ' A duplicate is not saved, and the existing subscriber's groups stay.
                    Exit Sub
                End If
            Else
                ' The row is found by name and the number captured at Edit, so a changed number is
                ' written to the same row. If Edit never ran, oldmobile is Nothing and the empty
                ' string is used.
                com = New OleDb.OleDbCommand("update clientmaster set city=?,mobileno=?,clienttype=?,startdate=?,enddate=?,smscredit=" & Val(txtsmscredit.Text) & ",active=" & chkactive.Checked & ",remarks=? where clientname=? and mobileno=? ", con)
                com.Parameters.AddWithValue("@city", cmbcity.Text)
                com.Parameters.AddWithValue("@mobileno", txtmobileno.Text)
                com.Parameters.AddWithValue("@clienttype", cmbclitype.Text)
                com.Parameters.AddWithValue("@startdate", txtstart.Text)
                com.Parameters.AddWithValue("@enddate", txtend.Text)
                com.Parameters.AddWithValue("@remarks", txtremarks.Text)
                com.Parameters.AddWithValue("@clientname", txtcliname.Text)
                com.Parameters.AddWithValue("@oldmobile", If(oldmobile, ""))
                com.ExecuteNonQuery()
                MsgBox("Record Updated", MsgBoxStyle.OkOnly, "Update Record")
                ' Sent only on the switch from inactive to active; a record that was already
                ' active gets nothing.
                If Not oldstatus And chkactive.Checked Then
                    SendActivationSMS(chkactive.Checked, cmbclitype.Text, txtmobileno.Text, txtstart.Text, txtend.Text, txtsmscredit.Text)
                End If
            End If

            ' The Selected Groups list is the complete membership. All group rows for this name
            ' and number (the number before an edit) are removed, then one row is written per
            ' listed group.
            com = New OleDb.OleDbCommand("delete from groupclient where clientname=? and mobileno=? ", con)
            com.Parameters.AddWithValue("@clientname", txtcliname.Text)
            ' After an edit, the old group rows still carry the earlier number, so they are
            ' matched on it; the new rows below use the current number.
            com.Parameters.AddWithValue("@mobileno", If(context = "Edit", If(oldmobile, ""), txtmobileno.Text))
            com.ExecuteNonQuery()
            n = lstto.Items.Count()
            ' With an empty selected-groups list no rows are written, and the client ends up in no
            ' group.
            For i = 0 To n - 1
                group = lstto.Items(i).ToString()
                com = New OleDb.OleDbCommand("insert into groupclient values(?,?,?,True) ", con)
                com.Parameters.AddWithValue("@clientname", txtcliname.Text)
                com.Parameters.AddWithValue("@mobileno", txtmobileno.Text)
                com.Parameters.AddWithValue("@groupname", group)
                com.ExecuteNonQuery()
            Next
            ClearText()
            EnableButton(True)
            EnableText(False)
            ShowGrid()

        Catch ex As Exception
            MsgBox(ex.Message + ex.StackTrace, MsgBoxStyle.OkOnly, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' Closes the form without saving any pending entry.
    ''' </summary>
    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The date only counts once the drop-down closes, which copies the picker's text into the box
    ''' that Save and ActiveInactive read.
    ''' </summary>
    Private Sub dtpstart_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpstart.CloseUp
        txtstart.Text = dtpstart.Text

    End Sub
    Private Sub dtpend_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpend.CloseUp
        txtend.Text = dtpend.Text
    End Sub
    Private Sub cmbgroup_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActiveInactive()
    End Sub
    ''' <summary>
    ''' Derives the active box from the entered data. Credit above 0 sets it and credit of 0 or less
    ''' clears it. For a date account, dates that include today set it. Example: start 1 day back
    ''' and end 3 days ahead give DateDiff values of 1 and 3, both 0 or more, so the box is checked.
    ''' With the end 1 day back, the second value is -1, so it is cleared.
    ''' </summary>
    Private Sub ActiveInactive()
        Dim enddate, startdate As DateTime
        ' Empty credit leaves the box unchanged; a non-numeric value makes the comparison throw,
        ' and Save's handler catches that.
        If txtsmscredit.Text <> "" Then
            If txtsmscredit.Text > 0 Then
                chkactive.Checked = True
            Else
                chkactive.Checked = False
            End If
        End If
        ' Both dates must be present; if either is blank, the date rule is skipped.
        If txtstart.Text <> "" And txtend.Text <> "" Then
            startdate = txtstart.Text
            enddate = txtend.Text
            If cmbclitype.Text = "According To Date" Then

                If DateDiff(DateInterval.Day, startdate, Now) >= 0 And DateDiff(DateInterval.Day, Now, enddate) >= 0 Then
                    chkactive.Checked = True
                Else
                    chkactive.Checked = False
                End If
            End If
        End If
    End Sub
    Private Sub cmbgroup_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AutoCompleteCombo(sender)
    End Sub

    ''' <summary>
    ''' While sflag is still True, clearing the filter fields reruns searches. The query is reset
    ''' afterwards and ShowGrid runs last, so the full list is what stays shown.
    ''' </summary>
    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        ClearText()
        EnableButton(True)
        EnableText(False)
        sflag = False
        chkactive.Enabled = False
        query = "select * from clientmaster order by clientname"
        ShowGrid()
        label1.Focus()
    End Sub
    ''' <summary>
    ''' Picks the creation template for the account type. If no settings row exists, or its message
    ''' is blank, it stops without sending, because Trim gives "" for Nothing.
    ''' </summary>
    Private Sub SendCreateSMS(ByVal act As Boolean, ByVal clitype As String, ByVal mobileno As String, ByVal stdate As String, ByVal enddate As String, ByVal credit As String)
        Dim audioname, createmessage As String

        If clitype = "According To Date" Then
            com = New OleDb.OleDbCommand("select * from notificationsetting where accounttype='AccordingToDate' ", con)
            dr = com.ExecuteReader()
            If dr.Read Then
                createmessage = dr("createmessage")
                audioname = dr("createaudio").ToString
            End If
            dr.Close()
            ' The reader is closed before returning, so the shared connection is free for the
            ' callers' next command.
            If Trim(createmessage) = "" Then
                Exit Sub
            End If
            ' The date strings must parse as dates here, or CDate throws to the caller's handler.
            stdate = Format(CDate(stdate), "dd-MMM-yy")
            enddate = Format(CDate(enddate), "dd-MMM-yy")
            ' Placeholders in the template are replaced literally; a date template uses
            ' <startdate> and <enddate>, and a credit template uses <credit>.
            createmessage = createmessage.Replace("<startdate>", stdate)
            createmessage = createmessage.Replace("<enddate>", enddate)
        Else
            com = New OleDb.OleDbCommand("select * from notificationsetting where accounttype='AccordingToCredit' ", con)
            dr = com.ExecuteReader()
            If dr.Read Then
                createmessage = dr("createmessage")
                audioname = dr("createaudio").ToString
            End If
            dr.Close()
            If Trim(createmessage) = "" Then
                Exit Sub
            End If
            createmessage = createmessage.Replace("<credit>", credit)
        End If
        ' The internet route sends at once and then charges the number; any other route hands the
        ' message to GenerateSMS and changes no credit here.
        If ThruInternet Then
            CheckInternetExpire(mobileno)
            If MobileFormat = "International" Then
                ' A fixed prefix is added in front of the number when the international format is
                ' set; the stored number stays unprefixed.
                mobilestr = "91" & mobileno
            Else
                mobilestr = mobileno
            End If
            MakeWebRequest(mobilestr, createmessage)
            sCounter = sCounter + 1
            ' Only credit accounts with this number are charged one credit per notice; date
            ' accounts are matched by neither update.
            com2 = New OleDb.OleDbCommand("update clientmaster set smscredit=smscredit-1 where mobileno=? and clienttype='According To Credit' ", con)
            com2.Parameters.AddWithValue("@mobileno", If(mobileno, ""))
            com2.ExecuteNonQuery()
            ' Runs after the charge, so credit of 1 falls to 0 and the account turns inactive in
            ' the same send.
            com2 = New OleDb.OleDbCommand("update clientmaster set active=False where mobileno=? and clienttype='According To Credit' and smscredit<=0 ", con)
            com2.Parameters.AddWithValue("@mobileno", If(mobileno, ""))
            com2.ExecuteNonQuery()

        Else
            GenerateSMS(mobileno, createmessage)
        End If

    End Sub
    ''' <summary>
    ''' Builds and sends the welcome notice, using the same template lookup, placeholder replacement
    ''' and charging as SendCreateSMS. It does nothing unless act is True.
    ''' </summary>
    Private Sub SendActivationSMS(ByVal act As Boolean, ByVal clitype As String, ByVal mobileno As String, ByVal stdate As String, ByVal enddate As String, ByVal credit As String)
        Dim audioname, welcomemessage As String

        If act = True Then
            If clitype = "According To Date" Then
                com = New OleDb.OleDbCommand("select * from notificationsetting where accounttype='AccordingToDate' ", con)
                dr = com.ExecuteReader()
                If dr.Read Then
                    welcomemessage = dr("welcomemessage")
                    audioname = dr("welcomeaudio").ToString
                End If
                dr.Close()
                If Trim(welcomemessage) = "" Then
                    Exit Sub
                End If
                stdate = Format(CDate(stdate), "dd-MMM-yy")
                enddate = Format(CDate(enddate), "dd-MMM-yy")
                welcomemessage = welcomemessage.Replace("<startdate>", stdate)
                welcomemessage = welcomemessage.Replace("<enddate>", enddate)
            Else
                com = New OleDb.OleDbCommand("select * from notificationsetting where accounttype='AccordingToCredit' ", con)
                dr = com.ExecuteReader()
                If dr.Read Then
                    welcomemessage = dr("welcomemessage")
                    audioname = dr("welcomeaudio").ToString
                End If
                dr.Close()
                If Trim(welcomemessage) = "" Then
                    Exit Sub
                End If
                welcomemessage = welcomemessage.Replace("<credit>", credit)
            End If
            If ThruInternet Then
                CheckInternetExpire(mobileno)
                If MobileFormat = "International" Then
                    mobilestr = "91" & mobileno
                Else
                    mobilestr = mobileno
                End If
                MakeWebRequest(mobilestr, welcomemessage)
                sCounter = sCounter + 1
                com2 = New OleDb.OleDbCommand("update clientmaster set smscredit=smscredit-1 where mobileno=? and clienttype='According To Credit' ", con)
                com2.Parameters.AddWithValue("@mobileno", If(mobileno, ""))
                com2.ExecuteNonQuery()
                com2 = New OleDb.OleDbCommand("update clientmaster set active=False where mobileno=? and clienttype='According To Credit' and smscredit<=0 ", con)
                com2.Parameters.AddWithValue("@mobileno", If(mobileno, ""))
                com2.ExecuteNonQuery()
            Else
                GenerateSMS(mobileno, welcomemessage)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The workbook's Sheet1 is read from row 2 down and stops at the first row with an empty
    ''' column A. Each row's mobile number decides between updating and inserting a client, and each
    ''' row also adds one group membership.
    ''' </summary>
    Private Sub cmdimport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdimport.Click
        OpenFileDialog1.InitialDirectory = "C:\"
        OpenFileDialog1.Filter = "*.xls|*.*"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        filename = OpenFileDialog1.FileName
        If filename <> "" Then
            Dim app As Microsoft.Office.Interop.Excel.Application
            Dim book As Microsoft.Office.Interop.Excel.Workbook
            Try
                app = New Microsoft.Office.Interop.Excel.Application
                book = app.Workbooks.Open(filename, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing)
                Dim sheet As Microsoft.Office.Interop.Excel.Worksheet
                sheet = CType(book.Worksheets("Sheet1"), Microsoft.Office.Interop.Excel.Worksheet)
                ' Row 1 is skipped; data starts at row 2.
                k = 2

                While sheet.Range("A" & k).Value <> Nothing
                    j = 65
                    Dim exceldata(11) As String
                    ' exceldata(1) to exceldata(10) take columns A to J in order: name, city,
                    ' mobile, type, start, end, credit, active, remarks, group.
                    For i = 1 To 10
                        exceldata(i) = sheet.Range(Chr(j) & k).Value
                        j = j + 1
                    Next

                    ' Existing clients are matched by mobile number alone, unlike the form's
                    ' duplicate check, which also needs the name.
                    com = New OleDb.OleDbCommand("select * from clientmaster where mobileno=? ", con)
                    com.Parameters.AddWithValue("@mobileno", If(exceldata(3), ""))
                    dr = com.ExecuteReader()
                    Dim found As Boolean = dr.Read
                    ' The row found keeps its stored name, which may differ from column A.
                    Dim storedname As Object = If(found, dr("clientname"), "")
                    Dim wasactive As Boolean = found AndAlso dr("active")
                    ' Closed before the update, insert and notices run on the same connection.
                    dr.Close()
                    If (found) Then
                        ' Active is converted with CBool, so column H must read as True/False or a
                        ' number; any other value throws and ends the import at this row.
                        com1 = New OleDb.OleDbCommand("update clientmaster set city=?,mobileno=?,clienttype=?,startdate=?,enddate=?,smscredit=" & Val(exceldata(7)) & ",active=" & CBool(exceldata(8)) & ",remarks=? where clientname=? and mobileno=? ", con)
                        com1.Parameters.AddWithValue("@city", If(exceldata(2), ""))
                        com1.Parameters.AddWithValue("@mobileno", If(exceldata(3), ""))
                        com1.Parameters.AddWithValue("@clienttype", If(exceldata(4), ""))
                        com1.Parameters.AddWithValue("@startdate", If(exceldata(5), ""))
                        com1.Parameters.AddWithValue("@enddate", If(exceldata(6), ""))
                        com1.Parameters.AddWithValue("@remarks", If(exceldata(9), ""))
                        com1.Parameters.AddWithValue("@clientname", storedname)
                        com1.Parameters.AddWithValue("@oldmobile", If(exceldata(3), ""))
                        com1.ExecuteNonQuery()
                        ' As on the form, the activation notice goes only when an inactive record
                        ' becomes active.
                        If wasactive = False And exceldata(8) = True Then
                            SendActivationSMS(exceldata(8), exceldata(4), exceldata(3), exceldata(5), exceldata(6), exceldata(7))
                        End If
                    Else
                        com1 = New OleDb.OleDbCommand("insert into clientmaster values (?,?,?,?,?,?," & Val(exceldata(7)) & "," & CBool(exceldata(8)) & ",? )", con)
                        com1.Parameters.AddWithValue("@clientname", If(exceldata(1), ""))
                        com1.Parameters.AddWithValue("@city", If(exceldata(2), ""))
                        com1.Parameters.AddWithValue("@mobileno", If(exceldata(3), ""))
                        com1.Parameters.AddWithValue("@clienttype", If(exceldata(4), ""))
                        com1.Parameters.AddWithValue("@startdate", If(exceldata(5), ""))
                        com1.Parameters.AddWithValue("@enddate", If(exceldata(6), ""))
                        com1.Parameters.AddWithValue("@remarks", If(exceldata(9), ""))
                        com1.ExecuteNonQuery()
                        ' Every newly inserted row gets the creation notice, and an active one
                        ' also gets the activation notice.
                        SendCreateSMS(exceldata(8), exceldata(4), exceldata(3), exceldata(5), exceldata(6), exceldata(7))
                        If exceldata(8) = True Then
                            SendActivationSMS(exceldata(8), exceldata(4), exceldata(3), exceldata(5), exceldata(6), exceldata(7))
                        End If
                    End If


                    ' Membership rows are only added, never cleared first, so importing the same
                    ' sheet twice adds the same group rows again.
                    com2 = New OleDb.OleDbCommand("insert into groupclient values(?,?,?,True) ", con)
                    com2.Parameters.AddWithValue("@clientname", If(exceldata(1), ""))
                    com2.Parameters.AddWithValue("@mobileno", If(exceldata(3), ""))
                    com2.Parameters.AddWithValue("@groupname", If(exceldata(10), ""))
                    com2.ExecuteNonQuery()
                    k = k + 1
                End While
                ' Excel is closed and let go only after all rows are done; the catch block below
                ' covers an error part-way through.
                book.Close(Type.Missing, Type.Missing, Type.Missing)
                app.Quit()
                sheet = Nothing
                book = Nothing
                app = Nothing
                ShowGrid()
            Catch ex As Exception
                MsgBox(ex.ToString & vbNewLine & ex.Message)
                ' The rows before the error stay saved; the workbook and Excel are let go.
                If Not book Is Nothing Then book.Close(Type.Missing, Type.Missing, Type.Missing)
                If Not app Is Nothing Then app.Quit()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Turns the fields into live filters: they are cleared first while sflag is still False, so
    ''' clearing runs no query, and then search mode is switched on.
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
    ''' Every search filters on the active box and on the type with a LIKE match; name, city and
    ''' mobile are added only when not blank. Single quotes are doubled, so a name typed as O'Neil
    ''' becomes '%O''Neil%' in the SQL.
    ''' </summary>
    Public Sub CreateQuery()
        query = "select * from clientmaster where active=" & chkactive.Checked & " and clienttype like '%" & cmbclitype.Text & "%' "
        If txtcliname.Text <> "" Then
            query = query & " and clientName like '%" & Replace(txtcliname.Text, "'", "''") & "%'"
        End If
        If cmbcity.Text <> "" Then
            query = query & " and city like '%" & Replace(cmbcity.Text, "'", "''") & "%' "
        End If
        If txtmobileno.Text <> "" Then
            query = query & " and mobileno like '%" & Replace(txtmobileno.Text, "'", "''") & "%'"
        End If
        query = query & " order by clientname"
        ShowGrid()
    End Sub
    ''' <summary>
    ''' These change handlers do nothing outside search mode, so loading a row or clearing the
    ''' fields never reruns the query.
    ''' </summary>
    Private Sub txtcliname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcliname.TextChanged
        If sflag Then
            CreateQuery()
        End If
    End Sub
    Private Sub cmbcity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbcity.TextChanged
        If sflag Then
            CreateQuery()
        End If
    End Sub
    Private Sub cmbcity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbcity.SelectedIndexChanged
        If sflag Then
            CreateQuery()
        End If
    End Sub
    Private Sub txtmobileno_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmobileno.TextChanged
        If sflag Then
            CreateQuery()
        End If
    End Sub
    Private Sub cmbclitype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbclitype.SelectedIndexChanged
        If sflag Then
            CreateQuery()
        End If
    End Sub
    Private Sub chkactive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkactive.CheckedChanged
        If sflag Then
            CreateQuery()
        End If
    End Sub


    ''' <summary>
    ''' Adds each selected group that the client list does not already hold, then clears the
    ''' selection so the next click starts fresh.
    ''' </summary>
    Private Sub cmdadd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdadd1.Click
        n = lstfrom.SelectedItems.Count()
        For i = 0 To n - 1
            If lstto.Items.Contains(lstfrom.SelectedItems(i)) Then

            Else
                lstto.Items.Add(lstfrom.SelectedItems(i))
            End If
        Next
        lstfrom.ClearSelected()
    End Sub

    ''' <summary>
    ''' Adds every available group, skipping those already present; the selection is left as it is.
    ''' </summary>
    Private Sub cmdaddall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdaddall.Click
        n = lstfrom.Items.Count()
        For i = 0 To n - 1
            If lstto.Items.Contains(lstfrom.Items(i)) Then

            Else
                lstto.Items.Add(lstfrom.Items(i).ToString())
            End If
        Next
    End Sub

    ''' <summary>
    ''' The count is taken before removing; each pass removes the entry at SelectedIndex, the first
    ''' selected one left.
    ''' </summary>
    Private Sub cmdremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdremove.Click
        n = lstto.SelectedItems.Count()
        For i = 0 To n - 1
            lstto.Items.RemoveAt(lstto.SelectedIndex)
        Next
        lstto.ClearSelected()
    End Sub

    ''' <summary>
    ''' Removes only the form's list; the stored memberships change only on the next Save.
    ''' </summary>
    Private Sub cmdremoveall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdremoveall.Click
        lstto.Items.Clear()
    End Sub
End Class
