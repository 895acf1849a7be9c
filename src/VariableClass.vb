Imports System
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Windows.Forms

Public Class VariableClass
    Dim group As String
    Private thcount As Integer
    Dim mytab As Integer
    Dim grcount As Single
    Dim t(40) As String
    Dim timediff As String
    Dim starttm, stoptm As String
    Dim mobile, msg As String
    ''' <summary>
    ''' The group must exist in variablegroup, since Read's result isn't checked before Item(1) is
    ''' read.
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
        ' Split replaces the 41-slot array, so t holds one entry per comma-separated time;
        ' "09:30,13:00" gives two.
        t = timediff.Split(",")
        mdr.Close()
    End Sub



End Class
