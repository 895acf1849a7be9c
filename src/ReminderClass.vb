' Sends daily birthday and anniversary greetings to clients from an OleDb database. The
' constructor loads the greeting texts, the optional audio values and the daily send time once.
' Check then loops until the global gReminder flag is set; once the current time is past the send
' time, it scans clientmaster every minute for rows whose birth date or anniversary falls on
' today's month and day. Each match is looked up in ReminderEntry first and written there after
' dispatch, so repeated scans on the same day skip clients already handled. CheckInternetExpire1
' and MakeWebRequest1 form a separate expiry-reminder path that uses the mcon1 connection and the
' shared web request fields.
Imports System.Data.OleDb

Public Class ReminderClass

    ''' <summary>
    ''' Shared connection used by CheckInternetExpire1, which expects it to be open when it runs.
    ''' </summary>
    Dim mcon1 As New OleDb.OleDbConnection(constr)
    Dim mcom1, mcom2 As OleDb.OleDbCommand
    Dim mdr1, mdr2 As OleDb.OleDbDataReader
    ''' <summary>
    ''' The request, response, stream and reader are fields rather than locals, reused by each call
    ''' to MakeWebRequest1, so calls on one instance must not overlap.
    ''' </summary>
    Dim WebReq As Net.WebRequest
    Dim Response As Net.HttpWebResponse
    Dim st As IO.Stream
    Dim sr As IO.StreamReader

    ''' <summary>
    ''' The constructor fills the greeting texts and audio values, and t holds the daily send time
    ''' as text. i is the counter for the one-minute waits in Check.
    ''' </summary>
    Dim birthmes, annmes, birtha, anna, t As String, i As Integer
    Dim mobile, mobilestr As String

    ''' <summary>
    ''' Reads only the first row of notificationsetting and of voicesetting. If either table is
    ''' empty, the matching fields stay Nothing. VB compares Nothing as equal to an empty string, so
    ''' empty audio values fall back to the text message. Convert.ToDateTime turns a Nothing send
    ''' time into DateTime.MinValue, so Check then sends on every pass.
    ''' </summary>
    Sub New()
        Dim ReminderCon As New OleDbConnection(constr)

        ReminderCon.Open()
        Dim cmd2 As New OleDbCommand("select * from notificationsetting", ReminderCon)
        Dim dr4 As OleDbDataReader = cmd2.ExecuteReader
        If dr4.Read = True Then
            birthmes = dr4.Item("birthdaymessage")
            annmes = dr4.Item("anniversarymessage")
            birtha = dr4.Item("birthdayaudio")
            anna = dr4.Item("anniversaryaudio")
        End If
        dr4.Close()
        cmd2 = New OleDbCommand("select * from voicesetting", ReminderCon)
        dr4 = cmd2.ExecuteReader
        If dr4.Read = True Then
            t = dr4.Item("sendtime")
        End If
        dr4.Close()
        ReminderCon.Close()

    End Sub
    ''' <summary>
    ''' Blocks the calling thread until gReminder becomes True, so it is meant to run on its own
    ''' thread. The single connection stays open for the whole loop and is closed only after the
    ''' flag stops it.
    ''' </summary>
    Sub Check()
        Dim ReminderCon As New OleDbConnection(constr)

        ReminderCon.Open()

        While (True)

            ' Convert.ToDateTime on a time-only string gives that time on today's date, so this is
            ' true from the send time until midnight. For example, with t = "09:00" nothing is
            ' sent at 08:59, but every one-minute pass from 09:00:01 runs the full scan and relies
            ' on ReminderEntry to avoid repeats.
            If (DateDiff(DateInterval.Second, Convert.ToDateTime(t), Now) > 0) Then

                Dim cmd2 As New OleDbCommand("select * from clientmaster where birthdate<>'' order by clientname ", ReminderCon)


                Dim dr4 As OleDbDataReader

                'Generates SMS
                Dim cmd As OleDbCommand
                Dim dr As OleDbDataReader
                Dim cmdentry As OleDbCommand
                Dim cmdentry1 As OleDbCommand
                Dim dr3 As OleDbDataReader


                dr4 = cmd2.ExecuteReader

                ' The outer query walks every client with a birth date. The inner query re-selects
                ' by mobile number and keeps only rows whose birth month and day match today.
                ' Several rows sharing one number are visited more than once but sent once,
                ' because the ReminderEntry row written below is found on later visits.
                While dr4.Read = True
                    mobile = dr4.Item("mobileno")
                    cmd = New OleDbCommand("select * from clientmaster where mobileno=? and Month(birthdate)=" & Now.Month & " and day(birthdate)=" & Now.Day & " ", ReminderCon)
                    cmd.Parameters.AddWithValue("@mobileno", mobile)
                    dr = cmd.ExecuteReader

                    While dr.Read = True
                        mobile = dr.Item("mobileno")

                        ' Today's date goes into the SQL as text parsed by cdate, so this lookup
                        ' only finds entries written below with the same text form of the date.
                        cmdentry = New OleDbCommand("select * from ReminderEntry where clientphone=? and todaydate=cdate('" & Now.Date & "') and send='Yes' and messagetype='Birthday' ", ReminderCon)
                        cmdentry.Parameters.AddWithValue("@clientphone", mobile)
                        dr3 = cmdentry.ExecuteReader
                        ' Two global settings choose the dispatch. ThruInternet picks
                        ' MakeWebRequest with the possibly prefixed number, or Generate with the
                        ' raw number. SendTP picks text ("Text"), audio ("Audio") or both for any
                        ' other value. The audio call always gets the raw number and uses birtha
                        ' when set, otherwise the birthday text.
                        If dr3.HasRows = False Then
                            If ThruInternet = True Then
                                If SendTP = "Text" Then

                                    ' In International format the literal "91" goes in front of
                                    ' the stored number, e.g. 9876543210 becomes 919876543210.
                                    ' Other formats pass the number unchanged.
                                    If MobileFormat = "International" Then
                                        mobilestr = "91" + mobile
                                    Else
                                        mobilestr = mobile
                                    End If
                                    MakeWebRequest(mobilestr, birthmes)
                                ElseIf SendTP = "Audio" Then
                                    If birtha <> "" Then
                                        CheckTextFileExist(AudioFilePath, mobile, birtha)
                                    Else
                                        CheckTextFileExist(AudioFilePath, mobile, birthmes)
                                    End If

                                Else
                                    If MobileFormat = "International" Then
                                        mobilestr = "91" + mobile
                                    Else
                                        mobilestr = mobile
                                    End If
                                    MakeWebRequest(mobilestr, birthmes)
                                    If birtha <> "" Then
                                        CheckTextFileExist(AudioFilePath, mobile, birtha)
                                    Else
                                        CheckTextFileExist(AudioFilePath, mobile, birthmes)
                                    End If
                                End If
                            Else
                                If SendTP = "Text" Then
                                    Generate(mobile, birthmes)
                                ElseIf SendTP = "Audio" Then
                                    If birtha <> "" Then
                                        CheckTextFileExist(AudioFilePath, mobile, birtha)
                                    Else
                                        CheckTextFileExist(AudioFilePath, mobile, birthmes)
                                    End If
                                Else
                                    Generate(mobile, birthmes)
                                    If birtha <> "" Then
                                        CheckTextFileExist(AudioFilePath, mobile, birtha)
                                    Else
                                        CheckTextFileExist(AudioFilePath, mobile, birthmes)
                                    End If
                                End If
                            End If

                            ' Writing a Birthday row once the dispatch calls return marks this
                            ' number as done for today. The check above then skips it on every
                            ' later pass that day, while anniversaries are tracked under their own
                            ' type.
                            cmdentry1 = New OleDbCommand("insert into ReminderEntry values (?,'" & Now.Date & "','Yes','Birthday') ", ReminderCon)
                            cmdentry1.Parameters.AddWithValue("@clientphone", mobile)
                            cmdentry1.ExecuteNonQuery()

                        End If
                        dr3.Close()

                    End While
                    dr.Close()

                End While
                dr4.Close()

                ' Same flow as the birthday pass, but using the anniversary column, annmes, anna
                ' and the Anniversary entry type.
                cmd2 = New OleDbCommand("select * from clientmaster where anniversary<>'' order by clientname ", ReminderCon)


                dr4 = cmd2.ExecuteReader

                While dr4.Read = True
                    mobile = dr4.Item("mobileno")
                    cmd = New OleDbCommand("select * from clientmaster where mobileno=? and Month(anniversary)=" & Now.Month & " and day(anniversary)=" & Now.Day & " order by clientname ", ReminderCon)
                    cmd.Parameters.AddWithValue("@mobileno", mobile)
                    dr = cmd.ExecuteReader

                    While dr.Read = True
                        mobile = dr.Item("mobileno")

                        cmdentry = New OleDbCommand("select * from ReminderEntry where clientphone=? and todaydate=cdate('" & Now.Date & "') and send='Yes' and messagetype='Anniversary' ", ReminderCon)
                        cmdentry.Parameters.AddWithValue("@clientphone", mobile)
                        dr3 = cmdentry.ExecuteReader
                        If dr3.HasRows = False Then
                            If ThruInternet = True Then
                                If SendTP = "Text" Then

                                    If MobileFormat = "International" Then
                                        mobilestr = "91" + mobile
                                    Else
                                        mobilestr = mobile
                                    End If
                                    MakeWebRequest(mobilestr, annmes)
                                ElseIf SendTP = "Audio" Then
                                    If anna <> "" Then
                                        CheckTextFileExist(AudioFilePath, mobile, anna)
                                    Else
                                        CheckTextFileExist(AudioFilePath, mobile, annmes)
                                    End If

                                Else
                                    If MobileFormat = "International" Then
                                        mobilestr = "91" + mobile
                                    Else
                                        mobilestr = mobile
                                    End If
                                    MakeWebRequest(mobilestr, annmes)
                                    If anna <> "" Then
                                        CheckTextFileExist(AudioFilePath, mobile, anna)
                                    Else
                                        CheckTextFileExist(AudioFilePath, mobile, annmes)
                                    End If
                                End If
                            Else
                                If SendTP = "Text" Then
                                    Generate(mobile, annmes)
                                ElseIf SendTP = "Audio" Then
                                    If anna <> "" Then
                                        CheckTextFileExist(AudioFilePath, mobile, anna)
                                    Else
                                        CheckTextFileExist(AudioFilePath, mobile, annmes)
                                    End If
                                Else
                                    Generate(mobile, annmes)
                                    If anna <> "" Then
                                        CheckTextFileExist(AudioFilePath, mobile, anna)
                                    Else
                                        CheckTextFileExist(AudioFilePath, mobile, annmes)
                                    End If
                                End If
                            End If

                            cmdentry1 = New OleDbCommand("insert into ReminderEntry values (?,'" & Now.Date & "','Yes','Anniversary') ", ReminderCon)
                            cmdentry1.Parameters.AddWithValue("@clientphone", mobile)
                            cmdentry1.ExecuteNonQuery()
                        End If
                        dr3.Close()

                    End While
                    dr.Close()

                End While
                dr4.Close()
                ' After a scan, waits 60 one-second steps so the next scan comes about a minute
                ' later. A True gReminder ends the outer loop within a second.
                For i = 1 To 60
                    Threading.Thread.Sleep(1000)
                    If gReminder = True Then Exit While
                Next
            Else
                ' Before the send time it polls the same way, so a stop request is still seen
                ' within a second.
                For i = 1 To 60
                    Threading.Thread.Sleep(1000)
                    If gReminder = True Then Exit While
                Next
            End If

        End While
        ReminderCon.Close()
    End Sub

    ''' <summary>
    ''' Sends an expiry reminder to one client whose end date is near. totremain counts the days
    ''' left including today, so an end date of tomorrow gives 2. When that is at most Remain1, a
    ''' reminder goes out on days where totremain is a multiple of CInt(Remain1 / Notime1). With
    ''' Remain1 10 and Notime1 2 the step is 5, so reminders go out at 10 and 5 days left. A
    ''' Reminder row for today blocks a second send, and the row is written before the request.
    ''' </summary>
    Private Sub CheckInternetExpire1(ByVal filename As String)
        mcom1 = New OleDb.OleDbCommand("Select * from clientmaster where mobileno=? ", mcon1)
        mcom1.Parameters.AddWithValue("@mobileno", filename)
        mdr1 = mcom1.ExecuteReader

        If mdr1.Read = True Then
            Dim totremain As Integer
            totremain = DateDiff(DateInterval.Day, Now.Date, CDate(mdr1("enddate"))) + 1


            If (totremain <= Remain1) Then
                Dim day1 As Integer
                ' CInt rounds halves to even, so Remain1 5 and Notime1 2 give a step of 2, not 3.
                day1 = CInt(Remain1 / Notime1)

                If (totremain Mod day1 = 0) Then

                    mcom2 = New OleDb.OleDbCommand("select * from ReminderEntry where clientphone=? and todaydate=cdate('" & Now.Date & "') and send='Yes' and messagetype='Reminder'", mcon1)
                    mcom2.Parameters.AddWithValue("@clientphone", filename)
                    mdr2 = mcom2.ExecuteReader

                    If mdr2.HasRows = False Then
                        mdr2.Close()
                        Dim msg As String
                        msg = Expire1
                        ' The <enddate> placeholder in the Expire1 template takes the end date as
                        ' read from the client row.
                        msg = msg.Replace("<enddate>", mdr1("enddate"))


                        mcom2 = New OleDb.OleDbCommand("insert into ReminderEntry values (?,'" & Now.Date & "','Yes','Reminder') ", mcon1)
                        mcom2.Parameters.AddWithValue("@clientphone", filename)
                        mcom2.ExecuteNonQuery()
                        Dim mobstr As String
                        If MobileFormat = "International" Then
                            mobstr = "91" + filename
                        Else
                            mobstr = filename
                        End If

                        MakeWebRequest1(mobstr, msg)
                        ' sCounter rises by one for each reminder sent here.
                        sCounter += 1
                    Else
                        mdr2.Close()
                    End If


                End If

            End If

        End If
        mdr1.Close()
    End Sub
    ''' <summary>
    ''' Sends one message to the given number through the URL template in the global URL, which
    ''' holds &lt;mobileno&gt; and &lt;message&gt; placeholders. Only the message is URL-encoded.
    ''' Failures and replies lacking ResponseAnswer are not raised; they are appended to globaltext
    ''' with the full URL.
    ''' </summary>
    Private Sub MakeWebRequest1(ByVal mobstr As String, ByVal message As String)
        If mobstr <> "" Then
            If Not isRegisteredUser Then
                ' For unregistered users a fixed suffix is added before the length check, so it
                ' counts toward the limit and may be cut off.
                message = message & " Powered by www.brasatix.net"
            End If
            ' Messages over 160 characters are cut to the first 159, then back to the last line
            ' feed within that part if there is one. For example, 200 characters with a line feed
            ' at index 120 keep characters 0 to 119.
            If (message.Length > 160) Then
                Dim Ptemp As String = message.Substring(0, 159)
                Dim P As Integer = Ptemp.LastIndexOf(vbLf)
                If P >= 0 Then
                    Ptemp = message.Substring(0, P)
                End If

                message = Ptemp
            End If
            Dim URLString As String = URL
            URLString = URLString.Replace("<mobileno>", mobstr)
            URLString = URLString.Replace("<message>", System.Web.HttpUtility.UrlEncode(message))

            Dim responseData As String
            Try

                WebReq = Net.WebRequest.Create(URLString)
                Response = WebReq.GetResponse()
                st = Response.GetResponseStream()
                sr = New IO.StreamReader(st)
                responseData = sr.ReadToEnd()
                sr.Close()
                responseData = Trim(responseData)
                If Not responseData.Contains(ResponseAnswer) Then
                    globaltext += "Error while Sending Request on URL : " & URLString & " Reply : " & responseData & vbNewLine
                End If
            Catch ex As Exception
                ' responseData is still Nothing when the request itself fails, so the log then
                ' shows an empty reply.
                globaltext += "Error while Sending Request on URL : " & URLString & " Reply : " & responseData & vbNewLine
            End Try
        End If
    End Sub

End Class
