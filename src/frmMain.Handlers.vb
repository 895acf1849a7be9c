Imports System.Data.OleDb
Partial Public Class frmMain

    ''' <summary>
    ''' Every focus runs FillGroup again, and all twelve group boxes on this form make the same
    ''' call, so entering any of them triggers the reload.
    ''' </summary>
    Private Sub cmbgroup2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgroup2.GotFocus
        FillGroup()
    End Sub

    Private Sub cmbgroup3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgroup3.GotFocus
        FillGroup()
    End Sub

    Private Sub cmbgroup4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgroup4.GotFocus
        FillGroup()
    End Sub

    Private Sub cmbgroup5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgroup5.GotFocus
        FillGroup()
    End Sub

    Private Sub cmbgroup6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgroup6.GotFocus
        FillGroup()
    End Sub

    Private Sub cmbgroup7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgroup7.GotFocus
        FillGroup()
    End Sub

    Private Sub cmbgroup8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgroup8.GotFocus
        FillGroup()
    End Sub

    Private Sub cmbgroup9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgroup9.GotFocus
        FillGroup()
    End Sub

    ''' <summary>
    ''' Each click builds a fresh form and shows it modelessly, so repeated clicks open extra
    ''' windows and the shared variable keeps only the newest one.
    ''' </summary>
    Private Sub mnugateway_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnugateway.Click
        Setting = New frmSettings
        Setting.Show()

    End Sub


    Private Sub mnuselectodin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuselectodin.Click
        SelOdin = New frmSelectOdin
        SelOdin.Show()
    End Sub

    ''' <summary>
    ''' The search form fills its grid on load, so it opens listing every client sorted by name.
    ''' </summary>
    Private Sub mnuclisearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuclisearch.Click
        ClientSearch = New frmClientSearch
        ClientSearch.Show()
    End Sub

    Private Sub ClientManagementAutoReplyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientManagementAutoReplyToolStripMenuItem.Click
        ClientAutoReply = New frmClientAutoReply
        ClientAutoReply.Show()
    End Sub

    Private Sub AutoReplySettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoReplySettingsToolStripMenuItem.Click
        AutoReplySettings = New frmAutoReplySettings
        AutoReplySettings.Show()
    End Sub

    Private Sub AssignValidityToAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssignValidityToAllToolStripMenuItem.Click
        ' frmAssignCredit writes the chosen dates and credit to every client row at once, then
        ' recomputes the active flags.
        frmAssignValidity = New frmAssignCredit
        frmAssignValidity.Show()
    End Sub

  
    Private Sub ExpireMessageMobileNoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpireMessageMobileNoToolStripMenuItem.Click
        ' The form edits the first line of Settings1.txt and replaces the whole file on save.
        ExpireMessage = New frmExpireMessage
        ExpireMessage.Show()
    End Sub

    Private Sub mnuvoicecall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuvoicecall.Click
        ' VoiceSetting holds a frmSettings1, which is a different form from the frmSettings opened
        ' by the gateway item.
        VoiceSetting = New frmSettings1
        VoiceSetting.Show()
    End Sub

    ''' <summary>
    ''' Both radio handlers test rdcrlf alone, so whichever button raised the event, NextLineChar
    ''' ends up CR+LF when rdcrlf is checked and LF otherwise.
    ''' </summary>
    Private Sub rdcrlf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdcrlf.CheckedChanged
        If rdcrlf.Checked = True Then
            NextLineChar = vbCrLf
        Else
            NextLineChar = vbLf
        End If
    End Sub

    Private Sub rdlf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdlf.CheckedChanged
        If rdcrlf.Checked = True Then
            NextLineChar = vbCrLf
        Else
            NextLineChar = vbLf
        End If
    End Sub

   
    ''' <summary>
    ''' The panel number, 10 to 12, is the index into gflag and MakeTools; afterwards only the start
    ''' button of that panel is clickable.
    ''' </summary>
    Private Sub cmdstopsend10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstopsend10.Click
        gflag(10) = True
        MakeTools(10, True)
        cmdstartsend10.Enabled = True
        cmdstopsend10.Enabled = False
    End Sub

    Private Sub cmdstopsend11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstopsend11.Click
        gflag(11) = True
        MakeTools(11, True)
        cmdstartsend11.Enabled = True
        cmdstopsend11.Enabled = False
    End Sub

    Private Sub cmdstopsend12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstopsend12.Click
        gflag(12) = True
        MakeTools(12, True)
        cmdstartsend12.Enabled = True
        cmdstopsend12.Enabled = False
    End Sub

    
    ''' <summary>
    ''' A send goes out only when both the message and the group name are non-empty; otherwise the
    ''' click does nothing and shows nothing.
    ''' </summary>
    Private Sub cmdsend10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsend10.Click
        If rtfmessage10.Text <> "" Then
            If cmbgroup10.Text <> "" Then
                SendSMSToAll(cmbgroup10.Text, rtfmessage10.Text)
            End If
        End If
    End Sub

    Private Sub cmdsend11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsend11.Click
        If rtfmessage11.Text <> "" Then
            If cmbgroup11.Text <> "" Then
                SendSMSToAll(cmbgroup11.Text, rtfmessage11.Text)
            End If
        End If
    End Sub

    Private Sub cmdsend12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsend12.Click
        If rtfmessage12.Text <> "" Then
            If cmbgroup12.Text <> "" Then
                SendSMSToAll(cmbgroup12.Text, rtfmessage12.Text)
            End If
        End If
    End Sub

   
    Private Sub cmbgroup10_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgroup10.GotFocus
        FillGroup()
    End Sub

    Private Sub cmbgroup11_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgroup11.GotFocus
        FillGroup()
    End Sub

    Private Sub cmbgroup12_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgroup12.GotFocus
        FillGroup()
    End Sub

    ''' <summary>
    ''' Runs on every keystroke, so the group map is rewritten with each edit; the label counts
    ''' characters, line break characters included.
    ''' </summary>
    Private Sub rtfmessage12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfmessage12.TextChanged
        InsertGrMapData(cmbgroup12.Text, rtfmessage12.Text)
        lbllen12.Text = rtfmessage12.Text.Length
    End Sub

    Private Sub rtfmessage11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfmessage11.TextChanged
        InsertGrMapData(cmbgroup11.Text, rtfmessage11.Text)
        lbllen11.Text = rtfmessage11.Text.Length
    End Sub

    Private Sub rtfmessage10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfmessage10.TextChanged
        InsertGrMapData(cmbgroup10.Text, rtfmessage10.Text)
        lbllen10.Text = rtfmessage10.Text.Length
    End Sub

    Private Sub mnusendpayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusendpayment.Click
        PaymentReminder = New frmPaymentReminder
        PaymentReminder.Show()
    End Sub

    Private Sub mnusmscount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusmscount.Click
        SCount = New frmSMSCount
        SCount.Show()
    End Sub

   
    Private Sub mnureminder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnureminder.Click
        ReminderEntry = New frmReminder
        ReminderEntry.Show()
    End Sub
    ''' <summary>
    ''' Needs an existing workbook, a sheet name and a whole number of seconds. The workbook stays
    ''' open in excelApp, wbook and wsheet until Stop Extract.
    ''' </summary>
    Private Sub cmdstartextract_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstartextract.Click
        ' secs must parse as a whole number above zero. For example, 5 gives a Timer1 interval of
        ' 5 * 1000 = 5000 ms, while 2.5 or 0 is refused.
        Dim secs As Integer
        ' OrElse keeps fileexist from running on an empty path.
        If txtexcelpath.Text = "" OrElse fileexist(txtexcelpath.Text) = False Then
            MsgBox("Please Select Excel File", MsgBoxStyle.OkOnly, "Start Extract")
            Exit Sub
        End If
        If txtsheet.Text = "" Then
            MsgBox("Please Enter Sheet Name", MsgBoxStyle.OkOnly, "Start Extract")
            Exit Sub
        End If
        If Integer.TryParse(txttimer.Text, secs) = False OrElse secs <= 0 Then
            MsgBox("Please Enter Time Interval In Seconds", MsgBoxStyle.OkOnly, "Start Extract")
            Exit Sub
        End If
        ' Settings are saved only after all three inputs have passed their checks.
        SaveToFile()
        ' newlinestr is fixed here from the radio buttons at start, while later radio changes
        ' update NextLineChar only.
        If rdcrlf.Checked = True Then
            newlinestr = vbCrLf
        Else
            newlinestr = vbLf
        End If
        ' A failure opening Excel, the workbook or the named sheet shows its message and returns
        ' before the timer or buttons change, so the form stays ready to start again.
        Try
            excelApp = New Microsoft.Office.Interop.Excel.Application
            wbook = excelApp.Workbooks.Open(txtexcelpath.Text)
            ' Worksheets is indexed by the sheet name the user typed; an unknown name throws into
            ' the Catch.
            wsheet = wbook.Worksheets(txtsheet.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Start Extract")
            Exit Sub
        End Try
        Timer1.Interval = secs * 1000
        ' From here on, Timer1 raises Timer1_Elapsed every secs seconds until Stop is clicked.
        Timer1.Enabled = True
        ' Start and Stop are kept opposite, so Stop can only be clicked while excelApp, wbook and
        ' wsheet are set.
        cmdstartextract.Enabled = False
        cmdstopextract.Enabled = True
        StartSendSet(True)
    End Sub

    Private Sub cmdstopextract_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstopextract.Click
        ' The timer is switched off before the workbook closes, so no new extraction starts
        ' against a workbook that is being closed.
        Timer1.Enabled = False
        wbook.Close()
        ' Quit ends the Excel instance that Start created; the next Start creates a new one.
        excelApp.Quit()
        ' The buttons and StartSendSet go back to their pre-start state, so Start can open a
        ' workbook again.
        cmdstartextract.Enabled = True
        cmdstopextract.Enabled = False
        StartSendSet(False)
    End Sub

    ''' <summary>
    ''' Each tab with a start and an end cell gets its message from the sheet.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        ' Tabs run from 1 to 12, matching the twelve send panels; a tab that lacks either cell is
        ' left untouched.
        For tab As Integer = 1 To 12
            ' And evaluates both Text lookups even when the first one is empty.
            If Tool("txtstartcell", tab).Text <> "" And Tool("txtstopcell", tab).Text <> "" Then
                Mes(tab) = retrivedata(Tool("txtstartcell", tab).Text, Tool("txtstopcell", tab).Text)
                ' Setting the message box text raises its TextChanged handler, which stores the
                ' new text in the group map and updates the length label.
                Tool("rtfmessage", tab).Text = Mes(tab)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows the day's count and the log, and keeps the count in today's smscount row.
    ''' </summary>
    Private Sub Timer2_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer2.Elapsed
        ' sCounter and globaltext are copied into the controls only on each tick, so the display
        ' can lag by up to one interval.
        lblcounter.Text = sCounter
        txtlog.Text = globaltext
        ' Only an existing row for today is changed; when no row has today's date, the update
        ' affects nothing.
        Dim cmd As New OleDbCommand("update smscount set counter=? where entrydate=?", con)
        cmd.Parameters.AddWithValue("@counter", sCounter)
        ' CStr(Now.Date) gives date-only text in the current culture's format, and it has to match
        ' how the entrydate rows were written.
        cmd.Parameters.AddWithValue("@entrydate", CStr(Now.Date))
        ' The command uses the shared con, which must be open whenever Timer2 runs; this handler
        ' has no Try, so an exception from the update is not handled here.
        cmd.ExecuteNonQuery()
    End Sub

    Private Sub cmdclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclear.Click
        ' Both the shared log text and the box are cleared, because clearing only the box would
        ' let Timer2 refill it from globaltext on its next tick.
        globaltext = ""
        txtlog.Clear()
    End Sub

    Private Sub cmdstartreply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstartreply.Click
        Try
            ' A port that is not a number makes CInt throw, and so does any failure creating the
            ' server; both land in the Catch, which leaves the timer off and the buttons
            ' unchanged.
            http = New RedCorona.Net.HttpServer(CInt(txtPort.Text))
            ' MyHandler, defined below, answers each request that reaches the server.
            http.Handlers.Add(New MyHandler)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Start AutoReply")
            Exit Sub
        End Try
        ' Timer3, which answers the received text files, runs only after the server was created.
        Timer3.Enabled = True
        cmdstartreply.Enabled = False
        cmdstopreply.Enabled = True
    End Sub

    Private Sub cmdstopreply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstopreply.Click
        ' Closes the server that Start created; Stop is enabled only after a successful Start.
        http.Close()
        Timer3.Enabled = False
        cmdstartreply.Enabled = True
        cmdstopreply.Enabled = False
    End Sub

    ''' <summary>
    ''' Answers received SMS: each file is named after the sender's number, as Generate names
    ''' files, and holds the request. A group name is answered with that group's message.
    ''' </summary>
    Private Sub Timer3_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer3.Elapsed
        Try
            ' Every .txt file in d is read once and then deleted, whether or not it was answered,
            ' so it is not answered again on the next tick.
            For Each f In d.GetFiles("*.txt")
                ' The number is the part of the file name before the first underscore; for
                ' example, 12345_2.txt yields 12345.
                mobile = IO.Path.GetFileNameWithoutExtension(f.Name).Split("_")(0)
                sr = New IO.StreamReader(f.FullName)
                ' Trim removes surrounding spaces and line breaks, so a request that ends in a
                ' newline can still match a group name.
                req = sr.ReadToEnd.Trim
                sr.Close()
                If GroupMapData.ContainsKey(req) Then
                    If ThruInternet = True Then
                        CheckInternetExpire(mobile)
                        ' In International format the number gets a 91 prefix, so 12345 is sent as
                        ' 9112345.
                        If MobileFormat = "International" Then
                            MakeWebRequest("91" & mobile, GroupMapData.Item(req))
                        Else
                            MakeWebRequest(mobile, GroupMapData.Item(req))
                        End If
                        ' sCounter is raised here only on the internet path; the GenerateSMS
                        ' branch does not touch it in this loop.
                        sCounter += 1
                    Else
                        ' Without internet, the reply goes to GenerateSMS with the number as it
                        ' stands, without the 91 prefix.
                        GenerateSMS(mobile, GroupMapData.Item(req))
                    End If
                    ' Only matched requests are logged; unmatched files are deleted without a log
                    ' line.
                    globaltext = globaltext & "Replied " & req & " To " & mobile & " at " & Now & vbCrLf
                End If
                f.Delete()
            Next
        Catch ex As Exception
            ' An exception ends the loop for this tick. If it came before Delete, the file being
            ' handled is not deleted, so it is read again on the next tick along with the rest.
            globaltext = globaltext & "Error in Auto Reply " & Now & " " & ex.Message & vbCrLf
        End Try
    End Sub

    ''' <summary>
    ''' Lists the watch-list windows of ODIN's main window, whose title is Title, keeping their
    ''' handles in chldwnds in the list's order.
    ''' </summary>
    Private Sub cmdrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdrefresh.Click
        Try
            chkListbox.Items.Clear()
            ' FindWindow with Nothing as the class matches any top-level window whose title equals
            ' Title exactly.
            hWnd1 = FindWindow(Nothing, Title)
            If hWnd1 = IntPtr.Zero Then
                ' The list has already been cleared at this point, but chldwnds keeps its previous
                ' handles until the next successful refresh.
                MsgBox("ODIN window " & Title & " not found", MsgBoxStyle.OkOnly, "Refresh")
                Exit Sub
            End If
            ' When the window has an MDIClient child, the walk below lists that client's children
            ' instead of the main window's.
            If FindWindowEx(hWnd1, IntPtr.Zero, "MDIClient", Nothing) <> IntPtr.Zero Then
                hWnd1 = FindWindowEx(hWnd1, IntPtr.Zero, "MDIClient", Nothing)
            End If
            ' ReDim to -1 leaves an empty array, so handles from an earlier refresh are not kept.
            ReDim chldwnds(-1)
            ' GW_Child gives the first child and GW_HWNDNEXT gives each next sibling; a zero
            ' handle ends the walk.
            lhWndP = GetWindow(hWnd1, GW_Child)
            Do While lhWndP <> IntPtr.Zero
                ' WM_GETTEXTLENGTH returns the title length in characters, not counting the
                ' terminator.
                ln = SendMessage(lhWndP, WM_GETTEXTLENGTH, IntPtr.Zero, IntPtr.Zero)
                ' The buffer holds one more character than the reported length, to leave room for
                ' the terminating null that WM_GETTEXT writes.
                Dim sb As New System.Text.StringBuilder(ln + 1)
                ' wParam carries the buffer size, so WM_GETTEXT copies at most ln characters plus
                ' the null.
                SendMessage(lhWndP, WM_GETTEXT, New IntPtr(ln + 1), sb)
                ' The array grows by one per window, and the title is added to the list in the
                ' same pass, so list index i and chldwnds(i) name the same window.
                ReDim Preserve chldwnds(chldwnds.Length)
                chldwnds(chldwnds.Length - 1) = lhWndP
                chkListbox.Items.Add(sb.ToString)
                lhWndP = GetWindow(lhWndP, GW_HWNDNEXT)
            Loop
        Catch ex As Exception
            MsgBox("ODIN window " & Title & " can't be reached: " & ex.Message, MsgBoxStyle.OkOnly, "Refresh")
        End Try
    End Sub

    Private Sub cmdstartodin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstartodin.Click
        ' IsNumeric accepts values such as 1.5, and CInt then rounds them, so 1.5 gives gDelay = 2
        ' * 1000 = 2000 ms.
        If IsNumeric(txtdelay.Text) = False Then
            MsgBox("Please Enter Script Refresh Rate In Seconds", MsgBoxStyle.OkOnly, "Start Extract")
            Exit Sub
        End If
        If chkListbox.CheckedItems.Count = 0 Then
            ' Nothing starts unless at least one watch list is checked, since Timer4 reads only
            ' checked lists.
            MsgBox("Please Refresh and Select an ODIN WatchList", MsgBoxStyle.OkOnly, "Start Extract")
            Exit Sub
        End If
        ' The delay text is kept under Delay in the common application data registry key.
        Application.CommonAppDataRegistry.SetValue("Delay", txtdelay.Text)
        gDelay = CInt(txtdelay.Text) * 1000
        ' gFlag1 is cleared before the thread starts, and Stop sets it back to True.
        gFlag1 = False
        C_Extract = New ScriptUpdate
        thr_e = New Thread(AddressOf C_Extract.extract_rate)
        ' As a background thread, the extractor does not keep the process alive when the forms
        ' close.
        thr_e.IsBackground = True
        thr_e.Start()
        Timer4.Enabled = True
        cmdstartodin.Enabled = False
        cmdstopodin.Enabled = True
    End Sub

    ''' <summary>
    ''' Asks each checked watch list to copy itself to the clipboard and hands the text to the
    ''' extract thread through StrData, then shows the log and the stored rates.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Try
            ' The checked indices index chldwnds directly; Refresh builds the list and the array
            ' together, so index i means the same window in both.
            For Each i In chkListbox.CheckedIndices
                ' Each list is sent the same WM_COMMAND with W_PARA as its wParam, and the
                ' clipboard is read right after.
                SendMessage(chldwnds(i), WM_COMMAND, New IntPtr(W_PARA), IntPtr.Zero)
                ' StrData is overwritten on each pass, so after the loop it holds the text of the
                ' last checked list.
                StrData = Clipboard.GetText
            Next
        Catch ex As Exception
            ' An error skips the remaining lists for this tick and is only appended to the log
            ' text.
            OdinGlobal = OdinGlobal & ex.Message & vbCrLf
        End Try
        ' The process box is redrawn from OdinGlobal on every tick, including any error just
        ' appended.
        rtbprocess.Text = OdinGlobal
        ' tda is built on the first tick only and then reused; each tick fills a new DataTable, so
        ' the grid shows the current scriptinfo rows.
        If first = True Then
            tda = New OleDbDataAdapter("select * from scriptinfo", con)
            first = False
        End If
        Dim dt As New DataTable
        ' Fill uses the shared con and, unlike the clipboard loop above, has no Catch in this
        ' handler.
        tda.Fill(dt)
        dgscriptinfo.DataSource = dt
    End Sub

    Private Sub cmdstopodin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstopodin.Click
        ' Stop sets gFlag1 and stops the ticks, but does not wait for thr_e to end.
        gFlag1 = True
        Timer4.Enabled = False
        cmdstartodin.Enabled = True
        cmdstopodin.Enabled = False
    End Sub

    Private Sub cmdclearodin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclearodin.Click
        ' As with the SMS log, the shared text is cleared too; otherwise the next Timer4 tick
        ' would show it again.
        OdinGlobal = ""
        rtbprocess.Clear()
    End Sub

    Private Sub cmbgroup1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgroup1.GotFocus
        FillGroup()
    End Sub

    ''' <summary>
    ''' The text is stored under whatever group name the combo holds at the moment of the edit.
    ''' </summary>
    Private Sub rtfmessage1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfmessage1.TextChanged
        InsertGrMapData(cmbgroup1.Text, rtfmessage1.Text)
        lbllen1.Text = rtfmessage1.Text.Length
    End Sub

    Private Sub rtfmessage2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfmessage2.TextChanged
        InsertGrMapData(cmbgroup2.Text, rtfmessage2.Text)
        lbllen2.Text = rtfmessage2.Text.Length
    End Sub

    Private Sub rtfmessage3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfmessage3.TextChanged
        InsertGrMapData(cmbgroup3.Text, rtfmessage3.Text)
        lbllen3.Text = rtfmessage3.Text.Length
    End Sub

    Private Sub rtfmessage4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfmessage4.TextChanged
        InsertGrMapData(cmbgroup4.Text, rtfmessage4.Text)
        lbllen4.Text = rtfmessage4.Text.Length
    End Sub

    Private Sub rtfmessage5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfmessage5.TextChanged
        InsertGrMapData(cmbgroup5.Text, rtfmessage5.Text)
        lbllen5.Text = rtfmessage5.Text.Length
    End Sub

    Private Sub rtfmessage6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfmessage6.TextChanged
        InsertGrMapData(cmbgroup6.Text, rtfmessage6.Text)
        lbllen6.Text = rtfmessage6.Text.Length
    End Sub

    Private Sub rtfmessage7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfmessage7.TextChanged
        InsertGrMapData(cmbgroup7.Text, rtfmessage7.Text)
        lbllen7.Text = rtfmessage7.Text.Length
    End Sub

    Private Sub rtfmessage8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfmessage8.TextChanged
        InsertGrMapData(cmbgroup8.Text, rtfmessage8.Text)
        lbllen8.Text = rtfmessage8.Text.Length
    End Sub

    Private Sub rtfmessage9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfmessage9.TextChanged
        InsertGrMapData(cmbgroup9.Text, rtfmessage9.Text)
        lbllen9.Text = rtfmessage9.Text.Length
    End Sub

    Private Sub cmdstopsend1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstopsend1.Click
        ' Panel 1 follows the same pattern as panels 10 to 12: gflag and MakeTools take the panel
        ' number, and StartSend(1) is what starts the panel again.
        gflag(1) = True
        MakeTools(1, True)
        cmdstartsend1.Enabled = True
        cmdstopsend1.Enabled = False
    End Sub

    Private Sub cmdstopsend2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstopsend2.Click
        gflag(2) = True
        MakeTools(2, True)
        cmdstartsend2.Enabled = True
        cmdstopsend2.Enabled = False
    End Sub

    Private Sub cmdstopsend3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstopsend3.Click
        gflag(3) = True
        MakeTools(3, True)
        cmdstartsend3.Enabled = True
        cmdstopsend3.Enabled = False
    End Sub

    Private Sub cmdstopsend4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstopsend4.Click
        gflag(4) = True
        MakeTools(4, True)
        cmdstartsend4.Enabled = True
        cmdstopsend4.Enabled = False
    End Sub

    Private Sub cmdstopsend5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstopsend5.Click
        gflag(5) = True
        MakeTools(5, True)
        cmdstartsend5.Enabled = True
        cmdstopsend5.Enabled = False
    End Sub

    Private Sub cmdstopsend6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstopsend6.Click
        gflag(6) = True
        MakeTools(6, True)
        cmdstartsend6.Enabled = True
        cmdstopsend6.Enabled = False
    End Sub

    Private Sub cmdstopsend7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstopsend7.Click
        gflag(7) = True
        MakeTools(7, True)
        cmdstartsend7.Enabled = True
        cmdstopsend7.Enabled = False
    End Sub

    Private Sub cmdstopsend8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstopsend8.Click
        gflag(8) = True
        MakeTools(8, True)
        cmdstartsend8.Enabled = True
        cmdstopsend8.Enabled = False
    End Sub

    Private Sub cmdstopsend9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstopsend9.Click
        gflag(9) = True
        MakeTools(9, True)
        cmdstartsend9.Enabled = True
        cmdstopsend9.Enabled = False
    End Sub

    ''' <summary>
    ''' cmbgroup1.Text is passed as typed, so a name that is not in the list is still handed to
    ''' SendSMSToAll.
    ''' </summary>
    Private Sub cmdsend1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsend1.Click
        If rtfmessage1.Text <> "" Then
            If cmbgroup1.Text <> "" Then
                SendSMSToAll(cmbgroup1.Text, rtfmessage1.Text)
            End If
        End If
    End Sub

    Private Sub cmdsend2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsend2.Click
        If rtfmessage2.Text <> "" Then
            If cmbgroup2.Text <> "" Then
                SendSMSToAll(cmbgroup2.Text, rtfmessage2.Text)
            End If
        End If
    End Sub

    Private Sub cmdsend3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsend3.Click
        If rtfmessage3.Text <> "" Then
            If cmbgroup3.Text <> "" Then
                SendSMSToAll(cmbgroup3.Text, rtfmessage3.Text)
            End If
        End If
    End Sub

    Private Sub cmdsend4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsend4.Click
        If rtfmessage4.Text <> "" Then
            If cmbgroup4.Text <> "" Then
                SendSMSToAll(cmbgroup4.Text, rtfmessage4.Text)
            End If
        End If
    End Sub

    Private Sub cmdsend5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsend5.Click
        If rtfmessage5.Text <> "" Then
            If cmbgroup5.Text <> "" Then
                SendSMSToAll(cmbgroup5.Text, rtfmessage5.Text)
            End If
        End If
    End Sub

    Private Sub cmdsend6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsend6.Click
        If rtfmessage6.Text <> "" Then
            If cmbgroup6.Text <> "" Then
                SendSMSToAll(cmbgroup6.Text, rtfmessage6.Text)
            End If
        End If
    End Sub

    Private Sub cmdsend7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsend7.Click
        If rtfmessage7.Text <> "" Then
            If cmbgroup7.Text <> "" Then
                SendSMSToAll(cmbgroup7.Text, rtfmessage7.Text)
            End If
        End If
    End Sub

    Private Sub cmdsend8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsend8.Click
        If rtfmessage8.Text <> "" Then
            If cmbgroup8.Text <> "" Then
                SendSMSToAll(cmbgroup8.Text, rtfmessage8.Text)
            End If
        End If
    End Sub

    Private Sub cmdsend9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsend9.Click
        If rtfmessage9.Text <> "" Then
            If cmbgroup9.Text <> "" Then
                SendSMSToAll(cmbgroup9.Text, rtfmessage9.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each start button passes its own panel number, 1 to 12, to StartSend; the stop handlers
    ''' above use the same number.
    ''' </summary>
    Private Sub cmdstartsend1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstartsend1.Click
        StartSend(1)
    End Sub

    Private Sub cmdstartsend2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstartsend2.Click
        StartSend(2)
    End Sub

    Private Sub cmdstartsend3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstartsend3.Click
        StartSend(3)
    End Sub

    Private Sub cmdstartsend4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstartsend4.Click
        StartSend(4)
    End Sub

    Private Sub cmdstartsend5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstartsend5.Click
        StartSend(5)
    End Sub

    Private Sub cmdstartsend6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstartsend6.Click
        StartSend(6)
    End Sub

    Private Sub cmdstartsend7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstartsend7.Click
        StartSend(7)
    End Sub

    Private Sub cmdstartsend8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstartsend8.Click
        StartSend(8)
    End Sub

    Private Sub cmdstartsend9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstartsend9.Click
        StartSend(9)
    End Sub

    Private Sub cmdstartsend10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstartsend10.Click
        StartSend(10)
    End Sub

    Private Sub cmdstartsend11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstartsend11.Click
        StartSend(11)
    End Sub

    Private Sub cmdstartsend12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstartsend12.Click
        StartSend(12)
    End Sub

    Private Sub mnunotification_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnunotification.Click
        Notification = New frmClientAlertSetting
        Notification.Show()
    End Sub

    Private Sub mnufixed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnufixed.Click
        ' Deleting a group in frmFixedGroup also removes that group's rows from groupclient.
        FixedGroup = New frmFixedGroup
        FixedGroup.Show()
    End Sub

    Private Sub mnuvariable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuvariable.Click
        VarGroup = New frmVariableGroup
        VarGroup.Show()
    End Sub

    Private Sub mnucligroups_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnucligroups.Click
        ClientGroups = New frmClient2Group
        ClientGroups.Show()
    End Sub

    Private Sub mnugrpclients_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnugrpclients.Click
        GroupClients = New frmGroup2Client
        GroupClients.Show()
    End Sub

    Private Sub mnusendtips_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusendtips.Click
        SendTips = New frmTips
        SendTips.Show()
    End Sub

    Private Sub mnuquicksms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuquicksms.Click
        QuickSMS = New frmQuickSMS
        QuickSMS.Show()
    End Sub

    Private Sub mnufile2sms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnufile2sms.Click
        ' frmExcelToSMS calls readtext and SendSMSToAll on this form through ObjMain.
        FileToSMS = New frmExcelToSMS
        FileToSMS.Show()
    End Sub

    Private Sub mnuregister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuregister.Click
        ' Dialog1 exits the whole application after a successful registration.
        Dia1 = New Dialog1
        Dia1.Show()
    End Sub

    Private Sub mnuunregister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuunregister.Click
        ' After a confirmed unregister, Dialog2 hides mnuunregister and shows mnuregister on this
        ' form through ObjMain.
        Dia2 = New Dialog2
        Dia2.Show()
    End Sub

    Private Sub mnuabountus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuabountus.Click
        AboutUs = New frmAboutUs1
        AboutUs.Show()
    End Sub
End Class
''' <summary>
''' Answers web requests: known numbers get a reply and lose one credit, unknown numbers are
''' registered as trial clients.
''' </summary>
Public Class MyHandler
    Inherits RedCorona.Net.SubstitutingFileReader
    ''' <summary>
    ''' Handles any request whose path part is non-empty: the mobileno and message query values
    ''' drive a lookup in ClientMaster, and response.Content receives the reply text.
    ''' </summary>
    Public Overrides Function Process(ByVal server As RedCorona.Net.HttpServer, ByVal request As RedCorona.Net.HttpRequest, ByVal response As RedCorona.Net.HttpResponse) As Boolean
        ' SMS Missed Call Variables
        Dim msg, misscallrply, recmob, newmsg, audiomsg1, audio1 As String
        ' Declared outside the Try so that the Catch can close whichever reader is still open;
        ' both start as Nothing.
        Dim dr, drr As OleDbDataReader
        ' com, com1 and com2 are local, so they shadow any shared command of the same name for the
        ' length of this call.
        Dim com, com1, com2 As OleDbCommand

        ' '?' and '&' become '=' so one Split separates the path from every key and value. For
        ' example, "/sms?mobileno=9&message=hi" splits into "/sms", "mobileno", "9", "message",
        ' "hi". Only arr(0) is tested; the values are read from request.Query.
        Dim arr() As String = request.Url.Replace("?", "=").Replace("&", "=").Split("=")

        ' Any exception is logged in the Catch and the function then returns False, as it also
        ' does when arr(0) is empty.
        Try
            If arr(0) <> "" Then
                ' Missed Call SMS
                recmob = CType(request.Query.Item("mobileno"), String)
                ' msg is looked up in GroupMapData, the same map that Timer3 uses for file
                ' requests.
                msg = CType(request.Query.Item("message"), String)
                ' ClientMaster is matched on MobileNo using the number exactly as received, with
                ' no prefix added or removed.
                com = New OleDbCommand("SELECT * FROM ClientMaster WHERE MobileNo=?", con)
                ' OLE DB binds parameters by position, not by name; If turns a missing mobileno
                ' into an empty string so the parameter is never Nothing.
                com.Parameters.AddWithValue("@p1", If(recmob, ""))
                ' dr stays open through the branches below and is closed only at the end or in the
                ' Catch.
                dr = com.ExecuteReader
                ' A found row takes the credit path; no row means a first contact, which is
                ' registered as Trial.
                If dr.Read = True Then
                    ' Index 13 receives the final True of the INSERT below, so newly registered
                    ' trial clients pass this check.
                    If dr.GetValue(13) = True Then
                        ' Index 8 holds the credit that the INSERT fills from AutoReplySettings
                        ' column 3. Credit 5 answers and drops to 4; credit 0 gets the settings
                        ' reply and drops to -1; any negative value falls through to the expiry
                        ' text.
                        If dr.GetValue(8) > 0 Then
                            ' When msg is not a key, newmsg is never assigned in this call and
                            ' stays Nothing, and no credit is taken for the empty reply.
                            If GroupMapData.ContainsKey(msg) Then
                                ' The mapped text is chosen first and credit is taken only after a
                                ' match, so credit 3 becomes 2 for each matched request.
                                newmsg = GroupMapData.Item(msg)
                                ' The new credit is concatenated into the SQL as a number; only
                                ' MobileNo is passed as a parameter.
                                com1 = New OleDbCommand("UPDATE ClientMaster SET misscallcredit=" & Val(dr.GetValue(8) - 1) & " WHERE MobileNo=?", con)
                                com1.Parameters.AddWithValue("@p1", If(recmob, ""))
                                com1.ExecuteNonQuery()
                            End If
                            response.Content = newmsg
                        ElseIf dr.GetValue(8) = 0 Then
                            com1 = New OleDbCommand("UPDATE ClientMaster SET misscallcredit=" & Val(dr.GetValue(8) - 1) & " WHERE MobileNo=?", con)
                            com1.Parameters.AddWithValue("@p1", If(recmob, ""))
                            com1.ExecuteNonQuery()
                            ' Only the first AutoReplySettings row is read; column 7 is the reply
                            ' text and column 10 the audio text.
                            com2 = New OleDbCommand("SELECT * FROM AutoReplySettings", con)
                            drr = com2.ExecuteReader
                            If drr.Read = True Then
                                ' ToString turns a null settings value into empty text, so the
                                ' Replace and comparison below still run.
                                misscallrply = drr.GetValue(7).ToString
                                audiomsg1 = drr.GetValue(10).ToString
                                ' The credit in dr is the value read before the update, so
                                ' <credit> shows 0; for example, "Credit <credit>" becomes "Credit
                                ' 0".
                                misscallrply = misscallrply.Replace("<credit>", dr.GetValue(8))
                                ' Voice output is queued only for "Audio" or "Both"; the text
                                ' reply is returned either way. The dedicated audio text is used
                                ' when set, else the text reply.
                                If SendTP = "Audio" Or SendTP = "Both" Then
                                    If audiomsg1 <> "" Then
                                        ' CheckTextFileExist receives the audio path, the caller's
                                        ' number and the chosen text.
                                        CheckTextFileExist(AudioFilePath, recmob, audiomsg1)
                                    Else
                                        CheckTextFileExist(AudioFilePath, recmob, misscallrply)
                                    End If
                                End If
                                ' Content is set only when a settings row exists; otherwise this
                                ' request gets no reply text.
                                response.Content = misscallrply
                            End If
                            drr.Close()
                        Else
                            response.Content = "Your Validity is Expired, To CONTINUE THIS SERVICE PLZ DEPOSIT RS.500 FOR 2000 SMS FOR 1 YEAR, FOR MORE INFO PLZ CALL 5550100199 THANKS."
                        End If
                    Else
                        ' Reached when index 13 is False, whatever the credit.
                        response.Content = "Your Validity is Expired, To CONTINUE THIS SERVICE PLZ DEPOSIT RS.500 FOR 2000 SMS FOR 1 YEAR, FOR MORE INFO PLZ CALL 5550100199 THANKS."
                    End If
                Else
                    ' A number with no ClientMaster row is registered only if AutoReplySettings
                    ' has a row; with no settings row, nothing is inserted and Content is left
                    ' unset.
                    com2 = New OleDbCommand("SELECT * FROM AutoReplySettings", con)
                    drr = com2.ExecuteReader
                    If drr.Read = True Then
                        ' Unknown number: a Trial row is inserted with start date today, end date
                        ' today plus AutoReplySettings column 2 days, and credit from column 3.
                        ' With 30 days, the end date is 30 days after today. Dates use the
                        ' machine's short date format, so the stored text depends on regional
                        ' settings.
                        com1 = New OleDbCommand("INSERT INTO ClientMaster VALUES(?,' ',' ',?,' ','Trial','" & Date.Now.ToShortDateString & "','" & Date.Now.AddDays(drr.GetValue(2)).ToShortDateString & "'," & drr.GetValue(3).ToString & ",' ',' ','No',' ',True)", con)
                        ' Both ? placeholders take the mobile number; the names @p1 and @p2 are
                        ' ignored and order decides.
                        com1.Parameters.AddWithValue("@p1", If(recmob, ""))
                        com1.Parameters.AddWithValue("@p2", If(recmob, ""))
                        com1.ExecuteNonQuery()
                        ' Column 4 holds the welcome text for a new trial client, and column 8 its
                        ' audio text.
                        audio1 = drr.GetValue(4).ToString
                        audiomsg1 = drr.GetValue(8).ToString
                        ' <day>, <enddate> and <credit> are filled from the same settings row used
                        ' for the insert, so the reply matches the stored values.
                        audio1 = audio1.Replace("<day>", drr.GetValue(2))
                        ' AddDays receives the day count as text, which is converted to a number;
                        ' with 30 in column 2 the end date is today plus 30 days, matching the
                        ' inserted end date when both run on the same day.
                        audio1 = audio1.Replace("<enddate>", Date.Now.AddDays(drr.GetValue(2).ToString).ToShortDateString)
                        ' <credit> takes the same column 3 value that the INSERT stored as the
                        ' starting credit.
                        audio1 = audio1.Replace("<credit>", drr.GetValue(3))
                        ' The voice text for a new client follows the rule above: the settings
                        ' audio text when it is set, else the welcome text.
                        If SendTP = "Audio" Or SendTP = "Both" Then
                            If audiomsg1 <> "" Then
                                CheckTextFileExist(AudioFilePath, recmob, audiomsg1)
                            Else
                                CheckTextFileExist(AudioFilePath, recmob, audio1)
                            End If
                        End If
                        response.Content = audio1
                    End If
                    ' drr is closed here on both the found-settings and the empty-settings paths.
                    drr.Close()
                End If
                ' Both the found path and the new-client path reach here, so dr is closed on every
                ' path that does not throw.
                dr.Close()
                ' True is returned for every non-empty path that finishes without an exception,
                ' whether or not reply text was set.
                Return True
            End If
        Catch ex As Exception
            ' recmob is Nothing when the error came before it was read, and it then joins the log
            ' as empty text.
            globaltext = globaltext & "Error in Auto Reply to " & recmob & " at " & Now & " " & ex.Message & vbCrLf
            ' The readers are closed here because an exception jumps past the normal Close lines.
            If Not dr Is Nothing Then dr.Close()
            If Not drr Is Nothing Then drr.Close()
        End Try
    End Function
End Class
