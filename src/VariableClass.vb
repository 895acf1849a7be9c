' Sends a variable group's message at listed times of day, one number at a time, through
' MainModule.GenerateSMS. The constructor reads the group's comma list of time slots once from
' variablegroup. Generatesms then polls once a minute, reading and updating LastTime in the same
' table, until gflag(mytab) is set.
Imports System
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Windows.Forms

Public Class VariableClass
    Dim group As String
    Dim mytab As Integer
    Dim t(40) As String
    Dim timediff As String
    Dim starttm, stoptm As String
    Dim mobile, msg As String
    ''' <summary>
    ''' The group's variablegroup row must exist, as the first row read is used without a check; its
    ''' column 1 holds the slot list.
    ''' </summary>
    Public Sub New(ByVal group As String, ByVal starttime As String, ByVal stoptime As String, ByVal TabNo As Integer)
        Dim mcon As OleDbConnection
        Dim mcom As OleDbCommand
        mcon = New OleDbConnection(constr)
        Me.group = group
        starttm = starttime
        stoptm = stoptime
        mytab = TabNo
        mcon.Open()
        mcom = New OleDbCommand("select * from variablegroup where Groupname=? ", mcon)
        mcom.Parameters.AddWithValue("@Groupname", group)
        Dim mdr As OleDbDataReader = mcom.ExecuteReader
        mdr.Read()
        timediff = mdr.Item(1)
        t = timediff.Split(",")
        mdr.Close()
        mcon.Close()
    End Sub



    ''' <summary>
    ''' The file-route twin of VarSameScriptThread: once a minute, a slot of t that lies after the
    ''' stored LastTime and before now is due; inside the start to stop window every active member
    ''' then gets Mes(mytab) through GenerateSMS and LastTime is stamped.
    ''' </summary>
    Public Sub Generatesms()
        Dim mcon As New OleDbConnection(constr)
        Dim mcom As OleDbCommand
        Dim mdr As OleDbDataReader
        Dim j As Integer
        mcon.Open()
        While True
            Try
                ' A slot is due when it lies after LastTime and before now. VB's And evaluates
                ' every DateDiff, so a slot that does not parse throws even when an earlier test
                ' already fails, and the pass is logged.
                For j = 0 To UBound(t)
                    mcom = New OleDbCommand("Select LastTime from Variablegroup where groupname=?", mcon)
                    mcom.Parameters.AddWithValue("@groupname", group)
                    mdr = mcom.ExecuteReader()
                    mdr.Read()
                    Dim lasttm As String = mdr.GetDateTime(0).ToString()
                    mdr.Close()
                    If DateDiff(DateInterval.Second, Convert.ToDateTime(t(j)), Convert.ToDateTime(lasttm)) < 0 And DateDiff(DateInterval.Second, Convert.ToDateTime(t(j)), Now) > 0 Then
                        Exit For
                    End If
                Next
                If j <= UBound(t) And DateDiff(DateInterval.Second, Convert.ToDateTime(starttm), Now) > 0 And DateDiff(DateInterval.Second, Now, Convert.ToDateTime(stoptm)) > 0 Then
                    mcom = New OleDbCommand("Select * from groupclient where groupname=? and active=True order by clientname ", mcon)
                    mcom.Parameters.AddWithValue("@groupname", group)
                    mdr = mcom.ExecuteReader()
                    ' Every active member gets the message here, with no split between workers and
                    ' no expiry reminder.
                    While mdr.Read()
                        mobile = mdr.Item("mobileno")
                        msg = Mes(mytab)
                        MainModule.GenerateSMS(mobile, msg)
                    End While
                    mdr.Close()
                    ' LastTime is passed as a parameter holding CStr(Now), so the served slot is
                    ' no longer due on the next pass.
                    mcom = New OleDbCommand("update Variablegroup set LastTime=? where Groupname=? ", mcon)
                    mcom.Parameters.AddWithValue("@LastTime", CStr(Now))
                    mcom.Parameters.AddWithValue("@Groupname", group)
                    mcom.ExecuteNonQuery()
                    globaltext = globaltext & "Generated SMS for Group " & group & " at " & Now & vbCrLf
                End If
            Catch ex As Exception
                globaltext = globaltext & "Error in Variable Group " & group & " at " & Now & " " & ex.Message & vbCrLf
            End Try
            ' The pause and stop check follow every pass, including failed ones, and are the only
            ' way out of the loop.
            Threading.Thread.Sleep(60000)
            If gflag(mytab) = True Then Exit While
        End While
        mcon.Close()
    End Sub

End Class
