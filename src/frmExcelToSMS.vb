Public Class frmExcelToSMS

    ''' <summary>
    ''' Fixed groups are listed before variable groups, each block sorted by name, as on the main
    ''' form.
    ''' </summary>
    Public Sub FillGroup()
        cmbgroup.Items.Clear()

        com = New OleDb.OleDbCommand("select * from FixedGroup order by groupname", con)
        dr = com.ExecuteReader
        While dr.Read
            cmbgroup.Items.Add(dr.Item("groupname"))
        End While
        dr.Close()

        com = New OleDb.OleDbCommand("select * from VariableGroup order by groupname", con)
        dr = com.ExecuteReader
        While dr.Read
            cmbgroup.Items.Add(dr.Item("groupname"))
        End While
        dr.Close()
    End Sub

    Private Sub frmExcelToSMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillGroup()
    End Sub

    Private Sub cmdpath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdpath.Click
        OpenFileDialog1.Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtpath.Text = OpenFileDialog1.FileName
            ' readtext puts the header, the time and the firm name around the file text, as the
            ' main form's messages have them.
            txtmessage.Text = ObjMain.readtext(txtpath.Text, "")
        End If
    End Sub

    Private Sub cmdsend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsend.Click
        Dim message As String

        If txtpath.Text = "" Then
            MsgBox("Please Select Text File.", , "File")
            Exit Sub
        End If
        If cmbgroup.Text = "" Then
            MsgBox("Please Select Group.", , "Group")
            Exit Sub
        End If
        ' The file is read again, so the message carries its latest text and the current time.
        ' A missing file gives "" and a read error gives Nothing; neither is sent.
        message = ObjMain.readtext(txtpath.Text, "")
        txtmessage.Text = message
        If message Is Nothing OrElse message.Trim = "" Then
            MsgBox("Message Cannot be Null.", , "Can't Empty")
            Exit Sub
        End If

        ObjMain.SendSMSToAll(cmbgroup.Text, message)
        MsgBox("Messages are Generated", , "Messages")
    End Sub

    Private Sub txtmessage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmessage.TextChanged
        lblcount.Text = txtmessage.Text.Length
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
End Class
