''' <summary>
''' The screens the main window's menus open, each doing its job on a fresh database through its
''' own handlers, and the rules beneath them.
''' </summary>
Public Class MenuFormTests

    ''' <summary>
    ''' A control of a form by name, late bound (several are Private in the designers).
    ''' </summary>
    Private Function Box(ByVal f As Form, ByVal name As String) As Object
        ' Find searches nested containers too, and indexing the first match throws when no control
        ' has that name, so a misspelt name fails the test at once. Returning Object lets callers
        ' set Text or call SetItemChecked through late binding.
        Return f.Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' The New constraint lets the test build the form itself, and Show raises its Load event, so
    ''' the grids, lists and record counts the Load handler fills are ready before the test reads
    ''' them.
    ''' </summary>
    Private Function Open(Of T As {Form, New})() As T
        Dim f As New T
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' The values are positional in the table's column order: name, blank, city, mobile, blank,
    ''' client mode 'Regular', start five days ago, end thirty days ahead, zero, two blanks,
    ''' payment, blank, active True. The dates therefore span today, so the row is a current client.
    ''' </summary>
    Private Sub Client(ByVal name As String, ByVal mobile As String, ByVal city As String, Optional ByVal payment As String = "Yes")
        Exec("insert into clientmaster values (?,'',?,?,'','Regular',?,?,0,'','',?,'',True)", name, city, mobile, Today(-5), Today(30), payment)
    End Sub

    ''' <summary>
    ''' The client is named "c" plus the number and has no city, and its group link gets the same
    ''' five-days-back to thirty-days-ahead window as the client row.
    ''' </summary>
    Private Sub Member(ByVal mobile As String, ByVal group As String)
        Client("c" & mobile, mobile, "")
        Exec("insert into groupclient values (?,?,?,?,?,True)", "c" & mobile, mobile, group, Today(-5), Today(30))
    End Sub

    ''' <summary>
    ''' Quiet sending: queue files, no expiry notices, no voice files.
    ''' </summary>
    Private Sub Route()
        ' These are shared settings, so they carry over between tests. Each sending test calls
        ' Route after Fresh, and a test that needs another route, as the internet batching test
        ' does, overrides them after Route. MobileRequest of 2 is the batch size that test relies
        ' on.
        ThruInternet = False
        MobileFormat = "National"
        MobileRequest = 2
        Remain1 = 0
        Notime1 = 1
        SendTP = "Text"
    End Sub

    ''' <summary>
    ''' Each pair names a click handler on the main window and the type name of the form it should
    ''' open.
    ''' </summary>
    <Fact>
    Sub EveryMenuItemOpensItsScreen()
        Fresh()
        Dim m As New frmMain
        Dim items = {
            ("mnuclient_Click", "frmClient1"), ("mnunotification_Click", "frmClientAlertSetting"),
            ("mnufixed_Click", "frmFixedGroup"), ("mnuvariable_Click", "frmVariableGroup"),
            ("mnuclisearch_Click", "frmClientSearch"), ("mnucligroups_Click", "frmClient2Group"),
            ("mnugrpclients_Click", "frmGroup2Client"), ("mnusmscount_Click", "frmSMSCount"),
            ("mnureminder_Click", "frmReminder"), ("mnusendtips_Click", "frmTips"),
            ("mnuquicksms_Click", "frmQuickSMS"), ("mnugateway_Click", "frmSettings"),
            ("AssignValidityToAllToolStripMenuItem_Click", "frmAssignCredit"),
            ("ExpireMessageMobileNoToolStripMenuItem_Click", "frmExpireMessage"),
            ("mnuvoicecall_Click", "frmSettings1"), ("mnusendpayment_Click", "frmPaymentReminder"),
            ("mnuregister_Click", "Dialog1"), ("mnuunregister_Click", "Dialog2"), ("mnuabountus_Click", "frmAboutUs1")}
        For Each i In items
            Click(m, i.Item1)
            ' The newest entry in OpenForms is taken as the form the click opened. Each one is
            ' disposed before the next click, so screens do not pile up.
            Dim f As Form = Application.OpenForms.Cast(Of Form).Last
            Assert.Equal(i.Item2, f.GetType.Name)
            Assert.True(f.Visible)
            f.Dispose()
        Next
        ' Opening any of the screens shows no message at all.
        Assert.Empty(Messages)
        m.Dispose()
    End Sub

    ''' <summary>
    ''' The group link inserted first lets the delete step show that removing a fixed group also
    ''' removes its client links.
    ''' </summary>
    <Fact>
    Sub FixedTimeAddsEditsAndDeletesGroupsAndRefusesADuplicateOrNoMinutes()
        Fresh()
        Exec("insert into groupclient values ('a','9001','Morning',?,?,True)", Today(), Today(5))
        Dim f = Open(Of frmFixedGroup)()
        ' Three saves under one name: "15" is saved, the second "15" hits the existing name and is
        ' refused, and "x" is refused as not a whole number. Only one row remains.
        For Each minutes In {"15", "15", "x"}
            Click(f, "cmdadd_Click")
            f.txtgroup.Text = "Morning"
            f.txttimediff.Text = minutes
            f.chkactive.Checked = True
            Click(f, "cmdsave_Click")
        Next
        Assert.Equal({"Record Saved", "Record Already Exist.", "Enter Time Interval in whole Minutes."}, Messages)
        Assert.Equal(1, Scalar("select count(*) from fixedgroup"))
        ' Cancel leaves add mode. Typing the name and clicking Edit picks the stored group, so the
        ' save that follows updates it rather than adding a new one.
        Click(f, "cmdcancel_Click")
        f.txtgroup.Text = "Morning"
        Click(f, "cmdedit_Click")
        f.txttimediff.Text = "30"
        f.chkactive.Checked = False
        Click(f, "cmdsave_Click")
        Assert.Equal(30, Scalar("select timedifference from fixedgroup where groupname='Morning' and active=False"))
        f.txtgroup.Text = "Morning"
        Click(f, "cmddelete_Click")
        Assert.Equal(0, Scalar("select count(*) from fixedgroup"))
        Assert.Equal(0, Scalar("select count(*) from groupclient"))
        ' The count label reads "<n> Records" and is refreshed after the delete.
        Assert.Equal("0 Records", f.lblcount.Text)
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Clicking the grid while it is still empty must neither fail nor block the adds that follow.
    ''' </summary>
    <Fact>
    Sub VariableTimeAddsEditsAndDeletesGroupsAndRefusesADuplicate()
        Fresh()
        Dim f = Open(Of frmVariableGroup)()
        Click(f, "dggroup_Click")
        For Each n In {1, 2}
            Click(f, "cmdadd_Click")
            f.txtgroup.Text = "Close"
            ' The comma-separated list of times is stored exactly as typed. The edit below
            ' replaces it with a single time, still stored as text.
            f.txttimediff.Text = "09:30,15:30"
            f.chkactive.Checked = True
            Click(f, "cmdsave_Click")
        Next
        Assert.Equal({"Record Saved", "Record Already Exist."}, Messages)
        f.txtgroup.Text = "Close"
        Click(f, "cmdedit_Click")
        f.txttimediff.Text = "10:00"
        Click(f, "cmdsave_Click")
        Assert.Equal("10:00", Scalar("select timedifference from variablegroup where groupname='Close'"))
        f.txtgroup.Text = "Close"
        Click(f, "cmddelete_Click")
        Assert.Equal(0, Scalar("select count(*) from variablegroup"))
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Adding a client sends the create notice, and the welcome notice when the dates make it
    ''' active; editing keeps its group links; the search filters as typed; delete removes it.
    ''' </summary>
    <Fact>
    Sub ClientManagementAddsWithNoticesEditsSearchesAndDeletes()
        ' The notification row carries only the create and welcome texts. The <enddate> tag in the
        ' welcome text is filled with the end date formatted dd-MMM-yy.
        Fresh()
        Route()
        Exec("insert into notificationsetting (createmessage,welcomemessage) values ('Created','Welcome till <enddate>')")
        Dim f = Open(Of frmClient1)()
        Click(f, "cmdadd_Click")
        Box(f, "txtcliname").Text = "Ravi Kumar"
        Box(f, "cmbcity").Text = "Pune"
        Box(f, "txtmobileno").Text = "9001"
        f.txtstart.Text = Today()
        f.txtend.Text = Today(30)
        ' With a start of today and an end thirty days ahead the client is saved as active.
        ' Payment is stored as 'No' and the mode as 'Regular', as the next query checks.
        Click(f, "cmdsave_Click")
        Assert.Equal({"Record Saved"}, Messages)
        Assert.True(Scalar("select active from clientmaster where mobileno='9001' and payment='No' and clientmode='Regular'"))
        Dim q = Queued()
        ' Each notice is one queue file named after the number, and a second file for the same
        ' number takes a "_1" suffix. Each text ends with a space and the fixed powered-by footer.
        Assert.Equal("Created Powered by www.brasatix.net", q("9001.txt"))
        Assert.Equal("Welcome till " & Format(Now.AddDays(30), "dd-MMM-yy") & " Powered by www.brasatix.net", q("9001_1.txt"))
        ' The group link lets the test show that a change of number made in Edit is carried into
        ' groupclient for that client name.
        Exec("insert into groupclient values ('Ravi Kumar','9001','G',?,?,True)", Today(), Today(5))
        Box(f, "txtcliname").Text = "Ravi Kumar"
        Box(f, "txtmobileno").Text = "9001"
        f.txtstart.Text = Today()
        f.txtend.Text = Today(30)
        ' Name and number identify the record that Edit picks; the number is then changed and
        ' saved.
        Click(f, "cmdedit_Click")
        Box(f, "txtmobileno").Text = "9002"
        Click(f, "cmdsave_Click")
        Assert.Equal("9002", Scalar("select mobileno from groupclient where clientname='Ravi Kumar'"))
        ' In search mode the list filters on each change of text, with no click. A part of the
        ' name ("avi") matches, a name that matches nothing gives zero, and with the name cleared
        ' the new number matches. The client is active, so ticking Active keeps it in the count.
        Click(f, "cmdsearch_Click")
        f.chkactive.Checked = True
        Box(f, "txtcliname").Text = "avi"
        Assert.Equal("1 Records", f.lblcount.Text)
        Box(f, "txtcliname").Text = "xyz"
        Assert.Equal("0 Records", f.lblcount.Text)
        Box(f, "txtcliname").Text = ""
        Box(f, "txtmobileno").Text = "9002"
        Assert.Equal("1 Records", f.lblcount.Text)
        Click(f, "cmdcancel_Click")
        Box(f, "txtcliname").Text = "Ravi Kumar"
        Box(f, "txtmobileno").Text = "9002"
        ' Delete is keyed on the name and number typed, and its confirmation is the last message
        ' shown.
        Click(f, "cmddelete_Click")
        Assert.Equal(0, Scalar("select count(*) from clientmaster"))
        Assert.Equal("Record Deleted", Messages.Last)
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The Active box follows the dates, whole days, both ends counted: only an active client is
    ''' welcomed; a duplicate (same name and number) or a missing name or number is refused.
    ''' </summary>
    <Fact>
    Sub ClientManagementSetsActiveFromTheDatesAndRefusesDuplicatesAndBlanks()
        Fresh()
        Route()
        Exec("insert into notificationsetting (createmessage,welcomemessage) values ('Created','Welcome')")
        Dim f = Open(Of frmClient1)()
        ' Each case is name, number, start offset, end offset and the expected Active state. Start
        ' and end both today counts as one active day. Starting tomorrow is not active yet. Ending
        ' yesterday is already expired.
        Dim cases = {("a", "9001", 0, 0, True), ("b", "9002", 1, 5, False), ("c", "9003", -5, -1, False), ("a", "9001", 0, 0, True), ("", "9004", 0, 0, False), ("d", "", 0, 0, False)}
        For Each c In cases
            Click(f, "cmdadd_Click")
            Box(f, "txtcliname").Text = c.Item1
            Box(f, "txtmobileno").Text = c.Item2
            f.txtstart.Text = Today(c.Item3)
            f.txtend.Text = Today(c.Item4)
            ' The box is ticked opposite to the expected state, so the assertions prove that Save
            ' recomputes Active from the dates rather than keeping the tick.
            f.chkactive.Checked = Not c.Item5
            Click(f, "cmdsave_Click")
            ' Cancel between cases resets the form, so every case starts a fresh add.
            Click(f, "cmdcancel_Click")
        Next
        Assert.Equal({"Record Saved", "Record Saved", "Record Saved", "Record Already Exist.", "Client Name Cannot be Null.", "MobileNo Cannot be Null."}, Messages)
        Assert.Equal("9001", Scalar("select group_concat(mobileno) from clientmaster where active=True"))
        ' Every saved client gets the create notice, but only 9001, the one active client, gets a
        ' second welcome file. The duplicate and the blanks queue nothing.
        Assert.Equal({"9001.txt", "9001_1.txt", "9002.txt", "9003.txt"}, Queued().Keys.ToArray)
        f.Dispose()
    End Sub

    <Fact>
    Sub ClientSearchFindsByPartOfNameNumberOrCity()
        Fresh()
        Client("Ravi Kumar", "9812345", "Pune")
        Client("Asha Rao", "9700001", "Mumbai")
        Dim f = Open(Of frmClientSearch)()
        ' On opening, the search screen lists every client.
        Assert.Equal("2 Records", f.lblcount.Text)
        ' Each case fills one field after clearing all three. Matching takes any part of the text,
        ' and "pun" matching "Pune" shows case is ignored.
        For Each c In {("txtname", "kum"), ("txtmobileno", "1234"), ("txtcity", "pun")}
            Box(f, "txtname").Text = ""
            Box(f, "txtmobileno").Text = ""
            Box(f, "txtcity").Text = ""
            Box(f, c.Item1).Text = c.Item2
            Click(f, "cmdsearch_Click")
            Assert.Equal("1 Records", f.lblcount.Text)
            ' The grid is bound to a DataTable, so the first matched row's clientname column is
            ' read from its DataSource.
            Assert.Equal("Ravi Kumar", CType(Box(f, "dgclient").DataSource, DataTable).Rows(0)("clientname"))
        Next
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Client Groups puts one client in the chosen groups; Group Clients puts the chosen clients in
    ''' one group, taking each one's number from the client list; saving a group's set replaces it.
    ''' </summary>
    <Fact>
    Sub ClientGroupsAndGroupClientsLinkClientsAndGroups()
        Fresh()
        Client("Ravi", "9001", "")
        Client("Asha", "9002", "")
        ' The fixedgroup columns are name, minutes and active; the variablegroup columns are name,
        ' times, active and a blank.
        Exec("insert into fixedgroup values ('F',10,True)")
        Exec("insert into variablegroup values ('V','09:00',True,'')")
        Dim a = Open(Of frmClient2Group)()
        Click(a, "cmdnew_Click")
        Box(a, "cmbclient").Text = "Ravi"
        a.txtstart.Text = Today()
        a.txtend.Text = Today(10)
        ' Add All moves every group, fixed and variable, into the chosen list for the one client.
        Click(a, "cmdaddall_Click")
        Click(a, "cmdsave_Click")
        a.Dispose()
        ' The ordered subquery fixes the order in which the group names are concatenated.
        Assert.Equal("F,V", Scalar("select group_concat(groupname) from (select groupname from groupclient where clientname='Ravi' and mobileno='9001' order by groupname)"))
        Dim b = Open(Of frmGroup2Client)()
        Click(b, "cmdnew_Click")
        b.cmbgroup.Text = "V"
        b.txtstart.Text = Today()
        b.txtend.Text = Today(10)
        ' The chosen-clients list is filled directly. Save looks up the client's number in the
        ' client list, giving 9002.
        Box(b, "lstto").Items.Clear()
        Box(b, "lstto").Items.Add("Asha")
        Click(b, "cmdsave_Click")
        b.Dispose()
        Assert.Equal("9002", Scalar("select group_concat(mobileno) from groupclient where groupname='V'"))
        ' Saving group V leaves the links of group F untouched.
        Assert.Equal("9001", Scalar("select group_concat(mobileno) from groupclient where groupname='F'"))
        Assert.Equal({"Record Saved", "Record Saved"}, Messages)
    End Sub

    ''' <summary>
    ''' Picking a row loads its dates and the set saved with them, though the pick narrows the
    ''' grid; saving the edited set replaces it, and a client with no client row gets no number.
    ''' A pick on an empty grid does nothing.
    ''' </summary>
    <Fact>
    Sub ClientGroupsAndGroupClientsLoadThePickedRowsSetAndSaveItEdited()
        Fresh()
        Client("a", "9001", "")
        Client("b", "9002", "")
        Exec("insert into fixedgroup values ('Gold',10,True)")
        Exec("insert into fixedgroup values ('Silver',10,True)")
        Dim a = Open(Of frmClient2Group)()
        Dim b = Open(Of frmGroup2Client)()
        ' Both grids are clicked while groupclient is still empty, which must do nothing.
        Click(a, "dggroup_Click")
        Click(b, "dggroup_Click")
        Exec("insert into groupclient values ('a','9001','Gold',?,?,True)", Today(-1), Today(1))
        Exec("insert into groupclient values ('b','9002','Gold',?,?,True)", Today(-2), Today(2))
        Exec("insert into groupclient values ('b','9002','Silver',?,?,True)", Today(-2), Today(2))
        ' Show All lists every link. Row 2 is one of client b's rows, as its end date two days
        ' ahead shows, and picking it loads both groups saved with those dates.
        Click(a, "cmdall_Click")
        a.dggroup.CurrentRowIndex = 2
        Click(a, "dggroup_Click")
        Assert.Equal(Today(2), a.txtend.Text)
        Assert.Equal({"Gold", "Silver"}, a.lstto.Items.Cast(Of String))
        Click(a, "cmdedit_Click")
        ' Selecting the second entry (Silver) and removing it, then saving, rewrites client b's
        ' set as Gold alone.
        a.lstto.SetSelected(1, True)
        Click(a, "cmdremove_Click")
        Click(a, "cmdsave_Click")
        Assert.Equal("Gold", Scalar("select group_concat(groupname) from groupclient where clientname='b'"))
        Exec("insert into groupclient values ('b','9002','Silver',?,?,True)", Today(-2), Today(2))
        ' Client z has a Silver link but no clientmaster row, so saving the Silver set finds no
        ' number for it.
        Exec("insert into groupclient values ('z','9009','Silver',?,?,True)", Today(-2), Today(2))
        Click(b, "cmdall_Click")
        b.dggroup.CurrentRowIndex = 3
        Click(b, "dggroup_Click")
        Assert.Equal(Today(2), b.txtend.Text)
        Assert.Equal({"b", "z"}, b.lstto.Items.Cast(Of String))
        Click(b, "cmdedit_Click")
        Click(b, "cmdsave_Click")
        ' Ordered by client name, b gives 9002 and z gives an empty number, hence "9002," with
        ' nothing after the comma.
        Assert.Equal("9002,", Scalar("select group_concat(mobileno) from (select mobileno from groupclient where groupname='Silver' order by clientname)"))
        Assert.Equal({"Record Saved", "Record Saved"}, Messages)
        a.Dispose()
        b.Dispose()
    End Sub

    ''' <summary>
    ''' The expiry notices go out Remaining Days / No. of Time days apart, so the count must divide
    ''' the days and not exceed them.
    ''' </summary>
    <Fact>
    Sub NotificationSettingSavesOnlyATimesCountThatDividesTheDays()
        Fresh()
        Dim f = Open(Of frmClientAlertSetting)()
        f.txtwelcome1.Text = "Welcome"
        ' Each pair is Remaining Days and No. of Time. 10 and 3 fail because 3 does not divide 10.
        ' 2 and 5 get the "must be >=" message, so that check comes before the divisibility one.
        ' 10 and 0 are refused as not a multiple. 10 and 5 save.
        For Each c In {("10", "3"), ("2", "5"), ("10", "0"), ("10", "5")}
            Box(f, "txtrem1").Text = c.Item1
            Box(f, "txtnumtime1").Text = c.Item2
            Click(f, "cmdsave_Click")
        Next
        Assert.Equal({"Please Enter No. of Time in multiple of Remaining Days.", "Remaining Days should be >= No. of Time.", "Please Enter No. of Time in multiple of Remaining Days.", "Record Saved"}, Messages)
        Assert.Equal("Welcome|10|5", Scalar("select welcomemessage||'|'||daysorcredit||'|'||numoftime from notificationsetting"))
        f.Dispose()
        ' Reopening the screen loads the saved count back into its box.
        f = Open(Of frmClientAlertSetting)()
        Assert.Equal("5", Box(f, "txtnumtime1").Text)
        f.Dispose()
    End Sub

    <Fact>
    Sub SMSCountAndReminderEntryListAndClear()
        Fresh()
        Exec("insert into smscount values (?,7)", Today())
        Exec("insert into ReminderEntry values ('9001',?,'Yes','Reminder')", Today())
        Dim a = Open(Of frmSMSCount)()
        Dim b = Open(Of frmReminder)()
        ' Each listing screen counts its table on opening, and its delete clears the whole table.
        Assert.Equal("1 Records", a.lblcount.Text)
        Assert.Equal("1 Records", b.lblcount.Text)
        Click(a, "cmddelete_Click")
        Click(b, "cmddelete_Click")
        Assert.Equal("0 Records", a.lblcount.Text)
        Assert.Equal("0 Records", b.lblcount.Text)
        Assert.Equal(0, Scalar("select (select count(*) from smscount)+(select count(*) from ReminderEntry)"))
        a.Dispose()
        b.Dispose()
    End Sub

    <Fact>
    Sub SendTipsSendsTheTipToEachCheckedGroupAndRefusesAnEmptyTip()
        Fresh()
        Route()
        Exec("insert into fixedgroup values ('F',10,True)")
        Exec("insert into variablegroup values ('V','09:00',True,'')")
        Member("9001", "F")
        Member("9002", "V")
        ' ObjMain is given a main window for this test and disposed at its end.
        ObjMain = New frmMain
        Dim f = Open(Of frmTips)()
        ' Three sends: an empty tip is refused, a tip with no group ticked is refused, and then
        ' both groups are ticked. That reaches the members of both a fixed and a variable group.
        Click(f, "cmdsend_Click")
        f.txttip.Text = "Buy"
        Click(f, "cmdsend_Click")
        Box(f, "chkgroup").SetItemChecked(0, True)
        Box(f, "chkgroup").SetItemChecked(1, True)
        Click(f, "cmdsend_Click")
        Assert.Equal({"Please Enter Tip.", "Please Select Group.", "Messages are Generated"}, Messages)
        Assert.Equal({"9001.txt", "9002.txt"}, Queued().Keys.ToArray)
        Assert.Equal("Buy Powered by www.brasatix.net", Queued()("9002.txt"))
        f.Dispose()
        ObjMain.Dispose()
    End Sub

    <Fact>
    Sub QuickSMSSendsToANumberGroupsOrContactsWithTheFooter()
        Fresh()
        Route()
        Exec("insert into fixedgroup values ('F',10,True)")
        Member("9001", "F")
        Member("9002", "F")
        Client("Zed", "9003", "")
        Dim f = Open(Of frmQuickSMS)()
        Box(f, "txtmobile").Text = "9100"
        f.txtme.Text = "Hi"
        f.chkfooter.Checked = True
        f.txtfooter.Text = "ACME"
        ' Single-number mode with the footer ticked sends the text, the line-break constant, the
        ' footer, then the fixed suffix. The footer is also written to the registry, as the last
        ' assertion checks.
        Click(f, "cmdsend_Click")
        f.rdogroups.Checked = True
        f.chkgroup.SetItemChecked(0, True)
        f.txtme.Text = "G"
        f.chkfooter.Checked = False
        ' In groups mode with the footer unticked, each member gets the text and the suffix only.
        Click(f, "cmdsend_Click")
        f.rdocontacts.Checked = True
        ' Contacts are ticked by their position in the list, found through the contact's name.
        f.chkcontact.SetItemChecked(f.chkcontact.Items.IndexOf("Zed"), True)
        f.txtme.Text = "C"
        Click(f, "cmdsend_Click")
        Dim q = Queued()
        Assert.Equal({"9001.txt", "9002.txt", "9003.txt", "9100.txt"}, q.Keys.ToArray)
        Assert.Equal("Hi" & NextLineChar & "ACME Powered by www.brasatix.net", q("9100.txt"))
        Assert.Equal("G Powered by www.brasatix.net", q("9002.txt"))
        Assert.Equal("C Powered by www.brasatix.net", q("9003.txt"))
        Assert.Equal("ACME", Application.CommonAppDataRegistry.GetValue("Footer"))
        f.Dispose()
    End Sub

    ''' <summary>
    ''' With Groups or Contacts chosen and none ticked, Send asks for one; a group text with no
    ''' group message chosen does not send the last message again.
    ''' </summary>
    <Fact>
    Sub QuickSMSAsksForAGroupOrContactAndNeverResendsTheLastMessage()
        Fresh()
        Route()
        Exec("insert into fixedgroup values ('F',10,True)")
        Dim f = Open(Of frmQuickSMS)()
        f.rdogroups.Checked = True
        ' With Groups chosen and no group ticked, Send shows its prompt; Contacts with none ticked
        ' does the same.
        Click(f, "cmdsend_Click")
        f.rdocontacts.Checked = True
        Click(f, "cmdsend_Click")
        Assert.Equal({"Please Select Groups.", "Please Select Contacts."}, Messages)
        f.rdomobile.Checked = True
        Box(f, "txtmobile").Text = "9100"
        f.txtme.Text = "Hi"
        f.chkfooter.Checked = True
        f.txtfooter.Text = "ACME"
        Click(f, "cmdsend_Click")
        Box(f, "txtmobile").Text = "9101"
        ' Choosing group text with no group message picked leaves the body empty. So 9101 gets
        ' only the line break, the footer and the suffix, not the earlier "Hi".
        f.rdogrptext.Checked = True
        Click(f, "cmdsend_Click")
        Assert.Equal({"9100.txt", "9101.txt"}, Queued().Keys.ToArray)
        Assert.Equal(NextLineChar & "ACME Powered by www.brasatix.net", Queued()("9101.txt"))
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Through the internet route, group numbers go MobileRequest to a request, with the 91
    ''' prefix in the International format, the last batch holding the rest. The gateway here is
    ''' unreachable, so each request is logged with its URL.
    ''' </summary>
    <Fact>
    Sub QuickSMSBatchesGroupNumbersThroughTheInternet()
        Fresh()
        Route()
        ' These overrides come after Route, so they replace its queue-file settings for this test.
        ThruInternet = True
        MobileFormat = "International"
        URL = "http://127.0.0.1:9/?to=<mobileno>&text=<message>"
        ResponseAnswer = "OK"
        Exec("insert into fixedgroup values ('F',10,True)")
        Member("9001", "F")
        Member("9002", "F")
        Member("9003", "F")
        Dim f = Open(Of frmQuickSMS)()
        f.rdogroups.Checked = True
        f.chkgroup.SetItemChecked(0, True)
        f.txtme.Text = "Hi"
        f.chkfooter.Checked = False
        Click(f, "cmdsend_Click")
        ' globaltext holds one logged line per request, and the eighth space-separated field of
        ' each line is the request URL.
        Dim urls = globaltext.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.Split(" "c)(7)).ToArray
        ' Three numbers with MobileRequest 2 make two requests: 919001 and 919002 together, then
        ' 919003 alone. The International format adds 91, and the spaces in the text are encoded
        ' as plus signs.
        Assert.Equal({"http://127.0.0.1:9/?to=919001,919002&text=Hi+Powered+by+www.brasatix.net", "http://127.0.0.1:9/?to=919003&text=Hi+Powered+by+www.brasatix.net"}, urls)
        ' The counter still counts all three numbers although the gateway is unreachable, and the
        ' internet route writes no queue files.
        Assert.Equal(3, sCounter)
        Assert.Empty(Queued())
        f.Dispose()
    End Sub

    <Fact>
    Sub GatewayAndVoiceCallSettingsSaveAndTakeEffect()
        Fresh()
        Dim g = Open(Of frmSettings)()
        g.rdointernet.Checked = True
        Box(g, "txtURL").Text = "http://127.0.0.1:9000/send?to=<mobileno>&text=<message>"
        Box(g, "cmbmobformat").Text = "International"
        Box(g, "txtrequest").Text = "25"
        Box(g, "txtthreadcount").Text = "3"
        Box(g, "txtresponse").Text = "Message Submitted"
        ' Saving applies the gateway settings to the shared values at once, as the assertions
        ' below read them without reopening anything.
        Click(g, "cmdsave_Click")
        g.Dispose()
        Assert.True(ThruInternet)
        Assert.Equal("International", MobileFormat)
        Assert.Equal(25, MobileRequest)
        Assert.Equal(3, ThreadCount)
        Assert.Equal("Message Submitted", ResponseAnswer)
        Dim v = Open(Of frmSettings1)()
        ' A first save with no folder path is refused. The path and the ticked box then save, and
        ' the box is stored as 1.
        Click(v, "btnSave_Click")
        v.rdotext.Checked = True
        v.txtpath.Text = "C:\Voice\"
        v.chkbirthandannmes.Checked = True
        Click(v, "btnSave_Click")
        v.Dispose()
        Assert.Equal("Text|C:\Voice\|1", Scalar("select sendtype||'|'||folderpath||'|'||sendbirthann from voicesetting"))
        Assert.Equal("Text", SendTP)
        Assert.Equal({"Record Saved", "Please Select File Drop Folder Path.", "Record Saved."}, Messages)
        ' Reopening the screen reads the stored send type back into its option buttons.
        v = Open(Of frmSettings1)()
        Assert.True(v.rdotext.Checked)
        v.Dispose()
    End Sub

    <Fact>
    Sub AssignValidityGivesEveryClientTheDatesAndCreditThenSetsActive()
        Fresh()
        Client("a", "9001", "")
        Client("b", "9002", "")
        Dim f = Open(Of frmAssignCredit)()
        ' With no start date the assignment is refused before any row changes.
        Click(f, "cmdassign_Click")
        f.txtstart.Text = Today(1)
        ' Start tomorrow and end in nine days give both clients the dates and a credit of 5. They
        ' are set inactive because today is before the start.
        f.txtend.Text = Today(9)
        f.txtcredit.Text = "5"
        Click(f, "cmdassign_Click")
        Assert.Equal({"Please Enter Start Date.", "Record Updated"}, Messages)
        Assert.Equal(2, Scalar("select count(*) from clientmaster where startdate=? and enddate=? and misscallcredit=5 and active=False", Today(1), Today(9)))
        ' Moving the start to today makes the same assignment set both clients active.
        f.txtstart.Text = Today()
        Click(f, "cmdassign_Click")
        Assert.Equal(2, Scalar("select count(*) from clientmaster where active=True"))
        f.Dispose()
    End Sub

    <Fact>
    Sub SendExpireMessageStoresTheNumberThatReceivesExpiryNotices()
        Fresh()
        Dim settings1 As String = Path.Combine(Application.StartupPath, "Settings1.txt")
        ' The settings file is deleted before and after, so no stored number leaks into this test
        ' or later ones.
        File.Delete(settings1)
        Dim f = Open(Of frmExpireMessage)()
        ' A save with no number is refused. The saved number is then read back when the screen
        ' reopens.
        Click(f, "cmdsave_Click")
        f.txtmobileno.Text = "9888"
        Click(f, "cmdsave_Click")
        f.Dispose()
        Assert.Equal({"MobileNo Cannot be Null.", "Record Saved"}, Messages)
        f = Open(Of frmExpireMessage)()
        Assert.Equal("9888", f.txtmobileno.Text)
        f.Dispose()
        Client("a", "9001", "")
        ' The client's end date is three days ahead, with Remaining Days 10 and No. of Time 5.
        ' With these values, the check for 9001 queues a notice to the stored number 9888.
        Exec("update clientmaster set enddate=?", Today(3))
        Expire1 = "Ends"
        Remain1 = 10
        Notime1 = 5
        SendTP = "Text"
        CheckExpire("9001")
        File.Delete(settings1)
        Assert.True(Queued().ContainsKey("9888.txt"))
    End Sub

    <Fact>
    Sub PaymentReminderGoesToRegularClientsWhoHaveNotPaid()
        Fresh()
        Route()
        ' Only the payment text is set, and the empty audio setting leaves text sending alone.
        Exec("insert into notificationsetting (paymentmessage,paymentaudio) values ('Please pay','')")
        Client("a", "9001", "", "No")
        Client("b", "9002", "", "Yes")
        ' Client c is unpaid but in Trial mode and 9002 has paid, so only 9001, Regular and
        ' unpaid, gets the reminder.
        Exec("insert into clientmaster values ('c','','','9003','','Trial',?,?,0,'','','No','',True)", Today(), Today(3))
        Dim f = Open(Of frmPaymentReminder)()
        Click(f, "cmdSend_Click")
        Assert.Equal({"9001.txt"}, Queued().Keys.ToArray)
        Assert.Equal("Please pay Powered by www.brasatix.net", Queued()("9001.txt"))
        Assert.Equal({"SMS - Voice complete."}, Messages)
        f.Dispose()
    End Sub

    <Fact>
    Sub RegisterReportsTheRefusalAboutShowsTheProductAndExitWaitsForExtraction()
        Fresh()
        Dim d = Open(Of Dialog1)()
        ' An empty key is refused with a prompt. A typed key that is not accepted leaves
        ' isRegisteredUser False.
        Click(d, "cmdregister_Click")
        d.txtkey.Text = "ABCD-1234"
        Click(d, "cmdregister_Click")
        d.Dispose()
        Assert.Equal({"Please Enter Registration Key", "The registration key was not accepted. SMS Manager stays a demo copy."}, Messages)
        Assert.False(isRegisteredUser)
        Dim a = Open(Of frmAboutUs1)()
        Assert.StartsWith("Version ", a.lblversion.Text)
        ' The version label must be filled in, not left with its <X> placeholder.
        Assert.NotEqual("Version <X>", a.lblversion.Text)
        Assert.Contains(a.Controls.Find("Label1", True).Cast(Of Control), Function(l) l.Text = "SMS Manager")
        a.Dispose()
        Dim m As New frmMain
        ' Enabling the stop-extract button makes an extraction appear to be running, so Exit
        ' refuses and shows its warning.
        m.cmdstopextract.Enabled = True
        Click(m, "mnuexit_Click")
        Assert.Equal("Please Stop Extract First and then Exit From Aplication", Messages.Last)
        m.Dispose()
    End Sub
End Class
