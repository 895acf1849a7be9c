' Keeps the scriptinfo table in step with a tab-separated quote feed held in the shared StrData
' text. extract_rate empties the table once, then polls StrData every gDelay milliseconds.
' Whenever the text differs from the last snapshot, it upserts one row per line, keyed by script
' name. It logs to OdinGlobal and blocks its caller until gFlag1 is set.
Imports System
Imports System.Data.OleDb
Imports System.Threading
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports System.Windows.Forms


Public Class ScriptUpdate
    Sub extract_rate()
        Dim FullStr As String
        Dim i As Integer
        Dim mcom, mcom2 As OleDbCommand
        Dim mdr As OleDbDataReader
        Dim tempstr As String
        Dim LineArr() As String
        Dim SubArr() As String
        Dim scriptname As String

        Dim mcon As OleDbConnection

        mcon = New OleDbConnection(constr)
        mcon.Open()

        ' Rows from any earlier run are dropped, so the table holds only what this run has read
        ' from the feed.
        mcom = New OleDbCommand("delete * from scriptinfo", mcon)
        mcom.ExecuteNonQuery()

        While (True)
            Try
                ReDim LineArr(2000)
                tempstr = StrData

                ' Work is done only when the snapshot changes. gCounter counts the idle polls
                ' since the last processed line, because each processed line resets it to 0.
                If tempstr <> FullStr Then
                    FullStr = tempstr
                    LineArr = FullStr.Split(vbLf)
                    For i = 1 To UBound(LineArr)
                        gCounter = 0
                        ReDim SubArr(15)

                        SubArr = LineArr(i).Split(vbTab)
                        If SubArr(1) <> "" Then
                            If SubArr(1).Length > 2 Then
                                ' Up to three characters from the third of field 1; e.g. "XY1234"
                                ' appends "123" and "BEQ" appends "Q".
                                SubArr(0) = SubArr(0) & Mid(SubArr(1), 3, 3)
                            End If
                        End If
                        scriptname = SubArr(0)
                        ' A doubled minus, e.g. "--1.5", becomes "-1.5" so that Val reads it as
                        ' -1.5. Val gives 0 for text it cannot read.
                        SubArr(3) = SubArr(3).Replace("--", "-")
                        mcom = New OleDbCommand("select * from scriptinfo where scriptname=? ", mcon)
                        mcom.Parameters.AddWithValue("@scriptname", scriptname)
                        mdr = mcom.ExecuteReader()
                        If mdr.Read() = True Then
                            ' OleDb binds ? placeholders by position, so the parameters are added
                            ' in placeholder order: trade time then name here, and name then trade
                            ' time in the insert below.
                            mcom2 = New OleDbCommand("update scriptinfo set lasttrade=" & Val(SubArr(2)) & _
                            ",change=" & Val(SubArr(3)) & _
                            ",lasttradetime=?" & _
                            ",openprice=" & Val(SubArr(4)) & _
                            ",dayhigh=" & Val(SubArr(5)) & _
                            ",daylow=" & Val(SubArr(6)) & _
                            ",prevclose=" & Val(SubArr(7)) & _
                            ",volume=" & Val(SubArr(8)) & _
                            " where scriptname=? ", mcon)
                            mcom2.Parameters.AddWithValue("@lasttradetime", SubArr(9))
                            mcom2.Parameters.AddWithValue("@scriptname", scriptname)
                        Else
                            mdr.Close()

                            mcom2 = New OleDbCommand("insert into scriptinfo values (?," & Val(SubArr(2)) & _
                            "," & Val(SubArr(3)) & _
                            ",?" & _
                            "," & Val(SubArr(4)) & _
                            "," & Val(SubArr(5)) & _
                            "," & Val(SubArr(6)) & _
                            "," & Val(SubArr(7)) & _
                            "," & Val(SubArr(8)) & _
                            ")", mcon)
                            mcom2.Parameters.AddWithValue("@scriptname", scriptname)
                            mcom2.Parameters.AddWithValue("@lasttradetime", SubArr(9))
                        End If
                        ' The reader is closed before mcom2 runs on the same connection.
                        mdr.Close()
                        mcom2.ExecuteNonQuery()

                    Next
                    OdinGlobal = OdinGlobal & "Extracted Rate at " & Now & vbCrLf
                Else
                    gCounter = gCounter + 1
                End If
                Thread.Sleep(gDelay)
                If gFlag1 Then
                    Exit While
                End If

            Catch ex As Exception
                ' Errors are logged and the loop carries on after the same pause and stop check.
                OdinGlobal = OdinGlobal & ex.ToString & vbCrLf
                If Not mdr Is Nothing Then mdr.Close()
                Thread.Sleep(gDelay)
                If gFlag1 Then
                    Exit While
                End If
            End Try

        End While
        mcon.Close()
    End Sub


End Class
