' Sends one tab's message to the active clients of one group in batches, as one of several worker
' instances that share the list. The constructor opens mcon1 and stores the group, worker number,
' repeat delay in minutes, send window and tab index. Generatesms then loops on its own
' connection. Within the window it reads the group's rows, keeps only the batches dealt to this
' worker, and sends each batch as one comma-separated request through MakeWebRequest1. Each number
' it takes also passes through CheckInternetExpire1 on mcon1, and the loop ends when gflag(mytab)
' becomes True.
Imports System.Data.OleDb

Public Class SameScriptThread

    Dim mcon1 As New OleDb.OleDbConnection(constr)
    Dim mcom1, mcom2 As OleDb.OleDbCommand
    Dim mdr1, mdr2 As OleDb.OleDbDataReader
    Dim group, mobilestr As String
    Dim p, mytab As Integer

    Dim msg, mobileno, starttm, stoptm As String
    Dim mydelay, mytotthread, mynum, count As Integer
    Dim l1, l2 As Long

    Dim WebReq As Net.WebRequest
    Dim Response As Net.HttpWebResponse
    Dim st As IO.Stream
    Dim sr As IO.StreamReader


    ''' <summary>
    ''' TabNo indexes the global Mes and gflag arrays, and num is this worker's number, compared
    ''' with the batch number in Generatesms. mcon1 is closed first if already open, so it always
    ''' starts freshly opened.
    ''' </summary>
    Sub New(ByVal gname As String, ByVal totthread As Integer, ByVal num As Integer, ByVal timediff As Integer, ByVal starttime As String, ByVal stoptime As String, ByVal TabNo As Integer)
        If mcon1.State = ConnectionState.Open Then mcon1.Close()
        mcon1.Open()
        mytotthread = totthread
        mynum = num
        mydelay = timediff
        starttm = starttime
        stoptm = stoptime
        mytab = TabNo
        group = gname
    End Sub

    Sub Generatesms()
        Dim mcon2 As New OleDbConnection(constr)
        Dim groupcmd As OleDbCommand
        Dim groupdr As OleDbDataReader

        If mcon2.State = ConnectionState.Open Then mcon2.Close()
        mcon2.Open()
        While (True)
            Try

                ' Both differences must be positive, so sending happens only strictly between the
                ' start and stop times. A time-only string converts to that time today, so 09:00
                ' to 18:00 sends from 09:00:01 to 17:59:59.
                l1 = DateDiff(DateInterval.Second, Convert.ToDateTime(starttm), Now)
                l2 = DateDiff(DateInterval.Second, Now, Convert.ToDateTime(stoptm))
                If (l1 > 0 And l2 > 0) Then
                    groupcmd = New OleDb.OleDbCommand("Select * from groupclient where groupname=? and active=True order by clientname", mcon2)
                    groupcmd.Parameters.AddWithValue("@groupname", group)
                    groupdr = groupcmd.ExecuteReader

                    count = 0
                    mobilestr = ""
                    Dim issend, isloop As Boolean
                    issend = False
                    isloop = False
                    Dim temp As Integer
                    While groupdr.Read = True
                        ' The batch number is the row count divided by MobileRequest, dealt
                        ' round-robin over the global ThreadCount. With MobileRequest 3 and
                        ' ThreadCount 2, rows 0-2 go to worker 0, rows 3-5 to worker 1 and rows
                        ' 6-8 back to worker 0.
                        temp = Math.Truncate(count / MobileRequest)
                        If temp Mod ThreadCount = mynum Then
                            isloop = True

                            mobileno = groupdr("mobileno")
                            If MobileFormat = "International" Then
                                ' The "91" prefix goes only into the batch list.
                                ' CheckInternetExpire1 gets the stored number and adds its own
                                ' prefix.
                                mobileno = "91" + mobileno
                            End If
                            If mobilestr = "" Then
                                mobilestr = mobileno
                                sCounter += 1
                            Else
                                mobilestr = mobilestr & "," & mobileno
                                sCounter += 1
                            End If
                            ' Runs for each number this worker takes, on mcon1, while groupdr
                            ' stays open on mcon2.
                            CheckInternetExpire1(groupdr("mobileno"))
                        Else
                            isloop = False
                        End If


                        If (isloop = issend) Then
                            issend = isloop
                        ElseIf (issend = True And isloop = False) Then
                            If (mobilestr <> "") Then
                                msg = Mes(mytab)
                                MakeWebRequest1(mobilestr, msg)
                                mobilestr = ""
                            End If

                        End If


                        count = count + 1
                        ' count includes every row read, so a batch goes out each MobileRequest
                        ' rows, and count / MobileRequest is the batch number that picks the
                        ' worker. MakeWebRequest1 skips an empty list.
                        If count Mod MobileRequest = 0 Then
                            msg = Mes(mytab)
                            MakeWebRequest1(mobilestr, msg)

                            mobilestr = ""
                        End If
                    End While


                    groupdr.Close()
                    ' Sends the final partial batch, left over when the row count is not a
                    ' multiple of MobileRequest.
                    If Not mobilestr = "" Then
                        msg = Mes(mytab)
                        MakeWebRequest1(mobilestr, msg)
                        count = 0

                        mobilestr = ""
                    End If

                    globaltext += "Generated SMS for Group " & group & " at " & Now & vbNewLine
                    ' Waits mydelay minutes before repeating, checking gflag(mytab) once a minute.
                    ' With mydelay 0 or less it waits one minute.
                    For p = 1 To Math.Max(mydelay, 1)
                        System.Threading.Thread.Sleep(60000)

                        If gflag(mytab) = True Then
                            Exit While
                        End If

                    Next
                Else
                    System.Threading.Thread.Sleep(60000) 'wait 1 min when time is not match for sending sms

                    If gflag(mytab) = True Then
                        Exit While
                    End If
                End If
            Catch ex As Exception
                ' After an error the pass is abandoned and retried after the normal delay. The
                ' reader is closed so the next pass can open one on mcon2.
                globaltext += "Error in Fixed Group " & group & " at " & Now & " " & ex.Message & vbNewLine
                If Not groupdr Is Nothing Then groupdr.Close()
                For p = 1 To Math.Max(mydelay, 1)
                    System.Threading.Thread.Sleep(60000)

                    If gflag(mytab) = True Then
                        Exit While
                    End If

                Next
            End Try
        End While
        ' Both connections are closed only once gflag(mytab) has stopped the loop.
        mcon2.Close()
        mcon1.Close()
    End Sub

    ''' <summary>
    ''' Expiry reminder for one number. Days left are counted including today, so an end date of
    ''' today gives 1. It is sent when that count is at most Remain1 and a multiple of CInt(Remain1
    ''' / Notime1), and at most once a day per number. A Reminder row written to ReminderEntry
    ''' before the request enforces the daily limit.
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
                day1 = CInt(Remain1 / Notime1)

                If (totremain Mod day1 = 0) Then

                    mcom2 = New OleDb.OleDbCommand("select * from ReminderEntry where clientphone=? and todaydate=cdate('" & Now.Date & "') and send='Yes' and messagetype='Reminder'", mcon1)
                    mcom2.Parameters.AddWithValue("@clientphone", filename)
                    mdr2 = mcom2.ExecuteReader

                    If mdr2.HasRows = False Then
                        mdr2.Close()
                        Dim msg As String
                        msg = Expire1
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
                        ' sCounter is also raised for each number added to a batch, so a client
                        ' who also gets a reminder adds two.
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
    ''' mobstr may be a comma-separated batch, sent as one request through the URL template with its
    ''' &lt;mobileno&gt; and &lt;message&gt; placeholders. Only the message is URL-encoded, and
    ''' there is no length cut here. Failures are appended to globaltext, not raised.
    ''' </summary>
    Private Sub MakeWebRequest1(ByVal mobstr As String, ByVal message As String)
        If mobstr <> "" Then
            If Not isRegisteredUser Then
                message = message & " Powered by www.brasatix.net"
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
                globaltext += "Error while Sending Request on URL : " & URLString & " Reply : " & responseData & vbNewLine
            End Try
        End If
    End Sub

End Class
