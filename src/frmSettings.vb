' Loads and saves SMS delivery settings kept as one row in the settings table, through the shared
' OleDb connection con and the shared command and reader variables com, com1, dr and dr1. On load,
' the first row fills the form's controls. Saving replaces the table contents with a single new
' row and then rereads it into shared setting values. Panel1 is shown only while the internet
' option is checked.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Public Class frmSettings

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            com = New OleDbCommand("select * from settings", con)
            dr = com.ExecuteReader
            If dr.Read = True Then
                If dr.Item("smsthruinternet") = True Then
                    rdointernet.Checked = True
                    Panel1.Show()
                Else
                    rdomobile.Checked = True
                    Panel1.Hide()
                End If
                ' In VB, a string compared with Nothing is treated as an empty string, so null
                ' (DBNull gives an empty string) or empty columns leave the control unchanged.
                If dr.Item("interneturl").ToString <> Nothing Then
                    txtURL.Text = dr.Item("interneturl")
                End If
                If dr.Item("mobileformat").ToString <> Nothing Then
                    cmbmobformat.Text = dr.Item("mobileformat")
                End If
                If dr.Item("mobperrequest").ToString <> Nothing Then
                    txtrequest.Text = dr.Item("mobperrequest")
                End If
                If dr.Item("threadcount").ToString <> Nothing Then
                    txtthreadcount.Text = dr.Item("threadcount")
                End If
                If dr.Item("response").ToString <> Nothing Then
                    txtresponse.Text = dr.Item("response")
                End If
            Else
                ' With no saved row, the form defaults to mobile mode, and CheckedChanged then
                ' hides Panel1 through CheckRadio if the check state changes.
                rdomobile.Checked = True
            End If
            dr.Close()
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, , "Error")
        End Try
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both radio handlers call this, so whichever button raises the event, the panel follows
    ''' rdointernet.
    ''' </summary>
    Private Sub CheckRadio()
        If rdointernet.Checked = True Then
            Panel1.Show()
        Else
            Panel1.Hide()
        End If

    End Sub
    Private Sub rdomobile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdomobile.CheckedChanged
        CheckRadio()
    End Sub

    Private Sub rdointernet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdointernet.CheckedChanged
        CheckRadio()
    End Sub

    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        Try
            Dim thruint As Boolean
            If rdointernet.Checked = True Then
                thruint = True
            Else
                thruint = False
            End If
            ' Deleting first keeps the table at one row, which matches Load reading only the first
            ' row.
            com = New OleDbCommand("delete from settings ", con)
            com.ExecuteNonQuery()
            ' The ? placeholders are positional, so the order of the AddWithValue calls must match
            ' the settings column order, and the parameter names play no part.
            com1 = New OleDbCommand("insert into settings values(?,?,?,?,?,?)", con)
            com1.Parameters.AddWithValue("@smsthruinternet", thruint)
            com1.Parameters.AddWithValue("@interneturl", txtURL.Text)
            com1.Parameters.AddWithValue("@mobileformat", cmbmobformat.Text)
            ' Val reads leading digits, so "12abc" gives 12 and "abc" gives 0.
            com1.Parameters.AddWithValue("@mobperrequest", Val(txtrequest.Text))
            com1.Parameters.AddWithValue("@threadcount", Val(txtthreadcount.Text))
            com1.Parameters.AddWithValue("@response", txtresponse.Text)
            com1.ExecuteNonQuery()
            com1 = New OleDbCommand("select * from settings", con)
            dr1 = com1.ExecuteReader
            If dr1.Read = True Then
                ThruInternet = dr1.Item("smsthruinternet")

                ' The remaining shared values are refreshed only in internet mode, so in mobile
                ' mode they keep their earlier contents.
                If ThruInternet = True Then
                    URL = dr1.Item("interneturl")
                    MobileFormat = dr1.Item("mobileformat")
                    MobileRequest = dr1.Item("mobperrequest")
                    ThreadCount = dr1.Item("threadcount")
                    ResponseAnswer = dr1.Item("response")
                End If

            End If
            dr1.Close()
            MsgBox("Record Saved", , "Save")
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace, , "Error")
        End Try

    End Sub


End Class
