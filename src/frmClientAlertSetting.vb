''' <summary>
''' A settings form that shows and saves the alert messages, audio entries and reminder numbers kept
''' in the notificationsetting table. On load it copies each column of the stored row into its text
''' box. On save it checks the two reminder numbers, deletes every row and inserts one new row built
''' from the text boxes. It uses the connection con and the variables com, com1 and dr, which it
''' assigns but does not declare.
''' </summary>
Public Class frmClientAlertSetting


    Private Sub frmClientAlertSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            com = New OleDb.OleDbCommand("select * from notificationsetting", con)
            dr = com.ExecuteReader
            While dr.Read = True
                ' DBNull.ToString gives an empty string, and VB treats Nothing as equal to "", so
                ' an empty or null column leaves its text box unchanged. If the table holds
                ' several rows, the last non-empty value of each column wins.
                If dr.Item("createmessage").ToString <> Nothing Then
                    txtcreate1.Text = dr.Item("createmessage").ToString
                End If
                If dr.Item("welcomemessage").ToString <> Nothing Then
                    txtwelcome1.Text = dr.Item("welcomemessage").ToString
                End If
                If dr.Item("expiremessage").ToString <> Nothing Then
                    txtexpire1.Text = dr.Item("expiremessage").ToString
                End If
                If dr.Item("paymentmessage").ToString <> Nothing Then
                    txtpayment1.Text = dr.Item("paymentmessage").ToString
                End If
                If dr.Item("birthdaymessage").ToString <> Nothing Then
                    txtbirthday1.Text = dr.Item("birthdaymessage").ToString
                End If
                If dr.Item("anniversarymessage").ToString <> Nothing Then
                    txtanniversary1.Text = dr.Item("anniversarymessage").ToString
                End If
                If dr.Item("daysorcredit").ToString <> Nothing Then
                    txtrem1.Text = dr.Item("daysorcredit").ToString
                End If
                If dr.Item("numoftime").ToString <> Nothing Then
                    txtnumtime1.Text = dr.Item("numoftime").ToString
                End If
                If dr.Item("createaudio").ToString <> Nothing Then
                    txtcreatea1.Text = dr.Item("createaudio").ToString
                End If
                If dr.Item("welcomeaudio").ToString <> Nothing Then
                    txtwelcomea1.Text = dr.Item("welcomeaudio").ToString
                End If
                If dr.Item("expireaudio").ToString <> Nothing Then
                    txtexpirea1.Text = dr.Item("expireaudio").ToString
                End If
                If dr.Item("paymentaudio").ToString <> Nothing Then
                    txtpaymenta1.Text = dr.Item("paymentaudio").ToString
                End If
                If dr.Item("birthdayaudio").ToString <> Nothing Then
                    txtbirthdaya1.Text = dr.Item("birthdayaudio").ToString
                End If
                If dr.Item("anniversaryaudio").ToString <> Nothing Then
                    txtanniversarya1.Text = dr.Item("anniversaryaudio").ToString
                End If

            End While
            dr.Close()

        Catch ex As Exception
            ' Any failure in the query or the reads is shown to the user with its stack trace, and
            ' the form still opens with whatever was filled in so far.
            MsgBox(ex.Message & ex.StackTrace, MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub

    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        ' Val reads the leading number and gives 0 for text it can't parse. For example, 30 and 7
        ' pass this check but fail the next one, since 30 Mod 7 is 2. 30 and 6 pass both.
        If Val(txtrem1.Text) < Val(txtnumtime1.Text) Then
            MsgBox("Remaining Days should be >= No. of Time.", MsgBoxStyle.OkOnly, "Incorrect")
        ElseIf (Val(txtrem1.Text) Mod Val(txtnumtime1.Text)) <> 0 Then
            MsgBox("Please Enter No. of Time in multiple of Remaining Days.", MsgBoxStyle.OkOnly, "Incorrect")
        Else

            Try
                ' Clearing the table before the insert leaves exactly the one row written below,
                ' which is the row the load handler reads back.
                com = New OleDb.OleDbCommand("delete from notificationsetting ", con)
                com.ExecuteNonQuery()
                ' The insert names no columns and OleDb binds "?" parameters by position. The
                ' fourteen values must therefore be added in the table's own column order,
                ' matching the order read on load.
                com1 = New OleDb.OleDbCommand("insert into notificationsetting values(?,?,?,?,?,?,?,?,?,?,?,?,?,?)", con)
                com1.Parameters.AddWithValue("?", txtcreate1.Text)
                com1.Parameters.AddWithValue("?", txtwelcome1.Text)
                com1.Parameters.AddWithValue("?", txtexpire1.Text)
                com1.Parameters.AddWithValue("?", txtpayment1.Text)
                com1.Parameters.AddWithValue("?", txtbirthday1.Text)
                com1.Parameters.AddWithValue("?", txtanniversary1.Text)
                ' These two are stored as the Double results of Val, not as the raw text.
                com1.Parameters.AddWithValue("?", Val(txtrem1.Text))
                com1.Parameters.AddWithValue("?", Val(txtnumtime1.Text))
                com1.Parameters.AddWithValue("?", txtcreatea1.Text)
                com1.Parameters.AddWithValue("?", txtwelcomea1.Text)
                com1.Parameters.AddWithValue("?", txtexpirea1.Text)
                com1.Parameters.AddWithValue("?", txtpaymenta1.Text)
                com1.Parameters.AddWithValue("?", txtbirthdaya1.Text)
                com1.Parameters.AddWithValue("?", txtanniversarya1.Text)
                com1.ExecuteNonQuery()

                MsgBox("Record Saved", MsgBoxStyle.OkOnly, "Save")
            Catch ex As Exception
                MsgBox(ex.Message & ex.StackTrace, MsgBoxStyle.OkOnly, "Error")
            End Try
        End If

    End Sub

End Class
