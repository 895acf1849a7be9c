''' <summary>
''' Keeps client records in the clientmaster table through a data grid and a set of edit controls,
''' and sends create and activation notices as clients are added, imported or become active. The
''' form is either browsing, with the text boxes disabled and Add, Edit and Delete enabled, or
''' editing or searching, with Save and Cancel enabled; EnableText and EnableButton are switched
''' together to move between these states. context tells Save whether to insert or update, and sflag
''' makes every filter control's change event rebuild the grid query through CreateQuery. query and
''' queryvalues are shared by CreateQuery and ShowGrid, and the values must be added in the same
''' order as the ? marks in the query. Save, delete, cancel and import all finish by calling
''' ShowGrid so the grid shows the table as it now stands.
''' </summary>
Public Class frmClient1
    ''' <summary>
    ''' flag is set only by checkAlready; oldstatus holds the active state from when Edit began;
    ''' sflag is True only while searching.
    ''' </summary>
    Dim flag, oldstatus, sflag As Boolean
    Dim pos As Integer
    ''' <summary>
    ''' oldname and oldmobile hold the key of the row being edited, because the user may change both
    ''' name and mobile before saving.
    ''' </summary>
    Dim context, oldmobile, oldname, filename As String
    Dim mobilestr, query As String
    Dim i, j, k As Integer
    ''' <summary>
    ''' Positional values for the ? marks in query; emptied on Cancel and at the start of each
    ''' CreateQuery, so it never carries values from an earlier search.
    ''' </summary>
    Dim queryvalues As New List(Of Object)
    ''' <summary>
    ''' OleDb matches parameters by position, not by name, so the values must come in the order of
    ''' the ? marks; a Nothing value is sent as an empty string.
    ''' </summary>
    Private Sub AddParams(ByVal cmd As OleDb.OleDbCommand, ByVal ParamArray values() As Object)
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", If(value, CObj("")))
        Next
    End Sub
    ''' <summary>
    ''' chkactive is left out here; it is enabled only for searching and disabled again on Cancel.
    ''' </summary>
    Public Sub EnableText(ByVal enable As Boolean)
        txtcliname.Enabled = enable
        txtaddress.Enabled = enable
        cmbcity.Enabled = enable
        txtmobileno.Enabled = enable
        txtothernos.Enabled = enable
        cmbclitype.Enabled = enable
        txtstart.Enabled = enable
        dtpstart.Enabled = enable
        txtend.Enabled = enable
        dtpend.Enabled = enable
        txtsmscredit.Enabled = enable
        txtbirth.Enabled = enable
        txtannvr.Enabled = enable
        dtpbirth.Enabled = enable
        dtpannvr.Enabled = enable
        cmbpayment.Enabled = enable
        txtremarks.Enabled = enable
    End Sub
    ''' <summary>
    ''' Save and Cancel are always the opposite of Add, Edit and Delete, so the user can never save
    ''' while browsing or add while editing.
    ''' </summary>
    Public Sub EnableButton(ByVal enable As Boolean)
        cmdadd.Enabled = enable
        cmdedit.Enabled = enable
        cmdsave.Enabled = Not (enable)
        cmddelete.Enabled = enable
        cmdcancel.Enabled = Not (enable)
    End Sub
    ''' <summary>
    ''' Also reloads the city list, so a city saved a moment ago shows up in the drop-down.
    ''' </summary>
    Public Sub ClearText()
        txtcliname.Clear()
        txtaddress.Clear()
        cmbcity.Text = ""
        txtmobileno.Clear()
        txtothernos.Clear()
        ' Needs at least one client type and two payment items in the lists, or the indexing
        ' throws.
        cmbclitype.Text = cmbclitype.Items(0)
        txtstart.Clear()
        dtpstart.Value = Now
        txtend.Clear()
        dtpend.Value = Now
        txtsmscredit.Clear()
        txtbirth.Clear()
        txtannvr.Clear()
        dtpbirth.Value = Now
        dtpannvr.Value = Now
        cmbpayment.Text = cmbpayment.Items(1)
        txtremarks.Clear()
        chkactive.Checked = False
        FillCity()
    End Sub
    ''' <summary>
    ''' The list holds only cities already stored on clients, each once and sorted; the reader is
    ''' closed so the next command can run on the connection.
    ''' </summary>
    Public Sub FillCity()
        cmbcity.Items.Clear()
        com = New OleDb.OleDbCommand("select distinct(city) from clientmaster order by city", con)
        dr = com.ExecuteReader
        While dr.Read
            cmbcity.Items.Add(dr.Item(0))
        End While
        dr.Close()
    End Sub
    Private Sub frmClient1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' queryvalues is still empty here, so the unfiltered query runs with no parameters.
            query = "select * from clientmaster order by clientname"
            ShowGrid()
            EnableText(False)
            EnableButton(True)
            ClearText()
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, , "Error")
        End Try
    End Sub
    ''' <summary>
    ''' On failure the error is shown and the grid and count keep their old contents.
    ''' </summary>
    Private Sub ShowGrid()
        Try
            Dim dt As New DataTable
            da = New OleDb.OleDbDataAdapter(query, con)
            AddParams(da.SelectCommand, queryvalues.ToArray())
            da.Fill(dt)
            lblcount.Text = dt.Rows.Count.ToString & " Records"
            dgclient.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, , "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Active starts checked, but Save recomputes it from the start and end dates anyway.
    ''' </summary>
    Private Sub cmdadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdadd.Click
        context = "Add"
        EnableText(True)
        EnableButton(False)
        ClearText()
        chkactive.Checked = True
        txtcliname.Focus()
    End Sub
    Private Sub cmdedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdedit.Click
        ' Edit is allowed only once a record has been loaded from the grid.
        If txtcliname.Text <> "" Then
            context = "Edit"
            EnableText(True)
            EnableButton(False)
            oldname = txtcliname.Text
            oldmobile = txtmobileno.Text
            oldstatus = chkactive.Checked
            cmbcity.Focus()
        End If
    End Sub
    Private Sub txtcliname_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcliname.Validated
        ' Makes each word start with a capital, so "new client" becomes "New Client".
        txtcliname.Text = StrConv(txtcliname.Text, VbStrConv.ProperCase)
    End Sub
    Private Sub cmbcity_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbcity.Validated
        cmbcity.Text = StrConv(cmbcity.Text, VbStrConv.ProperCase)
    End Sub
    Private Sub dgclient_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgclient.Click
        ' Only a saved row is read: an empty grid has no current row, or only its new-row slot.
        If Not cmdsave.Enabled AndAlso dgclient.CurrentRowIndex >= 0 AndAlso dgclient.CurrentRowIndex < CType(dgclient.DataSource, DataTable).Rows.Count Then
            ' The column numbers follow the column order of clientmaster, since the grid is filled
            ' by select *.
            pos = dgclient.CurrentRowIndex
            txtcliname.Text = dgclient.Item(pos, 0)
            txtaddress.Text = dgclient.Item(pos, 1).ToString
            cmbcity.Text = dgclient.Item(pos, 2).ToString
            txtmobileno.Text = dgclient.Item(pos, 3).ToString
            txtothernos.Text = dgclient.Item(pos, 4).ToString
            cmbclitype.Text = dgclient.Item(pos, 5).ToString
            txtstart.Text = dgclient.Item(pos, 6).ToString
            txtend.Text = dgclient.Item(pos, 7).ToString
            txtsmscredit.Text = dgclient.Item(pos, 8).ToString
            txtbirth.Text = dgclient.Item(pos, 9).ToString
            txtannvr.Text = dgclient.Item(pos, 10).ToString
            cmbpayment.Text = dgclient.Item(pos, 11).ToString
            txtremarks.Text = dgclient.Item(pos, 12).ToString
            ' The cell text "True" or "False" is converted to the Boolean the checkbox needs.
            chkactive.Checked = dgclient.Item(pos, 13).ToString
        End If
    End Sub
    Private Sub cmddelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelete.Click
        Try
            ' Name and mobile number together serve as the key here, as in save and checkAlready.
            com = New OleDb.OleDbCommand("delete from clientmaster where clientname=? and mobileno=?  ", con)
            AddParams(com, txtcliname.Text, txtmobileno.Text)
            com.ExecuteNonQuery()
            MsgBox("Record Deleted", , "Delete Record")
            ClearText()
            ShowGrid()
        Catch ex As Exception
            ' Every failure is reported as child rows blocking the delete, with the real message
            ' added below.
            MsgBox("Child Table have Records Related to this.First remove records from child table." & vbCrLf & ex.Message, , "First Remove Data from Child Table")
        End Try
    End Sub
    Public Sub checkAlready()
        ' flag is only ever set to True here, so the caller must reset it first, as Save does.
        com = New OleDb.OleDbCommand("select * from clientmaster where mobileno=? and clientname=?  ", con)
        AddParams(com, Me.txtmobileno.Text, Me.txtcliname.Text)
        dr = com.ExecuteReader
        If dr.Read Then
            flag = True
            MsgBox("Record Already Exist.", , "Exist")
        End If
        dr.Close()
    End Sub
    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        Try
            ' Each failed check exits before anything changes, leaving the form in edit mode for
            ' the user to correct.
            If txtcliname.Text = "" Then
                MsgBox("Client Name Cannot be Null.", , "Can't Empty")
                txtcliname.Focus()
                Exit Try
            End If
            If txtmobileno.Text = "" Then
                MsgBox("MobileNo Cannot be Null.", , "Can't Empty")
                txtmobileno.Focus()
                Exit Try
            End If
            If cmbpayment.Text = "" Then
                MsgBox("Payment Type Cannot be Null.", , "Can't Empty")
                cmbpayment.Focus()
                Exit Try
            End If
            ' The active box is overwritten from the dates; a date box that does not hold a date
            ' throws, and the Catch shows it with nothing saved.
            ActiveInactive()
            If context = "Add" Then
                flag = False
                checkAlready()
                If flag = False Then
                    ' The values are inserted by position, so their order must match the column
                    ' order of clientmaster.
                    com = New OleDb.OleDbCommand("insert into clientmaster values (?,?,?,?,?,?,?,?,?,?,?,?,?,?) ", con)
                    ' Val reads the leading number, so "12abc" gives 12 and an empty box gives 0.
                    AddParams(com, Me.txtcliname.Text, Me.txtaddress.Text, cmbcity.Text, Me.txtmobileno.Text, Me.txtothernos.Text, Me.cmbclitype.Text, Me.txtstart.Text, Me.txtend.Text, Val(txtsmscredit.Text), txtbirth.Text, txtannvr.Text, Me.cmbpayment.Text, txtremarks.Text, chkactive.Checked)
                    com.ExecuteNonQuery()
                    MsgBox("Record Saved", , "Insert Record")
                    ' The create notice goes out for every new client; the activation notice only
                    ' when the dates make it active.
                    SendCreateSMS(chkactive.Checked, txtmobileno.Text, txtstart.Text, txtend.Text)
                    If chkactive.Checked Then
                        SendActivationSMS(chkactive.Checked, txtmobileno.Text, txtstart.Text, txtend.Text)
                    End If
                End If
            Else
                ' The row is found by the name and mobile from when Edit began, so both can be
                ' renamed in one save.
                com = New OleDb.OleDbCommand("update clientmaster set clientname=?,address =?,city=?,mobileno=?,othermobilenos=?,clientmode=?,startdate=?,enddate=?,misscallcredit=?,birthdate=?,anniversary=?,payment=?,remarks=?,active=? where clientname=? and mobileno=? ", con)
                AddParams(com, txtcliname.Text, Me.txtaddress.Text, Me.cmbcity.Text, txtmobileno.Text, Me.txtothernos.Text, Me.cmbclitype.Text, Me.txtstart.Text, Me.txtend.Text, Val(txtsmscredit.Text), Me.txtbirth.Text, Me.txtannvr.Text, Me.cmbpayment.Text, Me.txtremarks.Text, chkactive.Checked, oldname, oldmobile)
                com.ExecuteNonQuery()
                ' Group memberships are moved to the new name and mobile so they stay linked to
                ' the client.
                com1 = New OleDb.OleDbCommand("update groupclient set clientname=?,mobileno=? where clientname=? and mobileno=? ", con)
                AddParams(com1, txtcliname.Text, txtmobileno.Text, oldname, oldmobile)
                com1.ExecuteNonQuery()
                MsgBox("Record Updated", , "Update Record")
                ' An activation notice is sent only when the client goes from inactive to active,
                ' not on every save of an active client.
                If Not (oldstatus) And chkactive.Checked Then
                    SendActivationSMS(chkactive.Checked, txtmobileno.Text, txtstart.Text, txtend.Text)
                End If
            End If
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
    Private Sub dtpstart_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpstart.CloseUp
        ' The text boxes, not the pickers, are what get saved, so each picker copies its choice
        ' into its box when closed.
        txtstart.Text = dtpstart.Text
    End Sub
    Private Sub dtpend_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpend.CloseUp
        txtend.Text = dtpend.Text
    End Sub
    Private Sub dtpbirth_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpbirth.CloseUp
        txtbirth.Text = dtpbirth.Text
    End Sub
    Private Sub dtpannvr_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpannvr.CloseUp
        txtannvr.Text = dtpannvr.Text
    End Sub
    Private Sub ActiveInactive()
        Dim st, et As Date
        st = CDate(txtstart.Text)
        et = CDate(txtend.Text)
        ' Both ends count: a start of today gives a difference of 0 and is active, and an end of
        ' yesterday gives -1 and is inactive.
        If (DateDiff(DateInterval.Day, st, Now.Date)) >= 0 And (DateDiff(DateInterval.Day, Now.Date, et)) >= 0 Then
            chkactive.Checked = True
        Else
            chkactive.Checked = False
        End If
    End Sub
    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        ' While sflag is still set, these clears can rebuild the query as a filter, so query is
        ' reset below afterwards.
        ClearText()
        EnableButton(True)
        EnableText(False)
        sflag = False
        chkactive.Enabled = False
        query = "select * from clientmaster order by clientname"
        queryvalues.Clear()
        ShowGrid()
        label1.Focus()
    End Sub
    Private Sub SendCreateSMS(ByVal act As Boolean, ByVal mobileno As String, ByVal stdate As String, ByVal enddate As String)
        Dim message, audio As String
        ' Only the first row of notificationsetting is read; with no row, message stays Nothing
        ' and Trim of it gives "", so nothing is sent.
        com = New OleDb.OleDbCommand("select * from notificationsetting", con)
        dr = com.ExecuteReader
        If dr.Read Then
            message = dr("createmessage")
            audio = dr("createaudio").ToString
        End If
        dr.Close()
        If Trim(message) = "" Then
            Exit Sub
        End If
        ' Dates are formatted as two-digit day, short month name and two-digit year before filling
        ' the template's placeholders.
        stdate = Format(CDate(stdate), "dd-MMM-yy")
        enddate = Format(CDate(enddate), "dd-MMM-yy")
        message = message.Replace("<startdate>", stdate)
        message = message.Replace("<enddate>", enddate)
        ' For voice sending, the stored audio name is used if there is one, otherwise the message
        ' text itself.
        If SendTP = "Voice" Or SendTP = "Both" Then
            If Not audio = "" Then
                CheckTextFileExist(AudioFilePath, mobileno, audio)
            Else
                CheckTextFileExist(AudioFilePath, mobileno, message)
            End If
        End If
        If ThruInternet Then
            CheckInternetExpire(mobileno)
            If MobileFormat = "International" Then
                ' In international format the fixed prefix is put before the number for the web
                ' request only.
                mobilestr = "91" & mobileno
            Else
                mobilestr = mobileno
            End If
            MakeWebRequest(mobilestr, message)
            ' Counts each message sent through the web request.
            sCounter = sCounter + 1
        Else
            GenerateSMS(mobileno, message)
        End If
    End Sub
    Private Sub SendActivationSMS(ByVal act As Boolean, ByVal mobileno As String, ByVal stdate As String, ByVal enddate As String)
        Dim message, audio As String
        ' Same flow as SendCreateSMS but with the welcome message and audio, and only when act is
        ' True.
        If act Then
            com = New OleDb.OleDbCommand("select * from notificationsetting", con)
            dr = com.ExecuteReader
            If dr.Read Then
                message = dr("welcomemessage")
                audio = dr("welcomeaudio").ToString
            End If
            dr.Close()
            If Trim(message) = "" Then
                Exit Sub
            End If
            stdate = Format(CDate(stdate), "dd-MMM-yy")
            enddate = Format(CDate(enddate), "dd-MMM-yy")
            message = message.Replace("<startdate>", stdate)
            message = message.Replace("<enddate>", enddate)
            If SendTP = "Voice" Or SendTP = "Both" Then
                If Not audio = "" Then
                    CheckTextFileExist(AudioFilePath, mobileno, audio)
                Else
                    CheckTextFileExist(AudioFilePath, mobileno, message)
                End If
            End If
            If ThruInternet Then
                CheckInternetExpire(mobileno)
                If MobileFormat = "International" Then
                    mobilestr = "91" & mobileno
                Else
                    mobilestr = mobileno
                End If
                MakeWebRequest(mobilestr, message)
                sCounter = sCounter + 1
            Else
                GenerateSMS(mobileno, message)
            End If
        End If
    End Sub
    Private Sub cmbclitype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbclitype.SelectedIndexChanged
        ' In search mode choosing a type filters the grid instead of filling trial values.
        If sflag Then
            CreateQuery()
            Exit Sub
        End If
        If cmbclitype.Text = "Trial" Then
            Me.txtstart.Text = Now.Date
            ' A trial runs three days from today, so the end date is today plus 3, with a credit
            ' of 10.
            Me.txtend.Text = DateAdd(DateInterval.Day, 3, Now.Date)
            Me.txtsmscredit.Text = 10
        End If
    End Sub
    Private Sub cmdimport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdimport.Click
        OpenFileDialog1.InitialDirectory = "C:\"
        OpenFileDialog1.Filter = "*.xls|*.*"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        filename = OpenFileDialog1.FileName
        Dim xlapp As Microsoft.Office.Interop.Excel.Application
        Dim xlwrk As Microsoft.Office.Interop.Excel.Workbook
        Dim xlsht As Microsoft.Office.Interop.Excel.Worksheet
        ' An empty file name means the dialog was cancelled, so nothing is imported.
        If filename <> "" Then
            Try
                xlapp = New Microsoft.Office.Interop.Excel.Application
                xlwrk = xlapp.Workbooks.Open(filename)
                xlsht = xlwrk.Worksheets("Sheet1")
                k = 2
                ' Data starts on row 2 of the sheet named Sheet1 and stops at the first row whose
                ' column A is empty.
                Do While (xlsht.Range("A" & k).Value <> Nothing)
                    j = 65
                    ' Columns A to N (Chr 65 to 78) go into exceldata(1) to exceldata(14);
                    ' exceldata(0) is not used.
                    Dim exceldata(14) As String
                    '============get cell values========
                    For i = 1 To 14
                        exceldata(i) = xlsht.Range(Chr(j) & k).Value
                        j = j + 1
                    Next i
                    '=======update the already existing client==============
                    com = New OleDb.OleDbCommand("select * from clientmaster where mobileno=? ", con)
                    AddParams(com, exceldata(4))
                    dr = com.ExecuteReader
                    Dim found As Boolean = dr.Read
                    ' The row found keeps its stored name, which may differ from column A.
                    Dim storedname As Object = If(found, dr("clientname"), "")
                    ' The earlier active state is kept so a notice is sent only on a change to
                    ' active.
                    Dim wasactive As Boolean = found AndAlso dr("active")
                    ' Closed before the update, insert and notices run on the same connection.
                    dr.Close()
                    If found Then
                        com1 = New OleDb.OleDbCommand("update clientmaster set address=?,city=?,mobileno=?,othermobilenos=?,clientmode=?,startdate=?,enddate=?,misscallcredit=?,birthdate=?,anniversary=?,payment=?,active=?,remarks=? where clientname=? and mobileno=? ", con)
                        ' In this update active comes before remarks, so column N is passed before
                        ' column M; the name is not changed.
                        AddParams(com1, exceldata(2), exceldata(3), exceldata(4), exceldata(5), exceldata(6), exceldata(7), exceldata(8), Val(exceldata(9)), exceldata(10), exceldata(11), exceldata(12), CBool(exceldata(14)), exceldata(13), storedname, exceldata(4))
                        com1.ExecuteNonQuery()
                        If wasactive = False And CBool(exceldata(14)) = True Then
                            ' The sheet's start and end dates from columns G and H fill the notice
                            ' template.
                            SendActivationSMS(exceldata(14), exceldata(4), exceldata(7), exceldata(8))
                        End If
                    Else
                        com1 = New OleDb.OleDbCommand("insert into clientmaster values (?,?,?,?,?,?,?,?,?,?,?,?,?,? )", con)
                        ' A new client takes columns A to N in the same order as the table's
                        ' columns.
                        AddParams(com1, exceldata(1), exceldata(2), exceldata(3), exceldata(4), exceldata(5), exceldata(6), exceldata(7), exceldata(8), Val(exceldata(9)), exceldata(10), exceldata(11), exceldata(12), exceldata(13), CBool(exceldata(14)))
                        com1.ExecuteNonQuery()
                        ' Column N's text is passed as the act flag and converted to a Boolean.
                        SendCreateSMS(exceldata(14), exceldata(4), exceldata(7), exceldata(8))
                        If exceldata(14) Then
                            SendActivationSMS(exceldata(14), exceldata(4), exceldata(7), exceldata(8))
                        End If
                    End If
                    k = k + 1
                Loop
                ' Excel is closed and quit so no hidden Excel process stays open after the import.
                xlwrk.Close()
                xlapp.Quit()
                xlsht = Nothing
                xlwrk = Nothing
                xlapp = Nothing
                ShowGrid()
            Catch ex As Exception
                MsgBox(ex.ToString & vbCrLf & ex.Message)
                ' The rows before the error stay saved; the workbook and Excel are let go.
                If Not xlwrk Is Nothing Then xlwrk.Close()
                If Not xlapp Is Nothing Then xlapp.Quit()
            End Try
        End If
    End Sub
    Private Sub cmdassigngroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdassigngroup.Click
        ' The selected client's name and mobile are handed over in CliName and MobNo before the
        ' group form opens.
        CliName = txtcliname.Text
        MobNo = txtmobileno.Text
        ClientGroups = New frmClient2Group
        ClientGroups.Show()
    End Sub
    Private Sub cmdsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsearch.Click
        ' The boxes are cleared before sflag is set, so clearing them does not run a search.
        ClearText()
        EnableText(True)
        ' The active box is a search filter, so it is enabled here though EnableText never enables
        ' it.
        chkactive.Enabled = True
        cmdcancel.Enabled = True
        sflag = True
        txtcliname.Focus()
    End Sub
    Public Sub CreateQuery()
        queryvalues.Clear()
        ' The active filter is always applied, so a search shows either active or inactive
        ' clients, never both.
        query = "select * from clientmaster where active=?"
        queryvalues.Add(chkactive.Checked)
        If Not txtcliname.Text = "" Then
            ' A name of "sh" and a mobile of "98" give "where active=? and clientName like ? and
            ' (mobileno like ? or othermobilenos like ?)" with the values checked state, "%sh%",
            ' "%98%", "%98%".
            query = query & " and clientName like ?"
            queryvalues.Add("%" & txtcliname.Text & "%")
        End If
        If Not txtaddress.Text = "" Then
            query = query & " and Address like ?"
            queryvalues.Add("%" & txtaddress.Text & "%")
        End If
        If Not cmbcity.Text = "" Then
            query = query & " and city like ? "
            queryvalues.Add("%" & cmbcity.Text & "%")
        End If
        If Not txtmobileno.Text = "" Then
            ' The mobile box is matched against the client's number and othermobilenos.
            query = query & " and (mobileno like ? or othermobilenos like ?)"
            queryvalues.Add("%" & txtmobileno.Text & "%")
            queryvalues.Add("%" & txtmobileno.Text & "%")
        End If
        ' ClearText leaves this box and the payment box holding a list item, so a fresh search
        ' filters on them unless they are blanked.
        If Not cmbclitype.Text = "" Then
            query = query & " and clientmode=? "
            queryvalues.Add(cmbclitype.Text)
        End If
        If Not cmbpayment.Text = "" Then
            query = query & " and payment=? "
            queryvalues.Add(cmbpayment.Text)
        End If
        If Not txtsmscredit.Text = "" Then
            query = query & " and misscallcredit=? "
            ' Val turns the credit text into a number before the exact match, so "10x" searches
            ' for 10.
            queryvalues.Add(Val(txtsmscredit.Text))
        End If
        ' The order clause must stay last, after all the filters.
        query = query & " order by clientname"
        ShowGrid()
    End Sub
    Private Sub txtcliname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcliname.TextChanged
        ' Each change handler below rebuilds the query only in search mode, so typing while adding
        ' or editing does not touch the grid.
        If sflag Then
            CreateQuery()
        End If
    End Sub
    Private Sub txtaddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtaddress.TextChanged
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
    Private Sub cmbpayment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbpayment.SelectedIndexChanged
        If sflag Then
            CreateQuery()
        End If
    End Sub
    Private Sub txtsmscredit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsmscredit.TextChanged
        If sflag Then
            CreateQuery()
        End If
    End Sub
End Class
