' Keeps the main form's settings in Settings.txt, turns a spreadsheet range or a text file into
' message text, stores prepared messages per group, and sends SMS or starts background sending for
' the twelve group tabs. SaveToFile and RestoreFromFile must agree line by line on the file
' layout. RestoreFromFile also sets NextLineChar, which readtext uses for its line breaks, while
' retrivedata uses newlinestr and reads the worksheet held in wsheet. The per-tab helpers find
' controls by a name prefix plus the tab number, so each tab from 1 to 12 needs the same named
' controls. SendSMSToAll and StartSend share the form's connection, command and reader fields, and
' StartSend hands the work to background threads kept in form-level arrays.
Option Explicit On 
Imports System.Data.OleDb
Imports System.Timers
Imports System.IO
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Drawing.Color
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports System.Linq
Imports Microsoft.Office.Interop
Imports System.Web
Partial Public Class frmMain

    ''' <summary>
    ''' Writes one value per line: eight general settings, then five lines for each of groups 1 to
    ''' 12, which makes 68 lines in all. RestoreFromFile reads by position, so any line added,
    ''' removed or reordered here must be mirrored there. A write error is shown, and can leave a
    ''' partly written file.
    ''' </summary>
    Sub SaveToFile()
        Try

            ' The one-argument StreamWriter constructor creates Settings.txt in the application
            ' folder or overwrites it, so each save replaces the whole file.
            Dim sw As StreamWriter = New StreamWriter(AppPath & "\Settings.txt")
            sw.WriteLine(txtfirm.Text)
            sw.WriteLine(txtexcelpath.Text)
            sw.WriteLine(txtsheet.Text)
            sw.WriteLine(txttimer.Text)
            ' A Boolean is written as the text "True" or "False", which CBool in RestoreFromFile
            ' turns back into a Boolean.
            sw.WriteLine(chktime.Checked)
            sw.WriteLine(txttime.Text)

            ' Both radio states are stored, and RestoreFromFile reads each one back on its own.
            sw.WriteLine(rdcrlf.Checked)
            sw.WriteLine(rdlf.Checked)
            ' Each group writes five lines in the same order: group, start cell, stop cell, start
            ' time, stop time. RestoreFromFile reads them back in that order.
            sw.WriteLine(cmbgroup1.Text)
            sw.WriteLine(txtstartcell1.Text)
            sw.WriteLine(txtstopcell1.Text)
            sw.WriteLine(txtstarttime1.Text)
            sw.WriteLine(txtstoptime1.Text)
            sw.WriteLine(cmbgroup2.Text)
            sw.WriteLine(txtstartcell2.Text)
            sw.WriteLine(txtstopcell2.Text)
            sw.WriteLine(txtstarttime2.Text)
            sw.WriteLine(txtstoptime2.Text)
            sw.WriteLine(cmbgroup3.Text)
            sw.WriteLine(txtstartcell3.Text)
            sw.WriteLine(txtstopcell3.Text)
            sw.WriteLine(txtstarttime3.Text)
            sw.WriteLine(txtstoptime3.Text)
            sw.WriteLine(cmbgroup4.Text)
            sw.WriteLine(txtstartcell4.Text)
            sw.WriteLine(txtstopcell4.Text)
            sw.WriteLine(txtstarttime4.Text)
            sw.WriteLine(txtstoptime4.Text)
            sw.WriteLine(cmbgroup5.Text)
            sw.WriteLine(txtstartcell5.Text)
            sw.WriteLine(txtstopcell5.Text)
            sw.WriteLine(txtstarttime5.Text)
            sw.WriteLine(txtstoptime5.Text)
            sw.WriteLine(cmbgroup6.Text)
            sw.WriteLine(txtstartcell6.Text)
            sw.WriteLine(txtstopcell6.Text)
            sw.WriteLine(txtstarttime6.Text)
            sw.WriteLine(txtstoptime6.Text)
            sw.WriteLine(cmbgroup7.Text)
            sw.WriteLine(txtstartcell7.Text)
            sw.WriteLine(txtstopcell7.Text)
            sw.WriteLine(txtstarttime7.Text)
            sw.WriteLine(txtstoptime7.Text)
            sw.WriteLine(cmbgroup8.Text)
            sw.WriteLine(txtstartcell8.Text)
            sw.WriteLine(txtstopcell8.Text)
            sw.WriteLine(txtstarttime8.Text)
            sw.WriteLine(txtstoptime8.Text)
            sw.WriteLine(cmbgroup9.Text)
            sw.WriteLine(txtstartcell9.Text)
            sw.WriteLine(txtstopcell9.Text)
            sw.WriteLine(txtstarttime9.Text)
            sw.WriteLine(txtstoptime9.Text)
            sw.WriteLine(cmbgroup10.Text)
            sw.WriteLine(txtstartcell10.Text)
            sw.WriteLine(txtstopcell10.Text)
            sw.WriteLine(txtstarttime10.Text)
            sw.WriteLine(txtstoptime10.Text)
            sw.WriteLine(cmbgroup11.Text)
            sw.WriteLine(txtstartcell11.Text)
            sw.WriteLine(txtstopcell11.Text)
            sw.WriteLine(txtstarttime11.Text)
            sw.WriteLine(txtstoptime11.Text)
            sw.WriteLine(cmbgroup12.Text)
            sw.WriteLine(txtstartcell12.Text)
            sw.WriteLine(txtstopcell12.Text)
            sw.WriteLine(txtstarttime12.Text)
            sw.WriteLine(txtstoptime12.Text)
            ' Close flushes the buffered lines to disk and frees the file so it can be read or
            ' written again.
            sw.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Save Settings")
        End Try
    End Sub


    ''' <summary>
    ''' Reads the lines written by SaveToFile back into the same controls, in the same order, or
    ''' resets every control to empty when no settings file exists. It then sets NextLineChar from
    ''' the line-break choice. If a Boolean line can't be converted, the exception stops the load
    ''' part way: earlier controls keep their new values, later ones and NextLineChar keep their old
    ''' ones, and no message is shown.
    ''' </summary>
    Sub RestoreFromFile()
        Dim sr As StreamReader
        Try

            Dim filecheck As FileInfo
            filecheck = New System.IO.FileInfo(AppPath & "\Settings.txt")
            ' Checking for the file first lets a first run start from defaults instead of ending
            ' in the exception handler.
            If filecheck.Exists Then
                sr = New StreamReader(AppPath & "\Settings.txt")

                txtfirm.Text = sr.ReadLine
                txtexcelpath.Text = sr.ReadLine
                txtsheet.Text = sr.ReadLine
                txttimer.Text = sr.ReadLine
                chktime.Checked = CBool(sr.ReadLine())
                txttime.Text = sr.ReadLine

                rdcrlf.Checked = CBool(sr.ReadLine())
                rdlf.Checked = CBool(sr.ReadLine())
                cmbgroup1.Text = sr.ReadLine
                txtstartcell1.Text = sr.ReadLine()
                txtstopcell1.Text = sr.ReadLine()
                txtstarttime1.Text = sr.ReadLine
                txtstoptime1.Text = sr.ReadLine

                cmbgroup2.Text = sr.ReadLine
                txtstartcell2.Text = sr.ReadLine()
                txtstopcell2.Text = sr.ReadLine()
                txtstarttime2.Text = sr.ReadLine
                txtstoptime2.Text = sr.ReadLine

                cmbgroup3.Text = sr.ReadLine
                txtstartcell3.Text = sr.ReadLine()
                txtstopcell3.Text = sr.ReadLine()
                txtstarttime3.Text = sr.ReadLine
                txtstoptime3.Text = sr.ReadLine

                cmbgroup4.Text = sr.ReadLine
                txtstartcell4.Text = sr.ReadLine()
                txtstopcell4.Text = sr.ReadLine()
                txtstarttime4.Text = sr.ReadLine
                txtstoptime4.Text = sr.ReadLine

                cmbgroup5.Text = sr.ReadLine
                txtstartcell5.Text = sr.ReadLine()
                txtstopcell5.Text = sr.ReadLine()
                txtstarttime5.Text = sr.ReadLine
                txtstoptime5.Text = sr.ReadLine

                cmbgroup6.Text = sr.ReadLine
                txtstartcell6.Text = sr.ReadLine()
                txtstopcell6.Text = sr.ReadLine()
                txtstarttime6.Text = sr.ReadLine
                txtstoptime6.Text = sr.ReadLine

                cmbgroup7.Text = sr.ReadLine
                txtstartcell7.Text = sr.ReadLine()
                txtstopcell7.Text = sr.ReadLine()
                txtstarttime7.Text = sr.ReadLine
                txtstoptime7.Text = sr.ReadLine

                cmbgroup8.Text = sr.ReadLine
                txtstartcell8.Text = sr.ReadLine()
                txtstopcell8.Text = sr.ReadLine()
                txtstarttime8.Text = sr.ReadLine
                txtstoptime8.Text = sr.ReadLine

                cmbgroup9.Text = sr.ReadLine
                txtstartcell9.Text = sr.ReadLine()
                txtstopcell9.Text = sr.ReadLine()
                txtstarttime9.Text = sr.ReadLine
                txtstoptime9.Text = sr.ReadLine

                cmbgroup10.Text = sr.ReadLine
                txtstartcell10.Text = sr.ReadLine()
                txtstopcell10.Text = sr.ReadLine()
                txtstarttime10.Text = sr.ReadLine
                txtstoptime10.Text = sr.ReadLine

                cmbgroup11.Text = sr.ReadLine
                txtstartcell11.Text = sr.ReadLine()
                txtstopcell11.Text = sr.ReadLine()
                txtstarttime11.Text = sr.ReadLine
                txtstoptime11.Text = sr.ReadLine

                cmbgroup12.Text = sr.ReadLine
                txtstartcell12.Text = sr.ReadLine()
                txtstopcell12.Text = sr.ReadLine()
                txtstarttime12.Text = sr.ReadLine
                txtstoptime12.Text = sr.ReadLine
                sr.Close()

            Else
                txtfirm.Text = ""
                txtexcelpath.Text = ""
                txtsheet.Text = ""
                txttimer.Text = ""
                chktime.Checked = False
                txttime.Text = ""

                ' With no saved settings, CRLF is the default line-break style, so NextLineChar
                ' below becomes vbCrLf.
                rdcrlf.Checked = True
                rdlf.Checked = False
                cmbgroup1.Text = ""
                txtstartcell1.Text = ""
                txtstopcell1.Text = ""
                txtstarttime1.Text = ""
                txtstoptime1.Text = ""
                cmbgroup2.Text = ""
                txtstartcell2.Text = ""
                txtstopcell2.Text = ""
                txtstarttime2.Text = ""
                txtstoptime2.Text = ""
                cmbgroup3.Text = ""
                txtstartcell3.Text = ""
                txtstopcell3.Text = ""
                txtstarttime3.Text = ""
                txtstoptime3.Text = ""
                cmbgroup4.Text = ""
                txtstartcell4.Text = ""
                txtstopcell4.Text = ""
                txtstarttime4.Text = ""
                txtstoptime4.Text = ""
                cmbgroup5.Text = ""
                txtstartcell5.Text = ""
                txtstopcell5.Text = ""
                txtstarttime5.Text = ""
                txtstoptime5.Text = ""
                cmbgroup6.Text = ""
                txtstartcell6.Text = ""
                txtstopcell6.Text = ""
                txtstarttime6.Text = ""
                txtstoptime6.Text = ""
                cmbgroup7.Text = ""
                txtstartcell7.Text = ""
                txtstopcell7.Text = ""
                txtstarttime7.Text = ""
                txtstoptime7.Text = ""
                cmbgroup8.Text = ""
                txtstartcell8.Text = ""
                txtstopcell8.Text = ""
                txtstarttime8.Text = ""
                txtstoptime8.Text = ""
                cmbgroup9.Text = ""
                txtstartcell9.Text = ""
                txtstopcell9.Text = ""
                txtstarttime9.Text = ""
                txtstoptime9.Text = ""
                cmbgroup10.Text = ""
                txtstartcell10.Text = ""
                txtstopcell10.Text = ""
                txtstarttime10.Text = ""
                txtstoptime10.Text = ""
                cmbgroup11.Text = ""
                txtstartcell11.Text = ""
                txtstopcell11.Text = ""
                txtstarttime11.Text = ""
                txtstoptime11.Text = ""
                cmbgroup12.Text = ""
                txtstartcell12.Text = ""
                txtstopcell12.Text = ""
                txtstarttime12.Text = ""
                txtstoptime12.Text = ""

            End If
            ' Runs after either branch, so NextLineChar always matches the radio button that was
            ' just loaded or defaulted.
            If (rdcrlf.Checked = True) Then
                NextLineChar = vbCrLf
            Else
                NextLineChar = vbLf
            End If
        Catch ex As Exception
            ' Closed so that SaveToFile can write the file again.
            If Not sr Is Nothing Then sr.Close()
        End Try

    End Sub

    Private Sub cmdpath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdpath.Click

        ' The dialog opens at the root of drive C on every click, not at the folder of the current
        ' path.
        OpenFileDialog1.InitialDirectory = "C:\"
        ' In a filter, the part before the bar is the label and the part after it is the pattern,
        ' so the list shows all files under the label "*.xls".
        OpenFileDialog1.Filter = "*.xls|*.*"
        ' A cancelled dialog leaves the path as it was.
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtexcelpath.Text = OpenFileDialog1.FileName
        End If

    End Sub
    ''' <summary>
    ''' Builds message text from a rectangle of cells in wsheet. The text is: an optional header,
    ''' then one line per row with the row's non-empty cells run together, then an optional firm
    ''' line. Cell references must be a single column letter followed by a row number. Any failure
    ''' returns Nothing, not a partial text.
    ''' </summary>
    Public Function retrivedata(ByVal startcell As String, ByVal stopcell As String) As String
        Dim arrvalue As Object(,)


        Dim datastr As String
        Dim value As String
        Try
            ' The bounds 0 to 25 leave room at (1, 1) for the single-cell case. A multi-cell
            ' result replaces the whole array, so these bounds do not limit the range.
            ReDim arrvalue(25, 25)

            ' A reference splits into one letter and the rest. "B2" gives r1 = "B" and r2 = "2".
            ' "AA10" gives r2 = "A10", which fails the subtraction below and sends control to the
            ' outer handler.
            r1 = startcell.Substring(0, 1)
            r2 = startcell.Substring(1)
            r3 = stopcell.Substring(0, 1)
            r4 = stopcell.Substring(1)

            Dim rcnt As Integer
            Dim ccnt As Integer

            ' The rows and columns are counted from the split parts. For "B2" to "D5", rcnt = 5 -
            ' 2 + 1 = 4 and ccnt = Asc("D") - Asc("B") + 1 = 3. A stop cell above or left of the
            ' start cell gives a count of zero or less, so no cell rows are added.
            rcnt = r4 - r2 + 1
            ccnt = Asc(r3) - Asc(r1) + 1
            ' datastr starts as Nothing, and & treats Nothing as empty. The header text and the
            ' time share one line, so "Rates " at 10:05 gives "Rates 10:05" followed by
            ' newlinestr.
            If txttime.Text <> "" Then
                datastr = txttime.Text
            End If
            If chktime.Checked = True Then
                ' The "hh" format is the 12-hour clock with no AM or PM marker.
                datastr = datastr & Now.ToString("hh:mm") & newlinestr
            End If

            ' Range.Value returns a 1-based two-dimensional array when the range spans more than
            ' one cell, which is why both loops start at 1. One cell gives its value alone, which
            ' goes into (1, 1).
            Dim cells As Object = wsheet.Range(startcell, stopcell).Value
            If IsArray(cells) Then arrvalue = cells Else arrvalue(1, 1) = cells
            For nr As Integer = 1 To rcnt
                For nc As Integer = 1 To ccnt
                    Try
                        value = arrvalue(nr, nc)
                        ' For a String, "= Nothing" also matches "". Empty cells are therefore
                        ' skipped and add nothing to the row.
                        Select Case value
                            Case Is = Nothing
                            Case Else

                                ' Only the matched end is dropped. For example, "2.00/4.00" becomes
                                ' "2.00/4" here and "2/4" below.
                                If value.EndsWith(".00") Then
                                    value = value.Remove(value.Length - 3)
                                End If
                                If value.EndsWith(".0") Then
                                    value = value.Remove(value.Length - 2)
                                End If
                                ' Unlike the end checks above, Replace changes every occurrence in
                                ' the text, so "1.0/2.0/3" becomes "1/2/3". The ".00" forms come
                                ' before the ".0" forms so that a "0" is not left behind.
                                If value.Contains(".00/") Then
                                    value = value.Replace(".00/", "/")
                                End If
                                If value.Contains(".0/") Then
                                    value = value.Replace(".0/", "/")
                                End If
                                If value.Contains(".00+") Then
                                    value = value.Replace(".00+", "+")
                                End If
                                If value.Contains(".0+") Then
                                    value = value.Replace(".0+", "+")
                                End If


                                ' The same applies to ranges written with a hyphen. "3.00-4.00"
                                ' becomes "3.00-4" at the end check and "3-4" here.
                                If value.Contains(".00-") Then
                                    value = value.Replace(".00-", "-")
                                End If
                                If value.Contains(".0-") Then
                                    value = value.Replace(".0-", "-")
                                End If
                                ' These drop a zero that ends the decimals after the first decimal
                                ' digit, wherever it appears in the text. For example, "12.50"
                                ' becomes "12.5", and "0.105" stays as it is.
                                If value.Contains(".10") Then
                                    value = Regex.Replace(value, "\.10(?!\d)", ".1")
                                End If
                                If value.Contains(".20") Then
                                    value = Regex.Replace(value, "\.20(?!\d)", ".2")
                                End If
                                If value.Contains(".30") Then
                                    value = Regex.Replace(value, "\.30(?!\d)", ".3")
                                End If
                                If value.Contains(".40") Then
                                    value = Regex.Replace(value, "\.40(?!\d)", ".4")
                                End If
                                If value.Contains(".50") Then
                                    value = Regex.Replace(value, "\.50(?!\d)", ".5")
                                End If
                                If value.Contains(".60") Then
                                    value = Regex.Replace(value, "\.60(?!\d)", ".6")
                                End If
                                If value.Contains(".70") Then
                                    value = Regex.Replace(value, "\.70(?!\d)", ".7")
                                End If
                                If value.Contains(".80") Then
                                    value = Regex.Replace(value, "\.80(?!\d)", ".8")
                                End If
                                If value.Contains(".90") Then
                                    value = Regex.Replace(value, "\.90(?!\d)", ".9")
                                End If
                                ' Trim removes spaces at both ends, and cells in a row are joined
                                ' with no separator, so cells "A" and "B" give "AB".
                                datastr = datastr & Trim(value)

                        End Select


                    Catch
                        ' Exit Function returns the function's value, which is never set here, so
                        ' a failure on any one cell gives Nothing for the whole range.
                        Exit Function
                    End Try

                Next
                ' Each row ends with newlinestr. For example, "B2" to "D3" gives two lines.
                datastr = datastr & newlinestr
            Next
            ' The firm name, when set, is added as the last line after all rows.
            If txtfirm.Text <> "" Then
                datastr = datastr & txtfirm.Text & newlinestr
            End If
            Return datastr
        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Returns the whole text file at txtpath, wrapped in the same optional header and firm line as
    ''' retrivedata but with NextLineChar as the break. When datafile is not empty, it also writes
    ''' the result there. A missing source file gives "", and that empty text is still written to
    ''' datafile. An exception shows a message and returns Nothing.
    ''' </summary>
    Public Function readtext(ByVal txtpath As String, ByVal datafile As String) As String
        Dim datastr As String

        Try

            Dim filecheck As FileInfo
            filecheck = New System.IO.FileInfo(txtpath)
            If filecheck.Exists Then
                If txttime.Text <> "" Then
                    datastr = txttime.Text
                End If
                If chktime.Checked = True Then
                    ' NextLineChar comes from RestoreFromFile, so that method must have run first
                    ' for the break to follow the saved choice.
                    datastr = datastr & Now.ToString("hh:mm") & NextLineChar
                End If
                Dim sr As StreamReader = New StreamReader(txtpath)
                datastr = datastr & sr.ReadToEnd()
                sr.Close()
                ' A break always follows the file's contents, even when the file already ends with
                ' one.
                datastr = datastr & NextLineChar
                If txtfirm.Text <> "" Then
                    datastr = datastr & txtfirm.Text & NextLineChar

                End If
            Else
                datastr = ""
            End If

            If datafile <> "" Then
                ' Passing False overwrites datafile instead of appending. WriteLine adds one more
                ' line terminator after datastr. sw is a form-level writer, reused here.
                sw = New StreamWriter(datafile, False)
                sw.WriteLine(datastr)
                sw.Close()

            End If

            Return (datastr)
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, MsgBoxStyle.OkOnly, "ReadText")
        End Try

    End Function
    ''' <summary>
    ''' Stores the prepared message for a group, with line breaks converted to the selected style.
    ''' Any earlier entry under the same name is replaced.
    ''' </summary>
    Public Sub InsertGrMapData(ByVal GrName As String, ByVal msgUpdate As String)
        Dim msg As String
        Try

            ' The old entry is removed first so that Add can store the new message under the same
            ' name.
            If GroupMapData.ContainsKey(GrName) = True Then
                GroupMapData.Remove(GrName)
                msg = msgUpdate
                If rdcrlf.Checked = True Then
                    ' Turning every CRLF into LF first and then every LF into CRLF makes mixed
                    ' breaks uniform without doubling them. "a" CRLF "b" LF "c" becomes "a" CRLF
                    ' "b" CRLF "c". A lone CR is left as it is.
                    msg = msg.Replace(vbCrLf, vbLf)
                    msg = msg.Replace(vbLf, vbCrLf)
                Else
                    ' For the LF style, only CRLF pairs are changed. Lone CR characters stay in
                    ' the text.
                    msg = msg.Replace(vbCrLf, vbLf)
                End If
                GroupMapData.Add(GrName, msg)
            Else
                msg = msgUpdate
                If rdcrlf.Checked = True Then
                    msg = msg.Replace(vbCrLf, vbLf)
                    msg = msg.Replace(vbLf, vbCrLf)
                Else
                    msg = msg.Replace(vbCrLf, vbLf)
                End If
                GroupMapData.Add(GrName, msg)
            End If
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, MsgBoxStyle.OkOnly, "InsertGRoupMapData")
        End Try

    End Sub

    ''' <summary>
    ''' The control of tab 1 to 12 whose name is the given prefix followed by the tab number.
    ''' </summary>
    Function Tool(ByVal name As String, ByVal tab As Integer) As Control
        ' The search includes controls nested inside containers such as tab pages. For example,
        ' Tool("cmdsend", 3) finds "cmdsend3". Indexing (0) takes the first match and throws when
        ' no control has that name.
        Return Me.Controls.Find(name & tab, True)(0)
    End Function

    ''' <summary>
    ''' Every tab's Start Sending Server and Send SMS buttons.
    ''' </summary>
    Sub StartSendSet(ByVal enable As Boolean)
        ' Every tab from 1 to 12 is changed, so each tab must have both buttons or Tool throws.
        For tab As Integer = 1 To 12
            Tool("cmdstartsend", tab).Enabled = enable
            Tool("cmdsend", tab).Enabled = enable
        Next
    End Sub

    ''' <summary>
    ''' Every tab's Stop Sending Server button.
    ''' </summary>
    Sub StopSendSet(ByVal enable As Boolean)
        For tab As Integer = 1 To 12
            Tool("cmdstopsend", tab).Enabled = enable
        Next
    End Sub

    ''' <summary>
    ''' The tab's group, start and end time and start and end cell boxes, locked while its server
    ''' runs.
    ''' </summary>
    Sub MakeTools(ByVal tab As Integer, ByVal enable As Boolean)
        Tool("cmbgroup", tab).Enabled = enable
        Tool("txtstarttime", tab).Enabled = enable
        Tool("txtstoptime", tab).Enabled = enable
        Tool("txtstartcell", tab).Enabled = enable
        Tool("txtstopcell", tab).Enabled = enable
    End Sub

    ''' <summary>
    ''' Sends the message now to the group's active members: through the internet in batches of
    ''' MobileRequest numbers, or as one queue file per number.
    ''' </summary>
    Public Sub SendSMSToAll(ByVal group As String, ByVal message As String)
        Dim mobilestr As String = ""
        ' count is a form-level counter. It is reset so that batch sizes start fresh for this
        ' call.
        count = 0
        CheckActiveGroupClients()
        ' OleDb fills each ? placeholder by position, so the "@groupname" name is only a label.
        ' The query returns only active members, ordered by client name.
        com = New OleDbCommand("select mobileno from groupclient where groupname=? and active=True order by clientname", con)
        com.Parameters.AddWithValue("@groupname", group)
        dr = com.ExecuteReader
        While dr.Read
            If ThruInternet = True Then
                mobile = dr.Item(0)
                If MobileFormat = "International" Then
                    ' With the "International" format, "91" is put in front of each number before
                    ' batching.
                    mobile = "91" & mobile
                End If
                If mobilestr = "" Then
                    mobilestr = mobile
                Else
                    mobilestr = mobilestr & "," & mobile
                End If
                CheckInternetExpire(dr.Item(0))
                ' sCounter is not reset here, so it keeps a running total of internet numbers
                ' across calls.
                sCounter += 1
                count += 1
                ' A request is sent once the batch reaches MobileRequest numbers. With 50 and 120
                ' members, requests go out with 50, 50 and then, after the loop, 20 numbers. A
                ' MobileRequest of 0 or less sends each number alone.
                If count >= MobileRequest Then
                    MakeWebRequest(mobilestr, message)
                    count = 0
                    mobilestr = ""
                End If
            Else
                ' In queue-file mode mobilestr stays empty, so the final request below is skipped.
                GenerateSMS(dr.Item(0), message)
            End If
        End While
        ' The reader is closed before the last batch is sent and before the next command can use
        ' dr.
        dr.Close()
        If mobilestr <> "" Then
            MakeWebRequest(mobilestr, message)
        End If
        ' The log entry is added once per call, after every batch or queue file has been handled.
        globaltext = globaltext & "Sent SMS to Group " & group & " at " & Now & vbCrLf
    End Sub

    ''' <summary>
    ''' Starts the tab's sending server: ThreadCount internet workers, or one queue-file worker,
    ''' for a fixed or a variable group, each on a background thread.
    ''' </summary>
    Sub StartSend(ByVal tab As Integer)
        ' starttime and stoptime are form-level fields. Each call overwrites them with this tab's
        ' values before the workers copy them.
        Dim group As String = Tool("cmbgroup", tab).Text
        starttime = Tool("txtstarttime", tab).Text
        stoptime = Tool("txtstoptime", tab).Text
        ' Nothing is locked or started when any of the three values is empty.
        If group = "" Or starttime = "" Or stoptime = "" Then
            MsgBox("Please Enter Group, Start Time and End Time", MsgBoxStyle.OkOnly, "Start Sending")
            Exit Sub
        End If
        ' The message is copied at start, so later edits in the tab's message box do not change
        ' Mes(tab).
        Mes(tab) = Tool("rtfmessage", tab).Text
        gflag(tab) = False
        com = New OleDbCommand("select * from fixedgroup where groupname=?", con)
        com.Parameters.AddWithValue("@groupname", group)
        dr = com.ExecuteReader
        ' The result of Read also tells whether the group is a fixed group.
        Dim isfixed As Boolean = dr.Read
        Dim timediff As Object = Nothing
        ' From a fixed group, timediff keeps the raw field value. From a variable group, it is
        ' converted to text.
        If isfixed Then timediff = dr("timedifference")
        ' The reader is closed before the connection runs the next command.
        dr.Close()
        ' A group found in neither table leaves timediff as Nothing and is started below as a
        ' variable group.
        If Not isfixed Then
            com = New OleDbCommand("select * from variablegroup where groupname=?", con)
            com.Parameters.AddWithValue("@groupname", group)
            dr = com.ExecuteReader
            If dr.Read Then timediff = dr("timedifference").ToString
            dr.Close()
        End If
        ' s is shared across all workers and only moves forward, skipping slots whose thread is
        ' still alive. With slots 0 and 1 busy and ThreadCount 3, the new workers go into slots 2,
        ' 3 and 4.
        Dim s As Integer = 0
        If ThruInternet = True Then
            For n As Integer = 0 To ThreadCount - 1
                If isfixed Then
                    Do While thr_same_scr(s) IsNot Nothing AndAlso thr_same_scr(s).IsAlive
                        s += 1
                    Loop
                    ' Each worker gets the total worker count and its own index n, from 0 to
                    ' ThreadCount - 1.
                    C_same_scr(s) = New SameScriptThread(group, ThreadCount, n, timediff, starttime, stoptime, tab)
                    thr_same_scr(s) = New Thread(AddressOf C_same_scr(s).Generatesms)
                    ' Background threads do not keep the process running once the form closes.
                    thr_same_scr(s).IsBackground = True
                    thr_same_scr(s).Start()
                Else
                    Do While thr_var_same_scr(s) IsNot Nothing AndAlso thr_var_same_scr(s).IsAlive
                        s += 1
                    Loop
                    C_var_same_scr(s) = New VarSameScriptThread(group, ThreadCount, n, timediff, starttime, stoptime, tab)
                    thr_var_same_scr(s) = New Thread(AddressOf C_var_same_scr(s).Generatesms)
                    thr_var_same_scr(s).IsBackground = True
                    thr_var_same_scr(s).Start()
                End If
            Next
        ElseIf isfixed Then
            ' Queue-file mode uses one worker per tab, stored at the tab's index, and replaces any
            ' thread reference held there before.
            C_Send(tab) = New GroupClass(group, starttime, stoptime, tab)
            thr_g(tab) = New Thread(AddressOf C_Send(tab).Generatesms)
            thr_g(tab).IsBackground = True
            thr_g(tab).Start()
        Else
            C_SendVar(tab) = New VariableClass(group, starttime, stoptime, tab)
            thr_v(tab) = New Thread(AddressOf C_SendVar(tab).Generatesms)
            thr_v(tab).IsBackground = True
            thr_v(tab).Start()
        End If
        ' The tab's settings are locked and its buttons swapped only after the worker has been
        ' started.
        MakeTools(tab, False)
        Tool("cmdstartsend", tab).Enabled = False
        Tool("cmdstopsend", tab).Enabled = True
    End Sub

End Class
