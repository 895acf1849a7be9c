Imports System.Data.OleDb
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    Private Sub cmbgroup2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        FillGroup()
    End Sub

    Private Sub cmbgroup3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        FillGroup()
    End Sub

    Private Sub cmbgroup4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        FillGroup()
    End Sub

    Private Sub cmbgroup5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        FillGroup()
    End Sub

    Private Sub cmbgroup6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        FillGroup()
    End Sub

    Private Sub cmbgroup7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        FillGroup()
    End Sub

    Private Sub cmbgroup8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        FillGroup()
    End Sub

    Private Sub cmbgroup9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        FillGroup()
    End Sub

    ''' <summary>
    ''' Each click builds a fresh form and shows it modelessly, so repeated clicks open extra
    ''' windows and the shared variable keeps only the newest one.
    ''' </summary>
    Private Sub mnugateway_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Setting = New frmSettings
        Setting.Show()

    End Sub


    Private Sub mnuselectodin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelOdin = New frmSelectOdin
        SelOdin.Show()
    End Sub

    Private Sub mnuclisearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ClientSearch = New frmClientSearch
        ClientSearch.Show()
    End Sub

    Private Sub ClientManagementAutoReplyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ClientAutoReply = New frmClientAutoReply
        ClientAutoReply.Show()
    End Sub

    Private Sub AutoReplySettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AutoReplySettings = New frmAutoReplySettings
        AutoReplySettings.Show()
    End Sub

    Private Sub AssignValidityToAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmAssignValidity = New frmAssignCredit
        frmAssignValidity.Show()
    End Sub

  
    Private Sub ExpireMessageMobileNoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ExpireMessage = New frmExpireMessage
        ExpireMessage.Show()
    End Sub

    Private Sub mnuvoicecall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        VoiceSetting = New frmSettings1
        VoiceSetting.Show()
    End Sub

    ''' <summary>
    ''' Both radio handlers test rdcrlf alone, so whichever button raised the event, NextLineChar
    ''' ends up CR+LF when rdcrlf is checked and LF otherwise.
    ''' </summary>
    Private Sub rdcrlf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If rdcrlf.Checked = True Then
            NextLineChar = vbCrLf
        Else
            NextLineChar = vbLf
        End If
    End Sub

    Private Sub rdlf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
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
    Private Sub cmdstopsend10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        gflag(10) = True
        MakeTools(10, True)
        cmdstartsend10.Enabled = True
        cmdstopsend10.Enabled = False
    End Sub

    Private Sub cmdstopsend11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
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
    Private Sub cmdsend10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If rtfmessage10.Text <> "" Then
            If cmbgroup10.Text <> "" Then
                SendSMSToAll(cmbgroup10.Text, rtfmessage10.Text)
            End If
        End If
    End Sub

    Private Sub cmdsend11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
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

   
    Private Sub cmbgroup10_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        FillGroup()
    End Sub

    Private Sub cmbgroup11_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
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

    Private Sub rtfmessage10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        InsertGrMapData(cmbgroup10.Text, rtfmessage10.Text)
        lbllen10.Text = rtfmessage10.Text.Length
    End Sub

    Private Sub mnusendpayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusendpayment.Click
        PaymentReminder = New frmPaymentReminder
        PaymentReminder.Show()
    End Sub

    Private Sub mnusmscount_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusmscount.Click
        SCount = New frmSMSCount
        SCount.Show()
    End Sub

   
    Private Sub mnureminder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnureminder.Click
        ReminderEntry = New frmReminder
        ReminderEntry.Show()
    End Sub
