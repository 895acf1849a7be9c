' Holds the shared state and helpers for a bulk messaging tool. This includes one OLE DB
' connection to an Access database, opened by Connect, plus module-wide command and reader slots,
' form references, thread arrays and settings. Outgoing messages leave by one of two paths:
' Generate and CheckTextFileExist write each message to a uniquely numbered text file under
' FilePath or AudioFilePath, and MakeWebRequest fills a URL template and calls it over HTTP.
' CheckActiveClients refreshes the active flags and then calls SendActiveSMS, which welcomes
' clients starting today and runs the expiry check through GenerateSMS or CheckInternetExpire.
' ReminderEntry rows record each day's sends so that repeat calls on the same date skip them, and
' Connect must run before any database routine.
Imports System.Threading
Imports System.IO
Imports System.Data.OleDb
Imports System.Web
Imports System.Net
Imports Microsoft.Win32
Module MainModule
    ''' <summary>
    ''' These window-search and message constants go with the FindWindow, GetWindow and SendMessage
    ''' declarations below.
    ''' </summary>
    Public Const GW_Child As Integer = 5
    Public Const GW_HWNDNEXT As Integer = 2
    Public Const WM_GETTEXT As Integer = &HD
    Public Const WM_GETTEXTLENGTH As Integer = &HE
    Public Const WM_COMMAND As Integer = &H111
    Public W_PARA As Integer
    Public Const WM_DESTROYCLIPBOARD As Integer = &H307
    Public Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    Public Declare Function FindWindowEx Lib "user32" Alias "FindWindowExA" (ByVal hWnd1 As IntPtr, ByVal hWnd2 As IntPtr, ByVal lpsz1 As String, ByVal lpsz2 As String) As IntPtr
    ''' <summary>
    ''' Both overloads use the same ANSI entry point: the IntPtr form suits numeric messages such as
    ''' WM_GETTEXTLENGTH or WM_COMMAND, and the StringBuilder form lets WM_GETTEXT fill a buffer the
    ''' caller has sized.
    ''' </summary>
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As System.Text.StringBuilder) As Integer
    Public Declare Function GetWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal wCmd As Integer) As IntPtr
    ''' <summary>
    ''' Every routine in the module shares this one connection. The numbered command and reader
    ''' slots are module-wide too, so a routine that keeps one reader open while running other
    ''' queries uses a different slot for each, as SendActiveSMS does with dr4 outside and dr2 and
    ''' dr inside.
    ''' </summary>
    Public con As New OleDb.OleDbConnection
    Public com, com1, com2, com3, com4 As OleDb.OleDbCommand
    Public dr, dr1, dr2, dr3, dr4 As OleDb.OleDbDataReader
    Public da As OleDb.OleDbDataAdapter
    Public sCounter As Long
    Public Dia As Dialog
    Public Dia1 As Dialog1
    Public Dia2 As Dialog2
    Public Filename As String
    Public GroupMapData As New Dictionary(Of String, String)
    Public Path As String
    Public Message As String
    ''' <summary>
    ''' Error log text; CheckExpire and MakeWebRequest append one line per failure ending in CR LF,
    ''' and nothing in this module clears it.
    ''' </summary>
    Public globaltext As String
    Public NextLineChar As String
    ''' <summary>
    ''' VB array bounds are upper indices, so Mes and gflag hold 13 elements each and the thread and
    ''' worker arrays below hold 31.
    ''' </summary>
    Public Mes(12) As String
    Public gflag(12) As Boolean
    Public thr_g(30) As Thread
    Public C_Send(30) As GroupClass
    Public thr_v(30) As Thread
    Public C_SendVar(30) As VariableClass
    Public thr_var_same_scr(30) As Thread
    Public C_var_same_scr(30) As VarSameScriptThread
    Public thr_same_scr(30) As Thread
    Public C_same_scr(30) As SameScriptThread
    Public CliName As String
    Public MobNo As String
    Public isRegisteredUser As Boolean
    Public AboutUs As frmAboutUs1
    Public ObjMain As frmMain
    Public Client As frmClient1
    Public ExpireMessage As frmExpireMessage
    Public ClientAutoReply As frmClientAutoReply
    Public AutoReplySettings As frmAutoReplySettings
    Public Notification As frmClientAlertSetting
    Public FixedGroup As frmFixedGroup
    Public SCount As frmSMSCount
    Public VarGroup As frmVariableGroup
    Public Setting As frmSettings
    Public ClientSearch As frmClientSearch
    Public FileToSMS As frmExcelToSMS
    Public QuickSMS As frmQuickSMS
    Public SendTips As frmTips
    Public frmAssignValidity As frmAssignCredit
    Public starttime, stoptime As String
    Public AppPath As String
    Public GroupClients As frmGroup2Client
    Public ClientGroups As frmClient2Group
    ''' <summary>
    ''' FilePath and AudioFilePath are joined straight to file names with no separator added, so
    ''' each must end in a backslash.
    ''' </summary>
    Public constr, FilePath, AudioFilePath, Title As String
    Public WebReq As WebRequest
    Public Response As HttpWebResponse
    Public ThruInternet As Boolean
    Public MobileRequest As Integer
    Public st As Stream
    Public sr As StreamReader
    ''' <summary>
    ''' Request template; MakeWebRequest substitutes &lt;mobileno&gt; and a URL-encoded
    ''' &lt;message&gt;, and ResponseAnswer is the substring a reply must contain to count as
    ''' success.
    ''' </summary>
    Public URL As String
    Public ThreadCount As Integer
    Public ResponseAnswer As String
    Public SelOdin As frmSelectOdin
    ''' <summary>
    ''' When this equals International, 91 is prefixed to phone numbers placed in the URL; any other
    ''' value sends the number as stored.
    ''' </summary>
    Public MobileFormat As String
    ''' <summary>
    ''' Expire1 is the reminder text with an &lt;enddate&gt; placeholder, and Expirea1 is an
    ''' optional separate voice text. Remain1 is the day window in which reminders fire, and Remain1
    ''' / Notime1 is the spacing between them.
    ''' </summary>
    Public Expire1, Expirea1 As String
    Public Remain1, Notime1 As Integer
    Public thr_e As Thread
    Public C_Extract As ScriptUpdate
    Public VoiceSetting As frmSettings1
    Public PaymentReminder As frmPaymentReminder
    Public ReminderEntry As frmReminder
    Public thr_r As Thread
    Public C_Reminder As ReminderClass
    Public StrData As String
    Public OdinGlobal As String
    ''' <summary>
    ''' Compared against Text, Audio, Voice and Both; CheckExpire treats any value other than Text
    ''' and Audio as both, while SendActiveSMS writes audio only for Voice or Both.
    ''' </summary>
    Public SendTP As String
    Public gCounter As Integer
    Public gDelay As Integer
    Public gFlag1 As Boolean
    Public gReminder As Boolean
    ''' <summary>
    ''' Resolves f against the current directory with GetFullPath and returns existence as a boxed
    ''' Boolean, which callers compare with = True.
    ''' </summary>
    Function fileexist(ByVal f) As Object
        Dim i As New FileInfo(IO.Path.GetFullPath(f))
        If i.Exists = True Then
            Return (True)
        Else
            Return (False)
        End If
    End Function
    Sub Connect()
        ' Closing first lets Connect be called again to reopen with a fresh connection string.
        If con.State = ConnectionState.Open Then con.Close()
        AppPath = Application.StartupPath
        ' Stripping the build folder case-insensitively lets a run under bin\Debug and an
        ' installed run share the same data folder and Settings1.txt.
        AppPath = Replace(AppPath, "\bin\debug", "", , , CompareMethod.Text)
        Path = AppPath & "\data\LiveRateData.mdb"
        constr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path & ";"
        con.ConnectionString = constr
        con.Open()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so text can sit inside a quoted SQL literal; O'Neil becomes O''Neil.
    ''' </summary>
    Function Rep(ByVal s As String) As String
        Return (s.Replace("'", "''"))
    End Function

    Sub CheckActiveClients()
        ' Every client is reset to active first, and then those outside their date window are
        ' switched off. The second statement can only clear flags, so reversing the order would
        ' leave lapsed clients active.
        com1 = New OleDb.OleDbCommand("update clientmaster set active=True ", con)
        com1.ExecuteNonQuery()
        ' A negative first DateDiff means the start date is still ahead, and a negative second one
        ' means the end date has passed; a window that includes today keeps the client active.
        com1 = New OleDb.OleDbCommand("update clientmaster set active=False where  (DateDiff('d',cdate(startdate), Date()) < 0 or DateDiff('d', Date(), cdate(enddate)) < 0) ", con)
        com1.ExecuteNonQuery()
        ' Runs after the flags are refreshed so clients starting today get their welcome message.
        SendActiveSMS()
    End Sub

    Sub CheckActiveGroupClients()
        ' Same reset-then-clear pattern: after all rows go active, each following statement only
        ' turns rows off (for an inactive fixed group, inactive variable group, inactive client or
        ' the row's own date window), so their order among themselves does not matter.
        com1 = New OleDb.OleDbCommand("update groupclient set active=True ", con)
        com1.ExecuteNonQuery()
        com = New OleDb.OleDbCommand("update groupclient set active=False where groupname in (select groupname from fixedgroup where active=False) ", con)
        com.ExecuteNonQuery()
        com1 = New OleDb.OleDbCommand("update groupclient set active=False where groupname in (select groupname from variablegroup where active=False) ", con)
        com1.ExecuteNonQuery()
        com = New OleDb.OleDbCommand("update groupclient set active=False where mobileno in (select mobileno from clientmaster where active=False) ", con)
        com.ExecuteNonQuery()
        com1 = New OleDb.OleDbCommand("update groupclient set active=False where  (DateDiff('d',cdate(startdate), Date()) < 0 or DateDiff('d', Date(), cdate(enddate)) < 0) ", con)
        com1.ExecuteNonQuery()
    End Sub

    Sub CheckExpire(ByVal filename As String)
        Try
            Dim adminmobileno As String = ""
            ' The first line of Settings1.txt names the number that gets a notice whenever a
            ' reminder goes out; a missing file or blank line falls back to a fixed number.
            Dim f As New FileInfo(AppPath & "\Settings1.txt")
            If f.Exists = True Then
                Dim s As New StreamReader(AppPath & "\Settings1.txt")
                adminmobileno = s.ReadLine
                s.Close()
            End If
            If adminmobileno = "" Or adminmobileno = Nothing Then
                adminmobileno = "9000000000"
            End If
            ' filename is the client's mobile number, used both as the lookup key and as the
            ' output file name.
            com1 = New OleDb.OleDbCommand("Select * from clientmaster where mobileno=? ", con)
            com1.Parameters.AddWithValue("@mobileno", filename)
            dr1 = com1.ExecuteReader()
            If dr1.Read = True Then
                Dim clientname As String = dr1("clientname")
                ' DateDiff counts whole days from the start of today, so the time of day has no
                ' effect. An end date 3 days ahead gives 4, and an end date of today gives 1. After
                ' the end date the value goes to 0 and then below.
                Dim rdiff As Integer = DateDiff(DateInterval.Day, Now.Date, dr1("enddate")) + 1
                ' Example with Remain1 10 and Notime1 2: c is 5, so reminders fire when rdiff is
                ' 10 or 5. Because -5 Mod 5 is 0, they also fire on 0, -5 and so on after the end
                ' date. With Notime1 3 the quotient 3.33 is rounded to 3 on assignment to Integer.
                If rdiff <= Remain1 Then
                    Dim c As Integer = Remain1 / Notime1
                    If rdiff Mod c = 0 Then
                        ' A Reminder row for this phone dated today means the reminder already
                        ' went out, so later calls on the same date send nothing.
                        com2 = New OleDb.OleDbCommand("select * from ReminderEntry where clientphone=? and todaydate=cdate('" & Now.Date & "') and send='Yes' and messagetype='Reminder'", con)
                        com2.Parameters.AddWithValue("@clientphone", filename)
                        dr2 = com2.ExecuteReader()
                        If dr2.HasRows = False Then
                            dr2.Close()
                            Dim newex As String = Expire1
                            newex = newex.Replace("<enddate>", dr1("enddate"))
                            ' Text writes only the text file and Audio only the voice file,
                            ' preferring Expirea1 over the text; any other mode writes both.
                            If SendTP = "Text" Then
                                Generate(filename, newex)
                            ElseIf SendTP = "Audio" Then
                                If Expirea1 <> "" Then
                                    CheckTextFileExist(AudioFilePath, filename, Expirea1)
                                Else
                                    CheckTextFileExist(AudioFilePath, filename, newex)
                                End If
                            Else
                                Generate(filename, newex)
                                If Expirea1 <> "" Then
                                    CheckTextFileExist(AudioFilePath, filename, Expirea1)
                                Else
                                    CheckTextFileExist(AudioFilePath, filename, newex)
                                End If
                            End If
                            ' The admin notice goes through Generate, so it is written as a text
                            ' file and counted in sCounter in every mode.
                            Generate(adminmobileno, "Account Expire Message Sent To " & clientname)
                            ' This row is what makes the check above skip later calls today.
                            com2 = New OleDb.OleDbCommand("insert into ReminderEntry values (?,'" & Now.Date & "','Yes','Reminder') ", con)
                            com2.Parameters.AddWithValue("@clientphone", filename)
                            com2.ExecuteNonQuery()
                        Else
                            dr2.Close()
                        End If
                    End If
                End If
            End If
            dr1.Close()
        Catch ex As Exception
            ' Failures are logged and swallowed so GenerateSMS still writes the caller's message
            ' afterwards.
            globaltext = globaltext & "Error in check expire " & Now() & ex.Message & ex.StackTrace & vbCrLf
            If Not dr1 Is Nothing Then dr1.Close()

        End Try
    End Sub

    Sub GenerateSMS(ByVal filename As String, ByVal message As String)
        ' The expiry check runs first, so a due reminder file is written before the requested
        ' message.
        CheckExpire(filename)
        Generate(filename, message)
    End Sub
    Sub Generate(ByVal filename As String, ByVal message As String)
        If Not isRegisteredUser Then
            ' Unregistered copies get a suffix. A message longer than 135 characters is cut to its
            ' first 134 before the suffix is appended, so a 200-character message keeps characters
            ' 0 to 133; a message of 135 or fewer is kept whole.
            If message.Length > 135 Then
                message = message.Remove(134)
                message = message.Insert(134, " Powered by www.brasatix.net")
            Else
                message = message & " Powered by www.brasatix.net"
            End If
        End If
        Dim c As Integer = 0
        ' Picks a free name so queued messages are never overwritten: 98765.txt first, then
        ' 98765_1.txt, 98765_2.txt and so on, taking the first that does not exist.
        If fileexist(FilePath & filename & ".txt") = True Then
            c += 1
            Dim b As Boolean = False
            Do Until b = True
                If fileexist(FilePath & filename & "_" & c & ".txt") = False Then
                    Dim sw As New StreamWriter(FilePath & filename & "_" & c & ".txt")
                    sw.Write(message)
                    b = True
                    sw.Close()
                Else
                    c += 1
                End If
            Loop
        Else
            Dim sr1 As New StreamWriter(FilePath & filename & ".txt")
            sr1.Write(message)
            sr1.Close()
        End If
        ' Counts every message written here, admin notices included.
        sCounter += 1
    End Sub

    Sub CheckTextFileExist(ByVal apath As String, ByVal fname As String, ByVal mes As String)
        ' Voice files get a leading 0 on the number, so 98765 becomes 098765.txt, then
        ' 098765_1.txt and upward if taken.
        fname = "0" & fname
        Dim f As String
        f = apath & fname & ".txt"
        Dim file1 As New FileInfo(f)
        Dim cnt As Integer
        cnt = 1
        Do While file1.Exists = True
            f = apath & fname & "_" & cnt & ".txt"
            file1 = New FileInfo(f)
            cnt += 1
        Loop
        Dim s As New StreamWriter(f)
        s.Write(mes)
        s.Close()
    End Sub

    ''' <summary>
    ''' Mirrors CheckExpire but delivers text over HTTP through MakeWebRequest instead of writing
    ''' files. It has no handler of its own, so database and file errors reach the caller.
    ''' </summary>
    Sub CheckInternetExpire(ByVal filename As String)

        Dim adminmobileno As String = ""
        Dim f As New FileInfo(AppPath & "\Settings1.txt")
        If f.Exists = True Then
            Dim s As New StreamReader(AppPath & "\Settings1.txt")
            adminmobileno = s.ReadLine
            s.Close()
        End If
        If adminmobileno = "" Or adminmobileno = Nothing Then
            adminmobileno = "9000000000"
        End If
        com1 = New OleDb.OleDbCommand("Select * from clientmaster where mobileno=? ", con)
        com1.Parameters.AddWithValue("@mobileno", filename)
        dr1 = com1.ExecuteReader()
        If dr1.Read = True Then
            Dim clientname As String = dr1("clientname")
            Dim phoneno As String
            Dim rdiff As Integer = DateDiff(DateInterval.Day, Now.Date, dr1("enddate")) + 1
            If rdiff <= Remain1 Then
                Dim c As Integer = Remain1 / Notime1
                If rdiff Mod c = 0 Then
                    com2 = New OleDb.OleDbCommand("select * from ReminderEntry where clientphone=? and todaydate=cdate('" & Now.Date & "') and send='Yes' and messagetype='Reminder'", con)
                    com2.Parameters.AddWithValue("@clientphone", filename)
                    dr2 = com2.ExecuteReader()
                    If dr2.HasRows = False Then
                        dr2.Close()
                        Dim newex As String = Expire1
                        newex = newex.Replace("<enddate>", dr1("enddate"))
                        If SendTP = "Text" Then
                            ' The prefix applies only to the web number; voice files still use the
                            ' bare number.
                            If MobileFormat = "International" Then
                                phoneno = "91" & filename
                            Else
                                phoneno = filename
                            End If
                            MakeWebRequest(phoneno, newex)
                        ElseIf SendTP = "Audio" Then
                            If Expirea1 <> "" Then
                                CheckTextFileExist(AudioFilePath, filename, Expirea1)
                            Else
                                CheckTextFileExist(AudioFilePath, filename, newex)
                            End If
                        Else
                            If MobileFormat = "International" Then
                                phoneno = "91" & filename
                            Else
                                phoneno = filename
                            End If
                            MakeWebRequest(phoneno, newex)
                            If Expirea1 <> "" Then
                                CheckTextFileExist(AudioFilePath, filename, Expirea1)
                            Else
                                CheckTextFileExist(AudioFilePath, filename, newex)
                            End If
                        End If

                        If MobileFormat = "International" Then
                            phoneno = "91" & adminmobileno
                        Else
                            phoneno = adminmobileno
                        End If
                        ' In every mode the admin notice goes out by web request, using the same
                        ' prefix rule.
                        MakeWebRequest(phoneno, "Account Expire Message Sent To " & clientname)
                        com2 = New OleDb.OleDbCommand("insert into ReminderEntry values (?,'" & Now.Date & "','Yes','Reminder') ", con)
                        com2.Parameters.AddWithValue("@clientphone", filename)
                        com2.ExecuteNonQuery()
                    Else
                        dr2.Close()
                    End If

                End If
            End If
        End If
        dr1.Close()

    End Sub

    Sub MakeWebRequest(ByVal mobstr As String, ByVal message As String)
        ' An empty number makes no request at all.
        If mobstr <> "" Then
            ' Unlike Generate, this appends the suffix without truncating the message.
            If isRegisteredUser = False Then
                message = message & " Powered by www.brasatix.net"
            End If
            Dim URLString As String = URL
            URLString = URLString.Replace("<mobileno>", mobstr)
            ' Only the message is URL-encoded; the number is inserted as given.
            URLString = URLString.Replace("<message>", HttpUtility.UrlEncode(message))
            Dim responseData As String
            Try
                WebReq = WebRequest.Create(URLString)
                Response = CType(WebReq.GetResponse, Net.HttpWebResponse)
                st = Response.GetResponseStream
                sr = New StreamReader(st)
                responseData = sr.ReadToEnd
                sr.Close()
                responseData = Trim(responseData)
                ' Success is judged only by whether the trimmed reply contains ResponseAnswer; a
                ' reply without it is logged and not retried.
                If responseData.Contains(ResponseAnswer) = False Then
                    globaltext = globaltext & "Error while Sending Request on URL : " & URLString & " Reply : " & responseData & vbCrLf
                End If
            Catch ex As Exception
                ' When the request itself throws, responseData has not been assigned, so the
                ' logged reply can be empty.
                globaltext = globaltext & "Error while Sending Request on URL : " & URLString & " Reply : " & responseData & vbCrLf

            End Try

        End If
    End Sub

    ''' <summary>
    ''' The caret position is taken as the length of the prefix the user has typed.
    ''' </summary>
    Sub AutoCompleteCombo(ByVal sender As Object)
        Dim i As Integer
        Dim f As Boolean
        Dim oCbo As ComboBox, mySt As String, mySt_Length As Integer
        oCbo = CType(sender, ComboBox)
        mySt = oCbo.Text
        mySt_Length = oCbo.SelectionStart
        If mySt_Length <> 0 Then
            f = False
            For i = 0 To oCbo.Items.Count - 1
                ' Matching is a case-insensitive prefix test; the first matching item wins, and
                ' its full text is shown with the caret left after the typed part.
                If UCase(Mid(oCbo.Items(i), 1, mySt_Length)) = UCase(Mid(mySt, 1, mySt_Length)) Then
                    oCbo.Text = oCbo.Items(i)
                    oCbo.SelectionStart = mySt_Length
                    f = True
                    Exit For
                End If
            Next
            ' With no match, the character just before the caret is removed. For items Alpha and
            ' Beta, text Alx with the caret at 3 becomes Al with the caret at 2.
            If f = False Then
                oCbo.Text = Mid(mySt, 1, mySt_Length - 1) & Mid(mySt, mySt_Length + 1)
                oCbo.SelectionStart = mySt_Length - 1
            End If
        End If
    End Sub
    Sub SendActiveSMS()
        Dim mobileno As String
        Dim phoneno As String
        ' The outer reader dr4 stays open for the whole loop, and the inner queries use other
        ' slots.
        com4 = New OleDb.OleDbCommand("select * from clientmaster where startdate=cdate('" & Now.Date & "') ", con)
        dr4 = com4.ExecuteReader()
        While dr4.Read
            ' An Activation row for today means this client was already welcomed, so reruns on the
            ' same date skip it.
            com2 = New OleDb.OleDbCommand("select * from ReminderEntry where clientphone=? and todaydate=cdate('" & Now.Date & "') and send='Yes' and messagetype='Activation'", con)
            com2.Parameters.AddWithValue("@clientphone", dr4("mobileno").ToString)
            dr2 = com2.ExecuteReader
            If dr2.HasRows = False Then
                ' Closed before the expiry check below reuses dr2.
                dr2.Close()
                ' Welcome texts come from the first row of notificationsetting. A blank text skips
                ' this client through the label at the loop's end, and dr2 is already closed on
                ' that path.
                com = New OleDb.OleDbCommand("select * from notificationsetting ", con)
                dr = com.ExecuteReader
                Dim voicemessage As String
                Dim voiceaudio As String
                If dr.Read = True Then
                    voicemessage = dr("welcomemessage")
                    voiceaudio = dr("welcomeaudio").ToString
                End If
                dr.Close()
                If Trim(voicemessage) = "" Then
                    GoTo c
                End If
                voicemessage = voicemessage.Replace("<startdate>", dr4("startdate"))
                voicemessage = voicemessage.Replace("<enddate>", dr4("enddate"))
                mobileno = dr4("mobileno")
                ' The voice file is written only for Voice or Both, preferring the audio text over
                ' the text message.
                If SendTP = "Voice" Or SendTP = "Both" Then
                    If voiceaudio <> "" Then
                        CheckTextFileExist(AudioFilePath, mobileno, voiceaudio)
                    Else
                        CheckTextFileExist(AudioFilePath, mobileno, voicemessage)
                    End If
                End If
                If ThruInternet Then
                    ' In web mode the expiry check runs before the welcome is sent. sCounter is
                    ' incremented here because MakeWebRequest, unlike Generate, does not count.
                    CheckInternetExpire(mobileno)
                    If MobileFormat = "International" Then
                        phoneno = "91" & mobileno
                    Else
                        phoneno = mobileno
                    End If
                    MakeWebRequest(phoneno, voicemessage)
                    sCounter = sCounter + 1
                Else
                    ' File mode goes through GenerateSMS, which runs CheckExpire and then writes
                    ' and counts the message.
                    GenerateSMS(mobileno, voicemessage)
                End If
                ' Written after sending so the check above skips this client on later runs today.
                com = New OleDb.OleDbCommand("insert into ReminderEntry values (?,'" & Now.Date & "','Yes','Activation') ", con)
                com.Parameters.AddWithValue("@clientphone", mobileno)
                com.ExecuteNonQuery()
            End If
            dr2.Close()
c:
        End While
        dr4.Close()
    End Sub

End Module
