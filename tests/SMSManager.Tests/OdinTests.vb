''' <summary>
''' The Odin tab: its handlers with no ODIN window to reach here, the extract thread from StrData
''' to scriptinfo, and the ODIN choice of Setting > Select Odin.
''' </summary>
Public Class OdinTests

    ''' <summary>
    ''' A copied watch list: a header line, then tab-separated rows of ten fields.
    ''' </summary>
    Private Function WatchList(ByVal ParamArray rows() As String) As String
        Return "Symbol" & vbTab & "Series" & vbTab & "LTP" & vbTab & "Change" & vbTab & "Open" & vbTab & "High" & vbTab & "Low" & vbTab & "Close" & vbTab & "Volume" & vbTab & "Time" & vbLf & String.Join(vbLf, rows)
    End Function

    Private Function Row(ByVal ParamArray fields() As String) As String
        Return String.Join(vbTab, fields)
    End Function

    ''' <summary>
    ''' Polls the condition every 50 ms for up to five seconds, then returns one last evaluation, so
    ''' a condition that becomes true just after the deadline still counts as met.
    ''' </summary>
    Private Function WaitFor(ByVal done As Func(Of Boolean)) As Boolean
        Dim until As Date = Now.AddSeconds(5)
        Do Until done() OrElse Now > until
            System.Threading.Thread.Sleep(50)
        Loop
        Return done()
    End Function

    <Fact>
    Sub RefreshAndStartWithoutOdinShowAMessageAndLeaveTheTabUsable()
        Fresh()
        Dim main As New frmMain
        main.Show()
        ' With no ODIN window reachable, refresh only shows the message and leaves the watch list
        ' checklist empty.
        Click(main, "cmdrefresh_Click")
        ' A non-numeric delay produces the refresh-rate message; once the delay is valid, the
        ' empty checklist produces the watch list message, which gives three messages in this
        ' order.
        main.txtdelay.Text = "soon"
        Click(main, "cmdstartodin_Click")
        main.txtdelay.Text = "1"
        Click(main, "cmdstartodin_Click")
        Assert.Equal(3, Messages.Count)
        Assert.StartsWith("ODIN window FT-Engines can't be reached", Messages(0))
        Assert.Equal("Please Enter Script Refresh Rate In Seconds", Messages(1))
        Assert.Equal("Please Refresh and Select an ODIN WatchList", Messages(2))
        Assert.Empty(main.chkListbox.Items)
        Assert.True(main.cmdstartodin.Enabled)
        Assert.False(main.Timer4.Enabled)
        main.Dispose()
    End Sub

    <Fact>
    Sub StartExtractFillsTheGridFromTheWatchListAndStopEndsTheThread()
        Fresh()
        OdinGlobal = ""
        StrData = ""
        Dim main As New frmMain
        main.Show()
        main.chkListbox.Items.Add("Market Watch", True)
        ' Reflection puts one nonzero handle into the private chldwnds array, so the start handler
        ' finds a window without ODIN running.
        GetType(frmMain).GetField("chldwnds", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).SetValue(main, New IntPtr() {New IntPtr(1)})
        main.txtdelay.Text = "1"
        Click(main, "cmdstartodin_Click")
        ' Starting saves the delay text under the Delay registry value before the extract thread
        ' runs.
        Assert.Equal("1", Application.CommonAppDataRegistry.GetValue("Delay"))
        Assert.True(thr_e.IsAlive)
        Assert.False(main.cmdstartodin.Enabled)
        ' StrData is set only after the thread has started, because the thread picks up new text
        ' on each of its own passes.
        StrData = WatchList(Row("ACC", "", "1850.5", "12", "1840", "1860", "1835", "1838.5", "12000", "10:15:00"))
        ' The test waits for the row in scriptinfo before firing Timer4_Tick, so the grid reload
        ' can see it.
        Assert.True(WaitFor(Function() Scalar("select count(*) from scriptinfo") = 1))
        Click(main, "Timer4_Tick")
        Dim grid As DataTable = main.dgscriptinfo.DataSource
        Assert.Equal("ACC", grid.Rows(0)("scriptname"))
        Assert.Equal(1850.5, grid.Rows(0)("lasttrade"))
        Assert.Contains("Extracted Rate at", main.rtbprocess.Text)
        Click(main, "cmdstopodin_Click")
        ' Stop has to end the extract thread within 1.5 seconds.
        Assert.True(thr_e.Join(1500))
        Assert.True(main.cmdstartodin.Enabled)
        Assert.False(main.Timer4.Enabled)
        Click(main, "cmdclearodin_Click")
        Assert.Equal("", main.rtbprocess.Text)
        Assert.Equal("", OdinGlobal)
        Assert.Empty(Messages)
        main.Dispose()
    End Sub

    <Fact>
    Sub ExtractRateSkipsTheHeaderNamesScriptsUpdatesThemAndOutlivesAShortLine()
        Fresh()
        ' OLD is expected to be gone once extraction runs (checked below), while scripts from
        ' later watch lists stay (the count reaches 4).
        Exec("insert into scriptinfo values ('OLD',1,0,'09:00',1,1,1,1,1)")
        OdinGlobal = ""
        ' Expected names: NIFTY with series XY1234 becomes NIFTY123, ITC with BEQ becomes ITCQ,
        ' and SBIN with EQ stays SBIN; the change "--1.5" is stored as -1.5.
        StrData = WatchList(
            Row("NIFTY", "XY1234", "22000", "--1.5", "21900", "22100", "21850", "21950", "300", "10:15:00"),
            Row("ITC", "BEQ", "450", "1", "449", "452", "447", "449", "700", "10:15:01"),
            Row("SBIN", "EQ", "800", "4", "790", "805", "788", "796", "5000", "10:15:01"))
        ' A small gDelay makes passes repeat well within WaitFor's five seconds, and gFlag1 False
        ' keeps the loop running.
        gDelay = 100
        gFlag1 = False
        Dim t As New System.Threading.Thread(AddressOf New ScriptUpdate().extract_rate) With {.IsBackground = True}
        t.Start()
        Try
            Assert.True(WaitFor(Function() Scalar("select count(*) from scriptinfo") = 3))
            Assert.Equal(-1.5, Scalar("select change from scriptinfo where scriptname='NIFTY123'"))
            Assert.Equal(450.0, Scalar("select lasttrade from scriptinfo where scriptname='ITCQ'"))
            Assert.Equal(800.0, Scalar("select lasttrade from scriptinfo where scriptname='SBIN'"))

            ' The two-field SHORT line makes the pass hit IndexOutOfRange; the thread writes this
            ' into OdinGlobal and keeps running, as the IsAlive check shows.
            StrData = WatchList(
                Row("SBIN", "EQ", "812", "16", "790", "815", "788", "796", "7000", "10:20:00"),
                "SHORT" & vbTab & "EQ")
            Assert.True(WaitFor(Function() OdinGlobal.Contains("IndexOutOfRange")))
            StrData = WatchList(Row("TCS", "EQ", "3900", "10", "3890", "3910", "3880", "3890", "900", "10:21:00"))
            Assert.True(WaitFor(Function() Scalar("select count(*) from scriptinfo") = 4))
            Assert.True(t.IsAlive)
            ' SBIN is updated in place from the second list, so its rate and time are 812 and
            ' 10:20:00.
            Assert.Equal(812.0, Scalar("select lasttrade from scriptinfo where scriptname='SBIN'"))
            Assert.Equal("10:20:00", Scalar("select lasttradetime from scriptinfo where scriptname='SBIN'"))
            Assert.Equal(0, Scalar("select count(*) from scriptinfo where scriptname in ('OLD','Symbolrie','SHORT')"))
        Finally
            ' Set in Finally so the background thread stops even when an assertion fails, and it
            ' does not keep writing into scriptinfo during later tests.
            gFlag1 = True
        End Try
        Assert.True(t.Join(1000))
    End Sub

    <Fact>
    Sub SelectOdinSetsWParaAndTitleWhichTheMainWindowReadsAgain()
        Fresh()
        Dim sel As New frmSelectOdin
        sel.Show()
        Assert.True(sel.rbdiet.Checked)
        sel.rbclient.Checked = True
        sel.Controls.Find("txttitle", True)(0).Text = "NEST Trader"
        Click(sel, "cmdok_Click")
        ' The client choice together with the typed title gives W_PARA 33442 and sets Title.
        Assert.Equal(33442, W_PARA)
        Assert.Equal("NEST Trader", Title)
        ' Clearing both globals means the main window's load has to restore them from the stored
        ' choice.
        W_PARA = 0
        Title = ""
        Dim main As New frmMain
        main.Show()
        Assert.Equal(33442, W_PARA)
        Assert.Equal("NEST Trader", Title)
        Assert.Empty(Messages)
        main.Dispose()
        ' Puts the stored title back, because other tests expect the FT-Engines window name in
        ' their messages.
        Application.CommonAppDataRegistry.SetValue("Title", "FT-Engines")
    End Sub
End Class
