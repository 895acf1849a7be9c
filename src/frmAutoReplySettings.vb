' Edits the stored auto-reply settings in the AutoReplySettings table through the OleDb connection
' con. Two radio buttons choose between a valid-days mode and an SMS-credit mode. Loading,
' cancelling and switching modes each read the first row back with SELECT * and rely on fixed
' column positions. Saving updates the table if any row exists and inserts one otherwise. The
' chosen mode decides which welcome-message column is shown and written, and which numeric box can
' be edited.
Imports System.Data.OleDb

Public Class frmAutoReplySettings

    ''' <summary>
    ''' Command and reader fields are shared by the handlers: Load and Cancel both reuse com2 and
    ''' dr2.
    ''' </summary>
    Dim com, com1, com2 As OleDbCommand
    Dim dr, dr2, dr3, dr4 As OleDbDataReader
    Private Sub frmAutoReplySettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            com2 = New OleDbCommand("SELECT * FROM AutoReplySettings", con)
            dr2 = com2.ExecuteReader
            If (dr2.Read) Then
                ' Column 0 acts as the mode flag. When it is True, column 4 is shown as the
                ' welcome text, otherwise column 5. This pairs with WelcomeMsgDate and
                ' WelcomeMsgCredit, which btnSave writes in each mode.
                If dr2.GetValue(0) = True Then
                    rdbValidDays.Checked = True
                    rdbSMSCredit.Checked = False
                    txtValidDays.Enabled = True
                    txtSMSCredit.Enabled = False
                    txtWelcomeMessage.Text = dr2.GetValue(4).ToString
                Else
                    rdbValidDays.Checked = False
                    rdbSMSCredit.Checked = True
                    txtValidDays.Enabled = False
                    txtSMSCredit.Enabled = True
                    txtWelcomeMessage.Text = dr2.GetValue(5).ToString
                End If
                ' Both numeric values are loaded whatever the mode, so the inactive box still
                ' shows its last stored value.
                txtValidDays.Text = dr2.GetValue(2).ToString
                txtSMSCredit.Text = dr2.GetValue(3).ToString
                txtValidityExpMsg.Text = dr2.GetValue(6).ToString
                txtCreditExpMsg.Text = dr2.GetValue(7).ToString
                txtwelcomeaudio.Text = dr2.GetValue(8).ToString
                txtvalidityaudio.Text = dr2.GetValue(9).ToString
                txtcreditaudio.Text = dr2.GetValue(10).ToString

            End If
            dr2.Close()
        Catch ex As Exception
            MsgBox(ex.Message + ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' OleDb binds "?" placeholders by position, not by name, so these six additions must stay in
    ''' the same order as the six placeholders in every statement built in btnSave_Click.
    ''' </summary>
    Private Sub AddTextParameters(ByVal cmd As OleDbCommand)
        cmd.Parameters.AddWithValue("?", txtWelcomeMessage.Text)
        cmd.Parameters.AddWithValue("?", txtValidityExpMsg.Text)
        cmd.Parameters.AddWithValue("?", txtCreditExpMsg.Text)
        cmd.Parameters.AddWithValue("?", txtwelcomeaudio.Text)
        cmd.Parameters.AddWithValue("?", txtvalidityaudio.Text)
        cmd.Parameters.AddWithValue("?", txtcreditaudio.Text)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' This SELECT only checks whether any row exists, which decides between UPDATE and
            ' INSERT.
            com = New OleDbCommand("SELECT * FROM AutoReplySettings", con)
            dr = com.ExecuteReader
            If (dr.Read) Then
                ' The reader is closed before the next command runs on the same connection.
                dr.Close()
                If rdbValidDays.Checked = True Then
                    ' Val turns the box text into a number before it is joined into the SQL. For
                    ' example, "30" gives ValidDays=30 and an empty box gives 0. With no WHERE
                    ' clause, the statement sets these columns on every row, and SMSCredit and
                    ' WelcomeMsgCredit keep their old values.
                    com1 = New OleDbCommand("UPDATE AutoReplySettings set ActiveValidDays=True, ActiveSMSCredit=False, ValidDays=" & Val(txtValidDays.Text) & ",WelcomeMsgDate=?,ValidityExpMsg=?,CreditExpMsg=?,welcomeaudio=?,validityaudio=?,creditaudio=? ", con)
                    AddTextParameters(com1)
                    com1.ExecuteNonQuery()
                End If

                If rdbSMSCredit.Checked = True Then
                    ' Mirror of the valid-days update: only SMSCredit and WelcomeMsgCredit change
                    ' among the mode-specific columns.
                    com1 = New OleDbCommand("UPDATE AutoReplySettings set ActiveValidDays=False, ActiveSMSCredit=True, SMSCredit=" & Val(txtSMSCredit.Text) & ",WelcomeMsgCredit=?,ValidityExpMsg=?,CreditExpMsg=?,welcomeaudio=?,validityaudio=?,creditaudio=? ", con)
                    AddTextParameters(com1)
                    com1.ExecuteNonQuery()
                End If
                MsgBox("Auto Reply Settings Saved Successfully...", MsgBoxStyle.Information, "Record Saved")

            Else
                dr.Close()
                If rdbValidDays.Checked = True Then
                    ' On an empty table, the inactive mode's number and welcome column are left
                    ' out of the column list, so they get whatever default the table gives them.
                    com1 = New OleDbCommand("INSERT INTO AutoReplySettings (ActiveValidDays,ActiveSMSCredit,ValidDays,WelcomeMsgDate,ValidityExpMsg,CreditExpMsg,welcomeaudio,validityaudio,creditaudio) VALUES(True,False," & Val(txtValidDays.Text) & ",?,?,?,?,?,?)", con)
                    AddTextParameters(com1)
                    com1.ExecuteNonQuery()
                End If

                If rdbSMSCredit.Checked = True Then
                    com1 = New OleDbCommand("INSERT INTO AutoReplySettings (ActiveValidDays,ActiveSMSCredit,SMSCredit,WelcomeMsgCredit,ValidityExpMsg,CreditExpMsg,welcomeaudio,validityaudio,creditaudio) VALUES(False,True," & Val(txtSMSCredit.Text) & ",?,?,?,?,?,?)", con)
                    AddTextParameters(com1)
                    com1.ExecuteNonQuery()
                End If
                MsgBox("Auto Reply Settings Saved Successfully...", MsgBoxStyle.Information, "Record Saved")
            End If
        Catch ex As Exception
            MsgBox(ex.Message + ex.StackTrace, MsgBoxStyle.OkOnly, "Error")
        End Try

    End Sub

    Private Sub rdbSMSCredit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbSMSCredit.CheckedChanged
        Try
            ' These Enabled lines run both when this button becomes checked and when it becomes
            ' unchecked.
            txtValidDays.Enabled = False
            txtSMSCredit.Enabled = True
            If rdbSMSCredit.Checked = True Then
                ' Re-reads the stored welcome text for the credit mode, which replaces any unsaved
                ' edit in txtWelcomeMessage.
                com3 = New OleDbCommand("SELECT * FROM AutoReplySettings", con)
                dr3 = com3.ExecuteReader
                If (dr3.Read) Then
                    txtWelcomeMessage.Text = dr3.GetValue(5).ToString
                End If
                dr3.Close()
            End If

        Catch ex As Exception
            MsgBox(ex.Message + ex.StackTrace)
        End Try
    End Sub

    Private Sub rdbValidDays_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbValidDays.CheckedChanged
        Try
            ' Same pattern as the SMS-credit handler, but it loads column 4, the valid-days
            ' welcome text.
            txtValidDays.Enabled = True
            txtSMSCredit.Enabled = False
            If rdbValidDays.Checked = True Then
                com4 = New OleDbCommand("SELECT * FROM AutoReplySettings", con)
                dr4 = com4.ExecuteReader
                If (dr4.Read) Then
                    txtWelcomeMessage.Text = dr4.GetValue(4).ToString
                End If
                dr4.Close()
            End If

        Catch ex As Exception
            MsgBox(ex.Message + ex.StackTrace)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ' Restores only the stored mode. Setting Checked raises the CheckedChanged handlers,
            ' which reload the welcome text and set the Enabled states.
            com2 = New OleDbCommand("SELECT * FROM AutoReplySettings", con)
            dr2 = com2.ExecuteReader
            If (dr2.Read) Then
                If dr2.GetValue(0) = True Then
                    rdbValidDays.Checked = True
                    rdbSMSCredit.Checked = False
                    txtValidDays.Enabled = True
                    txtSMSCredit.Enabled = False
                Else
                    rdbSMSCredit.Checked = True
                    rdbValidDays.Checked = False
                    txtValidDays.Enabled = False
                    txtSMSCredit.Enabled = True
                End If
            End If
            dr2.Close()

        Catch ex As Exception
            MsgBox(ex.Message + ex.StackTrace)
        End Try
        ' Runs after the Try block, so it also blanks the welcome text those handlers just
        ' reloaded. txtValidDays and txtSMSCredit keep their current text.
        txtWelcomeMessage.Text = ""
        txtValidityExpMsg.Text = ""
        txtCreditExpMsg.Text = ""
        txtwelcomeaudio.Text = ""
        txtvalidityaudio.Text = ""
        txtcreditaudio.Text = ""
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub txtValidDays_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValidDays.KeyPress
        ' Only codes 48 to 57 (the digits '0' to '9') and 8 (Backspace) get through. For example,
        ' typing "a" (code 97) sets Handled, so the character is dropped.
        Dim key As Integer = Convert.ToInt16(e.KeyChar)

        If ((key >= 48 And key <= 57) Or (key = 8)) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtSMSCredit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSMSCredit.KeyPress
        ' Same digit-and-Backspace filter as txtValidDays, which keeps the text Val reads in
        ' btnSave_Click numeric when it is typed.
        Dim key As Integer = Convert.ToInt16(e.KeyChar)

        If ((key >= 48 And key <= 57) Or (key = 8)) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub


End Class
