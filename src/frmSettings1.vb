' Edits the single settings row of VoiceSetting. Load reads the first row into the radio buttons,
' folder path, checkbox and time picker. Save replaces the whole table with one new row built from
' those controls. Save also copies the send type and folder path into the shared SendTP and
' AudioFilePath, so other code sees the new values without rereading the table.
Option Explicit On
Imports System
Imports System.Data.OleDb
Imports System.IO
Imports System.IO.Ports
Public Class frmSettings1
    ''' <summary>
    ''' Holds Audio, Text or Both; Load fills it from the stored row and Save rebuilds it from the
    ''' radio buttons.
    ''' </summary>
    Dim sendtype As String

    Private Sub frmSettings1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Audio stays selected when the table has no row; any stored value other than Audio or
        ' Text selects Both.
        rdoaudio.Checked = True
        com1 = New OleDb.OleDbCommand("select * from VoiceSetting", con)
        dr1 = com1.ExecuteReader
        If dr1.Read Then
            sendtype = dr1.Item("sendtype")
            If sendtype = "Audio" Then
                rdoaudio.Checked = True
            ElseIf sendtype = "Text" Then
                rdotext.Checked = True
            Else
                rdoboth.Checked = True

            End If
            txtpath.Text = dr1.Item("folderpath")
            chkbirthandannmes.Checked = dr1.Item("SendBirthAnn")
            dtptime.Text = dr1.Item("sendtime").ToString
        End If
        ' The reader is closed whether or not a row was read.
        dr1.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub cmdselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdselect.Click
        FolderBrowserDialog1.ShowNewFolderButton = True
        FolderBrowserDialog1.SelectedPath = 0
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            txtpath.Text = FolderBrowserDialog1.SelectedPath & "\"
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If rdoaudio.Checked = True Then
            sendtype = "Audio"
        End If
        If rdotext.Checked = True Then
            sendtype = "Text"
        End If
        If rdoboth.Checked = True Then
            sendtype = "Both"
        End If
        ' An empty path blocks saving, and nothing in the table changes.
        If txtpath.Text = "" Then
            MsgBox("Please Select File Drop Folder Path.", MsgBoxStyle.OkOnly, "Select Folder")
            txtpath.Focus()
        Else
            ' Delete-then-insert keeps the table at one row; the insert is positional, so the four
            ' parameters must follow the column order of voicesetting.
            com1 = New OleDb.OleDbCommand("delete from voicesetting", con)
            com1.ExecuteNonQuery()
            com = New OleDb.OleDbCommand("insert into voicesetting values (?,?,?,?) ", con)
            com.Parameters.AddWithValue("?", sendtype)
            com.Parameters.AddWithValue("?", txtpath.Text)
            com.Parameters.AddWithValue("?", chkbirthandannmes.Checked)
            com.Parameters.AddWithValue("?", dtptime.Text)
            com.ExecuteNonQuery()
            ' The shared values change only after both statements have run.
            SendTP = sendtype
            AudioFilePath = txtpath.Text
            MsgBox("Record Saved.", MsgBoxStyle.OkOnly, "Save")
        End If
    End Sub
End Class
