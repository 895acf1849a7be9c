''' <summary>
''' The Excel imports of the two client forms, the group clients' export, and File To SMS, each
''' through its form's own handlers, with the file picked in the program's own file dialog.
''' </summary>
Public Class ImportExportTests

    ''' <summary>
    ''' A workbook with these rows on Sheet1, row 1 first; Nothing leaves a cell empty. Numbers
    ''' and Booleans go in as such, the rest as text.
    ''' </summary>
    Private Function Book(ByVal ParamArray rows()() As Object) As String
        ' The workbook is built in memory and written once at the end. A row array may be shorter
        ' than others or empty. Cells for Nothing are never created, so a reader sees no cell
        ' there, the same as a blank.
        Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook
        Dim sheet = wb.CreateSheet("Sheet1")
        For r As Integer = 0 To rows.Length - 1
            Dim row = sheet.CreateRow(r)
            For c As Integer = 0 To rows(r).Length - 1
                Dim v As Object = rows(r)(c)
                ' Only Boolean and Double become typed cells. Anything else, including the date
                ' texts from Today and any Integer, goes through CStr and lands as text. That is
                ' why the tests write credits and mobiles as 5.0 and 9001.0 when they want numeric
                ' cells.
                If TypeOf v Is Boolean Then
                    row.CreateCell(c).SetCellValue(CBool(v))
                ElseIf TypeOf v Is Double Then
                    row.CreateCell(c).SetCellValue(CDbl(v))
                ElseIf v IsNot Nothing Then
                    row.CreateCell(c).SetCellValue(CStr(v))
                End If
            Next
        Next
        ' Assigning to the function's own name sets its return value. A GUID in "N" format gives
        ' each workbook its own temp name, so files from earlier runs never clash. Only the browse
        ' test deletes its file afterwards.
        Book = Path.Combine(Path.GetTempPath, "h4-" & Guid.NewGuid.ToString("N") & ".xls")
        Using fs As New FileStream(Book, FileMode.Create)
            wb.Write(fs)
        End Using
    End Function

    ''' <summary>
    ''' Runs the handler, or clicks the button, while the file dialog it shows gets the path typed
    ''' in and Open (or Save) pressed, as a user would.
    ''' </summary>
    Private Sub ClickWithFile(ByVal form As Object, ByVal handler As String, ByVal file As String, Optional ByVal button As Button = Nothing)
        ' The handler blocks until its modal dialog closes. This timer still ticks every 50 ms
        ' because the dialog's own message loop runs on the same UI thread.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   ' The dialog is found by its type name alone. The timer is
                                   ' stopped before typing, so a later tick cannot re-enter while
                                   ' PerformClick is closing the dialog.
                                   If f.GetType.Name = "DialogForm" AndAlso f.Visible Then
                                       t.Stop()
                                       ' The first drop-down-style combo box is taken as the file
                                       ' name box. The typed path then goes through the dialog's
                                       ' normal accept path, the same as a user's Open or Save.
                                       f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                       CType(f.AcceptButton, Button).PerformClick()
                                   End If
                               Next
                           End Sub
        ' Where a dialog's start folder is missing, Mono opens the one its user last saw
        ' (~/.mono/mwf_config); pictures there, or a removed folder, hang it. So the handlers'
        ' "C:\" is made here, and a dialog that names no folder starts there too.
        Directory.CreateDirectory("C:\")
        ' Each private instance field whose type is any FileDialog, Open or Save, gets the full
        ' path of the folder created above. Dialogs the handler builds itself are not reached
        ' here.
        For Each d As FieldInfo In form.GetType.GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(x) GetType(FileDialog).IsAssignableFrom(x.FieldType))
            CType(d.GetValue(form), FileDialog).InitialDirectory = Path.GetFullPath("C:\")
        Next
        ' The timer is started just before the click, so its ticks arrive only while the handler's
        ' dialog is pumping messages.
        t.Start()
        Try
            If button Is Nothing Then
                Click(form, handler)
            Else
                ' OnClick raises the button's Click event directly. That reaches whatever handler
                ' the form joined to the button without the test having to name it.
                GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
            End If
        Finally
            ' Disposing in Finally stops the timer even when the handler throws. Otherwise a stray
            ' tick could type into a dialog opened by a later test.
            t.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The client with the sheet's mobile is updated even when column A spells its name
    ''' otherwise; the stored name stays.
    ''' </summary>
    <Fact>
    Sub ClientImportAddsRowsUntilColumnAIsEmptyAndUpdatesTheClientWithThatMobile()
        Fresh()
        ' Both existing rows are inactive with yesterday's end date. The import has to overwrite
        ' them rather than add new ones.
        Exec("insert into clientmaster values ('b','old','Pune','9002','','Paid',?,?,0,'','','','',False)", Today(-9), Today(-1))
        Exec("insert into clientmaster values ('Dev','old','Pune','9004','','Paid',?,?,0,'','','','',False)", Today(-9), Today(-1))
        ' Row 5 has no name in column A, so the import stops there. Row "c" (9003) after it is
        ' never read, even though it is complete.
        Dim file As String = Book(
            {"Name", "Address", "City", "Mobile", "Others", "Mode", "Start", "End", "Credit", "Birth", "Anniversary", "Payment", "Remarks", "Active"},
            {"a", "1 Road", "Delhi", 9001.0, "", "Paid", Today(-1), Today(30), 5.0, "", "", "Paid", "new", True},
            {"b", "2 Road", "Mumbai", 9002.0, "", "Paid", Today(-1), Today(30), 7.0, "", "", "Paid", "renewed", True},
            {"Dev Anand", "4 Road", "Kochi", 9004.0, "", "Paid", Today(-1), Today(30), 7.0, "", "", "Paid", "", True},
            {Nothing, "no name"},
            {"c", "3 Road", "Goa", 9003.0, "", "Paid", Today(-1), Today(30), 5.0, "", "", "Paid", "", True})
        Dim frm As New frmClient1
        frm.Show()
        Messages.Clear()
        ClickWithFile(frm, "cmdimport_Click", file)
        Assert.Empty(Messages)
        ' The count is 3: "a" added, "b" and "Dev" updated in place by mobile, and "c" skipped. A
        ' duplicate for 9002 or 9004 would make it 4 or more.
        Assert.Equal(3, Scalar("select count(*) from clientmaster"))
        ' The match is on mobile 9004 alone. The city follows the sheet's Kochi, but the stored
        ' name "Dev" is kept rather than the sheet's "Dev Anand".
        Assert.Equal("Kochi", Scalar("select city from clientmaster where clientname='Dev' and mobileno='9004'"))
        Assert.Equal("Delhi", Scalar("select city from clientmaster where clientname='a' and mobileno='9001'"))
        Assert.Equal("Mumbai", Scalar("select city from clientmaster where mobileno='9002'"))
        ' The sheet's credit 7 replaces the stored 0. Active flips from False to the sheet's True.
        Assert.Equal(7, Scalar("select misscallcredit from clientmaster where mobileno='9002'"))
        Assert.True(Scalar("select active from clientmaster where mobileno='9002'"))
        Assert.Equal("3 Records", frm.lblcount.Text)
        frm.Dispose()
    End Sub

    <Fact>
    Sub ClientImportStopsWithAMessageAtANonBooleanActiveCellKeepingTheRowsBefore()
        Fresh()
        Dim file As String = Book(
            {"Name", "Address", "City", "Mobile", "Others", "Mode", "Start", "End", "Credit", "Birth", "Anniversary", "Payment", "Remarks", "Active"},
            {"a", "1 Road", "Delhi", 9001.0, "", "Paid", Today(-1), Today(30), 5.0, "", "", "Paid", "", True},
            {"b", "2 Road", "Delhi", 9002.0, "", "Paid", Today(-1), Today(30), 5.0, "", "", "Paid", "", "perhaps"},
            {"c", "3 Road", "Delhi", 9003.0, "", "Paid", Today(-1), Today(30), 5.0, "", "", "Paid", "", True})
        Dim frm As New frmClient1
        frm.Show()
        Messages.Clear()
        ClickWithFile(frm, "cmdimport_Click", file)
        ' Exactly one message, and it quotes the bad Active cell's text "perhaps".
        Assert.Single(Messages)
        Assert.Contains("perhaps", Messages(0))
        ' group_concat over the whole table returns only 9001. The row written before the bad cell
        ' stays, and neither the bad row nor the row after it is added.
        Assert.Equal("9001", Scalar("select group_concat(mobileno) from clientmaster"))
        frm.Dispose()
    End Sub

    <Fact>
    Sub AutoReplyImportAddsNewMobilesUpdatesKnownOnesAndStopsAtAnEmptyColumnA()
        Fresh()
        Exec("insert into clientmasterAutoReply values ('b','Pune','9002','According To Date',?,?,0,False,'')", Today(-9), Today(-1))
        ' Dev's stored row has empty start and end dates and credit 0. This is the According To
        ' Credit case, the same as the sheet's rows that leave Start and End empty.
        Exec("insert into clientmasterAutoReply values ('Dev','Pune','9004','According To Credit','','',0,False,'')")
        ' The empty array makes an existing row with no cells. Column A is therefore empty there,
        ' and the import stops before "c".
        Dim file As String = Book(
            {"Name", "City", "Mobile", "Type", "Start", "End", "Credit", "Active", "Remarks"},
            {"a", "Delhi", 9001.0, "According To Credit", "", "", 20.0, True, "new"},
            {"b", "Mumbai", 9002.0, "According To Date", Today(-1), Today(30), 0.0, True, "renewed"},
            {"Dev Anand", "Kochi", 9004.0, "According To Credit", "", "", 20.0, True, ""},
            {},
            {"c", "Goa", 9003.0, "According To Credit", "", "", 20.0, True, ""})
        Dim frm As New frmClientAutoReply
        frm.Show()
        Messages.Clear()
        ClickWithFile(frm, "cmdimport_Click", file)
        Assert.Empty(Messages)
        Assert.Equal(3, Scalar("select count(*) from clientmasterAutoReply"))
        Assert.Equal("Kochi", Scalar("select city from clientmasterAutoReply where clientname='Dev' and mobileno='9004'"))
        Assert.Equal(20, Scalar("select smscredit from clientmasterAutoReply where clientname='a' and mobileno='9001'"))
        ' The stored end date must come back equal to the very text Today(30) produced. This shows
        ' the sheet's text date reached the table for the known mobile 9002.
        Assert.Equal(Today(30), Scalar("select enddate from clientmasterAutoReply where mobileno='9002'"))
        Assert.True(Scalar("select active from clientmasterAutoReply where mobileno='9002'"))
        Assert.Equal("3 Records", frm.lblcount.Text)
        frm.Dispose()
    End Sub

    <Fact>
    Sub GroupClientsExportWritesTheGridRowsUnderTheTemplateHeader()
        Fresh()
        Exec("insert into groupclient values ('a','9001','Gold',?,?,True)", Today(-1), Today(1))
        Exec("insert into groupclient values ('b','9002','Silver',?,?,True)", Today(-1), Today(1))
        ' Only a path is made here, not a file. The handler's save dialog and export must create
        ' it.
        Dim file As String = Path.Combine(Path.GetTempPath, "h4-" & Guid.NewGuid.ToString("N") & ".xls")
        ' The template the build puts beside the program; under the test host that is elsewhere.
        IO.File.Copy(Path.Combine(Path.GetDirectoryName(GetType(frmGroup2Client).Assembly.Location), "DummyGroupClient.xls"), AppPath & "/DummyGroupClient.xls", True)
        Dim frm As New frmGroup2Client
        frm.Show()
        ClickWithFile(frm, "cmdexport_Click", file)
        Assert.Empty(Messages)
        Dim rows As String()
        Using fs As FileStream = IO.File.OpenRead(file)
            Dim sheet = New NPOI.HSSF.UserModel.HSSFWorkbook(fs).GetSheet("Sheet1")
            ' The first four rows, columns A to E, are read back as comma-joined text. A missing
            ' row or cell reads as "", so the fourth entry being "" shows nothing was written past
            ' the two clients.
            rows = Enumerable.Range(0, 4).Select(Function(r) If(sheet.GetRow(r) Is Nothing, "", String.Join(",", Enumerable.Range(0, 5).Select(Function(c) If(sheet.GetRow(r).GetCell(c), "").ToString)))).ToArray
        End Using
        ' The header row comes from the template. Each grid row follows as group, client, mobile,
        ' start and end, in groupclient's insert order "Gold" then "Silver".
        Assert.Equal({"GroupName,ClientName,MobileNo,StartDate,EndDate",
                      "Gold,a,9001," & Today(-1) & "," & Today(1),
                      "Silver,b,9002," & Today(-1) & "," & Today(1), ""}, rows)
        frm.Dispose()
    End Sub

    <Fact>
    Sub FileToSMSSendsTheFileWithHeaderTimeAndFirmToTheChosenGroup()
        Fresh()
        Exec("insert into clientmaster values ('a','','','9001','','Paid',?,?,0,'','','','',True)", Today(-1), Today(30))
        Exec("insert into fixedgroup values ('Gold',10,True)")
        Exec("insert into groupclient values ('a','9001','Gold',?,?,True)", Today(-1), Today(30))
        Dim file As String = Path.Combine(Path.GetTempPath, "h4-" & Guid.NewGuid.ToString("N") & ".txt")
        ' The whole file is the message body that later sits between the header line and the firm
        ' line.
        IO.File.WriteAllText(file, "Gold 100")
        ObjMain = New frmMain
        ' The header text, the time option, the firm and the LF line break are set on the main
        ' window. The expected message then shows all of them.
        ObjMain.txttime.Text = "RATES "
        ObjMain.chktime.Checked = True
        ObjMain.txtfirm.Text = "ACME"
        ObjMain.rdlf.Checked = True
        ' The menu handler opens the form that is then used through FileToSMS.
        Click(ObjMain, "mnufile2sms_Click")
        ClickWithFile(FileToSMS, "cmdpath_Click", file)
        FileToSMS.cmbgroup.SelectedItem = "Gold"
        Click(FileToSMS, "cmdsend_Click")
        Assert.Equal({"Messages are Generated"}, Messages)
        Dim q = Queued()
        Assert.Equal({"9001.txt"}, q.Keys.ToArray)
        ' The pattern is the header text with an HH:MM time, then the file text, then the firm.
        ' Each line ends in a bare LF because rdlf was chosen, and the suffix follows after a
        ' space.
        Assert.Matches("^RATES \d\d:\d\d\nGold 100\nACME\n Powered by www.brasatix.net$", q("9001.txt"))
        FileToSMS.Dispose()
        ObjMain.Dispose()
    End Sub

    <Fact>
    Sub FileToSMSSendsNothingWithoutAFileOrWhenTheFileIsGone()
        Fresh()
        Exec("insert into fixedgroup values ('Gold',10,True)")
        ObjMain = New frmMain
        Dim frm As New frmExcelToSMS
        frm.Show()
        frm.cmbgroup.SelectedItem = "Gold"
        ' Sending before any file is picked gives the first expected message.
        Click(frm, "cmdsend_Click")
        Dim file As String = Path.Combine(Path.GetTempPath, "h4-" & Guid.NewGuid.ToString("N") & ".txt")
        IO.File.WriteAllText(file, "Gold 100")
        ClickWithFile(frm, "cmdpath_Click", file)
        ' The file is picked, then deleted. readtext on the missing path returns "", so the second
        ' send meets an empty message and gives the second expected message.
        IO.File.Delete(file)
        Assert.Equal("", ObjMain.readtext(file, ""))
        Click(frm, "cmdsend_Click")
        Assert.Equal({"Please Select Text File.", "Message Cannot be Null."}, Messages)
        ' Neither refused send queues anything.
        Assert.Empty(Queued())
        frm.Dispose()
        ObjMain.Dispose()
    End Sub

    ''' <summary>
    ''' The main window's browse button puts the workbook picked in its dialog into the path box.
    ''' </summary>
    <Fact>
    Sub MainWindowsBrowseButtonPicksTheWorkbook()
        Fresh()
        Dim f As New frmMain
        f.Show()
        ' The single row is wrapped in its own Object array so it is taken as one row of the
        ' ParamArray, not split into cells.
        Dim file As String = Book(New Object() {"GOLD"})
        ' No handler name is given, so ClickWithFile raises the button's own OnClick.
        ClickWithFile(f, Nothing, file, f.cmdpath)
        ' The path box must hold exactly the text typed into the dialog.
        Assert.Equal(file, f.txtexcelpath.Text)
        IO.File.Delete(file)
        f.Dispose()
    End Sub
End Class
