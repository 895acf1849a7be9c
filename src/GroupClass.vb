' Repeatedly sends one message to the active members of a group inside a start-to-stop time
' window, until a per-tab flag is set. The constructor reads the group's interval once from
' fixedgroup. Generatesms then keeps one connection open, queries groupclient on each round and
' logs to globaltext.
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel

Public Class GroupClass
    Dim group As String
    ''' <summary>
    ''' mytab selects both the message text in Mes and the stop flag in gflag.
    ''' </summary>
    Dim timediff As Integer, mytab As Integer
    Dim starttm As String
    Dim stoptm As String


    Dim mobile As String
    Dim msg As String

    Public Sub New(ByVal group As String, ByVal starttime As String, ByVal stoptime As String, ByVal TabNo As Integer)
        Dim cmd As OleDbCommand
        Dim con As New OleDbConnection(constr)
        Me.group = group
        starttm = starttime
        stoptm = stoptime
        mytab = TabNo

        con.Open()
        cmd = New OleDbCommand("select * from fixedgroup where Groupname=? ", con)
        cmd.Parameters.AddWithValue("@Groupname", group)
        Dim mdr As OleDbDataReader = cmd.ExecuteReader
        mdr.Read()
        ' Only the first matching row is read, and its second column is the interval in minutes.
        timediff = CInt(mdr.Item(1))
        mdr.Close()
        con.Close()
    End Sub

    ''' <summary>
    ''' The file-route twin of SameScriptThread: inside the start to stop window every active member
    ''' gets Mes(mytab) through GenerateSMS, then it waits timediff minutes (at least one), checking
    ''' gflag(mytab) once a minute.
    ''' </summary>
    Public Sub Generatesms()
        Dim mcon As New OleDbConnection(constr)
        Dim mcom As OleDbCommand
        Dim mdr As OleDbDataReader
        Dim p As Integer
        mcon.Open()
        While True
            Try
                ' The window is strict on both ends. The start and stop strings are re-parsed on
                ' every pass.
                If DateDiff(DateInterval.Second, Convert.ToDateTime(starttm), Now) > 0 And DateDiff(DateInterval.Second, Now, Convert.ToDateTime(stoptm)) > 0 Then
                    mcom = New OleDbCommand("Select * from groupclient where groupname=? and active=True order by clientname", mcon)
                    mcom.Parameters.AddWithValue("@groupname", group)
                    mdr = mcom.ExecuteReader
                    While mdr.Read
                        mobile = mdr("mobileno")
                        msg = Mes(mytab)
                        MainModule.GenerateSMS(mobile, msg)
                    End While
                    mdr.Close()
                    globaltext += "Generated SMS for Group " & group & " at " & Now & vbNewLine
                    ' Math.Max turns a zero or negative interval into a one-minute wait, so the
                    ' loop never spins without sleeping.
                    For p = 1 To Math.Max(timediff, 1)
                        System.Threading.Thread.Sleep(60000)
                        ' Exit While leaves the outer loop, not just the For, so a set flag ends
                        ' sending within a minute.
                        If gflag(mytab) = True Then Exit While
                    Next
                Else
                    System.Threading.Thread.Sleep(60000)
                    If gflag(mytab) = True Then Exit While
                End If
            Catch ex As Exception
                globaltext += "Error in Fixed Group " & group & " at " & Now & " " & ex.Message & vbNewLine
                ' Closing the reader lets the next round reuse the same connection.
                If Not mdr Is Nothing Then mdr.Close()
                For p = 1 To Math.Max(timediff, 1)
                    System.Threading.Thread.Sleep(60000)
                    If gflag(mytab) = True Then Exit While
                Next
            End Try
        End While
        mcon.Close()
    End Sub

End Class
