''' <summary>
''' Auto reply: Start AutoReply answering web requests and received SMS files with the group
''' messages, MyHandler's credit rules, and the Auto Reply Settings form's save.
''' </summary>
Public Class AutoReplyTests
    ''' <summary>
    ''' The folder that Timer3 scans for received SMS files; each file is named by the sender's
    ''' number.
    ''' </summary>
    Private Const Received As String = "C:/Brasatix/Sms/Queue/receivedMessages"
    ''' <summary>
    ''' Compared word for word with the reply given to a client that is out of credit or inactive.
    ''' </summary>
    Private Const Expired As String = "Your Validity is Expired, To CONTINUE THIS SERVICE PLZ DEPOSIT RS.500 FOR 2000 SMS FOR 1 YEAR, FOR MORE INFO PLZ CALL 5550100199 THANKS."

    ''' <summary>
    ''' A fresh database with saved auto reply settings (30 days, 5 credits) and the main window
    ''' open with group GOLD's tab message set.
    ''' </summary>
    Private Function Main() As frmMain
        Fresh()
        SendTP = "Text"
        ' The welcome text's placeholders are filled as the first test shows: <day> gives 30,
        ' <enddate> today plus 30 days, and <credit> 5. The credit message is the one returned as
        ' "Credit over 0" in the credit test.
        Exec("insert into AutoReplySettings values (False,True,30,5,'Welcome <day> days till <enddate>, <credit> SMS','','Days over','Credit over <credit>','','','')")
        Dim m As New frmMain
        m.Show()
        ' Timer2 is turned off so its ticks cannot run between the test's steps.
        m.Timer2.Enabled = False
        m.cmbgroup1.Text = "GOLD"
        ' The text typed for group GOLD is what a request naming GOLD gets back.
        m.rtfmessage1.Text = "Gold 62000"
        Return m
    End Function

    ''' <summary>
    ''' Port 0 makes the system pick a free port, which is released at once so the auto reply server
    ''' can bind it.
    ''' </summary>
    Private Function FreePort() As Integer
        Dim l As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, System.Net.IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>
    ''' Asks the handler as the server does, for a number and a message.
    ''' </summary>
    Private Function Ask(ByVal mobile As String, ByVal message As String) As String
        Dim request As New RedCorona.Net.HttpRequest
        request.Url = "/sms?mobileno=" & mobile & "&message=" & message
        request.Query("mobileno") = mobile
        request.Query("message") = message
        Dim response As New RedCorona.Net.HttpResponse
        ' Passing Nothing as the server shows that the handler does not use it. Process must
        ' return True for a handled request.
        Assert.True(New MyHandler().Process(Nothing, request, response))
        Return response.Content
    End Function

    <Fact>
    Sub StartAutoReplyAnswersWebRequestsUntilStop()
        Dim m As frmMain = Main()
        Dim port As Integer = FreePort()
        Dim url As String = "http://127.0.0.1:" & port & "/sms?mobileno=9001&message=GOLD"
        m.txtPort.Text = port
        Click(m, "cmdstartreply_Click")
        Assert.False(m.cmdstartreply.Enabled)
        Assert.True(m.cmdstopreply.Enabled)
        Assert.True(m.Timer3.Enabled)
        Dim web As New System.Net.WebClient
        ' Number 9001 is not yet a client, so the first request gets the welcome reply and 9001 is
        ' stored as a Trial client with 5 credits. The second request gets the group message, and
        ' the credit falls from 5 to 4.
        Assert.Equal("Welcome 30 days till " & Now.AddDays(30).ToShortDateString & ", 5 SMS", web.DownloadString(url))
        Assert.Equal("Trial", Scalar("select clientmode from clientmaster where mobileno='9001'"))
        Assert.Equal(5L, Scalar("select misscallcredit from clientmaster where mobileno='9001'"))
        Assert.Equal("Gold 62000", web.DownloadString(url))
        Assert.Equal(4L, Scalar("select misscallcredit from clientmaster where mobileno='9001'"))
        Click(m, "cmdstopreply_Click")
        Assert.True(m.cmdstartreply.Enabled)
        Assert.False(m.cmdstopreply.Enabled)
        Assert.False(m.Timer3.Enabled)
        ' Once Stop has run, no listener answers on the port, so the request fails.
        Assert.Throws(Of System.Net.WebException)(Function() web.DownloadString(url))
        Assert.Empty(Messages)
        m.Dispose()
    End Sub

    <Fact>
    Sub Timer3AnswersReceivedFilesNamingAGroupAndRemovesThem()
        Dim m As frmMain = Main()
        If Directory.Exists(Received) Then Directory.Delete(Received, True)
        Directory.CreateDirectory(Received)
        ' The trailing CRLF must not stop the match with GOLD. The file 9002_1.txt must be queued
        ' as 9002.txt. SILVER names no group, so nothing is queued for 9003, yet its file is
        ' removed as well.
        File.WriteAllText(Received & "/9001.txt", "GOLD" & vbCrLf)
        File.WriteAllText(Received & "/9002_1.txt", "GOLD")
        File.WriteAllText(Received & "/9003.txt", "SILVER")
        Click(m, "Timer3_Elapsed")
        Dim q = Queued()
        Assert.Equal({"9001.txt", "9002.txt"}, q.Keys.ToArray)
        ' The queued reply has a fixed footer added to the group text.
        Assert.Equal("Gold 62000 Powered by www.brasatix.net", q("9001.txt"))
        Assert.Empty(Directory.GetFiles(Received))
        Assert.Contains("Replied GOLD To 9002", globaltext)
        m.Dispose()
    End Sub

    ''' <summary>
    ''' A request with no message is logged.
    ''' </summary>
    <Fact>
    Sub MyHandlerAnswersByCreditThenRefusesBelowZeroOrInactive()
        Dim m As frmMain = Main()
        ' 9001 is an active Paid client with 1 credit. 9002 has 5 credits but is inactive.
        Exec("insert into clientmaster values ('a','','','9001','','Paid',?,?,1,'','','','',True)", Today(), Today(30))
        Exec("insert into clientmaster values ('b','','','9002','','Paid',?,?,5,'','','','',False)", Today(), Today(30))
        Dim request As New RedCorona.Net.HttpRequest With {.Url = "/sms?mobileno=9001"}
        request.Query("mobileno") = "9001"
        ' A request with no message is not handled, and the error is logged.
        Assert.False(New MyHandler().Process(Nothing, request, New RedCorona.Net.HttpResponse))
        Assert.Contains("Error in Auto Reply to 9001", globaltext)
        ' Traced credit: at 1, the group message is sent and 0 is stored. At 0, the credit message
        ' shows 0 and -1 is stored. At -1, the expired text is sent.
        Assert.Equal("Gold 62000", Ask("9001", "GOLD"))
        Assert.Equal("Credit over 0", Ask("9001", "GOLD"))
        Assert.Equal(-1L, Scalar("select misscallcredit from clientmaster where mobileno='9001'"))
        Assert.Equal(Expired, Ask("9001", "GOLD"))
        Assert.Equal(Expired, Ask("9002", "GOLD"))
        ' The inactive client's credit stays at 5, because refused requests spend nothing.
        Assert.Equal(5L, Scalar("select misscallcredit from clientmaster where mobileno='9002'"))
        m.Dispose()
    End Sub

    <Fact>
    Sub AutoReplySettingsInsertsIntoTheEmptyTableThenUpdatesIt()
        Dim m As frmMain = Main()
        ' The table is emptied so that the first save has to insert a row.
        Exec("delete from AutoReplySettings")
        Click(m, "AutoReplySettingsToolStripMenuItem_Click")
        Dim f As frmAutoReplySettings = AutoReplySettings
        Assert.True(f.Visible)
        f.rdbValidDays.Checked = True
        f.txtValidDays.Text = "30"
        f.txtWelcomeMessage.Text = "Welcome till <enddate>"
        f.txtCreditExpMsg.Text = "Credit over <credit>"
        Click(f, "btnSave_Click")
        f.rdbSMSCredit.Checked = True
        f.txtSMSCredit.Text = "5"
        ' The second save updates the same row, so one row holds both the 30 days from the first
        ' save and the 5 credits from the second.
        Click(f, "btnSave_Click")
        Assert.Equal(1L, Scalar("select count(*) from AutoReplySettings"))
        Assert.Equal(30L, Scalar("select ValidDays from AutoReplySettings"))
        Assert.Equal(5L, Scalar("select SMSCredit from AutoReplySettings"))
        Assert.True(Scalar("select ActiveSMSCredit from AutoReplySettings"))
        Assert.Equal("Welcome till <enddate>", Scalar("select WelcomeMsgDate from AutoReplySettings"))
        Assert.Equal("Credit over <credit>", Scalar("select CreditExpMsg from AutoReplySettings"))
        Exec("delete from AutoReplySettings")
        ' After the table is emptied again, Save inserts a row from the form's current values.
        Click(f, "btnSave_Click")
        Assert.Equal(5L, Scalar("select SMSCredit from AutoReplySettings where ActiveSMSCredit=True"))
        ' Each of the three saves shows the success message once.
        Assert.Equal({"Auto Reply Settings Saved Successfully...", "Auto Reply Settings Saved Successfully...", "Auto Reply Settings Saved Successfully..."}, Messages.ToArray)
        f.Dispose()
        m.Dispose()
    End Sub
End Class
