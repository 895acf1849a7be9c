Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel

Public Class GroupClass
    Dim group As String
    Dim timediff As Integer, mytab As Integer
    Dim thcount As Integer
    Dim grcount As Single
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
        ' OLE DB binds "?" by position, not by this name.
        cmd.Parameters.AddWithValue("@Groupname", group)
        Dim thread As OleDbDataReader = cmd.ExecuteReader
        thread.Read()
        ' The second column of the first matching row is the time gap; with no matching row, Read
        ' returns False and this throws.
        timediff = CInt(thread.Item(1))
        thread.Close()
    End Sub

End Class
