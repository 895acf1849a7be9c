''' <summary>
''' The Main tab: group messages extracted from a workbook, sent now (Send SMS) or on schedule
''' (Start / Stop Sending Server), as queue files or through an HTTP gateway, and the rules beneath.
''' </summary>
Public Class MainTabTests

    ''' <summary>
    ''' A fresh database and a main window with no settings file behind it, so every tab is empty.
    ''' </summary>
    Private Function Main() As frmMain
        Fresh()
        ' Deleting the settings file before the window is built leaves every tab's group, cells
        ' and message empty.
        File.Delete(Path.Combine(Application.StartupPath, "Settings.txt"))
        Dim f As New frmMain
        f.Show()
        ' These are set after Show, so they take priority over anything the window's loading
        ' assigned. Every test starts with queue files, one number per send and one worker.
        ThruInternet = False
        MobileFormat = "National"
        MobileRequest = 1
        ThreadCount = 1
        Remain1 = 0
        Notime1 = 1
        SendTP = "Text"
        Return f
    End Function

    Private Sub Done(ByVal f As frmMain)
        ' Both timers are stopped before disposal, so no elapsed handler keeps working on a
        ' disposed window during a later test.
        f.Timer1.Enabled = False
        f.Timer2.Enabled = False
        f.Dispose()
    End Sub

    ''' <summary>
    ''' A client and its membership of a group; a client whose end date has passed is inactive.
    ''' </summary>
    Private Sub Member(ByVal mobile As String, ByVal group As String, Optional ByVal enddays As Integer = 30)
        ' The client's name is "c" plus the mobile. Active is True unless the end date has already
        ' passed. The membership row is always active from -5 to 30 days, so only the client's own
        ' flag decides whether it is sent.
        Exec("insert into clientmaster values (?,'','',?,'','Paid',?,?,0,'','','','',?)", "c" & mobile, mobile, Today(-5), Today(enddays), enddays >= 0)
        Exec("insert into groupclient values (?,?,?,?,?,True)", "c" & mobile, mobile, group, Today(-5), Today(30))
    End Sub

    ''' <summary>
    ''' A sheet "Rates" whose rows 1-2 hold two groups' rates (numbers and texts such as 12.50 and
    ''' 3.00) and whose row 3 holds texts the decimal tidying works on; row 4 is empty and row 5
    ''' holds a rate with three decimals. Written again with another gold rate, it stands for the
    ''' rates' program updating the file.
    ''' </summary>
    Private Function Workbook(Optional ByVal gold As Double = 12.5) As String
        ' The name is fixed, so Workbook(31300.75) overwrites the very file an extraction already
        ' points at.
        Dim file As String = Path.Combine(Path.GetTempPath, "MainTabTests.xls")
        Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook
        Dim sheet = book.CreateSheet("Rates")
        ' The cells are mixed on purpose. "GOLD " has a trailing space. "3.00" and "12.50" are
        ' texts while 12.5 and 3.0 are numbers. Row 3 has zeros inside texts, and "0.105" has a
        ' zero that must stay. The expected outputs show "GOLD12.5/3", "A2/41.1+0.5" and "0.105".
        Dim rows = {New Object() {"GOLD ", gold, "/", "3.00"},
                    New Object() {"SILVER", "12.50", "/", 3.0},
                    New Object() {"A", "2.00/4.00", Nothing, "1.10+0.50"},
                    New Object() {Nothing, Nothing, Nothing, Nothing},
                    New Object() {"0.105", Nothing, Nothing, Nothing}}
        For r As Integer = 0 To rows.Length - 1
            Dim row = sheet.CreateRow(r)
            ' Only columns A to D are written. Row 4's cells are all Nothing, so that row exists
            ' but has no cells.
            For c As Integer = 0 To 3
                If TypeOf rows(r)(c) Is Double Then
                    row.CreateCell(c).SetCellValue(CDbl(rows(r)(c)))
                ElseIf rows(r)(c) IsNot Nothing Then
                    row.CreateCell(c).SetCellValue(CStr(rows(r)(c)))
                End If
            Next
        Next
        Using fs As New FileStream(file, FileMode.Create)
            book.Write(fs)
        End Using
        Return file
    End Function

    Private Sub StartExtract(ByVal f As frmMain)
        f.txtexcelpath.Text = Workbook()
        f.txtsheet.Text = "Rates"
        ' The timer box is in seconds, and the extraction test reads back an Interval of 5000 ms.
        f.txttimer.Text = "5"
        f.txtfirm.Text = "Demo Traders"
        Click(f, "cmdstartextract_Click")
    End Sub

    Private Sub Raise(ByVal c As Control, ByVal method As String)
        ' The protected On... overload that takes exactly one EventArgs is chosen by signature.
        ' Invoking it fires the handlers the form joined to that control.
        c.GetType.GetMethod(method, System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance, Nothing, {GetType(EventArgs)}, Nothing).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Sub WaitFor(ByVal ready As Func(Of Boolean))
        ' The wait polls every 100 ms for at most 8 s and never fails by itself; the assertions
        ' after it do. The extra 300 ms lets sends that follow the awaited one finish first.
        Dim until As Date = Now.AddSeconds(8)
        Do Until ready() OrElse Now > until
            Threading.Thread.Sleep(100)
        Loop
        Threading.Thread.Sleep(300)
    End Sub

    ''' <summary>
    ''' The tab number picks that tab's controls through Tool and its handler
    ''' cmdstartsend&lt;n&gt;_Click. The default window of 00:00 to 23:59:59 covers the whole day.
    ''' </summary>
    Private Sub Server(ByVal f As frmMain, ByVal tab As Integer, ByVal group As String, ByVal message As String, Optional ByVal starttime As String = "00:00", Optional ByVal stoptime As String = "23:59:59")
        f.Tool("cmbgroup", tab).Text = group
        f.Tool("txtstarttime", tab).Text = starttime
        f.Tool("txtstoptime", tab).Text = stoptime
        f.Tool("rtfmessage", tab).Text = message
        Click(f, "cmdstartsend" & tab & "_Click")
    End Sub

    ''' <summary>
    ''' An HTTP SMS gateway on 127.0.0.1 that keeps each request's numbers and message, with the
    ''' gateway settings pointed at it.
    ''' </summary>
    Private Class Gateway
        Implements IDisposable
        Private ReadOnly listener As New System.Net.HttpListener
        ''' <summary>
        ''' Serve adds to this list on its own thread while the test reads it, so every access is
        ''' locked.
        ''' </summary>
        Private ReadOnly got As New List(Of (Numbers As String, Text As String))

        Sub New(ByVal format As String, ByVal perrequest As Integer, ByVal threads As Integer)
            ' Binding port 0 lets the system pick a free port. The probe is stopped so the
            ' HttpListener can take that port.
            Dim probe As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
            probe.Start()
            Dim port As Integer = CType(probe.LocalEndpoint, System.Net.IPEndPoint).Port
            probe.Stop()
            listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
            listener.Start()
            ' A background thread does not keep the test process alive if Dispose is never
            ' reached.
            Dim t As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
            t.Start()
            ' The <mobileno> and <message> placeholders are filled by the program. The reply the
            ' program expects is the very text Serve writes back.
            URL = "http://127.0.0.1:" & port & "/send?to=<mobileno>&text=<message>"
            ResponseAnswer = "Message Submitted"
            MobileFormat = format
            MobileRequest = perrequest
            ThreadCount = threads
            ThruInternet = True
        End Sub

        Private Sub Serve()
            Try
                While True
                    ' GetContext blocks until a request arrives. After Dispose closes the listener
                    ' it throws, and the empty Catch ends the thread.
                    Dim ctx As System.Net.HttpListenerContext = listener.GetContext
                    SyncLock got
                        got.Add((ctx.Request.QueryString("to"), ctx.Request.QueryString("text")))
                    End SyncLock
                    Dim b() As Byte = System.Text.Encoding.UTF8.GetBytes("Message Submitted")
                    ctx.Response.OutputStream.Write(b, 0, b.Length)
                    ctx.Response.Close()
                End While
            Catch
            End Try
        End Sub

        Function Sent() As List(Of (Numbers As String, Text As String))
            SyncLock got
                ' A copy is returned under the lock, so callers enumerate a snapshot while sends
                ' continue.
                Return got.ToList
            End SyncLock
        End Function

        Sub Dispose() Implements IDisposable.Dispose
            listener.Close()
            ' The flag is switched back so the tests that follow queue files instead of calling
            ' the gateway.
            ThruInternet = False
        End Sub
    End Class

    <Fact>
    Sub StartExtractFillsEachConfiguredTabFromTheSheetUntilStopExtract()
        Dim f As frmMain = Main()
        f.txtexcelpath.Text = Workbook()
        ' The sheet is left empty first, then given a missing workbook path. The two expected
        ' messages come in that order, and extraction never starts.
        f.txtsheet.Text = ""
        f.txttimer.Text = "5"
        Click(f, "cmdstartextract_Click")
        f.txtsheet.Text = "Rates"
        f.txtexcelpath.Text = Path.Combine(Path.GetTempPath, "no such workbook.xls")
        Click(f, "cmdstartextract_Click")
        Assert.Equal({"Please Enter Sheet Name", "Please Select Excel File"}, Messages)
        Assert.False(f.Timer1.Enabled)
        Assert.False(f.cmdstopextract.Enabled)

        ' Tab 1 takes rows 1 to 2 and tab 2 takes row 2 only. Tab 3 has no range and must stay
        ' empty.
        f.cmbgroup1.Text = "Gold"
        f.txtstartcell1.Text = "A1"
        f.txtstopcell1.Text = "D2"
        f.cmbgroup2.Text = "Silver"
        f.txtstartcell2.Text = "A2"
        f.txtstopcell2.Text = "D2"
        f.chktime.Checked = True
        f.txttime.Text = "Rates "
        StartExtract(f)
        Assert.True(f.Timer1.Enabled)
        Assert.Equal(5000.0, f.Timer1.Interval)
        Assert.True(f.cmdsend1.Enabled)
        Assert.True(f.cmdstartsend12.Enabled)
        ' The elapsed handler is invoked directly instead of waiting 5 s for the timer.
        Click(f, "Timer1_Elapsed")
        ' The header and time, each sheet row and the firm each end in CRLF, the default line end.
        ' The same text fills Mes(1), the tab's message box, its length label and GroupMapData for
        ' "Gold".
        Assert.Matches("^Rates \d\d:\d\d\r\nGOLD12\.5/3\r\nSILVER12\.5/3\r\nDemo Traders\r\n$", Mes(1))
        Assert.Equal(Mes(1), f.rtfmessage1.Text)
        Assert.Equal(CStr(Mes(1).Length), f.lbllen1.Text)
        Assert.Equal(Mes(1), GroupMapData("Gold"))
        Assert.Matches("^Rates \d\d:\d\d\r\nSILVER12\.5/3\r\nDemo Traders\r\n$", f.rtfmessage2.Text)
        Assert.Equal("", f.rtfmessage3.Text)
        ' The file is rewritten with a new gold rate, and the next elapsed run picks it up.
        Workbook(31300.75)
        Click(f, "Timer1_Elapsed")
        Assert.Matches("^Rates \d\d:\d\d\r\nGOLD31300\.75/3\r\nSILVER12\.5/3\r\nDemo Traders\r\n$", f.rtfmessage1.Text)

        ' Exit is refused while extracting, and the window stays open.
        Click(f, "mnuexit_Click")
        Assert.Equal("Please Stop Extract First and then Exit From Aplication", Messages.Last)
        ' Stopping turns the timer off and disables the send and server buttons of every tab; tabs
        ' 1 and 12 are checked.
        Click(f, "cmdstopextract_Click")
        Assert.False(f.Timer1.Enabled)
        Assert.True(f.cmdstartextract.Enabled)
        Assert.False(f.cmdsend1.Enabled)
        Assert.False(f.cmdstartsend12.Enabled)
        Done(f)
    End Sub

    <Fact>
    Sub RetrivedataJoinsEachRowsCellsAndTidiesTheDecimals()
        Dim f As frmMain = Main()
        StartExtract(f)
        ' From A3 to D4, row 3 joins "A", "2/4" and "1.1+0.5" with the empty C cell adding
        ' nothing. The cell-less row 4 gives an empty line, and the firm line comes last.
        Assert.Equal("A2/41.1+0.5" & vbCrLf & vbCrLf & "Demo Traders" & vbCrLf, f.retrivedata("A3", "D4"))
        ' The numeric 12.5 and the text "12.50" both come out as 12.5.
        Assert.Equal("12.5" & vbCrLf & "12.5" & vbCrLf & "Demo Traders" & vbCrLf, f.retrivedata("B1", "B2"))
        Assert.Equal("0.105" & vbCrLf & "Demo Traders" & vbCrLf, f.retrivedata("A5", "B5"))
        Assert.Equal("12.5" & vbCrLf & "Demo Traders" & vbCrLf, f.retrivedata("B2", "B2"))
        f.txtfirm.Text = ""
        ' With no firm there is no firm line. "/" joined with "3.00" becomes "/3".
        Assert.Equal("/3" & vbCrLf, f.retrivedata("C1", "D1"))
        Click(f, "cmdstopextract_Click")
        Done(f)
    End Sub

    <Fact>
    Sub LineBreakChoiceSetsTheMessagesLineEnds()
        Dim f As frmMain = Main()
        f.rdlf.Checked = True
        ' Choosing rdlf sets the global line end at once, before any extraction.
        Assert.Equal(vbLf, NextLineChar)
        StartExtract(f)
        Assert.Equal("12.5" & vbLf & "12.5" & vbLf & "Demo Traders" & vbLf, f.retrivedata("B1", "B2"))
        ' Mixed CRLF and LF in the stored message are all rewritten to the chosen line end.
        f.InsertGrMapData("g", "a" & vbCrLf & "b" & vbLf & "c")
        Assert.Equal("a" & vbLf & "b" & vbLf & "c", GroupMapData("g"))
        f.rdcrlf.Checked = True
        Assert.Equal(vbCrLf, NextLineChar)
        f.InsertGrMapData("g", "a" & vbCrLf & "b" & vbLf & "c")
        Assert.Equal("a" & vbCrLf & "b" & vbCrLf & "c", GroupMapData("g"))
        Click(f, "cmdstopextract_Click")
        Done(f)
    End Sub

    <Fact>
    Sub SendSMSQueuesOneFilePerActiveMemberAndCountsThem()
        Dim f As frmMain = Main()
        Member("9001", "Gold")
        Member("9002", "Gold")
        ' 9003's client ended yesterday, so only 9001 and 9002 get files; 9004 is in another
        ' group.
        Member("9003", "Gold", -1)
        Member("9004", "Silver")
        f.cmbgroup1.Text = "Gold"
        f.rtfmessage1.Text = "GOLD 12.5"
        Click(f, "cmdsend1_Click")
        Assert.Equal({"9001.txt", "9002.txt"}, Queued().Keys.ToArray)
        Assert.Equal("GOLD 12.5 Powered by www.brasatix.net", Queued()("9001.txt"))

        ' The elapsed run turns the sends into the counter label, today's smscount row and a log
        ' line naming the group.
        Click(f, "Timer2_Elapsed")
        Assert.Equal("2", f.lblcounter.Text)
        Assert.Equal(2, Scalar("select counter from smscount where entrydate=?", Today()))
        Assert.StartsWith("Sent SMS to Group Gold at ", f.txtlog.Text)
        ' Clear empties the log box and the shared globaltext behind it.
        Click(f, "cmdclear_Click")
        Assert.Equal("", f.txtlog.Text)
        Assert.Equal("", globaltext)
        Done(f)
    End Sub

    <Fact>
    Sub SendSMSThroughTheGatewayBatchesTheNumbersWithTheirPrefix()
        Dim f As frmMain = Main()
        Member("9001", "Gold")
        Member("9002", "Gold")
        Member("9003", "Gold")
        ' With "International" format, 2 numbers per request and 1 worker, three members go out as
        ' "919001,919002" and then "919003". sCounter counts numbers, so it reaches 3.
        Using g As New Gateway("International", 2, 1)
            f.cmbgroup4.Text = "Gold"
            f.rtfmessage4.Text = "GOLD 12.5"
            Click(f, "cmdsend4_Click")
            Assert.Equal({("919001,919002", "GOLD 12.5 Powered by www.brasatix.net"), ("919003", "GOLD 12.5 Powered by www.brasatix.net")}, g.Sent)
            Assert.Equal(3, sCounter)
        End Using
        Done(f)
    End Sub

    <Fact>
    Sub StartSendingServerSendsFixedAndVariableGroupsUntilStopped()
        Dim f As frmMain = Main()
        Member("9001", "Gold")
        Member("9002", "Gold")
        Member("9004", "Silver")
        Exec("insert into fixedgroup values ('Gold',1,True)")
        ' The Silver slot is 00:00:01 and its LastTime is yesterday, so today's slot is already
        ' due.
        Exec("insert into variablegroup values ('Silver','00:00:01',True,?)", CStr(Now.AddDays(-1)))
        ' An empty start time is refused with a message. The tab stays unlocked and its stop
        ' button stays disabled.
        Server(f, 1, "Gold", "GOLD 12.5", "")
        Assert.Equal("Please Enter Group, Start Time and End Time", Messages.Single)
        Assert.False(f.cmdstopsend1.Enabled)
        Assert.True(f.cmbgroup1.Enabled)

        Server(f, 1, "Gold", "GOLD 12.5")
        Server(f, 2, "Silver", "SILVER 3")
        ' A running server locks its tab's group, times, cells and start button.
        Assert.False(f.cmbgroup1.Enabled)
        Assert.False(f.txtstarttime1.Enabled)
        Assert.False(f.txtstopcell1.Enabled)
        Assert.False(f.cmdstartsend1.Enabled)
        Assert.True(f.cmdstopsend1.Enabled)
        WaitFor(Function() Queued().Count >= 3)
        Assert.Equal("GOLD 12.5 Powered by www.brasatix.net", Queued()("9001.txt"))
        Assert.Equal("GOLD 12.5 Powered by www.brasatix.net", Queued()("9002.txt"))
        Assert.Equal("SILVER 3 Powered by www.brasatix.net", Queued()("9004.txt"))
        ' Silver's variable group had its LastTime stamped today after sending.
        Assert.Equal(Now.Date, CDate(Scalar("select lasttime from variablegroup")).Date)

        Click(f, "cmdstopsend1_Click")
        Click(f, "cmdstopsend2_Click")
        ' Stopping sets the tab's gflag, the value its worker loop checks.
        Assert.True(gflag(1))
        Assert.True(gflag(2))
        Assert.True(f.cmbgroup1.Enabled)
        Assert.True(f.txtstarttime2.Enabled)
        Assert.True(f.cmdstartsend1.Enabled)
        Assert.False(f.cmdstopsend1.Enabled)
        Done(f)
    End Sub

    ''' <summary>
    ''' Each tab's own controls raise their own handlers: the message box, the group box, Send SMS,
    ''' Start and Stop Sending Server. The servers' window is closed, so only Send SMS sends.
    ''' </summary>
    <Fact>
    Sub EveryTabHasItsHandlersJoined()
        Dim f As frmMain = Main()
        Member("9001", "Gold")
        Exec("insert into fixedgroup values ('Gold',1,True)")
        For tab As Integer = 1 To 12
            ' Every tab's list is cleared first, so the single "Gold" seen after focus was loaded
            ' by this tab's own handler.
            For Each c As ComboBox In Enumerable.Range(1, 12).Select(Function(n) f.Tool("cmbgroup", n))
                c.Items.Clear()
            Next
            Raise(f.Tool("cmbgroup", tab), "OnGotFocus")
            Assert.Equal({"Gold"}, CType(f.Tool("cmbgroup", tab), ComboBox).Items.Cast(Of String))
            f.Tool("cmbgroup", tab).Text = "Gold"
            f.Tool("rtfmessage", tab).Text = "Tab " & tab
            ' Typing the message updates that tab's length label and GroupMapData for its group.
            Assert.Equal(CStr(("Tab " & tab).Length), f.Tool("lbllen", tab).Text)
            Assert.Equal("Tab " & tab, GroupMapData("Gold"))
            Raise(f.Tool("cmdsend", tab), "OnClick")
            ' Each pass adds one file for 9001. The twelfth file is "9001_11.txt", so repeated
            ' sends to one mobile get numbered names.
            Assert.Equal(tab, Queued().Count)
            ' A window that both starts and ends at 23:59:59 keeps the server from sending while
            ' the test runs.
            f.Tool("txtstarttime", tab).Text = "23:59:59"
            f.Tool("txtstoptime", tab).Text = "23:59:59"
            Raise(f.Tool("cmdstartsend", tab), "OnClick")
            Assert.False(f.Tool("cmbgroup", tab).Enabled)
            Assert.True(f.Tool("cmdstopsend", tab).Enabled)
            Raise(f.Tool("cmdstopsend", tab), "OnClick")
            Assert.True(gflag(tab))
            Assert.True(f.Tool("cmbgroup", tab).Enabled)
            Assert.True(f.Tool("cmdstartsend", tab).Enabled)
        Next
        Assert.Equal("Tab 12 Powered by www.brasatix.net", Queued()("9001_11.txt"))
        Assert.Empty(Messages)
        Done(f)
    End Sub

    ''' <summary>
    ''' Outside the start to end window nothing goes out; a variable group sends only for a time
    ''' slot later than its LastTime and already past, and then stamps LastTime.
    ''' </summary>
    <Fact>
    Sub ServersKeepToTheirWindowAndToTheVariableGroupsDueSlots()
        Dim f As frmMain = Main()
        Member("9006", "Closed")
        Member("9007", "Later")
        Member("9008", "Due")
        Exec("insert into fixedgroup values ('Closed',1,True)")
        ' Later's LastTime is now, which is already past its 00:00:01 slot, so nothing is due for
        ' it.
        Dim stamped As String = CStr(Now)
        Exec("insert into variablegroup values ('Later','00:00:01',True,?)", stamped)
        ' Due was last stamped yesterday. Its 00:00:01 slot is due today, and its 23:59:59 slot is
        ' not yet past.
        Exec("insert into variablegroup values ('Due','00:00:01,23:59:59',True,?)", CStr(Now.AddDays(-1)))
        Server(f, 6, "Closed", "closed", "23:59:59", "23:59:59")
        Server(f, 7, "Later", "later")
        Server(f, 8, "Due", "due")
        WaitFor(Function() Queued().Count >= 1)
        ' The extra 700 ms gives the closed and Later servers time to send anything they wrongly
        ' would.
        Threading.Thread.Sleep(700)
        Assert.Equal({"9008.txt"}, Queued().Keys.ToArray)
        ' Later's LastTime is unchanged to the exact text, which shows a group that did not send
        ' leaves it alone.
        Assert.Equal(stamped, Scalar("select lasttime from variablegroup where groupname='Later'"))
        Assert.Equal(Now.Date, CDate(Scalar("select lasttime from variablegroup where groupname='Due'")).Date)
        For tab As Integer = 6 To 8
            Click(f, "cmdstopsend" & tab & "_Click")
        Next
        Done(f)
    End Sub

    ''' <summary>
    ''' Through the gateway, ThreadCount workers share the group in batches of MobileRequest numbers:
    ''' every member once, no batch larger than MobileRequest. A variable group's workers share its
    ''' LastTime, and the first to end its pass closes the slot for the others, so its server runs
    ''' one worker.
    ''' </summary>
    <Fact>
    Sub GatewayServersSendEachMemberOnceInMobileRequestBatches()
        Dim f As frmMain = Main()
        For n As Integer = 1 To 5
            Member("900" & n, "Gold")
        Next
        Member("9006", "Silver")
        Exec("insert into fixedgroup values ('Gold',1,True)")
        Exec("insert into variablegroup values ('Silver','00:00:01',True,?)", CStr(Now.AddDays(-1)))
        Using g As New Gateway("International", 2, 1)
            ' Silver's server is started while ThreadCount is still 1, so it runs one worker. Only
            ' Gold's server gets three.
            Server(f, 10, "Silver", "SILVER 3")
            ThreadCount = 3
            Server(f, 9, "Gold", "GOLD 12.5")
            ' The wait is for 6 numbers in total, five Gold and one Silver. The snapshot is taken
            ' before stopping, so late stops cannot alter it.
            WaitFor(Function() g.Sent.Sum(Function(s) s.Numbers.Split(","c).Length) >= 6)
            Dim sent = g.Sent
            Click(f, "cmdstopsend9_Click")
            Click(f, "cmdstopsend10_Click")
            Assert.All(sent, Sub(s) Assert.InRange(s.Numbers.Split(","c).Length, 1, 2))
            Assert.Equal({"919001", "919002", "919003", "919004", "919005"}, sent.Where(Function(s) s.Text = "GOLD 12.5 Powered by www.brasatix.net").SelectMany(Function(s) s.Numbers.Split(","c)).OrderBy(Function(s) s))
            Assert.Equal({"919006"}, sent.Where(Function(s) s.Text.StartsWith("SILVER 3 Powered by")).Select(Function(s) s.Numbers))
            ' Six members sent once each give a counter of 6, not a multiple.
            Assert.Equal(6, sCounter)
        End Using
        Done(f)
    End Sub

    Private Sub Run(ByVal worker As Threading.ThreadStart)
        ' A background thread stops with the process if its loop never sees gflag set.
        Dim t As New Threading.Thread(worker) With {.IsBackground = True}
        t.Start()
    End Sub

    ''' <summary>
    ''' Batch n of a group's members goes to gateway worker n Mod ThreadCount, so worker 1 of 2
    ''' sends each group's second member, one number to a request. A fixed group's server with no
    ''' minutes between passes that keeps failing still waits a minute between tries.
    ''' </summary>
    <Fact>
    Sub EachGatewayWorkerSendsItsOwnBatchesAndAFailingServerWaits()
        Dim f As frmMain = Main()
        Member("9001", "Gold")
        Member("9002", "Gold")
        Member("9003", "Silver")
        Member("9004", "Silver")
        Exec("insert into variablegroup values ('Silver','00:00:01',True,?)", CStr(Now.AddDays(-1)))
        Using g As New Gateway("National", 1, 2)
            ' The messages for tabs 5 and 6 are set here, matching the last constructor argument
            ' of the two workers below.
            Mes(5) = "GOLD"
            Mes(6) = "SILVER"
            For tab As Integer = 5 To 7
                ' The flags are cleared so the three workers run, then set again after the wait to
                ' end them.
                gflag(tab) = False
            Next
            Run(AddressOf New SameScriptThread("Gold", 2, 1, 1, "00:00", "23:59:59", 5).Generatesms)
            Run(AddressOf New VarSameScriptThread("Silver", 2, 1, "00:00:01", "00:00", "23:59:59", 6).Generatesms)
            ' The "Zero" group has no members and a start time that is not a time, so each pass
            ' fails.
            Run(AddressOf New SameScriptThread("Zero", 2, 0, 0, "soon", "23:59:59", 7).Generatesms)
            WaitFor(Function() g.Sent.Count >= 2)
            For tab As Integer = 5 To 7
                gflag(tab) = True
            Next
            ' Only this worker runs for each group, so only the second member of each is sent:
            ' 9002 for Gold and 9004 for Silver.
            Assert.Equal({"9002 GOLD", "9004 SILVER"}, g.Sent.Select(Function(s) s.Numbers & " " & s.Text.Split(" "c)(0)).OrderBy(Function(s) s))
            ' Splitting on the error text gives 2 parts when it occurs exactly once. So during the
            ' wait the failing server logged one failure and was waiting before its next try.
            Assert.Equal(2, globaltext.Split({"Error in Fixed Group Zero"}, StringSplitOptions.None).Length)
        End Using
        Done(f)
    End Sub

    ''' <summary>
    ''' A member whose subscription ends soon gets the expiry reminder with the first message of the
    ''' day, and not again from a second Send SMS or from a sending server.
    ''' </summary>
    <Fact>
    Sub ExpiryReminderGoesOutAtMostOnceADay()
        Dim f As frmMain = Main()
        ' The end date is 3 days ahead, a reminder day, as in the MainModule reminder test.
        Member("9001", "Gold", 3)
        Exec("insert into fixedgroup values ('Gold',1,True)")
        Using g As New Gateway("National", 1, 1)
            Expire1 = "Ends on <enddate>"
            Remain1 = 10
            Notime1 = 5
            f.cmbgroup11.Text = "Gold"
            f.rtfmessage11.Text = "GOLD 12.5"
            Click(f, "cmdsend11_Click")
            Click(f, "cmdsend11_Click")
            Server(f, 11, "Gold", "GOLD 12.5")
            WaitFor(Function() g.Sent.Where(Function(s) s.Text.StartsWith("GOLD")).Count >= 3)
            Click(f, "cmdstopsend11_Click")
            Dim sent = g.Sent
            ' Two Send SMS clicks and the server give three GOLD messages. Only the first brings
            ' the reminder with it.
            Assert.Equal(3, sent.Where(Function(s) s.Numbers = "9001" And s.Text.StartsWith("GOLD 12.5")).Count)
            Assert.Equal({("9001", "Ends on " & Today(3) & " Powered by www.brasatix.net")}, sent.Where(Function(s) s.Text.StartsWith("Ends on")))
            ' One notice of the sent reminder, naming client c9001, goes through the gateway as
            ' well.
            Assert.Single(sent, Function(s) s.Text.StartsWith("Account Expire Message Sent To c9001"))
        End Using
        Done(f)
    End Sub

    <Fact>
    Sub LoadStartsTheBirthdayGreetingsWhenTheVoiceSettingAsks()
        Fresh()
        File.Delete(Path.Combine(Application.StartupPath, "Settings.txt"))
        gReminder = False
        ' A birth date thirty years ago today makes today the client's birthday.
        Exec("insert into clientmaster values ('b','','','9001','','Paid',?,?,0,?,'','','',True)", Today(-5), Today(30), CStr(Now.Date.AddYears(-30)))
        Exec("insert into notificationsetting values ('','','','','Happy birthday','Happy anniversary',0,1,'','','','','','')")
        Exec("insert into voicesetting values ('Text','',True,'00:00')")
        Dim f As New frmMain
        f.Show()
        WaitFor(Function() Queued().Count >= 1)
        gReminder = True
        ' Exactly one file is queued, holding the birthday text with the suffix. The anniversary
        ' text is not sent.
        Assert.Equal("Happy birthday Powered by www.brasatix.net", Queued().Values.Single)
        Done(f)
    End Sub
End Class
