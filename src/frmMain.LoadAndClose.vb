' Handles the main form's startup, exit and close for an SMS and voice messaging tool, and fills
' its twelve group drop-downs from the database. On load it opens the shared connection and reads
' settings from the registry and database tables into shared fields, then starts the optional
' reminder thread and prepares today's message counter. The shared command and reader fields com,
' dr, com1 and dr1 are reused by one query after another. Each reader is closed before the next
' query starts. Closing the form saves state through SaveToFile, which mirrors the RestoreFromFile
' call made during loading.
Imports System.IO
Imports System.Data.OleDb
Imports System.Web
Imports excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Text
Imports Microsoft.Win32
Partial Public Class frmMain

    Private Sub mnuclient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuclient.Click
        Client = New frmClient1()
        Client.Show()
    End Sub

    Private Sub mnuexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuexit.Click
        error_mes = ""
        ' An enabled stop-extract button means an extraction is running, so exiting is refused
        ' until the user stops it.
        If cmdstopextract.Enabled = True Then
            error_mes = " Stop Extract "
        End If
        If error_mes <> "" Then
            MsgBox("Please" & error_mes & "First and then Exit From Aplication", MsgBoxStyle.OkOnly, "Stop Error")
            Exit Sub
        Else
            Dim rs As DialogResult = MessageBox.Show("Are You Sure Want To Quit From This Application ?", "LiveMarketRates Excel2SMS", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If rs = DialogResult.No Then Exit Sub
            ' gReminder is set before the application is told to exit.
            gReminder = True
            Application.Exit()
            Application.ExitThread()

            Me.Close()
        End If
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' State is written out on every close attempt, and the close is then cancelled, so this
        ' handler alone never lets the form close.
        SaveToFile()
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Clears all twelve group lists and reloads each with the same names. The FixedGroup names
    ''' come first, followed by the VariableGroup names, so each table is sorted on its own but the
    ''' two are not merged. This needs the open connection in con, which the Load handler sets up
    ''' through Connect.
    ''' </summary>
    Public Sub FillGroup()

        cmbgroup1.Items.Clear()
        cmbgroup2.Items.Clear()
        cmbgroup3.Items.Clear()
        cmbgroup4.Items.Clear()
        cmbgroup5.Items.Clear()
        cmbgroup6.Items.Clear()
        cmbgroup7.Items.Clear()
        cmbgroup8.Items.Clear()
        cmbgroup9.Items.Clear()
        cmbgroup10.Items.Clear()
        cmbgroup11.Items.Clear()
        cmbgroup12.Items.Clear()

        com = New OleDbCommand("select * from FixedGroup order by groupname", con)

        dr = com.ExecuteReader
        While dr.Read
            cmbgroup1.Items.Add(dr("groupname"))
            cmbgroup2.Items.Add(dr("groupname"))
            cmbgroup3.Items.Add(dr("groupname"))
            cmbgroup4.Items.Add(dr("groupname"))
            cmbgroup5.Items.Add(dr("groupname"))
            cmbgroup6.Items.Add(dr("groupname"))
            cmbgroup7.Items.Add(dr("groupname"))
            cmbgroup8.Items.Add(dr("groupname"))
            cmbgroup9.Items.Add(dr("groupname"))
            cmbgroup10.Items.Add(dr("groupname"))
            cmbgroup11.Items.Add(dr("groupname"))
            cmbgroup12.Items.Add(dr("groupname"))
        End While
        ' The reader must be closed before com is reused for the second query on the same
        ' connection.
        dr.Close()

        com = New OleDbCommand("select * from VariableGroup order by groupname", con)

        dr = com.ExecuteReader
        While dr.Read
            cmbgroup1.Items.Add(dr("groupname"))
            cmbgroup2.Items.Add(dr("groupname"))
            cmbgroup3.Items.Add(dr("groupname"))
            cmbgroup4.Items.Add(dr("groupname"))
            cmbgroup5.Items.Add(dr("groupname"))
            cmbgroup6.Items.Add(dr("groupname"))
            cmbgroup7.Items.Add(dr("groupname"))
            cmbgroup8.Items.Add(dr("groupname"))
            cmbgroup9.Items.Add(dr("groupname"))
            cmbgroup10.Items.Add(dr("groupname"))
            cmbgroup11.Items.Add(dr("groupname"))
            cmbgroup12.Items.Add(dr("groupname"))

        End While
        dr.Close()


    End Sub
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            first = True

            ' Connect has to run first, because every later query here uses con.
            Connect()


            If isRegisteredUser Then
                mnuregister.Visible = False
                mnuunregister.Visible = True
            Else
                mnuregister.Visible = True
                mnuunregister.Visible = False
            End If
            txtdelay.Text = Application.CommonAppDataRegistry.GetValue("Delay")
            ' If the registry has no Delay value, the text box falls back to 10.
            If txtdelay.Text = "" Then
                txtdelay.Text = 10
            End If

            FilePath = "C:\Brasatix\Sms\Queue\PendingMessages\"
            d = New DirectoryInfo("C:\brasatix\Sms\Queue\receivedMessages")
            RestoreFromFile()
            FillGroup()
            com1 = New OleDbCommand("select * from settings", con)


            dr1 = com1.ExecuteReader
            If dr1.Read = True Then
                ThruInternet = dr1("smsthruinternet")
                ' The internet sending fields are read only when internet sending is switched on,
                ' so otherwise they keep their earlier values.
                If ThruInternet = True Then
                    URL = dr1("interneturl")
                    MobileFormat = dr1("mobileformat")
                    MobileRequest = dr1("mobperrequest")
                    ThreadCount = dr1("threadcount")
                    ResponseAnswer = dr1("response")
                End If
            End If
            dr1.Close()

            com = New OleDbCommand("select * from voicesetting", con)
            dr = com.ExecuteReader
            If dr.Read = True Then
                SendTP = dr("sendtype").ToString
                AudioFilePath = dr("folderpath").ToString
                ' When the birthday and anniversary option is on, ReminderClass.Check runs on a
                ' background thread, so that thread does not keep the process alive after the
                ' forms close.
                If dr("sendbirthann") = True Then
                    C_Reminder = New ReminderClass
                    thr_r = New Thread(AddressOf C_Reminder.Check)
                    thr_r.IsBackground = True
                    thr_r.Start()
                End If
            End If
            dr.Close()

            CheckActiveClients()

            ' Today's date goes in as a Date parameter, so no culture's date order is involved.
            com = New OleDbCommand("select * from smscount where entrydate=? ", con)
            com.Parameters.AddWithValue("@entrydate", Now.Date)
            dr = com.ExecuteReader
            ' If today already has a row, its counter is used. Otherwise the counter starts at 0
            ' and a row with a count of zero is added for today.
            If dr.Read Then
                sCounter = dr("Counter")
            Else
                sCounter = 0
                com1 = New OleDbCommand("insert into smscount values('" & Now.Date & "',0)", con)
                com1.ExecuteNonQuery()
            End If
            dr.Close()
            cmdstartextract.Enabled = True
            cmdstartodin.Enabled = True
            cmdstopodin.Enabled = False

            StartSendSet(False)
            StopSendSet(False)

            ' Only Expirea1 is cleared before the loop. Every row is read, so for each column the
            ' value from the last row with a non-empty value wins, and empty values leave the
            ' earlier value in place.
            Expirea1 = ""
            com = New OleDbCommand("select * from notificationsetting", con)
            dr = com.ExecuteReader
            While dr.Read
                If dr("expiremessage").ToString <> Nothing Then
                    Expire1 = dr("expiremessage").ToString
                End If
                If dr("daysorcredit").ToString <> Nothing Then
                    Remain1 = dr("daysorcredit").ToString
                End If
                If dr("numoftime").ToString <> Nothing Then
                    Notime1 = dr("numoftime").ToString
                End If
                If dr("expireaudio").ToString <> Nothing Then
                    Expirea1 = dr("expireaudio").ToString
                End If
            End While
            dr.Close()

            Dim Odina As String = Application.CommonAppDataRegistry.GetValue("Odin")
            Title = Application.CommonAppDataRegistry.GetValue("Title")
            ' A missing title is replaced with a default and written back, so later starts find it
            ' in the registry.
            If Title = "" Then
                Title = "FT-Engines"
                Application.CommonAppDataRegistry.SetValue("Title", Title)
            End If
            ' Only the exact values "Diet" and "Client" choose a W_PARA value. Any other value,
            ' including a missing one, opens the selection form instead.
            If Odina = "Diet" Then
                W_PARA = 33259
            ElseIf Odina = "Client" Then
                W_PARA = 33442
            Else
                SelOdin = New frmSelectOdin
                SelOdin.Show()
            End If

        Catch ex As Exception
            ' The message and stack trace are shown together. Only dr1 is closed here when it
            ' exists.
            MsgBox(ex.Message & ex.StackTrace, , "Error")
            If Not dr1 Is Nothing Then dr1.Close()
        End Try
    End Sub


End Class
