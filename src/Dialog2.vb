''' <summary>
''' Asks for confirmation, then unregisters the licence control, clears isRegisteredUser and, when
''' the main form exists, swaps its Register and Unregister menu items before closing. Answering No
''' changes nothing.
''' </summary>
Public Class Dialog2

    Private Sub cmdunregister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdunregister.Click
        Dim rs As DialogResult = MessageBox.Show("Are You Sure Want To Unregister SMS Manager ?", "Unregister", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If rs = DialogResult.No Then Exit Sub

        AxActiveLock1.Unregister()
        ' Cleared only after the control call; if Unregister throws, this line and the menu swap
        ' are not reached.
        isRegisteredUser = False

        ' The main form shows Register again in place of Unregister.
        If ObjMain IsNot Nothing Then
            ObjMain.mnuregister.Visible = True
            ObjMain.mnuunregister.Visible = False
        End If

        MsgBox("SMS Manager is no longer registered on this computer.", MsgBoxStyle.Information, "Unregister")
        Me.Close()
    End Sub

    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        Me.Close()
    End Sub
End Class
