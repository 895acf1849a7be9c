''' <summary>
''' Fills a checked list with every fixed and variable group name when the form loads, then sends
''' the typed tip to each checked group through the main form's group send. Both tables are read
''' with the shared command and reader fields over the shared connection. Any error is shown in a
''' message box.
''' </summary>
Public Class frmTips
    Public Sub FillGroup()
        chkgroup.Items.Clear()

        com = New OleDb.OleDbCommand("select * from FixedGroup order by groupname", con)
        dr = com.ExecuteReader
        While dr.Read
            ' Names from FixedGroup and VariableGroup go into one list, as on Quick SMS.
            chkgroup.Items.Add(dr.Item("groupname"))
        End While
        ' The reader is closed before the same command and reader fields are reused for the second
        ' table.
        dr.Close()

        com = New OleDb.OleDbCommand("select * from VariableGroup order by groupname", con)
        dr = com.ExecuteReader
        While dr.Read
            chkgroup.Items.Add(dr.Item("groupname"))
        End While
        dr.Close()
    End Sub
    Private Sub frmTips_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            FillGroup()
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, , "Error")
        End Try
    End Sub
    Private Sub cmdsend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsend.Click
        Try
            If Trim(txttip.Text) = "" Then
                MsgBox("Please Enter Tip.", , "Can't Empty")
                txttip.Focus()
                ' Exit Try leaves the block without sending anything.
                Exit Try
            End If
            If chkgroup.CheckedItems.Count = 0 Then
                MsgBox("Please Select Group.", , "Group")
                Exit Try
            End If
            ' The same tip goes to each checked group in turn, through the main form's group send.
            For Each o As Object In chkgroup.CheckedItems
                ' An exception here ends the loop, and groups earlier in the list stay sent.
                ObjMain.SendSMSToAll(CStr(o), txttip.Text)
            Next
            MsgBox("Messages are Generated", , "Messages")
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, , "Error")
        End Try
    End Sub
    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
End Class
