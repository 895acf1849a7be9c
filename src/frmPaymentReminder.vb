' Sends a payment reminder to each regular client whose payment is marked No. Clicking Send reads
' the reminder text and audio from the first notificationsetting row into form fields. It then
' walks the matching clients and, depending on SendTP, passes each mobile number to Generate, to
' CheckTextFileExist, or to both.
Imports System.Data.OleDb
Public Class frmPaymentReminder

    ''' <summary>
    ''' These fields keep their values between clicks.
    ''' </summary>
    Dim paymentmes, paymenta, mobno As String
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmPaymentReminder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rdoboth.Checked = True
    End Sub

    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        com = New OleDbCommand("select * from notificationsetting", con)
        dr = com.ExecuteReader
        ' If no settings row exists, paymentmes and paymenta keep whatever an earlier click left,
        ' or Nothing on the first.
        If dr.Read = True Then
            paymentmes = dr("paymentmessage")
            paymenta = dr("paymentaudio")
        End If
        dr.Close()
        com3 = New OleDbCommand("Select * from clientmaster where payment='No' and clientmode='Regular' ", con)
        dr3 = com3.ExecuteReader
        While dr3.Read = True
            mobno = dr3("mobileno")
            If SendTP = "Text" Then
                Generate(mobno, paymentmes)
            ElseIf SendTP = "Audio" Then
                ' With no audio set, the text message goes to the audio path instead.
                If paymenta <> "" Then
                    CheckTextFileExist(AudioFilePath, mobno, paymenta)
                Else
                    CheckTextFileExist(AudioFilePath, mobno, paymentmes)
                End If
            Else
                ' Any SendTP other than Text or Audio does both sends.
                Generate(mobno, paymentmes)
                If paymenta <> "" Then
                    CheckTextFileExist(AudioFilePath, mobno, paymenta)
                Else
                    CheckTextFileExist(AudioFilePath, mobno, paymentmes)
                End If
            End If
        End While
        dr3.Close()
        MsgBox("SMS - Voice complete.", MsgBoxStyle.OkOnly, "Payment")
    End Sub


End Class
