' Sends a group's variable message by SMS at set times of day, with the group's members split
' between several worker objects. Each VarSameScriptThread holds one worker index. Once a minute,
' Generatesms checks whether a listed time slot is due and the clock is inside the start to stop
' window. If so, it sends Mes(mytab) to its share of the active members in comma-joined batches
' through the URL template. Members whose clientmaster end date is close also get an expiry
' reminder through CheckInternetExpire1, and LastTime in Variablegroup records the last send.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Net
Imports System.IO
Imports System.Web


Public Class VarSameScriptThread
    ''' <summary>
    ''' Second connection, opened in the constructor and closed when Generatesms ends.
    ''' CheckInternetExpire1 runs its lookups here, keeping them off the connection whose member
    ''' reader is still open.
    ''' </summary>
    Private mcon1 As OleDbConnection = New OleDbConnection(constr)
    Private mcom1, mcom2 As OleDbCommand
    Private mdr1, mdr2 As OleDbDataReader
    Private group, mobilestr As String
    Private mytab As Integer
    Private msg As String
    Private mobileno As String
    Private starttm, stoptm As String
    Private mytotthread, mynum As Integer
    Private count As Integer
    ''' <summary>
    ''' Time slots of the day, filled from the comma list passed to the constructor.
    ''' </summary>
    Dim t(40) As String
    Dim WebReq As WebRequest
    Dim Response As HttpWebResponse
    Dim st As Stream
    Dim sr As StreamReader

    ''' <summary>
    ''' num is this worker's index, which Generatesms compares with batch numbers modulo
    ''' ThreadCount. timediff is a comma list of times such as "09:00,13:30".
    ''' </summary>
    Public Sub New(ByVal gname As String, ByVal totthread As Integer, ByVal num As Integer, ByVal timediff As String, ByVal starttime As String, ByVal stoptime As String, ByVal TabNo As Integer)
        If mcon1.State = ConnectionState.Open Then
            mcon1.Close()
        End If
        mcon1.Open()
        mytotthread = totthread
        mynum = num
        t = timediff.Split(",")
        starttm = starttime
        stoptm = stoptime
        mytab = TabNo
        group = gname
    End Sub


    Public Sub Generatesms()
        Dim mcon As OleDbConnection
        Dim mcom As OleDbCommand

        Dim mdr As OleDbDataReader
        Dim chk As Integer
        Dim resul, res1, res2 As Long
        Dim lasttm As String
        Dim j As Integer
        Dim cmd As OleDbCommand

        mcon = New OleDbConnection(constr)
        If mcon.State = ConnectionState.Open Then
            mcon.Close()
        End If
        mcon.Open()
        While True

            Try
                ' A slot is due when it lies after the stored LastTime and before now, and a
                ' time-only slot parses to today's date. E.g. with slots 09:00 and 12:00, LastTime
                ' 09:00:30 and now 12:00:45, 09:00 is not after LastTime, so 12:00 is the due
                ' slot. LastTime is re-read for each slot.
                For j = 0 To UBound(t)
                    mcom = New OleDbCommand("Select LastTime from Variablegroup where groupname=?", mcon)
                    mcom.Parameters.AddWithValue("@groupname", group)
                    mdr = mcom.ExecuteReader()
                    mdr.Read()
                    lasttm = mdr.GetDateTime(0).ToString()
                    mdr.Close()
                    resul = DateDiff(DateInterval.Second, Convert.ToDateTime(t(j)), Convert.ToDateTime(lasttm))
                    If resul < 0 Then
                        res1 = DateDiff(DateInterval.Second, Convert.ToDateTime(t(j)), Now)
                        If res1 > 0 Then
                            Exit For
                        End If
                    End If
                Next
                ' j ends at UBound(t) + 1 when no slot was due.
                If j <= UBound(t) Then

                    res1 = DateDiff(DateInterval.Second, Convert.ToDateTime(starttm), Now)
                    res2 = DateDiff(DateInterval.Second, Now, Convert.ToDateTime(stoptm))
                    If res1 > 0 And res2 > 0 Then

                        msg = Mes(mytab)
                        mcom = New OleDbCommand("Select * from groupclient where groupname=? and active=True order by clientname ", mcon)
                        mcom.Parameters.AddWithValue("@groupname", group)
                        mdr = mcom.ExecuteReader()

                        count = 0
                        mobilestr = ""
                        Dim prev As Boolean = False
                        Dim flag As Boolean = False

                        While mdr.Read()
                            ' Rows are dealt out in whole batches. With MobileRequest 50 and
                            ' ThreadCount 3, rows 0 to 49 form batch 0 for worker 0, rows 50 to 99
                            ' go to worker 1, rows 100 to 149 go to worker 2, and rows 150 to 199
                            ' go back to worker 0.
                            chk = Fix(count / MobileRequest)
                            If chk Mod ThreadCount = mynum Then
                                flag = True
                                mobileno = mdr.Item("mobileno")
                                ' The prefix goes only on the number that is sent; the reminder
                                ' lookup below uses the stored number.
                                If MobileFormat = "International" Then
                                    mobileno = "91" & mobileno
                                End If
                                If mobilestr = "" Then
                                    mobilestr = mobileno
                                    sCounter += 1
                                Else
                                    mobilestr = mobilestr & "," & mobileno
                                    sCounter += 1
                                End If
                                CheckInternetExpire1(mdr.Item("mobileno"))
                            Else
                                flag = False
                            End If
                            If flag = prev Then
                                prev = flag

                            ElseIf prev = True And flag = False And mobilestr <> "" Then
                                msg = Mes(mytab)
                                MakeWebRequest1(mobilestr, msg)
                                mobilestr = ""
                            End If
                            count = count + 1
                            ' At most MobileRequest rows go into one request, and count /
                            ' MobileRequest is the batch number that picks the worker. An empty
                            ' mobilestr sends nothing, as MakeWebRequest1 skips it.
                            If count Mod MobileRequest = 0 Then
                                msg = Mes(mytab)
                                MakeWebRequest1(mobilestr, msg)
                                mobilestr = ""
                            End If
                        End While
                        mdr.Close()
                        If mobilestr <> "" Then
                            msg = Mes(mytab)
                            MakeWebRequest1(mobilestr, msg)
                            count = 0
                            mobilestr = ""
                        End If
                        ' Stamping now means the slot just served is no longer due on later
                        ' passes. Now goes into the SQL as text in the current culture's format.
                        cmd = New OleDbCommand("update Variablegroup set LastTime='" & Now & "' where Groupname=? ", mcon)
                        cmd.Parameters.AddWithValue("@Groupname", group)
                        cmd.ExecuteNonQuery()
                        globaltext = globaltext & "Generated SMS for Group " & group & " at " & Now & vbCrLf
                        ' Each pass, sent or not, ends with a one-minute pause and a check of
                        ' gflag(mytab), which is the only way out of the loop.
                        Thread.Sleep(60000)
                        If gflag(mytab) = True Then
                            Exit While
                        End If
                    Else
                        Thread.Sleep(60000)
                        If gflag(mytab) = True Then
                            Exit While
                        End If
                    End If
                Else
                    Thread.Sleep(60000)
                    If gflag(mytab) = True Then
                        Exit While
                    End If
                End If
            Catch ex As Exception
                ' Any failure, such as a slot that does not parse as a time, is logged and the
                ' pass is retried after the same pause.
                globaltext = globaltext & "Error in Variable Group " & group & " at " & Now & " " & ex.Message & ex.StackTrace & vbCrLf
                Thread.Sleep(60000)
                If gflag(mytab) = True Then
                    Exit While
                End If
            End Try

        End While
        mcon.Close()
        mcon1.Close()

    End Sub

    ''' <summary>
    ''' filename is a stored mobile number. A reminder goes out when the days left are at most
    ''' Remain1 and a multiple of Remain1 / Notime1 rounded to an Integer. The count includes the
    ''' end date itself, so an end date of today gives 1. E.g. Remain1 10 and Notime1 3 give a step
    ''' of 3, so 9, 6 and 3 days left qualify.
    ''' </summary>
    Private Sub CheckInternetExpire1(ByVal filename As String)
        Dim mymessage, mstr As String
        Dim nofofdays, remday As Integer
        mcom1 = New OleDbCommand("Select * from clientmaster where mobileno=? ", mcon1)
        mcom1.Parameters.AddWithValue("@mobileno", filename)
        mdr1 = mcom1.ExecuteReader()
        If mdr1.Read() = True Then

            remday = DateDiff(DateInterval.Day, Now.Date, CDate(mdr1.Item("enddate"))) + 1
            If remday <= Remain1 Then
                nofofdays = Remain1 / Notime1
                If remday Mod nofofdays = 0 Then
                    ' A ReminderEntry row for this phone and today means a reminder has already
                    ' gone out. The row is written before the request, so at most one reminder is
                    ' sent per phone per day, even if the request fails.
                    mcom2 = New OleDbCommand("select * from ReminderEntry where clientphone=? and todaydate=cdate('" & Now.Date & "') and send='Yes' and messagetype='Reminder'", mcon1)
                    mcom2.Parameters.AddWithValue("@clientphone", filename)
                    mdr2 = mcom2.ExecuteReader
                    If mdr2.HasRows = False Then

                        mdr2.Close()
                        mymessage = Expire1
                        ' Expire1 is a template whose <enddate> placeholder takes the client's end
                        ' date.
                        mymessage = mymessage.Replace("<enddate>", mdr1.Item("enddate"))
                        mcom2 = New OleDbCommand("insert into ReminderEntry values (?,'" & Now.Date & "','Yes','Reminder') ", mcon1)
                        mcom2.Parameters.AddWithValue("@clientphone", filename)
                        mcom2.ExecuteNonQuery()
                        If MobileFormat = "International" Then
                            mstr = "91" & filename
                        Else
                            mstr = filename
                        End If
                        MakeWebRequest1(mstr, mymessage)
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
    ''' Does nothing for an empty number list. Numbers go into the URL template as given,
    ''' comma-joined for batches, while the message is URL-encoded. A reply counts as success only
    ''' when its trimmed text contains ResponseAnswer; any other reply or an exception is logged to
    ''' globaltext, not thrown.
    ''' </summary>
    Private Sub MakeWebRequest1(ByVal mobstr As String, ByVal message As String)
        Dim responseData As String
        If mobstr <> "" Then

            ' When isRegisteredUser is False, a fixed credit line is appended to every message.
            If isRegisteredUser = False Then
                message = message & " Powered by www.smsgateway.example"
            End If

            Dim URLString As String = URL
            URLString = URLString.Replace("<mobileno>", mobstr)
            URLString = URLString.Replace("<message>", HttpUtility.UrlEncode(message))
            Try

                WebReq = WebRequest.Create(URLString)
                Response = WebReq.GetResponse
                st = Response.GetResponseStream
                sr = New StreamReader(st)
                responseData = sr.ReadToEnd
                sr.Close()
                responseData = Trim(responseData)
                If responseData.Contains(ResponseAnswer) = False Then
                    globaltext = globaltext & "Error while Sending Request on URL : " & URLString & " Reply : " & responseData & vbCrLf
                End If
            Catch ex As Exception
                globaltext = globaltext & "Error while Sending Request on URL : " & URLString & " Reply : " & responseData & vbCrLf
            End Try
        End If
    End Sub

End Class
