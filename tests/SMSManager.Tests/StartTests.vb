''' <summary>
''' The start chain: the trial dialog and its rules, then Demo opening the main window.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Writes the licence stand-in's trial record and has it read again, as at a new start.
    ''' </summary>
    Private Sub Trial(ByVal uses As Integer, ByVal firstUse As Date, ByVal lastRun As Date)
        ' The record is three lines: first use, use count and last run, with the dates in
        ' round-trip "o" format.
        File.WriteAllLines(Path.Combine(Application.StartupPath, "ActiveLock.txt"), {firstUse.ToString("o"), CStr(uses), lastRun.ToString("o")})
        ' Clearing the static sRead flag makes the next dialog read the record again.
        GetType(Axactivelock1884.AxActiveLock).GetField("sRead", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, False)
    End Sub

    <Fact>
    Sub DemoOpensTheMainWindowWhichReadsTheSettings()
        Fresh()
        Trial(0, Now, Now)
        ' These columns feed ThruInternet, MobileFormat, MobileRequest and ThreadCount, which are
        ' asserted after Demo.
        Exec("insert into settings values (True,'http://127.0.0.1:9/?to=<mobileno>&text=<message>','International',25,3,'OK')")
        Exec("insert into voicesetting values ('Text','C:\Voice\',False,'09:00')")
        Dim dlg As New Dialog
        dlg.Show()
        ' Zero earlier uses shows as use 1 of 50.
        Assert.Equal("Use 1 of 50.", dlg.lblusedtimes.Text)
        Assert.True(dlg.cmddemo.Enabled)
        Click(dlg, "cmddemo_Click")
        Assert.True(ObjMain.Visible)
        Assert.False(dlg.Visible)
        Assert.True(ThruInternet)
        Assert.Equal("International", MobileFormat)
        Assert.Equal(25, MobileRequest)
        Assert.Equal(3, ThreadCount)
        Assert.Equal("Text", SendTP)
        ' Starting the demo records exactly one smscount row for today.
        Assert.Equal(1, Scalar("select count(*) from smscount where entrydate=?", Today()))
        Assert.Empty(Messages)
        ObjMain.Dispose()
        dlg.Dispose()
    End Sub

    <Fact>
    Sub TrialDisablesDemoPastFiftyUsesFifteenDaysOrAClockSetBack()
        Fresh()
        ' 49 uses at 14 days still allows Demo; 50 uses, 15 days, or a last run a day ahead of now
        ' (a clock set back) each disable it.
        Dim cases = {
            (Uses:=49, First:=Now.AddDays(-14), Last:=Now.AddMinutes(-1), Demo:=True),
            (Uses:=50, First:=Now, Last:=Now.AddMinutes(-1), Demo:=False),
            (Uses:=0, First:=Now.AddDays(-15), Last:=Now.AddMinutes(-1), Demo:=False),
            (Uses:=0, First:=Now, Last:=Now.AddDays(1), Demo:=False)}
        For Each c In cases
            Trial(c.Uses, c.First, c.Last)
            Dim dlg As New Dialog
            dlg.Show()
            Assert.Equal(c.Demo, dlg.cmddemo.Enabled)
            dlg.Dispose()
        Next
        ' Only the clock case shows a message; the use and day limits just disable Demo.
        Assert.Single(Messages)
        Assert.Contains("clock backwards", Messages(0))
    End Sub
End Class