End Class
''' <summary>
''' Answers web requests: known numbers get a reply and lose one credit, unknown numbers are
''' registered as trial clients.
''' </summary>
Public Class MyHandler
    Inherits RedCorona.Net.SubstitutingFileReader
    Public Overrides Function Process(ByVal server As RedCorona.Net.HttpServer, ByVal request As RedCorona.Net.HttpRequest, ByVal response As RedCorona.Net.HttpResponse) As Boolean
        ' Generic
        Dim tmp, temp, tmpstr As String
        Dim temp1 As String

        ' SMS Missed Call Variables
        Dim mob, msg, misscallrply, recmob, newmsg, audiomsg1, audio1 As String
        Dim dr, drr As OleDbDataReader
        Dim com, com1, com2 As OleDbCommand

        '----
        ' Retrieve the URL from the request
        tmp = request.Url
        ' '?' and '&' become '=' so one Split separates the path from every key and value. For
        ' example, "/sms?mobileno=9&message=hi" splits into "/sms", "mobileno", "9", "message",
        ' "hi". Only arr(0) is tested; the values are read from request.Query.
        tmpstr = tmp.Replace("?", "=")
        temp = tmpstr.Replace("&", "=")

        Dim arr() As String = temp.Split("=")

        ' Any exception lands in the empty Catch and the function then returns False, as it also
        ' does when arr(0) is empty.
        Try
            If arr(0) <> "" Then
                ' Missed Call SMS
                recmob = CType(request.Query.Item("mobileno"), String)
                msg = CType(request.Query.Item("message"), String)
                com = New OleDbCommand("SELECT * FROM ClientMaster WHERE MobileNo=?", con)
                ' OLE DB binds parameters by position, not by name; If turns a missing mobileno
                ' into an empty string so the parameter is never Nothing.
                com.Parameters.AddWithValue("@p1", If(recmob, ""))
                dr = com.ExecuteReader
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
                            ' stays Nothing.
                            If GroupMapData.ContainsKey(msg) Then
                                newmsg = GroupMapData.Item(msg)
                            End If
                            response.Content = newmsg
                            ' The new credit is concatenated into the SQL as a number; only
                            ' MobileNo is passed as a parameter.
                            com1 = New OleDbCommand("UPDATE ClientMaster SET misscallcredit=" & Val(dr.GetValue(8) - 1) & " WHERE MobileNo=?", con)
                            com1.Parameters.AddWithValue("@p1", If(recmob, ""))
                            com1.ExecuteNonQuery()
                        ElseIf dr.GetValue(8) = 0 Then
                            com1 = New OleDbCommand("UPDATE ClientMaster SET misscallcredit=" & Val(dr.GetValue(8) - 1) & " WHERE MobileNo=?", con)
                            com1.Parameters.AddWithValue("@p1", If(recmob, ""))
                            com1.ExecuteNonQuery()
                            com2 = New OleDbCommand("SELECT * FROM AutoReplySettings", con)
                            drr = com2.ExecuteReader
                            If drr.Read = True Then
                                misscallrply = drr.GetValue(7).ToString
                                audiomsg1 = drr.GetValue(10).ToString
                                misscallrply = misscallrply.Replace("<credit>", dr.GetValue(6))
                                ' Voice output is queued only for "Audio" or "Both"; the text
                                ' reply is returned either way. The dedicated audio text is used
                                ' when set, else the text reply.
                                If SendTP = "Audio" Or SendTP = "Both" Then
                                    If audiomsg1 <> "" Then
                                        CheckTextFileExist(AudioFilePath, recmob, audiomsg1)
                                    Else
                                        CheckTextFileExist(AudioFilePath, recmob, misscallrply)
                                    End If
                                End If
                                response.Content = misscallrply
                                drr.Close()
                            End If
                        Else
                            response.Content = "Your Validity is Expired, To CONTINUE THIS SERVICE PLZ DEPOSIT RS.500 FOR 2000 SMS FOR 1 YEAR, FOR MORE INFO PLZ CALL 5550100199 THANKS."
                        End If
                    Else
                        response.Content = "Your Validity is Expired, To CONTINUE THIS SERVICE PLZ DEPOSIT RS.500 FOR 2000 SMS FOR 1 YEAR, FOR MORE INFO PLZ CALL 5550100199 THANKS."
                    End If
                Else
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
                        audio1 = drr.GetValue(4).ToString
                        audiomsg1 = drr.GetValue(8).ToString
                        ' <day>, <enddate> and <credit> are filled from the same settings row used
                        ' for the insert, so the reply matches the stored values.
                        audio1 = audio1.Replace("<day>", drr.GetValue(2))
                        audio1 = audio1.Replace("<enddate>", Date.Now.AddDays(drr.GetValue(2).ToString).ToShortDateString)
                        audio1 = audio1.Replace("<credit>", drr.GetValue(3))
                        If SendTP = "Audio" Or SendTP = "Both" Then
                            If audiomsg1 <> "" Then
                                CheckTextFileExist(AudioFilePath, recmob, audiomsg1)
                            Else
                                CheckTextFileExist(AudioFilePath, recmob, audio1)
                            End If
                        End If
                        response.Content = audio1
                    End If
                    drr.Close()
                End If
                dr.Close()
                Return True
            End If
        Catch ex As Exception
        End Try
    End Function
End Class
