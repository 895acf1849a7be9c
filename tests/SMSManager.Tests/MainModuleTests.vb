''' <summary>
''' MainModule's database rules on a fresh database, through the Access SQL they send.
''' </summary>
Public Class MainModuleTests

    ''' <summary>
    ''' The mobile is spliced into the SQL while the name and dates go as parameters. Active starts
    ''' False, so any True seen later was set by the code under test.
    ''' </summary>
    Private Sub Client(ByVal name As String, ByVal mobile As String, ByVal startdays As Integer, ByVal enddays As Integer)
        Exec("insert into clientmaster values (?,'','','" & mobile & "','','Paid',?,?,0,'','','','',False)", name, Today(startdays), Today(enddays))
    End Sub

    <Fact>
    Sub CheckActiveClientsKeepsOnlyClientsWhoseDatesCoverToday()
        Fresh()
        Client("current", "9001", -5, 5)
        Client("ends today", "9002", -5, 0)
        Client("not started", "9003", 1, 5)
        Client("ended", "9004", -5, -1)
        ' The dates are inclusive on both ends. A range of -5 to 5 and one ending today (-5 to 0)
        ' both count as active. A start tomorrow or an end yesterday does not.
        CheckActiveClients()
        Assert.True(Scalar("select active from clientmaster where mobileno='9001'"))
        Assert.True(Scalar("select active from clientmaster where mobileno='9002'"))
        Assert.False(Scalar("select active from clientmaster where mobileno='9003'"))
        Assert.False(Scalar("select active from clientmaster where mobileno='9004'"))
    End Sub

    <Fact>
    Sub CheckActiveGroupClientsClearsMembersOfInactiveGroupsClientsAndDates()
        Fresh()
        Client("a", "9001", -5, 5)
        Client("b", "9002", -5, -1)
        Exec("insert into fixedgroup values ('open',10,True)")
        Exec("insert into variablegroup values ('closed','09:00',False,?)", Today())
        ' Only this row can stay active. "b" is an inactive client, "closed" is an inactive
        ' variable group, and the last "a" row in "open" only starts tomorrow.
        Exec("insert into groupclient values ('a','9001','open',?,?,False)", Today(-1), Today(1))
        Exec("insert into groupclient values ('b','9002','open',?,?,False)", Today(-1), Today(1))
        Exec("insert into groupclient values ('a','9001','closed',?,?,False)", Today(-1), Today(1))
        Exec("insert into groupclient values ('a','9001','open',?,?,False)", Today(1), Today(2))
        CheckActiveClients()
        CheckActiveGroupClients()
        ' One active row out of four confirms that each of the three other causes clears its row.
        Assert.Equal(1, Scalar("select count(*) from groupclient where active=True"))
        Assert.Equal("9001", Scalar("select mobileno from groupclient where active=True and groupname='open'"))
    End Sub

    ''' <summary>
    ''' Days are counted from the start of today, the end date included: every second day from
    ''' 10 left, whatever the time of day, so an end 3 days ahead (4 left) is a reminder day and
    ''' one 2 days ahead is not.
    ''' </summary>
    <Fact>
    Sub CheckExpireSendsTheReminderAtMostOnceADay()
        Fresh()
        Client("a", "9001", -5, 3)
        Client("b", "9002", -5, 2)
        Expire1 = "Ends on <enddate>"
        Remain1 = 10
        Notime1 = 5
        SendTP = "Text"
        CheckExpire("9001")
        ' The second call for the same mobile on the same day adds no second reminder file.
        CheckExpire("9001")
        CheckExpire("9002")
        Dim q = Queued()
        Assert.Equal(2, q.Count)
        Assert.StartsWith("Ends on " & Today(3), q("9001.txt"))
        ' Besides the client's reminder, a notice of the sent expiry message is queued as
        ' 9000000000.txt. That makes two files, not three, with 9002 sending nothing.
        Assert.StartsWith("Account Expire Message Sent To a", q("9000000000.txt"))
        Assert.Equal(1, Scalar("select count(*) from ReminderEntry where clientphone='9001' and messagetype='Reminder'"))
    End Sub

    <Fact>
    Sub SendActiveSMSWelcomesClientsOnTheirStartDateOnce()
        Fresh()
        ' Only "a" starts today, so only 9001 is welcomed. "b" started yesterday and gets nothing.
        Client("a", "9001", 0, 30)
        Client("b", "9002", -1, 30)
        Exec("insert into notificationsetting (welcomemessage) values ('Welcome, valid till <enddate>')")
        SendTP = "Text"
        ' Setting this to 0 keeps reminder files out, so the only queued file is the welcome, with
        ' the end date filled in and the suffix appended.
        Remain1 = 0
        CheckActiveClients()
        SendActiveSMS()
        Dim q = Queued()
        Assert.Equal({"9001.txt"}, q.Keys.ToArray)
        Assert.Equal("Welcome, valid till " & Today(30) & " Powered by www.brasatix.net", q("9001.txt"))
    End Sub
End Class
